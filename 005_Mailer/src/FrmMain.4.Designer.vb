Partial Class FrmMain
    Inherits Telerik.WinControls.UI.RadForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim TableViewDefinition1 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Dim TableViewDefinition2 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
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
        Me.pageScheduler.SuspendLayout()
        Me.TableLayoutPanel22.SuspendLayout()
        CType(Me.LWScheduler, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Toolbar6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pageReports.SuspendLayout()
        Me.TableLayoutPanel18.SuspendLayout()
        CType(Me.LWReports, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SuspendLayout()
        '
        'btnHelp3
        '
        Me.btnHelp3.Padding = New System.Windows.Forms.Padding(5)
        Me.btnHelp3.Size = New System.Drawing.Size(64, 36)
        Me.btnHelp3.TabIndex = 15
        Me.btnHelp3.Text = "Help"
        Me.btnHelp3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnSendTestEmail2
        '
        Me.btnSendTestEmail2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSendTestEmail2.Location = New System.Drawing.Point(3, 3)
        Me.btnSendTestEmail2.Name = "btnSendTestEmail2"
        Me.btnSendTestEmail2.Padding = New System.Windows.Forms.Padding(5)
        Me.btnSendTestEmail2.Size = New System.Drawing.Size(130, 36)
        Me.btnSendTestEmail2.TabIndex = 13
        Me.btnSendTestEmail2.Text = "Send test email"
        Me.btnSendTestEmail2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnStartSending
        '
        Me.btnStartSending.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnStartSending.AutoSize = True
        Me.btnStartSending.Image = My.Resources.Resources.play24
        Me.btnStartSending.Location = New System.Drawing.Point(139, 3)
        Me.btnStartSending.Name = "btnStartSending"
        Me.btnStartSending.Padding = New System.Windows.Forms.Padding(5)
        Me.btnStartSending.Size = New System.Drawing.Size(65, 36)
        Me.btnStartSending.TabIndex = 14
        Me.btnStartSending.Text = "Send"
        Me.btnStartSending.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'TableLayoutPanel21
        '
        Me.TableLayoutPanel21.AutoSize = True
        Me.TableLayoutPanel21.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel21.ColumnCount = 2
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel21.Controls.Add(Me.RadLabel29, 0, 5)
        Me.TableLayoutPanel21.Controls.Add(Me.RadLabel14, 0, 0)
        Me.TableLayoutPanel21.Controls.Add(Me.cmbSendingSettingsChecked, 1, 6)
        Me.TableLayoutPanel21.Controls.Add(Me.cmbSendingSettings, 1, 5)
        Me.TableLayoutPanel21.Controls.Add(Me.cmbSendingMessage, 1, 0)
        Me.TableLayoutPanel21.Controls.Add(Me.RadLabel26, 0, 1)
        Me.TableLayoutPanel21.Controls.Add(Me.lblEmailListInfo, 1, 4)
        Me.TableLayoutPanel21.Controls.Add(Me.lblEmailSize, 1, 2)
        Me.TableLayoutPanel21.Controls.Add(Me.cmbSendingEmailList, 1, 3)
        Me.TableLayoutPanel21.Controls.Add(Me.lblEnclosures, 1, 1)
        Me.TableLayoutPanel21.Controls.Add(Me.RadLabel23, 0, 3)
        Me.TableLayoutPanel21.Controls.Add(Me.RadLabel27, 0, 2)
        Me.TableLayoutPanel21.Controls.Add(Me.lblSendingFrom, 1, 7)
        Me.TableLayoutPanel21.Controls.Add(Me.RadLabel21, 0, 7)
        Me.TableLayoutPanel21.Controls.Add(Me.chkBatchMode, 1, 8)
        Me.TableLayoutPanel21.Controls.Add(Me.RadLabel4, 0, 6)
        Me.TableLayoutPanel21.Controls.Add(Me.chkOnlyNewSubscribers, 1, 9)
        Me.TableLayoutPanel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel21.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel21.Name = "TableLayoutPanel21"
        Me.TableLayoutPanel21.RowCount = 10
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel21.Size = New System.Drawing.Size(557, 272)
        Me.TableLayoutPanel21.TabIndex = 15
        '
        'RadLabel29
        '
        Me.RadLabel29.Location = New System.Drawing.Point(3, 139)
        Me.RadLabel29.Name = "RadLabel29"
        Me.RadLabel29.Size = New System.Drawing.Size(49, 18)
        Me.RadLabel29.TabIndex = 11
        Me.RadLabel29.Text = "Settings:"
        '
        'RadLabel14
        '
        Me.RadLabel14.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel14.Name = "RadLabel14"
        Me.RadLabel14.Size = New System.Drawing.Size(49, 18)
        Me.RadLabel14.TabIndex = 0
        Me.RadLabel14.Text = "Message:"
        '
        'cmbSendingSettingsChecked
        '
        Me.cmbSendingSettingsChecked.AutoSize = False
        Me.cmbSendingSettingsChecked.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbSendingSettingsChecked.DropDownAnimationEnabled = True
        Me.cmbSendingSettingsChecked.Location = New System.Drawing.Point(79, 171)
        Me.cmbSendingSettingsChecked.Name = "cmbSendingSettingsChecked"
        Me.cmbSendingSettingsChecked.Size = New System.Drawing.Size(475, 26)
        Me.cmbSendingSettingsChecked.TabIndex = 19
        Me.cmbSendingSettingsChecked.Visible = False
        '
        'cmbSendingSettings
        '
        Me.cmbSendingSettings.AutoSize = False
        Me.cmbSendingSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbSendingSettings.DropDownAnimationEnabled = True
        Me.cmbSendingSettings.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.cmbSendingSettings.Location = New System.Drawing.Point(79, 139)
        Me.cmbSendingSettings.Name = "cmbSendingSettings"
        Me.cmbSendingSettings.Size = New System.Drawing.Size(475, 26)
        Me.cmbSendingSettings.TabIndex = 12
        '
        'cmbSendingMessage
        '
        Me.cmbSendingMessage.AutoSize = False
        Me.cmbSendingMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbSendingMessage.DropDownAnimationEnabled = True
        Me.cmbSendingMessage.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.cmbSendingMessage.Location = New System.Drawing.Point(79, 3)
        Me.cmbSendingMessage.Name = "cmbSendingMessage"
        Me.cmbSendingMessage.Size = New System.Drawing.Size(475, 26)
        Me.cmbSendingMessage.TabIndex = 1
        '
        'RadLabel26
        '
        Me.RadLabel26.Location = New System.Drawing.Point(3, 35)
        Me.RadLabel26.Name = "RadLabel26"
        Me.RadLabel26.Size = New System.Drawing.Size(61, 18)
        Me.RadLabel26.TabIndex = 8
        Me.RadLabel26.Text = "Attachments:"
        '
        'lblEmailListInfo
        '
        Me.lblEmailListInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEmailListInfo.Location = New System.Drawing.Point(79, 115)
        Me.lblEmailListInfo.Name = "lblEmailListInfo"
        Me.lblEmailListInfo.Size = New System.Drawing.Size(475, 18)
        Me.lblEmailListInfo.TabIndex = 6
        Me.lblEmailListInfo.Text = "0 / 0"
        '
        'lblEmailSize
        '
        Me.lblEmailSize.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEmailSize.Location = New System.Drawing.Point(79, 59)
        Me.lblEmailSize.Name = "lblEmailSize"
        Me.lblEmailSize.Size = New System.Drawing.Size(475, 18)
        Me.lblEmailSize.TabIndex = 10
        Me.lblEmailSize.Text = "0 Kb"
        '
        'cmbSendingEmailList
        '
        Me.cmbSendingEmailList.AutoSize = False
        Me.cmbSendingEmailList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbSendingEmailList.DropDownAnimationEnabled = True
        Me.cmbSendingEmailList.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.cmbSendingEmailList.Location = New System.Drawing.Point(79, 83)
        Me.cmbSendingEmailList.Name = "cmbSendingEmailList"
        Me.cmbSendingEmailList.Size = New System.Drawing.Size(475, 26)
        Me.cmbSendingEmailList.TabIndex = 5
        '
        'lblEnclosures
        '
        Me.lblEnclosures.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEnclosures.Location = New System.Drawing.Point(79, 35)
        Me.lblEnclosures.Name = "lblEnclosures"
        Me.lblEnclosures.Size = New System.Drawing.Size(475, 18)
        Me.lblEnclosures.TabIndex = 7
        Me.lblEnclosures.Text = "0"
        '
        'RadLabel23
        '
        Me.RadLabel23.Location = New System.Drawing.Point(3, 83)
        Me.RadLabel23.Name = "RadLabel23"
        Me.RadLabel23.Size = New System.Drawing.Size(70, 18)
        Me.RadLabel23.TabIndex = 4
        Me.RadLabel23.Text = "Recipients:"
        '
        'RadLabel27
        '
        Me.RadLabel27.Location = New System.Drawing.Point(3, 59)
        Me.RadLabel27.Name = "RadLabel27"
        Me.RadLabel27.Size = New System.Drawing.Size(57, 18)
        Me.RadLabel27.TabIndex = 9
        Me.RadLabel27.Text = "Email size:"
        '
        'lblSendingFrom
        '
        Me.lblSendingFrom.AutoSize = False
        Me.lblSendingFrom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSendingFrom.Location = New System.Drawing.Point(79, 203)
        Me.lblSendingFrom.Name = "lblSendingFrom"
        Me.lblSendingFrom.Size = New System.Drawing.Size(475, 18)
        Me.lblSendingFrom.TabIndex = 3
        Me.lblSendingFrom.Text = "FromName <from@email.com>"
        '
        'RadLabel21
        '
        Me.RadLabel21.Location = New System.Drawing.Point(3, 203)
        Me.RadLabel21.Name = "RadLabel21"
        Me.RadLabel21.Size = New System.Drawing.Size(48, 18)
        Me.RadLabel21.TabIndex = 2
        Me.RadLabel21.Text = "From:"
        '
        'chkBatchMode
        '
        Me.chkBatchMode.AutoSize = False
        Me.chkBatchMode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkBatchMode.Location = New System.Drawing.Point(79, 227)
        Me.chkBatchMode.Name = "chkBatchMode"
        Me.chkBatchMode.Size = New System.Drawing.Size(475, 18)
        Me.chkBatchMode.TabIndex = 13
        Me.chkBatchMode.Text = "SMTP server rotation mode"
        '
        'RadLabel4
        '
        Me.RadLabel4.Location = New System.Drawing.Point(3, 171)
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.Size = New System.Drawing.Size(49, 18)
        Me.RadLabel4.TabIndex = 20
        Me.RadLabel4.Text = "Settings:"
        Me.RadLabel4.Visible = False
        '
        'chkOnlyNewSubscribers
        '
        Me.chkOnlyNewSubscribers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkOnlyNewSubscribers.Location = New System.Drawing.Point(79, 251)
        Me.chkOnlyNewSubscribers.Name = "chkOnlyNewSubscribers"
        Me.chkOnlyNewSubscribers.Size = New System.Drawing.Size(475, 18)
        Me.chkOnlyNewSubscribers.TabIndex = 21
        Me.chkOnlyNewSubscribers.Text = "Send only to new recipients"
        '
        'SplitPanel5
        '
        Me.SplitPanel5.Controls.Add(Me.WB1)
        Me.SplitPanel5.Location = New System.Drawing.Point(577, 0)
        Me.SplitPanel5.Name = "SplitPanel5"
        '
        '
        '
        Me.SplitPanel5.RootElement.MinSize = New System.Drawing.Size(25, 25)
        Me.SplitPanel5.Size = New System.Drawing.Size(354, 701)
        Me.SplitPanel5.SizeInfo.AutoSizeScale = New System.Drawing.SizeF(-0.118!, 0.0!)
        Me.SplitPanel5.SizeInfo.SplitterCorrection = New System.Drawing.Size(-118, 0)
        Me.SplitPanel5.TabIndex = 1
        Me.SplitPanel5.TabStop = False
        Me.SplitPanel5.Text = "SplitPanel5"
        '
        'WB1
        '
        Me.WB1.ActivateBrowserOnCreation = False
        Me.WB1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WB1.Location = New System.Drawing.Point(0, 0)
        Me.WB1.Margin = New System.Windows.Forms.Padding(5)
        Me.WB1.Name = "WB1"
        Me.WB1.Size = New System.Drawing.Size(354, 701)
        Me.WB1.TabIndex = 18
        '
        'pageScheduler
        '
        Me.pageScheduler.Controls.Add(Me.TableLayoutPanel22)
        Me.pageScheduler.Controls.Add(Me.Toolbar6)
        Me.pageScheduler.ItemSize = New System.Drawing.SizeF(107.0!, 45.0!)
        Me.pageScheduler.Location = New System.Drawing.Point(305, 4)
        Me.pageScheduler.Name = "pageScheduler"
        Me.pageScheduler.Size = New System.Drawing.Size(931, 701)
        Me.pageScheduler.Text = "Scheduler"
        '
        'TableLayoutPanel22
        '
        Me.TableLayoutPanel22.ColumnCount = 1
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel22.Controls.Add(Me.LWScheduler, 0, 0)
        Me.TableLayoutPanel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel22.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel22.Name = "TableLayoutPanel22"
        Me.TableLayoutPanel22.RowCount = 1
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel22.Size = New System.Drawing.Size(931, 701)
        Me.TableLayoutPanel22.TabIndex = 1
        '
        'LWScheduler
        '
        Me.LWScheduler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LWScheduler.Location = New System.Drawing.Point(3, 3)
        Me.LWScheduler.MasterTemplate.ViewDefinition = TableViewDefinition1
        Me.LWScheduler.Name = "LWScheduler"
        Me.LWScheduler.Size = New System.Drawing.Size(925, 695)
        Me.LWScheduler.TabIndex = 0
        '
        'Toolbar6
        '
        Me.Toolbar6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Toolbar6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Toolbar6.Location = New System.Drawing.Point(0, 0)
        Me.Toolbar6.Name = "Toolbar6"
        Me.Toolbar6.Rows.AddRange(New Telerik.WinControls.UI.CommandBarRowElement() {Me.CommandBarRowElement7})
        Me.Toolbar6.Size = New System.Drawing.Size(931, 0)
        Me.Toolbar6.TabIndex = 0
        '
        'CommandBarRowElement7
        '
        Me.CommandBarRowElement7.BackColor = System.Drawing.Color.Transparent
        Me.CommandBarRowElement7.BackColor2 = System.Drawing.Color.Transparent
        Me.CommandBarRowElement7.BackColor3 = System.Drawing.Color.Transparent
        Me.CommandBarRowElement7.BackColor4 = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CommandBarRowElement7.MinSize = New System.Drawing.Size(25, 25)
        Me.CommandBarRowElement7.Name = "CommandBarRowElement7"
        Me.CommandBarRowElement7.Strips.AddRange(New Telerik.WinControls.UI.CommandBarStripElement() {Me.CommandBarStripElement7})
        '
        'CommandBarStripElement7
        '
        Me.CommandBarStripElement7.BackColor = System.Drawing.Color.Transparent
        Me.CommandBarStripElement7.BackColor2 = System.Drawing.Color.Transparent
        Me.CommandBarStripElement7.BackColor3 = System.Drawing.Color.Transparent
        Me.CommandBarStripElement7.BackColor4 = System.Drawing.Color.Transparent
        '
        '
        '
        Me.CommandBarStripElement7.DisplayName = "CommandBarStripElement7"
        Me.CommandBarStripElement7.DrawBorder = False
        Me.CommandBarStripElement7.Items.AddRange(New Telerik.WinControls.UI.RadCommandBarBaseItem() {Me.btnScheduleRefresh, Me.btnEditSchedule, Me.btnRemoveSchedule, Me.btnHelp4})
        Me.CommandBarStripElement7.Name = "CommandBarStripElement7"
        '
        'btnScheduleRefresh
        '
        Me.btnScheduleRefresh.DisplayName = "CommandBarButton1"
        Me.btnScheduleRefresh.DrawText = True
        Me.btnScheduleRefresh.Image = My.Resources.Resources.icons8_available_updates_24___green
        Me.btnScheduleRefresh.Name = "btnScheduleRefresh"
        Me.btnScheduleRefresh.Text = "Refresh"
        Me.btnScheduleRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnEditSchedule
        '
        Me.btnEditSchedule.DisplayName = "CommandBarButton1"
        Me.btnEditSchedule.DrawText = True
        Me.btnEditSchedule.Image = My.Resources.Resources.icons8_pencil_32
        Me.btnEditSchedule.Name = "btnEditSchedule"
        Me.btnEditSchedule.Text = "Edit"
        Me.btnEditSchedule.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnRemoveSchedule
        '
        Me.btnRemoveSchedule.DisplayName = "CommandBarButton2"
        Me.btnRemoveSchedule.DrawText = True
        Me.btnRemoveSchedule.Image = My.Resources.Resources.remove241
        Me.btnRemoveSchedule.Name = "btnRemoveSchedule"
        Me.btnRemoveSchedule.Text = "Remove"
        Me.btnRemoveSchedule.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnHelp4
        '
        Me.btnHelp4.DisplayName = "CommandBarButton3"
        Me.btnHelp4.DrawText = True
        Me.btnHelp4.Image = My.Resources.Resources.Help_desk_24
        Me.btnHelp4.Name = "btnHelp4"
        Me.btnHelp4.Text = "Help"
        Me.btnHelp4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'pageReports
        '
        Me.pageReports.Controls.Add(Me.TableLayoutPanel18)
        Me.pageReports.Controls.Add(Me.Toolbar5)
        Me.pageReports.ItemSize = New System.Drawing.SizeF(107.0!, 45.0!)
        Me.pageReports.Location = New System.Drawing.Point(305, 4)
        Me.pageReports.Name = "pageReports"
        Me.pageReports.Size = New System.Drawing.Size(931, 701)
        Me.pageReports.Text = "Reports"
        '
        'TableLayoutPanel18
        '
        Me.TableLayoutPanel18.ColumnCount = 1
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel18.Controls.Add(Me.LWReports, 0, 0)
        Me.TableLayoutPanel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel18.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel18.Name = "TableLayoutPanel18"
        Me.TableLayoutPanel18.RowCount = 1
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel18.Size = New System.Drawing.Size(931, 701)
        Me.TableLayoutPanel18.TabIndex = 2
        '
        'LWReports
        '
        Me.LWReports.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LWReports.Location = New System.Drawing.Point(3, 3)
        Me.LWReports.MasterTemplate.ViewDefinition = TableViewDefinition2
        Me.LWReports.Name = "LWReports"
        Me.LWReports.Size = New System.Drawing.Size(925, 695)
        Me.LWReports.TabIndex = 0
        '
        'Toolbar5
        '
        Me.Toolbar5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Toolbar5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Toolbar5.Location = New System.Drawing.Point(0, 0)
        Me.Toolbar5.Name = "Toolbar5"
        Me.Toolbar5.Rows.AddRange(New Telerik.WinControls.UI.CommandBarRowElement() {Me.CommandBarRowElement6})
        Me.Toolbar5.Size = New System.Drawing.Size(931, 0)
        Me.Toolbar5.TabIndex = 1
        '
        'CommandBarRowElement6
        '
        Me.CommandBarRowElement6.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.CommandBarRowElement6.BackColor3 = System.Drawing.Color.WhiteSmoke
        Me.CommandBarRowElement6.BackColor4 = System.Drawing.Color.WhiteSmoke
        '
        '
        '
        Me.CommandBarRowElement6.MinSize = New System.Drawing.Size(25, 25)
        Me.CommandBarRowElement6.Name = "CommandBarRowElement6"
        Me.CommandBarRowElement6.Strips.AddRange(New Telerik.WinControls.UI.CommandBarStripElement() {Me.CommandBarStripElement6})
        '
        'CommandBarStripElement6
        '
        Me.CommandBarStripElement6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CommandBarStripElement6.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.CommandBarStripElement6.BackColor3 = System.Drawing.Color.WhiteSmoke
        Me.CommandBarStripElement6.BackColor4 = System.Drawing.Color.WhiteSmoke
        '
        '
        '
        Me.CommandBarStripElement6.DisplayName = "CommandBarStripElement6"
        Me.CommandBarStripElement6.DrawBorder = False
        Me.CommandBarStripElement6.Items.AddRange(New Telerik.WinControls.UI.RadCommandBarBaseItem() {Me.btnReportsRefresh, Me.btnRemoveReport, Me.btnSaveReport, Me.btnSyncUnsubscribes, Me.btnProcessBouncesReport, Me.btnHelp5})
        Me.CommandBarStripElement6.Name = "CommandBarStripElement6"
        '
        'btnReportsRefresh
        '
        Me.btnReportsRefresh.DisplayName = "CommandBarButton1"
        Me.btnReportsRefresh.DrawText = True
        Me.btnReportsRefresh.Image = My.Resources.Resources.icons8_available_updates_24___green
        Me.btnReportsRefresh.Name = "btnReportsRefresh"
        Me.btnReportsRefresh.Text = "Refresh"
        Me.btnReportsRefresh.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnRemoveReport
        '
        Me.btnRemoveReport.DisplayName = "CommandBarButton1"
        Me.btnRemoveReport.DrawText = True
        Me.btnRemoveReport.Image = My.Resources.Resources.remove241
        Me.btnRemoveReport.Name = "btnRemoveReport"
        Me.btnRemoveReport.Text = "Remove"
        Me.btnRemoveReport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnSaveReport
        '
        Me.btnSaveReport.DisplayName = "CommandBarButton2"
        Me.btnSaveReport.DrawText = True
        Me.btnSaveReport.Image = My.Resources.Resources.save24
        Me.btnSaveReport.Name = "btnSaveReport"
        Me.btnSaveReport.Text = "Save"
        Me.btnSaveReport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnSyncUnsubscribes
        '
        Me.btnSyncUnsubscribes.DisplayName = "CommandBarButton3"
        Me.btnSyncUnsubscribes.DrawText = True
        Me.btnSyncUnsubscribes.Image = My.Resources.Resources.redflag24_and_sync
        Me.btnSyncUnsubscribes.Name = "btnSyncUnsubscribes"
        Me.btnSyncUnsubscribes.Text = "Sync unsubscribe requests"
        Me.btnSyncUnsubscribes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnProcessBouncesReport
        '
        Me.btnProcessBouncesReport.DisplayName = "CommandBarButton3"
        Me.btnProcessBouncesReport.DrawText = True
        Me.btnProcessBouncesReport.Image = My.Resources.Resources.icons8_email_24
        Me.btnProcessBouncesReport.Name = "btnProcessBouncesReport"
        Me.btnProcessBouncesReport.Text = "Process bounces"
        Me.btnProcessBouncesReport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnHelp5
        '
        Me.btnHelp5.DisplayName = "CommandBarButton3"
        Me.btnHelp5.DrawText = True
        Me.btnHelp5.Image = My.Resources.Resources.Help_desk_24
        Me.btnHelp5.Name = "btnHelp5"
        Me.btnHelp5.Text = "Help"
        Me.btnHelp5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'pageProgramSettings
        '
        Me.pageProgramSettings.Controls.Add(Me.TableLayoutPanel34)
        Me.pageProgramSettings.ItemSize = New System.Drawing.SizeF(107.0!, 45.0!)
        Me.pageProgramSettings.Location = New System.Drawing.Point(305, 4)
        Me.pageProgramSettings.Name = "pageProgramSettings"
        Me.pageProgramSettings.Size = New System.Drawing.Size(931, 701)
        Me.pageProgramSettings.Text = "Program settings"
        '
        'TableLayoutPanel34
        '
        Me.TableLayoutPanel34.ColumnCount = 1
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel34.Controls.Add(Me.TableLayoutPanel40, 0, 4)
        Me.TableLayoutPanel34.Controls.Add(Me.btnChangeLanguage, 0, 0)
        Me.TableLayoutPanel34.Controls.Add(Me.RadGroupBox4, 0, 5)
        Me.TableLayoutPanel34.Controls.Add(Me.chkMinimizeToTray, 0, 1)
        Me.TableLayoutPanel34.Controls.Add(Me.TableLayoutPanel39, 0, 3)
        Me.TableLayoutPanel34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel34.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel34.Name = "TableLayoutPanel34"
        Me.TableLayoutPanel34.RowCount = 6
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 66.66666!))
        Me.TableLayoutPanel34.Size = New System.Drawing.Size(931, 701)
        Me.TableLayoutPanel34.TabIndex = 0
        '
        'TableLayoutPanel40
        '
        Me.TableLayoutPanel40.AutoSize = True
        Me.TableLayoutPanel40.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel40.ColumnCount = 3
        Me.TableLayoutPanel40.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel40.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel40.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel40.Controls.Add(Me.RadLabel33, 2, 1)
        Me.TableLayoutPanel40.Controls.Add(Me.txtSyncBounces, 1, 1)
        Me.TableLayoutPanel40.Controls.Add(Me.RadLabel31, 0, 1)
        Me.TableLayoutPanel40.Controls.Add(Me.RadLabel25, 0, 0)
        Me.TableLayoutPanel40.Controls.Add(Me.txtSyncUnsubscribeRequests, 1, 0)
        Me.TableLayoutPanel40.Controls.Add(Me.RadLabel32, 2, 0)
        Me.TableLayoutPanel40.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel40.Location = New System.Drawing.Point(3, 276)
        Me.TableLayoutPanel40.Name = "TableLayoutPanel40"
        Me.TableLayoutPanel40.RowCount = 2
        Me.TableLayoutPanel40.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel40.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel40.Size = New System.Drawing.Size(925, 136)
        Me.TableLayoutPanel40.TabIndex = 1
        '
        'RadLabel33
        '
        Me.RadLabel33.Location = New System.Drawing.Point(314, 29)
        Me.RadLabel33.Name = "RadLabel33"
        Me.RadLabel33.Size = New System.Drawing.Size(64, 18)
        Me.RadLabel33.TabIndex = 5
        Me.RadLabel33.Text = "minutes"
        '
        'txtSyncBounces
        '
        Me.txtSyncBounces.Location = New System.Drawing.Point(214, 29)
        Me.txtSyncBounces.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.txtSyncBounces.Name = "txtSyncBounces"
        Me.txtSyncBounces.NullableValue = New Decimal(New Integer() {60, 0, 0, 0})
        Me.txtSyncBounces.Size = New System.Drawing.Size(94, 20)
        Me.txtSyncBounces.TabIndex = 3
        Me.txtSyncBounces.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'RadLabel31
        '
        Me.RadLabel31.Location = New System.Drawing.Point(3, 29)
        Me.RadLabel31.Name = "RadLabel31"
        Me.RadLabel31.Size = New System.Drawing.Size(191, 18)
        Me.RadLabel31.TabIndex = 2
        Me.RadLabel31.Text = "Synchronize bounces every"
        '
        'RadLabel25
        '
        Me.RadLabel25.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel25.Name = "RadLabel25"
        Me.RadLabel25.Size = New System.Drawing.Size(205, 18)
        Me.RadLabel25.TabIndex = 0
        Me.RadLabel25.Text = "Synchronize unsubscribe requests every"
        '
        'txtSyncUnsubscribeRequests
        '
        Me.txtSyncUnsubscribeRequests.Location = New System.Drawing.Point(214, 3)
        Me.txtSyncUnsubscribeRequests.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.txtSyncUnsubscribeRequests.Name = "txtSyncUnsubscribeRequests"
        Me.txtSyncUnsubscribeRequests.NullableValue = New Decimal(New Integer() {60, 0, 0, 0})
        Me.txtSyncUnsubscribeRequests.Size = New System.Drawing.Size(94, 20)
        Me.txtSyncUnsubscribeRequests.TabIndex = 1
        Me.txtSyncUnsubscribeRequests.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'RadLabel32
        '
        Me.RadLabel32.Location = New System.Drawing.Point(314, 3)
        Me.RadLabel32.Name = "RadLabel32"
        Me.RadLabel32.Size = New System.Drawing.Size(64, 18)
        Me.RadLabel32.TabIndex = 4
        Me.RadLabel32.Text = "minutes"
        '
        'btnChangeLanguage
        '
        Me.btnChangeLanguage.AutoSize = True
        Me.btnChangeLanguage.Items.AddRange(New Telerik.WinControls.RadItem() {Me.RadMenuItem1})
        Me.btnChangeLanguage.Location = New System.Drawing.Point(3, 3)
        Me.btnChangeLanguage.Name = "btnChangeLanguage"
        Me.btnChangeLanguage.Padding = New System.Windows.Forms.Padding(3)
        Me.btnChangeLanguage.Size = New System.Drawing.Size(69, 20)
        Me.btnChangeLanguage.TabIndex = 11
        Me.btnChangeLanguage.Text = "Language"
        Me.btnChangeLanguage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'RadMenuItem1
        '
        Me.RadMenuItem1.Name = "RadMenuItem1"
        Me.RadMenuItem1.Text = "RadMenuItem1"
        Me.RadMenuItem1.UseCompatibleTextRendering = False
        '
        'RadGroupBox4
        '
        Me.RadGroupBox4.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox4.Controls.Add(Me.TableLayoutPanel35)
        Me.RadGroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadGroupBox4.HeaderText = "About"
        Me.RadGroupBox4.Location = New System.Drawing.Point(3, 418)
        Me.RadGroupBox4.Name = "RadGroupBox4"
        Me.RadGroupBox4.Padding = New System.Windows.Forms.Padding(2, 30, 2, 2)
        Me.RadGroupBox4.Size = New System.Drawing.Size(925, 280)
        Me.RadGroupBox4.TabIndex = 0
        Me.RadGroupBox4.Text = "About"
        '
        'TableLayoutPanel35
        '
        Me.TableLayoutPanel35.ColumnCount = 1
        Me.TableLayoutPanel35.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel35.Controls.Add(Me.TableLayoutPanel36, 0, 0)
        Me.TableLayoutPanel35.Controls.Add(Me.TableLayoutPanel37, 0, 1)
        Me.TableLayoutPanel35.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel35.Location = New System.Drawing.Point(2, 30)
        Me.TableLayoutPanel35.Name = "TableLayoutPanel35"
        Me.TableLayoutPanel35.RowCount = 3
        Me.TableLayoutPanel35.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel35.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel35.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel35.Size = New System.Drawing.Size(921, 248)
        Me.TableLayoutPanel35.TabIndex = 0
        '
        'TableLayoutPanel36
        '
        Me.TableLayoutPanel36.AutoSize = True
        Me.TableLayoutPanel36.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel36.ColumnCount = 1
        Me.TableLayoutPanel36.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel36.Controls.Add(Me.RadLabel22, 0, 0)
        Me.TableLayoutPanel36.Controls.Add(Me.lblLic, 0, 2)
        Me.TableLayoutPanel36.Controls.Add(Me.lblAccount, 0, 1)
        Me.TableLayoutPanel36.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel36.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel36.Name = "TableLayoutPanel36"
        Me.TableLayoutPanel36.RowCount = 3
        Me.TableLayoutPanel36.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel36.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel36.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel36.Size = New System.Drawing.Size(915, 72)
        Me.TableLayoutPanel36.TabIndex = 3
        '
        'RadLabel22
        '
        Me.RadLabel22.AutoSize = False
        Me.RadLabel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadLabel22.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel22.Name = "RadLabel22"
        Me.RadLabel22.Size = New System.Drawing.Size(909, 18)
        Me.RadLabel22.TabIndex = 0
        Me.RadLabel22.Text = "(c) 2017-2023 ZalveNo Software. All rights reserved."
        '
        'lblLic
        '
        Me.lblLic.AutoSize = False
        Me.lblLic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLic.Location = New System.Drawing.Point(3, 51)
        Me.lblLic.Name = "lblLic"
        Me.lblLic.Size = New System.Drawing.Size(909, 18)
        Me.lblLic.TabIndex = 1
        Me.lblLic.Text = "License: 0"
        '
        'lblAccount
        '
        Me.lblAccount.AutoSize = False
        Me.lblAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAccount.Location = New System.Drawing.Point(3, 27)
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Size = New System.Drawing.Size(909, 18)
        Me.lblAccount.TabIndex = 2
        Me.lblAccount.Text = "Account: 0"
        '
        'TableLayoutPanel37
        '
        Me.TableLayoutPanel37.AutoSize = True
        Me.TableLayoutPanel37.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel37.ColumnCount = 2
        Me.TableLayoutPanel37.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel37.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel37.Controls.Add(Me.LinkLabel2, 1, 1)
        Me.TableLayoutPanel37.Controls.Add(Me.LinkLabel1, 1, 0)
        Me.TableLayoutPanel37.Controls.Add(Me.RadLabel28, 0, 1)
        Me.TableLayoutPanel37.Controls.Add(Me.RadLabel30, 0, 0)
        Me.TableLayoutPanel37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel37.Location = New System.Drawing.Point(3, 81)
        Me.TableLayoutPanel37.Name = "TableLayoutPanel37"
        Me.TableLayoutPanel37.RowCount = 2
        Me.TableLayoutPanel37.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel37.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel37.Size = New System.Drawing.Size(915, 48)
        Me.TableLayoutPanel37.TabIndex = 4
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(106, 29)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(125, 13)
        Me.LinkLabel2.TabIndex = 3
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "https://mailer.example/"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(106, 5)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(135, 13)
        Me.LinkLabel1.TabIndex = 2
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "support@mailer.example"
        '
        'RadLabel28
        '
        Me.RadLabel28.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.RadLabel28.Location = New System.Drawing.Point(3, 27)
        Me.RadLabel28.Name = "RadLabel28"
        Me.RadLabel28.Size = New System.Drawing.Size(85, 18)
        Me.RadLabel28.TabIndex = 2
        Me.RadLabel28.Text = "Official website:"
        '
        'RadLabel30
        '
        Me.RadLabel30.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.RadLabel30.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel30.Name = "RadLabel30"
        Me.RadLabel30.Size = New System.Drawing.Size(97, 18)
        Me.RadLabel30.TabIndex = 0
        Me.RadLabel30.Text = "Technical support:"
        '
        'chkMinimizeToTray
        '
        Me.chkMinimizeToTray.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkMinimizeToTray.Location = New System.Drawing.Point(3, 29)
        Me.chkMinimizeToTray.Name = "chkMinimizeToTray"
        Me.chkMinimizeToTray.Size = New System.Drawing.Size(925, 18)
        Me.chkMinimizeToTray.TabIndex = 12
        Me.chkMinimizeToTray.Text = "Minimize to tray"
        '
        'TableLayoutPanel39
        '
        Me.TableLayoutPanel39.ColumnCount = 1
        Me.TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel39.Controls.Add(Me.RadLabel24, 0, 0)
        Me.TableLayoutPanel39.Controls.Add(Me.txtQuery, 0, 1)
        Me.TableLayoutPanel39.Controls.Add(Me.btnExecQuery, 0, 2)
        Me.TableLayoutPanel39.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel39.Location = New System.Drawing.Point(3, 73)
        Me.TableLayoutPanel39.Name = "TableLayoutPanel39"
        Me.TableLayoutPanel39.RowCount = 3
        Me.TableLayoutPanel39.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel39.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel39.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel39.Size = New System.Drawing.Size(925, 197)
        Me.TableLayoutPanel39.TabIndex = 13
        '
        'RadLabel24
        '
        Me.RadLabel24.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel24.Name = "RadLabel24"
        Me.RadLabel24.Size = New System.Drawing.Size(64, 18)
        Me.RadLabel24.TabIndex = 0
        Me.RadLabel24.Text = "SQL query:"
        '
        'txtQuery
        '
        Me.txtQuery.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtQuery.Location = New System.Drawing.Point(3, 27)
        Me.txtQuery.Multiline = True
        Me.txtQuery.Name = "txtQuery"
        '
        '
        '
        Me.txtQuery.RootElement.StretchVertically = True
        Me.txtQuery.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtQuery.Size = New System.Drawing.Size(919, 133)
        Me.txtQuery.TabIndex = 1
        '
        'btnExecQuery
        '
        Me.btnExecQuery.AutoSize = True
        Me.btnExecQuery.Location = New System.Drawing.Point(3, 166)
        Me.btnExecQuery.Name = "btnExecQuery"
        Me.btnExecQuery.Padding = New System.Windows.Forms.Padding(5)
        Me.btnExecQuery.Size = New System.Drawing.Size(70, 28)
        Me.btnExecQuery.TabIndex = 2
        Me.btnExecQuery.Text = "Exec query"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'tmrScheduler
        '
        Me.tmrScheduler.Enabled = True
        Me.tmrScheduler.Interval = 2000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "ZalveNo MAILER"
        '
        'CommandBarDropDownButton1
        '
        Me.CommandBarDropDownButton1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBarDropDownButton1.DisabledTextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        Me.CommandBarDropDownButton1.DisplayName = "CommandBarDropDownButton1"
        Me.CommandBarDropDownButton1.DrawText = False
        Me.CommandBarDropDownButton1.Image = My.Resources.Resources.preview32
        Me.CommandBarDropDownButton1.Items.AddRange(New Telerik.WinControls.RadItem() {Me.PreviewInBrowser, Me.PreviewInOutlook})
        Me.CommandBarDropDownButton1.Name = "CommandBarDropDownButton1"
        Me.CommandBarDropDownButton1.Text = "Предпросмотр"
        Me.CommandBarDropDownButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CommandBarDropDownButton1.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SystemDefault
        Me.CommandBarDropDownButton1.UseCompatibleTextRendering = False
        '
        'menuLWList
        '
        Me.menuLWList.Items.AddRange(New Telerik.WinControls.RadItem() {Me.menuListAdd, Me.RadMenuSeparatorItem2, Me.menuListCopy, Me.RadMenuSeparatorItem1, Me.menuListSubscribe, Me.menuListUNsubscribe, Me.menuListActivate, Me.menuListDeactivate, Me.menuClearHistory, Me.RadMenuSeparatorItem3, Me.menuListRemove})
        '
        'menuListAdd
        '
        Me.menuListAdd.Name = "menuListAdd"
        Me.menuListAdd.Text = "Add contact"
        '
        'RadMenuSeparatorItem2
        '
        Me.RadMenuSeparatorItem2.Name = "RadMenuSeparatorItem2"
        Me.RadMenuSeparatorItem2.Text = "RadMenuSeparatorItem2"
        Me.RadMenuSeparatorItem2.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'menuListCopy
        '
        Me.menuListCopy.Name = "menuListCopy"
        Me.menuListCopy.Text = "Copy emails to clipboard"
        '
        'RadMenuSeparatorItem1
        '
        Me.RadMenuSeparatorItem1.Name = "RadMenuSeparatorItem1"
        Me.RadMenuSeparatorItem1.Text = "RadMenuSeparatorItem1"
        Me.RadMenuSeparatorItem1.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'menuListSubscribe
        '
        Me.menuListSubscribe.Name = "menuListSubscribe"
        Me.menuListSubscribe.Text = "Subscribe"
        '
        'menuListUNsubscribe
        '
        Me.menuListUNsubscribe.Name = "menuListUNsubscribe"
        Me.menuListUNsubscribe.Text = "Unsubscribe"
        '
        'menuListActivate
        '
        Me.menuListActivate.Name = "menuListActivate"
        Me.menuListActivate.Text = "Enable"
        '
        'menuListDeactivate
        '
        Me.menuListDeactivate.Name = "menuListDeactivate"
        Me.menuListDeactivate.Text = "Disable"
        '
        'menuClearHistory
        '
        Me.menuClearHistory.Name = "menuClearHistory"
        Me.menuClearHistory.Text = "Clear mailing history"
        '
        'RadMenuSeparatorItem3
        '
        Me.RadMenuSeparatorItem3.Name = "RadMenuSeparatorItem3"
        Me.RadMenuSeparatorItem3.Text = "RadMenuSeparatorItem3"
        Me.RadMenuSeparatorItem3.TextAlignment = System.Drawing.ContentAlignment.MiddleLeft
        '
        'menuListRemove
        '
        Me.menuListRemove.Name = "menuListRemove"
        Me.menuListRemove.Text = "Remove"
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1240, 709)
        Me.Controls.Add(Me.MainTab)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZalveNo Sender"
        CType(Me.MainTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTab.ResumeLayout(False)
        Me.pageCreateEmail.ResumeLayout(False)
        Me.pageCreateEmail.PerformLayout()
        CType(Me.RadPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadPanel3.ResumeLayout(False)
        CType(Me.RadSplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadSplitContainer1.ResumeLayout(False)
        CType(Me.SplitPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitPanel1.ResumeLayout(False)
        Me.SplitPanel1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        CType(Me.btnAddEnclosure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LWEnclosures.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LWEnclosures, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LWEnclosures.ResumeLayout(False)
        CType(Me.cmbMessageList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel25.ResumeLayout(False)
        Me.TableLayoutPanel25.PerformLayout()
        CType(Me.chkReturnReceipt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnHelp3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSendTestEmail2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnStartSending, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel21.ResumeLayout(False)
        CType(Me.RadLabel29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSendingSettingsChecked, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSendingSettings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSendingMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEmailListInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEmailSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSendingEmailList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEnclosures, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSendingFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBatchMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOnlyNewSubscribers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pageScheduler.ResumeLayout(False)
        Me.TableLayoutPanel22.ResumeLayout(False)
        CType(Me.LWScheduler, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Toolbar6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pageReports.ResumeLayout(False)
        Me.TableLayoutPanel18.ResumeLayout(False)
        CType(Me.LWReports, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Toolbar5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pageProgramSettings.ResumeLayout(False)
        Me.TableLayoutPanel34.ResumeLayout(False)
        Me.TableLayoutPanel34.PerformLayout()
        Me.TableLayoutPanel40.ResumeLayout(False)
        Me.TableLayoutPanel40.PerformLayout()
        CType(Me.RadLabel33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSyncBounces, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSyncUnsubscribeRequests, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnChangeLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox4.ResumeLayout(False)
        Me.TableLayoutPanel35.ResumeLayout(False)
        Me.TableLayoutPanel35.PerformLayout()
        Me.TableLayoutPanel36.ResumeLayout(False)
        Me.TableLayoutPanel36.PerformLayout()
        CType(Me.RadLabel22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAccount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel37.ResumeLayout(False)
        Me.TableLayoutPanel37.PerformLayout()
        CType(Me.RadLabel28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMinimizeToTray, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel39.ResumeLayout(False)
        Me.TableLayoutPanel39.PerformLayout()
        CType(Me.RadLabel24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQuery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnExecQuery, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
