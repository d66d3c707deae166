Imports System.IO
Imports System.Windows.Forms
Imports Xunit
Imports _Mailer_

''' <summary>
''' The Message page of FrmMain as the program creates it, on a fresh settings folder: the message
''' list's buttons, the changed flags, the editor's tools, the previews and the spam check.
''' </summary>
Public Class MessageTests

    ''' <summary>The program's start on a fresh settings folder, then the main window.</summary>
    Private Shared Function StartMain() As FrmMain
        DataLayerTests.ClearSettings()
        _MainModule.Start({"user@example.com:secret"})
        _MainModule.CurrentMessageID = ""
        _MainModule.currentmessageDontSaved = False
        Dim frm As New FrmMain
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    Private Shared Sub CloseMain(frm As FrmMain)
        _MainModule.currentmessageDontSaved = False
        If Not frm.IsDisposed Then frm.Close()
        frm.Dispose()
    End Sub

    Private Shared Function EditorButton(frm As FrmMain, ToolTip As String) As ToolStripItem
        Return frm.HTMLEdit.ToolStripItems.Cast(Of ToolStripItem)().Single(Function(i) i.ToolTipText = ToolTip)
    End Function

    <Fact>
    Public Sub NewMessageSavedReloadedAndAskedToSaveOnLeaving()
        Dim frm = StartMain()
        Try
            Dim sample = _MainModule.CurrentMessageID
            Using d = New Dialogs().Answer(Of FrmNewMessage)(Sub(n) n.btnBlankMessage.PerformClick())
                frm.btnNewEmail2.PerformClick()
            End Using
            Dim id = _MainModule.CurrentMessageID
            Assert.NotEqual(sample, id)
            Assert.Equal(2, _Settings.Settings1.Messages.Count)
            Assert.Equal("NewMessage", frm.cmbMessageList.SelectedItem.Text)
            Assert.Equal("", frm.HTMLEdit.DocumentHTML)
            Assert.False(_MainModule.currentmessageDontSaved)

            frm.txtSubject.Text = "Offer"
            frm.HTMLEdit.DocumentHTML = "<p>Hi %Name%</p>"
            frm.txtPlainText.Text = "Hi %Name%"
            frm.chkImportant.Checked = True
            frm.cmbCharset.SelectedIndex = EncodingEnum.windows_1252
            frm.btnSaveEmail2.PerformClick()
            Assert.False(_MainModule.currentmessageDontSaved)
            Assert.Equal("Offer", frm.cmbMessageList.SelectedItem.Text)

            ' Each edit marks the message changed; leaving it asks, and Yes saves.
            frm.chkDisablePlainText.Checked = True
            Assert.True(_MainModule.currentmessageDontSaved)
            Using d = New Dialogs().Message("Yes")
                frm.cmbMessageList.SelectedIndex = 0
            End Using
            Assert.Equal(sample, _MainModule.CurrentMessageID)
            Assert.Equal("Example Email", frm.txtSubject.Text)
            frm.cmbMessageList.SelectedIndex = 1
            Assert.Equal("Offer", frm.txtSubject.Text)
            Assert.Equal("<p>Hi %Name%</p>", frm.HTMLEdit.DocumentHTML)
            Assert.Equal("Hi %Name%", frm.txtPlainText.Text)
            Assert.True(frm.chkImportant.Checked)
            Assert.True(frm.chkDisablePlainText.Checked)
            Assert.Equal(CInt(EncodingEnum.windows_1252), frm.cmbCharset.SelectedIndex)

            ' No leaves the saved message as it was.
            frm.txtSubject.Text = "Not kept"
            Using d = New Dialogs().Message("No")
                frm.cmbMessageList.SelectedIndex = 0
            End Using
            Assert.Equal("Offer", _Settings.LoadMessage(id).Subject)

            ' Closing the window asks too.
            frm.txtPlainText.Text = "Changed"
            Using d = New Dialogs().Message("No")
                frm.Close()
                Assert.Single(d.Messages)
            End Using
        Finally
            CloseMain(frm)
        End Try
    End Sub

    <Fact>
    Public Sub NewMessageFromTemplateTakesItsHtmlAndPictures()
        Dim dir = Path.Combine(Application.StartupPath, "Templates", "10")
        Directory.CreateDirectory(dir)
        File.WriteAllText(Path.Combine(dir, "index.html"), "<p>Business</p><img src=""logo.png"">")
        Dim frm = StartMain()
        Try
            Using d As New Dialogs
                d.Answer(Of FrmNewMessage)(Sub(n) n.btnTemplate.PerformClick())
                d.Answer(Of FrmTemplates)(Sub(t)
                                              t.lstTemplates.SelectedIndex = t.lstTemplates.Items.Cast(Of Telerik.WinControls.UI.RadListDataItem)().ToList().FindIndex(Function(i) CInt(i.Tag) = 10)
                                              t.btnOK.PerformClick()
                                          End Sub)
                frm.btnNewEmail2.PerformClick()
            End Using
            Assert.Equal(2, _Settings.Settings1.Messages.Count)
            Assert.StartsWith("<p>Business</p>", frm.HTMLEdit.DocumentHTML)
            Assert.Contains("/Templates/10/logo.png""", frm.HTMLEdit.DocumentHTML)
        Finally
            CloseMain(frm)
            Directory.Delete(dir, True)
        End Try
    End Sub

    <Fact>
    Public Sub RenameChangesTheSubjectAndAnEmptyNameNothing()
        Dim frm = StartMain()
        Try
            Dim id = _MainModule.CurrentMessageID
            Using d = New Dialogs().Answer(Of FrmEditEmail)(Sub(x)
                                                                x.txtName.Text = "Spring news"
                                                                x.btnOK.PerformClick()
                                                            End Sub)
                frm.btnEditEmail2.PerformClick()
            End Using
            Assert.Equal("Spring news", frm.cmbMessageList.SelectedItem.Text)
            Assert.Equal("Spring news", frm.txtSubject.Text)
            Assert.Equal("Spring news", _Settings.Settings1.Messages.Single().Subject)
            Assert.Equal("Spring news", _Settings.LoadMessage(id).Subject)
            Assert.False(_MainModule.currentmessageDontSaved)

            Using d = New Dialogs().Answer(Of FrmEditEmail)(Sub(x)
                                                                x.txtName.Text = " "
                                                                x.btnOK.PerformClick()
                                                            End Sub)
                frm.btnEditEmail2.PerformClick()
            End Using
            Assert.Equal("Spring news", frm.txtSubject.Text)
            Assert.Equal("Spring news", _Settings.LoadMessage(id).Subject)
        Finally
            CloseMain(frm)
        End Try
    End Sub

    <Fact>
    Public Sub RemoveDropsTheMessageAndItsFileAfterAsking()
        Dim frm = StartMain()
        Try
            Dim sample = _MainModule.CurrentMessageID
            Dim exported = Path.Combine(Path.GetTempPath(), "mailer-export-" & Guid.NewGuid.ToString & ".xml")
            frm.ExportMessage(exported)
            frm.ImportMessage(exported)
            File.Delete(exported)
            Dim id = _MainModule.CurrentMessageID

            Using d = New Dialogs().Message("No")
                frm.btnRemoveEmail2.PerformClick()
            End Using
            Assert.Equal(2, _Settings.Settings1.Messages.Count)

            Using d = New Dialogs().Message("Yes")
                frm.btnRemoveEmail2.PerformClick()
            End Using
            Assert.Equal(sample, _Settings.Settings1.Messages.Single().ID)
            Assert.False(File.Exists(_Settings.GetMessagePath(id)))
            Assert.Equal(sample, _MainModule.CurrentMessageID)
            Assert.Equal("Example Email", frm.cmbMessageList.SelectedItem.Text)
        Finally
            CloseMain(frm)
        End Try
    End Sub

    <Fact>
    Public Sub ExportThenImportGivesTheSameMessageUnderANewID()
        Dim frm = StartMain()
        Dim file = Path.Combine(Path.GetTempPath(), "mailer-export-" & Guid.NewGuid.ToString & ".xml")
        Try
            Dim sample = _MainModule.CurrentMessageID
            frm.chkReturnReceipt.Checked = True
            frm.ExportMessage(file)
            ' The shown message is left unsaved: the export took it as the editor shows it.
            Using d = New Dialogs().Message("No")
                frm.ImportMessage(file)
            End Using
            Dim id = _MainModule.CurrentMessageID
            Assert.NotEqual(sample, id)
            Dim copy = _Settings.LoadMessage(id)
            Dim original = _Settings.LoadMessage(sample)
            Assert.Equal(original.Subject, copy.Subject)
            Assert.Equal(original.Body_HTML, copy.Body_HTML)
            Assert.Equal(original.Body_Plain, copy.Body_Plain)
            Assert.True(copy.ReturnReceipt)
            Assert.False(original.ReturnReceipt)
            Assert.Equal({"Example Email", "Example Email"}, _Settings.Settings1.Messages.Select(Function(m) m.Subject).ToArray())

            ' A missing file: a message box, and no message added.
            Using d = New Dialogs().Message()
                frm.ImportMessage(file & ".missing.xml")
                Assert.Contains(".missing.xml", d.Messages.Single())
            End Using
            Assert.Equal(2, _Settings.Settings1.Messages.Count)
            Assert.Equal(id, _MainModule.CurrentMessageID)
        Finally
            CloseMain(frm)
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub EditorToolsInsertTheirHtml()
        Dim frm = StartMain()
        Try
            frm.btnTextFromHTML.PerformClick()
            Assert.Equal(File.ReadAllText(Path.Combine(Application.StartupPath, "Templates", "sample-email.txt")).Replace(vbCrLf, vbLf).Trim(), frm.txtPlainText.Text.Replace(vbCrLf, vbLf))

            frm.HTMLEdit.DocumentHTML = ""
            EditorButton(frm, "Insert Horizontal Rule").PerformClick()
            Dim tags = CType(EditorButton(frm, "Insert Tag"), ToolStripDropDownButton).DropDownItems.Cast(Of ToolStripItem)()
            tags.Single(Function(i) CStr(i.Tag) = "Name").PerformClick()
            EditorButton(frm, "Insert Unsubscribe link").PerformClick()
            Using d = New Dialogs().Answer(Of FrmInsertSocial)(Sub(s)
                                                                   s.cmbSocial.SelectedIndex = 1
                                                                   s.cmbSize.SelectedIndex = 3
                                                                   s.txtURL.Text = "https://t.me/example"
                                                                   s.btnOK.PerformClick()
                                                               End Sub)
                EditorButton(frm, "Insert Social Links").PerformClick()
            End Using
            Dim icon = New Uri(Application.StartupPath & "\Social\Telegram48x48.png").AbsoluteUri
            Assert.Equal("<hr>%Name%<a href=""%UnsubscribeURL%"">Unsubscribe</a><a href=""https://t.me/example"" target=""_blank""><img src=""" & icon & """/></a>", frm.HTMLEdit.DocumentHTML)
            Assert.True(_MainModule.currentmessageDontSaved)

            ' The links, each once, in order.
            frm.HTMLEdit.InsertAtCursor("<a href=""https://t.me/example"">again</a><a name=""top""></a>")
            Dim links As String() = Nothing
            Using d = New Dialogs().Answer(Of FrmCheckLinks)(Sub(c)
                                                                 links = c.LWLinks.Items.Cast(Of Telerik.WinControls.UI.ListViewDataItem)().Select(Function(i) CStr(i.DataBoundItem)).ToArray()
                                                                 c.Close()
                                                             End Sub)
                EditorButton(frm, "Link Checker").PerformClick()
                d.Pump()
            End Using
            Assert.Equal({"%UnsubscribeURL%", "https://t.me/example"}, links)

            ' Random text: the length and the kinds of characters the dialog sets.
            frm.HTMLEdit.DocumentHTML = ""
            Using d = New Dialogs().Answer(Of CharacterOptionsForm)(Sub(r)
                                                                        r.FromValue.Value = 6
                                                                        r.ToValue.Value = 6
                                                                        r.chkSmall.Checked = False
                                                                        r.chkBig.Checked = False
                                                                        r.btnOK.PerformClick()
                                                                    End Sub)
                tags.Single(Function(i) CStr(i.Tag) = "Random").PerformClick()
            End Using
            Assert.Matches("^[0-9]{6}$", frm.HTMLEdit.DocumentHTML)

            ' The subject's tags go at its end.
            frm.txtSubject.Text = "For "
            frm.btnSubjectVariables.Items.Cast(Of ToolStripItem)().Single(Function(i) CStr(i.Tag) = "Surname").PerformClick()
            Assert.Equal("For %Surname%", frm.txtSubject.Text)
        Finally
            CloseMain(frm)
        End Try
    End Sub

    <Fact>
    Public Sub PreviewsAreWrittenFilledInAndOpenedWithoutFault()
        Dim frm = StartMain()
        Try
            Dim dir = common.GetAppDataPath()
            For Each f In Directory.GetFiles(dir, "tmp-preview_*")
                File.Delete(f)
            Next
            Dim icon = New Uri(Path.Combine(Application.StartupPath, "Social", "Vk16x16.png")).AbsoluteUri
            frm.HTMLEdit.DocumentHTML = "<p>Hello %Name% %Surname%</p><img src=""" & icon & """>"

            frm.PreviewInBrowser.PerformClick()
            Dim html = File.ReadAllText(Directory.GetFiles(dir, "tmp-preview_*.html").Single())
            Assert.Contains("<p>Hello John Doe</p>", html)
            Assert.Contains("<img src=""data:image/png;base64," & Convert.ToBase64String(File.ReadAllBytes(Path.Combine(Application.StartupPath, "Social", "Vk16x16.png"))) & """>", html)

            frm.PreviewInOutlook.PerformClick()
            Dim eml = MimeKit.MimeMessage.Load(Directory.GetFiles(dir, "tmp-preview_*.eml").Single())
            Assert.Equal("Example Email", eml.Subject)
            Assert.Contains("Hello John Doe", eml.HtmlBody)
            Assert.Contains("Hello John Doe,", eml.TextBody)

            frm.chkPlainTextOnly.Checked = True
            frm.PreviewInBrowser.PerformClick()
            Assert.StartsWith("Hello John Doe,", File.ReadAllText(Directory.GetFiles(dir, "tmp-preview_*.txt").Single()))
        Finally
            CloseMain(frm)
        End Try
    End Sub

    <Fact>
    Public Sub SpamCheckShowsSpamAssassinsScoreInItsBand()
        Dim frm = StartMain()
        Try
            Const gtube = "XJS*C4JDBQADN1.NSBN3*2IDNEN*GTUBE-STANDARD-ANTI-UBE-TEST-EMAIL*C.34X"
            ' The content preview, before the report's header, holds "points," too.
            frm.txtPlainText.Text = "Ten points, then " & gtube
            frm.HTMLEdit.DocumentHTML = "<p>" & gtube & "</p>"
            Dim score As String = Nothing, band As Drawing.Color, details As String = Nothing
            Using d = New Dialogs(70).Answer(Of FrmSpamCheck)(Sub(s)
                                                                  Dialogs.WaitUntil(Function() s.TabsSpam.SelectedPage Is s.RadPageViewPage2, 60)
                                                                  score = s.lblScore.Text
                                                                  band = s.lblScore.BackColor
                                                                  details = s.txtSpamCheck.Text
                                                                  s.Close()
                                                              End Sub)
                frm.btnSpamAssassinCheck.PerformClick()
                d.Pump()
            End Using
            Assert.True(Val(score) > 6.2, score)
            Assert.Equal(Drawing.Color.FromArgb(255, 0, 0), band)
            Assert.Contains("GTUBE", details)
        Finally
            CloseMain(frm)
        End Try
    End Sub

End Class
