' Declares form fields: combo boxes, text boxes and labels for IPI, PIS and COFINS values, a
' composition value label, a preparation time box and a button, plus six string fields for the
' form's own code.
Imports System.Data.SqlClient
Imports MySql.Data
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_cad_produto
    Inherits System.Windows.Forms.Form

    'Necessário pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to these controls, and Friend exposes
    ''' them to the rest of the assembly.
    ''' </summary>
    Friend WithEvents cmb_desc_ipi As ComboBox
    Friend WithEvents Label66 As Label
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents Label69 As Label
    Friend WithEvents txt_id_pis As TextBox
    Friend WithEvents txt_perc_pis As TextBox
    Friend WithEvents cmb_desc_pis As ComboBox
    Friend WithEvents Label70 As Label
    Friend WithEvents TabPage8 As TabPage
    Friend WithEvents Label73 As Label
    Friend WithEvents txt_id_cofins As TextBox
    Friend WithEvents txt_perc_cofins As TextBox
    Friend WithEvents cmb_desc_cofins As ComboBox
    Friend WithEvents Label74 As Label
    Friend WithEvents lbl_valor_da_composição As Label
    Friend WithEvents Label67 As Label
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents txt_tempo_de_preparo As TextBox
    Friend WithEvents Label68 As Label
    Friend WithEvents Button14 As Button

    ''' <summary>
    ''' Class-level Dim makes these private instance fields, so each form instance holds its own
    ''' strings, which are Nothing until assigned.
    ''' </summary>
    Dim vTp_Adic_Mis As String
    Dim vTP_Adic_Gua As String
    Dim vTP_Adic_Adi As String
    Dim vTP_Adic_Pon As String
    Dim vTP_Adic_Out As String
    Dim vTP_Adic_Opc As String

End Class
