<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm_cad_nfe
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Origem As DataGridViewTextBoxColumn
    Friend WithEvents CST As DataGridViewTextBoxColumn
    Friend WithEvents Label32 As Label
    Friend WithEvents txt_natureza_operacao As TextBox
    Friend WithEvents bt_emitir As Button
    ''' <summary>
    ''' Final-consumer status is a free-text TextBox rather than a check box, so any allowed values
    ''' must be checked by the code that reads it.
    ''' </summary>
    Friend WithEvents txt_consumidor_final As TextBox
    Friend WithEvents Label34 As Label

    'LOOK UP PARA BUSCAR O CÓDIGO NO MUNICIPÍO DA EMPRESA
    Dim vCodigoMunicipio As String
    'LOOK UP PARA BUSCAR O CÓDIGO NO UF DA EMPRESA
    Dim vCodigoUf As String
    'LOOK UP PARA BUSCAR O CÓDIGO PAIS DA EMPRESA
    Dim vCodigoPais As String
End Class
