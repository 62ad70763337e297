' Declares the controls and one field of a Windows Forms entry form as a designer-marked partial
' class: text boxes for an XML file path, access key, authorization protocol and additional data,
' labels for totals, date pickers, panels and grid columns. Because every control is Friend
' WithEvents, other parts of the partial class can attach Handles-based event handlers to it.
Imports MySql.Data.MySqlClient
Imports WELDERIO
Imports GALNEVO


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_cad_nf_entrada
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txt_arquivo_xml As TextBox
    Friend WithEvents Label62 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents txt_dados_adicionais As TextBox
    Friend WithEvents txt_chave_acesso As TextBox
    Friend WithEvents Label50 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents txt_protocolo_autorizacao As TextBox
    ''' <summary>
    ''' Despite the txt_ prefix, both totals are Labels, so the user cannot edit them and their
    ''' values can only be set from code.
    ''' </summary>
    Friend WithEvents txt_valor_total_nota As Label
    Friend WithEvents txt_valor_total_prod As Label
    ''' <summary>
    ''' Declared as a TextBox rather than a combo box, so it takes free text with no list of
    ''' choices.
    ''' </summary>
    Friend WithEvents cmb_transportadora As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents dt_data_vencimento As DateTimePicker
    Friend WithEvents DataGridViewImageColumn1 As DataGridViewImageColumn
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Label8 As Label
    Friend WithEvents txt_parcela As TextBox
    Friend WithEvents txt_valor_titulo As TextBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Label27 As Label
    Friend WithEvents Label47 As Label
    Friend WithEvents dt_data_vencimento_titulo As DateTimePicker
    Friend WithEvents parcela As DataGridViewTextBoxColumn
    Friend WithEvents valor As DataGridViewTextBoxColumn
    Friend WithEvents vencimento As DataGridViewTextBoxColumn
    Friend WithEvents Panel3 As Panel

    ''' <summary>
    ''' Private per-form Double that starts at zero until assigned.
    ''' </summary>
    Private vValorAntigoProduto As Double

End Class
