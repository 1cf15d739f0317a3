' Stand-in for the LiveCharts chart package, which no package registry here serves. It holds the
' values and series that the program hands it and draws nothing beyond a plain control.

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
        Inherits Control
        Public Property Series As New SeriesCollection
        Public Property AxisX As New List(Of Wpf.Axis) From {New Wpf.Axis}
    End Class
End Namespace
