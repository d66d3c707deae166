' A dialog whose OK and Cancel buttons close it with the matching DialogResult, after it is themed
' and its title and Cancel caption are filled from translations.
Imports common

Public Class FrmEditEmail

    Private Sub FrmEditEmail_Initialized(sender As Object, e As EventArgs) Handles MyBase.Initialized
        ApplyTheme(Me)
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' On a modal dialog, setting DialogResult closes the form and gives this value to the
        ' ShowDialog caller.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub FrmEditEmail_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Translations.GetText("EditMessageName", -1)
        btnCancel.Text = Translations.GetText("Cancel", -1)
    End Sub
End Class
