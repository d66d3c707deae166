Imports Telerik.WinControls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmSettings
    Inherits Telerik.WinControls.UI.RadForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Designer-created controls; each stays Nothing until InitializeComponent has run.
    ''' </summary>
    Friend WithEvents LinkScriptGetHelp As LinkLabel
    Friend WithEvents TableLayoutPanel8 As TableLayoutPanel
    Friend WithEvents btnAddScript As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnChangeScript As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnTestScript As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnRemoveScript As Telerik.WinControls.UI.RadButton
    Friend WithEvents LWScripts As Telerik.WinControls.UI.RadGridView
    Friend WithEvents lblYourID As Telerik.WinControls.UI.RadLabel
    Friend WithEvents chkPublicWebsite As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents TableLayoutPanel10 As TableLayoutPanel
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents TableLayoutPanel13 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel11 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel12 As TableLayoutPanel
    Friend WithEvents btnGetScript2 As Telerik.WinControls.UI.RadButton
    Friend WithEvents SpinScriptThreads As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents TableLayoutPanel14 As TableLayoutPanel
    Friend WithEvents btnHelp As Telerik.WinControls.UI.RadButton
    Friend WithEvents chkCountryFilter As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents TabCountry As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents tvDomainEmail As Telerik.WinControls.UI.RadTreeView
    Friend WithEvents TableLayoutPanel15 As TableLayoutPanel
    Friend WithEvents radioDomainZonemust As RadioButton
    Friend WithEvents radioDomainZonemustNot As RadioButton

    ''' <summary>
    ''' These four fields are set before the constructor body runs, so they already hold these
    ''' values while InitializeComponent builds the controls.
    ''' </summary>
    Private LoadingForm As Boolean = True
    ''' <summary>
    ''' XML copy of Settings1 taken in Load; the Closed handler deserializes it back unless OK was
    ''' pressed, and an empty value means there is nothing to restore.
    ''' </summary>
    Private SettingsPrevious As String = ""
    ''' <summary>
    ''' Set only by OK, before Close, so the Closed handler sees it and keeps the new values.
    ''' </summary>
    Private SaveSettings1 As Boolean = False
    ''' <summary>
    ''' Shared by the UI thread and the background proxy check; setting it True makes the workers
    ''' stop starting new proxies, while checks already in progress still finish.
    ''' </summary>
    Private StopCheck As Boolean = False

    ' Whether the window opens on the scripts tab
    Public Property ShowScriptsTab As Boolean = False

    ''' <summary>
    ''' InitializeComponent creates every control declared above, and those fields stay Nothing
    ''' until it returns, so no code that touches them may run before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Dispose is called with disposing True by Dispose() and with False from the finalizer.
        ' Managed objects such as the component container must only be released in the first case.
        Try
            ' The components container stays Nothing when the designer placed nothing in it, so it
            ' is checked before use.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs in Finally so the base form still releases its window handle and child
            ' controls even if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' lblTotal's designer text, the format the counter is written with.
    ''' </summary>
    Private TotalFormat As String = "Total {0}. Online {1}. Offline {2}."

    ''' <summary>
    ''' MainModule.ApplyTheme runs before the label text is read.
    ''' </summary>
    Private Sub FrmSettings_Initialized(sender As Object, e As EventArgs) Handles Me.Initialized
        MainModule.ApplyTheme(Me)
        ' The counter format is taken from the label's own text, so whatever text lblTotal holds
        ' at this point becomes the pattern; the field's initial string is used only if this
        ' handler never runs.
        TotalFormat = lblTotal.Text
    End Sub

    ''' <summary>
    ''' Keeps the settings as they are (for Cancel), then fills every control from Settings1.
    ''' </summary>
    Private Sub FrmSettings_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadingForm = True
        ' Serializing to XML text gives a snapshot that later edits cannot change, so restoring it
        ' undoes every change made in the window.
        SettingsPrevious = common.Module1.UniversalGetXMLFromObject(Settings1, Log)
        ' The proxy and script handlers lock and enumerate these lists, and SyncLock on Nothing
        ' throws, so both lists must exist before any of them runs.
        If Settings1.Proxies Is Nothing Then Settings1.Proxies = New List(Of SettingsClass.ProxyClass)
        If Settings1.Scripts Is Nothing Then Settings1.Scripts = New List(Of SettingsClass.ScriptClass)

        ' Stored values outside a spin editor's range are clamped instead of raising an error.
        SetSpin(NumThreads, Settings1.NumThreads)
        SetSpin(NumTry, Settings1.NumTry)
        SetSpin(Timeout, Settings1.Timeout)
        SetSpin(SpinScriptThreads, Settings1.ScriptThreadsNum)
        HELO.Text = Settings1.HELO
        HELOAutoUpdate.Checked = Settings1.HELOAutoUpdate
        ' Lists are stored comma-separated and edited one entry per line; "a,b" shows as two
        ' lines, and appending "" turns Nothing into an empty string.
        MAILFROM_Str.Text = Replace(Settings1.MAILFROM_Str & "", ",", vbCrLf)
        chkSyntax.Checked = Settings1.Email_Syntax
        chkFake.Checked = Settings1.Email_Fake
        chkFreeEmail.Checked = Settings1.Email_Free
        chkTemporary.Checked = Settings1.Email_Temporary
        chkMat.Checked = Settings1.Email_Mat
        chkMX.Checked = Settings1.Email_MX
        chkMailbox.Checked = Settings1.Email_MailBox
        txtSMTP_Port.Text = Settings1.Email_MailBox_SMTP_Port
        chkCatchAll.Checked = Settings1.Email_CatchAll
        chkBlackList.Checked = Settings1.Email_BlackList
        chkPublicWebsite.Checked = Settings1.Email_WebsiteExists
        chkCountryFilter.Checked = Settings1.Email_FilterByDomainZone
        txtBlackList.Text = Replace(Settings1.BlackList_Str & "", ",", vbCrLf)
        txtTemporary.Text = Replace(Settings1.TemporaryList_Str & "", ",", vbCrLf)
        ' DomainZoneFilterMode 1 selects the first radio button and any other value selects the
        ' second, so exactly one of them is checked.
        radioDomainZonemust.Checked = Settings1.DomainZoneFilterMode = 1
        radioDomainZonemustNot.Checked = Settings1.DomainZoneFilterMode <> 1
        FillDomainZones()
        chkProxyEnabled.Checked = Settings1.ProxyEnabled
        ' This ComputerID is also the default code of every new script.
        lblYourID.Text = common.Translations.GetText("YourID", -1) & ": " & Settings1.ComputerID

        ' The proxy columns are built in code and bound by property name; the IsActive column is
        ' read-only because LWProxy_Click toggles it and CellFormatting draws it.
        LWProxy.Columns.Clear()
        LWProxy.Columns.AddRange(New UI.GridViewTextBoxColumn("IsActive", "IsActive") With {.HeaderText = "", .Width = 30, .ReadOnly = True},
                                 New UI.GridViewTextBoxColumn("Address", "Address") With {.Width = 180},
                                 New UI.GridViewTextBoxColumn("Port", "Port"),
                                 New UI.GridViewTextBoxColumn("Type", "Type"),
                                 New UI.GridViewTextBoxColumn("Status", "Status"),
                                 New UI.GridViewTextBoxColumn("ReplyTime", "ReplyTime") With {.HeaderText = common.Translations.GetText("ReplyTime", -1)})
        ' The script grid binds URL, Status and Details of each ScriptClass by name.
        LWScripts.Columns.Clear()
        LWScripts.Columns.AddRange(New UI.GridViewTextBoxColumn("URL", "URL") With {.Width = 300},
                                   New UI.GridViewTextBoxColumn("Status", "Status"),
                                   New UI.GridViewTextBoxColumn("Details", "Details") With {.Width = 250})
        RefreshProxies()
        RefreshScripts()

        ' ShowScriptsTab must be set before the form loads to have any effect.
        Tabs.SelectedPage = If(ShowScriptsTab, TabScript, TabGeneral)
        LoadingForm = False
    End Sub

    ''' <summary>
    ''' The value is clamped into the editor's range. For example, with Minimum 1 and Maximum 100,
    ''' 250 becomes 100 and 0 becomes 1.
    ''' </summary>
    Private Shared Sub SetSpin(ByVal Spin As UI.RadSpinEditor, ByVal Value As Decimal)
        Spin.Value = Math.Min(Spin.Maximum, Math.Max(Spin.Minimum, Value))
    End Sub

    ''' <summary>
    ''' The zones of the filter (checked) and those of the loaded addresses (unchecked).
    ''' </summary>
    Private Sub FillDomainZones()
        ' Every call rebuilds the tree from scratch, so it can be called again without leaving
        ' duplicate nodes.
        tvDomainEmail.CheckBoxes = True
        tvDomainEmail.Nodes.Clear()
        ' The set ignores case, so ".COM" and ".com" make one node, and the nodes come out sorted.
        Dim Zones As New SortedSet(Of String)(StringComparer.OrdinalIgnoreCase)
        ' Stored zones are added first, so when a zone from the data differs only in case, the
        ' stored spelling is kept and still shows as checked.
        If Settings1.EmailDomainFilterExtension IsNot Nothing Then Zones.UnionWith(Settings1.EmailDomainFilterExtension)
        If ValidatorData IsNot Nothing Then
            For Each itm In ValidatorData.Items
                ' The zone starts at the last dot of the address and includes the dot.
                Dim Dot As Integer = InStrRev(itm.Email & "", ".")
                If Dot > 0 AndAlso InStr(itm.Email, "@") < Dot Then Zones.Add(Mid(itm.Email, Dot).ToLower())
            Next
        End If
        For Each Z In Zones
            ' Only zones present in the stored filter start checked; zones that come only from the
            ' loaded addresses start unchecked.
            tvDomainEmail.Nodes.Add(Z, Z).Checked = Settings1.EmailDomainFilterExtension IsNot Nothing AndAlso Settings1.EmailDomainFilterExtension.Contains(Z)
        Next
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Every control is copied back into Settings1 before anything is saved.
        Settings1.NumThreads = NumThreads.Value
        Settings1.NumTry = NumTry.Value
        Settings1.Timeout = Timeout.Value
        Settings1.ScriptThreadsNum = SpinScriptThreads.Value
        Settings1.HELO = HELO.Text.Trim()
        Settings1.HELOAutoUpdate = HELOAutoUpdate.Checked
        Settings1.MAILFROM_Str = JoinLines(MAILFROM_Str.Text)
        Settings1.Email_Syntax = chkSyntax.Checked
        Settings1.Email_Fake = chkFake.Checked
        Settings1.Email_Free = chkFreeEmail.Checked
        Settings1.Email_Temporary = chkTemporary.Checked
        Settings1.Email_Mat = chkMat.Checked
        Settings1.Email_MX = chkMX.Checked
        Settings1.Email_MailBox = chkMailbox.Checked
        ' Val reads the leading number: "587abc" gives "587" and "25.7" rounds to "26", while an
        ' empty, zero or negative entry falls back to "25".
        Settings1.Email_MailBox_SMTP_Port = If(Val(txtSMTP_Port.Text) > 0, CStr(CInt(Val(txtSMTP_Port.Text))), "25")
        Settings1.Email_CatchAll = chkCatchAll.Checked
        Settings1.Email_BlackList = chkBlackList.Checked
        Settings1.Email_WebsiteExists = chkPublicWebsite.Checked
        Settings1.Email_FilterByDomainZone = chkCountryFilter.Checked
        Settings1.BlackList_Str = JoinLines(txtBlackList.Text)
        Settings1.TemporaryList_Str = JoinLines(txtTemporary.Text)
        Settings1.DomainZoneFilterMode = If(radioDomainZonemust.Checked, 1, 0)
        ' The filter is rebuilt from the checked nodes only, so unchecking a zone removes it from
        ' the stored list.
        Settings1.EmailDomainFilterExtension = New List(Of String)
        For Each N As TreeNode In tvDomainEmail.Nodes
            If N.Checked Then Settings1.EmailDomainFilterExtension.Add(N.Text)
        Next
        Settings1.ProxyEnabled = chkProxyEnabled.Checked
        SettingsListsFromText()
        ' Stops any running proxy check before the settings are saved and the window closes.
        StopCheck = True
        ' This must be set before Close, because the Closed handler runs inside Close and would
        ' otherwise restore the old settings.
        SaveSettings1 = True
        SaveSettings()
        DialogResult = DialogResult.OK
        ' Close raises Closed, which now leaves the saved settings in place.
        Close()
    End Sub

    ''' <summary>
    ''' One entry per line, stored comma-separated like the lists LoadSettings makes.
    ''' </summary>
    Private Shared Function JoinLines(ByVal Text As String) As String
        ' SplitList breaks the text into entries, and they are joined back with commas, the format
        ' Load splits on.
        Return String.Join(",", SplitList(Text))
    End Function

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Closing without setting SaveSettings1 makes the Closed handler restore the snapshot, and
        ' closing the window any other way has the same effect.
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Unless OK saved them, the settings go back to what they were when the window opened
    ''' (the proxy and script lists are edited in place).
    ''' </summary>
    Private Sub FrmSettings_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        ' A background check that is still running stops taking new proxies once the window has
        ' closed.
        StopCheck = True
        If Not SaveSettings1 AndAlso SettingsPrevious <> "" Then
            ' The XML taken in Load is read back into Settings1, undoing the edits made to its
            ' values.
            common.Module1.UniversalGetObjectFromXML(SettingsPrevious, Settings1, Log)
        End If
    End Sub

    ''' <summary>
    ''' HELO: this computer's full host name.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        ' DetectHELO supplies the value; it is only saved if OK is pressed.
        HELO.Text = DetectHELO()
    End Sub

    Private Sub RefreshProxies()
        ' Clearing the source first makes the grid rebind, since the same list object is assigned
        ' every time.
        LWProxy.DataSource = Nothing
        LWProxy.DataSource = Settings1.Proxies
        UpdateCounter()
    End Sub

    Private Sub UpdateCounter()
        ' A local reference is kept so the same list object is checked, locked and counted.
        Dim Proxies = Settings1.Proxies
        If Proxies Is Nothing Then Exit Sub
        ' Locks the same list object that the add and remove handlers lock.
        SyncLock Proxies
            ' Proxies that are neither OK nor Bad count only in the total. With 10 proxies, 6 OK,
            ' 3 Bad and 1 Unknown, the label reads "Total 10. Online 6. Offline 3."
            lblTotal.Text = String.Format(TotalFormat, Proxies.Count, Proxies.Where(Function(m) m.Status = SettingsClass.ProxyStatus.OK).Count, Proxies.Where(Function(m) m.Status = SettingsClass.ProxyStatus.Bad).Count)
        End SyncLock
    End Sub

    ''' <summary>
    ''' The background check changes proxy statuses off the UI thread, so the timer periodically
    ''' repaints the counter and the grid to show its progress.
    ''' </summary>
    Private Sub tmrUpdateCounter_Tick(sender As Object, e As EventArgs) Handles tmrUpdateCounter.Tick
        UpdateCounter()
        LWProxy.Invalidate()
    End Sub

    Private Sub LWProxy_CellFormatting(sender As Object, e As UI.CellFormattingEventArgs) Handles LWProxy.CellFormatting
        ' Rows without a bound ProxyClass are left as they are.
        Dim P = TryCast(e.CellElement.RowInfo?.DataBoundItem, SettingsClass.ProxyClass)
        If P Is Nothing Then Exit Sub
        ' Column 0 shows a checked (U+2611) or empty (U+2610) ballot box, drawn from IsActive.
        If e.CellElement.ColumnIndex = 0 Then e.CellElement.Text = If(P.IsActive, ChrW(&H2611), ChrW(&H2610))
        Select Case P.Status
            Case SettingsClass.ProxyStatus.OK
                e.CellElement.ForeColor = Color.Green
            Case SettingsClass.ProxyStatus.Bad
                e.CellElement.ForeColor = Color.Red
            Case Else
                ' The colour is reset for other statuses so it does not carry over from another
                ' row drawn in the same cell.
                e.CellElement.ForeColor = Color.Empty
        End Select
    End Sub

    ''' <summary>
    ''' A click in the check column ticks or unticks the proxy.
    ''' </summary>
    Private Sub LWProxy_Click(sender As Object, e As EventArgs) Handles LWProxy.Click
        Dim Row = LWProxy.CurrentRow
        ' Only clicks that land on a cell of the check column toggle a proxy.
        If Row Is Nothing OrElse LWProxy.CurrentCell Is Nothing OrElse LWProxy.CurrentCell.ColumnIndex <> 0 Then Exit Sub
        Dim P = TryCast(Row.DataBoundItem, SettingsClass.ProxyClass)
        If P Is Nothing Then Exit Sub
        P.IsActive = Not P.IsActive
        ' Repaints the row so the ballot box reflects the new IsActive.
        Row.InvalidateRow()
    End Sub

    Private Sub btn_Add_Proxy_Single_Click(sender As Object, e As EventArgs) Handles btn_Add_Proxy_Single.Click
        ' The new proxy starts as Socks5 with Unknown status, and the dialog fills in the rest.
        Dim P As New SettingsClass.ProxyClass With {.Type = SettingsClass.ProxyType.Socks5, .Status = SettingsClass.ProxyStatus.Unknown}
        Using F As New ProxyCredentialsForm(P)
            ' Cancelling, or leaving the address empty, discards the proxy; Exit Sub inside Using
            ' still disposes the dialog.
            If F.ShowDialog(Me) <> DialogResult.OK OrElse P.Address = "" Then Exit Sub
        End Using
        ' Adding happens under the list lock so it cannot interleave with UpdateCounter or a check
        ' snapshot.
        SyncLock Settings1.Proxies
            Settings1.Proxies.Add(P)
        End SyncLock
        RefreshProxies()
    End Sub

    Private Sub btn_Add_Proxy_List_Click(sender As Object, e As EventArgs) Handles btn_Add_Proxy_List.Click
        Using F As New ProxySettingsForm
            If F.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            SyncLock Settings1.Proxies
                ' F.Proxies is read before the dialog is disposed at End Using.
                Settings1.Proxies.AddRange(F.Proxies)
            End SyncLock
        End Using
        RefreshProxies()
    End Sub

    Private Sub btn_Remove_Selected_Click(sender As Object, e As EventArgs) Handles btn_Remove_Selected.Click
        ' The bound objects are collected first, because rebinding afterwards would change the
        ' grid's selection.
        Dim Selected = LWProxy.SelectedRows.Select(Function(r) r.DataBoundItem).ToList()
        SyncLock Settings1.Proxies
            ' Contains compares the collected items with each proxy in the list.
            Settings1.Proxies.RemoveAll(Function(m) Selected.Contains(m))
        End SyncLock
        RefreshProxies()
    End Sub

    Private Sub btn_Remove_Checked_Click(sender As Object, e As EventArgs) Handles btn_Remove_Checked.Click
        SyncLock Settings1.Proxies
            ' Removes every ticked proxy.
            Settings1.Proxies.RemoveAll(Function(m) m.IsActive)
        End SyncLock
        RefreshProxies()
    End Sub

    Private Sub btn_Check_All_Click(sender As Object, e As EventArgs) Handles btn_Check_All.Click
        ' Ticks every proxy.
        TickProxies(Function(m) True)
    End Sub

    Private Sub btn_Check_Ok_Click(sender As Object, e As EventArgs) Handles btn_Check_Ok.Click
        ' The predicate sets IsActive on every proxy, so this ticks the OK proxies and unticks all
        ' others.
        TickProxies(Function(m) m.Status = SettingsClass.ProxyStatus.OK)
    End Sub

    Private Sub btn_Check_Bad_Click(sender As Object, e As EventArgs) Handles btn_Check_Bad.Click
        TickProxies(Function(m) m.Status = SettingsClass.ProxyStatus.Bad)
    End Sub

    ''' <summary>
    ''' Assigns each proxy's IsActive from the predicate, then repaints the grid.
    ''' </summary>
    Private Sub TickProxies(ByVal Tick As Func(Of SettingsClass.ProxyClass, Boolean))
        For Each P In Settings1.Proxies
            P.IsActive = Tick(P)
        Next
        LWProxy.Invalidate()
    End Sub

    ''' <summary>
    ''' Tries the ticked proxies (all, when none is ticked) in the background, NumThreads at a time.
    ''' </summary>
    Private Sub btnCheck_Click(sender As Object, e As EventArgs) Handles btnCheck.Click
        Dim ToCheck As List(Of SettingsClass.ProxyClass)
        SyncLock Settings1.Proxies
            ' The proxies to check are copied under the lock, so later adds and removes do not
            ' change what the workers iterate over.
            ToCheck = Settings1.Proxies.Where(Function(m) m.IsActive).ToList()
            ' With nothing ticked, every proxy is checked.
            If ToCheck.Count = 0 Then ToCheck = Settings1.Proxies.ToList()
        End SyncLock
        If ToCheck.Count = 0 Then Exit Sub
        ' Clears any earlier stop request, so a new check can run after Stop or after a previous
        ' run.
        StopCheck = False
        btnCheck.Enabled = False
        btnCheckStop.Enabled = True
        ' The port comes from the text box as currently typed, using the same rule as OK; an
        ' invalid entry means 25.
        Dim Port As Integer = If(Val(txtSMTP_Port.Text) > 0, CInt(Val(txtSMTP_Port.Text)), 25)
        ' Uses the saved thread count, not the spin box. A value of 0 or less still allows one
        ' worker.
        Dim Options As New ParallelOptions With {.MaxDegreeOfParallelism = Math.Max(1, Settings1.NumThreads)}
        ' The timeout is stored in seconds; 0 means 30 s, which is 30000 ms.
        Dim TimeoutMs As Integer = If(Settings1.Timeout > 0, Settings1.Timeout, 30) * 1000
        ' The whole check runs on a pool thread, so the window stays responsive while
        ' Parallel.ForEach waits for the workers.
        Task.Run(Sub()
                     Parallel.ForEach(ToCheck, Options, Sub(P, State)
                                                            If StopCheck Then
                                                                ' State.Stop prevents new iterations from starting;
                                                                ' iterations already running are not interrupted.
                                                                State.Stop()
                                                                Exit Sub
                                                            End If
                                                            Dim Watch = Stopwatch.StartNew()
                                                            Dim OK As Boolean = CheckProxy(P, Port, TimeoutMs)
                                                            ' ReplyTime holds the elapsed milliseconds as text
                                                            ' for a working proxy and is empty for a failed one.
                                                            P.ReplyTime = If(OK, CStr(Watch.ElapsedMilliseconds), "")
                                                            P.Status = If(OK, SettingsClass.ProxyStatus.OK, SettingsClass.ProxyStatus.Bad)
                                                        End Sub)
                     ' Updating the UI is marshalled back to the window's thread, and is skipped
                     ' when the window no longer exists.
                     If IsHandleCreated AndAlso Not IsDisposed Then BeginInvoke(Sub()
                                                                                   btnCheck.Enabled = True
                                                                                   btnCheckStop.Enabled = False
                                                                                   UpdateCounter()
                                                                                   LWProxy.Invalidate()
                                                                               End Sub)
                 End Sub)
    End Sub

    Private Sub btnCheckStop_Click(sender As Object, e As EventArgs) Handles btnCheckStop.Click
        ' The request is seen by each worker before it starts its next proxy.
        StopCheck = True
    End Sub

    Private Sub RefreshScripts()
        ' The grid is cleared and rebound, as for proxies, so edits made to the same list show up.
        LWScripts.DataSource = Nothing
        LWScripts.DataSource = Settings1.Scripts
    End Sub

    Private Function SelectedScript() As SettingsClass.ScriptClass
        ' Returns the item of the first selected row, or Nothing when no row is selected.
        Return LWScripts.SelectedRows.Select(Function(r) TryCast(r.DataBoundItem, SettingsClass.ScriptClass)).FirstOrDefault()
    End Function

    Private Sub btnAddScript_Click(sender As Object, e As EventArgs) Handles btnAddScript.Click
        ' The new script's code defaults to this computer's ID.
        EditScript(New SettingsClass.ScriptClass With {.ID = Settings1.ComputerID, .Status = SettingsClass.ScriptStatus.Unknown}, True)
    End Sub

    Private Sub btnChangeScript_Click(sender As Object, e As EventArgs) Handles btnChangeScript.Click
        Dim Script = SelectedScript()
        If Script IsNot Nothing Then EditScript(Script, False)
    End Sub

    ''' <summary>
    ''' CodeEntryForm: the script's URL and code. A new or changed script is tested at once.
    ''' </summary>
    Private Sub EditScript(ByVal Script As SettingsClass.ScriptClass, ByVal IsNew As Boolean)
        Using F As New CodeEntryForm
            F.txtURL.Text = Script.URL
            F.txtCode.Text = Script.ID
            ' The URL and code are written back only after OK with a non-blank URL, so cancelling
            ' leaves an existing script untouched and a new one is not added.
            If F.ShowDialog(Me) <> DialogResult.OK OrElse F.txtURL.Text.Trim() = "" Then Exit Sub
            Script.URL = F.txtURL.Text.Trim()
            Script.ID = F.txtCode.Text.Trim()
        End Using
        ' A new script joins the list only at this point, after the dialog was confirmed.
        If IsNew Then Settings1.Scripts.Add(Script)
        ' TestScript runs on the calling thread, so the window waits for the script's reply or the
        ' timeout.
        TestScript(Script)
        RefreshScripts()
    End Sub

    Private Sub btnRemoveScript_Click(sender As Object, e As EventArgs) Handles btnRemoveScript.Click
        Dim Script = SelectedScript()
        If Script Is Nothing Then Exit Sub
        Settings1.Scripts.Remove(Script)
        RefreshScripts()
    End Sub

    Private Sub btnTestScript_Click(sender As Object, e As EventArgs) Handles btnTestScript.Click
        ' Each script is tested in turn on this thread; TestScript catches its own errors, so the
        ' cursor is always restored.
        Cursor = Cursors.WaitCursor
        For Each Script In Settings1.Scripts
            TestScript(Script)
        Next
        Cursor = Cursors.Default
        RefreshScripts()
    End Sub

    ''' <summary>
    ''' Sends the script the check request (VerifierScriptCheckRequestClass, Base64 JSON) and reads
    ''' its reply into the script's status and details.
    ''' </summary>
    Friend Sub TestScript(ByVal Script As SettingsClass.ScriptClass)
        Try
            ' Lang is the index of the loaded language, sent as text.
            Dim Request As New VerifierScriptCheckRequestClass With {.ID = Script.ID, .Lang = CStr(common.Translations.LoadedLanguageIdx)}
            ' The request is JSON, encoded to UTF-8 bytes and then Base64.
            Dim Param As String = Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(Newtonsoft.Json.JsonConvert.SerializeObject(Request)))
            ' Base64 can contain "+", "/" and "=", which are escaped so the parameter survives in
            ' the query string.
            Dim Web = CType(Net.WebRequest.Create(Script.URL & "?AllParams=" & Uri.EscapeDataString(Param)), Net.HttpWebRequest)
            ' Same timeout rule as the proxy check: seconds from the settings, with 30 when the
            ' setting is 0 or less.
            Web.Timeout = If(Settings1.Timeout > 0, Settings1.Timeout, 30) * 1000
            Dim Answer As String
            Using R = Web.GetResponse(), SR As New IO.StreamReader(R.GetResponseStream())
                Answer = SR.ReadToEnd()
            End Using
            ' The reply must be Base64 of JSON in the same shape; Trim drops surrounding
            ' whitespace such as a trailing newline before decoding.
            Dim Reply = Newtonsoft.Json.JsonConvert.DeserializeObject(Of VerifierScriptCheckReplyClass)(System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(Answer.Trim())))
            ' Success needs both Status "OK" and an empty Error; appending "" treats a missing
            ' Error as empty.
            If Reply.Status = "OK" AndAlso Reply.Error & "" = "" Then
                Script.Status = SettingsClass.ScriptStatus.OK
                Script.Details = "Version " & Reply.Version & ", FCrDNS " & Reply.FCrDNS
            Else
                Script.Status = SettingsClass.ScriptStatus.Failed
                Script.Details = Reply.Error & " " & Reply.Status
            End If
        Catch ex As Exception
            Script.Status = SettingsClass.ScriptStatus.Failed
            Script.Details = ex.Message
        End Try
    End Sub

    Private Sub btnGetScript2_Click(sender As Object, e As EventArgs) Handles btnGetScript2.Click
        ' The dialog suggests verifier_script.php and shows only .php files.
        Using D As New SaveFileDialog With {.FileName = "verifier_script.php", .Filter = "PHP|*.php"}
            If D.ShowDialog(Me) = DialogResult.OK Then SaveScript(D.FileName)
        End Using
    End Sub

    ''' <summary>
    ''' Writes the verification script (the resource verifier_script.php) to a file.
    ''' </summary>
    Friend Sub SaveScript(ByVal FileName As String)
        ' WriteAllText replaces an existing file at that path.
        IO.File.WriteAllText(FileName, My.Resources.verifier_script_php)
    End Sub

    Private Sub LinkScriptGetHelp_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkScriptGetHelp.LinkClicked
        ' Opens the manual page chosen by common.Module1.ManualPageEnum.
        common.Module1.GoManual(common.Module1.ManualPageEnum.nastrojka_skriptov)
    End Sub

End Class
