' Shows one notice as a row that starts collapsed to its heading and expands to show the body when
' any of its labels is clicked. The constructor loads the notice for a category and reopens itself
' if its name matches the form's LastOpenedNotice. Open asks the form to collapse the last opened
' notice before recording its own name.
Imports SYNONIX.NoticeCentre

Public Class ExpandableNotificationLabel
    Public Property IsOpen As Boolean
    Public Property Category As NoticeCategory
    ReadOnly ArrowUp As String = ChrW(&HE018) '$E018
    ReadOnly ArrowDown As String = ChrW(&HE019) '$E019

    'Holds the last set DPI values so that the correct sizes can be allocated without flashing, glitching, or needing to rescale the window to run my code.
    Private ReadOnly dpi As Double = GuiEffects.DpiSize(CreateGraphics())

    Public Sub New()


        InitializeComponent()


    End Sub

    Public Sub New(_noticeId As NoticeCategory)
        InitializeComponent()

        Dim notice = NoticeCentreManager.GetNotice(_noticeId)

        Category = notice.Category
        ' The name comes from the category number, so category 3 gives "ExNoticeLabel3", and a
        ' label rebuilt for the same category matches LastOpenedNotice and reopens.
        Name = "ExNoticeLabel" & CInt(notice.Category)
        LblHeading.Text = notice.Heading
        LblToggleView.Text = ArrowDown
        LblBody.Text = notice.Body
        LblBody.Visible = False
        Me.Height = 30 * dpi
        If Name = FrmStackedMessageBox.LastOpenedNotice Then Open()

        BackColor = notice.Level

    End Sub
    Private Sub Message_Click(sender As Object, e As EventArgs) Handles LblToggleView.Click, LblHeading.Click, LblBody.Click
        If IsOpen Then
            Close()
        Else
            Open()
        End If
    End Sub

    Public Sub Open()
        If IsOpen Then Exit Sub

        SuspendLayout()
        FrmStackedMessageBox.CloseLastOpen()

        FrmStackedMessageBox.LastOpenedNotice = Name
        LblToggleView.Text = ArrowUp
        LblBody.Visible = True
        ' Heights are scaled by the stored dpi factor, so with dpi 1.5 the row is 165 expanded and
        ' 45 collapsed.
        Me.Height = 110 * dpi
        IsOpen = True

        ResumeLayout()

    End Sub

    Public Sub Close()
        If Not IsOpen Then Exit Sub

        SuspendLayout()

        LblToggleView.Text = ArrowDown
        LblBody.Visible = False
        Me.Height = 30 * dpi
        IsOpen = False

        ResumeLayout()

    End Sub
End Class
