Imports System.IO
Imports Xunit
Imports _Mailer_

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The Mailer's data layer on a fresh settings folder: LoadSettings, CreateDB and the _SQL queries.
''' </summary>
Public Class DataLayerTests

    ''' <summary>The tests' own folder, where the build puts the files that the program ships.</summary>
    Friend Shared ReadOnly TestFolder As String = Path.GetDirectoryName(GetType(DataLayerTests).Assembly.Location)

    ''' <summary>Removes the Mailer's settings, database and messages, then starts as a first run.</summary>
    Friend Shared Sub FreshStart()
        ClearSettings()
        _Settings.LoadSettings()
    End Sub

    Private Shared Server As VendorServer.VendorServer

    ''' <summary>
    ''' A fresh settings folder, the shipped sample files where the test host looks for them, and the
    ''' vendor-server stand-in on a loopback port for the program's requests.
    ''' </summary>
    Friend Shared Sub ClearSettings()
        If Server Is Nothing Then
            Server = New VendorServer.VendorServer(FreePort())
            Server.Start()
            common.SERVER_URL = Server.BaseUrl & "v7/api"
        End If
        Dim dir As String = common.GetAppDataPath()
        For Each f In {dir & "\settings-sender.xml", dir & "\sender.db"}
            If File.Exists(f) Then File.Delete(f)
        Next
        If Directory.Exists(dir & "\messages") Then Directory.Delete(dir & "\messages", True)
        Directory.CreateDirectory(dir)
        ' The program reads the sample message (Templates), the social icons (Social) and the spam
        ' checker (sa) beside itself; under the test host the program's folder is the host's, so the
        ' shipped files are put there.
        For Each d In {"Templates", "Social", "sa"}
            Dim target = Path.Combine(Windows.Forms.Application.StartupPath, d)
            Directory.CreateDirectory(target)
            For Each f In Directory.GetFiles(Path.Combine(TestFolder, d))
                File.Copy(f, Path.Combine(target, Path.GetFileName(f)), True)
            Next
        Next
    End Sub

    ''' <summary>A loopback port that nothing listens on.</summary>
    Friend Shared Function FreePort() As Integer
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        FreePort = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
    End Function

    Friend Shared Function ListID(name As String) As Integer
        Return _SQL.GetEmailLists().Single(Function(l) l.Name = name).ID
    End Function

    <Fact>
    Public Sub FirstRunCreatesSettingsDatabaseAndSamples()
        FreshStart()
        Dim s = _Settings.Settings1
        Assert.True(File.Exists(common.GetAppDataPath() & "\settings-sender.xml"))
        Assert.True(File.Exists(s.dbPath))

        Dim lists = _SQL.GetEmailLists()
        Assert.Equal(CInt(EmailListDBTypes.BlackList), lists.Single(Function(l) l.Name.StartsWith("[")).Type)
        Dim sample = ListID("Test Email List")
        Assert.Equal(CStr(sample), s.LastEmailListID)
        Dim contacts = _SQL.LoadEmailList(sample, False).Items
        Assert.Equal(5, contacts.Count)
        Dim jane = contacts.Single(Function(c) c.Email = "test2@testzalveno.com")
        Assert.Equal("Jane", jane.Name)
        Assert.Equal("46", jane.Age)
        Assert.True(jane.IsSubscribed AndAlso jane.IsActive)
        Assert.Equal(Now.AddDays(-30).Date, jane.SubscribeDate.Date)

        Assert.Equal(s.LastMessageID, s.Messages.Single().ID)
        Dim msg = _Settings.LoadMessage(s.LastMessageID)
        Assert.Contains("%Name%", msg.Body_HTML)
        Assert.Contains("%Name%", msg.Body_Plain)
        Assert.Equal(s.LastSMTPListID, s.SMTPSettings.Single().ID)
        Assert.Single(s.BounceProfiles)
        ' Each template has its own ID, the folder that FrmTemplates opens.
        Dim templates = s.Categories.Where(Function(c) c.Templates IsNot Nothing).SelectMany(Function(c) c.Templates).Select(Function(t) t.ID)
        Assert.Equal(templates.Count(), templates.Distinct().Count())
    End Sub

    <Fact>
    Public Sub SecondRunReadsTheSameSettingsBack()
        FreshStart()
        Dim first = _Settings.Settings1
        _Settings.LoadSettings()
        Dim second = _Settings.Settings1
        Assert.NotSame(first, second)
        Assert.Equal(first.LastMessageID, second.LastMessageID)
        Assert.Equal(first.LastSMTPListID, second.SMTPSettings.Single().ID)
        Assert.Equal(first.LastEmailListID, second.LastEmailListID)
        Assert.Equal(15, second.Categories.Count - 1)
        ' The samples are not added again.
        Assert.Equal(2, _SQL.GetEmailLists().Count)
    End Sub

    <Fact>
    Public Sub ListsAddRenameDelete()
        FreshStart()
        Dim id = _SQL.AddEmailList("Customers", EmailListDBTypes.Normal)
        Assert.True(id > 0)
        Assert.Equal(id, _SQL.AddEmailList("Customers", EmailListDBTypes.Normal, True))
        _SQL.UpdateEmailListName("Clients", id)
        Assert.Equal("Clients", _SQL.GetEmailListName(id))
        _SQL.AddEmailsToList(id, New EmailListClass.EmailListItem With {.Email = "a@example.com", .IsActive = True, .IsSubscribed = True})
        _SQL.DeleteEmailList(id)
        Assert.DoesNotContain(_SQL.GetEmailLists(), Function(l) l.ID = id)
        Assert.Equal(0, _SQL.GetCountEmailsFromList(id))
    End Sub

    <Fact>
    Public Sub ContactsAddGetMoveCopyRemoveSubscribe()
        FreshStart()
        Dim a = _SQL.AddEmailList("A", EmailListDBTypes.Normal)
        Dim b = _SQL.AddEmailList("B", EmailListDBTypes.Normal)
        Dim newID = _SQL.AddEmailsToList(a, New EmailListClass.EmailListItem With {.Email = "x@example.com", .Name = "X", .IsActive = True, .IsSubscribed = True, .SubscribeDate = Now})
        _SQL.AddEmailsToList(a, New EmailListClass.EmailListItem With {.Email = "y@example.com", .IsActive = True, .IsSubscribed = True, .SubscribeDate = Now})

        Using conn As New Data.SQLite.SQLiteConnection(_Settings.Settings1.dbString)
            conn.Open()
            Assert.Equal(newID, _SQL.GetEmailID(a, "X@EXAMPLE.COM", Nothing, conn))
            Assert.Equal(0, _SQL.GetEmailID(b, "x@example.com", Nothing, conn))
        End Using

        ' copy: the loaded contact added to another list; move: the row changes list
        Dim x = _SQL.LoadEmailList(a, False).Items.Single(Function(c) c.ID = newID)
        _SQL.AddEmailsToList(b, x)
        _SQL.MoveEmailToList(b, _SQL.LoadEmailList(a, False).Items.Single(Function(c) c.Email = "y@example.com").ID)
        Assert.Equal("1|1|0", _SQL.GetEmailListCounts(a, ""))
        Assert.Equal("2|2|0", _SQL.GetEmailListCounts(b, ""))

        ' unsubscribe by address, subscribe again by ID, deactivate
        Assert.Equal(1, _SQL.UnsubscribeEmailsFromList(b, "x@example.com"))
        Assert.Equal("1|2|0", _SQL.GetEmailListCounts(b, ""))
        Dim bx = _SQL.LoadEmailList(b, False).Items.Single(Function(c) c.Email = "x@example.com")
        Assert.False(bx.IsSubscribed)
        _SQL.SetEmailSubscribe(bx.ID, True)
        Assert.Single(_SQL.LoadEmailList(b, True).Items, Function(c) c.ID = bx.ID)
        _SQL.SetEmailActive(bx.ID, False)
        Assert.DoesNotContain(_SQL.LoadEmailList(b, True).Items, Function(c) c.ID = bx.ID)

        ' remove by address pattern and by ID
        Assert.Equal(1, _SQL.RemoveEmailsFromList(b, "y@%"))
        _SQL.RemoveEmailFromList(newID)
        Assert.Equal(0, _SQL.GetCountEmailsFromList(a))
        Assert.Equal(1, _SQL.GetCountEmailsFromList(b))
    End Sub

    <Fact>
    Public Sub ReportRowsWrittenAndRead()
        FreshStart()
        Dim sample = ListID("Test Email List")
        Dim contacts = _SQL.LoadEmailList(sample, False).Items
        Dim ok = contacts(0), failed = contacts(1)
        Dim reportID = Guid.NewGuid.ToString, msgID = _Settings.Settings1.LastMessageID
        Dim row1 = _SQL.AddMailingInfoToEmail(reportID, ok.ID, msgID, "Example Email", SettingsClass.ReportClass.SendingStatusEnum.Processed, Now.AddMinutes(-1), "")
        Dim row2 = _SQL.AddMailingInfoToEmail(reportID, failed.ID, msgID, "Example Email", SettingsClass.ReportClass.SendingStatusEnum.Failed, Now, "550 no such user")
        Assert.True(row2 > row1 AndAlso row1 > 0)

        _SQL.UpdateReportItem(_SQL.GetReportItemIDFromEmail(failed.Email), 1, 0, "bounced")
        ' the same address in another list, read after the recipient
        _SQL.AddEmailsToList(_SQL.AddEmailList("Copy", EmailListDBTypes.Normal), ok)
        _SQL.UpdateUnsubscribeEmailForReport(reportID, ok.Email)

        Dim rows = _Other.LoadReportEmails(reportID)
        Assert.Equal({failed.Email, ok.Email}, rows.Select(Function(r) r.Email).ToArray())
        Assert.Equal(SettingsClass.ReportClass.SendingStatusEnum.Failed, rows(0).SendingStatus)
        Assert.Equal("bounced", rows(0).ErrorText)
        Assert.Equal({SettingsClass.ReportClass.ViewingStatusEnum.BounceFailed}, rows(0).ViewingStatus.ToArray())
        Assert.Equal({SettingsClass.ReportClass.ViewingStatusEnum.Unsubscribed}, rows(1).ViewingStatus.ToArray())
        Assert.Equal(ok.ID, _SQL.GetUnsubscribedReport(reportID).Single().EmailID)

        Dim history = _SQL.LoadEmailHistory(ok.ID).Single()
        Assert.Equal(msgID, history.MessageGuid)
        Assert.Equal(SettingsClass.ReportClass.SendingStatusEnum.Processed, history.Status)
        Assert.Equal(Now.AddMinutes(-1).Date, history.DateTime1.Date)
        ' of the five, the three with no row for this message are not sent to yet, each once
        ' whatever rows it has for other messages
        For i = 1 To 2
            _SQL.AddMailingInfoToEmail(Guid.NewGuid.ToString, contacts(2).ID, "other", "Other", SettingsClass.ReportClass.SendingStatusEnum.Processed, Now, "")
        Next
        Assert.Equal("5|5|3", _SQL.GetEmailListCounts(sample, msgID))
        Assert.Equal(contacts.Skip(2).Select(Function(c) c.ID), _SQL.LoadEmailList(sample, False, msgID).Items.Select(Function(c) c.ID))
    End Sub

End Class
