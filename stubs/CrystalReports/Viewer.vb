' Stand-in for the Crystal Reports Windows Forms viewer (CrystalDecisions.Windows.Forms), a renderer
' that can't be had here. It renders no layout: in the viewer's area it shows as plain text the
' report's name and the RecordSelectionFormula the screen gave it, so a user sees which report and
' which selection were computed from what was typed.

Namespace CrystalDecisions.Windows.Forms

    Public Enum ToolPanelViewType
        None = 0
    End Enum

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        Private ReadOnly lbl_relatorio As New System.Windows.Forms.Label()
        Private vReportSource As Object

        Public Sub New()
            lbl_relatorio.Name = "lbl_relatorio"
            lbl_relatorio.Dock = System.Windows.Forms.DockStyle.Fill
            ' The forms put their Sair button over the top of the viewer; the text starts below it.
            lbl_relatorio.Padding = New System.Windows.Forms.Padding(8, 36, 8, 8)
            lbl_relatorio.Font = New System.Drawing.Font("Arial", 10)
            Controls.Add(lbl_relatorio)
        End Sub

        Public Property ActiveViewIndex As Integer

        Public Property ToolPanelView As ToolPanelViewType

        Public Property ReportSource As Object
            Get
                Return vReportSource
            End Get
            Set(value As Object)
                vReportSource = value
                Mostrar_Relatorio()
            End Set
        End Property

        ''' <summary>
        ''' Shows the report again, so a selection formula set after ReportSource is seen.
        ''' </summary>
        Public Overrides Sub Refresh()
            Mostrar_Relatorio()
            MyBase.Refresh()
        End Sub

        Private Sub Mostrar_Relatorio()
            Dim vTexto As String = ""
            Dim vRelatorio = TryCast(vReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            If vRelatorio IsNot Nothing Then
                Dim vNome As String
                If TypeOf vRelatorio Is CrystalDecisions.CrystalReports.Engine.ReportClass Then
                    vNome = DirectCast(vRelatorio, CrystalDecisions.CrystalReports.Engine.ReportClass).ResourceName
                Else
                    vNome = vRelatorio.GetType().Name
                End If
                vTexto = "Relatório: " & vNome & vbCrLf & vbCrLf & "Seleção: " & vRelatorio.RecordSelectionFormula
            End If
            lbl_relatorio.Text = vTexto
            Text = vTexto
        End Sub
    End Class

End Namespace
