' Loads the program's settings from an XML file in the application data folder into the shared
' Settings1 object, or seeds a complete first-run setup when that file is absent. The first-run
' setup creates the SQLite database, then adds template categories, a blacklist and a sample list,
' an example SMTP profile, a sample message, a bounce profile and default delays, and saves it
' all. LoadSettings must run before other code reads Settings1, and CreateDB reads its database
' path and connection string from it. Messages are kept apart from the settings, each in its own
' XML file, and Settings1 holds only their summaries.
Imports common

Module _Settings

    ''' <summary>
    ''' Shared by every routine in this module; LoadSettings replaces it with a new instance on each
    ''' call, so earlier references stop seeing later changes.
    ''' </summary>
    Friend Settings1 As SettingsClass

    Friend Sub LoadSettings()
        ' Seeding depends only on whether the settings file exists, not on whether its contents
        ' could be read.
        Dim CreateNew As Boolean = False

        ' A fresh object is created before loading, so the XML fills a new instance rather than
        ' the previous one, and the seeding path starts from SettingsClass defaults.
        Settings1 = New SettingsClass

        'get saved settings
        If IO.File.Exists(GetAppDataPath() & "\settings-sender.xml") Then
            'convert xml to class object
            Dim text As String = IO.File.ReadAllText(GetAppDataPath() & "\settings-sender.xml")
            ' Settings1 is passed as the target that the XML contents are loaded into.
            UniversalGetObjectFromXML(text, Settings1, Log)
        Else
            CreateNew = True
        End If

        If CreateNew = True Then
            Log.Write("Creating DB")
            ' The database is created first, before the list calls further down that return and
            ' use a list ID.
            CreateDB()

            Log.Write("Creating Categories")

            ' CAT is given a new list before each category that owns templates, so no two
            ' categories share one template list.
            Dim CAT As New List(Of SettingsClass.CategoryClass.TemplateClass)
            Dim Cats As New List(Of SettingsClass.CategoryClass)

            ' A pseudo-category with ID -1 heads the list, ahead of the real categories numbered
            ' from 0.
            Cats.Add(New SettingsClass.CategoryClass With {
                     .Name = Translations.GetText("AllCategories"),
                     .ID = -1})

            CAT = New List(Of SettingsClass.CategoryClass.TemplateClass)
            ' Template IDs are category ID times 1000 plus a per-category number; VB reads 010 as
            ' decimal ten, not octal, so these two get IDs 10 and 15, and Design's "Agency" below
            ' gets 2 * 1000 + 3 = 2003. IDs stay unique while the second part is below 1000.
            CAT.Add(New SettingsClass.CategoryClass.TemplateClass With {.Name = "Business", .ID = 0 * 1000 + 010 * 1})
            CAT.Add(New SettingsClass.CategoryClass.TemplateClass With {.Name = "Events", .ID = 0 * 1000 + 015 * 1})
            Cats.Add(New SettingsClass.CategoryClass With {
                     .Name = Translations.GetText("Business"),
                     .ID = 0,
                     .Templates = CAT})
            ' Categories without a Templates assignment keep whatever default SettingsClass gives
            ' that property.
            Cats.Add(New SettingsClass.CategoryClass With {
                     .Name = Translations.GetText("Dating"),
                     .ID = 1})

            CAT = New List(Of SettingsClass.CategoryClass.TemplateClass)
            CAT.Add(New SettingsClass.CategoryClass.TemplateClass With {.Name = "Corporate", .ID = 2 * 1000 + 002 * 1})
            CAT.Add(New SettingsClass.CategoryClass.TemplateClass With {.Name = "Agency", .ID = 2 * 1000 + 003 * 1})
            CAT.Add(New SettingsClass.CategoryClass.TemplateClass With {.Name = "Stories", .ID = 2 * 1000 + 004 * 1})
            CAT.Add(New SettingsClass.CategoryClass.TemplateClass With {.Name = "Clutch", .ID = 2 * 1000 + 015 * 1})
            Cats.Add(New SettingsClass.CategoryClass With {
                     .Name = Translations.GetText("Design"),
                     .ID = 2,
                     .Templates = CAT})

            CAT = New List(Of SettingsClass.CategoryClass.TemplateClass)
            CAT.Add(New SettingsClass.CategoryClass.TemplateClass With {.Name = "e-Verify 1", .ID = 3 * 1000 + 010 * 1})
            CAT.Add(New SettingsClass.CategoryClass.TemplateClass With {.Name = "e-Verify 2", .ID = 3 * 1000 + 011 * 1})
            CAT.Add(New SettingsClass.CategoryClass.TemplateClass With {.Name = "Shop", .ID = 3 * 1000 + 012 * 1})
            CAT.Add(New SettingsClass.CategoryClass.TemplateClass With {.Name = "Minimart", .ID = 3 * 1000 + 018 * 1})
            Cats.Add(New SettingsClass.CategoryClass With {
                     .Name = Translations.GetText("e-Commerce"),
                     .ID = 3,
                     .Templates = CAT})

            Cats.Add(New SettingsClass.CategoryClass With {
                     .Name = Translations.GetText("Entertainment"),
                     .ID = 4})

            CAT = New List(Of SettingsClass.CategoryClass.TemplateClass)
            CAT.Add(New SettingsClass.CategoryClass.TemplateClass With {.Name = "Restobar", .ID = 5 * 1000 + 001 * 1})
            Cats.Add(New SettingsClass.CategoryClass With {
                     .Name = Translations.GetText("Food"),
                     .ID = 5,
                     .Templates = CAT})

            Cats.Add(New SettingsClass.CategoryClass With {
                     .Name = Translations.GetText("Health"),
                     .ID = 6})

            CAT = New List(Of SettingsClass.CategoryClass.TemplateClass)
            CAT.Add(New SettingsClass.CategoryClass.TemplateClass With {.Name = "Shopping", .ID = 7 * 1000 + 006 * 1})
            CAT.Add(New SettingsClass.CategoryClass.TemplateClass With {.Name = "Elise", .ID = 7 * 1000 + 007 * 1})
            Cats.Add(New SettingsClass.CategoryClass With {
                     .Name = Translations.GetText("Lifestyle"),
                     .ID = 7,
                     .Templates = CAT})

            CAT = New List(Of SettingsClass.CategoryClass.TemplateClass)
            CAT.Add(New SettingsClass.CategoryClass.TemplateClass With {.Name = "Winter", .ID = 8 * 1000 + 007 * 1})
            Cats.Add(New SettingsClass.CategoryClass With {
                     .Name = Translations.GetText("Nature"),
                     .ID = 8,
                     .Templates = CAT})

            CAT = New List(Of SettingsClass.CategoryClass.TemplateClass)
            CAT.Add(New SettingsClass.CategoryClass.TemplateClass With {.Name = "Church", .ID = 9 * 1000 + 019 * 1})
            Cats.Add(New SettingsClass.CategoryClass With {
                     .Name = Translations.GetText("Nonprofit"),
                     .ID = 9,
                     .Templates = CAT})

            CAT = New List(Of SettingsClass.CategoryClass.TemplateClass)
            CAT.Add(New SettingsClass.CategoryClass.TemplateClass With {.Name = "Real Estate", .ID = 10 * 1000 + 017 * 1})
            Cats.Add(New SettingsClass.CategoryClass With {
                     .Name = Translations.GetText("RealEstate"),
                     .ID = 10,
                     .Templates = CAT})

            Cats.Add(New SettingsClass.CategoryClass With {
                     .Name = Translations.GetText("Season"),
                     .ID = 11})

            CAT = New List(Of SettingsClass.CategoryClass.TemplateClass)
            CAT.Add(New SettingsClass.CategoryClass.TemplateClass With {.Name = "Insane", .ID = 12 * 1000 + 016 * 1})
            Cats.Add(New SettingsClass.CategoryClass With {
                     .Name = Translations.GetText("Sport"),
                     .ID = 12,
                     .Templates = CAT})

            CAT = New List(Of SettingsClass.CategoryClass.TemplateClass)
            CAT.Add(New SettingsClass.CategoryClass.TemplateClass With {.Name = "Photography", .ID = 13 * 1000 + 009 * 1})
            Cats.Add(New SettingsClass.CategoryClass With {
                     .Name = Translations.GetText("Technology"),
                     .ID = 13,
                     .Templates = CAT})

            CAT = New List(Of SettingsClass.CategoryClass.TemplateClass)
            CAT.Add(New SettingsClass.CategoryClass.TemplateClass With {.Name = "Travel", .ID = 14 * 1000 + 005 * 1})
            CAT.Add(New SettingsClass.CategoryClass.TemplateClass With {.Name = "Capture", .ID = 14 * 1000 + 013 * 1})
            Cats.Add(New SettingsClass.CategoryClass With {
                     .Name = Translations.GetText("Travel"),
                     .ID = 14,
                     .Templates = CAT})

            Settings1.Categories = Cats

            ' The blacklist's display name is the translated word wrapped in square brackets.
            AddEmailList("[" & Translations.GetText("BlackList") & "]", EmailListDBTypes.BlackList, True)
            Dim ListID As Integer = AddEmailList("Test Email List", EmailListDBTypes.Normal, True)

            ' CreateDB keeps an existing database file, so if the settings file was removed but
            ' the database remains, this check stops the sample addresses from being added again
            ' to a list that already has entries.
            If GetCountEmailsFromList(ListID) = 0 Then
                ' Each sample entry gets a different SubscribeDate relative to Now (now, 30 days,
                ' 6 hours, 30 minutes and 10 seconds ago), so the list shows a spread of ages.
                AddEmailsToList(ListID, New EmailListClass.EmailListItem With {
                                .IsActive = True,
                                .IsSubscribed = True,
                                .Email = "test1@testzalveno.com",
                                .Name = "John",
                                .Surname = "Doe",
                                .Address = "120 Madison Avenue",
                                .Country = "United States",
                                .City = "New York",
                                .Website = "http://google.com",
                                .Job = "Sales",
                                .SubscribeDate = Now,
                                .Age = 66})
                AddEmailsToList(ListID, New EmailListClass.EmailListItem With {
                                .IsActive = True,
                                .IsSubscribed = True,
                                .Email = "test2@testzalveno.com",
                                .Name = "Jane",
                                .Surname = "Smith",
                                .Address = "13 Fake Street",
                                .Country = "United Kingdom",
                                .City = "London",
                                .Website = "http://mywebsite.com",
                                .Job = "Manager",
                                .Company = "IBM",
                                .SubscribeDate = Now.AddDays(-30),
                                .Age = 46,
                                .UserField1 = "My stepmother friend"})
                AddEmailsToList(ListID, New EmailListClass.EmailListItem With {
                                .IsActive = True,
                                .IsSubscribed = True,
                                .Email = "test3@testzalveno.com",
                                .Name = "James",
                                .Surname = "Doe",
                                .Address = "Some Street 42",
                                .Country = "France",
                                .City = "Paris",
                                .Telephone = "+1 948 392 0344",
                                .Job = "Journalist",
                                .Company = "France 123",
                                .SubscribeDate = Now.AddHours(-6),
                                .Age = 26})
                AddEmailsToList(ListID, New EmailListClass.EmailListItem With {
                                .IsActive = True,
                                .IsSubscribed = True,
                                .Email = "test4@testzalveno.com",
                                .Name = "Hannah",
                                .Surname = "Smith",
                                .Address = "44 Strand",
                                .Country = "Germany",
                                .City = "Berlin",
                                .Telephone = "+1 913 429 394 04",
                                .Company = "Volkswagen Group GMBH",
                                .SubscribeDate = Now.AddMinutes(-30),
                                .Age = 53})
                AddEmailsToList(ListID, New EmailListClass.EmailListItem With {
                                .IsActive = True,
                                .IsSubscribed = True,
                                .Email = "test5@testzalveno.com",
                                .Name = "Foo",
                                .Surname = "Bar",
                                .Address = "Lenina 12",
                                .Country = "Russia",
                                .City = "Moscow",
                                .UserField1 = "exhibition lead",
                                .Fax = "+7 495 1003023",
                                .Telephone = "+7 329 32 952 34",
                                .Company = "GAZPROM",
                                .SubscribeDate = Now.AddSeconds(-10),
                                .Age = 33})
            End If

            ' The sample list becomes the current list selection.
            Settings1.LastEmailListID = ListID

            ' Example profile using port 465 with SSL on and TLS off; its ID is a new GUID, which
            ' LastSMTPListID below refers to.
            Dim NewSMTP As New SettingsClass.SMTPSettingsClass
            With NewSMTP
                .BounceEmail = ""
                .ConnectionsNum = 10
                .ID = GetGUID()
                .Name = "Example SMTP settings"
                .PauseBetweenEmails = 0
                .Port = 465
                .ReplyEmail = "john.doe@mydomain.com"
                .SenderEmail = "john.doe@mydomain.com"
                .SenderName = "John Doe"
                .SendIntervalHours = 0
                .SendIntervalMinutes = 0
                .SendIntervalSeconds = 0
                .SendPacketNum = -1
                .Server = "mail.mydomain.com"
                .SMTPAuthNotRequired = False
                .Login = "john.doe@mydomain.com"
                .Password = "demo"
                .SSL = True
                .TLS = False
                .BounceAuto = False
                .ListHeaders = True
                .PrecedenceBulk = False
            End With
            Settings1.SMTPSettings.Add(NewSMTP)
            ' The current SMTP selection is stored by the profile's GUID, not by its position in
            ' the list.
            Settings1.LastSMTPListID = NewSMTP.ID

            ' The sample body comes from files under the Templates folder beside the executable;
            ' if one is missing, ReadAllText throws out of LoadSettings before SaveSettings runs,
            ' so no settings file is written and the next start seeds again.
            Dim MSG As New MessageClass
            With MSG
                .ID = GetGUID()
                .Subject = "Example Email"
                .Encoding = EncodingEnum.utf_8
                Dim Template As String = IO.File.ReadAllText(Application.StartupPath & "\Templates\sample-email.html")
                Template = PrepareTemplate(Template, Application.StartupPath & "\Templates\sample-email.html")
                .Body_HTML = Template
                .Body_Plain = IO.File.ReadAllText(Application.StartupPath & "\Templates\sample-email.txt")
                ' The full message goes to its own file through SaveMessage; Settings1.Messages
                ' gets only the ID, subject and creation time.
                SaveMessage(MSG, MSG.ID)
            End With
            Settings1.Messages.Add(New SettingsClass.MessageListClass With {
                .Created = Now,
                .ID = MSG.ID,
                .Subject = MSG.Subject
            })
            Settings1.LastMessageID = MSG.ID

            'add default bounce profile
            If Settings1.BounceProfiles.Count = 0 Then
                Settings1.BounceProfiles.Add(GetNewBounceProfileClass("1"))
            End If
            Settings1.SyncBouncesDelay = 60
            Settings1.SyncUnsubscribeDelay = 60

            Settings1.OnlyNewSubscribers = True

            ' Writing the file here ends first-run seeding; on the next start the file exists and
            ' the load branch is taken instead.
            SaveSettings()
        End If

        ' Runs on both paths; a Nothing cache is replaced by an empty list, so later code can add
        ' to it without checking for Nothing.
        If Settings1.BounceEmailsCache Is Nothing = True Then
            Settings1.BounceEmailsCache = New List(Of SettingsClass.BounceEmailsCacheClass)
        End If

        ' Any scheduler entry still marked Processing at load time, such as one whose run was cut
        ' off when the program last closed, goes back to Scheduled. This change is in memory only
        ' until SaveSettings is next called.
        For Each Sched In Settings1.Scheduler
            If Sched.Status = SettingsClass.SchedulerClass.StatusEnum.Processing Then
                Sched.Status = SettingsClass.SchedulerClass.StatusEnum.Scheduled
            End If
        Next

    End Sub

    ''' <summary>
    ''' Builds a bounce profile with defaults; Num only sets the display name ("Profile 1" for "1"),
    ''' and each call gets a new GUID, so two profiles can share a name but never a GUID.
    ''' </summary>
    Friend Function GetNewBounceProfileClass(Num As String) As SettingsClass.BounceProfileClass
        Dim item As New SettingsClass.BounceProfileClass
        item.GUID = GetGUID()
        item.Name = "Profile " & Num
        item.Port = 995
        item.SSL = True
        item.ActionMode = SettingsClass.BounceProfileClass.ActionModeEnum.Unsubscribe
        item.EmailRemoveMode = SettingsClass.BounceProfileClass.EmailRemoveModeEnum.RemoveNewBounceEmails
        item.BounceTypes = New List(Of SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum)
        ' Four bounce types start enabled: Hard, Unsubscribe, Challenge and Abuse.
        item.BounceTypes.Add(SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Hard)
        item.BounceTypes.Add(SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Unsubscribe)
        item.BounceTypes.Add(SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Challenge)
        item.BounceTypes.Add(SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Abuse)
        item.ListMode = SettingsClass.BounceProfileClass.ListModeEnum.CurrentListOnly
        item.Folder = "INBOX"
        item.UnreadOnly = True
        item.AutoMode = True
        Return item
    End Function

    ''' <summary>
    ''' Serializes the whole Settings1 object to the settings XML file, replacing any earlier copy.
    ''' </summary>
    Friend Sub SaveSettings()
        Dim pth As String = GetAppDataPath() & "\settings-sender.xml"

        If IO.File.Exists(pth) Then
            Try
                ' Any failure to delete is ignored; WriteAllText below creates the file, or
                ' overwrites it if it still exists.
                IO.File.Delete(pth)
            Catch

            End Try
        End If

        Dim s As String = UniversalGetXMLFromObject(Settings1, Log)
        IO.File.WriteAllText(pth, s)
    End Sub

    ''' <summary>
    ''' Each message is kept in its own file, messages\ID.xml beside the settings.
    ''' </summary>
    Friend Function GetMessagePath(ID As String) As String
        ' ID goes into the path unchanged, so it must be usable as part of a file name; the
        ' seeding path uses GUIDs from GetGUID.
        Return GetAppDataPath() & "\messages\" & ID & ".xml"
    End Function

    Friend Sub SaveMessage(MSG As MessageClass, ID As String)
        ' CreateDirectory does nothing if the folder already exists, so it is safe to call on
        ' every save.
        IO.Directory.CreateDirectory(GetAppDataPath() & "\messages")
        IO.File.WriteAllText(GetMessagePath(ID), UniversalGetXMLFromObject(MSG, Log))
    End Sub

    ''' <summary>
    ''' Loads one message by ID; if its file does not exist, an empty MessageClass is returned
    ''' rather than Nothing.
    ''' </summary>
    Friend Function LoadMessage(ID As String) As MessageClass
        Dim MSG As New MessageClass
        If IO.File.Exists(GetMessagePath(ID)) Then
            UniversalGetObjectFromXML(IO.File.ReadAllText(GetMessagePath(ID)), MSG, Log)
        End If
        Return MSG
    End Function

    ''' <summary>
    ''' Asks the server for account-level mailer settings, using the stored login and password, and
    ''' copies the unsubscribe URL and API key into Settings1.
    ''' </summary>
    Friend Sub LoadCloudSettings()
        Try
            Dim SendParams As New Dictionary(Of String, String)
            ' Both credentials are URL-encoded before they are put in the request parameters.
            SendParams.Add("UserName", System.Web.HttpUtility.UrlEncode(Settings1.Login))
            SendParams.Add("Password", System.Web.HttpUtility.UrlEncode(Settings1.Password))
            Dim ret As common.MailerSettingsClass = UniversalServerRequest(Log, "Account/GetMailerSettings", SendParams, "MailerSettingsClass", Nothing)

            ' When the request returns Nothing, a newly constructed object is used, so both fields
            ' are overwritten with that object's default values.
            If ret Is Nothing = True Then
                ret = New common.MailerSettingsClass()
            End If

            Settings1.UnsubscribeURL = ret.UnsubscribeURL
            Settings1.APIKey = ret.APIKey
        Catch ex As Exception
            Log.Write(ex)
        End Try


        ' Runs whether or not the request succeeded, printing whatever value is now stored.
        Console.WriteLine(Settings1.UnsubscribeURL)
    End Sub

    ''' <summary>
    ''' Creates the SQLite file if missing, then runs the bundled ScriptDB batch against it; any
    ''' error is logged and not rethrown, so LoadSettings goes on seeding even when this step fails.
    ''' </summary>
    Friend Sub CreateDB()
        Try
            If IO.File.Exists(Settings1.dbPath) = False Then
                Data.SQLite.SQLiteConnection.CreateFile(Settings1.dbPath)
            End If

            Using cn As New SQLite.SQLiteConnection
                cn.ConnectionString = Settings1.dbString
                cn.Open()

                ' The batch script runs every time CreateDB is called, including against a
                ' database file that already existed.
                Dim ret As String = ExecuteBatchNonQuery(My.Resources.ScriptDB, cn, True, Log, 7200)

                cn.Close()
            End Using
        Catch ex As Exception
            Log.Write(ex)
        End Try
    End Sub
End Module
