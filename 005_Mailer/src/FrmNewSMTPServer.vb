''' <summary>
''' Dialog that asks for an SMTP profile name, prefilling a translated default for a new profile or
''' the given name when editing, and returns OK or Cancel through DialogResult.
''' </summary>
Public Class FrmNewSMTPServer

    ''' <summary>
    ''' Set IsEdit and NameToEdit before showing the form, because Load reads them once.
    ''' </summary>
    Property IsEdit As Boolean
    Property NameToEdit As String

    Private Sub FrmNewSMTPServer_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            ' If computing the scaling factor throws, the form keeps its designed size.
            Me.Size = New Size(Me.Size.Width * _Other.GetScalingFactor(Me), Me.Size.Height * _Other.GetScalingFactor(Me))
        Catch ex As Exception

        End Try

        btnCancel.Text = common.Translations.GetText("Cancel", -1)
        If Not IsEdit Then
            Me.Text = common.Translations.GetText("NewSMTPProfile", -1)
            txtName.Text = common.Translations.GetText("NewSMTPProfile", -1)
        Else
            Me.Text = common.Translations.GetText("Edit", -1)
            txtName.Text = Me.NameToEdit
        End If

    End Sub

    Private Sub FrmNewSMTPServer_Initialized(sender As Object, e As EventArgs) Handles Me.Initialized
        ApplyTheme(Me)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' On a form shown with ShowDialog, setting DialogResult closes it.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
