Imports common

Partial Public Class PurchaseForm

    ''' <summary>One who holds a licence goes on; the licences of this PC alone decide the trial limit.</summary>
    Private Sub lblAlready_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblAlready.LinkClicked
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
