Partial Class FrmMain
    Inherits Telerik.WinControls.UI.RadForm

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TableViewDefinition1 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim TableViewDefinition2 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Me.LW1 = New Telerik.WinControls.UI.RadGridView()
        Me.Split1 = New Telerik.WinControls.UI.RadSplitContainer()
        Me.SplitPanel1 = New Telerik.WinControls.UI.SplitPanel()
        Me.SplitPanel2 = New Telerik.WinControls.UI.SplitPanel()
        Me.TabsStats = New Telerik.WinControls.UI.RadPageView()
        Me.TabStats = New Telerik.WinControls.UI.RadPageViewPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTemp = New Telerik.WinControls.UI.RadLabel()
        Me.barTemp = New System.Windows.Forms.ProgressBar()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblUnknown = New Telerik.WinControls.UI.RadLabel()
        Me.barUnknown = New System.Windows.Forms.ProgressBar()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblInvalid = New Telerik.WinControls.UI.RadLabel()
        Me.barInvalid = New System.Windows.Forms.ProgressBar()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblValid = New Telerik.WinControls.UI.RadLabel()
        Me.barValid = New System.Windows.Forms.ProgressBar()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblProgress = New Telerik.WinControls.UI.RadLabel()
        Me.barProgress = New System.Windows.Forms.ProgressBar()
        Me.lblTime = New Telerik.WinControls.UI.RadLabel()
        Me.LWThreads = New Telerik.WinControls.UI.RadGridView()
        Me.TabLog = New Telerik.WinControls.UI.RadPageViewPage()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtLog = New Telerik.WinControls.UI.RadTextBox()
        Me.btnLogRefresh = New Telerik.WinControls.UI.RadButton()
        Me.TabFilter = New Telerik.WinControls.UI.RadPageViewPage()
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.RadButton1 = New Telerik.WinControls.UI.RadButton()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.txtFilterText = New Telerik.WinControls.UI.RadTextBox()
        Me.cmbFilterStatus = New Telerik.WinControls.UI.RadDropDownList()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Command1 = New Telerik.WinControls.UI.RadCommandBar()
        Me.CommandBarRowElement1 = New Telerik.WinControls.UI.CommandBarRowElement()
        Me.CommandBarStripElement1 = New Telerik.WinControls.UI.CommandBarStripElement()
        Me.btnNew = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnOpen = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnSave = New Telerik.WinControls.UI.CommandBarButton()
        Me.CommandBarSeparator1 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.btnStart2 = New Telerik.WinControls.UI.CommandBarDropDownButton()
        Me.menuStart_FastMode = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuStart_withDirectConnection = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuStart_withScripts = New Telerik.WinControls.UI.RadMenuItem()
        Me.btnStop = New Telerik.WinControls.UI.CommandBarButton()
        Me.CommandBarSeparator2 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.btnStatus = New Telerik.WinControls.UI.CommandBarDropDownButton()
        Me.menuSetUnknown = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuSetValid = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuSetInvalid = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuSetNotSure = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuSetTemp = New Telerik.WinControls.UI.RadMenuItem()
        Me.btnRemove = New Telerik.WinControls.UI.CommandBarDropDownButton()
        Me.menuRemoveSelected = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem1 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.menuRemoveWithStatuses = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuRemoveWithDomain = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuRemoveWithAlias = New Telerik.WinControls.UI.RadMenuItem()
        Me.CommandBarSeparator3 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.btnSearch = New Telerik.WinControls.UI.CommandBarButton()
        Me.btnSettings = New Telerik.WinControls.UI.CommandBarButton()
        Me.CommandBarSeparator4 = New Telerik.WinControls.UI.CommandBarSeparator()
        Me.btnHelp = New Telerik.WinControls.UI.CommandBarButton()
        Me.menuFile = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuNewProject = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem2 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.menuOpenProject = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuSaveProject = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem3 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.menuImport = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuExport = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem4 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.menuQuit = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuEdit = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuFind = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem11 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.menuSelectAll = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuInvert = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem6 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.menuCopy = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuPaste = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem9 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.menuStatus = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_NotChecked = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_Valid = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_Invalid = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_Unknown = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_Temporary = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuStatusALL = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_NotCheckedALL = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_ValidALL = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_InvalidALL = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_UnknownALL = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_TemporaryALL = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuRemove = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_RemoveSelected = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem7 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.m_RemoveWithStatutes = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_RemoveWithDomain = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_RemoveWithAlias = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_Validation = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_Start_FastMode = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_Start_DirectConnection = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_Start_WithScripts = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_Stop = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuSettings = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuProgramSettings = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuLanguage = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuHelp = New Telerik.WinControls.UI.RadMenuItem()
        Me.menuGetHelp = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem5 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.mAbout = New Telerik.WinControls.UI.RadMenuItem()
        Me.tmrRefreshProgress = New System.Windows.Forms.Timer(Me.components)
        Me.tmrUpdateTextFilter = New System.Windows.Forms.Timer(Me.components)
        Me.menuLW1 = New Telerik.WinControls.UI.RadContextMenu(Me.components)
        Me.m_context_SelectAll = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_context_Invert = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem12 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.m_context_Copy = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_context_Paste = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem10 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.m_context_ChangeStatus = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_context_not_checked = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_context_valid = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_context_invalid = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_context_unknown = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_context_temporary = New Telerik.WinControls.UI.RadMenuItem()
        Me.RadMenuSeparatorItem8 = New Telerik.WinControls.UI.RadMenuSeparatorItem()
        Me.m_context_rem = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_context_RemoveWithStatutes = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_context_RemoveWithDomain = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_context_RemoveWithAlias = New Telerik.WinControls.UI.RadMenuItem()
        Me.m_context_removeselected = New Telerik.WinControls.UI.RadMenuItem()
        Me.pStatus = New Telerik.WinControls.UI.RadStatusStrip()
        Me.lblStatus = New Telerik.WinControls.UI.RadLabelElement()
        Me.lblFreeStatus = New Telerik.WinControls.UI.RadLabelElement()
        Me.btnPort25 = New Telerik.WinControls.UI.RadButtonElement()
        Me.tmrUpdateStatus = New System.Windows.Forms.Timer(Me.components)
        Me.tmrLongRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.MainMenu = New Telerik.WinControls.UI.RadMenu()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.LW1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LW1.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Split1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Split1.SuspendLayout()
        CType(Me.SplitPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitPanel1.SuspendLayout()
        CType(Me.SplitPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitPanel2.SuspendLayout()
        CType(Me.TabsStats, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabsStats.SuspendLayout()
        Me.TabStats.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel12.SuspendLayout()
        CType(Me.lblTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel9.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel10.SuspendLayout()
        CType(Me.lblUnknown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel7.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel8.SuspendLayout()
        CType(Me.lblInvalid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.lblValid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.lblProgress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LWThreads, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LWThreads.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabLog.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        CType(Me.txtLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnLogRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabFilter.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFilterText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFilterStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.Command1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LW1
        '
        Me.LW1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LW1.Location = New System.Drawing.Point(0, 0)
        Me.LW1.MasterTemplate.ViewDefinition = TableViewDefinition1
        Me.LW1.Name = "LW1"
        Me.LW1.Size = New System.Drawing.Size(617, 425)
        Me.LW1.TabIndex = 0
        '
        'Split1
        '
        Me.Split1.Controls.Add(Me.SplitPanel1)
        Me.Split1.Controls.Add(Me.SplitPanel2)
        Me.Split1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Split1.Location = New System.Drawing.Point(0, 109)
        Me.Split1.Name = "Split1"
        '
        '
        '
        Me.Split1.RootElement.MinSize = New System.Drawing.Size(25, 25)
        Me.Split1.Size = New System.Drawing.Size(1017, 425)
        Me.Split1.TabIndex = 1
        Me.Split1.TabStop = False
        '
        'SplitPanel1
        '
        Me.SplitPanel1.Controls.Add(Me.LW1)
        Me.SplitPanel1.Location = New System.Drawing.Point(0, 0)
        Me.SplitPanel1.Name = "SplitPanel1"
        '
        '
        '
        Me.SplitPanel1.RootElement.MinSize = New System.Drawing.Size(25, 25)
        Me.SplitPanel1.Size = New System.Drawing.Size(617, 425)
        Me.SplitPanel1.SizeInfo.AutoSizeScale = New System.Drawing.SizeF(0.1088!, 0.0!)
        Me.SplitPanel1.SizeInfo.SplitterCorrection = New System.Drawing.Size(130, 0)
        Me.SplitPanel1.TabIndex = 0
        Me.SplitPanel1.TabStop = False
        Me.SplitPanel1.Text = "SplitPanel1"
        '
        'SplitPanel2
        '
        Me.SplitPanel2.Controls.Add(Me.TabsStats)
        Me.SplitPanel2.Location = New System.Drawing.Point(621, 0)
        Me.SplitPanel2.Name = "SplitPanel2"
        '
        '
        '
        Me.SplitPanel2.RootElement.MinSize = New System.Drawing.Size(25, 25)
        Me.SplitPanel2.Size = New System.Drawing.Size(396, 425)
        Me.SplitPanel2.SizeInfo.AutoSizeScale = New System.Drawing.SizeF(-0.1088!, 0.0!)
        Me.SplitPanel2.SizeInfo.SplitterCorrection = New System.Drawing.Size(-130, 0)
        Me.SplitPanel2.TabIndex = 1
        Me.SplitPanel2.TabStop = False
        Me.SplitPanel2.Text = "SplitPanel2"
        '
        'TabsStats
        '
        Me.TabsStats.Controls.Add(Me.TabStats)
        Me.TabsStats.Controls.Add(Me.TabLog)
        Me.TabsStats.Controls.Add(Me.TabFilter)
        Me.TabsStats.DefaultPage = Me.TabStats
        Me.TabsStats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabsStats.Location = New System.Drawing.Point(0, 0)
        Me.TabsStats.Name = "TabsStats"
        Me.TabsStats.SelectedPage = Me.TabStats
        Me.TabsStats.Size = New System.Drawing.Size(396, 425)
        Me.TabsStats.TabIndex = 2
        CType(Me.TabsStats.GetChildAt(0), Telerik.WinControls.UI.RadPageViewStripElement).StripButtons = CType(-1, Telerik.WinControls.UI.StripViewButtons)
        '
        'TabStats
        '
        Me.TabStats.Controls.Add(Me.TableLayoutPanel2)
        Me.TabStats.ItemSize = New System.Drawing.SizeF(40.0!, 28.0!)
        Me.TabStats.Location = New System.Drawing.Point(10, 37)
        Me.TabStats.Name = "TabStats"
        Me.TabStats.Size = New System.Drawing.Size(375, 377)
        Me.TabStats.Text = "Stats"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel11, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel9, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel7, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel5, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblTime, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.LWThreads, 0, 6)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 7
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 75.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(375, 377)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.AutoSize = True
        Me.TableLayoutPanel11.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel11.ColumnCount = 2
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.PictureBox5, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.TableLayoutPanel12, 1, 0)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(3, 267)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 1
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(369, 60)
        Me.TableLayoutPanel11.TabIndex = 2
        '
        'PictureBox5
        '
        Me.PictureBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(50, 54)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox5.TabIndex = 0
        Me.PictureBox5.TabStop = False
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.ColumnCount = 1
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.lblTemp, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.barTemp, 0, 1)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(59, 3)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 2
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(307, 54)
        Me.TableLayoutPanel12.TabIndex = 1
        '
        'lblTemp
        '
        Me.lblTemp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTemp.Location = New System.Drawing.Point(3, 6)
        Me.lblTemp.Name = "lblTemp"
        Me.lblTemp.Size = New System.Drawing.Size(73, 18)
        Me.lblTemp.TabIndex = 0
        Me.lblTemp.Text = "Disposable: 0"
        '
        'barTemp
        '
        Me.barTemp.Dock = System.Windows.Forms.DockStyle.Top
        Me.barTemp.Location = New System.Drawing.Point(3, 30)
        Me.barTemp.Name = "barTemp"
        Me.barTemp.Size = New System.Drawing.Size(301, 21)
        Me.barTemp.TabIndex = 1
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.AutoSize = True
        Me.TableLayoutPanel9.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel9.ColumnCount = 2
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.PictureBox4, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel10, 1, 0)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(3, 201)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(369, 60)
        Me.TableLayoutPanel9.TabIndex = 2
        '
        'PictureBox4
        '
        Me.PictureBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(50, 54)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox4.TabIndex = 0
        Me.PictureBox4.TabStop = False
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.ColumnCount = 1
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.lblUnknown, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.barUnknown, 0, 1)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(59, 3)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 2
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(307, 54)
        Me.TableLayoutPanel10.TabIndex = 1
        '
        'lblUnknown
        '
        Me.lblUnknown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblUnknown.Location = New System.Drawing.Point(3, 6)
        Me.lblUnknown.Name = "lblUnknown"
        Me.lblUnknown.Size = New System.Drawing.Size(65, 18)
        Me.lblUnknown.TabIndex = 0
        Me.lblUnknown.Text = "Indefinite: 0"
        '
        'barUnknown
        '
        Me.barUnknown.Dock = System.Windows.Forms.DockStyle.Top
        Me.barUnknown.Location = New System.Drawing.Point(3, 30)
        Me.barUnknown.Name = "barUnknown"
        Me.barUnknown.Size = New System.Drawing.Size(301, 21)
        Me.barUnknown.TabIndex = 1
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.AutoSize = True
        Me.TableLayoutPanel7.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.PictureBox3, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.TableLayoutPanel8, 1, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 135)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(369, 60)
        Me.TableLayoutPanel7.TabIndex = 2
        '
        'PictureBox3
        '
        Me.PictureBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(50, 54)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox3.TabIndex = 0
        Me.PictureBox3.TabStop = False
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.lblInvalid, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.barInvalid, 0, 1)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(59, 3)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 2
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(307, 54)
        Me.TableLayoutPanel8.TabIndex = 1
        '
        'lblInvalid
        '
        Me.lblInvalid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblInvalid.Location = New System.Drawing.Point(3, 6)
        Me.lblInvalid.Name = "lblInvalid"
        Me.lblInvalid.Size = New System.Drawing.Size(51, 18)
        Me.lblInvalid.TabIndex = 0
        Me.lblInvalid.Text = "Invalid: 0"
        '
        'barInvalid
        '
        Me.barInvalid.Dock = System.Windows.Forms.DockStyle.Top
        Me.barInvalid.Location = New System.Drawing.Point(3, 30)
        Me.barInvalid.Name = "barInvalid"
        Me.barInvalid.Size = New System.Drawing.Size(301, 21)
        Me.barInvalid.TabIndex = 1
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.AutoSize = True
        Me.TableLayoutPanel5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.PictureBox2, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.TableLayoutPanel6, 1, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 69)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(369, 60)
        Me.TableLayoutPanel5.TabIndex = 2
        '
        'PictureBox2
        '
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(50, 54)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.lblValid, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.barValid, 0, 1)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(59, 3)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(307, 54)
        Me.TableLayoutPanel6.TabIndex = 1
        '
        'lblValid
        '
        Me.lblValid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblValid.Location = New System.Drawing.Point(3, 6)
        Me.lblValid.Name = "lblValid"
        Me.lblValid.Size = New System.Drawing.Size(43, 18)
        Me.lblValid.TabIndex = 0
        Me.lblValid.Text = "Valid: 0"
        '
        'barValid
        '
        Me.barValid.Dock = System.Windows.Forms.DockStyle.Top
        Me.barValid.Location = New System.Drawing.Point(3, 30)
        Me.barValid.Name = "barValid"
        Me.barValid.Size = New System.Drawing.Size(301, 21)
        Me.barValid.TabIndex = 1
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.PictureBox1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel4, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(369, 60)
        Me.TableLayoutPanel3.TabIndex = 1
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 54)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.lblProgress, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.barProgress, 0, 1)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(59, 3)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(307, 54)
        Me.TableLayoutPanel4.TabIndex = 1
        '
        'lblProgress
        '
        Me.lblProgress.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblProgress.Location = New System.Drawing.Point(3, 6)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(73, 18)
        Me.lblProgress.TabIndex = 0
        Me.lblProgress.Text = "Verified: 0 / 0"
        '
        'barProgress
        '
        Me.barProgress.Dock = System.Windows.Forms.DockStyle.Top
        Me.barProgress.Location = New System.Drawing.Point(3, 30)
        Me.barProgress.Name = "barProgress"
        Me.barProgress.Size = New System.Drawing.Size(301, 21)
        Me.barProgress.TabIndex = 1
        '
        'lblTime
        '
        Me.lblTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTime.Location = New System.Drawing.Point(3, 333)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(48, 18)
        Me.lblTime.TabIndex = 3
        Me.lblTime.Text = "00:00:00"
        '
        'LWThreads
        '
        Me.LWThreads.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LWThreads.Location = New System.Drawing.Point(3, 344)
        Me.LWThreads.MasterTemplate.ViewDefinition = TableViewDefinition2
        Me.LWThreads.Name = "LWThreads"
        Me.LWThreads.Size = New System.Drawing.Size(369, 30)
        Me.LWThreads.TabIndex = 4
        '
        'TabLog
        '
        Me.TabLog.Controls.Add(Me.TableLayoutPanel13)
        Me.TabLog.ItemSize = New System.Drawing.SizeF(35.0!, 28.0!)
        Me.TabLog.Location = New System.Drawing.Point(10, 37)
        Me.TabLog.Name = "TabLog"
        Me.TabLog.Size = New System.Drawing.Size(375, 402)
        Me.TabLog.Text = "Log"
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 1
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.txtLog, 0, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.btnLogRefresh, 0, 0)
        Me.TableLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 2
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(375, 402)
        Me.TableLayoutPanel13.TabIndex = 1
        '
        'txtLog
        '
        Me.txtLog.AutoSize = False
        Me.txtLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLog.Location = New System.Drawing.Point(3, 27)
        Me.txtLog.MaxLength = 3276700
        Me.txtLog.Multiline = True
        Me.txtLog.Name = "txtLog"
        Me.txtLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLog.Size = New System.Drawing.Size(369, 372)
        Me.txtLog.TabIndex = 0
        '
        'btnLogRefresh
        '
        Me.btnLogRefresh.AutoSize = True
        Me.btnLogRefresh.Location = New System.Drawing.Point(3, 3)
        Me.btnLogRefresh.Name = "btnLogRefresh"
        Me.btnLogRefresh.Padding = New System.Windows.Forms.Padding(3)
        Me.btnLogRefresh.Size = New System.Drawing.Size(57, 18)
        Me.btnLogRefresh.TabIndex = 1
        Me.btnLogRefresh.Text = "Refresh"
        '
        'TabFilter
        '
        Me.TabFilter.Controls.Add(Me.TableLayoutPanel14)
        Me.TabFilter.ItemSize = New System.Drawing.SizeF(41.0!, 28.0!)
        Me.TabFilter.Location = New System.Drawing.Point(10, 37)
        Me.TabFilter.Name = "TabFilter"
        Me.TabFilter.Size = New System.Drawing.Size(375, 402)
        Me.TabFilter.Text = "Filter"
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.ColumnCount = 2
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.RadLabel1, 0, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.RadButton1, 1, 2)
        Me.TableLayoutPanel14.Controls.Add(Me.RadLabel2, 0, 1)
        Me.TableLayoutPanel14.Controls.Add(Me.txtFilterText, 1, 1)
        Me.TableLayoutPanel14.Controls.Add(Me.cmbFilterStatus, 1, 0)
        Me.TableLayoutPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 3
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(375, 402)
        Me.TableLayoutPanel14.TabIndex = 5
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(81, 18)
        Me.RadLabel1.TabIndex = 0
        Me.RadLabel1.Text = "Filter by status:"
        '
        'RadButton1
        '
        Me.RadButton1.AutoSize = True
        Me.RadButton1.Location = New System.Drawing.Point(90, 51)
        Me.RadButton1.Name = "RadButton1"
        Me.RadButton1.Padding = New System.Windows.Forms.Padding(5)
        Me.RadButton1.Size = New System.Drawing.Size(69, 28)
        Me.RadButton1.TabIndex = 4
        Me.RadButton1.Text = "Reset filter"
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(3, 27)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(71, 18)
        Me.RadLabel2.TabIndex = 2
        Me.RadLabel2.Text = "Filter by text:"
        '
        'txtFilterText
        '
        Me.txtFilterText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFilterText.Location = New System.Drawing.Point(90, 27)
        Me.txtFilterText.Name = "txtFilterText"
        Me.txtFilterText.Size = New System.Drawing.Size(282, 18)
        Me.txtFilterText.TabIndex = 3
        '
        'cmbFilterStatus
        '
        Me.cmbFilterStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbFilterStatus.DropDownAnimationEnabled = True
        Me.cmbFilterStatus.DropDownStyle = CType(2, Telerik.WinControls.RadDropDownStyle)
        Me.cmbFilterStatus.Location = New System.Drawing.Point(90, 3)
        Me.cmbFilterStatus.Name = "cmbFilterStatus"
        Me.cmbFilterStatus.Size = New System.Drawing.Size(282, 18)
        Me.cmbFilterStatus.TabIndex = 1
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Split1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Command1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 20)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1017, 534)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.Color.Transparent
        Me.Command1.BackgroundImage = CType(resources.GetObject("Command1.BackgroundImage"), System.Drawing.Image)
        Me.Command1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Command1.Location = New System.Drawing.Point(3, 3)
        Me.Command1.Name = "Command1"
        Me.Command1.Rows.AddRange(New Telerik.WinControls.UI.CommandBarRowElement() {Me.CommandBarRowElement1})
        Me.Command1.Size = New System.Drawing.Size(1011, 103)
        Me.Command1.TabIndex = 2
        '
        'CommandBarRowElement1
        '
        Me.CommandBarRowElement1.MinSize = New System.Drawing.Size(25, 25)
        Me.CommandBarRowElement1.Name = "CommandBarRowElement1"
        Me.CommandBarRowElement1.Strips.AddRange(New Telerik.WinControls.UI.CommandBarStripElement() {Me.CommandBarStripElement1})
        '
        'CommandBarStripElement1
        '
        Me.CommandBarStripElement1.DisplayName = "CommandBarStripElement1"
        Me.CommandBarStripElement1.DrawBorder = False
        Me.CommandBarStripElement1.DrawFill = False
        Me.CommandBarStripElement1.Items.AddRange(New Telerik.WinControls.UI.RadCommandBarBaseItem() {Me.btnNew, Me.btnOpen, Me.btnSave, Me.CommandBarSeparator1, Me.btnStart2, Me.btnStop, Me.CommandBarSeparator2, Me.btnStatus, Me.btnRemove, Me.CommandBarSeparator3, Me.btnSearch, Me.btnSettings, Me.CommandBarSeparator4, Me.btnHelp})
        Me.CommandBarStripElement1.Name = "CommandBarStripElement1"
        '
        'btnNew
        '
        Me.btnNew.BackColor = System.Drawing.Color.Transparent
        Me.btnNew.DisplayName = "CommandBarButton8"
        Me.btnNew.DrawText = True
        Me.btnNew.Image = My.Resources.Resources.Everaldo_Crystal_Clear_Action_file_new_48
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Padding = New System.Windows.Forms.Padding(5)
        Me.btnNew.Text = "New"
        Me.btnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnOpen
        '
        Me.btnOpen.BackColor = System.Drawing.Color.Transparent
        Me.btnOpen.DisplayName = "CommandBarButton1"
        Me.btnOpen.DrawText = True
        Me.btnOpen.Image = My.Resources.Resources.Custom_Icon_Design_Pretty_Office_9_Open_file_48
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Padding = New System.Windows.Forms.Padding(5)
        Me.btnOpen.Text = "Import"
        Me.btnOpen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.Transparent
        Me.btnSave.DisplayName = "CommandBarButton1"
        Me.btnSave.DrawText = True
        Me.btnSave.Image = My.Resources.Resources.save48_2
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Text = "Export"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CommandBarSeparator1
        '
        Me.CommandBarSeparator1.DisplayName = "CommandBarSeparator1"
        Me.CommandBarSeparator1.Name = "CommandBarSeparator1"
        Me.CommandBarSeparator1.VisibleInOverflowMenu = False
        '
        'btnStart2
        '
        Me.btnStart2.BackColor = System.Drawing.Color.Transparent
        Me.btnStart2.DisplayName = "CommandBarDropDownButton1"
        Me.btnStart2.DrawText = True
        Me.btnStart2.Image = My.Resources.Resources.start48
        Me.btnStart2.Items.AddRange(New Telerik.WinControls.RadItem() {Me.menuStart_FastMode, Me.menuStart_withDirectConnection, Me.menuStart_withScripts})
        Me.btnStart2.Name = "btnStart2"
        Me.btnStart2.Text = "Start"
        Me.btnStart2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'menuStart_FastMode
        '
        Me.menuStart_FastMode.Name = "menuStart_FastMode"
        Me.menuStart_FastMode.Text = "Quick verify"
        '
        'menuStart_withDirectConnection
        '
        Me.menuStart_withDirectConnection.Name = "menuStart_withDirectConnection"
        Me.menuStart_withDirectConnection.Text = "Full verify (direct)"
        '
        'menuStart_withScripts
        '
        Me.menuStart_withScripts.Name = "menuStart_withScripts"
        Me.menuStart_withScripts.Text = "Full verify (scripts)"
        '
        'btnStop
        '
        Me.btnStop.BackColor = System.Drawing.Color.Transparent
        Me.btnStop.DisplayName = "CommandBarButton2"
        Me.btnStop.DrawText = True
        Me.btnStop.Enabled = False
        Me.btnStop.Image = My.Resources.Resources.Stop48_3
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Padding = New System.Windows.Forms.Padding(5)
        Me.btnStop.Text = "Stop"
        Me.btnStop.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CommandBarSeparator2
        '
        Me.CommandBarSeparator2.DisplayName = "CommandBarSeparator2"
        Me.CommandBarSeparator2.Name = "CommandBarSeparator2"
        Me.CommandBarSeparator2.VisibleInOverflowMenu = False
        '
        'btnStatus
        '
        Me.btnStatus.BackColor = System.Drawing.Color.Transparent
        Me.btnStatus.DisplayName = "CommandBarDropDownButton1"
        Me.btnStatus.DrawFill = False
        Me.btnStatus.DrawText = True
        Me.btnStatus.Image = My.Resources.Resources.Pixelkit_Flat_Jewels_Refresh_48
        Me.btnStatus.Items.AddRange(New Telerik.WinControls.RadItem() {Me.menuSetUnknown, Me.menuSetValid, Me.menuSetInvalid, Me.menuSetNotSure, Me.menuSetTemp})
        Me.btnStatus.Name = "btnStatus"
        Me.btnStatus.Padding = New System.Windows.Forms.Padding(5)
        Me.btnStatus.Text = "Status"
        Me.btnStatus.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'menuSetUnknown
        '
        Me.menuSetUnknown.Image = My.Resources.Resources.email_unknown16
        Me.menuSetUnknown.Name = "menuSetUnknown"
        Me.menuSetUnknown.Text = "Not verified"
        '
        'menuSetValid
        '
        Me.menuSetValid.Image = My.Resources.Resources.email_valid16
        Me.menuSetValid.Name = "menuSetValid"
        Me.menuSetValid.Text = "Valid"
        '
        'menuSetInvalid
        '
        Me.menuSetInvalid.Image = My.Resources.Resources.email_invalid16
        Me.menuSetInvalid.Name = "menuSetInvalid"
        Me.menuSetInvalid.Text = "Invalid"
        '
        'menuSetNotSure
        '
        Me.menuSetNotSure.Image = My.Resources.Resources.email_temp16
        Me.menuSetNotSure.Name = "menuSetNotSure"
        Me.menuSetNotSure.Text = "Indefinite"
        '
        'menuSetTemp
        '
        Me.menuSetTemp.Image = My.Resources.Resources.email_invalid16
        Me.menuSetTemp.Name = "menuSetTemp"
        Me.menuSetTemp.Text = "Disposable"
        '
        'btnRemove
        '
        Me.btnRemove.BackColor = System.Drawing.Color.Transparent
        Me.btnRemove.DisplayName = "CommandBarDropDownButton1"
        Me.btnRemove.DrawFill = False
        Me.btnRemove.DrawText = True
        Me.btnRemove.Image = My.Resources.Resources.Custom_Icon_Design_Flatastic_1_Delete_48
        Me.btnRemove.Items.AddRange(New Telerik.WinControls.RadItem() {Me.menuRemoveSelected, Me.RadMenuSeparatorItem1, Me.menuRemoveWithStatuses, Me.menuRemoveWithDomain, Me.menuRemoveWithAlias})
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Padding = New System.Windows.Forms.Padding(5)
        Me.btnRemove.Text = "Remove"
        Me.btnRemove.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'menuRemoveSelected
        '
        Me.menuRemoveSelected.Image = My.Resources.Resources.remove16
        Me.menuRemoveSelected.Name = "menuRemoveSelected"
        Me.menuRemoveSelected.Text = "Remove selected"
        '
        'RadMenuSeparatorItem1
        '
        Me.RadMenuSeparatorItem1.Name = "RadMenuSeparatorItem1"
        Me.RadMenuSeparatorItem1.Text = "RadMenuSeparatorItem1"
        Me.RadMenuSeparatorItem1.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'menuRemoveWithStatuses
        '
        Me.menuRemoveWithStatuses.Name = "menuRemoveWithStatuses"
        Me.menuRemoveWithStatuses.Text = "Remove all with current status"
        '
        'menuRemoveWithDomain
        '
        Me.menuRemoveWithDomain.Name = "menuRemoveWithDomain"
        Me.menuRemoveWithDomain.Text = "Remove all with current @domain"
        '
        'menuRemoveWithAlias
        '
        Me.menuRemoveWithAlias.Name = "menuRemoveWithAlias"
        Me.menuRemoveWithAlias.Text = "Remove all with current alias@"
        '
        'CommandBarSeparator3
        '
        Me.CommandBarSeparator3.DisplayName = "CommandBarSeparator3"
        Me.CommandBarSeparator3.Name = "CommandBarSeparator3"
        Me.CommandBarSeparator3.VisibleInOverflowMenu = False
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.Transparent
        Me.btnSearch.DisplayName = "CommandBarButton6"
        Me.btnSearch.DrawText = True
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Padding = New System.Windows.Forms.Padding(5)
        Me.btnSearch.Text = "Filter"
        Me.btnSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSearch.Visibility = Telerik.WinControls.ElementVisibility.Collapsed
        '
        'btnSettings
        '
        Me.btnSettings.BackColor = System.Drawing.Color.Transparent
        Me.btnSettings.DisplayName = "CommandBarButton5"
        Me.btnSettings.DrawText = True
        Me.btnSettings.Image = My.Resources.Resources.gear48
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Padding = New System.Windows.Forms.Padding(5)
        Me.btnSettings.Text = "Settings"
        Me.btnSettings.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSettings.UseDefaultDisabledPaint = True
        '
        'CommandBarSeparator4
        '
        Me.CommandBarSeparator4.DisplayName = "CommandBarSeparator4"
        Me.CommandBarSeparator4.Name = "CommandBarSeparator4"
        Me.CommandBarSeparator4.VisibleInOverflowMenu = False
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.Transparent
        Me.btnHelp.DisplayName = "CommandBarButton7"
        Me.btnHelp.DrawText = True
        Me.btnHelp.Image = My.Resources.Resources.Custom_Icon_Design_Flatastic_2_Help_desk_48
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Padding = New System.Windows.Forms.Padding(5)
        Me.btnHelp.Text = "Help"
        Me.btnHelp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'menuFile
        '
        Me.menuFile.Items.AddRange(New Telerik.WinControls.RadItem() {Me.menuNewProject, Me.RadMenuSeparatorItem2, Me.menuOpenProject, Me.menuSaveProject, Me.RadMenuSeparatorItem3, Me.menuImport, Me.menuExport, Me.RadMenuSeparatorItem4, Me.menuQuit})
        Me.menuFile.Name = "menuFile"
        Me.menuFile.Text = "File"
        '
        'menuNewProject
        '
        Me.menuNewProject.Name = "menuNewProject"
        Me.menuNewProject.Text = "New"
        '
        'RadMenuSeparatorItem2
        '
        Me.RadMenuSeparatorItem2.Name = "RadMenuSeparatorItem2"
        Me.RadMenuSeparatorItem2.Text = "RadMenuSeparatorItem2"
        Me.RadMenuSeparatorItem2.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'menuOpenProject
        '
        Me.menuOpenProject.Name = "menuOpenProject"
        Me.menuOpenProject.Text = "Open project..."
        '
        'menuSaveProject
        '
        Me.menuSaveProject.Name = "menuSaveProject"
        Me.menuSaveProject.Text = "Save project..."
        '
        'RadMenuSeparatorItem3
        '
        Me.RadMenuSeparatorItem3.Name = "RadMenuSeparatorItem3"
        Me.RadMenuSeparatorItem3.Text = "RadMenuSeparatorItem3"
        Me.RadMenuSeparatorItem3.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'menuImport
        '
        Me.menuImport.Name = "menuImport"
        Me.menuImport.Text = "Import..."
        '
        'menuExport
        '
        Me.menuExport.Name = "menuExport"
        Me.menuExport.Text = "Export..."
        '
        'RadMenuSeparatorItem4
        '
        Me.RadMenuSeparatorItem4.Name = "RadMenuSeparatorItem4"
        Me.RadMenuSeparatorItem4.Text = "RadMenuSeparatorItem4"
        Me.RadMenuSeparatorItem4.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'menuQuit
        '
        Me.menuQuit.Name = "menuQuit"
        Me.menuQuit.Text = "Quit"
        '
        'menuEdit
        '
        Me.menuEdit.Items.AddRange(New Telerik.WinControls.RadItem() {Me.menuFind, Me.RadMenuSeparatorItem11, Me.menuSelectAll, Me.menuInvert, Me.RadMenuSeparatorItem6, Me.menuCopy, Me.menuPaste, Me.RadMenuSeparatorItem9, Me.menuStatus, Me.menuStatusALL, Me.menuRemove})
        Me.menuEdit.Name = "menuEdit"
        Me.menuEdit.Text = "Edit"
        '
        'menuFind
        '
        Me.menuFind.Name = "menuFind"
        Me.menuFind.Text = "Filter..."
        '
        'RadMenuSeparatorItem11
        '
        Me.RadMenuSeparatorItem11.Name = "RadMenuSeparatorItem11"
        Me.RadMenuSeparatorItem11.Text = "RadMenuSeparatorItem11"
        Me.RadMenuSeparatorItem11.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'menuSelectAll
        '
        Me.menuSelectAll.Name = "menuSelectAll"
        Me.menuSelectAll.Text = "Select all"
        '
        'menuInvert
        '
        Me.menuInvert.Name = "menuInvert"
        Me.menuInvert.Text = "Invert selection"
        '
        'RadMenuSeparatorItem6
        '
        Me.RadMenuSeparatorItem6.Name = "RadMenuSeparatorItem6"
        Me.RadMenuSeparatorItem6.Text = "RadMenuSeparatorItem6"
        Me.RadMenuSeparatorItem6.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'menuCopy
        '
        Me.menuCopy.Name = "menuCopy"
        Me.menuCopy.Text = "Copy emails"
        '
        'menuPaste
        '
        Me.menuPaste.Name = "menuPaste"
        Me.menuPaste.Text = "Insert..."
        '
        'RadMenuSeparatorItem9
        '
        Me.RadMenuSeparatorItem9.Name = "RadMenuSeparatorItem9"
        Me.RadMenuSeparatorItem9.Text = "RadMenuSeparatorItem9"
        Me.RadMenuSeparatorItem9.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'menuStatus
        '
        Me.menuStatus.Items.AddRange(New Telerik.WinControls.RadItem() {Me.m_NotChecked, Me.m_Valid, Me.m_Invalid, Me.m_Unknown, Me.m_Temporary})
        Me.menuStatus.Name = "menuStatus"
        Me.menuStatus.Text = "Change status"
        '
        'm_NotChecked
        '
        Me.m_NotChecked.Image = My.Resources.Resources.email_unknown16
        Me.m_NotChecked.Name = "m_NotChecked"
        Me.m_NotChecked.Text = "Not checked"
        '
        'm_Valid
        '
        Me.m_Valid.Image = My.Resources.Resources.email_valid16
        Me.m_Valid.Name = "m_Valid"
        Me.m_Valid.Text = "Valid"
        '
        'm_Invalid
        '
        Me.m_Invalid.Image = My.Resources.Resources.email_invalid16
        Me.m_Invalid.Name = "m_Invalid"
        Me.m_Invalid.Text = "Invalid"
        '
        'm_Unknown
        '
        Me.m_Unknown.Image = My.Resources.Resources.email_temp16
        Me.m_Unknown.Name = "m_Unknown"
        Me.m_Unknown.Text = "Indefinite"
        '
        'm_Temporary
        '
        Me.m_Temporary.Image = My.Resources.Resources.email_invalid16
        Me.m_Temporary.Name = "m_Temporary"
        Me.m_Temporary.Text = "Disposable"
        '
        'menuStatusALL
        '
        Me.menuStatusALL.Items.AddRange(New Telerik.WinControls.RadItem() {Me.m_NotCheckedALL, Me.m_ValidALL, Me.m_InvalidALL, Me.m_UnknownALL, Me.m_TemporaryALL})
        Me.menuStatusALL.Name = "menuStatusALL"
        Me.menuStatusALL.Text = "Change status (to all)"
        '
        'm_NotCheckedALL
        '
        Me.m_NotCheckedALL.Image = My.Resources.Resources.email_unknown16
        Me.m_NotCheckedALL.Name = "m_NotCheckedALL"
        Me.m_NotCheckedALL.Text = "m_NotCheckedALL"
        '
        'm_ValidALL
        '
        Me.m_ValidALL.Image = My.Resources.Resources.email_valid16
        Me.m_ValidALL.Name = "m_ValidALL"
        Me.m_ValidALL.Text = "m_ValidALL"
        '
        'm_InvalidALL
        '
        Me.m_InvalidALL.Image = My.Resources.Resources.email_invalid16
        Me.m_InvalidALL.Name = "m_InvalidALL"
        Me.m_InvalidALL.Text = "m_InvalidALL"
        '
        'm_UnknownALL
        '
        Me.m_UnknownALL.Image = My.Resources.Resources.email_temp16
        Me.m_UnknownALL.Name = "m_UnknownALL"
        Me.m_UnknownALL.Text = "m_UnknownALL"
        '
        'm_TemporaryALL
        '
        Me.m_TemporaryALL.Image = My.Resources.Resources.email_invalid16
        Me.m_TemporaryALL.Name = "m_TemporaryALL"
        Me.m_TemporaryALL.Text = "m_TemporaryALL"
        '
        'menuRemove
        '
        Me.menuRemove.Items.AddRange(New Telerik.WinControls.RadItem() {Me.m_RemoveSelected, Me.RadMenuSeparatorItem7, Me.m_RemoveWithStatutes, Me.m_RemoveWithDomain, Me.m_RemoveWithAlias})
        Me.menuRemove.Name = "menuRemove"
        Me.menuRemove.Text = "Remove"
        '
        'm_RemoveSelected
        '
        Me.m_RemoveSelected.Image = My.Resources.Resources.remove16
        Me.m_RemoveSelected.Name = "m_RemoveSelected"
        Me.m_RemoveSelected.Text = "Remove selected"
        '
        'RadMenuSeparatorItem7
        '
        Me.RadMenuSeparatorItem7.Name = "RadMenuSeparatorItem7"
        Me.RadMenuSeparatorItem7.Text = "RadMenuSeparatorItem7"
        Me.RadMenuSeparatorItem7.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'm_RemoveWithStatutes
        '
        Me.m_RemoveWithStatutes.Name = "m_RemoveWithStatutes"
        Me.m_RemoveWithStatutes.Text = "Удалить с текущим статусом"
        '
        'm_RemoveWithDomain
        '
        Me.m_RemoveWithDomain.Name = "m_RemoveWithDomain"
        Me.m_RemoveWithDomain.Text = "Удалить с текущего домена"
        '
        'm_RemoveWithAlias
        '
        Me.m_RemoveWithAlias.Name = "m_RemoveWithAlias"
        Me.m_RemoveWithAlias.Text = "Удалить содержащие алиасы"
        '
        'm_Validation
        '
        Me.m_Validation.Items.AddRange(New Telerik.WinControls.RadItem() {Me.m_Start_FastMode, Me.m_Start_DirectConnection, Me.m_Start_WithScripts, Me.m_Stop})
        Me.m_Validation.Name = "m_Validation"
        Me.m_Validation.Text = "Verify"
        '
        'm_Start_FastMode
        '
        Me.m_Start_FastMode.Name = "m_Start_FastMode"
        Me.m_Start_FastMode.Text = "Quick verify"
        '
        'm_Start_DirectConnection
        '
        Me.m_Start_DirectConnection.Name = "m_Start_DirectConnection"
        Me.m_Start_DirectConnection.Text = "Full verify (direct connection)"
        '
        'm_Start_WithScripts
        '
        Me.m_Start_WithScripts.Name = "m_Start_WithScripts"
        Me.m_Start_WithScripts.Text = "Full verify (via scripts)"
        '
        'm_Stop
        '
        Me.m_Stop.Name = "m_Stop"
        Me.m_Stop.Text = "Stop verify"
        '
        'menuSettings
        '
        Me.menuSettings.Items.AddRange(New Telerik.WinControls.RadItem() {Me.menuProgramSettings, Me.menuLanguage})
        Me.menuSettings.Name = "menuSettings"
        Me.menuSettings.Text = "Settings"
        '
        'menuProgramSettings
        '
        Me.menuProgramSettings.Name = "menuProgramSettings"
        Me.menuProgramSettings.Text = "Program settings..."
        '
        'menuLanguage
        '
        Me.menuLanguage.Name = "menuLanguage"
        Me.menuLanguage.Text = "Language"
        '
        'menuHelp
        '
        Me.menuHelp.Items.AddRange(New Telerik.WinControls.RadItem() {Me.menuGetHelp, Me.RadMenuSeparatorItem5, Me.mAbout})
        Me.menuHelp.Name = "menuHelp"
        Me.menuHelp.Text = "Help"
        '
        'menuGetHelp
        '
        Me.menuGetHelp.Name = "menuGetHelp"
        Me.menuGetHelp.Text = "User manual"
        '
        'RadMenuSeparatorItem5
        '
        Me.RadMenuSeparatorItem5.Name = "RadMenuSeparatorItem5"
        Me.RadMenuSeparatorItem5.Text = "RadMenuSeparatorItem5"
        Me.RadMenuSeparatorItem5.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mAbout
        '
        Me.mAbout.Name = "mAbout"
        Me.mAbout.Text = "About..."
        '
        'tmrRefreshProgress
        '
        Me.tmrRefreshProgress.Interval = 2000
        '
        'tmrUpdateTextFilter
        '
        Me.tmrUpdateTextFilter.Interval = 500
        '
        'menuLW1
        '
        Me.menuLW1.Items.AddRange(New Telerik.WinControls.RadItem() {Me.m_context_SelectAll, Me.m_context_Invert, Me.RadMenuSeparatorItem12, Me.m_context_Copy, Me.m_context_Paste, Me.RadMenuSeparatorItem10, Me.m_context_ChangeStatus, Me.RadMenuSeparatorItem8, Me.m_context_rem, Me.m_context_removeselected})
        '
        'm_context_SelectAll
        '
        Me.m_context_SelectAll.Name = "m_context_SelectAll"
        Me.m_context_SelectAll.Text = "Select all"
        '
        'm_context_Invert
        '
        Me.m_context_Invert.Name = "m_context_Invert"
        Me.m_context_Invert.Text = "Invert selection"
        '
        'RadMenuSeparatorItem12
        '
        Me.RadMenuSeparatorItem12.Name = "RadMenuSeparatorItem12"
        Me.RadMenuSeparatorItem12.Text = "RadMenuSeparatorItem12"
        Me.RadMenuSeparatorItem12.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'm_context_Copy
        '
        Me.m_context_Copy.Name = "m_context_Copy"
        Me.m_context_Copy.Text = "Copy emails"
        '
        'm_context_Paste
        '
        Me.m_context_Paste.Name = "m_context_Paste"
        Me.m_context_Paste.Text = "Insert..."
        '
        'RadMenuSeparatorItem10
        '
        Me.RadMenuSeparatorItem10.Name = "RadMenuSeparatorItem10"
        Me.RadMenuSeparatorItem10.Text = "RadMenuSeparatorItem10"
        Me.RadMenuSeparatorItem10.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'm_context_ChangeStatus
        '
        Me.m_context_ChangeStatus.Items.AddRange(New Telerik.WinControls.RadItem() {Me.m_context_not_checked, Me.m_context_valid, Me.m_context_invalid, Me.m_context_unknown, Me.m_context_temporary})
        Me.m_context_ChangeStatus.Name = "m_context_ChangeStatus"
        Me.m_context_ChangeStatus.Text = "Change status"
        '
        'm_context_not_checked
        '
        Me.m_context_not_checked.Image = My.Resources.Resources.email_unknown16
        Me.m_context_not_checked.Name = "m_context_not_checked"
        Me.m_context_not_checked.Text = "Не проверен"
        '
        'm_context_valid
        '
        Me.m_context_valid.Image = My.Resources.Resources.email_valid16
        Me.m_context_valid.Name = "m_context_valid"
        Me.m_context_valid.Text = "Действителен"
        '
        'm_context_invalid
        '
        Me.m_context_invalid.Image = My.Resources.Resources.email_invalid16
        Me.m_context_invalid.Name = "m_context_invalid"
        Me.m_context_invalid.Text = "Недействителен"
        '
        'm_context_unknown
        '
        Me.m_context_unknown.Image = My.Resources.Resources.email_temp16
        Me.m_context_unknown.Name = "m_context_unknown"
        Me.m_context_unknown.Text = "Неопределенный"
        '
        'm_context_temporary
        '
        Me.m_context_temporary.Image = My.Resources.Resources.email_invalid16
        Me.m_context_temporary.Name = "m_context_temporary"
        Me.m_context_temporary.Text = "Одноразовый"
        '
        'RadMenuSeparatorItem8
        '
        Me.RadMenuSeparatorItem8.Name = "RadMenuSeparatorItem8"
        Me.RadMenuSeparatorItem8.Text = "RadMenuSeparatorItem8"
        Me.RadMenuSeparatorItem8.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'm_context_rem
        '
        Me.m_context_rem.Items.AddRange(New Telerik.WinControls.RadItem() {Me.m_context_RemoveWithStatutes, Me.m_context_RemoveWithDomain, Me.m_context_RemoveWithAlias})
        Me.m_context_rem.Name = "m_context_rem"
        Me.m_context_rem.Text = "Remove"
        '
        'm_context_RemoveWithStatutes
        '
        Me.m_context_RemoveWithStatutes.Name = "m_context_RemoveWithStatutes"
        Me.m_context_RemoveWithStatutes.Text = "Удалить с текущим статусом"
        '
        'm_context_RemoveWithDomain
        '
        Me.m_context_RemoveWithDomain.Name = "m_context_RemoveWithDomain"
        Me.m_context_RemoveWithDomain.Text = "Удалить с текущего домена"
        '
        'm_context_RemoveWithAlias
        '
        Me.m_context_RemoveWithAlias.Name = "m_context_RemoveWithAlias"
        Me.m_context_RemoveWithAlias.Text = "Удалить содержащие алиасы"
        '
        'm_context_removeselected
        '
        Me.m_context_removeselected.Image = My.Resources.Resources.remove16
        Me.m_context_removeselected.Name = "m_context_removeselected"
        Me.m_context_removeselected.Text = "Remove selected"
        '
        'pStatus
        '
        Me.pStatus.Items.AddRange(New Telerik.WinControls.RadItem() {Me.lblStatus, Me.lblFreeStatus, Me.btnPort25})
        Me.pStatus.Location = New System.Drawing.Point(0, 554)
        Me.pStatus.Name = "pStatus"
        Me.pStatus.Size = New System.Drawing.Size(1017, 26)
        Me.pStatus.TabIndex = 5
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Name = "lblStatus"
        Me.pStatus.SetSpring(Me.lblStatus, False)
        Me.lblStatus.Text = "Ready."
        Me.lblStatus.TextWrap = True
        '
        'lblFreeStatus
        '
        Me.lblFreeStatus.AutoSize = False
        Me.lblFreeStatus.Bounds = New System.Drawing.Rectangle(0, 0, 2, 18)
        Me.lblFreeStatus.Name = "lblFreeStatus"
        Me.pStatus.SetSpring(Me.lblFreeStatus, False)
        Me.lblFreeStatus.Text = ""
        Me.lblFreeStatus.TextWrap = True
        '
        'btnPort25
        '
        Me.btnPort25.Name = "btnPort25"
        Me.pStatus.SetSpring(Me.btnPort25, False)
        Me.btnPort25.Text = "Port 25 is Open"
        '
        'tmrUpdateStatus
        '
        Me.tmrUpdateStatus.Interval = 300
        '
        'tmrLongRefresh
        '
        Me.tmrLongRefresh.Interval = 5000
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New Telerik.WinControls.RadItem() {Me.menuFile, Me.menuEdit, Me.m_Validation, Me.menuSettings, Me.menuHelp})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(1017, 20)
        Me.MainMenu.TabIndex = 3
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1017, 580)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.pStatus)
        Me.Controls.Add(Me.MainMenu)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZalveNo Verifier"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.LW1.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LW1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Split1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Split1.ResumeLayout(False)
        CType(Me.SplitPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitPanel1.ResumeLayout(False)
        CType(Me.SplitPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitPanel2.ResumeLayout(False)
        CType(Me.TabsStats, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabsStats.ResumeLayout(False)
        Me.TabStats.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel11.ResumeLayout(False)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel12.PerformLayout()
        CType(Me.lblTemp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel9.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        CType(Me.lblUnknown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel7.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        CType(Me.lblInvalid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel5.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        CType(Me.lblValid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.lblProgress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LWThreads.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LWThreads, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabLog.ResumeLayout(False)
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel13.PerformLayout()
        CType(Me.txtLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnLogRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabFilter.ResumeLayout(False)
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel14.PerformLayout()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFilterText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFilterStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.Command1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
