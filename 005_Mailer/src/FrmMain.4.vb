' Event handlers of the main form act on the contact list grid (move, subscribe, activate,
' blacklist, clear history, import, export), on SMTP profiles, on tab switching, on the settings
' page, on the scheduler and on the reports page. Each handler writes through _SQL to the database
' or changes Settings1, then brings the view up to date. Grid handlers either invalidate the
' touched rows or reload the list with LoadShowList(CurrentEmailListID). SMTP handlers call
' RefreshSMTPServersList and then SaveSettings. The LoadingForm flag keeps the settings handler
' from saving while the controls are being filled.
Imports Telerik.WinControls
Imports Telerik.WinControls.Data
Imports Telerik.WinControls.Themes
Imports Telerik.WinControls.UI
Imports System.Reflection
Imports common.Module1
Imports HtmlAgilityPack
Imports MimeKit
Imports ChilkatDotNet45
Imports Telerik.WinControls.Primitives
Imports Telerik.WinControls.Themes.Design
Imports common.Translations
Imports common

Partial Public Class FrmMain
    Inherits Telerik.WinControls.UI.RadForm

#Region "MOVE CONTACTS"
    ''' <summary>
    ''' Moves contacts of the current list to the list chosen in the dialog, either all of them or
    ''' those that pass up to three field rules, and then reloads the current list.
    ''' </summary>
    Private Sub btnMoveContacts33_Click(sender As Object, e As EventArgs) Handles btnMoveContacts33.Click
        Using f As New FrmMoveContacts()

            If f.ShowDialog(Me) = DialogResult.OK Then
                ' The destination list ID comes from the Tag of the selected item, read through
                ' Val. Non-numeric text in the Tag therefore gives 0.
                Dim id = CInt(Val(f.cmbDestinationList.SelectedItem.Tag))

                If f.radioMoveALL.IsChecked Then
                    _SQL.MoveAllEmailsToList(CurrentEmailListID, id)
                    LoadShowList(CurrentEmailListID)
                End If
                ' The rule path needs no SQL filter. Each email object is inspected by reflection,
                ' and each rule names a property through its field item's Tag.
                If f.radioMoveByRule.IsChecked Then
                    Dim foundIDs As New List(Of Integer)

                    Dim allRulesRequired = f.chkAllRulesRequired.Checked
                    Dim emptyRule1 = False
                    Dim emptyRule2 = False
                    Dim emptyRule3 = False
                    ' A rule counts as empty when its field or condition has no selection or blank
                    ' text. These flags matter only in the all-rules-required branch, where an
                    ' empty rule counts as passed.
                    If f.cmbRule1Field.SelectedItem Is Nothing OrElse f.cmbRule1Field.SelectedItem.Text = "" OrElse f.cmbRule1ConditionType.SelectedItem Is Nothing OrElse
                                                                      f.cmbRule1ConditionType.SelectedItem.Text = "" Then emptyRule1 = True
                    If f.cmbRule2Field.SelectedItem Is Nothing OrElse f.cmbRule2Field.SelectedItem.Text = "" OrElse f.cmbRule2ConditionType.SelectedItem Is Nothing OrElse
                                                                      f.cmbRule2ConditionType.SelectedItem.Text = "" Then emptyRule2 = True
                    If f.cmbRule3Field.SelectedItem Is Nothing OrElse f.cmbRule3Field.SelectedItem.Text = "" OrElse f.cmbRule3ConditionType.SelectedItem Is Nothing OrElse
                                                                      f.cmbRule3ConditionType.SelectedItem.Text = "" Then emptyRule3 = True

                    ' The list is loaded with the same arguments the export handler uses, plus an
                    ' empty third argument.
                    Dim l = _SQL.LoadEmailList(CurrentEmailListID, False, "")
                    For Each email In l.Items
                        Dim foundOKparam1 = False
                        Dim foundOKparam2 = False
                        Dim foundOKparam3 = False

                        ' Every property of the email is visited. Each rule acts only when the
                        ' property Name equals its field Tag, so a Tag that names no property
                        ' leaves that rule unmatched.
                        For Each pi As PropertyInfo In email.GetType.GetProperties
                            If f.cmbRule1Field.SelectedItem IsNot Nothing AndAlso f.cmbRule1ConditionType.SelectedItem IsNot Nothing Then
                                If f.cmbRule1Field.SelectedItem.Text <> "" AndAlso f.cmbRule1ConditionType.SelectedItem.Text <> "" Then
                                    Dim tag = f.cmbRule1Field.SelectedItem.Tag
                                    If tag <> "" Then
                                        ' The condition is the position of the item in the
                                        ' condition combo. Only positions 1 to 4 are handled, so
                                        ' position 0 or any other value never satisfies the rule.
                                        Dim typeOfCondition = f.cmbRule1ConditionType.SelectedItem.Index
                                        Dim text = f.txtRule1Condition.Text

                                        If pi.Name = tag Then
                                            Select Case typeOfCondition
                                                Case 1 ' Filled
                                                    ' The property value goes through Trim before the
                                                    ' test, so a value made only of spaces counts as
                                                    ' empty for both Filled and Empty.
                                                    If Trim(pi.GetValue(email, Nothing)) = "" Then Exit Select
                                                    foundOKparam1 = True
                                                Case 2 ' Empty
                                                    If Trim(pi.GetValue(email, Nothing)) <> "" Then Exit Select
                                                    foundOKparam1 = True
                                                Case 3 ' Contains text
                                                    ' Contains is case-sensitive. With empty condition
                                                    ' text, Contains is always true, so Contains text
                                                    ' matches every email and Does not contain matches
                                                    ' none.
                                                    If Not Trim(pi.GetValue(email, Nothing)).Contains(text) Then Exit Select
                                                    foundOKparam1 = True
                                                Case 4 ' Does not contain text
                                                    ' This is the inverse of the Contains text case,
                                                    ' tested on the same trimmed value.
                                                    If Not Trim(pi.GetValue(email, Nothing)).Contains(text) Then foundOKparam1 = True
                                            End Select
                                        End If
                                    End If
                                End If
                            End If

                            ' Rule 2 follows the same steps as rule 1, with its own controls and
                            ' result flag.
                            If f.cmbRule2Field.SelectedItem IsNot Nothing AndAlso f.cmbRule2ConditionType.SelectedItem IsNot Nothing Then
                                If f.cmbRule2Field.SelectedItem.Text <> "" AndAlso f.cmbRule2ConditionType.SelectedItem.Text <> "" Then
                                    Dim tag = f.cmbRule2Field.SelectedItem.Tag
                                    If tag <> "" Then
                                        Dim typeOfCondition = f.cmbRule2ConditionType.SelectedItem.Index
                                        Dim text = f.txtRule2Condition.Text
                                        If pi.Name = tag Then
                                            Select Case typeOfCondition
                                                Case 1 ' Filled
                                                    If Trim(pi.GetValue(email, Nothing)) = "" Then Exit Select
                                                    foundOKparam2 = True
                                                Case 2 ' Empty
                                                    If Trim(pi.GetValue(email, Nothing)) <> "" Then Exit Select
                                                    foundOKparam2 = True
                                                Case 3 ' Contains text
                                                    If Not Trim(pi.GetValue(email, Nothing)).Contains(text) Then Exit Select
                                                    foundOKparam2 = True
                                                Case 4 ' Does not contain text
                                                    If Not Trim(pi.GetValue(email, Nothing)).Contains(text) Then foundOKparam2 = True
                                            End Select
                                        End If
                                    End If
                                End If
                            End If

                            ' Rule 3 follows the same steps as rule 1, with its own controls and
                            ' result flag.
                            If f.cmbRule3Field.SelectedItem IsNot Nothing AndAlso f.cmbRule3ConditionType.SelectedItem IsNot Nothing Then
                                If f.cmbRule3Field.SelectedItem.Text <> "" AndAlso f.cmbRule3ConditionType.SelectedItem.Text <> "" Then
                                    Dim tag = f.cmbRule3Field.SelectedItem.Tag
                                    If tag <> "" Then
                                        Dim typeOfCondition = f.cmbRule3ConditionType.SelectedItem.Index
                                        Dim text = f.txtRule3Condition.Text

                                        If pi.Name = tag Then
                                            Select Case typeOfCondition
                                                Case 1 ' Filled
                                                    ' Continue For here skips to the next property. Rule
                                                    ' 3 is the last step in the property loop, so this
                                                    ' has the same effect as Exit Select in the other
                                                    ' rules.
                                                    If Trim(pi.GetValue(email, Nothing)) = "" Then Continue For
                                                    foundOKparam3 = True
                                                Case 2 ' Empty
                                                    If Trim(pi.GetValue(email, Nothing)) <> "" Then Continue For
                                                    foundOKparam3 = True
                                                Case 3 ' Contains text
                                                    If Not Trim(pi.GetValue(email, Nothing)).Contains(text) Then Continue For
                                                    foundOKparam3 = True
                                                Case 4 ' Does not contain text
                                                    If Not Trim(pi.GetValue(email, Nothing)).Contains(text) Then foundOKparam3 = True
                                            End Select
                                        End If
                                    End If
                                End If
                            End If

                        Next
                        ' In any-rule mode, one matched rule is enough, and empty rules simply
                        ' never match. With no rules set, nothing is moved.
                        If allRulesRequired = False Then
                            If foundOKparam1 OrElse foundOKparam2 OrElse foundOKparam3 Then foundIDs.Add(email.ID)
                        Else
                            ' Empty rules are forced to pass. For example, with rule 1 set to
                            ' Filled, rule 2 set to Contains text, and rule 3 empty, an email
                            ' moves only when both rules 1 and 2 match. With all three rules
                            ' empty, every email in the list moves.
                            If emptyRule1 Then foundOKparam1 = True
                            If emptyRule2 Then foundOKparam2 = True
                            If emptyRule3 Then foundOKparam3 = True
                            If foundOKparam1 Then
                                If foundOKparam2 Then
                                    If foundOKparam3 Then foundIDs.Add(email.ID)
                                End If
                            End If
                        End If

                    Next

                    ' Matches are gathered first, so each email is judged against the list as
                    ' loaded. The moves then happen one by one.
                    For Each itmID In foundIDs
                        _SQL.MoveEmailToList(id, itmID)
                    Next
                    ' The grid shows the source list again, so the moved contacts disappear from
                    ' it.
                    LoadShowList(CurrentEmailListID)
                End If

            End If
        End Using

    End Sub
