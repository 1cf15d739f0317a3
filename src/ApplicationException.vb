''' <summary>
''' Holds an error message, its details and a time in plain fields; it does not derive from
''' System.Exception. The constructor blanks all three, NewException overwrites all three at once,
''' and the read-only properties expose them.
''' </summary>
Friend Class ApplicationException

    Private errorMessage As String
    Private errorDetails As String
    Private errorTime As Date

    Public Sub New()
        errorMessage = String.Empty
        errorDetails = String.Empty
        errorTime = Nothing
    End Sub

    Public Sub NewException(_message As String, _details As String, _time As Date)
        errorMessage = _message
        errorDetails = _details
        errorTime = _time
    End Sub

    Public ReadOnly Property Message As String
        Get
            Return errorMessage
        End Get
    End Property

    Public ReadOnly Property Details As String
        Get
            Return errorDetails
        End Get
    End Property

    Public ReadOnly Property Time As Date
        Get
            Return errorTime
        End Get
    End Property
End Class
