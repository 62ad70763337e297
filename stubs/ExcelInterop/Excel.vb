' Stand-in for Excel's COM library (Microsoft.Office.Interop.Excel): only the members 002_MidaLin calls
' (frm_cad_caixa.PlanilhaExcel.vb): a new workbook with the sheet "Planilha1" (by name or position), cell values by
' address, SaveAs, Close and Quit. The workbook is kept in memory and SaveAs writes it as .xlsx through ClosedXML.
Imports ClosedXML.Excel

Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks

        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Add() As Workbook
            Return New Workbook
        End Function
    End Class

    Public Class Workbook
        Friend ReadOnly Livro As New XLWorkbook
        Public ReadOnly Property Sheets As Sheets

        Public Sub New()
            Sheets = New Sheets(Me)
            Livro.Worksheets.Add("Planilha1")
        End Sub

        Public Sub SaveAs(ByVal Filename As Object)
            Livro.SaveAs(CStr(Filename))
        End Sub

        Public Sub Close()
            Livro.Dispose()
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly Pasta As Workbook

        Friend Sub New(ByVal pasta As Workbook)
            Me.Pasta = pasta
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Object) As Worksheet
            Get
                If TypeOf Index Is Integer Then Return New Worksheet(Pasta.Livro.Worksheet(CInt(Index)))
                Return New Worksheet(Pasta.Livro.Worksheet(CStr(Index)))
            End Get
        End Property
    End Class

    Public Class Worksheet
        Private ReadOnly Planilha As IXLWorksheet

        Friend Sub New(ByVal planilha As IXLWorksheet)
            Me.Planilha = planilha
        End Sub

        Public Function Range(ByVal Cell1 As Object) As Range
            Return New Range(Planilha.Cell(CStr(Cell1)))
        End Function
    End Class

    Public Class Range
        Private ReadOnly Celula As IXLCell

        Friend Sub New(ByVal celula As IXLCell)
            Me.Celula = celula
        End Sub

        Public Property Value As Object
            Get
                Return Celula.Value.ToString()
            End Get
            Set(ByVal valor As Object)
                Celula.Value = If(valor Is Nothing OrElse IsDBNull(valor), "", valor.ToString())
            End Set
        End Property
    End Class

End Namespace