#End Region

#Region "LIST SUBSCRIBE"
    ''' <summary>
    ''' Shared by the toolbar button and the context menu. Each selected row is updated in the
    ''' database, its bound item is updated, and only that row is redrawn instead of the whole list
    ''' being reloaded.
    ''' </summary>
    Private Sub btnSubscribeSelected3_Click(sender As Object, e As EventArgs) Handles btnSubscribeSelected3.Click, menuListSubscribe.Click
        If LWList.SelectedRows.Count > 0 Then
            For Each r As GridViewRowInfo In LWList.SelectedRows
                Dim itm = DirectCast(r.DataBoundItem, EmailListClass.EmailListItem)
                If itm IsNot Nothing Then
                    _SQL.SetEmailSubscribe(itm.ID, True)
                    itm.IsSubscribed = True
                    r.InvalidateRow()

                End If
            Next
        End If
    End Sub

#End Region

#Region "LIST UNSUBSCRIBE"
    ''' <summary>
    ''' Mirror of subscribe: the database flag and the bound item are set to False, and the row is
    ''' redrawn.
    ''' </summary>
    Private Sub btnUNSubscribeSelected3_Click(sender As Object, e As EventArgs) Handles btnUNSubscribeSelected3.Click, menuListUNsubscribe.Click
        If LWList.SelectedRows.Count > 0 Then
            For Each r As GridViewRowInfo In LWList.SelectedRows
                Dim itm = DirectCast(r.DataBoundItem, EmailListClass.EmailListItem)
                If itm IsNot Nothing Then
                    _SQL.SetEmailSubscribe(itm.ID, False)
                    itm.IsSubscribed = False
                    r.InvalidateRow()
                End If
            Next
        End If

    End Sub

#End Region

#Region "LIST ACTIVATE"
    ''' <summary>
    ''' Sets the active flag on the bound item first, redraws the row, and then stores the flag in
    ''' the database.
    ''' </summary>
    Private Sub btnCheckSelected3_Click(sender As Object, e As EventArgs) Handles btnCheckSelected3.Click, menuListActivate.Click
        If LWList.SelectedRows.Count > 0 Then
            For Each r As GridViewRowInfo In LWList.SelectedRows
                Dim itm = DirectCast(r.DataBoundItem, EmailListClass.EmailListItem)
                If itm IsNot Nothing Then
                    itm.IsActive = True
                    r.InvalidateRow()
                    _SQL.SetEmailActive(itm.ID, True)
                End If
            Next
        End If
    End Sub

#End Region

#Region "LIST DEACTIVATE"
    Private Sub btnUnCheckSelected2_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Mirror of activate: the flag is cleared in memory, the row is redrawn, and then the database
    ''' is updated.
    ''' </summary>
    Private Sub btnUnCheckSelected3_Click(sender As Object, e As EventArgs) Handles btnUnCheckSelected3.Click, menuListDeactivate.Click
        If LWList.SelectedRows.Count > 0 Then
            For Each r As GridViewRowInfo In LWList.SelectedRows
                Dim itm = DirectCast(r.DataBoundItem, EmailListClass.EmailListItem)
                If itm IsNot Nothing Then
                    itm.IsActive = False
                    r.InvalidateRow()
                    _SQL.SetEmailActive(itm.ID, False)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Clears stored email reports for each selected contact. No grid refresh follows, and an empty
    ''' selection does nothing.
    ''' </summary>
    Private Sub menuClearHistory_Click(sender As Object, e As EventArgs) Handles menuClearHistory.Click
        For Each r As GridViewRowInfo In LWList.SelectedRows
            Dim itm = TryCast(r.DataBoundItem, EmailListClass.EmailListItem)
            If itm IsNot Nothing Then _SQL.ClearSQLEmailReports(itm.ID)
        Next
    End Sub

#End Region

#Region "LIST BLACKLIST"
    ''' <summary>
    ''' Each selected contact goes to the blacklist one by one. The list is reloaded once after the
    ''' loop rather than once per row.
    ''' </summary>
    Private Sub btnBlackList3_Click(sender As Object, e As EventArgs) Handles btnBlackList3.Click
        If LWList.SelectedRows.Count > 0 Then
            For Each r As GridViewRowInfo In LWList.SelectedRows
                Dim itm = DirectCast(r.DataBoundItem, EmailListClass.EmailListItem)
                If itm IsNot Nothing Then
                    _SQL.MoveEmailToBlackList(itm.ID)
                End If
            Next
            LoadShowList(CurrentEmailListID)
        End If
    End Sub
#End Region

#Region "LIST IMPORT / EXPORT"
    ''' <summary>The wizard adds to or removes from the current list; the grid shows the result.</summary>
    Private Sub btnEmailListImport3_Click(sender As Object, e As EventArgs) Handles btnEmailListImport3.Click
        Using f As New FrmImport()
            f.ShowDialog(Me)
        End Using
        ' The list is reloaded whatever the dialog returns.
        LoadShowList(CurrentEmailListID)
    End Sub

    Private Sub btnEmailListExport3_Click(sender As Object, e As EventArgs) Handles btnEmailListExport3.Click
        Using f As New FrmExport()
            ' Export writes every item of the current list as loaded from the database, not only
            ' the rows shown or selected in the grid.
            If f.ShowDialog(Me) = DialogResult.OK Then f.SaveFile(_SQL.LoadEmailList(CurrentEmailListID, False).Items)
        End Using
    End Sub
