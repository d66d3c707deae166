Partial Class FrmMain
    Inherits Telerik.WinControls.UI.RadForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim TableViewDefinition1 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.MainTab = New Telerik.WinControls.UI.RadPageView()
        Me.pageCreateEmail = New Telerik.WinControls.UI.RadPageViewPage()
        Me.RadPanel3 = New Telerik.WinControls.UI.RadPanel()
        Me.RadSplitContainer1 = New Telerik.WinControls.UI.RadSplitContainer()
        Me.SplitPanel1 = New Telerik.WinControls.UI.SplitPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnAddEnclosure = New Telerik.WinControls.UI.RadButton()
        Me.LWEnclosures = New Telerik.WinControls.UI.RadGridView()
        Me.cmbMessageList = New Telerik.WinControls.UI.RadDropDownList()
        Me.TableLayoutPanel25 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkReturnReceipt = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkImportant = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkDisablePlainText = New Telerik.WinControls.UI.RadCheckBox()
        Me.cmbCharset = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtSubject = New Telerik.WinControls.UI.RadTextBox()
        Me.btnSubjectVariables = New Telerik.WinControls.UI.RadDropDownButton()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.SplitPanel2 = New Telerik.WinControls.UI.SplitPanel()
        Me.HTMLEdit = New Zoople.HTMLEditControl()
        Me.SplitPanel3 = New Telerik.WinControls.UI.SplitPanel()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnTextFromHTML = New Telerik.WinControls.UI.RadButton()
        Me.chkPlainTextOnly = New Telerik.WinControls.UI.RadCheckBox()
        Me.txtPlainText = New Telerik.WinControls.UI.RadTextBox()
        Me.Toolbar1 = New Telerik.WinControls.UI.RadCommandBar()
        Me.CommandBarRowElement1 = New Telerik.WinControls.UI.CommandBarRowElement()
        Me.CommandBarStripElement1 = New Telerik.WinControls.UI.CommandBarStripElement()
        Me.CommandBarLabel1 = New Telerik.WinControls.UI.CommandBarLabel()
        Me.CommandBarHostItem1 = New Telerik.WinControls.UI.CommandBarHostItem()
        Me.CommandBarSeparator1 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.btnNewEmail2 = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnSaveEmail2 = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnEditEmail2 = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnRemoveEmail2 = New Telerik.WinControls.UI.CommandBarButton()
        Me.CommandBarSeparator5 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.btnMessagePreview4 = New Telerik.WinControls.UI.CommandBarDropDownButton()
        Me.PreviewInBrowser = New Telerik.WinControls.UI.RadMenuItem()
        Me.PreviewInOutlook = New Telerik.WinControls.UI.RadMenuItem()
        Me.PreviewInBrowser2 = New Telerik.WinControls.UI.RadMenuItem()
        Me.PreviewInOutlook2 = New Telerik.WinControls.UI.RadMenuItem()
        Me.btnSpamCheck3 = New Telerik.WinControls.UI.CommandBarDropDownButton()
        Me.btnSpamAssassinCheck = New Telerik.WinControls.UI.RadMenuItem()
        Me.btnMailTesterCheck = New Telerik.WinControls.UI.RadMenuItem()
        Me.CommandBarSeparator2 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.btnImportEmail2 = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnExportEmail2 = New Telerik.WinControls.UI.CommandBarButton()
        Me.CommandBarSeparator9 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.btnHelp0 = New Telerik.WinControls.UI.CommandBarButton()
        Me.CommandBarRowElement8 = New Telerik.WinControls.UI.CommandBarRowElement()
        Me.CommandBarStripElement8 = New Telerik.WinControls.UI.CommandBarStripElement()
        Me.CommandBarDropDownButton2 = New Telerik.WinControls.UI.CommandBarDropDownButton()
        Me.CommandBarDropDownButton3 = New Telerik.WinControls.UI.CommandBarDropDownButton()
        Me.CommandBarSeparator6 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.CommandBarButton1 = New Telerik.WinControls.UI.CommandBarButton()
        Me.CommandBarButton2 = New Telerik.WinControls.UI.CommandBarButton()
        Me.pageEmailList = New Telerik.WinControls.UI.RadPageViewPage()
        Me.RadPanel2 = New Telerik.WinControls.UI.RadPanel()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.Toolbar3 = New Telerik.WinControls.UI.RadCommandBar()
        Me.CommandBarRowElement4 = New Telerik.WinControls.UI.CommandBarRowElement()
        Me.CommandBarStripElement4 = New Telerik.WinControls.UI.CommandBarStripElement()
        Me.btnListItemAdd3 = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnListItemRemove3 = New Telerik.WinControls.UI.CommandBarButton()
        Me.CommandBarSeparator10 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.btnEmailListImport3 = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnEmailListExport3 = New Telerik.WinControls.UI.CommandBarButton()
        Me.CommandBarSeparator11 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.btnEmailListHistory3 = New Telerik.WinControls.UI.CommandBarButton()
        Me.CommandBarSeparator12 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.btnSearch3 = New Telerik.WinControls.UI.CommandBarButton()
        Me.CommandBarSeparator7 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.btnEmailListSync = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnEmailListUnsubscribed = New Telerik.WinControls.UI.CommandBarButton()
        Me.CommandBarSeparator8 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.btnProcessBounces = New Telerik.WinControls.UI.CommandBarButton()
        Me.CommandBarRowElement5 = New Telerik.WinControls.UI.CommandBarRowElement()
        Me.CommandBarStripElement5 = New Telerik.WinControls.UI.CommandBarStripElement()
        Me.btnListItemSelectAll3 = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnCopyContacts3 = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnMoveContacts23 = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnMoveContacts33 = New Telerik.WinControls.UI.CommandBarButton()
        Me.CommandBarSeparator13 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.btnSubscribeSelected3 = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnUNSubscribeSelected3 = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnCheckSelected3 = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnUnCheckSelected3 = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnBlackList3 = New Telerik.WinControls.UI.CommandBarButton()
        Me.LWList = New Telerik.WinControls.UI.RadGridView()
        Me.cmbList2 = New Telerik.WinControls.UI.RadDropDownList()
        Me.Toolbar2 = New Telerik.WinControls.UI.RadCommandBar()
        Me.CommandBarRowElement2 = New Telerik.WinControls.UI.CommandBarRowElement()
        Me.CommandBarStripElement2 = New Telerik.WinControls.UI.CommandBarStripElement()
        Me.CommandBarLabel2 = New Telerik.WinControls.UI.CommandBarLabel()
        Me.CommandBarHostItem2 = New Telerik.WinControls.UI.CommandBarHostItem()
        Me.CommandBarSeparator3 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.btnListNew2 = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnListRename2 = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnListRemove2 = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnListStats2 = New Telerik.WinControls.UI.CommandBarButton()
        Me.CommandBarSeparator14 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.btnHelp1 = New Telerik.WinControls.UI.CommandBarButton()
        Me.pageSettings = New Telerik.WinControls.UI.RadPageViewPage()
        Me.RadPanel1 = New Telerik.WinControls.UI.RadPanel()
        Me.TableLayoutPanel15 = New System.Windows.Forms.TableLayoutPanel()
        Me.grpSMTP = New Telerik.WinControls.UI.RadGroupBox()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtSMTPPort = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel()
        Me.txtSMTPServer = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        Me.btnSendTestEmail = New Telerik.WinControls.UI.RadButton()
        Me.TableLayoutPanel26 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtSMTPPassword = New Telerik.WinControls.UI.RadTextBox()
        Me.txtSMTPLogin = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel8 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel9 = New Telerik.WinControls.UI.RadLabel()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkTLS = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkSSL = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkSMTPWithoutAuth = New Telerik.WinControls.UI.RadCheckBox()
        Me.btnChooseSMTP = New Telerik.WinControls.UI.RadDropDownButton()
        Me.grpOtherSettings = New Telerik.WinControls.UI.RadGroupBox()
        Me.TabsSettings = New Telerik.WinControls.UI.RadPageView()
        Me.TabSettings1 = New Telerik.WinControls.UI.RadPageViewPage()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnAddHeader = New Telerik.WinControls.UI.RadButton()
        Me.btnRemoveHeader = New Telerik.WinControls.UI.RadButton()
        Me.LWHeaders = New Telerik.WinControls.UI.RadGridView()
        Me.cmbSMTPServers2 = New Telerik.WinControls.UI.RadDropDownList()
        Me.chkListHeaders = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkPrecedenceBulk = New Telerik.WinControls.UI.RadCheckBox()
        Me.grpEmails = New Telerik.WinControls.UI.RadGroupBox()
        Me.TableLayoutPanel28 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadGroupBox3 = New Telerik.WinControls.UI.RadGroupBox()
        Me.TableLayoutPanel32 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel33 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel38 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtBounceEmail = New Telerik.WinControls.UI.RadTextBox()
        Me.btnProcessBounces2 = New Telerik.WinControls.UI.RadButton()
        Me.RadLabel15 = New Telerik.WinControls.UI.RadLabel()
        Me.chkBounceManual = New Telerik.WinControls.UI.RadRadioButton()
        Me.chkBounceAutomatic = New Telerik.WinControls.UI.RadRadioButton()
        Me.TableLayoutPanel20 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadLabel16 = New Telerik.WinControls.UI.RadLabel()
        Me.txtReplyEmail = New Telerik.WinControls.UI.RadTextBox()
        Me.txtSenderEmail = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel18 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel17 = New Telerik.WinControls.UI.RadLabel()
        Me.txtSenderName = New Telerik.WinControls.UI.RadTextBox()
        Me.grpSendMode = New Telerik.WinControls.UI.RadGroupBox()
        Me.TableLayoutPanel17 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel27 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel19 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadLabel19 = New Telerik.WinControls.UI.RadLabel()
        Me.txtPauseBetweenEmails = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel20 = New Telerik.WinControls.UI.RadLabel()
        Me.txtConnectionsNum = New Telerik.WinControls.UI.RadSpinEditor()
        Me.lblSMTPPrognoz = New Telerik.WinControls.UI.RadLabel()
        Me.TableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtSMTPSeconds = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel13 = New Telerik.WinControls.UI.RadLabel()
        Me.txtSMTPMinutes = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel12 = New Telerik.WinControls.UI.RadLabel()
        Me.txtSMTPHours = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel11 = New Telerik.WinControls.UI.RadLabel()
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmbSendMode = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel10 = New Telerik.WinControls.UI.RadLabel()
        Me.Toolbar4 = New Telerik.WinControls.UI.RadCommandBar()
        Me.CommandBarRowElement3 = New Telerik.WinControls.UI.CommandBarRowElement()
        Me.CommandBarStripElement3 = New Telerik.WinControls.UI.CommandBarStripElement()
        Me.CommandBarLabel3 = New Telerik.WinControls.UI.CommandBarLabel()
        Me.CommandBarHostItem3 = New Telerik.WinControls.UI.CommandBarHostItem()
        Me.CommandBarSeparator4 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.btnNewSMTPServer2 = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnSMTPSave2 = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnRenameSMTPServer2 = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnSMTPRemove2 = New Telerik.WinControls.UI.CommandBarButton()
        Me.CommandBarSeparator15 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.btnSMTPStats = New Telerik.WinControls.UI.CommandBarButton()
        Me.CommandBarSeparator16 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.btnHelp2 = New Telerik.WinControls.UI.CommandBarButton()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.startMailing = New Telerik.WinControls.UI.RadPageViewPage()
        Me.RadSplitContainer2 = New Telerik.WinControls.UI.RadSplitContainer()
        Me.SplitPanel4 = New Telerik.WinControls.UI.SplitPanel()
        Me.TableLayoutPanel23 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadGroupBox2 = New Telerik.WinControls.UI.RadGroupBox()
        Me.TableLayoutPanel31 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel24 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSchedule = New Telerik.WinControls.UI.RadButton()
        Me.btnHelp3 = New Telerik.WinControls.UI.RadButton()
        Me.btnSendTestEmail2 = New Telerik.WinControls.UI.RadButton()
        Me.btnStartSending = New Telerik.WinControls.UI.RadButton()
        Me.TableLayoutPanel21 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadLabel29 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel14 = New Telerik.WinControls.UI.RadLabel()
        Me.cmbSendingSettingsChecked = New Telerik.WinControls.UI.RadCheckedDropDownList()
        Me.cmbSendingSettings = New Telerik.WinControls.UI.RadDropDownList()
        Me.cmbSendingMessage = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel26 = New Telerik.WinControls.UI.RadLabel()
        Me.lblEmailListInfo = New Telerik.WinControls.UI.RadLabel()
        Me.lblEmailSize = New Telerik.WinControls.UI.RadLabel()
        Me.cmbSendingEmailList = New Telerik.WinControls.UI.RadDropDownList()
        Me.lblEnclosures = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel23 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel27 = New Telerik.WinControls.UI.RadLabel()
        Me.lblSendingFrom = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel21 = New Telerik.WinControls.UI.RadLabel()
        Me.chkBatchMode = New Telerik.WinControls.UI.RadCheckBox()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.chkOnlyNewSubscribers = New Telerik.WinControls.UI.RadCheckBox()
        Me.SplitPanel5 = New Telerik.WinControls.UI.SplitPanel()
        Me.WB1 = New CefSharp.WinForms.ChromiumWebBrowser()
        Me.pageScheduler = New Telerik.WinControls.UI.RadPageViewPage()
        Me.TableLayoutPanel22 = New System.Windows.Forms.TableLayoutPanel()
        Me.LWScheduler = New Telerik.WinControls.UI.RadGridView()
        Me.Toolbar6 = New Telerik.WinControls.UI.RadCommandBar()
        Me.CommandBarRowElement7 = New Telerik.WinControls.UI.CommandBarRowElement()
        Me.CommandBarStripElement7 = New Telerik.WinControls.UI.CommandBarStripElement()
        Me.btnScheduleRefresh = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnEditSchedule = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnRemoveSchedule = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnHelp4 = New Telerik.WinControls.UI.CommandBarButton()
        Me.pageReports = New Telerik.WinControls.UI.RadPageViewPage()
        Me.TableLayoutPanel18 = New System.Windows.Forms.TableLayoutPanel()
        Me.LWReports = New Telerik.WinControls.UI.RadGridView()
        Me.Toolbar5 = New Telerik.WinControls.UI.RadCommandBar()
        Me.CommandBarRowElement6 = New Telerik.WinControls.UI.CommandBarRowElement()
        Me.CommandBarStripElement6 = New Telerik.WinControls.UI.CommandBarStripElement()
        Me.btnReportsRefresh = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnRemoveReport = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnSaveReport = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnSyncUnsubscribes = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnProcessBouncesReport = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnHelp5 = New Telerik.WinControls.UI.CommandBarButton()
        Me.pageProgramSettings = New Telerik.WinControls.UI.RadPageViewPage()
        Me.TableLayoutPanel34 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel40 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadLabel33 = New Telerik.WinControls.UI.RadLabel()
        Me.txtSyncBounces = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel31 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel25 = New Telerik.WinControls.UI.RadLabel()
        Me.txtSyncUnsubscribeRequests = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel32 = New Telerik.WinControls.UI.RadLabel()
        Me.btnChangeLanguage = New Telerik.WinControls.UI.RadDropDownButton()
        Me.RadMenuItem1 = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadGroupBox4 = New Telerik.WinControls.UI.RadGroupBox()
        Me.TableLayoutPanel35 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel36 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadLabel22 = New Telerik.WinControls.UI.RadLabel()
        Me.lblLic = New Telerik.WinControls.UI.RadLabel()
        Me.lblAccount = New Telerik.WinControls.UI.RadLabel()
        Me.TableLayoutPanel37 = New System.Windows.Forms.TableLayoutPanel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.RadLabel28 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel30 = New Telerik.WinControls.UI.RadLabel()
        Me.chkMinimizeToTray = New Telerik.WinControls.UI.RadCheckBox()
        Me.TableLayoutPanel39 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadLabel24 = New Telerik.WinControls.UI.RadLabel()
        Me.txtQuery = New Telerik.WinControls.UI.RadTextBox()
        Me.btnExecQuery = New Telerik.WinControls.UI.RadButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tmrScheduler = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.CommandBarDropDownButton1 = New Telerik.WinControls.UI.CommandBarDropDownButton()
        Me.menuLWList = New Telerik.WinControls.UI.RadContextMenu(Me.components)
        Me.menuListAdd = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem2 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.menuListCopy = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem1 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.menuListSubscribe = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuListUNsubscribe = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuListActivate = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuListDeactivate = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuClearHistory = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem3 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.menuListRemove = New Telerik.WinControls.UI.RadMenuItem()
        CType(Me.MainTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTab.SuspendLayout()
        Me.pageCreateEmail.SuspendLayout()
        CType(Me.RadPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadPanel3.SuspendLayout()
        CType(Me.RadSplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadSplitContainer1.SuspendLayout()
        CType(Me.SplitPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitPanel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.btnAddEnclosure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LWEnclosures, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LWEnclosures.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LWEnclosures.SuspendLayout()
        CType(Me.cmbMessageList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel25.SuspendLayout()
        CType(Me.chkReturnReceipt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImportant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDisablePlainText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbCharset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.txtSubject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSubjectVariables, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitPanel2.SuspendLayout()
        CType(Me.SplitPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitPanel3.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        CType(Me.btnTextFromHTML, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPlainTextOnly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPlainText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Toolbar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pageEmailList.SuspendLayout()
        CType(Me.RadPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadPanel2.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        CType(Me.Toolbar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LWList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LWList.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LWList.SuspendLayout()
        CType(Me.cmbList2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Toolbar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pageSettings.SuspendLayout()
        CType(Me.RadPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadPanel1.SuspendLayout()
        Me.TableLayoutPanel15.SuspendLayout()
        CType(Me.grpSMTP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSMTP.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.txtSMTPPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSMTPServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSendTestEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel26.SuspendLayout()
        CType(Me.txtSMTPPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSMTPLogin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel10.SuspendLayout()
        CType(Me.chkTLS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSSL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSMTPWithoutAuth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnChooseSMTP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpOtherSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpOtherSettings.SuspendLayout()
        CType(Me.TabsSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabsSettings.SuspendLayout()
        Me.TabSettings1.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        CType(Me.btnAddHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnRemoveHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LWHeaders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LWHeaders.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LWHeaders.SuspendLayout()
        CType(Me.cmbSMTPServers2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkListHeaders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrecedenceBulk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpEmails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpEmails.SuspendLayout()
        Me.TableLayoutPanel28.SuspendLayout()
        CType(Me.RadGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox3.SuspendLayout()
        Me.TableLayoutPanel32.SuspendLayout()
        Me.TableLayoutPanel33.SuspendLayout()
        Me.TableLayoutPanel38.SuspendLayout()
        CType(Me.txtBounceEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnProcessBounces2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBounceManual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBounceAutomatic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel20.SuspendLayout()
        CType(Me.RadLabel16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReplyEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSenderEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSenderName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSendMode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSendMode.SuspendLayout()
        Me.TableLayoutPanel17.SuspendLayout()
        Me.TableLayoutPanel27.SuspendLayout()
        Me.TableLayoutPanel19.SuspendLayout()
        CType(Me.RadLabel19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPauseBetweenEmails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConnectionsNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSMTPPrognoz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel16.SuspendLayout()
        CType(Me.txtSMTPSeconds, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSMTPMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSMTPHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel14.SuspendLayout()
        CType(Me.cmbSendMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Toolbar4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.startMailing.SuspendLayout()
        CType(Me.RadSplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadSplitContainer2.SuspendLayout()
        CType(Me.SplitPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitPanel4.SuspendLayout()
        Me.TableLayoutPanel23.SuspendLayout()
        CType(Me.RadGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox2.SuspendLayout()
        Me.TableLayoutPanel31.SuspendLayout()
        Me.TableLayoutPanel24.SuspendLayout()
        CType(Me.btnSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnHelp3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSendTestEmail2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnStartSending, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel21.SuspendLayout()
        CType(Me.RadLabel29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSendingSettingsChecked, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSendingSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSendingMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEmailListInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEmailSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSendingEmailList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEnclosures, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSendingFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBatchMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOnlyNewSubscribers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitPanel5.SuspendLayout()
        Me.pageScheduler.SuspendLayout()
        Me.TableLayoutPanel22.SuspendLayout()
        CType(Me.LWScheduler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LWScheduler.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Toolbar6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pageReports.SuspendLayout()
        Me.TableLayoutPanel18.SuspendLayout()
        CType(Me.LWReports, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LWReports.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Toolbar5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pageProgramSettings.SuspendLayout()
        Me.TableLayoutPanel34.SuspendLayout()
        Me.TableLayoutPanel40.SuspendLayout()
        CType(Me.RadLabel33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSyncBounces, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSyncUnsubscribeRequests, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnChangeLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox4.SuspendLayout()
        Me.TableLayoutPanel35.SuspendLayout()
        Me.TableLayoutPanel36.SuspendLayout()
        CType(Me.RadLabel22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel37.SuspendLayout()
        CType(Me.RadLabel28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMinimizeToTray, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel39.SuspendLayout()
        CType(Me.RadLabel24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQuery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnExecQuery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainTab
        '
        Me.MainTab.CausesValidation = False
        Me.MainTab.Controls.Add(Me.pageCreateEmail)
        Me.MainTab.Controls.Add(Me.pageEmailList)
        Me.MainTab.Controls.Add(Me.pageSettings)
        Me.MainTab.Controls.Add(Me.startMailing)
        Me.MainTab.Controls.Add(Me.pageScheduler)
        Me.MainTab.Controls.Add(Me.pageReports)
        Me.MainTab.Controls.Add(Me.pageProgramSettings)
        Me.MainTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainTab.Location = New System.Drawing.Point(0, 0)
        Me.MainTab.Name = "MainTab"
        Me.MainTab.SelectedPage = Me.startMailing
        Me.MainTab.Size = New System.Drawing.Size(1240, 709)
        Me.MainTab.TabIndex = 0
        Me.MainTab.ViewMode = Telerik.WinControls.UI.PageViewMode.Backstage
        '
        'pageCreateEmail
        '
        Me.pageCreateEmail.Controls.Add(Me.RadPanel3)
        Me.pageCreateEmail.Controls.Add(Me.Toolbar1)
        Me.pageCreateEmail.ItemSize = New System.Drawing.SizeF(107.0!, 45.0!)
        Me.pageCreateEmail.Location = New System.Drawing.Point(305, 4)
        Me.pageCreateEmail.Name = "pageCreateEmail"
        Me.pageCreateEmail.Size = New System.Drawing.Size(931, 701)
        Me.pageCreateEmail.Text = "Message"
        '
        'RadPanel3
        '
        Me.RadPanel3.CausesValidation = False
        Me.RadPanel3.Controls.Add(Me.RadSplitContainer1)
        Me.RadPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadPanel3.Location = New System.Drawing.Point(0, 36)
        Me.RadPanel3.Name = "RadPanel3"
        Me.RadPanel3.Size = New System.Drawing.Size(931, 665)
        Me.RadPanel3.TabIndex = 14
        '
        'RadSplitContainer1
        '
        Me.RadSplitContainer1.CausesValidation = False
        Me.RadSplitContainer1.Controls.Add(Me.SplitPanel1)
        Me.RadSplitContainer1.Controls.Add(Me.SplitPanel2)
        Me.RadSplitContainer1.Controls.Add(Me.SplitPanel3)
        Me.RadSplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadSplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.RadSplitContainer1.Name = "RadSplitContainer1"
        Me.RadSplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RadSplitContainer1.RootElement.MinSize = New System.Drawing.Size(25, 25)
        Me.RadSplitContainer1.Size = New System.Drawing.Size(931, 665)
        Me.RadSplitContainer1.TabIndex = 1
        Me.RadSplitContainer1.TabStop = False
        '
        'SplitPanel1
        '
        Me.SplitPanel1.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitPanel1.Controls.Add(Me.TableLayoutPanel2)
        Me.SplitPanel1.Location = New System.Drawing.Point(0, 0)
        Me.SplitPanel1.Name = "SplitPanel1"
        Me.SplitPanel1.RootElement.MinSize = New System.Drawing.Size(25, 25)
        Me.SplitPanel1.Size = New System.Drawing.Size(931, 162)
        Me.SplitPanel1.SizeInfo.AutoSizeScale = New System.Drawing.SizeF(0.0!, -0.08645401!)
        Me.SplitPanel1.SizeInfo.SplitterCorrection = New System.Drawing.Size(0, -112)
        Me.SplitPanel1.TabIndex = 0
        Me.SplitPanel1.TabStop = False
        Me.SplitPanel1.Text = "SplitPanel1"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel5, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel25, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.RadLabel3, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.RadLabel2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.RadLabel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(931, 162)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel5.Controls.Add(Me.btnAddEnclosure, 1, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.LWEnclosures, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(70, 35)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(858, 92)
        Me.TableLayoutPanel5.TabIndex = 10
        '
        'btnAddEnclosure
        '
        Me.btnAddEnclosure.AutoSize = True
        Me.btnAddEnclosure.Image = My.Resources.Resources.icons8_attach_16
        Me.btnAddEnclosure.Location = New System.Drawing.Point(751, 3)
        Me.btnAddEnclosure.Name = "btnAddEnclosure"
        Me.btnAddEnclosure.Padding = New System.Windows.Forms.Padding(5)
        Me.btnAddEnclosure.Size = New System.Drawing.Size(104, 28)
        Me.btnAddEnclosure.TabIndex = 11
        Me.btnAddEnclosure.Text = "Add enclosure"
        Me.btnAddEnclosure.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'LWEnclosures
        '
        Me.LWEnclosures.Controls.Add(Me.cmbMessageList)
        Me.LWEnclosures.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LWEnclosures.Location = New System.Drawing.Point(3, 3)
        Me.LWEnclosures.MasterTemplate.ViewDefinition = TableViewDefinition1
        Me.LWEnclosures.Name = "LWEnclosures"
        Me.LWEnclosures.Size = New System.Drawing.Size(742, 112)
        Me.LWEnclosures.TabIndex = 3
        '
        'cmbMessageList
        '
        Me.cmbMessageList.AutoSize = False
        Me.cmbMessageList.DropDownAnimationEnabled = True
        Me.cmbMessageList.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.cmbMessageList.Location = New System.Drawing.Point(49, 25)
        Me.cmbMessageList.Name = "cmbMessageList"
        Me.cmbMessageList.Size = New System.Drawing.Size(145, 26)
        Me.cmbMessageList.TabIndex = 1
        '
        'TableLayoutPanel25
        '
        Me.TableLayoutPanel25.AutoSize = True
        Me.TableLayoutPanel25.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel25.ColumnCount = 4
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel25.Controls.Add(Me.chkReturnReceipt, 2, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.chkImportant, 1, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.chkDisablePlainText, 3, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.cmbCharset, 0, 0)
        Me.TableLayoutPanel25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel25.Location = New System.Drawing.Point(70, 133)
        Me.TableLayoutPanel25.Name = "TableLayoutPanel25"
        Me.TableLayoutPanel25.RowCount = 1
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel25.Size = New System.Drawing.Size(858, 26)
        Me.TableLayoutPanel25.TabIndex = 13
        '
        'chkReturnReceipt
        '
        Me.chkReturnReceipt.Location = New System.Drawing.Point(581, 3)
        Me.chkReturnReceipt.Name = "chkReturnReceipt"
        Me.chkReturnReceipt.Size = New System.Drawing.Size(120, 18)
        Me.chkReturnReceipt.TabIndex = 14
        Me.chkReturnReceipt.Text = "Delivery notification"
        '
        'chkImportant
        '
        Me.chkImportant.Location = New System.Drawing.Point(492, 3)
        Me.chkImportant.Name = "chkImportant"
        Me.chkImportant.Size = New System.Drawing.Size(83, 18)
        Me.chkImportant.TabIndex = 6
        Me.chkImportant.Text = "High priority"
        '
        'chkDisablePlainText
        '
        Me.chkDisablePlainText.Location = New System.Drawing.Point(707, 3)
        Me.chkDisablePlainText.Name = "chkDisablePlainText"
        Me.chkDisablePlainText.Size = New System.Drawing.Size(148, 18)
        Me.chkDisablePlainText.TabIndex = 3
        Me.chkDisablePlainText.Text = "Disable ""Plain-text"" mode"
        '
        'cmbCharset
        '
        Me.cmbCharset.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbCharset.DropDownAnimationEnabled = True
        Me.cmbCharset.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.cmbCharset.Location = New System.Drawing.Point(3, 3)
        Me.cmbCharset.Name = "cmbCharset"
        Me.cmbCharset.Size = New System.Drawing.Size(483, 20)
        Me.cmbCharset.TabIndex = 5
        '
        'RadLabel3
        '
        Me.RadLabel3.Location = New System.Drawing.Point(3, 133)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Size = New System.Drawing.Size(55, 18)
        Me.RadLabel3.TabIndex = 4
        Me.RadLabel3.Text = "Encoding:"
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(3, 35)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(61, 18)
        Me.RadLabel2.TabIndex = 2
        Me.RadLabel2.Text = "Enclosures:"
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(45, 18)
        Me.RadLabel1.TabIndex = 0
        Me.RadLabel1.Text = "Subject:"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel3.Controls.Add(Me.txtSubject, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnSubjectVariables, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(70, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(858, 26)
        Me.TableLayoutPanel3.TabIndex = 14
        '
        'txtSubject
        '
        Me.txtSubject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSubject.Location = New System.Drawing.Point(3, 3)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(814, 20)
        Me.txtSubject.TabIndex = 1
        '
        'btnSubjectVariables
        '
        Me.btnSubjectVariables.AutoSize = True
        Me.btnSubjectVariables.Image = My.Resources.Resources.variable
        Me.btnSubjectVariables.Location = New System.Drawing.Point(823, 3)
        Me.btnSubjectVariables.Name = "btnSubjectVariables"
        Me.btnSubjectVariables.Padding = New System.Windows.Forms.Padding(3)
        Me.btnSubjectVariables.Size = New System.Drawing.Size(32, 20)
        Me.btnSubjectVariables.TabIndex = 2
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(445, 10)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(0, 20)
        Me.TableLayoutPanel2.TabIndex = 9
        '
        'SplitPanel2
        '
        Me.SplitPanel2.CausesValidation = False
        Me.SplitPanel2.Controls.Add(Me.HTMLEdit)
        Me.SplitPanel2.Location = New System.Drawing.Point(0, 166)
        Me.SplitPanel2.Name = "SplitPanel2"
        Me.SplitPanel2.RootElement.MinSize = New System.Drawing.Size(25, 25)
        Me.SplitPanel2.Size = New System.Drawing.Size(931, 358)
        Me.SplitPanel2.SizeInfo.AutoSizeScale = New System.Drawing.SizeF(0.0!, 0.2117429!)
        Me.SplitPanel2.SizeInfo.SplitterCorrection = New System.Drawing.Size(0, 158)
        Me.SplitPanel2.TabIndex = 1
        Me.SplitPanel2.TabStop = False
        Me.SplitPanel2.Text = "SplitPanel2"
        '
        'HTMLEdit
        '
        Me.HTMLEdit.AcceptsReturn = True
        Me.HTMLEdit.AllowDragInternal = True
        Me.HTMLEdit.AvailableInlineStyles = CType(resources.GetObject("HTMLEdit.AvailableInlineStyles"), System.Collections.Generic.List(Of String))
        Me.HTMLEdit.BaseURL = Nothing
        Me.HTMLEdit.CleanMSWordHTMLOnPaste = True
        Me.HTMLEdit.CodeEditor.Enabled = True
        Me.HTMLEdit.CodeEditor.Locked = False
        Me.HTMLEdit.CodeEditor.TabWidth = 720
        Me.HTMLEdit.CodeEditor.WordWrap = False
        Me.HTMLEdit.CSSText = Nothing
        Me.HTMLEdit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HTMLEdit.DocumentHTML = Nothing
        Me.HTMLEdit.EditingDisabled = False
        Me.HTMLEdit.EnableInlineSpelling = False
        Me.HTMLEdit.FontSizesList = Nothing
        Me.HTMLEdit.FontsList = Nothing
        Me.HTMLEdit.HiddenButtons = Nothing
        Me.HTMLEdit.ImageStorageLocation = Nothing
        Me.HTMLEdit.InCodeView = False
        Me.HTMLEdit.LanguageFile = Nothing
        Me.HTMLEdit.LicenceActivationKey = Nothing
        Me.HTMLEdit.LicenceKey = Nothing
        Me.HTMLEdit.LicenceKeyInlineSpelling = Nothing
        Me.HTMLEdit.Location = New System.Drawing.Point(0, 0)
        Me.HTMLEdit.Name = "HTMLEdit"
        Me.HTMLEdit.Size = New System.Drawing.Size(931, 358)
        Me.HTMLEdit.SpellingAutoCorrectionList = CType(resources.GetObject("HTMLEdit.SpellingAutoCorrectionList"), System.Collections.Hashtable)
        Me.HTMLEdit.TabIndex = 0
        Me.HTMLEdit.ToolstripImageScalingSize = New System.Drawing.Size(16, 16)
        Me.HTMLEdit.UseParagraphAsDefault = True
        '
        'SplitPanel3
        '
        Me.SplitPanel3.Controls.Add(Me.TableLayoutPanel6)
        Me.SplitPanel3.Location = New System.Drawing.Point(0, 528)
        Me.SplitPanel3.Name = "SplitPanel3"
        Me.SplitPanel3.RootElement.MinSize = New System.Drawing.Size(25, 25)
        Me.SplitPanel3.Size = New System.Drawing.Size(931, 137)
        Me.SplitPanel3.SizeInfo.AutoSizeScale = New System.Drawing.SizeF(0.0!, -0.125289!)
        Me.SplitPanel3.SizeInfo.SplitterCorrection = New System.Drawing.Size(0, -46)
        Me.SplitPanel3.TabIndex = 2
        Me.SplitPanel3.TabStop = False
        Me.SplitPanel3.Text = "SplitPanel3"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel7, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.txtPlainText, 0, 1)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(931, 137)
        Me.TableLayoutPanel6.TabIndex = 1
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.AutoSize = True
        Me.TableLayoutPanel7.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.btnTextFromHTML, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.chkPlainTextOnly, 1, 0)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(191, 26)
        Me.TableLayoutPanel7.TabIndex = 1
        '
        'btnTextFromHTML
        '
        Me.btnTextFromHTML.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnTextFromHTML.AutoSize = True
        Me.btnTextFromHTML.Location = New System.Drawing.Point(3, 3)
        Me.btnTextFromHTML.Name = "btnTextFromHTML"
        Me.btnTextFromHTML.Padding = New System.Windows.Forms.Padding(1)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
