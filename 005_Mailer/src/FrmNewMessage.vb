' Modal dialog that asks how to start a new message. Blank sets NewMode to 1. Template opens
' FrmTemplates and, on OK, stores its TemplatePath and sets NewMode to 2. The caller reads NewMode
' and TemplatePath after this dialog returns OK.
Imports common

Public Class FrmNewMessage
    Public Property NewMode As Integer
    Public Property TemplatePath As String

    Private Sub FrmNewMessage_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.Size = New Size(Me.Size.Width * GetScalingFactor(Me), Me.Size.Height * GetScalingFactor(Me))
        Catch ex As Exception
        End Try

        Me.Text = Translations.GetText("NewMessage", -1)
        btnBlankMessage.Text = Translations.GetText("Blank", -1)
        btnTemplate.Text = Translations.GetText("Template", -1)
    End Sub

    Private Sub RadButton1_Click(sender As Object, e As EventArgs) Handles btnBlankMessage.Click
        NewMode = 1
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub RadButton2_Click(sender As Object, e As EventArgs) Handles btnTemplate.Click
        ' Using disposes the template dialog after its path has been copied out.
        Using dlg As New FrmTemplates()
            ' If the template picker is cancelled, this dialog stays open and NewMode and
            ' TemplatePath keep their earlier values.
            If dlg.ShowDialog(Me) = DialogResult.OK Then
                TemplatePath = dlg.TemplatePath
                NewMode = 2
                Me.DialogResult = DialogResult.OK
            End If
        End Using
    End Sub

    Private Sub FrmNewMessage_Initialized(sender As Object, e As EventArgs) Handles Me.Initialized
        Call ApplyTheme(Me)
    End Sub
End Class
