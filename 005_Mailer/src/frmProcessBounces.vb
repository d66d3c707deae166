' Lets the user keep several bounce-processing profiles in Settings1.BounceProfiles, edit them,
' test their IMAP login, list server folders and start or stop processing. Load sets captions and
' the bounce-type checklist, then RefreshProfiles rebuilds the profile combo and calls ShowProfile
' to copy the chosen profile into the controls; ApplyProfile copies the controls back, and Save,
' Test and Start each call it before SaveSettings. The LoadingForm flag stops change handlers from
' reacting while controls are filled in code. Connection tests and processing run on Task.Run, and
' Stop only sets Bounces_Stop; the form itself does not end the task.
Imports common
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Public Class frmProcessBounces
    ''' <summary>
    ''' Starts True so that events raised while Load fills the controls are ignored; RefreshProfiles
    ''' and cmbProfiles_SelectedIndexChanged also set it around their own updates, and the SSL/TLS
    ''' handler checks it so loading a profile does not overwrite its saved port.
    ''' </summary>
    Dim LoadingForm As Boolean = True

    Private Sub frmProcessBounces_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Registers this form in a shared variable so other code can reach the open window;
        ' frmProcessBouncesInstance_Closed clears it again.
        frmProcessBouncesInstance = Me
        ' If the scaling factor cannot be read or applied, the error is swallowed and the form
        ' keeps its designer size.
        Try
            Size = New Size(
              Size.Width * GetScalingFactor(Me),
              Size.Height * GetScalingFactor(Me))
        Catch ex As Exception

        End Try
        ApplyTheme(Me)

        Text = Translations.GetText("ManageBounces")

        chkOKforAuto.Text = Translations.GetText("EnableForAuto")
        btnNewProfile.Text = Translations.GetText("New")
        btnSaveProfile.Text = Translations.GetText("Save")
        btnRename.Text = Translations.GetText("Rename")
        btnRemove.Text = Translations.GetText("Remove")
        btnStart.Text = Translations.GetText("Start")
        btnStop.Text = Translations.GetText("Stop")
        btnHelp.Text = Translations.GetText("Help")

        RadLabel2.Text = Translations.GetText("IMAPServerAddress")
        RadLabel3.Text = Translations.GetText("Port") & ":"
        RadLabel4.Text = Translations.GetText("Login") & ":"
        RadLabel5.Text = Translations.GetText("Password") & ":"
        btnTestConnection.Text = Translations.GetText("TestConnection")

        RadLabel1.Text = Translations.GetText("Folder")
        btnRefresh.Text = Translations.GetText("Refresh")
        chkUnreadOnly.Text = Translations.GetText("ProcessUnreadOnly")

        btnClearLocalCache.Text = Translations.GetText("ClealLocalEmailCache")
        radioRemoveAllBounces.Text = Translations.GetText("DeleteEmailsAfterDownload")
        radioRemoveNewBounces.Text = Translations.GetText("DeleteOnlyNewEmails")
        radioDontRemove.Text = Translations.GetText("DontDelete")
        radioCurrentMailList.Text = Translations.GetText("ApplyToCurrentList")
        radioAllEmailLists.Text = Translations.GetText("ApplyToAllLists")
        RadGroupBox3.Text = Translations.GetText("Action")
        radioUnsubscribe.Text = Translations.GetText("UnsubscribeEmails")
        radioDeactivate.Text = Translations.GetText("DisableEmails")
        radioRemove.Text = Translations.GetText("RemoveEmails")

        RadGroupBox1.Text = Translations.GetText("MailboxCleanup")
        RadGroupBox2.Text = Translations.GetText("EmailList")

        ' One unchecked item per bounce type, in this fixed order; each item's Tag holds its enum
        ' value, which ShowProfile matches against a profile's BounceTypes and ApplyProfile copies
        ' back from the checked items.
        ListChecked1.Items.Clear()
        ListChecked1.Items.Add(CreateNewListCheckedItem(SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Hard))
        ListChecked1.Items.Add(CreateNewListCheckedItem(SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Soft))
        ListChecked1.Items.Add(CreateNewListCheckedItem(SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.GeneralEmailIsUnavailable))
        ListChecked1.Items.Add(CreateNewListCheckedItem(SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.GeneralEmailIsAvailable))
        ListChecked1.Items.Add(CreateNewListCheckedItem(SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.MailBlock))
        ListChecked1.Items.Add(CreateNewListCheckedItem(SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.AutoReply_OutOfOffice))
        ListChecked1.Items.Add(CreateNewListCheckedItem(SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Transient))
        ListChecked1.Items.Add(CreateNewListCheckedItem(SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Subscribe))
        ListChecked1.Items.Add(CreateNewListCheckedItem(SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Unsubscribe))
        ListChecked1.Items.Add(CreateNewListCheckedItem(SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.VirusEmail))
        ListChecked1.Items.Add(CreateNewListCheckedItem(SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Suspected))
        ListChecked1.Items.Add(CreateNewListCheckedItem(SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Challenge))
        ListChecked1.Items.Add(CreateNewListCheckedItem(SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.AddressChange))
        ListChecked1.Items.Add(CreateNewListCheckedItem(SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.SuccessDSN))
        ListChecked1.Items.Add(CreateNewListCheckedItem(SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum.Abuse))
        ListChecked1.CurrentItem = ListChecked1.Items.Item(0)

        ' Shows the current list's name in double quotes after five spaces, for example `
        ' "Customers"`.
        lblCurrentMailList.Text = "     """ & _SQL.GetEmailListName(CurrentEmailListID) & """"

        ' On opening, the first stored profile is selected; with no profiles the empty GUID
        ' matches nothing, the combo stays empty and ShowProfile is not called.
        Dim SelectedGuid As String = ""
        If Settings1.BounceProfiles.Count > 0 Then
            SelectedGuid = Settings1.BounceProfiles.Item(0).GUID
        End If
        RefreshProfiles(SelectedGuid)

        LoadingForm = False
    End Sub

    ''' <summary>
    ''' Builds an unchecked checklist row whose Tag is the enum value and whose text comes from
    ''' _Other.GetBounceName.
    ''' </summary>
    Private Function CreateNewListCheckedItem(v As SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum) As ListViewDataItem
        Return New ListViewDataItem() With {.CheckState = Enumerations.ToggleState.Off, .Tag = v, .Text = _Other.GetBounceName(v)}
    End Function

    Private Sub RadButton1_Click(sender As Object, e As EventArgs) Handles btnClearLocalCache.Click
        If MsgBox(Translations.GetText("CacheClearAsk") & vbNewLine & Translations.GetText("Continue?"), MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Replaces the whole local cache of downloaded bounce emails with an empty list and
            ' saves at once; profiles are not touched.
            Settings1.BounceEmailsCache = New List(Of SettingsClass.BounceEmailsCacheClass)
            SaveSettings()
        End If
    End Sub

    Private Sub btnNewProfile_Click(sender As Object, e As EventArgs) Handles btnNewProfile.Click
        ' The new profile's name is the profile count plus one, so with two profiles it is named
        ' "3"; after a removal the same name can appear twice, since profiles are told apart by
        ' GUID.
        Dim p As SettingsClass.BounceProfileClass = GetNewBounceProfileClass((Settings1.BounceProfiles.Count + 1).ToString)
        Settings1.BounceProfiles.Add(p)
        SaveSettings()
        RefreshProfiles(p.GUID)
    End Sub


    ''' <summary>
    ''' Rebuilds the profile combo from settings and re-selects a profile. The priority is the
    ''' SelectGuid argument, then the item that was selected before the rebuild, then the last item.
    ''' LoadingForm is held True so each SelectedIndex change does not trigger ShowProfile.
    ''' ShowProfile runs once at the end.
    ''' </summary>
    Public Sub RefreshProfiles(Optional SelectGuid As String = "")
        LoadingForm = True
        Try
            Dim SelectedGuid As String = ""
            ' Reads the old selection's GUID before Items.Clear() discards it.
            If cmbProfiles.SelectedItem Is Nothing = False Then
                SelectedGuid = cmbProfiles.SelectedItem.Tag
            End If
            If SelectGuid <> "" Then SelectedGuid = SelectGuid

            cmbProfiles.Items.Clear()
            If Settings1.BounceProfiles Is Nothing = False Then
                For Each p As SettingsClass.BounceProfileClass In Settings1.BounceProfiles
                    Dim li As New RadListDataItem(p.Name)
                    li.Tag = p.GUID
                    cmbProfiles.Items.Add(li)
                Next
            End If
            ' Selects the item whose Tag equals the wanted GUID; if several matched, the last one
            ' would win.
            For Each li As Telerik.WinControls.UI.RadListDataItem In cmbProfiles.Items
                If li.Tag = SelectedGuid Then
                    cmbProfiles.SelectedIndex = cmbProfiles.Items.IndexOf(li)
                End If
            Next
            ' Falls back to the last profile when the GUID is not found, for example after the
            ' selected profile was removed.
            If cmbProfiles.SelectedItem Is Nothing = True AndAlso cmbProfiles.Items.Count > 0 Then
                cmbProfiles.SelectedIndex = cmbProfiles.Items.Count - 1
            End If

        Catch ex As Exception

        End Try
        ' Runs outside the Try, so the controls are filled from whatever selection the rebuild
        ' reached even if it threw partway.
        If cmbProfiles.SelectedItem Is Nothing = False Then
            ShowProfile(cmbProfiles.SelectedItem.Tag)
        End If

        LoadingForm = False
    End Sub

    ''' <summary>
    ''' Ignored while loading and for items without a GUID; LoadingForm is raised during ShowProfile
    ''' so setting chkSSL/chkTLS does not replace the profile's port with 993 or 143.
    ''' </summary>
    Private Sub cmbProfiles_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs) Handles cmbProfiles.SelectedIndexChanged
        If LoadingForm = True Then Exit Sub
        If cmbProfiles.SelectedItem Is Nothing = False Then
            Dim SelectedGuid As String = cmbProfiles.SelectedItem.Tag
            If SelectedGuid = "" Then Exit Sub
            LoadingForm = True
            ShowProfile(SelectedGuid)
            LoadingForm = False
        End If
    End Sub

    ''' <summary>
    ''' Copies one profile, found by GUID, into the controls. A remove, action or list mode value
    ''' not handled in its Select Case leaves that radio group as it was. The folder list is emptied
    ''' and only the saved folder name is put back as text.
    ''' </summary>
    Public Sub ShowProfile(sGuid As String)
        Console.WriteLine("ShowProfile")
        Dim p As SettingsClass.BounceProfileClass = Settings1.BounceProfiles.Find(Function(m) m.GUID = sGuid)
        If p Is Nothing = False Then
            txtPOP3.Text = p.Server
            txtPort.Text = p.Port
            chkSSL.Checked = p.SSL
            chkTLS.Checked = p.TLS
            txtLogin.Text = p.Login
            txtPassword.Text = p.Password

            Select Case p.EmailRemoveMode
                Case SettingsClass.BounceProfileClass.EmailRemoveModeEnum.RemoveAllBounceEmails
                    radioRemoveAllBounces.IsChecked = True
                Case SettingsClass.BounceProfileClass.EmailRemoveModeEnum.RemoveNewBounceEmails
                    radioRemoveNewBounces.IsChecked = True
                Case SettingsClass.BounceProfileClass.EmailRemoveModeEnum.DontRemove
                    radioDontRemove.IsChecked = True
            End Select

            Select Case p.ActionMode
                Case SettingsClass.BounceProfileClass.ActionModeEnum.Unsubscribe
                    radioUnsubscribe.IsChecked = True
                Case SettingsClass.BounceProfileClass.ActionModeEnum.Deactivate
                    radioDeactivate.IsChecked = True
                Case SettingsClass.BounceProfileClass.ActionModeEnum.Remove
                    radioRemove.IsChecked = True
            End Select

            Select Case p.ListMode
                Case SettingsClass.BounceProfileClass.ListModeEnum.AllLists
                    radioAllEmailLists.IsChecked = True
                Case SettingsClass.BounceProfileClass.ListModeEnum.CurrentListOnly
                    radioCurrentMailList.IsChecked = True
            End Select


            If p.BounceTypes Is Nothing = False Then
                For Each li As ListViewDataItem In ListChecked1.Items
                    ' List.Find returns the matching enum element itself, or the enum's default 0
                    ' when none matches, so an item is checked only when the returned value,
                    ' converted by Val, is above zero.
                    If p.BounceTypes.Find(Function(m) Val(m) = li.Tag) > 0 Then
                        li.CheckState = Enumerations.ToggleState.On
                    Else
                        li.CheckState = Enumerations.ToggleState.Off
                    End If
                Next
            Else
                For Each li As ListViewDataItem In ListChecked1.Items
                    li.CheckState = Enumerations.ToggleState.Off
                Next
            End If

            ' Server folder names are not stored in the profile; the dropdown is filled again only
            ' by the Refresh button.
            cmbFolder.Items.Clear()
            cmbFolder.Text = p.Folder

        End If
        chkUnreadOnly.Checked = p.UnreadOnly
        chkOKforAuto.Checked = p.AutoMode
    End Sub
    ''' <summary>
    ''' Reverse of ShowProfile: writes the control values into the profile in memory and leaves
    ''' saving to the caller. An unknown GUID does nothing. If no radio in a group is checked, that
    ''' mode keeps its old value. BounceTypes is rebuilt from scratch, so unchecking every type
    ''' gives an empty list rather than Nothing.
    ''' </summary>
    Public Sub ApplyProfile(sGuid As String)

        Dim p As SettingsClass.BounceProfileClass = Settings1.BounceProfiles.Find(Function(m) m.GUID = sGuid)
        If p Is Nothing Then
            Exit Sub
        Else
            p.Server = txtPOP3.Text
            p.Port = txtPort.Text
            p.SSL = chkSSL.Checked
            p.TLS = chkTLS.Checked
            p.Login = txtLogin.Text
            p.Password = txtPassword.Text

            If radioRemoveAllBounces.IsChecked Then p.EmailRemoveMode = SettingsClass.BounceProfileClass.EmailRemoveModeEnum.RemoveAllBounceEmails
            If radioRemoveNewBounces.IsChecked Then p.EmailRemoveMode = SettingsClass.BounceProfileClass.EmailRemoveModeEnum.RemoveNewBounceEmails
            If radioDontRemove.IsChecked Then p.EmailRemoveMode = SettingsClass.BounceProfileClass.EmailRemoveModeEnum.DontRemove

            If radioUnsubscribe.IsChecked Then p.ActionMode = SettingsClass.BounceProfileClass.ActionModeEnum.Unsubscribe
            If radioDeactivate.IsChecked Then p.ActionMode = SettingsClass.BounceProfileClass.ActionModeEnum.Deactivate
            If radioRemove.IsChecked Then p.ActionMode = SettingsClass.BounceProfileClass.ActionModeEnum.Remove

            If radioAllEmailLists.IsChecked Then p.ListMode = SettingsClass.BounceProfileClass.ListModeEnum.AllLists
            If radioCurrentMailList.IsChecked Then p.ListMode = SettingsClass.BounceProfileClass.ListModeEnum.CurrentListOnly

            p.BounceTypes = New List(Of SettingsClass.BounceProfileClass.BounceTypeClass.BounceTypeEnum)
            ' Keeps only checked rows and stores their enum Tags in checklist order.
            For Each li As ListViewDataItem In ListChecked1.Items.Where(Function(m) m.CheckState = Enumerations.ToggleState.On)
                p.BounceTypes.Add(li.Tag)
            Next

            p.Folder = cmbFolder.Text
            p.UnreadOnly = chkUnreadOnly.Checked
            p.AutoMode = chkOKforAuto.Checked

        End If

    End Sub

    ''' <summary>
    ''' Does nothing when no profile is selected; otherwise saves the edited controls into that
    ''' profile and persists the settings.
    ''' </summary>
    Private Sub btnSaveProfile_Click(sender As Object, e As EventArgs) Handles btnSaveProfile.Click

        If cmbProfiles.SelectedItem Is Nothing = False Then
            Dim SelectedGuid As String = cmbProfiles.SelectedItem.Tag
            ApplyProfile(SelectedGuid)
            SaveSettings()
        End If




    End Sub

    ''' <summary>
    ''' Opens the rename dialog pre-filled with the current name. On OK it stores the new name,
    ''' saves and updates only the combo item's text, so the selection and the control values stay
    ''' as they are. Cancel changes nothing.
    ''' </summary>
    Private Sub btnRename_Click(sender As Object, e As EventArgs) Handles btnRename.Click
        If cmbProfiles.SelectedItem Is Nothing = False Then
            Dim SelectedGuid As String = cmbProfiles.SelectedItem.Tag
            Using f As New frmProfileRename
                Dim p As SettingsClass.BounceProfileClass = Settings1.BounceProfiles.Find(Function(m) m.GUID = SelectedGuid)
                If p Is Nothing = False Then
                    f.txtName.Text = p.Name

                    If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        p.Name = f.txtName.Text
                        SaveSettings()
                        cmbProfiles.SelectedItem.Text = p.Name
                    End If
                End If
            End Using


        End If
    End Sub

    Private Sub btnRemove_Click(sender As Object, e As EventArgs) Handles btnRemove.Click
        If cmbProfiles.SelectedItem Is Nothing = False Then
            Dim SelectedGuid As String = cmbProfiles.SelectedItem.Tag

            If SelectedGuid = "" Then Exit Sub

            ' Removes by GUID, so all profiles sharing that GUID go.
            Settings1.BounceProfiles.RemoveAll(Function(m) m.GUID = SelectedGuid)
            SaveSettings()
            ' With no profiles left the combo is emptied and ShowProfile is not called, so the
            ' fields keep the removed profile's values until another profile is created.
            If Settings1.BounceProfiles.Count = 0 Then
                RefreshProfiles()
                Exit Sub
            Else
                ' After a removal the last remaining profile becomes the selection.
                Dim last As String = Settings1.BounceProfiles.Last.GUID
                RefreshProfiles(last)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Shared by both checkboxes. Any user toggle overwrites the port: 993, the implicit-TLS IMAP
    ''' port, when either box is checked, and 143 when neither is. A hand-typed port is lost when a
    ''' box is toggled.
    ''' </summary>
    Private Sub chkSSL_ToggleStateChanged(sender As Object, args As Telerik.WinControls.UI.StateChangedEventArgs) Handles chkTLS.ToggleStateChanged, chkSSL.ToggleStateChanged
        If LoadingForm = True Then Exit Sub
        If chkSSL.Checked = True Or chkTLS.Checked = True Then
            txtPort.Text = "993"
        Else
            txtPort.Text = "143"
        End If
    End Sub

    ''' <summary>
    ''' The button stays disabled until the background test re-enables it. The selected profile is
    ''' saved first so the values being tested are also stored. The IMAP work runs on the thread
    ''' pool to keep the window responsive.
    ''' </summary>
    Private Sub btnTestConnection_Click(sender As Object, e As EventArgs) Handles btnTestConnection.Click
        btnTestConnection.Enabled = False
        If cmbProfiles.SelectedItem Is Nothing = False Then
            ApplyProfile(cmbProfiles.SelectedItem.Tag)
            SaveSettings()
        End If

        Task.Run(
            Sub()
                StartTest(txtPOP3.Text, Val(txtPort.Text), txtLogin.Text, txtPassword.Text, chkSSL.Checked, chkTLS.Checked)
            End Sub)
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. With SSL only it sets Ssl True and StartTls False. When TLS is
    ''' checked that block runs second, so Ssl and StartTls both become True and override SSL if
    ''' both boxes are checked. Success is judged only by the Login result. The button and the
    ''' message are sent to the UI thread with BeginInvoke.
    ''' </summary>
    Private Sub StartTest(POP3 As String, Port As Integer, Login As String, Password As String, ssl As Boolean, tls As Boolean)
        Dim IMAP As New Chilkat.Imap()
        If ssl = False AndAlso tls = False Then
            IMAP.Ssl = False
            IMAP.StartTls = False
        Else
            If chkSSL.Checked = True Then
                IMAP.Ssl = True
                IMAP.StartTls = False
            End If
            If chkTLS.Checked = True Then
                IMAP.Ssl = True
                IMAP.StartTls = True
            End If
        End If
        IMAP.Port = Port
        IMAP.Connect(POP3)
        Dim result As Boolean = IMAP.Login(Login, Password)
        ' Each UI change is marshalled separately; InvokeRequired is True here because the method
        ' runs off the UI thread.
        If result = True Then
            If InvokeRequired Then
                BeginInvoke(Sub()
                                btnTestConnection.Enabled = True
                            End Sub)
            End If
            If InvokeRequired Then
                BeginInvoke(Sub()
                                MsgBox(Translations.GetText("ConnectedSuccessfully"), MsgBoxStyle.Information)
                            End Sub)
            End If


        Else
            If InvokeRequired Then
                BeginInvoke(Sub()
                                btnTestConnection.Enabled = True
                            End Sub)
            End If
            If InvokeRequired Then
                BeginInvoke(Sub()
                                MsgBox(Translations.GetText("ConnectionFailed") & vbNewLine & Translations.GetText("EmailConnectionTip1") & vbNewLine & Translations.GetText("EmailConnectionTip2") & Translations.GetText("EmailConnectionTip3"), MsgBoxStyle.Critical)
                            End Sub)
            End If

        End If
        ' Disconnects whether or not login succeeded.
        IMAP.Disconnect()
    End Sub

    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click

        StartProcess()

    End Sub
    ''' <summary>
    ''' True means idle: every editing control and Start are enabled and Stop is disabled. False is
    ''' the reverse, so Stop is the only action left during processing.
    ''' </summary>
    Friend Sub EnableDisable(v As Boolean)
        btnStart.Enabled = v
        btnStop.Enabled = Not v
        cmbProfiles.Enabled = v
        btnNewProfile.Enabled = v
        btnSaveProfile.Enabled = v
        btnRename.Enabled = v
        btnRemove.Enabled = v
        txtPOP3.Enabled = v
        txtPort.Enabled = v
        chkSSL.Enabled = v
        chkTLS.Enabled = v
        txtLogin.Enabled = v
        txtPassword.Enabled = v
        RadGroupBox1.Enabled = v
        RadGroupBox2.Enabled = v
        RadGroupBox3.Enabled = v
        ListChecked1.Enabled = v
        btnClearLocalCache.Enabled = v
        cmbFolder.Enabled = v
        btnRefresh.Enabled = v
    End Sub
    ''' <summary>
    ''' Refuses to start without a folder name. It clears the stop flag and locks the UI before any
    ''' work, then stores and saves the current control values into the selected profile and hands
    ''' that profile to _Other.DoProcessBounces on a background task. With no profile selected it
    ''' calls _Other.EndProcessBounces directly instead.
    ''' </summary>
    Private Sub StartProcess()
        If cmbFolder.Text = "" Then
            MsgBox(Translations.GetText("FolderIsNotSpecified"), MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Reset before each run so a Stop pressed during an earlier run does not end this one at
        ' once.
        Bounces_Stop = False
        EnableDisable(False)
        txtLog.Text = ""


        ' The run's first log line is the translated "Start" word followed by the local short date
        ' and time.
        _Other.AddLog_frmProcessBounces(Translations.GetText("Start") & " " & Now.ToShortDateString & " " & Now.ToShortTimeString)
        Dim BounceProfile As SettingsClass.BounceProfileClass = Nothing
        If cmbProfiles.SelectedItem Is Nothing = False Then
            ApplyProfile(cmbProfiles.SelectedItem.Tag)
            SaveSettings()
            BounceProfile = Settings1.BounceProfiles.Find(Function(m) m.GUID = cmbProfiles.SelectedItem.Tag)
        End If


        If BounceProfile Is Nothing = False Then
            Task.Run(
            Sub()
                _Other.DoProcessBounces(BounceProfile)
            End Sub
            )
        Else
            _Other.EndProcessBounces()
        End If


    End Sub

    ''' <summary>
    ''' Only sets the shared flag; the form does not cancel the background task itself.
    ''' </summary>
    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        Bounces_Stop = True
    End Sub
    ''' <summary>
    ''' Set by Stop and cleared by StartProcess; declared Friend so code elsewhere in the assembly
    ''' can read it while processing runs.
    ''' </summary>
    Friend Bounces_Stop = False

    ''' <summary>
    ''' Lists the server's folders using the values in the controls rather than the saved profile,
    ''' and applies the same SSL/STARTTLS mapping as StartTest. It runs on the UI thread. Chilkat
    ''' failures are shown through getChilkatErrorText, and exceptions are shown as their message.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        cmbFolder.Items.Clear()

        Try

            Dim ic As New Chilkat.Imap()

            ic.Port = Val(txtPort.Text)

            If chkSSL.Checked = False AndAlso chkTLS.Checked = False Then
                ic.Ssl = False
                ic.StartTls = False
            Else
                If chkSSL.Checked = True Then
                    ic.Ssl = True
                    ic.StartTls = False
                End If
                If chkTLS.Checked = True Then
                    ic.Ssl = True
                    ic.StartTls = True
                End If
            End If

            ic.Connect(txtPOP3.Text)

            Dim result As Boolean = ic.Login(txtLogin.Text, txtPassword.Text)

            If result = True Then
                ' An empty reference and the "*" pattern ask the IMAP server for all mailboxes at
                ' every level.
                Dim mailboxes As Chilkat.Mailboxes = ic.ListMailboxes("", "*")
                If (ic.LastMethodSuccess = False) Then
                    MsgBox(getChilkatErrorText(ic.LastErrorXml), MsgBoxStyle.Exclamation)
                End If
                For i = 0 To mailboxes.Count - 1
                    cmbFolder.Items.Add(mailboxes.GetName(i))
                Next
            Else
                If (ic.LastMethodSuccess = False) Then
                    MsgBox(getChilkatErrorText(ic.LastErrorXml), MsgBoxStyle.Exclamation)
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

        ' After listing, INBOX is preselected when present, compared case-insensitively, so
        ' "Inbox" also matches; otherwise the typed folder text is left as it was.
        For Each li As RadListDataItem In cmbFolder.Items
            If li.Text <> "" Then
                If li.Text.ToUpper = "INBOX" Then
                    cmbFolder.SelectedItem = li
                    Exit For
                End If
            End If
        Next


    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        GoManual(Module1.ManualPageEnum.obrabotka_bounces__oshibok_otpravki_)
    End Sub

    ''' <summary>
    ''' Clears the shared reference so other code does not use the closed form.
    ''' </summary>
    Private Sub frmProcessBounces_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        frmProcessBouncesInstance = Nothing
    End Sub
End Class
