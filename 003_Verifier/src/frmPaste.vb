' Dialog that asks for email addresses, one per line. Its OK and Cancel buttons only set
' DialogResult. On load it scales its size, applies the theme and sets translated captions.
Imports common

Public Class frmPaste

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        ' For a form shown with ShowDialog, setting DialogResult closes it and returns this value
        ' to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub


    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub frmPaste_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' Both sides are multiplied by the same factor, so a 400×300 form with factor 1.5
            ' becomes 600×450; if this throws, the original size is kept.
            Size = New Size(CInt(Size.Width * GetScalingFactor(Me)),
                            CInt(Size.Height * GetScalingFactor(Me)))

        Catch ex As Exception
            'nop
        End Try

        MainModule.ApplyTheme(Me)

        Text = Translations.GetText("InsertEmails", -1)
        RadLabel1.Text = Translations.GetText("EnterOneEmailPerLine", -1)
        btnCancel.Text = Translations.GetText("Cancel", -1)

    End Sub

End Class
