' Declares the fields of a Windows Forms designer partial class for a form: combo boxes, text
' boxes, labels, a tab page and a group box, plus one private string. Each control field is Friend
' WithEvents. Other code in the same assembly can therefore reach the controls. Any method in the
' class with a Handles clause on one of these fields is attached to whichever control that field
' currently holds.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' When a new control is assigned to a WithEvents field, Handles-bound handlers are detached
    ''' from the old control and attached to the new one. Replacing one of these controls at run
    ''' time therefore moves its event wiring along with it.
    ''' </summary>
    Friend WithEvents cmb_controlar_tempo_de_preparo As System.Windows.Forms.ComboBox
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents lbl_descricao_produto_couvert As System.Windows.Forms.Label
    Friend WithEvents cmb_cobrar_couvert As System.Windows.Forms.ComboBox
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents txt_id_produto_couvert As System.Windows.Forms.TextBox
    Friend WithEvents Label157 As System.Windows.Forms.Label
    Friend WithEvents txt_hora_final_couvert As System.Windows.Forms.TextBox
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents txt_hora_inicial_couvert As System.Windows.Forms.TextBox
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents cmb_pergunta_imprimir_cancelamento_cozinha As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents cmb_juntar_itens As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_imprimir_controle_cozinheiro As System.Windows.Forms.ComboBox
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents cmb_espaco_itens_coz As System.Windows.Forms.ComboBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents cmb_imprimir_comanda_direto As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmb_imprimir_resumo_delivery As System.Windows.Forms.ComboBox
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents cmb_perguntar_imprimir_via_cliente As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_email_baixa_manual_estoque As System.Windows.Forms.ComboBox
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents txt_cod_prod_balanca As System.Windows.Forms.TextBox
    Friend WithEvents cmb_desc_prod_balanca As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Dim at class level makes this a Private instance field. As a String it holds Nothing until
    ''' some code assigns it a value.
    ''' </summary>
    Dim vPct As String
End Class
