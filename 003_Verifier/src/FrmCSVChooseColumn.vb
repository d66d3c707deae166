' Dialog for choosing one column from a combo box, returning OK or Cancel to the caller through
' DialogResult; it is themed on initialization, then resized and captioned on load.
Imports common

Public Class FrmCSVChooseColumn
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Without a selection with non-empty text no result is set, so the dialog stays open.
        If cmbChooseColumn.SelectedItem IsNot Nothing AndAlso cmbChooseColumn.SelectedItem.Text <> "" Then Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub FrmCSVChooseColumn_Initialized(sender As Object, e As EventArgs) Handles MyBase.Initialized
        MainModule.ApplyTheme(Me)
    End Sub

    Private Sub FrmCSVChooseColumn_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Both dimensions are multiplied by the same scaling factor; if that throws, the
            ' designer size is kept.
            Me.Size = New Size(CInt(Me.Size.Width * _Other.GetScalingFactor(Me)), CInt(Me.Size.Height * _Other.GetScalingFactor(Me)))
        Catch ex As Exception

        End Try

        Me.Text = Translations.GetText("ChooseColumn", -1)
        Me.RadLabel1.Text = Translations.GetText("ChooseColumnWithEmails", -1)
        Me.btnCancel.Text = Translations.GetText("Cancel", -1)
    End Sub
End Class
