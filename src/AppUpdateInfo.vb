' Reads update details from a JSON string and decides whether a newer version than the running one
' exists. When one does, a HEAD request to the download matching the process bitness gives the
' file size. All properties are set once, in the constructor.
Imports System.Net
Imports System.Text.RegularExpressions

Public Class AppUpdateInfo
    Public Property IsAvailable As Boolean = False
    Public ReadOnly Property Version As String
    Private ReadOnly Property DownloadUrl32 As String
    Private ReadOnly Property DownloadUrl64 As String
    Public ReadOnly Property DownloadUrl As String
        Get
            Return If(Environment.Is64BitProcess, DownloadUrl64, DownloadUrl32)
        End Get
    End Property
    Public ReadOnly Property Summary As String
    Public ReadOnly Property FileSizeString As String

    Public Sub New(_json As String)
        If String.IsNullOrEmpty(_json) Then
            IsAvailable = False
            Return
        End If
        ' Each field is pulled out with a regex rather than a JSON parser. A missing key gives an
        ' empty string, because the group value of a failed match is empty.
        _Version = Regex.Match(_json, """version"":""(?<val>[^""]+)""").Groups("val").Value
        _DownloadUrl32 = Regex.Match(_json, """32download"":""(?<val>[^""]+)""").Groups("val").Value
        _DownloadUrl64 = Regex.Match(_json, """64download"":""(?<val>[^""]+)""").Groups("val").Value
        ' Turns literal backslash-n sequences in the summary into line breaks.
        _Summary = Regex.Match(_json, """summary"":""(?<val>[^""]+)""").Groups("val").Value.Replace("\n", vbCrLf)
        Dim latestVersion As System.Version = Nothing
        Dim currentVersion As System.Version = Nothing
        If System.Version.TryParse(Version, latestVersion) AndAlso System.Version.TryParse(Application.ProductVersion, currentVersion) Then
            IsAvailable = (latestVersion > currentVersion)
        Else
            ' When either version string does not parse as System.Version, the raw strings are
            ' compared instead.
            IsAvailable = (Version > Application.ProductVersion)
        End If

        If IsAvailable Then
            ' find out size of os-appropriate version
            Dim wRequest As WebRequest = WebRequest.Create(DownloadUrl)
            wRequest.Method = "HEAD"
            Using wResponse As WebResponse = wRequest.GetResponse()
                ' ContentLength is in bytes, so 5,242,880 bytes gives "5 MB". FileSizeString stays
                ' Nothing when no update is available.
                Dim fSize As Double = wResponse.ContentLength / 1024 / 1024
                _FileSizeString = Math.Round(fSize, 2) & " MB"
            End Using
        End If

    End Sub
End Class
