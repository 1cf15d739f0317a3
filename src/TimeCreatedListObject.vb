''' <summary>
''' Keeps time strings in insertion order together with a timezone offset. The parameterless
''' constructor sets the offset to NaN to mark the times as unconverted.
''' </summary>
Public Class TimeCreatedListObject
    Private ReadOnly Property TimeEntries As New List(Of String)
    Public Property TimezoneOffset As Double = 0

    ' Creates a New TimeCreatedListObject having converted time according to _timezoneOffset.
    Public Sub New(_timezoneOffset As Double)
        TimezoneOffset = _timezoneOffset
    End Sub

    ' Creates a New TimeCreatedListObject having un-converted time.
    Public Sub New()
        TimezoneOffset = Double.NaN
    End Sub

    Public Sub Add(value As String)
        TimeEntries.Add(value)
    End Sub

    Public Sub RemoveFirst()
        ' Removes the oldest entry, and does nothing on an empty list.
        If TimeEntries.Count > 0 Then TimeEntries.RemoveAt(index:=0)
    End Sub

    ''' <summary>
    ''' Returns the internal list itself, so changes made through it also change this object.
    ''' </summary>
    Public ReadOnly Property All As List(Of String)
        Get
            Return TimeEntries
        End Get
    End Property

    Public ReadOnly Property Last As String
        Get
            ' Enumerable.Last throws on an empty list.
            Return TimeEntries.Last
        End Get
    End Property

    Public ReadOnly Property Count As Integer
        Get
            Return TimeEntries.Count
        End Get
    End Property

    Public Function Contains(search As String)
        Return TimeEntries.Contains(search)
    End Function

    Public Sub Clear()
        TimeEntries.Clear()
    End Sub

End Class