#End Region

#Region "SMTP Settings"
    Private Sub cmbSMTPServers2_SelectedIndexChanged(sender As Object, e As Telerik.WinControls.UI.Data.PositionChangedEventArgs)
    End Sub

    ''' <summary>
    ''' A new profile is created only on OK, with a fresh GUID and fixed defaults: port 465, SSL on,
    ''' bounce handling, list headers and bulk precedence off, and a pause of 1.
    ''' </summary>
    Private Sub btnNewSMTPServer2_Click(sender As Object, e As EventArgs) Handles btnNewSMTPServer2.Click
        Using f As New FrmNewSMTPServer()
            f.IsEdit = False
            If f.ShowDialog(Me) = DialogResult.OK Then
                Dim newID = GetGUID()
                Settings1.SMTPSettings.Add(New SettingsClass.SMTPSettingsClass With {.Name = f.txtName.Text, .ID = newID, .BounceAuto = False, .ListHeaders = False, .PrecedenceBulk = False,
                      .Port = 465, .SSL = True, .PauseBetweenEmails = 1})
                ' The new ID is passed to the refresh, whereas rename and remove pass an empty
                ' string. Settings are saved after the list is rebuilt.
                RefreshSMTPServersList(newID)
                SaveSettings()
            End If
        End Using
    End Sub

    Private Sub btnSMTPSave2_Click(sender As Object, e As EventArgs) Handles btnSMTPSave2.Click
        If cmbSMTPServers2.SelectedItem IsNot Nothing Then
            ' The selected item's Tag holds the profile ID that ApplySMTPServer receives. The
            ' applied values are then persisted.
            ApplySMTPServer(cmbSMTPServers2.SelectedItem.Tag)
            SaveSettings()
        End If
    End Sub

    Private Sub btnRenameSMTPServer2_Click(sender As Object, e As EventArgs) Handles btnRenameSMTPServer2.Click
        If cmbSMTPServers2.SelectedItem Is Nothing Then Exit Sub
        Using f As New FrmNewSMTPServer()
            f.IsEdit = True
            ' The profile is looked up by the ID in the selected item's Tag. If no profile has
            ' that ID, no dialog is shown and nothing changes.
            Dim smtp = Settings1.SMTPSettings.Find(Function(m) m.ID = cmbSMTPServers2.SelectedItem.Tag)
            If smtp IsNot Nothing Then
                f.NameToEdit = smtp.Name
                If f.ShowDialog(Me) = DialogResult.OK Then
                    smtp.Name = f.txtName.Text
                    RefreshSMTPServersList("")
                    SaveSettings()
                End If
            End If

        End Using
    End Sub

    Private Sub btnSMTPRemove2_Click(sender As Object, e As EventArgs) Handles btnSMTPRemove2.Click
        If cmbSMTPServers2.SelectedItem Is Nothing Then Exit Sub
        ' Removal needs a Yes answer to the translated confirmation. The profile is then removed
        ' from Settings1, the combo is rebuilt, and settings are saved.
        If MsgBox(GetText("RemoveProfile", -1), vbYesNo) = MsgBoxResult.Yes Then
            Dim smtp = Settings1.SMTPSettings.Find(Function(m) m.ID = cmbSMTPServers2.SelectedItem.Tag)
            If smtp IsNot Nothing Then
                Settings1.SMTPSettings.Remove(smtp)
                RefreshSMTPServersList("")
                SaveSettings()
            End If
        End If
    End Sub


