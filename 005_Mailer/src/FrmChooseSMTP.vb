' Dialog for choosing one configured SMTP entry: loading fills the combo with each entry's Name
' and keeps its ID in the item's Tag, and the two buttons close the dialog by setting
' DialogResult.
Imports common.Translations

Public Class FrmChooseSMTP
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub FrmChooseSMTP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = Me.Width * GetScalingFactor(Me)
        Me.Height = Me.Height * GetScalingFactor(Me)

        Me.Text = GetText("ChooseSMTPTip", -1)
        btnCancel.Text = GetText("Cancel", -1)

        cmbSMTP.Items.Clear()
        ' Without SMTP settings the list stays empty.
        If Settings1.SMTPSettings Is Nothing = False Then
            For Each sett In Settings1.SMTPSettings
                Dim lstDataItem As New Telerik.WinControls.UI.RadListDataItem(sett.Name)
                lstDataItem.Tag = sett.ID
                cmbSMTP.Items.Add(lstDataItem)
            Next
        End If
        ' Preselects the last entry; with no entries, Count - 1 is -1, so nothing is selected.
        cmbSMTP.SelectedIndex = cmbSMTP.Items.Count - 1
    End Sub

    Private Sub FrmChooseSMTP_Initialized(sender As Object, e As EventArgs) Handles Me.Initialized
        ApplyTheme(Me)
    End Sub
End Class
