' Stand-in for the chart control of System.Windows.Forms.DataVisualization (a renderer: Mono's copy throws
' NotImplementedException in Chart.BeginInit). Only the members 002_MidaLin's dashboard (frm_pesq_gerencia)
' sets and calls. The chart draws plainly: its titles, then each point of its series as a line with the
' point's name, its value and a bar as long as its share of the largest value.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Draws a chart's titles and points as text lines and bars. The title and series collections
    ''' keep a reference to their chart, so adding a title, or binding points of a series that has
    ''' already been added, repaints it. SeriesCollection gives its chart to each series' points
    ''' only as that series is added.
    ''' </summary>
    Public Enum SeriesChartType
        Pie
        RangeColumn
    End Enum

    Public Enum LightStyle
        None
        Realistic
    End Enum

    Public Enum ChartColorPalette
        None
        BrightPastel
    End Enum

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New List(Of ChartArea)
        Public ReadOnly Property Legends As New List(Of Legend)
        Public ReadOnly Property Series As SeriesCollection
        Public ReadOnly Property Titles As TitleCollection
        Public Property Palette As ChartColorPalette

        Public Sub New()
            Series = New SeriesCollection(Me)
            Titles = New TitleCollection(Me)
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Unlike the library, which draws by ChartType using the palette and 3D style, every
        ''' series is drawn here as one text line and one bar per point, and ChartType, Palette,
        ''' Area3DStyle and Legends are ignored.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim y As Integer = 4
            For Each titulo In Titles
                e.Graphics.DrawString(titulo.Text, Font, Brushes.Black, 4, y)
                y += Font.Height + 6
            Next
            For Each serie In Series
                Dim maior As Double = 0
                For Each ponto In serie.Points
                    maior = Math.Max(maior, Math.Abs(ponto.YValues(0)))
                Next
                For Each ponto In serie.Points
                    e.Graphics.DrawString(ponto.AxisLabel & ": " & ponto.YValues(0).ToString("0.##"), Font, Brushes.Black, 4, y)
                    If maior > 0 Then
                        e.Graphics.FillRectangle(Brushes.SteelBlue, 160, y + 2, CInt((Width - 168) * Math.Abs(ponto.YValues(0)) / maior), Font.Height - 4)
                    End If
                    y += Font.Height + 2
                Next
            Next
        End Sub
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property Area3DStyle As New ChartArea3DStyle
    End Class

    Public Class ChartArea3DStyle
        Public Property Enable3D As Boolean
        Public Property Inclination As Integer
        Public Property Rotation As Integer
        Public Property Perspective As Integer
        Public Property LightStyle As LightStyle
    End Class

    Public Class Legend
        Public Property Name As String
    End Class

    Public Class Title
        Public Property Text As String
    End Class

    Public Class TitleCollection
        Inherits Collection(Of Title)
        Private ReadOnly Grafico As Chart

        Friend Sub New(ByVal grafico As Chart)
            Me.Grafico = grafico
        End Sub

        Public Overloads Function Add(ByVal texto As String) As Title
            Dim titulo As New Title With {.Text = texto}
            Add(titulo)
            Grafico.Invalidate()
            Return titulo
        End Function
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property ChartType As SeriesChartType
        Public Property IsValueShownAsLabel As Boolean
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)
        Private ReadOnly Grafico As Chart

        Friend Sub New(ByVal grafico As Chart)
            Me.Grafico = grafico
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Series)
            item.Points.Grafico = Grafico
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    Public Class DataPoint
        Public ReadOnly Property AxisLabel As String
        Public ReadOnly Property YValues As Double()

        Friend Sub New(ByVal rotulo As String, ByVal valor As Double)
            AxisLabel = rotulo
            YValues = {valor}
        End Sub
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
        Friend Grafico As Chart

        ' One point per position: its name from xValue, its value from yValues.
        Public Sub DataBindXY(ByVal xValue As IEnumerable, ByVal yValues As IEnumerable)
            Clear()
            Dim valores = yValues.GetEnumerator()
            For Each rotulo In xValue
                valores.MoveNext()
                Add(New DataPoint(CStr(rotulo), CDbl(valores.Current)))
            Next
            If Grafico IsNot Nothing Then Grafico.Invalidate()
        End Sub
    End Class

End Namespace
