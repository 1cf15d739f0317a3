' Stand-in for the LiveCharts chart package, which no package registry here serves. It holds the
' values and series that the program hands it and draws them as lines through ZedGraph.

Namespace LiveCharts
    ''' <summary>
    ''' The values of one series: a plain working list.
    ''' </summary>
    Public Class ChartValues(Of T)
        Inherits List(Of T)
    End Class

    Public Class SeriesCollection
        Inherits List(Of Wpf.LineSeries)
    End Class
End Namespace

Namespace LiveCharts.Wpf
    Public Class LineSeries
        Public Property Title As String
        Public Property Values As IList
    End Class

    Public Class Axis
        Public Property Title As String
        Public Property Labels As IList(Of String)
    End Class
End Namespace

Namespace LiveCharts.WinForms
    Public Class CartesianChart
        Inherits ZedGraph.ZedGraphControl
        Private _series As New SeriesCollection
        Public Property AxisX As New List(Of Wpf.Axis) From {New Wpf.Axis}
        Private Shared ReadOnly colours() As Drawing.Color = {Drawing.Color.SteelBlue, Drawing.Color.OrangeRed, Drawing.Color.SeaGreen}

        Public Sub New()
            GraphPane.IsFontsScaled = False
            GraphPane.Title.IsVisible = False
            GraphPane.XAxis.Title.IsVisible = False
            GraphPane.YAxis.Title.IsVisible = False
            GraphPane.XAxis.Type = ZedGraph.AxisType.Text
        End Sub

        Public Property Series As SeriesCollection
            Get
                Return _series
            End Get
            Set(value As SeriesCollection)
                _series = value
                Invalidate()
            End Set
        End Property

        ''' <summary>
        ''' Builds the curves from Series, their values and the X labels as they stand now, so
        ''' values added after Series was set are drawn too. A NaN value breaks its line.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim pane As ZedGraph.GraphPane = GraphPane
            pane.CurveList.Clear()
            For i As Integer = 0 To Series.Count - 1
                Dim points As New ZedGraph.PointPairList
                For j As Integer = 0 To Series(i).Values.Count - 1
                    points.Add(j + 1, CDbl(Series(i).Values(j)))
                Next
                pane.AddCurve(Series(i).Title, points, colours(i Mod colours.Length), ZedGraph.SymbolType.None)
            Next
            pane.XAxis.Scale.TextLabels = If(AxisX(0).Labels Is Nothing, {}, AxisX(0).Labels.ToArray)
            pane.AxisChange(e.Graphics)
            MyBase.OnPaint(e)
        End Sub
    End Class
End Namespace
