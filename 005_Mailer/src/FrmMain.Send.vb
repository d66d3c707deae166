Imports System.Threading
Imports common
Imports Telerik.WinControls.UI

''' <summary>
''' The settings page's server test and headers, and the send page's test e-mail.
''' </summary>
Partial Public Class FrmMain
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>Connects and logs in with the server, port, security and login that the settings page shows.</summary>
    Private Sub btnSendTestEmail_Click(sender As Object, e As EventArgs) Handles btnSendTestEmail.Click
        Dim smtp As New SettingsClass.SMTPSettingsClass With {.Server = txtSMTPServer.Text, .Port = txtSMTPPort.Text, .SSL = chkSSL.Checked, .TLS = chkTLS.Checked,
            .SMTPAuthNotRequired = chkSMTPWithoutAuth.Checked, .Login = txtSMTPLogin.Text, .Password = txtSMTPPassword.Text}
        Cursor = Cursors.WaitCursor
        Try
            Using client = ConnectSMTP(smtp)
                client.Disconnect(True)
            End Using
            Cursor = Cursors.Default
            MsgBox(Translations.GetText("TestSMTP") & ": OK", MsgBoxStyle.Information)
        Catch ex As Exception
            Cursor = Cursors.Default
            Log.Write(ex)
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>The profile that the settings page shows.</summary>
    Private Function ShownSMTPServer() As SettingsClass.SMTPSettingsClass
        If cmbSMTPServers2.SelectedItem Is Nothing Then Return Nothing
        Return Settings1.SMTPSettings.Find(Function(m) m.ID = CStr(cmbSMTPServers2.SelectedItem.Tag))
    End Function

    ''' <summary>Adds an empty header line to the shown profile; its name and value are typed into the grid.</summary>
    Private Sub btnAddHeader_Click(sender As Object, e As EventArgs) Handles btnAddHeader.Click
        Dim s = ShownSMTPServer()
        If s Is Nothing Then Exit Sub
        s.Headers.Add(New SettingsClass.HeaderClass With {.HeaderName = "", .HeaderValue = ""})
        LWHeaders.DataSource = Nothing
        LWHeaders.DataSource = s.Headers
    End Sub

    Private Sub btnRemoveHeader_Click(sender As Object, e As EventArgs) Handles btnRemoveHeader.Click
        Dim s = ShownSMTPServer()
        If s Is Nothing OrElse LWHeaders.SelectedRows.Count = 0 Then Exit Sub
        For Each row As GridViewRowInfo In LWHeaders.SelectedRows.ToList()
            s.Headers.Remove(TryCast(row.DataBoundItem, SettingsClass.HeaderClass))
        Next
        LWHeaders.DataSource = Nothing
        LWHeaders.DataSource = s.Headers
    End Sub

    ''' <summary>
    ''' Sends the chosen message, filled in for the sample recipient, to an address that the user
    ''' gives, through the chosen profile.
    ''' </summary>
    Private Sub btnSendTestEmail2_Click(sender As Object, e As EventArgs) Handles btnSendTestEmail2.Click
        Dim address = Trim(InputBox(Translations.GetText("Email"), Translations.GetText("SendTestEmail"), Settings1.TestEmailTo))
        If address = "" Then Exit Sub
        If Not IsValidEmail(address) Then
            MsgBox(Translations.GetText("WrongEmail") & ": " & address, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Settings1.TestEmailTo = address
        If currentmessageDontSaved Then SaveCurrentMessageSub(CurrentMessageID)
        Dim smtp = Settings1.SMTPSettings.Find(Function(m) m.ID = CStr(cmbSendingSettings.SelectedItem.Tag))
        Dim t = New Thread(AddressOf SendTestEmail_MT) With {.IsBackground = True}
        t.Start(New Object() {GetEmailTestData(), CStr(cmbSendingMessage.SelectedItem.Tag), smtp})
    End Sub

End Class
