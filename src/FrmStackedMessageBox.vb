Public Class FrmStackedMessageBox
    ''' <summary>
    ''' The Name of the notice opened last; kept on the default form, so the same notice opens
    ''' again when the window is rebuilt.
    ''' </summary>
    Public Property LastOpenedNotice As String

    ''' <summary>
    ''' The list is rebuilt each time the window is shown, so it holds the notices as they are
    ''' now; a dialog that is closed is only hidden, so Load would run just once.
    ''' </summary>
    Private Sub FrmStackedMessageBox_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then Return
        FlpNotices.SuspendLayout()
        For Each label As Control In FlpNotices.Controls.Cast(Of Control).ToList
            label.Dispose()
        Next
        For Each category As NoticeCentre.NoticeCategory In [Enum].GetValues(GetType(NoticeCentre.NoticeCategory))
            If NoticeCentre.NoticeCentreManager.GetNotice(category) IsNot Nothing Then
                FlpNotices.Controls.Add(New ExpandableNotificationLabel(category))
            End If
        Next
        FlpNotices.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Closes the notice opened before, so that one notice is open at a time.
    ''' </summary>
    Public Sub CloseLastOpen()
        Dim last As ExpandableNotificationLabel = FlpNotices.Controls.OfType(Of ExpandableNotificationLabel).FirstOrDefault(Function(n) n.Name = LastOpenedNotice)
        last?.Close()
    End Sub
End Class
