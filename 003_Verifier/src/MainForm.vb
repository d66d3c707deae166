' Shows the main window with an activation reminder built from a value in the shared module.
Imports common.Module1

Public Class MainForm
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        Me.RadLabel1.Text = "ZalveNo Email Verifier needs to be activated in 10 days (" & nReminder & ") if you want to use it."

        ' AutoSize must be turned off first, or the fixed size below would be replaced by one
        ' fitted to the text.
        Me.lblAlready.AutoSize = False
        Me.lblAlready.Size = New System.Drawing.Size(35, 15)
    End Sub


    Private Sub MainForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub


End Class
