' Shows a dialog with the licensee name and registration code from the shared module, and OK
' closes it.
Imports common.Module1

Public Class SecondaryForm

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()

        Me.lblLic.Text = "Account: " & strLicenseeFullName
        Me.lblAccount.Text = "License: Full Version-" & nRegCode

    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class
