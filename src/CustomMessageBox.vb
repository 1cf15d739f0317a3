''' <summary>
''' What FrmMessageBox shows: a heading, a body, its buttons and its icon.
''' </summary>
Public Class CustomMessageBox
    Public Property Heading As String
    Public Property Body As String
    Public Property Buttons As DlgButtons = DlgButtons.Ok
    Public Property Icon As DlgIcon = DlgIcon.AppDefault
End Class
