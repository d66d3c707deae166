Partial Class FrmSettings
    Inherits Telerik.WinControls.UI.RadForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TableViewDefinition5 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Dim TableViewDefinition6 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnHelp = New Telerik.WinControls.UI.RadButton()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.btnOK = New Telerik.WinControls.UI.RadButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Tabs = New Telerik.WinControls.UI.RadPageView()
        Me.TabGeneral = New Telerik.WinControls.UI.RadPageViewPage()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkMailbox = New Telerik.WinControls.UI.RadCheckBox()
        Me.txtSMTP_Port = New Telerik.WinControls.UI.RadTextBox()
        Me.chkCatchAll = New Telerik.WinControls.UI.RadCheckBox()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkSyntax = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkPublicWebsite = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkFake = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkMX = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkBlackList = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkFreeEmail = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkTemporary = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkMat = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkCountryFilter = New Telerik.WinControls.UI.RadCheckBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.HELO = New Telerik.WinControls.UI.RadTextBox()
        Me.HELOAutoUpdate = New Telerik.WinControls.UI.RadCheckBox()
        Me.btnRefresh = New Telerik.WinControls.UI.RadButton()
        Me.MAILFROM_Str = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.Timeout = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.NumTry = New Telerik.WinControls.UI.RadSpinEditor()
        Me.NumThreads = New Telerik.WinControls.UI.RadSpinEditor()
        Me.TabsProxy = New Telerik.WinControls.UI.RadPageViewPage()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkProxyEnabled = New Telerik.WinControls.UI.RadCheckBox()
        Me.LWProxy = New Telerik.WinControls.UI.RadGridView()
        Me.lblTotal = New Telerik.WinControls.UI.RadLabel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnAdd2 = New Telerik.WinControls.UI.RadDropDownButton()
        Me.btn_Add_Proxy_Single = New Telerik.WinControls.UI.RadMenuItem()
        Me.btn_Add_Proxy_List = New Telerik.WinControls.UI.RadMenuItem()
        Me.btnCheck = New Telerik.WinControls.UI.RadButton()
        Me.btnCheckStop = New Telerik.WinControls.UI.RadButton()
        Me.btnSelect = New Telerik.WinControls.UI.RadDropDownButton()
        Me.btn_Check_All = New Telerik.WinControls.UI.RadMenuItem()
        Me.btn_Check_Bad = New Telerik.WinControls.UI.RadMenuItem()
        Me.btn_Check_Ok = New Telerik.WinControls.UI.RadMenuItem()
        Me.btnRemove = New Telerik.WinControls.UI.RadDropDownButton()
        Me.btn_Remove_Selected = New Telerik.WinControls.UI.RadMenuItem()
        Me.btn_Remove_Checked = New Telerik.WinControls.UI.RadMenuItem()
        Me.TabBlackList = New Telerik.WinControls.UI.RadPageViewPage()
        Me.txtBlackList = New Telerik.WinControls.UI.RadTextBox()
        Me.TabTemporary = New Telerik.WinControls.UI.RadPageViewPage()
        Me.txtTemporary = New Telerik.WinControls.UI.RadTextBox()
        Me.TabScript = New Telerik.WinControls.UI.RadPageViewPage()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnGetScript = New Telerik.WinControls.UI.RadDropDownButton()
        Me.Script_25 = New Telerik.WinControls.UI.RadMenuItem()
        Me.Script_465_SSL = New Telerik.WinControls.UI.RadMenuItem()
        Me.LinkScriptGetHelp = New System.Windows.Forms.LinkLabel()
        Me.lblYourID = New Telerik.WinControls.UI.RadLabel()
        Me.btnGetScript2 = New Telerik.WinControls.UI.RadButton()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnChangeScript = New Telerik.WinControls.UI.RadButton()
        Me.btnRemoveScript = New Telerik.WinControls.UI.RadButton()
        Me.btnAddScript = New Telerik.WinControls.UI.RadButton()
        Me.btnTestScript = New Telerik.WinControls.UI.RadButton()
        Me.LWScripts = New Telerik.WinControls.UI.RadGridView()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.SpinScriptThreads = New Telerik.WinControls.UI.RadSpinEditor()
        Me.RadLabel6 = New Telerik.WinControls.UI.RadLabel()
        Me.TabCountry = New Telerik.WinControls.UI.RadPageViewPage()
        Me.TableLayoutPanel15 = New System.Windows.Forms.TableLayoutPanel()
        Me.tvDomainEmail = New Telerik.WinControls.UI.RadTreeView()
        Me.tmrUpdateCounter = New System.Windows.Forms.Timer(Me.components)
        Me.radioDomainZonemustNot = New System.Windows.Forms.RadioButton()
        Me.radioDomainZonemust = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.btnHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.Tabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tabs.SuspendLayout()
        Me.TabGeneral.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        CType(Me.chkMailbox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSMTP_Port, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCatchAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel11.SuspendLayout()
        CType(Me.chkSyntax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPublicWebsite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFake, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBlackList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFreeEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTemporary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCountryFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.HELO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HELOAutoUpdate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MAILFROM_Str, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Timeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumTry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumThreads, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabsProxy.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.chkProxyEnabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LWProxy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LWProxy.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.btnAdd2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCheckStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnRemove, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabBlackList.SuspendLayout()
        CType(Me.txtBlackList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabTemporary.SuspendLayout()
        CType(Me.txtTemporary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabScript.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        CType(Me.btnGetScript, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblYourID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnGetScript2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel8.SuspendLayout()
        CType(Me.btnChangeScript, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnRemoveScript, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAddScript, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnTestScript, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LWScripts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LWScripts.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel10.SuspendLayout()
        CType(Me.SpinScriptThreads, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCountry.SuspendLayout()
        Me.TableLayoutPanel15.SuspendLayout()
        CType(Me.tvDomainEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.AutoSize = True
        Me.TableLayoutPanel5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel5.ColumnCount = 3
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.Controls.Add(Me.btnHelp, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnCancel, 2, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnOK, 1, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 559)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(746, 34)
        Me.TableLayoutPanel5.TabIndex = 11
        '
        'btnHelp
        '
        Me.btnHelp.AutoSize = True
        Me.btnHelp.Image = My.Resources.Resources.Help_Desk_16
        Me.btnHelp.Location = New System.Drawing.Point(3, 3)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Padding = New System.Windows.Forms.Padding(5)
        Me.btnHelp.Size = New System.Drawing.Size(77, 28)
        Me.btnHelp.TabIndex = 23
        Me.btnHelp.Text = "Help"
        Me.btnHelp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnCancel
        '
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Location = New System.Drawing.Point(694, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Padding = New System.Windows.Forms.Padding(5)
        Me.btnCancel.Size = New System.Drawing.Size(49, 28)
        Me.btnCancel.TabIndex = 21
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.AutoSize = True
        Me.btnOK.Image = My.Resources.Resources.OK_16
        Me.btnOK.Location = New System.Drawing.Point(641, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Padding = New System.Windows.Forms.Padding(5)
        Me.btnOK.Size = New System.Drawing.Size(47, 28)
        Me.btnOK.TabIndex = 20
        Me.btnOK.Text = "OK"
        Me.btnOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Tabs, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel5, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(752, 596)
        Me.TableLayoutPanel1.TabIndex = 12
        '
        'Tabs
        '
        Me.Tabs.Controls.Add(Me.TabGeneral)
        Me.Tabs.Controls.Add(Me.TabsProxy)
        Me.Tabs.Controls.Add(Me.TabBlackList)
        Me.Tabs.Controls.Add(Me.TabTemporary)
        Me.Tabs.Controls.Add(Me.TabScript)
        Me.Tabs.Controls.Add(Me.TabCountry)
        Me.Tabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabs.Location = New System.Drawing.Point(3, 3)
        Me.Tabs.Name = "Tabs"
        Me.Tabs.SelectedPage = Me.TabCountry
        Me.Tabs.Size = New System.Drawing.Size(746, 550)
        Me.Tabs.TabIndex = 12
        CType(Me.Tabs.GetChildAt(0), Telerik.WinControls.UI.RadPageViewStripElement).StripButtons = CType(-1, Telerik.WinControls.UI.StripViewButtons)
        '
        'TabGeneral
        '
        Me.TabGeneral.Controls.Add(Me.TableLayoutPanel13)
        Me.TabGeneral.ItemSize = New System.Drawing.SizeF(55.0!, 28.0!)
        Me.TabGeneral.Location = New System.Drawing.Point(10, 37)
        Me.TabGeneral.Name = "TabGeneral"
        Me.TabGeneral.Size = New System.Drawing.Size(725, 502)
        Me.TabGeneral.Text = "General"
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 1
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.TableLayoutPanel14, 0, 2)
        Me.TableLayoutPanel13.Controls.Add(Me.TableLayoutPanel11, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.TableLayoutPanel4, 0, 3)
        Me.TableLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 4
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(725, 502)
        Me.TableLayoutPanel13.TabIndex = 24
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.AutoSize = True
        Me.TableLayoutPanel14.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel14.ColumnCount = 2
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.TableLayoutPanel12, 0, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.chkCatchAll, 1, 0)
        Me.TableLayoutPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(3, 139)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 1
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(719, 32)
        Me.TableLayoutPanel14.TabIndex = 1
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.AutoSize = True
        Me.TableLayoutPanel12.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel12.ColumnCount = 2
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.chkMailbox, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.txtSMTP_Port, 1, 0)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 1
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(353, 26)
        Me.TableLayoutPanel12.TabIndex = 1
        '
        'chkMailbox
        '
        Me.chkMailbox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkMailbox.Location = New System.Drawing.Point(3, 3)
        Me.chkMailbox.Name = "chkMailbox"
        Me.chkMailbox.Size = New System.Drawing.Size(120, 20)
        Me.chkMailbox.TabIndex = 18
        Me.chkMailbox.Text = "Mailbox exists, port:"
        '
        'txtSMTP_Port
        '
        Me.txtSMTP_Port.Location = New System.Drawing.Point(129, 3)
        Me.txtSMTP_Port.Name = "txtSMTP_Port"
        Me.txtSMTP_Port.Size = New System.Drawing.Size(57, 20)
        Me.txtSMTP_Port.TabIndex = 20
        '
        'chkCatchAll
        '
        Me.chkCatchAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCatchAll.Location = New System.Drawing.Point(362, 3)
        Me.chkCatchAll.Name = "chkCatchAll"
        Me.chkCatchAll.Size = New System.Drawing.Size(354, 26)
        Me.chkCatchAll.TabIndex = 19
        Me.chkCatchAll.Text = "Catch-All emails"
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.AutoSize = True
        Me.TableLayoutPanel11.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel11.ColumnCount = 2
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.chkSyntax, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.chkPublicWebsite, 1, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.chkFake, 0, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.chkMX, 1, 3)
        Me.TableLayoutPanel11.Controls.Add(Me.chkBlackList, 1, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.chkFreeEmail, 0, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.chkTemporary, 0, 3)
        Me.TableLayoutPanel11.Controls.Add(Me.chkMat, 1, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.chkCountryFilter, 0, 4)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 5
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(719, 120)
        Me.TableLayoutPanel11.TabIndex = 23
        '
        'chkSyntax
        '
        Me.chkSyntax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkSyntax.Location = New System.Drawing.Point(3, 3)
        Me.chkSyntax.Name = "chkSyntax"
        Me.chkSyntax.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.chkSyntax.Size = New System.Drawing.Size(353, 18)
        Me.chkSyntax.TabIndex = 12
        Me.chkSyntax.Text = "Email syntax"
        '
        'chkPublicWebsite
        '
        Me.chkPublicWebsite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkPublicWebsite.Location = New System.Drawing.Point(362, 27)
        Me.chkPublicWebsite.Name = "chkPublicWebsite"
        Me.chkPublicWebsite.Size = New System.Drawing.Size(354, 18)
        Me.chkPublicWebsite.TabIndex = 22
        Me.chkPublicWebsite.Text = "Website availability"
        '
        'chkFake
        '
        Me.chkFake.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkFake.Location = New System.Drawing.Point(3, 27)
        Me.chkFake.Name = "chkFake"
        Me.chkFake.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.chkFake.Size = New System.Drawing.Size(353, 18)
        Me.chkFake.TabIndex = 13
        Me.chkFake.Text = "Fake email"
        '
        'chkMX
        '
        Me.chkMX.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkMX.Location = New System.Drawing.Point(362, 75)
        Me.chkMX.Name = "chkMX"
        Me.chkMX.Size = New System.Drawing.Size(354, 18)
        Me.chkMX.TabIndex = 17
        Me.chkMX.Text = "Mail server exists (MX)"
        '
        'chkBlackList
        '
        Me.chkBlackList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkBlackList.Location = New System.Drawing.Point(362, 3)
        Me.chkBlackList.Name = "chkBlackList"
        Me.chkBlackList.Size = New System.Drawing.Size(354, 18)
        Me.chkBlackList.TabIndex = 21
        Me.chkBlackList.Text = "Black list"
        '
        'chkFreeEmail
        '
        Me.chkFreeEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkFreeEmail.Location = New System.Drawing.Point(3, 51)
        Me.chkFreeEmail.Name = "chkFreeEmail"
        Me.chkFreeEmail.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.chkFreeEmail.Size = New System.Drawing.Size(353, 18)
        Me.chkFreeEmail.TabIndex = 14
        Me.chkFreeEmail.Text = "Free email"
        '
        'chkTemporary
        '
        Me.chkTemporary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkTemporary.Location = New System.Drawing.Point(3, 75)
        Me.chkTemporary.Name = "chkTemporary"
        Me.chkTemporary.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.chkTemporary.Size = New System.Drawing.Size(353, 18)
        Me.chkTemporary.TabIndex = 15
        Me.chkTemporary.Text = "Disposable email"
        '
        'chkMat
        '
        Me.chkMat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkMat.Location = New System.Drawing.Point(362, 51)
        Me.chkMat.Name = "chkMat"
        Me.chkMat.Size = New System.Drawing.Size(354, 18)
        Me.chkMat.TabIndex = 16
        Me.chkMat.Text = "Curse words"
        '
        'chkCountryFilter
        '
        Me.chkCountryFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCountryFilter.Location = New System.Drawing.Point(3, 99)
        Me.chkCountryFilter.Name = "chkCountryFilter"
        Me.chkCountryFilter.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.chkCountryFilter.Size = New System.Drawing.Size(353, 18)
        Me.chkCountryFilter.TabIndex = 23
        Me.chkCountryFilter.Text = "Domain zone"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel6, 1, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.MAILFROM_Str, 1, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.RadLabel1, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.RadLabel2, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.RadLabel5, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.RadLabel3, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.Timeout, 1, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.RadLabel4, 0, 3)
        Me.TableLayoutPanel4.Controls.Add(Me.NumTry, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.NumThreads, 1, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 177)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 5
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(719, 322)
        Me.TableLayoutPanel4.TabIndex = 11
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.AutoSize = True
        Me.TableLayoutPanel6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel6.Controls.Add(Me.HELO, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.HELOAutoUpdate, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.btnRefresh, 1, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(362, 81)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(354, 54)
        Me.TableLayoutPanel6.TabIndex = 12
        '
        'HELO
        '
        Me.HELO.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HELO.Location = New System.Drawing.Point(3, 3)
        Me.HELO.Name = "HELO"
        Me.HELO.Size = New System.Drawing.Size(293, 24)
        Me.HELO.TabIndex = 7
        '
        'HELOAutoUpdate
        '
        Me.HELOAutoUpdate.Location = New System.Drawing.Point(3, 33)
        Me.HELOAutoUpdate.Name = "HELOAutoUpdate"
        Me.HELOAutoUpdate.Size = New System.Drawing.Size(206, 18)
        Me.HELOAutoUpdate.TabIndex = 8
        Me.HELOAutoUpdate.Text = "Refresh at program startup"
        '
        'btnRefresh
        '
        Me.btnRefresh.AutoSize = True
        Me.btnRefresh.Location = New System.Drawing.Point(302, 3)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Padding = New System.Windows.Forms.Padding(3)
        Me.btnRefresh.Size = New System.Drawing.Size(49, 24)
        Me.btnRefresh.TabIndex = 9
        Me.btnRefresh.Text = "Refresh"
        '
        'MAILFROM_Str
        '
        Me.MAILFROM_Str.AcceptsReturn = True
        Me.MAILFROM_Str.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MAILFROM_Str.Location = New System.Drawing.Point(362, 141)
        Me.MAILFROM_Str.Multiline = True
        Me.MAILFROM_Str.Name = "MAILFROM_Str"
        Me.MAILFROM_Str.RootElement.StretchVertically = True
        Me.MAILFROM_Str.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.MAILFROM_Str.Size = New System.Drawing.Size(354, 359)
        Me.MAILFROM_Str.TabIndex = 10
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(86, 18)
        Me.RadLabel1.TabIndex = 0
        Me.RadLabel1.Text = "Threads:"
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(3, 29)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(88, 18)
        Me.RadLabel2.TabIndex = 2
        Me.RadLabel2.Text = "Retry count:"
        '
        'RadLabel5
        '
        Me.RadLabel5.AutoSize = False
        Me.RadLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.RadLabel5.Location = New System.Drawing.Point(3, 141)
        Me.RadLabel5.Name = "RadLabel5"
        Me.RadLabel5.Size = New System.Drawing.Size(353, 359)
        Me.RadLabel5.TabIndex = 9
        Me.RadLabel5.Text = "<html>MAIL FROM:<br />(You can specify one per line for random selection)</html>"
        Me.RadLabel5.TextAlignment = System.Drawing.ContentAlignment.TopLeft
        '
        'RadLabel3
        '
        Me.RadLabel3.Location = New System.Drawing.Point(3, 55)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Size = New System.Drawing.Size(73, 18)
        Me.RadLabel3.TabIndex = 4
        Me.RadLabel3.Text = "Timeout (sec):"
        '
        'Timeout
        '
        Me.Timeout.Location = New System.Drawing.Point(362, 55)
        Me.Timeout.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.Timeout.Name = "Timeout"
        Me.Timeout.Size = New System.Drawing.Size(91, 20)
        Me.Timeout.TabIndex = 5
        '
        'RadLabel4
        '
        Me.RadLabel4.Location = New System.Drawing.Point(3, 81)
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.Size = New System.Drawing.Size(36, 18)
        Me.RadLabel4.TabIndex = 6
        Me.RadLabel4.Text = "HELO:"
        '
        'NumTry
        '
        Me.NumTry.Location = New System.Drawing.Point(362, 29)
        Me.NumTry.Name = "NumTry"
        Me.NumTry.Size = New System.Drawing.Size(91, 20)
        Me.NumTry.TabIndex = 3
        '
        'NumThreads
        '
        Me.NumThreads.Location = New System.Drawing.Point(362, 3)
        Me.NumThreads.Name = "NumThreads"
        Me.NumThreads.Size = New System.Drawing.Size(91, 20)
        Me.NumThreads.TabIndex = 1
        '
        'TabsProxy
        '
        Me.TabsProxy.Controls.Add(Me.TableLayoutPanel3)
        Me.TabsProxy.ItemSize = New System.Drawing.SizeF(44.0!, 28.0!)
        Me.TabsProxy.Location = New System.Drawing.Point(10, 37)
        Me.TabsProxy.Name = "TabsProxy"
        Me.TabsProxy.Size = New System.Drawing.Size(725, 502)
        Me.TabsProxy.Text = "Proxy"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.chkProxyEnabled, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.LWProxy, 0, 4)
        Me.TableLayoutPanel3.Controls.Add(Me.lblTotal, 0, 3)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel2, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 5
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(725, 502)
        Me.TableLayoutPanel3.TabIndex = 11
        '
        'chkProxyEnabled
        '
        Me.chkProxyEnabled.Location = New System.Drawing.Point(3, 3)
        Me.chkProxyEnabled.Name = "chkProxyEnabled"
        Me.chkProxyEnabled.Size = New System.Drawing.Size(133, 18)
        Me.chkProxyEnabled.TabIndex = 0
        Me.chkProxyEnabled.Text = "Use proxy"
        '
        'LWProxy
        '
        Me.LWProxy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LWProxy.Location = New System.Drawing.Point(3, 87)
        Me.LWProxy.MasterTemplate.ViewDefinition = TableViewDefinition5
        Me.LWProxy.Name = "LWProxy"
        Me.LWProxy.Size = New System.Drawing.Size(719, 412)
        Me.LWProxy.TabIndex = 1
        '
        'lblTotal
        '
        Me.lblTotal.Location = New System.Drawing.Point(3, 63)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(182, 18)
        Me.lblTotal.TabIndex = 9
        Me.lblTotal.Text = "Total {0}. Online {1}. Offline {2}."
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.Controls.Add(Me.btnAdd2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnCheck, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnCheckStop, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnSelect, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnRemove, 3, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 27)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(719, 30)
        Me.TableLayoutPanel2.TabIndex = 10
        '
        'btnAdd2
        '
        Me.btnAdd2.AutoSize = True
        Me.btnAdd2.Items.AddRange(New Telerik.WinControls.RadItem() {Me.btn_Add_Proxy_Single, Me.btn_Add_Proxy_List})
        Me.btnAdd2.Location = New System.Drawing.Point(3, 3)
        Me.btnAdd2.Name = "btnAdd2"
        Me.btnAdd2.Padding = New System.Windows.Forms.Padding(3)
        Me.btnAdd2.Size = New System.Drawing.Size(70, 20)
        Me.btnAdd2.SvgImageXml = Nothing
        Me.btnAdd2.TabIndex = 3
        Me.btnAdd2.Text = "Add"
        '
        'btn_Add_Proxy_Single
        '
        Me.btn_Add_Proxy_Single.Name = "btn_Add_Proxy_Single"
        Me.btn_Add_Proxy_Single.Text = "Add 1 proxy"
        '
        'btn_Add_Proxy_List
        '
        Me.btn_Add_Proxy_List.Name = "btn_Add_Proxy_List"
        Me.btn_Add_Proxy_List.Text = "Add list"
        '
        'btnCheck
        '
        Me.btnCheck.AutoSize = True
        Me.btnCheck.Location = New System.Drawing.Point(79, 3)
        Me.btnCheck.Name = "btnCheck"
        Me.btnCheck.Padding = New System.Windows.Forms.Padding(3)
        Me.btnCheck.Size = New System.Drawing.Size(69, 24)
        Me.btnCheck.TabIndex = 4
        Me.btnCheck.Text = "Test proxies"
        '
        'btnCheckStop
        '
        Me.btnCheckStop.AutoSize = True
        Me.btnCheckStop.Enabled = False
        Me.btnCheckStop.Location = New System.Drawing.Point(154, 3)
        Me.btnCheckStop.Name = "btnCheckStop"
        Me.btnCheckStop.Padding = New System.Windows.Forms.Padding(3)
        Me.btnCheckStop.Size = New System.Drawing.Size(35, 24)
        Me.btnCheckStop.TabIndex = 7
        Me.btnCheckStop.Text = "Stop"
        '
        'btnSelect
        '
        Me.btnSelect.AutoSize = True
        Me.btnSelect.Items.AddRange(New Telerik.WinControls.RadItem() {Me.btn_Check_All, Me.btn_Check_Bad, Me.btn_Check_Ok})
        Me.btnSelect.Location = New System.Drawing.Point(262, 3)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Padding = New System.Windows.Forms.Padding(3)
        Me.btnSelect.Size = New System.Drawing.Size(64, 20)
        Me.btnSelect.SvgImageXml = Nothing
        Me.btnSelect.TabIndex = 6
        Me.btnSelect.Text = "Check"
        '
        'btn_Check_All
        '
        Me.btn_Check_All.Name = "btn_Check_All"
        Me.btn_Check_All.Text = "Check All"
        Me.btn_Check_All.UseCompatibleTextRendering = False
        '
        'btn_Check_Bad
        '
        Me.btn_Check_Bad.Name = "btn_Check_Bad"
        Me.btn_Check_Bad.Text = "Check bad"
        Me.btn_Check_Bad.UseCompatibleTextRendering = False
        '
        'btn_Check_Ok
        '
        Me.btn_Check_Ok.Name = "btn_Check_Ok"
        Me.btn_Check_Ok.Text = "Check OK"
        '
        'btnRemove
        '
        Me.btnRemove.AutoSize = True
        Me.btnRemove.Items.AddRange(New Telerik.WinControls.RadItem() {Me.btn_Remove_Selected, Me.btn_Remove_Checked})
        Me.btnRemove.Location = New System.Drawing.Point(195, 3)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Padding = New System.Windows.Forms.Padding(3)
        Me.btnRemove.Size = New System.Drawing.Size(61, 20)
        Me.btnRemove.SvgImageXml = Nothing
        Me.btnRemove.TabIndex = 5
        Me.btnRemove.Text = "Remove"
        '
        'btn_Remove_Selected
        '
        Me.btn_Remove_Selected.Name = "btn_Remove_Selected"
        Me.btn_Remove_Selected.Text = "Remove selected"
        '
        'btn_Remove_Checked
        '
        Me.btn_Remove_Checked.Name = "btn_Remove_Checked"
        Me.btn_Remove_Checked.Text = "Remove checked"
        '
        'TabBlackList
        '
        Me.TabBlackList.Controls.Add(Me.txtBlackList)
        Me.TabBlackList.ItemSize = New System.Drawing.SizeF(59.0!, 28.0!)
        Me.TabBlackList.Location = New System.Drawing.Point(10, 37)
        Me.TabBlackList.Name = "TabBlackList"
        Me.TabBlackList.Size = New System.Drawing.Size(725, 502)
        Me.TabBlackList.Text = "Black list"
        '
        'txtBlackList
        '
        Me.txtBlackList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBlackList.Location = New System.Drawing.Point(0, 0)
        Me.txtBlackList.MaxLength = 3276700
        Me.txtBlackList.Multiline = True
        Me.txtBlackList.Name = "txtBlackList"
        Me.txtBlackList.RootElement.StretchVertically = True
        Me.txtBlackList.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBlackList.Size = New System.Drawing.Size(725, 502)
        Me.txtBlackList.TabIndex = 0
        '
        'TabTemporary
        '
        Me.TabTemporary.Controls.Add(Me.txtTemporary)
        Me.TabTemporary.ItemSize = New System.Drawing.SizeF(116.0!, 28.0!)
        Me.TabTemporary.Location = New System.Drawing.Point(10, 37)
        Me.TabTemporary.Name = "TabTemporary"
        Me.TabTemporary.Size = New System.Drawing.Size(725, 502)
        Me.TabTemporary.Text = "Temporary domains"
        '
        'txtTemporary
        '
        Me.txtTemporary.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTemporary.Location = New System.Drawing.Point(0, 0)
        Me.txtTemporary.MaxLength = 3276700
        Me.txtTemporary.Multiline = True
        Me.txtTemporary.Name = "txtTemporary"
        Me.txtTemporary.RootElement.StretchVertically = True
        Me.txtTemporary.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTemporary.Size = New System.Drawing.Size(725, 502)
        Me.txtTemporary.TabIndex = 1
        '
        'TabScript
        '
        Me.TabScript.Controls.Add(Me.TableLayoutPanel9)
        Me.TabScript.ItemSize = New System.Drawing.SizeF(45.0!, 28.0!)
        Me.TabScript.Location = New System.Drawing.Point(10, 37)
        Me.TabScript.Name = "TabScript"
        Me.TabScript.Size = New System.Drawing.Size(725, 502)
        Me.TabScript.Text = "Script"
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 1
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel7, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel8, 0, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.LWScripts, 0, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel10, 0, 3)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 5
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(725, 502)
        Me.TableLayoutPanel9.TabIndex = 9
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.AutoSize = True
        Me.TableLayoutPanel7.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel7.ColumnCount = 4
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel7.Controls.Add(Me.btnGetScript, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.LinkScriptGetHelp, 3, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.lblYourID, 2, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.btnGetScript2, 0, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(719, 30)
        Me.TableLayoutPanel7.TabIndex = 7
        '
        'btnGetScript
        '
        Me.btnGetScript.AutoSize = True
        Me.btnGetScript.Items.AddRange(New Telerik.WinControls.RadItem() {Me.Script_25, Me.Script_465_SSL})
        Me.btnGetScript.Location = New System.Drawing.Point(109, 3)
        Me.btnGetScript.Name = "btnGetScript"
        Me.btnGetScript.Padding = New System.Windows.Forms.Padding(3)
        Me.btnGetScript.Size = New System.Drawing.Size(108, 20)
        Me.btnGetScript.SvgImageXml = Nothing
        Me.btnGetScript.TabIndex = 1
        Me.btnGetScript.Text = "Get script"
        Me.btnGetScript.Visible = False
        '
        'Script_25
        '
        Me.Script_25.Name = "Script_25"
        Me.Script_25.Text = "Обычное соединение (25 порт)"
        '
        'Script_465_SSL
        '
        Me.Script_465_SSL.Name = "Script_465_SSL"
        Me.Script_465_SSL.Text = "SSL-соединение (465 порт)"
        '
        'LinkScriptGetHelp
        '
        Me.LinkScriptGetHelp.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.LinkScriptGetHelp.AutoSize = True
        Me.LinkScriptGetHelp.Location = New System.Drawing.Point(587, 8)
        Me.LinkScriptGetHelp.Name = "LinkScriptGetHelp"
        Me.LinkScriptGetHelp.Size = New System.Drawing.Size(129, 13)
        Me.LinkScriptGetHelp.TabIndex = 2
        Me.LinkScriptGetHelp.TabStop = True
        Me.LinkScriptGetHelp.Text = "Installation instructions"
        '
        'lblYourID
        '
        Me.lblYourID.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblYourID.Location = New System.Drawing.Point(223, 6)
        Me.lblYourID.Name = "lblYourID"
        Me.lblYourID.Size = New System.Drawing.Size(96, 18)
        Me.lblYourID.TabIndex = 3
        Me.lblYourID.Text = "Your ID: 00000000"
        '
        'btnGetScript2
        '
        Me.btnGetScript2.AutoSize = True
        Me.btnGetScript2.Location = New System.Drawing.Point(3, 3)
        Me.btnGetScript2.Name = "btnGetScript2"
        Me.btnGetScript2.Padding = New System.Windows.Forms.Padding(3)
        Me.btnGetScript2.Size = New System.Drawing.Size(100, 24)
        Me.btnGetScript2.TabIndex = 4
        Me.btnGetScript2.Text = "Get script"
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.AutoSize = True
        Me.TableLayoutPanel8.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel8.ColumnCount = 4
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel8.Controls.Add(Me.btnChangeScript, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.btnRemoveScript, 2, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.btnAddScript, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.btnTestScript, 3, 0)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(3, 417)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 1
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(719, 30)
        Me.TableLayoutPanel8.TabIndex = 8
        '
        'btnChangeScript
        '
        Me.btnChangeScript.AutoSize = True
        Me.btnChangeScript.Location = New System.Drawing.Point(71, 3)
        Me.btnChangeScript.Name = "btnChangeScript"
        Me.btnChangeScript.Padding = New System.Windows.Forms.Padding(3)
        Me.btnChangeScript.Size = New System.Drawing.Size(63, 24)
        Me.btnChangeScript.TabIndex = 4
        Me.btnChangeScript.Text = "Edit"
        '
        'btnRemoveScript
        '
        Me.btnRemoveScript.AutoSize = True
        Me.btnRemoveScript.Location = New System.Drawing.Point(140, 3)
        Me.btnRemoveScript.Name = "btnRemoveScript"
        Me.btnRemoveScript.Padding = New System.Windows.Forms.Padding(3)
        Me.btnRemoveScript.Size = New System.Drawing.Size(53, 24)
        Me.btnRemoveScript.TabIndex = 5
        Me.btnRemoveScript.Text = "Remove"
        '
        'btnAddScript
        '
        Me.btnAddScript.AutoSize = True
        Me.btnAddScript.Location = New System.Drawing.Point(3, 3)
        Me.btnAddScript.Name = "btnAddScript"
        Me.btnAddScript.Padding = New System.Windows.Forms.Padding(3)
        Me.btnAddScript.Size = New System.Drawing.Size(62, 24)
        Me.btnAddScript.TabIndex = 3
        Me.btnAddScript.Text = "Add"
        '
        'btnTestScript
        '
        Me.btnTestScript.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTestScript.AutoSize = True
        Me.btnTestScript.Location = New System.Drawing.Point(620, 3)
        Me.btnTestScript.Name = "btnTestScript"
        Me.btnTestScript.Padding = New System.Windows.Forms.Padding(3)
        Me.btnTestScript.Size = New System.Drawing.Size(96, 24)
        Me.btnTestScript.TabIndex = 6
        Me.btnTestScript.Text = "Test scripts"
        '
        'LWScripts
        '
        Me.LWScripts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LWScripts.Location = New System.Drawing.Point(3, 39)
        Me.LWScripts.MasterTemplate.ViewDefinition = TableViewDefinition6
        Me.LWScripts.Name = "LWScripts"
        Me.LWScripts.Size = New System.Drawing.Size(719, 372)
        Me.LWScripts.TabIndex = 0
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.AutoSize = True
        Me.TableLayoutPanel10.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel10.ColumnCount = 2
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.SpinScriptThreads, 1, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.RadLabel6, 0, 0)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(3, 453)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 1
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(719, 26)
        Me.TableLayoutPanel10.TabIndex = 9
        '
        'SpinScriptThreads
        '
        Me.SpinScriptThreads.Location = New System.Drawing.Point(236, 3)
        Me.SpinScriptThreads.Name = "SpinScriptThreads"
        Me.SpinScriptThreads.NullableValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinScriptThreads.Size = New System.Drawing.Size(91, 20)
        Me.SpinScriptThreads.TabIndex = 2
        Me.SpinScriptThreads.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'RadLabel6
        '
        Me.RadLabel6.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel6.Name = "RadLabel6"
        Me.RadLabel6.Size = New System.Drawing.Size(227, 18)
        Me.RadLabel6.TabIndex = 1
        Me.RadLabel6.Text = "Количество потоков для каждого скрипта:"
        '
        'TabCountry
        '
        Me.TabCountry.Controls.Add(Me.TableLayoutPanel15)
        Me.TabCountry.ItemSize = New System.Drawing.SizeF(108.0!, 28.0!)
        Me.TabCountry.Location = New System.Drawing.Point(10, 37)
        Me.TabCountry.Name = "TabCountry"
        Me.TabCountry.Size = New System.Drawing.Size(725, 502)
        Me.TabCountry.Text = "Domain zone filter"
        '
        'TableLayoutPanel15
        '
        Me.TableLayoutPanel15.ColumnCount = 1
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel15.Controls.Add(Me.radioDomainZonemust, 0, 1)
        Me.TableLayoutPanel15.Controls.Add(Me.tvDomainEmail, 0, 2)
        Me.TableLayoutPanel15.Controls.Add(Me.radioDomainZonemustNot, 0, 0)
        Me.TableLayoutPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel15.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.TableLayoutPanel15.RowCount = 3
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel15.Size = New System.Drawing.Size(725, 502)
        Me.TableLayoutPanel15.TabIndex = 10
        '
        'tvDomainEmail
        '
        Me.tvDomainEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvDomainEmail.Location = New System.Drawing.Point(3, 49)
        Me.tvDomainEmail.Name = "tvDomainEmail"
        Me.tvDomainEmail.Size = New System.Drawing.Size(719, 450)
        Me.tvDomainEmail.SpacingBetweenNodes = -1
        Me.tvDomainEmail.TabIndex = 8
        '
        'tmrUpdateCounter
        '
        Me.tmrUpdateCounter.Enabled = True
        Me.tmrUpdateCounter.Interval = 2000
        '
        'radioDomainZonemustNot
        '
        Me.radioDomainZonemustNot.AutoSize = True
        Me.radioDomainZonemustNot.Dock = System.Windows.Forms.DockStyle.Fill
        Me.radioDomainZonemustNot.Location = New System.Drawing.Point(3, 3)
        Me.radioDomainZonemustNot.Name = "radioDomainZonemustNot"
        Me.radioDomainZonemustNot.Size = New System.Drawing.Size(719, 17)
        Me.radioDomainZonemustNot.TabIndex = 0
        Me.radioDomainZonemustNot.TabStop = True
        Me.radioDomainZonemustNot.Text = "Email domain must NOT contain (country filter):"
        Me.radioDomainZonemustNot.UseVisualStyleBackColor = True
        '
        'radioDomainZonemust
        '
        Me.radioDomainZonemust.AutoSize = True
        Me.radioDomainZonemust.Dock = System.Windows.Forms.DockStyle.Fill
        Me.radioDomainZonemust.Location = New System.Drawing.Point(3, 26)
        Me.radioDomainZonemust.Name = "radioDomainZonemust"
        Me.radioDomainZonemust.Size = New System.Drawing.Size(719, 17)
        Me.radioDomainZonemust.TabIndex = 1
        Me.radioDomainZonemust.TabStop = True
        Me.radioDomainZonemust.Text = "Email domain MUST contain (country filter):"
        Me.radioDomainZonemust.UseVisualStyleBackColor = True
        '
        'FrmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(752, 596)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MinimizeBox = False
        Me.Name = "FrmSettings"
        Me.RootElement.ApplyShapeToControl = True
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        CType(Me.btnHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.Tabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tabs.ResumeLayout(False)
        Me.TabGeneral.ResumeLayout(False)
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel13.PerformLayout()
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel14.PerformLayout()
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel12.PerformLayout()
        CType(Me.chkMailbox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSMTP_Port, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCatchAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        CType(Me.chkSyntax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPublicWebsite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFake, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBlackList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFreeEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTemporary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCountryFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        CType(Me.HELO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HELOAutoUpdate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MAILFROM_Str, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Timeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumTry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumThreads, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabsProxy.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.chkProxyEnabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LWProxy.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LWProxy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.btnAdd2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCheck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCheckStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRemove, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabBlackList.ResumeLayout(False)
        Me.TabBlackList.PerformLayout()
        CType(Me.txtBlackList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabTemporary.ResumeLayout(False)
        Me.TabTemporary.PerformLayout()
        CType(Me.txtTemporary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabScript.ResumeLayout(False)
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        CType(Me.btnGetScript, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblYourID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnGetScript2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        CType(Me.btnChangeScript, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRemoveScript, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAddScript, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnTestScript, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LWScripts.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LWScripts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        CType(Me.SpinScriptThreads, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabCountry.ResumeLayout(False)
        Me.TableLayoutPanel15.ResumeLayout(False)
        Me.TableLayoutPanel15.PerformLayout()
        CType(Me.tvDomainEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
