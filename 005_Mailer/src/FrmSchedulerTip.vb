''' <summary>
''' Shows a translated reminder with a do-not-show checkbox; Load scales the form and sets
''' translated captions, and Closed writes the checkbox state into shared settings.
''' </summary>
Public Class FrmSchedulerTip

    Private Sub FrmSchedulerTip_Initialized(sender As Object, e As EventArgs) Handles Me.Initialized
        _MainModule.ApplyTheme(Me)
    End Sub
    Private Sub FrmSchedulerTip_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' A scaling failure is ignored, leaving the designer size.
            Me.Size = New Size(_Other.GetScalingFactor(Me) * Me.Size.Width, _Other.GetScalingFactor(Me) * Me.Size.Height)
        Catch ex As Exception
        End Try
        Me.Text = common.Translations.GetText("Reminder")
        chkDoNotShowSchedulerTip.Text = common.Translations.GetText("DontShowThisMessage")
        RadLabel1.Text = common.Translations.GetText("SchedulerTip2")
        btnOK.Text = common.Translations.GetText("Close")


    End Sub
    Private Sub FrmSchedulerTip_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' Closed fires however the dialog is dismissed, so the choice is saved either way.
        _Settings.Settings1.DoNotShowSchedulerTip = chkDoNotShowSchedulerTip.Checked
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub
End Class
