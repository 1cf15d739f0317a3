' Lets the user choose one of the system time zones and stores it in
' FrmSettings.TimeZoneSelection. Combo items are added in tzCollection order, so an item's index
' maps straight back to its zone when saving.
Imports System.Collections.ObjectModel

Public Class FrmSettingsTimeZone
    Private tzCollection As ReadOnlyCollection(Of TimeZoneInfo) = TimeZoneInfo.GetSystemTimeZones

    Private Sub FrmSettingsTZ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Refills the box only when the counts differ, so items already present are kept on
        ' reload.
        If tzCollection.Count <> cbxTZone.Items.Count Then
            cbxTZone.Items.Clear()

            For Each Zone As TimeZoneInfo In tzCollection
                cbxTZone.Items.Add(Zone.DisplayName)
            Next
        End If

        If IsNothing(FrmSettings.TimeZoneSelection) Then
            ' Defaults to UTC when nothing is stored yet. IndexOf returns -1 for a zone not in the
            ' list, which leaves nothing selected.
            cbxTZone.SelectedIndex = tzCollection.IndexOf(TimeZoneInfo.Utc)
        Else
            cbxTZone.SelectedIndex = tzCollection.IndexOf(FrmSettings.TimeZoneSelection)
        End If

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        FrmSettings.TimeZoneSelection = tzCollection(cbxTZone.SelectedIndex)
        Me.Close()
    End Sub
End Class
