Public Class FrmMessageBox
    ''' <summary>
    ''' Shows the content's heading, body and icon, and only the buttons its DlgButtons names;
    ''' each button carries its DialogResult, so pressing it closes the dialog with that result.
    ''' </summary>
    Public Sub New(content As CustomMessageBox)
        InitializeComponent()

        LblHeading.Text = content.Heading
        LblBody.Text = content.Body
        ' A DlgIcon value without a name here leaves the box without an icon.
        Select Case content.Icon
            Case DlgIcon.AppDefault
                PbxIcon.Image = My.Resources.Resources.Gonggi.ToBitmap
            Case DlgIcon.AppError
                PbxIcon.Image = My.Resources.Resources.DlgError.ToBitmap
            Case DlgIcon.Question
                PbxIcon.Image = My.Resources.Resources.DlgQuestion.ToBitmap
            Case DlgIcon.Warning
                PbxIcon.Image = My.Resources.Resources.DlgWarning.ToBitmap
            Case DlgIcon.Infomation
                PbxIcon.Image = My.Resources.Resources.DlgInfo.ToBitmap
        End Select
        BtnOk.Visible = content.Buttons <> DlgButtons.YesNo
        BtnCancel.Visible = content.Buttons = DlgButtons.OkCancel
        BtnYes.Visible = content.Buttons = DlgButtons.YesNo
        BtnNo.Visible = content.Buttons = DlgButtons.YesNo
    End Sub
End Class
