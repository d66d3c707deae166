' Modal dialog for naming an email list. Load scales the form, sets translated captions and
' prefills the name. OK or Cancel sets the dialog result, which closes a modally shown form.
' Callers set IsEdit and NameToEdit before showing it, because Load reads them once.
Imports common

Public Class FrmNewList

    Public Property IsEdit As Boolean = False
    Public Property NameToEdit As String

    Private Sub FrmNewList_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' If scaling throws, the error is swallowed and the form keeps its designed size.
        Try
            Me.Size = New Size(Me.Size.Width * GetScalingFactor(Me), Me.Size.Height * GetScalingFactor(Me))
        Catch ex As Exception
        End Try

        btnCancel.Text = Translations.GetText("Cancel", -1)

        If Not IsEdit Then
            Me.Text = Translations.GetText("NewEmailList", -1)
            txtName.Text = Translations.GetText("NewEmailList", -1)
        Else
            Me.Text = Translations.GetText("Edit", -1)
            txtName.Text = NameToEdit
        End If
    End Sub

    Private Sub FrmNewList_Initialized(sender As Object, e As EventArgs) Handles Me.Initialized
        Call ApplyTheme(Me)
    End Sub

    Private Sub RadButton1_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub RadButton2_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