#End Region

#Region "MainTabSelection"

    ''' <summary>
    ''' Resizing runs on every page change. Only pages 3 to 6 reload their data, so pages 0 to 2
    ''' keep what they last showed.
    ''' </summary>
    Private Sub RadPageView1_SelectedPageChanged(sender As Object, e As EventArgs) Handles MainTab.SelectedPageChanged
        frmMain_Resize()

        Select Case MainTab.Pages.IndexOf(MainTab.SelectedPage)
            Case 3 'Send
                LoadShowSendParams()
            Case 4 'Scheduler
                RefreshScheduler()
            Case 5 'Reports
                RefreshReports()
            Case 6 'Settings
                RefreshSettings()
            Case Else

        End Select
    End Sub

#End Region

#Region "Settings"
    Private Sub RefreshSettings()
        ' Fills the account label and the license label of the Settings tab from Settings1.
        lblAccount.Text = GetText("YourAccount", -1) + ": " + Settings1.Login

        Dim LicText = ""
        Try
            ' The first sender license found (single server or single computer) is shown; other license types fall through
            ' to the demo text.
            Dim l = Settings1.LicensesThisPC.Find(Function(m) m.Type = AccountReplyClass.LicenseTypeEnum.EmailSenderSingleServer Or m.Type = AccountReplyClass.LicenseTypeEnum.EmailSenderSingleComputer)
            ' No matching license, or any exception during the lookup, gives no expiry text. An
            ' exception also leaves LicText empty instead of showing the demo text.
            If l IsNot Nothing Then
                LicText = _Lic_.GetLicenseName(l.Type) + " " + GetText("Until", -1) + " " + l.ExpireDate
            Else
                LicText = GetText("DemoLicense", -1)
            End If
        Catch ex As Exception

        End Try

        ' The computer name and license text are joined into one label. The word License is not
        ' translated.
        lblLic.Text = GetText("ComputerName", -1) + ": " + Settings1.ComputerName + " License: " + LicText


    End Sub

    ''' <summary>
    ''' One handler serves all four controls. It copies all four values into Settings1 and saves
    ''' each time any one of them changes.
    ''' </summary>
    Private Sub chkMinimizeToTray_ToggleStateChanged(sender As Object, args As EventArgs) Handles chkMinimizeToTray.ToggleStateChanged, chkOnlyNewSubscribers.ToggleStateChanged, txtSyncUnsubscribeRequests.ValueChanged, txtSyncBounces.ValueChanged
        ' Changes raised while the form loads its values are ignored, so loading does not trigger
        ' saves.
        If LoadingForm Then Exit Sub
        Settings1.MinimizeToTray = chkMinimizeToTray.Checked
        Settings1.OnlyNewSubscribers = chkOnlyNewSubscribers.Checked
        Settings1.SyncUnsubscribeDelay = txtSyncUnsubscribeRequests.Value
        Settings1.SyncBouncesDelay = txtSyncBounces.Value
        SaveSettings()
    End Sub

    Private Sub btnExecQuery_Click(sender As Object, e As EventArgs) Handles btnExecQuery.Click
        Try
            ' The text box content is run as a query, and the result of ExecQuery is appended to
            ' the translated Completed text. Any exception is shown with its message instead of
            ' being rethrown.
            MsgBox(GetText("Completed", -1) & ": " & _SQL.ExecQuery(txtQuery.Text), MsgBoxStyle.Information)
        Catch ex As Exception
            MsgBox(GetText("Error", -1) & ": " & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>Each tab's help button opens the manual's page of that tab.</summary>
    Private Sub btnHelp0_Click(sender As Object, e As EventArgs) Handles btnHelp0.Click, btnHelp1.Click, btnHelp2.Click, btnHelp3.Click, btnHelp4.Click, btnHelp5.Click
        ' The position of the sender in the button array selects the manual page from this array,
        ' so both arrays must stay in the same order.
        Dim pages = {ManualPageEnum.sozdanie_soobshcheniya, ManualPageEnum.poluchateli_soobshcheniya, ManualPageEnum.nastrojki_smtp, ManualPageEnum.otpravka, ManualPageEnum.planirovshchik, ManualPageEnum.otchety}
        GoManual(pages(Array.IndexOf(New Object() {btnHelp0, btnHelp1, btnHelp2, btnHelp3, btnHelp4, btnHelp5}, sender)))
    End Sub

#End Region

#Region "Scheduler"

    ''' <summary>
    ''' Fills display names on each scheduler entry before the grid is rebound.
    ''' </summary>
    Private Sub RefreshScheduler()
        Try
            If Settings1.Scheduler IsNot Nothing Then
                For Each s As SettingsClass.SchedulerClass In Settings1.Scheduler
                    For Each m As SettingsClass.MessageListClass In Settings1.Messages
                        ' The subject of the message whose ID matches becomes the name. If no
                        ' message matches, the previous MessageName is kept.
                        If s.MessageID = m.ID Then s.MessageName = m.Subject
                    Next
                    s.EmailListName = _SQL.GetEmailListName(s.EmailListID)

                    ' SMTP names are joined in the order of Settings1.SMTPSettings, not the order
                    ' of SettingsIDs. An ID with no matching profile adds nothing.
                    s.SettingsNames = ""
                    For Each smtp In Settings1.SMTPSettings
                        For Each settingsID In s.SettingsIDs
                            If settingsID = smtp.ID Then
                                s.SettingsNames = s.SettingsNames + smtp.Name + ", "
                            End If
                        Next
                    Next
                    If s.SettingsNames <> "" Then
                        ' For example, "Main, Backup, " becomes "Main, Backup," after the space is
                        ' trimmed, and then "Main, Backup" after the comma is trimmed.
                        s.SettingsNames = s.SettingsNames.TrimEnd(" ").TrimEnd(",")
                    End If

                Next
            End If

        Catch ex As Exception
            ' An error shows its message, but the grid is still rebound below with whatever names
            ' were filled in.
            MsgBox(ex.Message)
        End Try

        ' Clearing DataSource first makes the grid rebind, even though the same Scheduler list
        ' instance is assigned again.
        LWScheduler.DataSource = Nothing
        LWScheduler.DataSource = Settings1.Scheduler
    End Sub

#End Region

#Region "Reports"
    Private Sub RefreshReports()

        ' Each report gets its unsubscribed, bounce-failed and bounce-info counts from the
        ' database. A Nothing result leaves the earlier count in place.
        For Each r In Settings1.Reports
            Dim uns = _SQL.GetUnsubscribedReport(r.ID)
            If uns IsNot Nothing Then
                r.UnsubscribedNum = uns.Count
            End If

            Dim bf = _SQL.GetBounceFailedReport(r.ID)
            If bf IsNot Nothing Then
                r.BounceFailedNum = bf.Count
            End If

            Dim bi = _SQL.GetBounceInfoReport(r.ID)
            If bi IsNot Nothing Then
                r.BounceInfoNum = bi.Count
            End If

        Next

        LWReports.DataSource = Nothing
        ' The grid receives a new list sorted newest first by StartDateTime. Settings1.Reports
        ' itself keeps its order.
        LWReports.DataSource = Settings1.Reports.OrderByDescending(Function(m) m.StartDateTime).ToList
    End Sub

#End Region

End Class
