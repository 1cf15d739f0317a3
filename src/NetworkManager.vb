''' <summary>
''' The network state that the workers check, and the one way they read an address.
''' </summary>
Friend Module NetworkManager
    Public NetworkState As NetStates

    ''' <summary>
    ''' Sets the state from the machine's network availability, and keeps it following changes.
    ''' </summary>
    Public Sub Initialise()
        NetworkState = If(Net.NetworkInformation.NetworkInterface.GetIsNetworkAvailable(), NetStates.Online, NetStates.Offline)
        AddHandler Net.NetworkInformation.NetworkChange.NetworkAvailabilityChanged,
            Sub(sender, e) NetworkState = If(e.IsAvailable, NetStates.Online, NetStates.Offline)
    End Sub

    ''' <summary>
    ''' The address's UTF-8 text, or String.Empty when the request fails. Where the argument asks
    ''' for it, a failure raises the notice of its category and a success clears it.
    ''' </summary>
    Public Function ReadFromUrl(arg As UrlArg) As String
        Try
            Using client As New Net.WebClient With {.Encoding = Text.Encoding.UTF8}
                Dim result As String = client.DownloadString(arg.Url)
                If arg.RaiseNotice Then NoticeCentre.NoticeCentreManager.RemoveNotice(arg.Category)
                Return result
            End Using
        Catch ex As Exception
            ' An error answer holds its connection until it is closed.
            TryCast(ex, Net.WebException)?.Response?.Close()
            If arg.RaiseNotice Then NoticeCentre.NoticeCentreManager.AddNotice(arg.Category, False, Nothing, False)
            Return String.Empty
        End Try
    End Function
End Module

Public Class UrlArg
    Public ReadOnly Property Url As String
    Public ReadOnly Property Category As NoticeCentre.NoticeCategory
    Public ReadOnly Property RaiseNotice As Boolean

    Public Sub New(_url As String, _category As NoticeCentre.NoticeCategory, _raiseNotice As Boolean)
        Url = _url
        Category = _category
        RaiseNotice = _raiseNotice
    End Sub
End Class
