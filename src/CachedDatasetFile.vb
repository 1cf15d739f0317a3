''' <summary>
''' Builds the text of a sensor cache file in the feed's own shape, {"feeds":[{...},...]}, with every
''' value quoted, so that SensorDataWorker.ParseJson reads it back like a download.
''' </summary>
Public Class CachedDatasetFile
    Private ReadOnly objects As New List(Of List(Of String))

    Public Sub AddObject()
        objects.Add(New List(Of String))
    End Sub

    ''' <summary>
    ''' Adds a field to the last object. A NaN number is left out, so it reads back as NaN.
    ''' </summary>
    Public Sub AppendObject(key As String, value As Object)
        If TypeOf value Is Double Then
            If Double.IsNaN(value) Then Return
            value = CDbl(value).ToString("0.##########", Globalization.CultureInfo.InvariantCulture)
        End If
        objects.Last.Add($"""{key}"":""{value}""")
    End Sub

    Public Function GetFinal() As String
        Return "{""feeds"":[" & String.Join(",", objects.Select(Function(o) "{" & String.Join(",", o) & "}")) & "]}"
    End Function
End Class
