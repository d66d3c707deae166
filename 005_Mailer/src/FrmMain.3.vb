' Prepares the main mailing form when it loads. It registers the form in a shared field, scales
' the window to the display, and sets every visible caption from translation keys. It then extends
' the HTML editor toolbar and builds the tag, language, server-preset, charset and send-mode
' menus. Each menu item stores a field name, keyword or index in its Tag, and a shared click
' handler for that menu reads it. The grids must be prepared before the tag menus are built,
' because those menus are generated from LWList's columns. The last message, contact list and
' server profile are restored from saved settings before LoadingForm is cleared.
Imports System.Data.SqlClient
Imports MimeKit

Imports System.Management
Imports System.Text
Imports HtmlAgilityPack
Imports System.Data.SQLite
Imports common
Imports Telerik.WinControls.UI

Partial Public Class FrmMain
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Runs once when the form is created and does all of its one-time setup. The order of steps
    ''' matters in several places, as noted below.
    ''' </summary>
    Private Sub FrmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Stores the form in the shared field first, so any code reached from the later setup
        ' steps can already find it through frmMainInstance.
        frmMainInstance = Me

        ' The scale factor is used twice: here to enlarge the window and further down to set the
        ' HTML editor zoom.
        Dim scaling = GetScalingFactor(Me)

        ' Multiplies both dimensions by the factor and rounds with CInt; for example, 800 x 600 at
        ' 1.25 becomes 1000 x 750. Any failure is swallowed, so the form keeps its designer size
        ' and loading continues.
        Try
            Me.Size = New Size(CInt(Me.Size.Width * scaling), CInt(Me.Size.Height * scaling))
        Catch ex As Exception

        End Try

        ' The same key string is assigned to all three licence properties of the editor, so only
        ' this one value needs to change.
        Dim license = "YOUR-HTMLEDITOR-LICENCE-KEY"
        HTMLEdit.LicenceActivationKey = license
        HTMLEdit.LicenceKey = license
        HTMLEdit.LicenceKeyInlineSpelling = license

        ' Long lines wrap in the editor's source view, and non-ASCII characters are left as typed
        ' rather than always converted.
        HTMLEdit.CodeEditor.WordWrap = True
        HTMLEdit.AlwaysConvertNonASCIIChars = False

        RadSplitContainer1.BackColor = ZebraColor1

        ' Captions are fetched by translation key. Punctuation such as ":" or "..." is appended
        ' here, so the translation entries hold only the bare words.
        Me.CommandBarLabel1.Text = Translations.GetText("Message") & ":"
        Me.pageCreateEmail.Text = Translations.GetText("Message")
        Me.btnNewEmail2.Text = Translations.GetText("New")
        Me.btnSaveEmail2.Text = Translations.GetText("Save")
        Me.btnRemoveEmail2.Text = Translations.GetText("Remove")
        Me.btnRemoveEmail2.ToolTipText = Translations.GetText("Remove")
        Me.btnMessagePreview4.Text = Translations.GetText("Preview")
        Me.btnSpamCheck3.Text = Translations.GetText("SpamCheck")
        Me.btnImportEmail2.ToolTipText = Translations.GetText("Import") & "..."
        Me.btnExportEmail2.ToolTipText = Translations.GetText("Export") & "..."
        Me.btnHelp0.ToolTipText = Translations.GetText("Help")

        Me.PreviewInBrowser.Text = Translations.GetText("InBrowser")
        Me.PreviewInBrowser2.Text = Translations.GetText("InBrowser")
        Me.PreviewInOutlook.Text = Translations.GetText("InEmailClient")
        Me.PreviewInOutlook2.Text = Translations.GetText("InEmailClient")
        Me.btnSpamAssassinCheck.Text = Translations.GetText("SpamAssassinBuiltIn")
        Me.btnMailTesterCheck.Text = Translations.GetText("MailTesterCheck")

        RadLabel1.Text = Translations.GetText("Subject") & ":"
        RadLabel2.Text = Translations.GetText("Enclosures") & ":"
        btnAddEnclosure.Text = Translations.GetText("AddEnclosure")

        RadLabel3.Text = Translations.GetText("Encoding") & ":"
        chkImportant.Text = Translations.GetText("HighPriority")
        chkReturnReceipt.Text = Translations.GetText("DeliveryNotification")
        chkPlainTextOnly.Text = Translations.GetText("PlainTextOnly")
        btnTextFromHTML.Text = Translations.GetText("TextFromHTML")

        pageEmailList.Text = Translations.GetText("Recipients")

        CommandBarLabel2.Text = Translations.GetText("List") & ":"

        btnListNew2.Text = Translations.GetText("New")
        btnListRename2.Text = Translations.GetText("Rename")
        btnListRemove2.ToolTipText = Translations.GetText("Remove")

        btnListStats2.ToolTipText = Translations.GetText("ListStatistics")
        btnHelp1.ToolTipText = Translations.GetText("Help")

        btnListItemAdd3.Text = Translations.GetText("AddContact")
        btnListItemRemove3.Text = Translations.GetText("Remove")
        btnEmailListImport3.Text = Translations.GetText("Import")
        btnEmailListExport3.Text = Translations.GetText("Export")
        btnEmailListHistory3.Text = Translations.GetText("History")
        btnSearch3.Text = Translations.GetText("Search")
        btnEmailListSync.Text = Translations.GetText("SyncUnsubscribeRequests")
        btnEmailListUnsubscribed.Text = Translations.GetText("Unsubscribes")
        btnProcessBounces.Text = Translations.GetText("ManageBounces")
        btnProcessBounces2.Text = Translations.GetText("ManageBounces")
        btnProcessBouncesReport.Text = Translations.GetText("ManageBounces")

        btnListItemSelectAll3.Text = Translations.GetText("SelectAll")
        btnCopyContacts3.Text = Translations.GetText("Copy")
        btnMoveContacts23.Text = Translations.GetText("Move")
        btnMoveContacts33.Text = Translations.GetText("MoveAll")
        btnSubscribeSelected3.Text = Translations.GetText("Subscribe")
        btnUNSubscribeSelected3.Text = Translations.GetText("Unsubscribe")
        btnCheckSelected3.Text = Translations.GetText("Enable")
        btnUnCheckSelected3.Text = Translations.GetText("Disable")
        btnBlackList3.Text = Translations.GetText("ToBlackList")

        menuListAdd.Text = Translations.GetText("AddContact")
        menuListCopy.Text = Translations.GetText("CopyToClipboardEmailsOnly")
        menuListSubscribe.Text = Translations.GetText("Subscribe")
        menuListUNsubscribe.Text = Translations.GetText("Unsubscribe")
        menuListActivate.Text = Translations.GetText("Enable")
        menuListDeactivate.Text = Translations.GetText("Disable")
        menuListRemove.Text = Translations.GetText("Remove")

        menuClearHistory.Text = Translations.GetText("ClearSendingHistory")

        pageSettings.Text = Translations.GetText("Settings")

        CommandBarLabel3.Text = Translations.GetText("Profile") & ":"
        btnNewSMTPServer2.Text = Translations.GetText("New")
        btnSMTPSave2.Text = Translations.GetText("Save")
        btnRenameSMTPServer2.Text = Translations.GetText("Rename")
        btnSMTPRemove2.ToolTipText = Translations.GetText("Remove")
        btnSMTPStats.ToolTipText = Translations.GetText("Stats")
        btnHelp2.ToolTipText = Translations.GetText("Help")

        grpSMTP.Text = Translations.GetText("SMTPServer")
        grpEmails.Text = Translations.GetText("Contacts")
        btnChooseSMTP.Text = Translations.GetText("Choose_")
        RadLabel5.Text = Translations.GetText("Address") & ":"
        RadLabel6.Text = Translations.GetText("Port") & ":"
        chkSMTPWithoutAuth.Text = Translations.GetText("NoSMTPAuthReq")
        RadLabel8.Text = Translations.GetText("Login") & ":"
        RadLabel9.Text = Translations.GetText("Password") & ":"

        RadLabel16.Text = Translations.GetText("SenderEmail")
        RadLabel17.Text = Translations.GetText("SenderName")
        RadLabel18.Text = Translations.GetText("ReplyToEmail")
        RadGroupBox3.Text = Translations.GetText("BounceProcessing")
        chkBounceManual.Text = Translations.GetText("Manually")
        RadLabel15.Text = Translations.GetText("ReturnPathEmail")
        btnSendTestEmail.Text = Translations.GetText("TestSMTP")

        grpSendMode.Text = Translations.GetText("Timing")
        RadLabel10.Text = Translations.GetText("SendingMode")
        RadLabel11.Text = Translations.GetText("IntervalHours")
        RadLabel12.Text = Translations.GetText("_minutes_")
        RadLabel13.Text = Translations.GetText("_seconds_")

        RadLabel19.Text = Translations.GetText("PauseBetweenSending")
        RadLabel20.Text = Translations.GetText("Connections")

        grpOtherSettings.Text = Translations.GetText("OtherSettings")
        TabSettings1.Text = Translations.GetText("Headers")

        btnAddHeader.Text = Translations.GetText("Add")
        btnRemoveHeader.Text = Translations.GetText("Remove")

        startMailing.Text = Translations.GetText("Send")
        pageScheduler.Text = Translations.GetText("Scheduler")

        RadGroupBox2.Text = Translations.GetText("Send")
        RadLabel14.Text = Translations.GetText("Message") & ":"
        RadLabel26.Text = Translations.GetText("Enclosures") & ":"
        RadLabel27.Text = Translations.GetText("EmailSize")
        RadLabel23.Text = Translations.GetText("Recipients") & ":"
        RadLabel29.Text = Translations.GetText("Settings") & ":"
        RadLabel4.Text = Translations.GetText("Settings") & ":"
        RadLabel21.Text = Translations.GetText("From")
        chkBatchMode.Text = Translations.GetText("SMTPServerRotationMode")
        btnSendTestEmail2.Text = Translations.GetText("SendTestEmail")
        btnHelp3.Text = Translations.GetText("Help")
        btnStartSending.Text = Translations.GetText("StartSending")
        btnSchedule.Text = Translations.GetText("Schedule")

        btnScheduleRefresh.Text = Translations.GetText("Refresh")
        btnEditSchedule.Text = Translations.GetText("Edit")
        btnRemoveSchedule.Text = Translations.GetText("Remove")
        btnHelp4.Text = Translations.GetText("Help")

        pageReports.Text = Translations.GetText("Reports")
        pageProgramSettings.Text = Translations.GetText("ProgramSettings")

        btnReportsRefresh.Text = Translations.GetText("Refresh")
        btnRemoveReport.Text = Translations.GetText("Remove")
        btnSaveReport.Text = Translations.GetText("SaveReport")
        btnHelp5.Text = Translations.GetText("Help")

        RadGroupBox4.Text = Translations.GetText("About")
        ' The upper year of the notice is read from the clock each time the form loads, so it
        ' never needs editing.
        RadLabel22.Text = "(c) 2017-" & Now.Year & " ZalveNo Software. All rights reserved."

        chkMinimizeToTray.Text = Translations.GetText("MinimizeToTray")

        RadLabel32.Text = Translations.GetText("Minutes")
        RadLabel33.Text = Translations.GetText("Minutes")

        RadLabel25.Text = Translations.GetText("SyncUnsubscribe")
        RadLabel31.Text = Translations.GetText("SyncBounces")
        chkDisablePlainText.Text = Translations.GetText("DisablePlainTextMode")

        btnSyncUnsubscribes.Text = Translations.GetText("SyncUnsubscribeRequests")
        chkOnlyNewSubscribers.Text = Translations.GetText("NewRecipientsOnly")

        ' Clears the language menu before filling it, so it never shows stale or duplicate
        ' entries. Each item's Tag holds the language index that Lang_MenuItem_Click reads.
        btnChangeLanguage.Text = Translations.GetText("_Language_")
        btnChangeLanguage.Image = Translations.LoadedLanguageIcon
        btnChangeLanguage.Items.Clear()

        ' GetLanguages receives the Log object, and every returned language becomes one menu item
        ' with its icon and display name.
        For Each lang In Translations.GetLanguages(Log)
            Dim langItem As New RadMenuItem
            langItem.Image = lang.Icon
            langItem.Tag = lang.Idx
            langItem.Text = lang.Name
            AddHandler langItem.Click, AddressOf Lang_MenuItem_Click
            btnChangeLanguage.Items.Add(langItem)
        Next

        '/////////////////////////////////////////////////////////////
        Dim sp1 = New ToolStripSeparator()
        sp1.Padding = New Padding(3)
        HTMLEdit.ToolStripItems.Add(sp1)

        ' Each custom toolbar button shows only its image and is wired to its own click handler.
        ' The tooltips are fixed English text, not translation keys.
        Dim hr = New ToolStripButton(My.Resources.hr)
        hr.Padding = New Padding(3)
        hr.ToolTipText = "Insert Horizontal Rule"
        hr.DisplayStyle = ToolStripItemDisplayStyle.Image
        HTMLEdit.ToolStripItems.Add(hr)
        AddHandler hr.Click, AddressOf oHorizontalRule_Click

        ' The tag drop-down has no handler of its own. Its entries are added later, after LWList
        ' has columns, and each entry carries the handler.
        Dim variables = New ToolStripDropDownButton(My.Resources.variable)
        variables.Padding = New Padding(3)
        variables.ToolTipText = "Insert Tag"
        variables.DisplayStyle = ToolStripItemDisplayStyle.Image
        HTMLEdit.ToolStripItems.Add(variables)


        Dim unsub = New ToolStripButton(My.Resources.flag_red_16)
        unsub.Padding = New Padding(3)
        unsub.ToolTipText = "Insert Unsubscribe link"
        unsub.DisplayStyle = ToolStripItemDisplayStyle.Image
        HTMLEdit.ToolStripItems.Add(unsub)
        AddHandler unsub.Click, AddressOf oUnsubscribe_Click

        Dim linkcheck = New ToolStripButton(My.Resources.url_check)
        linkcheck.Padding = New Padding(3)
        linkcheck.ToolTipText = "Link Checker"
        linkcheck.DisplayStyle = ToolStripItemDisplayStyle.Image
        HTMLEdit.ToolStripItems.Add(linkcheck)
        AddHandler linkcheck.Click, AddressOf oCheckLinks_Click

        Dim social = New ToolStripButton(My.Resources.share_16)
        social.Padding = New Padding(3)
        social.ToolTipText = "Insert Social Links"
        social.DisplayStyle = ToolStripItemDisplayStyle.Image
        HTMLEdit.ToolStripItems.Add(social)
        AddHandler social.Click, AddressOf oInsertSocial_Click

        ' The four grids must be prepared at this point, because the loop below reads
        ' LWList.Columns to build the insertable tag menus.
        PrepareLWEnclosures()
        PrepareLWList()
        PrepareLWReports()
        PrepareLWScheduler()

        ' For every LWList column with a non-blank name, two menu entries are made: one in the
        ' editor drop-down (otags_item_click) and one in the subject menu (btntags_item_click).
        ' Both show the column name and carry the FieldName in Tag, so the two menus always offer
        ' the same fields. Columns with a blank or all-space name are skipped.
        For Each col As GridViewDataColumn In LWList.Columns
            If Trim(col.Name) <> "" Then
                Dim t As New ToolStripMenuItem
                t.Text = col.Name
                t.Tag = col.FieldName
                variables.DropDownItems.Add(t)
                AddHandler t.Click, AddressOf otags_item_click

                Dim r As New RadMenuItem
                r.Text = col.Name
                r.Tag = col.FieldName
                Me.btnSubjectVariables.Items.Add(r)
                AddHandler r.Click, AddressOf btntags_item_click
            End If
        Next

        ' The fixed Date, Time and Random entries come after the column entries in both menus.
        ' Their text is translated, but their Tags are fixed keywords, so the handlers see the
        ' same value in every language.
        Dim t0 As New ToolStripMenuItem
        t0.Text = Translations.GetText("Date")
        t0.Tag = "Date"
        variables.DropDownItems.Add(t0)
        AddHandler t0.Click, AddressOf otags_item_click

        Dim r0 As New RadMenuItem
        r0.Text = Translations.GetText("Date")
        r0.Tag = "Date"
        Me.btnSubjectVariables.Items.Add(r0)
        AddHandler r0.Click, AddressOf btntags_item_click


        ' The t0 and r0 variables are reused for each new item. Each previous item is already
        ' added to its menu and has its handler attached, so the reassignment does not affect it.
        t0 = New ToolStripMenuItem
        t0.Text = Translations.GetText("Time")
        t0.Tag = "Time"
        variables.DropDownItems.Add(t0)
        AddHandler t0.Click, AddressOf otags_item_click

        r0 = New RadMenuItem
        r0.Text = Translations.GetText("Time")
        r0.Tag = "Time"
        Me.btnSubjectVariables.Items.Add(r0)
        AddHandler r0.Click, AddressOf btntags_item_click
        '/////////////////////////////////////////////////////////////

        t0 = New ToolStripMenuItem
        t0.Text = Translations.GetText("RandomText") & "..."
        t0.Tag = "Random"
        variables.DropDownItems.Add(t0)
        AddHandler t0.Click, AddressOf otags_item_click

        r0 = New RadMenuItem
        r0.Text = Translations.GetText("RandomText") & "..."
        r0.Tag = "Random"
        Me.btnSubjectVariables.Items.Add(r0)
        AddHandler r0.Click, AddressOf btntags_item_click


        ' Server presets: each Tag is a key for btnChooseSMTP_item_Click. The limits in
        ' parentheses are only display text and nothing here enforces them.
        r0 = New RadMenuItem
        r0.Text = "Gmail" & "   (max 500/day or 20/hour)"
        r0.Tag = "gmail"
        Me.btnChooseSMTP.Items.Add(r0)
        AddHandler r0.Click, AddressOf btnChooseSMTP_item_Click

        r0 = New RadMenuItem
        r0.Text = "Office 365 / Outlook / Hotmail / Live.com" & "   (max 500/day or 30/minute)"
        r0.Tag = "office365"
        Me.btnChooseSMTP.Items.Add(r0)
        AddHandler r0.Click, AddressOf btnChooseSMTP_item_Click


        r0 = New RadMenuItem
        r0.Text = "MSN" & "   (max 500/day or 30/minute)"
        r0.Tag = "msn"
        Me.btnChooseSMTP.Items.Add(r0)
        AddHandler r0.Click, AddressOf btnChooseSMTP_item_Click


        r0 = New RadMenuItem
        r0.Text = "Yahoo" & "   (max 100/hour)"
        r0.Tag = "yahoo"
        Me.btnChooseSMTP.Items.Add(r0)
        AddHandler r0.Click, AddressOf btnChooseSMTP_item_Click


        r0 = New RadMenuItem
        r0.Text = "Yandex" & "   (max 500/day)"
        r0.Tag = "yandex"
        Me.btnChooseSMTP.Items.Add(r0)
        AddHandler r0.Click, AddressOf btnChooseSMTP_item_Click


        r0 = New RadMenuItem
        r0.Text = "Mail.Ru" & "   (max 500/day)"
        r0.Tag = "mail_ru"
        Me.btnChooseSMTP.Items.Add(r0)
        AddHandler r0.Click, AddressOf btnChooseSMTP_item_Click


        r0 = New RadMenuItem
        r0.Text = "QQ" & "   (max 500/day)"
        r0.Tag = "qq"
        Me.btnChooseSMTP.Items.Add(r0)
        AddHandler r0.Click, AddressOf btnChooseSMTP_item_Click


        r0 = New RadMenuItem
        r0.Text = "iCloud" & "   (max 1000/day)"
        r0.Tag = "me"
        Me.btnChooseSMTP.Items.Add(r0)
        AddHandler r0.Click, AddressOf btnChooseSMTP_item_Click


        r0 = New RadMenuItem
        r0.Text = "GMX.net" & "   (max 10/hour)"
        r0.Tag = "gmx"
        Me.btnChooseSMTP.Items.Add(r0)
        AddHandler r0.Click, AddressOf btnChooseSMTP_item_Click

        r0 = New RadMenuItem
        r0.Text = "Earthlink" & "   (max 250/day)"
        r0.Tag = "earthlink"
        Me.btnChooseSMTP.Items.Add(r0)
        AddHandler r0.Click, AddressOf btnChooseSMTP_item_Click

        r0 = New RadMenuItem
        r0.Text = "AOL" & "   (max 500/day)"
        r0.Tag = "aol"
        Me.btnChooseSMTP.Items.Add(r0)
        AddHandler r0.Click, AddressOf btnChooseSMTP_item_Click

        ' The editor zoom follows the scale factor only when it is above 1; for example, 1.5 gives
        ' ZoomLevel 150. At 1 or below the editor keeps its default zoom.
        If scaling > 1 Then
            HTMLEdit.ZoomLevel = CInt(scaling * 100)
        End If

        ' The charset list is cleared and rebuilt, so reloading never duplicates entries.
        cmbCharset.Items.Clear()

        Dim ii As Integer = 0

        ' Do ... Loop Until runs its body before the test, so ii takes the values 0 through 39 and
        ' exactly 40 entries are added. Each entry's position in the list equals its EncodingEnum
        ' value.
        Do

            ' Each entry shows the code page name for that enum value and keeps the matching code
            ' page value in its Tag, so code reading the selection can use the Tag instead of
            ' parsing the text.
            Dim r = New Telerik.WinControls.UI.RadListDataItem(GetCodepageName(CType(ii, EncodingEnum)))
            r.Tag = GetCodepageValue(CType(ii, EncodingEnum))
            cmbCharset.Items.Add(r)

            ii += 1
        Loop Until ii = 40


        ' Collapses the grip and overflow button on all eight command bar strips, so the toolbars
        ' cannot be dragged and no overflow arrow appears.
        CommandBarStripElement1.Grip.Visibility = Telerik.WinControls.ElementVisibility.Collapsed
        CommandBarStripElement1.OverflowButton.Visibility = Telerik.WinControls.ElementVisibility.Collapsed

        CommandBarStripElement2.Grip.Visibility = Telerik.WinControls.ElementVisibility.Collapsed
        CommandBarStripElement2.OverflowButton.Visibility = Telerik.WinControls.ElementVisibility.Collapsed

        CommandBarStripElement3.Grip.Visibility = Telerik.WinControls.ElementVisibility.Collapsed
        CommandBarStripElement3.OverflowButton.Visibility = Telerik.WinControls.ElementVisibility.Collapsed

        CommandBarStripElement4.Grip.Visibility = Telerik.WinControls.ElementVisibility.Collapsed
        CommandBarStripElement4.OverflowButton.Visibility = Telerik.WinControls.ElementVisibility.Collapsed

        CommandBarStripElement5.Grip.Visibility = Telerik.WinControls.ElementVisibility.Collapsed
        CommandBarStripElement5.OverflowButton.Visibility = Telerik.WinControls.ElementVisibility.Collapsed

        CommandBarStripElement6.Grip.Visibility = Telerik.WinControls.ElementVisibility.Collapsed
        CommandBarStripElement6.OverflowButton.Visibility = Telerik.WinControls.ElementVisibility.Collapsed

        CommandBarStripElement7.Grip.Visibility = Telerik.WinControls.ElementVisibility.Collapsed
        CommandBarStripElement7.OverflowButton.Visibility = Telerik.WinControls.ElementVisibility.Collapsed

        CommandBarStripElement8.Grip.Visibility = Telerik.WinControls.ElementVisibility.Collapsed
        CommandBarStripElement8.OverflowButton.Visibility = Telerik.WinControls.ElementVisibility.Collapsed

        ' Places the existing combo boxes inside command bar host items. MinSize is set from each
        ' combo's current size, so the host does not shrink it below its designed width.
        Me.CommandBarHostItem1.MinSize = cmbMessageList.Size
        Me.CommandBarHostItem1.HostedControl = cmbMessageList

        Me.CommandBarHostItem2.MinSize = Me.cmbList2.Size
        Me.CommandBarHostItem2.HostedControl = Me.cmbList2


        Me.CommandBarHostItem3.MinSize = Me.cmbSMTPServers2.Size
        Me.CommandBarHostItem3.HostedControl = Me.cmbSMTPServers2

        ' Restores the saved tray preference into the check box.
        Me.chkMinimizeToTray.Checked = _Settings.Settings1.MinimizeToTray


        ' The send-mode list is rebuilt from scratch. Item 0 is the translated all-at-once entry,
        ' and the rest are numeric strings in ascending order from 1 to 100000. Code that reads
        ' the selection depends on this order, so inserting entries shifts the later indexes.
        cmbSendMode.Items.Clear()
        cmbSendMode.Items.Add(Translations.GetText("AllAtOnce"))
        cmbSendMode.Items.Add("1")
        cmbSendMode.Items.Add("2")
        cmbSendMode.Items.Add("3")
        cmbSendMode.Items.Add("4")
        cmbSendMode.Items.Add("5")
        cmbSendMode.Items.Add("10")
        cmbSendMode.Items.Add("15")
        cmbSendMode.Items.Add("20")
        cmbSendMode.Items.Add("25")
        cmbSendMode.Items.Add("30")
        cmbSendMode.Items.Add("50")
        cmbSendMode.Items.Add("75")
        cmbSendMode.Items.Add("100")
        cmbSendMode.Items.Add("150")
        cmbSendMode.Items.Add("190")
        cmbSendMode.Items.Add("250")
        cmbSendMode.Items.Add("290")
        cmbSendMode.Items.Add("400")
        cmbSendMode.Items.Add("500")
        cmbSendMode.Items.Add("750")
        cmbSendMode.Items.Add("900")
        cmbSendMode.Items.Add("1000")
        cmbSendMode.Items.Add("1500")
        cmbSendMode.Items.Add("2000")
        cmbSendMode.Items.Add("2500")
        cmbSendMode.Items.Add("5000")
        cmbSendMode.Items.Add("10000")
        cmbSendMode.Items.Add("20000")
        cmbSendMode.Items.Add("30000")
        cmbSendMode.Items.Add("40000")
        cmbSendMode.Items.Add("50000")
        cmbSendMode.Items.Add("60000")
        cmbSendMode.Items.Add("70000")
        cmbSendMode.Items.Add("80000")
        cmbSendMode.Items.Add("90000")
        cmbSendMode.Items.Add("100000")

        ' Restores the last selected message, contact list and server profile. This runs after the
        ' combo boxes are hosted and the grids are prepared. LastEmailListID is converted with
        ' CInt, while the other two IDs are passed as stored.
        RefreshMessagesList(_Settings.Settings1.LastMessageID)
        RefreshEmailList(CInt(_Settings.Settings1.LastEmailListID))
        RefreshSMTPServersList(_Settings.Settings1.LastSMTPListID)

        ' The headers grid is prepared only after the server profile has been restored.
        PrepareLWHeaders()

        ' The form always opens on the message page, whatever tab was active in the designer.
        MainTab.SelectedPage = Me.pageCreateEmail

        ShowCaption()

        ' Restores the two sync delays and the new-recipients-only option from saved settings into
        ' their controls.
        txtSyncUnsubscribeRequests.Value = _Settings.Settings1.SyncUnsubscribeDelay
        txtSyncBounces.Value = _Settings.Settings1.SyncBouncesDelay
        chkOnlyNewSubscribers.Checked = _Settings.Settings1.OnlyNewSubscribers

        ' Calls the resize logic directly, so the layout matches the scaled size before the window
        ' is shown.
        frmMain_Resize()

        ' LoadingForm is cleared only here, after every list, combo and setting has been filled
        ' and restored.
        LoadingForm = False

        ' Maximizing comes last, so the scaled size from the start of this method is the size the
        ' window takes when it is later restored from maximized.
        Me.WindowState = FormWindowState.Maximized

    End Sub

End Class
