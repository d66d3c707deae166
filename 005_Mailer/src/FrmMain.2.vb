Imports System.IO
Imports common

Partial Public Class FrmMain
    Inherits Telerik.WinControls.UI.RadForm

    Private Sub oHorizontalRule_Click(sender As Object, e As EventArgs)
        Me.HTMLEdit.InsertHTMLElement("hr")
    End Sub
    Private Sub btntags_item_click(sender As Object, e As EventArgs)
        ' Tag is compared late-bound. "Random" opens the random-text dialog, and any other tag is
        ' treated as a placeholder name.
        If sender.Tag = "Random" Then

            Using MyForm = New CharacterOptionsForm
                If MyForm.ShowDialog(Me) = DialogResult.OK Then
                    ' The result is always appended to the end of the subject, whatever the caret
                    ' position.
                    txtSubject.Text = txtSubject.Text & MyForm.RandomText
                End If
            End Using


        Else
            ' Placeholders are wrapped in percent signs, so a tag of "Name" becomes "%Name%".
            txtSubject.Text = txtSubject.Text & "%" & sender.tag & "%"
        End If


    End Sub

    Private Sub otags_item_click(sender As Object, e As EventArgs)
        If sender.Tag = "Random" Then

            Using MyForm = New CharacterOptionsForm
                If MyForm.ShowDialog(Me) = DialogResult.OK Then
                    ' In the body, unlike the subject, text goes in at the editor's cursor.
                    Me.HTMLEdit.InsertAtCursor(MyForm.RandomText)
                End If
            End Using


        Else
            Me.HTMLEdit.InsertAtCursor("%" & sender.tag & "%")
        End If


    End Sub
    Private Sub oUnsubscribe_Click(sender As Object, e As EventArgs)
        Me.HTMLEdit.InsertAtCursor(UnsubscribeLinkHtml())
    End Sub
    Private Sub oCheckLinks_Click(sender As Object, e As EventArgs)
        Dim Links As New List(Of String)
        Dim Html As New HtmlAgilityPack.HtmlDocument
        Html.LoadHtml(Me.HTMLEdit.DocumentHTML)
        ' HtmlAgilityPack's SelectNodes returns Nothing rather than an empty collection when no
        ' anchors match, so this check guards the loop.
        If Html.DocumentNode.SelectNodes("//a") IsNot Nothing Then
            For Each node In Html.DocumentNode.SelectNodes("//a")
                Dim aLink = node.GetAttributeValue("href", "")
                ' Anchors without an href are skipped, and repeated URLs are listed once, in order
                ' of first appearance.
                If aLink <> "" AndAlso Not Links.Contains(aLink) Then
                    Links.Add(aLink)
                End If
            Next
        End If

        Using MyForm = New FrmCheckLinks
            MyForm.LWLinks.DataSource = Links
            MyForm.ShowDialog(Me)
        End Using


    End Sub


    ''' <summary>
    ''' Every call overwrites the server, port and both security boxes, so no setting from a
    ''' previous provider is kept.
    ''' </summary>
    Private Sub SetSMTP(Server As String, Port As String, IsSSL As Boolean, IsTLS As Boolean, AppPasswordRequired As Boolean)
        Me.txtSMTPServer.Text = Server
        Me.txtSMTPPort.Text = Port
        If IsSSL Then
            Me.chkSSL.Checked = True
        Else
            Me.chkSSL.Checked = False
        End If
        If IsTLS Then
            Me.chkTLS.Checked = True
        Else
            Me.chkTLS.Checked = False
        End If
        ' The tip is shown only for providers flagged as needing an app-specific password.
        If AppPasswordRequired Then
            MsgBox(Translations.GetText("SMTPAppPasswordTip", -1), MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnChooseSMTP_item_Click(sender As Object, e As EventArgs)

        ' An unrecognised tag matches no case and leaves the current settings untouched.
        Select Case sender.tag
            Case "gmail"
                ' The port is passed as an Integer and converted to the String parameter. Port 587
                ' providers get both SSL and TLS checked, while 465 providers get SSL only.
                SetSMTP("smtp.gmail.com", 587, True, True, True)
            Case "office365"
                SetSMTP("smtp.office365.com", 587, True, True, True)
            Case "msn"
                SetSMTP("smtp-mail.outlook.com", 587, True, True, True)
            Case "yahoo"
                SetSMTP("smtp.mail.yahoo.com", 587, True, True, True)
            Case "yandex"
                SetSMTP("smtp.yandex.com", 465, True, False, True)
            Case "mail_ru"
                SetSMTP("smtp.mail.ru", 465, True, False, True)
            Case "qq"
                SetSMTP("smtp.qq.com", 465, True, False, False)

            Case "me"
                SetSMTP("smtp.mail.me.com", 587, True, True, True)
            Case "gmx"
                SetSMTP("mail.gmx.net", 465, True, False, False)
            Case "earthlink"
                SetSMTP("smtpauth.earthlink.net", 587, True, True, False)
            Case "aol"
                SetSMTP("smtp.aol.com", 587, True, True, False)

        End Select

    End Sub


    Private Sub oInsertSocial_Click(sender As Object, e As EventArgs)
        Using frmInsertSocial = New FrmInsertSocial
            If frmInsertSocial.ShowDialog(Me) = DialogResult.OK Then

                Dim SocName As String
                ' An index outside 0–4 leaves SocName as Nothing, which concatenates as an empty
                ' string.
                Select Case frmInsertSocial.cmbSocial.SelectedIndex
                    Case 0
                        SocName = "Vk"
                    Case 1
                        SocName = "Telegram"
                    Case 2
                        SocName = "Instagram"
                    Case 3
                        SocName = "Twitter"
                    Case 4
                        SocName = "Facebook"
                End Select

                Dim Size As String
                Select Case frmInsertSocial.cmbSize.SelectedIndex
                    Case 0
                        Size = "16x16"
                    Case 1
                        Size = "24x24"
                    Case 2
                        Size = "32x32"
                    Case 3
                        Size = "48x48"
                End Select

                ' The icon file name joins the network and the size, for example index 1 and size
                ' index 1 give "Telegram24x24.png".
                Dim aImgLink As String = Application.StartupPath & "\Social\" & SocName & Size & ".png"
                ' If the icon file is absent, nothing is inserted and no message is shown.
                If File.Exists(aImgLink) Then
                    Dim aImg = New Uri(aImgLink)
                    Me.HTMLEdit.InsertAtCursor("<a href=""" & frmInsertSocial.txtURL.Text & """ target=""_blank""><img src=""" & aImg.AbsoluteUri & """/></a>")
                End If

            End If
        End Using

    End Sub

    Private Sub ShowCaption()
        Me.Text = "ZalveNo Sender (" & _Settings.Settings1.Login & ")"
    End Sub
End Class
