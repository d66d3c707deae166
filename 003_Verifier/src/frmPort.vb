' Checks whether the configured SMTP port can be reached and shows the outcome, on load and again
' on each Refresh click. CheckPortSub gets the result from MainModule.CheckPort25, then queues a
' label update that shows the status in green when the port is open, or in red with a tip when it
' is blocked.
Imports common

Public Class frmPort
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frmPort_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' If scaling fails, the exception is dropped and the form keeps its designed size.
            Me.Size = New Size(Me.Size.Width * _Other.GetScalingFactor(Me), Me.Size.Height * _Other.GetScalingFactor(Me))
        Catch ex As Exception
        End Try

        MainModule.ApplyTheme(Me)

        Me.lblHelp.Text = common.Translations.GetText("Help", -1)
        Me.btnRefresh.Text = common.Translations.GetText("Refresh", -1)

        CheckPortSub()
    End Sub

    Private Sub lblHelp_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        common.Module1.GoManual(common.Module1.ManualPageEnum._25_port)
    End Sub

    Private Sub CheckPortSub()
        Dim lPortOK As Boolean = MainModule.CheckPort25(_Settings.Settings1.Email_MailBox_SMTP_Port)

        ' The update is posted to the form's message loop, so it runs after the current handler
        ' returns rather than inside it.
        Me.BeginInvoke(Sub()
                           If lPortOK Then
                               Me.lblStatus.Text = common.Translations.GetText("Port", -1) & " " & _Settings.Settings1.Email_MailBox_SMTP_Port & " " & common.Translations.GetText("IsOpen", -1)
                               ' Clearing the tip stops a blocked-port hint from staying on screen
                               ' after a later Refresh finds the port open.
                               Me.lblText.Text = ""
                               Me.lblStatus.ForeColor = Color.Green
                           Else
                               Me.lblStatus.Text = common.Translations.GetText("Port", -1) & " " & _Settings.Settings1.Email_MailBox_SMTP_Port & " " & common.Translations.GetText("IsBlocked", -1)
                               Me.lblText.Text = common.Translations.GetText("PortTip", -1) & " " & _Settings.Settings1.Email_MailBox_SMTP_Port
                               Me.lblStatus.ForeColor = Color.Red
                           End If
                       End Sub)
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        CheckPortSub()
    End Sub
End Class
