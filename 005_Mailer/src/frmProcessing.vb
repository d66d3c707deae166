' Themed wait window: on load, its title and label show the translated processing text and its
' waiting bar starts animating.
Imports common

Public Class frmProcessing

    Private Sub frmProcessing_Load(sender As Object, e As EventArgs) Handles Me.Load
        ApplyTheme(Me)
        Me.Text = Translations.GetText("WaitProcessing", -1)
        RadLabel1.Text = Translations.GetText("WaitProcessing", -1)
        RadWaitingBar1.StartWaiting()
    End Sub

End Class
