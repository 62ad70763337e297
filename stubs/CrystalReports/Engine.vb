' Stand-in for the Crystal Reports engine (CrystalDecisions.CrystalReports.Engine), a renderer that
' can't be had here. It holds only what 002_MidaLin calls: the report objects made from the rpt_*
' classes, the RecordSelectionFormula set on them and their sections. No .rpt layout is read and
' nothing is rendered: CrystalReportViewer shows the report's name and its selection as text.

Namespace CrystalDecisions.CrystalReports.Engine

    ''' <summary>
    ''' A report: the selection formula the screen computed and the report's sections. A Component,
    ''' so a form's designer can hold it and Cachedrpt_*.CreateReport can set its Site.
    ''' </summary>
    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private ReadOnly vDefinicao As New ReportDefinition()

        Public Property RecordSelectionFormula As String = ""

        Public ReadOnly Property ReportDefinition As ReportDefinition
            Get
                Return vDefinicao
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Base of the typed report classes (rpt_*): each names its embedded layout.
    ''' </summary>
    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName As String = ""
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String = ""
    End Class

    Public Class ReportDefinition
        Private ReadOnly vSecoes As New Sections()

        Public ReadOnly Property Sections As Sections
            Get
                Return vSecoes
            End Get
        End Property
    End Class

    ''' <summary>
    ''' The report's sections by index. With no layout to read them from, a section is made the
    ''' first time its index is asked for and the same one is returned after that.
    ''' </summary>
    Public Class Sections
        Private ReadOnly vLista As New System.Collections.Generic.List(Of Section)

        Default Public ReadOnly Property Item(index As Integer) As Section
            Get
                If index < 0 Then Throw New ArgumentOutOfRangeException(NameOf(index))
                Do While vLista.Count <= index
                    vLista.Add(New Section())
                Loop
                Return vLista(index)
            End Get
        End Property
    End Class

    Public Class Section
    End Class

End Namespace
