Imports System.Reflection
Imports Xunit
Imports _Mailer_

''' <summary>
''' The main window's remaining jobs from the program's start: the unsubscribe sync, the program
''' settings and language, the SQL query and clearing a contact's mailing history.
''' </summary>
Public Class MiscTests

    ''' <summary>The program's start on a fresh settings folder, as a user of its own on the vendor stand-in.</summary>
    Private Shared Function StartMain() As FrmMain
        Return ListsContactsTests.StartMainWindow("misc" & Guid.NewGuid.ToString("N") & "@example.com:secret")
    End Function

    ''' <summary>Runs click, answering the message box that it shows with OK; gives that box's text.</summary>
    Private Shared Function ClickClosingMessage(click As Action) As String
        Using d As New Dialogs
            d.Message()
            click()
            d.Pump()
            Return d.Messages.Single()
        End Using
    End Function

    <Fact>
    Public Sub UnsubscribeLinksOpenedAtTheServerAreSynced()
        Using f = StartMain()
            Dim sample = CInt(_Settings.Settings1.LastEmailListID)
            Dim other = _SQL.AddEmailList("Other", EmailListDBTypes.Normal)
            _SQL.AddEmailsToList(other, New EmailListClass.EmailListItem With {.Email = "test3@testzalveno.com", .IsActive = True, .IsSubscribed = True, .SubscribeDate = Now})
            ' the link of a message to test2, as the program fills it in
            Dim link = GetType(FrmMain).GetMethod("UnsubscribeLinkHtml", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
            Dim test2 = _SQL.LoadEmailList(sample, False).Items.Single(Function(c) c.Email = "test2@testzalveno.com")
            ' a mailing's report that test2 had
            Dim report As New SettingsClass.ReportClass With {.ID = "sync-report", .Subject = "s", .EmailListID = CStr(sample), .StartDateTime = Now}
            _Settings.Settings1.Reports.Add(report)
            _SQL.AddMailingInfoToEmail(report.ID, test2.ID, "m", "s", SettingsClass.ReportClass.SendingStatusEnum.Processed, Now, "")
            Dim html = CStr(GetType(FrmMain).GetMethod("FillTags", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {link, test2, report.ID}))
            Using web As New Net.WebClient
                ' test2 leaves the sample list through that link, test3 every list
                web.DownloadString(Text.RegularExpressions.Regex.Match(html, "href=""([^""]+)""").Groups(1).Value)
                web.DownloadString(_Settings.Settings1.UnsubscribeURL & "?email=test3@testzalveno.com&list=&report=")
            End Using

            ' synced from the Reports page, whose grid shows the report's new count at once
            f.MainTab.SelectedPage = f.pageReports
            Assert.EndsWith(" 3", ClickClosingMessage(AddressOf f.btnSyncUnsubscribes.PerformClick))
            Assert.Equal(1, CType(f.LWReports.Rows.Single().DataBoundItem, SettingsClass.ReportClass).UnsubscribedNum)
            Dim subscribed = Function(id As Integer) _SQL.LoadEmailList(id, True).Items.Select(Function(c) c.Email).ToArray()
            Assert.Equal({"test1@testzalveno.com", "test4@testzalveno.com", "test5@testzalveno.com"}, subscribed(sample))
            Assert.Empty(subscribed(other))
            ' a second sync takes nothing twice; the requests are kept in the settings and shown
            Assert.EndsWith(" 0", ClickClosingMessage(AddressOf f.btnEmailListSync.PerformClick))
            _Settings.LoadSettings()
            Assert.Equal({"test2@testzalveno.com", "test3@testzalveno.com"}, _Settings.Settings1.Unsubscribed.Select(Function(u) u.Email).ToArray())
            Using u As New frmUnsubscribed
                u.Show()
                Assert.Equal(2, u.LW1.Rows.Count)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ProgramSettingsAndLanguageAreKeptAcrossARestart()
        Using f = StartMain()
            f.MainTab.SelectedPage = f.pageProgramSettings
            Assert.Contains("DemoLicense", f.lblLic.Text)
            f.chkMinimizeToTray.Checked = True
            f.chkOnlyNewSubscribers.Checked = True
            f.txtSyncUnsubscribeRequests.Value = 7
            f.txtSyncBounces.Value = 9
            ClickClosingMessage(AddressOf f.btnChangeLanguage.Items(3).PerformClick)
            f.Close()
        End Using
        Try
            ' the program's end and a new start, as Sub Main runs them
            _Settings.SaveSettings()
            _MainModule.Start({})
            Using f As New FrmMain
                f.Show()
                Windows.Forms.Application.DoEvents()
                Assert.True(f.chkMinimizeToTray.Checked AndAlso f.chkOnlyNewSubscribers.Checked)
                Assert.Equal({7D, 9D}, {f.txtSyncUnsubscribeRequests.Value, f.txtSyncBounces.Value})
                Dim saved = IO.File.ReadAllText(common.GetAppDataPath() & "\settings-sender.xml")
                For Each value In {"<MinimizeToTray>true<", "<OnlyNewSubscribers>true<", "<SyncUnsubscribeDelay>7<", "<SyncBouncesDelay>9<"}
                    Assert.Contains(value, saved)
                Next
            End Using
            Assert.Equal(4, common.Translations.LoadedLanguageIdx)
            Assert.Contains("<LastIdx>4<", IO.File.ReadAllText(common.GetAppDataPath() & "\settings-lang.xml"))
        Finally
            common.Translations.SaveTransSettings(1)
            common.Translations.LoadLanguage(1)
        End Try
    End Sub

    <Fact>
    Public Sub SqlQueryShowsItsRowCountOrItsError()
        Using f = StartMain()
            f.MainTab.SelectedPage = f.pageProgramSettings
            f.txtQuery.Text = "UPDATE Emails SET Company='Acme' WHERE Email IN ('test1@testzalveno.com', 'test2@testzalveno.com')"
            Assert.EndsWith(": 2", ClickClosingMessage(AddressOf f.btnExecQuery.PerformClick))
            Assert.Equal(2, _SQL.LoadEmailList(CInt(_Settings.Settings1.LastEmailListID), False).Items.Where(Function(c) c.Company = "Acme").Count())
            f.txtQuery.Text = "UPDATE Nowhere SET x=1"
            Assert.Contains("no such table: Nowhere", ClickClosingMessage(AddressOf f.btnExecQuery.PerformClick))
        End Using
    End Sub

    <Fact>
    Public Sub ClearHistoryEmptiesTheSelectedContactsReports()
        Using f = StartMain()
            Dim first = CType(f.LWList.Rows(0).DataBoundItem, EmailListClass.EmailListItem)
            Dim second = CType(f.LWList.Rows(1).DataBoundItem, EmailListClass.EmailListItem)
            For Each id In {first.ID, first.ID, second.ID}
                _SQL.AddMailingInfoToEmail(Guid.NewGuid.ToString, id, "m", "s", SettingsClass.ReportClass.SendingStatusEnum.Processed, Now, "")
            Next
            f.LWList.ClearSelection()
            f.LWList.Rows(0).IsSelected = True
            f.menuClearHistory.PerformClick()
            Assert.Empty(_SQL.LoadEmailHistory(first.ID))
            Assert.Single(_SQL.LoadEmailHistory(second.ID))
        End Using
    End Sub

End Class
