' Declares the controls of a Windows Forms screen: weekday value labels, several charts, a
' three-column grid and summary labels. It also declares private numeric fields that hold counts
' and totals for tables, deliveries and day periods. As a designer-generated partial class, it
' merges with any other partial declarations of frm_pesq_gerencia into one form type. The numeric
' fields are instance state that starts at zero and keeps its value for the form's lifetime, so
' totals carry over between uses unless reset.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Security.Permissions
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.VisualBasic.Devices
Imports System.Data.Common
Imports GALNEVO
Imports System.ComponentModel
Imports WELDERIO
Imports System.Drawing.Imaging
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.TextBox


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frm_pesq_gerencia
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Labels named for Monday through Friday; as WithEvents fields they can be tied to handlers
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents lbl_valor_sexta As Label
    Friend WithEvents lbl_valor_quinta As Label
    Friend WithEvents lbl_valor_quarta As Label
    Friend WithEvents lbl_valor_terca As Label
    Friend WithEvents lbl_valor_segunda As Label
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents cht_por_hora As DataVisualization.Charting.Chart
    Friend WithEvents bt_pesquisar_horario As Button
    Friend WithEvents Label21 As Label
    Friend WithEvents dbg_contas_pagar As DataGridView
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label14 As Label
    Friend WithEvents lbl_quantidade_produtos_vendidos As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents lbl_quantidade_atendimento As Label
    Friend WithEvents lbl_quantidade_pessoas As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents lbl_ticket_delivery As Label
    Friend WithEvents lbl_ticket_mesa As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents CHT_VALORES_MESA_DELIVERY As DataVisualization.Charting.Chart
    Friend WithEvents CHA_Mesa_Delivery As DataVisualization.Charting.Chart
    Friend WithEvents PictureBox1 As PictureBox
    ''' <summary>
    ''' Declared as fields so code can address these columns by name rather than by index.
    ''' </summary>
    Friend WithEvents vencimento As DataGridViewTextBoxColumn
    Friend WithEvents fornecedor As DataGridViewTextBoxColumn
    Friend WithEvents Valor As DataGridViewTextBoxColumn

    ' Para Pegar os dados da Mesa pela hora
    Dim qMesa1 As Integer
    ''' <summary>
    ''' Ten separate counters rather than an array, so code must reach each one by its own name.
    ''' </summary>
    Dim qMesa2 As Integer
    Dim qMesa3 As Integer
    Dim qMesa4 As Integer
    Dim qMesa5 As Integer
    Dim qMesa6 As Integer
    Dim qMesa7 As Integer
    Dim qMesa8 As Integer
    Dim qMesa9 As Integer
    Dim qMesa10 As Integer
    ''' <summary>
    ''' These two are Double, unlike the Integer counters above, so they can hold fractional values.
    ''' </summary>
    Dim vMesaAcimaDe As Double
    Dim vContadorMesa As Double

    Dim vQuantidade_Pessoas As Double
    Dim vQuantidade_Mesa As Integer
    Dim vQuantidade_Delivery As Integer
    Dim vValor_Mesa As Double
    Dim vValor_Delivery As Double

    ''' <summary>
    ''' One Integer count and one Double total per period: morning, afternoon and night.
    ''' </summary>
    Dim vQuantidade_Periodo_Manha As Integer
    Dim vQuantidade_Periodo_Tarde As Integer
    Dim vQuantidade_Periodo_Noite As Integer
    Dim vValor_Periodo_Manha As Double
    Dim vValor_Periodo_Tarde As Double
    Dim vValor_Periodo_Noite As Double

End Class
