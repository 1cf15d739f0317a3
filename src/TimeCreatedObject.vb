' Keeps each dataset's timestamps twice, as received from the source and converted to the display
' time zone, in two index-aligned lists. Add and RemoveFirst change both lists together.
' FillDisplayTimes rebuilds the display list from the source list, for instance after the display
' zone changes. Count, Contains and LastSource go by the source list.
Imports System.Globalization

Public Class TimeCreatedObject
    Private Property SourceTimesList As New TimeCreatedListObject
    Private Property DisplayTimesList As New TimeCreatedListObject
    Private Property ParentDataset As SensorFeed
    Public ReadOnly Property SourceData As List(Of String) = SourceTimesList.All
    Public ReadOnly Property DisplayData As List(Of String) = DisplayTimesList.All
    Public Sub New(_sourceOffset As Double, _relatedDataset As SensorFeed)
        SourceTimesList.TimezoneOffset = _sourceOffset
        ParentDataset = _relatedDataset
    End Sub
    Public Sub Add(entry As String)
        SourceTimesList.Add(entry)
        DisplayTimesList.Add(ToDisplayTime(entry))
    End Sub
    Public Sub RemoveFirst()
        SourceTimesList.RemoveFirst()
        DisplayTimesList.RemoveFirst()
    End Sub
    Private Function ToDisplayTime(sTime As String) As String
        ' RoundtripKind keeps the offset written in the string, so "2021-03-01T10:00:00Z" shown at
        ' +02:00 becomes 12:00. The zone's offset at the present moment is applied to every entry,
        ' and the DateTime is returned through implicit string conversion.
        Dim ds As DateTimeOffset = DateTimeOffset.Parse(sTime, CultureInfo.InvariantCulture, DateTimeStyles.RoundtripKind)
        ds = ds.ToOffset(TimeZoneManager.DisplayTimeZone.UtcOffset)
        Return ds.DateTime
    End Function

    Public ReadOnly Property Count As Integer
        Get
            Return SourceTimesList.Count
        End Get
    End Property
    Public Function Contains(search As String) As Boolean
        Return SourceTimesList.Contains(search)
    End Function

    ''' <summary>
    ''' Clears first so the rebuilt list stays aligned with the source list.
    ''' </summary>
    Public Sub FillDisplayTimes()
        DisplayTimesList.Clear()
        For Each entry In SourceTimesList.All
            DisplayTimesList.Add(ToDisplayTime(entry))
        Next
    End Sub

    Public ReadOnly Property LastSource As String
        Get
            If SourceTimesList.Count > 0 Then
                Return SourceTimesList.Last
            Else
                Return String.Empty
            End If
        End Get
    End Property
    Public ReadOnly Property LastCustom As String
        Get
            ' Returns an empty string rather than throwing when no display times exist.
            If DisplayTimesList.Count > 0 Then
                Return DisplayTimesList.Last
            Else
                Return String.Empty
            End If
        End Get
    End Property
End Class
