Namespace NoticeCentre
    Friend Module NoticeCentreManager
        Public Sub AddNotice(category As NoticeCategory, isLoud As Boolean, serverText As String, updateUi As Boolean)
        End Sub
        Public Sub RemoveNotice(category As NoticeCategory)
        End Sub
        Public Function GetNotice(category As NoticeCategory) As NoticeMessage
            Return Nothing
        End Function
        Public Sub AddServerNotice(text As String)
        End Sub
        Public Sub UpdateNoticeUi()
        End Sub
    End Module
End Namespace
