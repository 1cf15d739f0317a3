Public Class FrmStackedMessageBox
    Inherits Form
    Public Property LastOpenedNotice As String
    Public Sub CloseLastOpen()
    End Sub
End Class
