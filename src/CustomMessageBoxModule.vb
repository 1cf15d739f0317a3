Public Module CustomMessageBoxModule

    ' Overload: ShowCustomError with only strMsg (old default heading)
    Public Sub ShowCustomError(msgText As String)
        ' Every ShowCustomError overload shows only an Ok button with the AppError icon; only the
        ' heading and the owner differ.
        Dim dlg As New FrmMessageBox(
            New CustomMessageBox() With {
                .Heading = "오류가 발생했습니다.",
                .Body = msgText,
                .Buttons = DlgButtons.Ok,
                .Icon = DlgIcon.AppError
            }
            )
        dlg.ShowDialog()
    End Sub

    ' Overload: ShowCustomError with strMsg and dialogOwner
    Public Sub ShowCustomError(msgText As String, dlgOwner As Form)
        Dim dlg As New FrmMessageBox(
            New CustomMessageBox() With {
                .Heading = "오류가 발생했습니다.",
                .Body = msgText,
                .Buttons = DlgButtons.Ok,
                .Icon = DlgIcon.AppError
            }
            )
        dlg.ShowDialog(dlgOwner)
    End Sub

    ' Overload: ShowCustomError with strHeading and strMsg
    Public Sub ShowCustomError(msgHeading As String, msgText As String)
        Dim dlg As New FrmMessageBox(
            New CustomMessageBox() With {
                .Heading = msgHeading,
                .Body = msgText,
                .Buttons = DlgButtons.Ok,
                .Icon = DlgIcon.AppError
            }
            )
        dlg.ShowDialog()
    End Sub

    ' Overload: ShowCustomError with strHeading, strMsg, and dialogOwner
    Public Sub ShowCustomError(msgHeading As String, msgText As String, dlgOwner As Form)
        Dim dlg As New FrmMessageBox(
            New CustomMessageBox() With {
                .Heading = msgHeading,
                .Body = msgText,
                .Buttons = DlgButtons.Ok,
                .Icon = DlgIcon.AppError
            }
            )
        dlg.ShowDialog(dlgOwner)
    End Sub

    ''' <summary>
    ''' Initialises a new FrmMessageBox instance, displays FrmMessageBox, and returns its DialogResult.
    ''' </summary>
    Public Function ShowCustomDlg(msgContent As CustomMessageBox) As DialogResult
        ' The dialog instance is not kept; only the DialogResult of the modal call reaches the
        ' caller.
        Return (New FrmMessageBox(msgContent)).ShowDialog
    End Function

    ''' <summary>
    ''' Initialises a new FrmMessageBox instance, displays FrmMessageBox, and returns its DialogResult.
    ''' </summary>
    Public Function ShowCustomDlg(msgContent As CustomMessageBox, dlgOwner As Form) As DialogResult
        Return (New FrmMessageBox(msgContent)).ShowDialog(dlgOwner)
    End Function

    '''<summary>
    ''' Applies '(Heading = "제목", Body = strMsg)' to a called instance for FrmMessageBox, displays FrmMessageBox, and returns its DialogResult.
    '''</summary>
    Public Function ShowCustomDlg(msgHeading As String, msgBody As String) As DialogResult
        ' Buttons and Icon are not set here, so they keep whatever defaults CustomMessageBox gives
        ' them.
        Dim msgDialog As New FrmMessageBox(
            New CustomMessageBox With {.Heading = msgHeading, .Body = msgBody}
            )
        Return msgDialog.ShowDialog
    End Function

    '''<summary>
    ''' Applies '(Heading = "제목", Body = strMsg)' to a called instance for FrmMessageBox, displays FrmMessageBox, and returns its DialogResult.
    '''</summary>
    Public Function ShowCustomDlg(msgHeading As String, msgBody As String, dlgOwner As Form) As DialogResult
        Dim msgDialog As New FrmMessageBox(
            New CustomMessageBox With {.Heading = msgHeading, .Body = msgBody}
            )
        Return msgDialog.ShowDialog(dlgOwner)
    End Function

    '''<summary>
    ''' Applies '(Heading = "제목", Body = strMsg, Button = DlgButtons)' to a called instance for FrmMessageBox, displays FrmMessageBox, and returns its DialogResult.
    '''</summary>
    Public Function ShowCustomDlg(msgHeading As String, msgBody As String, msgButtons As DlgButtons) As DialogResult
        ' Icon is not set here, so it keeps the CustomMessageBox default while the buttons come
        ' from the caller.
        Dim msgDialog As New FrmMessageBox(
            New CustomMessageBox With {.Heading = msgHeading, .Body = msgBody, .Buttons = msgButtons}
            )
        Return msgDialog.ShowDialog
    End Function

    '''<summary>
    ''' Applies '(Heading = "제목", Body = strMsg, Button = DlgButtons)' to a called instance for FrmMessageBox, displays FrmMessageBox, and returns its DialogResult.
    '''</summary>
    Public Function ShowCustomDlg(msgHeading As String, msgBody As String, msgButtons As DlgButtons, dlgOwner As Form) As DialogResult
        Dim msgDialog As New FrmMessageBox(
            New CustomMessageBox With {.Heading = msgHeading, .Body = msgBody, .Buttons = msgButtons}
            )
        Return msgDialog.ShowDialog(dlgOwner)
    End Function

    '''<summary>
    ''' Applies '(Heading = "제목", Body = strMsg, Button = DlgButtons, Icon = DlgIcon)' to a called instance for FrmMessageBox, displays FrmMessageBox, and returns its DialogResult.
    ''' MessageBoxIcon is converted directly to DlgIcon.
    '''</summary>
    Public Function ShowCustomDlg(msgHeading As String, msgBody As String, msgButtons As DlgButtons, msgIcon As MessageBoxIcon) As DialogResult
        Dim customMBRef As New CustomMessageBox
        With customMBRef
            .Heading = msgHeading
            .Body = msgBody
            .Buttons = msgButtons
            ' The enum value carries over by its number; DlgIcon's members share MessageBoxIcon's
            ' numbers (Error 16, Question 32, Warning 48, Information 64), and None (0) is
            ' AppDefault.
            .Icon = msgIcon ' MessageBoxIcon is converted directly to DlgIcon.
        End With
        Dim msgDialog As New FrmMessageBox(customMBRef)
        Return msgDialog.ShowDialog
    End Function

    '''<summary>
    ''' Applies '(Heading = "제목", Body = strMsg, Button = DlgButtons, Icon = DlgIcon)' to a called instance for FrmMessageBox, displays FrmMessageBox, and returns its DialogResult.
    ''' MessageBoxIcon is converted directly to DlgIcon.
    '''</summary>
    Public Function ShowCustomDlg(msgHeading As String, msgBody As String, msgButtons As DlgButtons, msgIcon As MessageBoxIcon, dlgOwner As Form) As DialogResult
        Dim customMBRef As New CustomMessageBox
        With customMBRef
            .Heading = msgHeading
            .Body = msgBody
            .Buttons = msgButtons
            ' Same numeric carry-over from MessageBoxIcon to DlgIcon as in the overload without an
            ' owner.
            .Icon = msgIcon ' MessageBoxIcon is converted directly to DlgIcon.
        End With
        Dim msgDialog As New FrmMessageBox(customMBRef)
        Return msgDialog.ShowDialog(dlgOwner)
    End Function
End Module
