' Holds one notice: its heading, body, category, loud flag, optional server text, and a background
' colour chosen from its level. Every notice starts unread, and all properties are read-only, so
' nothing here changes a notice after construction.
Imports System.Drawing.Color

Public Class NoticeMessage
    ' 메세지 객체 속성
    Public ReadOnly Property Heading As String
    Public ReadOnly Property Body As String
    Public ReadOnly Property Category As NoticeCentre.NoticeCategory
    Public ReadOnly Property IsRead As Boolean
    Public ReadOnly Property IsLoud As Boolean
    Public ReadOnly Property ServerText As String
    Public ReadOnly Property Level As Color

    ' Constructor
    Public Sub New(_category As NoticeCentre.NoticeCategory, _heading As String, _body As String, _level As NoticeCentre.NoticeLevel, Optional _isLoud As Boolean = False, Optional _serverText As String = "")
        Heading = _heading
        Body = _body
        Category = _category
        IsRead = False
        IsLoud = _isLoud
        ServerText = _serverText
        ' Only the derived colour is kept, so the level itself can't be read back.
        Level = NoticeLevelColour(_level)
    End Sub

    ''' <summary>
    ''' Low gives (192,255,192), Warning (255,255,192) and Severe (255,200,231). Any other level,
    ''' including an undefined enum value, falls to (231,239,248).
    ''' </summary>
    Private Function NoticeLevelColour(_level As NoticeCentre.NoticeLevel) As Color
        Select Case _level
            Case NoticeCentre.NoticeLevel.Low
                Return Color.FromArgb(192, 255, 192)
            Case NoticeCentre.NoticeLevel.Warning
                Return Color.FromArgb(255, 255, 192)
            Case NoticeCentre.NoticeLevel.Severe
                Return Color.FromArgb(255, 200, 231)
            Case Else
                Return Color.FromArgb(231, 239, 248)
        End Select
    End Function

End Class
