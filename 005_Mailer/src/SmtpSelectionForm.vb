''' <summary>
''' The OK and Cancel buttons each set the matching DialogResult before closing, so a caller of
''' ShowDialog gets that choice back.
''' </summary>
Public Class SmtpSelectionForm

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
