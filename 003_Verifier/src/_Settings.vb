' Holds the single Settings1 instance and persists it as XML in settings-verifier.xml under the
' application data path. LoadSettings must run before anything reads Settings1. It loads the file
' if one exists; otherwise it fills defaults and saves them at once. In both cases it then calls
' SettingsListsFromText and may refresh HELO.
Imports common

Module _Settings
    Friend Settings1 As SettingsClass
    Friend Sub LoadSettings()
        Dim NewSettings As Boolean = False
        Settings1 = New SettingsClass
        If IO.File.Exists(Module1.GetAppDataPath() + "\settings-verifier.xml") Then
            Dim XMLSet As String = IO.File.ReadAllText(Module1.GetAppDataPath() + "\settings-verifier.xml")
            UniversalGetObjectFromXML(XMLSet, Settings1, Log)
        Else
            NewSettings = True
        End If
        If NewSettings Then
            Settings1.BlackList_Str = My.Resources.src_blacklist
            Settings1.TemporaryList_Str = My.Resources.src_temp_emails
            Settings1.NumThreads = 15
            Settings1.NumTry = 1
            Settings1.Timeout = 30
            Settings1.HELO = ""
            Settings1.HELOAutoUpdate = True
            Settings1.MAILFROM_Str = "your_real_email@domain.com"
            Settings1.Email_Syntax = True
            Settings1.Email_Fake = False
            Settings1.Email_Free = False
            Settings1.Email_Temporary = True
            Settings1.Email_Mat = True
            Settings1.Email_MX = True
            Settings1.Email_MailBox = True
            Settings1.Email_MailBox_SMTP_Port = 25
            Settings1.Email_CatchAll = False
            Settings1.Email_BlackList = True
            Settings1.Email_WebsiteExists = False
            Settings1.Email_FilterByDomainZone = True

            ' The resource lists are line-separated but are stored comma-separated, so a CRLF b
            ' becomes a,b.
            Dim v As String = Settings1.BlackList_Str
            v = Replace(v, vbCrLf, ",")
            Settings1.BlackList_Str = v
            Dim u As String = Settings1.TemporaryList_Str
            u = Replace(u, vbCrLf, ",")
            Settings1.TemporaryList_Str = u

            ' Set only when settings are first created; later runs read the saved ID from the
            ' file.
            Settings1.ComputerID = GetID()
            Settings1.ScriptThreadsNum = 1
            SaveSettings()
        End If
        ' Runs for both loaded and new settings. With auto-update on, the HELO read from the file
        ' is replaced at every startup.
        SettingsListsFromText()
        ' "Refresh at program startup" of the HELO setting.
        If Settings1.HELOAutoUpdate Then Settings1.HELO = DetectHELO()
    End Sub

    ''' <summary>
    ''' Deletes the old file first, ignoring a failed delete since WriteAllText overwrites anyway. A
    ''' failed write is passed up to the caller.
    ''' </summary>
    Friend Sub SaveSettings()
        Dim file_Path As String = Module1.GetAppDataPath() + "\settings-verifier.xml"
        If IO.File.Exists(file_Path) Then
            Try
                IO.File.Delete(file_Path)
            Catch
            End Try
        End If
        Dim XMLSet As String = UniversalGetXMLFromObject(Settings1, Log)
        IO.File.WriteAllText(file_Path, XMLSet)
    End Sub
End Module
