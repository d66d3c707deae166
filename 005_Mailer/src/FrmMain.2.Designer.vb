Partial Class FrmMain
    Inherits Telerik.WinControls.UI.RadForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim TableViewDefinition5 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Me.btnTextFromHTML.Size = New System.Drawing.Size(89, 20)
        Me.btnTextFromHTML.TabIndex = 1
        Me.btnTextFromHTML.Text = "Text from HTML"
        '
        'chkPlainTextOnly
        '
        Me.chkPlainTextOnly.Location = New System.Drawing.Point(98, 3)
        Me.chkPlainTextOnly.Name = "chkPlainTextOnly"
        Me.chkPlainTextOnly.Size = New System.Drawing.Size(90, 18)
        Me.chkPlainTextOnly.TabIndex = 2
        Me.chkPlainTextOnly.Text = "Plain text only"
        '
        'txtPlainText
        '
        Me.txtPlainText.AcceptsReturn = True
        Me.txtPlainText.AcceptsTab = True
        Me.txtPlainText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPlainText.Location = New System.Drawing.Point(3, 35)
        Me.txtPlainText.MaxLength = 3276700
        Me.txtPlainText.Multiline = True
        Me.txtPlainText.Name = "txtPlainText"
        Me.txtPlainText.RootElement.StretchVertically = True
        Me.txtPlainText.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPlainText.Size = New System.Drawing.Size(925, 99)
        Me.txtPlainText.TabIndex = 0
        '
        'Toolbar1
        '
        Me.Toolbar1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Toolbar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Toolbar1.Location = New System.Drawing.Point(0, 0)
        Me.Toolbar1.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.Toolbar1.Name = "Toolbar1"
        Me.Toolbar1.Rows.AddRange(New Telerik.WinControls.UI.CommandBarRowElement() {Me.CommandBarRowElement1, Me.CommandBarRowElement8})
        Me.Toolbar1.Size = New System.Drawing.Size(931, 36)
        Me.Toolbar1.TabIndex = 13
        '
        'CommandBarRowElement1
        '
        Me.CommandBarRowElement1.AutoSize = True
        Me.CommandBarRowElement1.AutoSizeMode = Telerik.WinControls.RadAutoSizeMode.WrapAroundChildren
        Me.CommandBarRowElement1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBarRowElement1.BackColor2 = System.Drawing.Color.Transparent
        Me.CommandBarRowElement1.BackColor3 = System.Drawing.Color.Transparent
        Me.CommandBarRowElement1.BackColor4 = System.Drawing.Color.Transparent
        Me.CommandBarRowElement1.MinSize = New System.Drawing.Size(25, 25)
        Me.CommandBarRowElement1.Name = "CommandBarRowElement1"
        Me.CommandBarRowElement1.Strips.AddRange(New Telerik.WinControls.UI.CommandBarStripElement() {Me.CommandBarStripElement1})
        '
        'CommandBarStripElement1
        '
        Me.CommandBarStripElement1.AutoSize = True
        Me.CommandBarStripElement1.AutoSizeMode = Telerik.WinControls.RadAutoSizeMode.WrapAroundChildren
        Me.CommandBarStripElement1.AutoToolTip = True
        Me.CommandBarStripElement1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBarStripElement1.BackColor2 = System.Drawing.Color.Transparent
        Me.CommandBarStripElement1.BackColor3 = System.Drawing.Color.Transparent
        Me.CommandBarStripElement1.BackColor4 = System.Drawing.Color.Transparent
        Me.CommandBarStripElement1.CanFocus = True
        Me.CommandBarStripElement1.DisplayName = "CommandBarStripElement1"
        Me.CommandBarStripElement1.DrawBorder = False
        Me.CommandBarStripElement1.DrawFill = True
        Me.CommandBarStripElement1.EnableDragging = False
        Me.CommandBarStripElement1.Items.AddRange(New Telerik.WinControls.UI.RadCommandBarBaseItem() {Me.CommandBarLabel1, Me.CommandBarHostItem1, Me.CommandBarSeparator1, Me.btnNewEmail2, Me.btnSaveEmail2, Me.btnEditEmail2, Me.btnRemoveEmail2, Me.CommandBarSeparator5, Me.btnMessagePreview4, Me.btnSpamCheck3, Me.CommandBarSeparator2, Me.btnImportEmail2, Me.btnExportEmail2, Me.CommandBarSeparator9, Me.btnHelp0})
        Me.CommandBarStripElement1.Name = "CommandBarStripElement1"
        Me.CommandBarStripElement1.StretchHorizontally = True
        Me.CommandBarStripElement1.StretchVertically = False
        '
        'CommandBarLabel1
        '
        Me.CommandBarLabel1.Alignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.CommandBarLabel1.DisplayName = "CommandBarLabel1"
        Me.CommandBarLabel1.Name = "CommandBarLabel1"
        Me.CommandBarLabel1.Text = "Message:"
        '
        'CommandBarHostItem1
        '
        Me.CommandBarHostItem1.BackColor = System.Drawing.Color.Transparent
        Me.CommandBarHostItem1.BackColor2 = System.Drawing.Color.Transparent
        Me.CommandBarHostItem1.BackColor3 = System.Drawing.Color.Transparent
        Me.CommandBarHostItem1.BackColor4 = System.Drawing.Color.Transparent
        Me.CommandBarHostItem1.DisplayName = "CommandBarHostItem1"
        Me.CommandBarHostItem1.DrawFill = True
        Me.CommandBarHostItem1.Name = "CommandBarHostItem1"
        Me.CommandBarHostItem1.StretchHorizontally = True
        Me.CommandBarHostItem1.Text = "CommandBarHostItem1"
        '
        'CommandBarSeparator1
        '
        Me.CommandBarSeparator1.DisplayName = "CommandBarSeparator1"
        Me.CommandBarSeparator1.Name = "CommandBarSeparator1"
        Me.CommandBarSeparator1.VisibleInOverflowMenu = False
        '
        'btnNewEmail2
        '
        Me.btnNewEmail2.DisplayName = "CommandBarButton1"
        Me.btnNewEmail2.DrawBackgroundImage = True
        Me.btnNewEmail2.DrawText = True
        Me.btnNewEmail2.EnableRippleAnimation = False
        Me.btnNewEmail2.Image = My.Resources.Resources.newemail32
        Me.btnNewEmail2.Name = "btnNewEmail2"
        Me.btnNewEmail2.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.btnNewEmail2.Text = "New"
        Me.btnNewEmail2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnSaveEmail2
        '
        Me.btnSaveEmail2.DisplayName = "CommandBarButton2"
        Me.btnSaveEmail2.DrawText = True
        Me.btnSaveEmail2.Image = My.Resources.Resources.saveemail32
        Me.btnSaveEmail2.Name = "btnSaveEmail2"
        Me.btnSaveEmail2.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.btnSaveEmail2.Text = "Save"
        Me.btnSaveEmail2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnEditEmail2
        '
        Me.btnEditEmail2.AccessibleDescription = "btnEditEmail2"
        Me.btnEditEmail2.AccessibleName = "btnEditEmail2"
        Me.btnEditEmail2.DisplayName = "CommandBarButton3"
        Me.btnEditEmail2.Image = My.Resources.Resources.editemail32
        Me.btnEditEmail2.Name = "btnEditEmail2"
        Me.btnEditEmail2.Text = "CommandBarButton3"
        '
        'btnRemoveEmail2
        '
        Me.btnRemoveEmail2.DisplayName = "CommandBarButton3"
        Me.btnRemoveEmail2.DrawText = False
        Me.btnRemoveEmail2.Image = My.Resources.Resources.removeemail32_2
        Me.btnRemoveEmail2.Name = "btnRemoveEmail2"
        Me.btnRemoveEmail2.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.btnRemoveEmail2.Text = "Remove"
        Me.btnRemoveEmail2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'CommandBarSeparator5
        '
        Me.CommandBarSeparator5.DisplayName = "CommandBarSeparator5"
        Me.CommandBarSeparator5.Name = "CommandBarSeparator5"
        Me.CommandBarSeparator5.VisibleInOverflowMenu = False
        '
        'btnMessagePreview4
        '
        Me.btnMessagePreview4.BackColor = System.Drawing.Color.Transparent
        Me.btnMessagePreview4.DisplayName = "CommandBarDropDownButton1"
        Me.btnMessagePreview4.DrawText = True
        Me.btnMessagePreview4.Image = My.Resources.Resources.preview32
        Me.btnMessagePreview4.Items.AddRange(New Telerik.WinControls.RadItem() {Me.PreviewInBrowser, Me.PreviewInOutlook, Me.PreviewInBrowser2, Me.PreviewInOutlook2})
        Me.btnMessagePreview4.Name = "btnMessagePreview4"
        Me.btnMessagePreview4.Text = "Preview"
        Me.btnMessagePreview4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'PreviewInBrowser
        '
        Me.PreviewInBrowser.Name = "PreviewInBrowser"
        Me.PreviewInBrowser.Text = "In browser"
        '
        'PreviewInOutlook
        '
        Me.PreviewInOutlook.Name = "PreviewInOutlook"
        Me.PreviewInOutlook.Text = "In email client"
        '
        'PreviewInBrowser2
        '
        Me.PreviewInBrowser2.Name = "PreviewInBrowser2"
        Me.PreviewInBrowser2.Text = "In browser"
        '
        'PreviewInOutlook2
        '
        Me.PreviewInOutlook2.Name = "PreviewInOutlook2"
        Me.PreviewInOutlook2.Text = "In email client"
        '
        'btnSpamCheck3
        '
        Me.btnSpamCheck3.BackColor = System.Drawing.Color.Transparent
        Me.btnSpamCheck3.DisplayName = "CommandBarDropDownButton1"
        Me.btnSpamCheck3.DrawText = True
        Me.btnSpamCheck3.Image = My.Resources.Resources.meter32
        Me.btnSpamCheck3.Items.AddRange(New Telerik.WinControls.RadItem() {Me.btnSpamAssassinCheck, Me.btnMailTesterCheck})
        Me.btnSpamCheck3.Name = "btnSpamCheck3"
        Me.btnSpamCheck3.Text = "Spam check"
        Me.btnSpamCheck3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnSpamAssassinCheck
        '
        Me.btnSpamAssassinCheck.Name = "btnSpamAssassinCheck"
        Me.btnSpamAssassinCheck.Text = "Spam assassin check"
        '
        'btnMailTesterCheck
        '
        Me.btnMailTesterCheck.Name = "btnMailTesterCheck"
        Me.btnMailTesterCheck.Text = "Mail-tester.com check"
        '
        'CommandBarSeparator2
        '
        Me.CommandBarSeparator2.DisplayName = "CommandBarSeparator2"
        Me.CommandBarSeparator2.Name = "CommandBarSeparator2"
        Me.CommandBarSeparator2.VisibleInOverflowMenu = False
        '
        'btnImportEmail2
        '
        Me.btnImportEmail2.DisplayName = "CommandBarButton4"
        Me.btnImportEmail2.DrawText = False
        Me.btnImportEmail2.Image = My.Resources.Resources.importemail32
        Me.btnImportEmail2.Name = "btnImportEmail2"
        Me.btnImportEmail2.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.btnImportEmail2.Text = "Import..."
        Me.btnImportEmail2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnExportEmail2
        '
        Me.btnExportEmail2.DisplayName = "CommandBarButton5"
        Me.btnExportEmail2.DrawText = False
        Me.btnExportEmail2.Image = My.Resources.Resources.exportemail32
        Me.btnExportEmail2.Name = "btnExportEmail2"
        Me.btnExportEmail2.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.btnExportEmail2.Text = "Export..."
        Me.btnExportEmail2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'CommandBarSeparator9
        '
        Me.CommandBarSeparator9.DisplayName = "CommandBarSeparator9"
        Me.CommandBarSeparator9.Name = "CommandBarSeparator9"
        Me.CommandBarSeparator9.VisibleInOverflowMenu = False
        '
        'btnHelp0
        '
        Me.btnHelp0.DisplayName = "CommandBarButton3"
        Me.btnHelp0.Image = CType(resources.GetObject("btnHelp0.Image"), System.Drawing.Image)
        Me.btnHelp0.Name = "btnHelp0"
        Me.btnHelp0.Text = "Help"
        '
        'CommandBarRowElement8
        '
        Me.CommandBarRowElement8.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.CommandBarRowElement8.MinSize = New System.Drawing.Size(25, 25)
        Me.CommandBarRowElement8.Name = "CommandBarRowElement8"
        Me.CommandBarRowElement8.RightToLeft = False
        Me.CommandBarRowElement8.Strips.AddRange(New Telerik.WinControls.UI.CommandBarStripElement() {Me.CommandBarStripElement8})
        Me.CommandBarRowElement8.Visibility = Telerik.WinControls.ElementVisibility.Collapsed
        '
        'CommandBarStripElement8
        '
        Me.CommandBarStripElement8.Alignment = System.Drawing.ContentAlignment.TopLeft
        Me.CommandBarStripElement8.BackColor = System.Drawing.Color.Transparent
        Me.CommandBarStripElement8.BackColor2 = System.Drawing.Color.Transparent
        Me.CommandBarStripElement8.BackColor3 = System.Drawing.Color.Transparent
        Me.CommandBarStripElement8.BackColor4 = System.Drawing.Color.Transparent
        Me.CommandBarStripElement8.DisplayName = "CommandBarStripElement8"
        Me.CommandBarStripElement8.DrawBorder = False
        Me.CommandBarStripElement8.Items.AddRange(New Telerik.WinControls.UI.RadCommandBarBaseItem() {Me.CommandBarDropDownButton2, Me.CommandBarDropDownButton3, Me.CommandBarSeparator6, Me.CommandBarButton1, Me.CommandBarButton2})
        Me.CommandBarStripElement8.Name = "CommandBarStripElement8"
        Me.CommandBarStripElement8.RightToLeft = False
        '
        'CommandBarDropDownButton2
        '
        Me.CommandBarDropDownButton2.BackColor = System.Drawing.Color.Transparent
        Me.CommandBarDropDownButton2.DisplayName = "CommandBarDropDownButton2"
        Me.CommandBarDropDownButton2.DrawText = True
        Me.CommandBarDropDownButton2.Image = My.Resources.Resources.preview32
        Me.CommandBarDropDownButton2.Name = "CommandBarDropDownButton2"
        Me.CommandBarDropDownButton2.Text = "Предпросмотр"
        Me.CommandBarDropDownButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'CommandBarDropDownButton3
        '
        Me.CommandBarDropDownButton3.BackColor = System.Drawing.Color.Transparent
        Me.CommandBarDropDownButton3.DisplayName = "CommandBarDropDownButton3"
        Me.CommandBarDropDownButton3.DrawText = True
        Me.CommandBarDropDownButton3.Image = My.Resources.Resources.meter32
        Me.CommandBarDropDownButton3.Name = "CommandBarDropDownButton3"
        Me.CommandBarDropDownButton3.Text = "Проверка на спам"
        Me.CommandBarDropDownButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'CommandBarSeparator6
        '
        Me.CommandBarSeparator6.DisplayName = "CommandBarSeparator6"
        Me.CommandBarSeparator6.Name = "CommandBarSeparator6"
        Me.CommandBarSeparator6.VisibleInOverflowMenu = False
        '
        'CommandBarButton1
        '
        Me.CommandBarButton1.DisplayName = "CommandBarButton1"
        Me.CommandBarButton1.DrawText = True
        Me.CommandBarButton1.Image = My.Resources.Resources.importemail32
        Me.CommandBarButton1.Name = "CommandBarButton1"
        Me.CommandBarButton1.Text = "Импорт"
        Me.CommandBarButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'CommandBarButton2
        '
        Me.CommandBarButton2.DisplayName = "CommandBarButton2"
        Me.CommandBarButton2.DrawText = True
        Me.CommandBarButton2.Image = My.Resources.Resources.exportemail32
        Me.CommandBarButton2.Name = "CommandBarButton2"
        Me.CommandBarButton2.Text = "Экспорт"
        Me.CommandBarButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'pageEmailList
        '
        Me.pageEmailList.Controls.Add(Me.RadPanel2)
        Me.pageEmailList.Controls.Add(Me.Toolbar2)
        Me.pageEmailList.ItemSize = New System.Drawing.SizeF(107.0!, 45.0!)
        Me.pageEmailList.Location = New System.Drawing.Point(305, 4)
        Me.pageEmailList.Name = "pageEmailList"
        Me.pageEmailList.Size = New System.Drawing.Size(931, 701)
        Me.pageEmailList.Text = "Recipients"
        '
        'RadPanel2
        '
        Me.RadPanel2.Controls.Add(Me.TableLayoutPanel8)
        Me.RadPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadPanel2.Location = New System.Drawing.Point(0, 0)
        Me.RadPanel2.Name = "RadPanel2"
        Me.RadPanel2.Size = New System.Drawing.Size(931, 701)
        Me.RadPanel2.TabIndex = 2
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.Toolbar3, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.LWList, 0, 1)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 3
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(931, 701)
        Me.TableLayoutPanel8.TabIndex = 0
        '
        'Toolbar3
        '
        Me.Toolbar3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Toolbar3.Location = New System.Drawing.Point(3, 3)
        Me.Toolbar3.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.Toolbar3.Name = "Toolbar3"
        Me.Toolbar3.Rows.AddRange(New Telerik.WinControls.UI.CommandBarRowElement() {Me.CommandBarRowElement4, Me.CommandBarRowElement5})
        Me.Toolbar3.Size = New System.Drawing.Size(925, 1)
        Me.Toolbar3.TabIndex = 2
        '
        'CommandBarRowElement4
        '
        Me.CommandBarRowElement4.MinSize = New System.Drawing.Size(25, 25)
        Me.CommandBarRowElement4.Name = "CommandBarRowElement4"
        Me.CommandBarRowElement4.Strips.AddRange(New Telerik.WinControls.UI.CommandBarStripElement() {Me.CommandBarStripElement4})
        '
        'CommandBarStripElement4
        '
        Me.CommandBarStripElement4.DisplayName = "CommandBarStripElement4"
        Me.CommandBarStripElement4.DrawBorder = False
        Me.CommandBarStripElement4.Items.AddRange(New Telerik.WinControls.UI.RadCommandBarBaseItem() {Me.btnListItemAdd3, Me.btnListItemRemove3, Me.CommandBarSeparator10, Me.btnEmailListImport3, Me.btnEmailListExport3, Me.CommandBarSeparator11, Me.btnEmailListHistory3, Me.CommandBarSeparator12, Me.btnSearch3, Me.CommandBarSeparator7, Me.btnEmailListSync, Me.btnEmailListUnsubscribed, Me.CommandBarSeparator8, Me.btnProcessBounces})
        Me.CommandBarStripElement4.Name = "CommandBarStripElement4"
        '
        'btnListItemAdd3
        '
        Me.btnListItemAdd3.DisplayName = "CommandBarButton1"
        Me.btnListItemAdd3.DrawText = True
        Me.btnListItemAdd3.Image = My.Resources.Resources.plus16
        Me.btnListItemAdd3.Name = "btnListItemAdd3"
        Me.btnListItemAdd3.Text = "Add contact"
        Me.btnListItemAdd3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnListItemRemove3
        '
        Me.btnListItemRemove3.DisplayName = "CommandBarButton2"
        Me.btnListItemRemove3.DrawText = True
        Me.btnListItemRemove3.Image = My.Resources.Resources.remove161
        Me.btnListItemRemove3.Name = "btnListItemRemove3"
        Me.btnListItemRemove3.Text = "Remove"
        Me.btnListItemRemove3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'CommandBarSeparator10
        '
        Me.CommandBarSeparator10.DisplayName = "CommandBarSeparator10"
        Me.CommandBarSeparator10.Name = "CommandBarSeparator10"
        Me.CommandBarSeparator10.VisibleInOverflowMenu = False
        '
        'btnEmailListImport3
        '
        Me.btnEmailListImport3.DisplayName = "CommandBarButton1"
        Me.btnEmailListImport3.DrawText = True
        Me.btnEmailListImport3.Image = My.Resources.Resources.importemail16
        Me.btnEmailListImport3.Name = "btnEmailListImport3"
        Me.btnEmailListImport3.Text = "Import"
        Me.btnEmailListImport3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnEmailListExport3
        '
        Me.btnEmailListExport3.DisplayName = "CommandBarButton2"
        Me.btnEmailListExport3.DrawText = True
        Me.btnEmailListExport3.Image = My.Resources.Resources.exportemail16
        Me.btnEmailListExport3.Name = "btnEmailListExport3"
        Me.btnEmailListExport3.Text = "Export"
        Me.btnEmailListExport3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'CommandBarSeparator11
        '
        Me.CommandBarSeparator11.DisplayName = "CommandBarSeparator11"
        Me.CommandBarSeparator11.Name = "CommandBarSeparator11"
        Me.CommandBarSeparator11.VisibleInOverflowMenu = False
        '
        'btnEmailListHistory3
        '
        Me.btnEmailListHistory3.DisplayName = "CommandBarButton1"
        Me.btnEmailListHistory3.DrawText = True
        Me.btnEmailListHistory3.Image = My.Resources.Resources.info16
        Me.btnEmailListHistory3.Name = "btnEmailListHistory3"
        Me.btnEmailListHistory3.Text = "History"
        Me.btnEmailListHistory3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'CommandBarSeparator12
        '
        Me.CommandBarSeparator12.DisplayName = "CommandBarSeparator12"
        Me.CommandBarSeparator12.Name = "CommandBarSeparator12"
        Me.CommandBarSeparator12.VisibleInOverflowMenu = False
        '
        'btnSearch3
        '
        Me.btnSearch3.DisplayName = "CommandBarButton1"
        Me.btnSearch3.DrawText = True
        Me.btnSearch3.Image = My.Resources.Resources.search16
        Me.btnSearch3.Name = "btnSearch3"
        Me.btnSearch3.Text = "Search"
        Me.btnSearch3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'CommandBarSeparator7
        '
        Me.CommandBarSeparator7.DisplayName = "CommandBarSeparator7"
        Me.CommandBarSeparator7.Name = "CommandBarSeparator7"
        Me.CommandBarSeparator7.VisibleInOverflowMenu = False
        '
        'btnEmailListSync
        '
        Me.btnEmailListSync.DisplayName = "CommandBarButton4"
        Me.btnEmailListSync.DrawText = True
        Me.btnEmailListSync.Image = My.Resources.Resources.red_flag_and_sync16
        Me.btnEmailListSync.Name = "btnEmailListSync"
        Me.btnEmailListSync.Text = "Synchronize"
        Me.btnEmailListSync.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnEmailListUnsubscribed
        '
        Me.btnEmailListUnsubscribed.DisplayName = "CommandBarButton3"
        Me.btnEmailListUnsubscribed.DrawText = True
        Me.btnEmailListUnsubscribed.Image = My.Resources.Resources.flag_red_16_and_eye1
        Me.btnEmailListUnsubscribed.Name = "btnEmailListUnsubscribed"
        Me.btnEmailListUnsubscribed.Text = "Unsubscribes"
        Me.btnEmailListUnsubscribed.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'CommandBarSeparator8
        '
        Me.CommandBarSeparator8.DisplayName = "CommandBarSeparator8"
        Me.CommandBarSeparator8.Name = "CommandBarSeparator8"
        Me.CommandBarSeparator8.VisibleInOverflowMenu = False
        '
        'btnProcessBounces
        '
        Me.btnProcessBounces.DisplayName = "CommandBarButton3"
        Me.btnProcessBounces.DrawText = True
        Me.btnProcessBounces.Image = My.Resources.Resources.email_invalid16
        Me.btnProcessBounces.Name = "btnProcessBounces"
        Me.btnProcessBounces.Text = "Manage bounce-backs"
        Me.btnProcessBounces.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'CommandBarRowElement5
        '
        Me.CommandBarRowElement5.MinSize = New System.Drawing.Size(25, 25)
        Me.CommandBarRowElement5.Name = "CommandBarRowElement5"
        Me.CommandBarRowElement5.Strips.AddRange(New Telerik.WinControls.UI.CommandBarStripElement() {Me.CommandBarStripElement5})
        '
        'CommandBarStripElement5
        '
        Me.CommandBarStripElement5.DisplayName = "CommandBarStripElement5"
        Me.CommandBarStripElement5.DrawBorder = False
        Me.CommandBarStripElement5.Items.AddRange(New Telerik.WinControls.UI.RadCommandBarBaseItem() {Me.btnListItemSelectAll3, Me.btnCopyContacts3, Me.btnMoveContacts23, Me.btnMoveContacts33, Me.CommandBarSeparator13, Me.btnSubscribeSelected3, Me.btnUNSubscribeSelected3, Me.btnCheckSelected3, Me.btnUnCheckSelected3, Me.btnBlackList3})
        Me.CommandBarStripElement5.Name = "CommandBarStripElement5"
        '
        'btnListItemSelectAll3
        '
        Me.btnListItemSelectAll3.DisplayName = "CommandBarButton1"
        Me.btnListItemSelectAll3.DrawText = True
        Me.btnListItemSelectAll3.Image = My.Resources.Resources.selectall16_2
        Me.btnListItemSelectAll3.Name = "btnListItemSelectAll3"
        Me.btnListItemSelectAll3.Text = "Select all"
        Me.btnListItemSelectAll3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnCopyContacts3
        '
        Me.btnCopyContacts3.DisplayName = "CommandBarButton1"
        Me.btnCopyContacts3.DrawText = True
        Me.btnCopyContacts3.Image = My.Resources.Resources.copy16
        Me.btnCopyContacts3.Name = "btnCopyContacts3"
        Me.btnCopyContacts3.Text = "Copy"
        Me.btnCopyContacts3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnMoveContacts23
        '
        Me.btnMoveContacts23.DisplayName = "CommandBarButton2"
        Me.btnMoveContacts23.DrawText = True
        Me.btnMoveContacts23.Image = My.Resources.Resources.cut16
        Me.btnMoveContacts23.Name = "btnMoveContacts23"
        Me.btnMoveContacts23.Text = "Move"
        Me.btnMoveContacts23.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnMoveContacts33
        '
        Me.btnMoveContacts33.DisplayName = "CommandBarButton3"
        Me.btnMoveContacts33.DrawText = True
        Me.btnMoveContacts33.Image = My.Resources.Resources.cut16
        Me.btnMoveContacts33.Name = "btnMoveContacts33"
        Me.btnMoveContacts33.Text = "Move all"
        Me.btnMoveContacts33.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'CommandBarSeparator13
        '
        Me.CommandBarSeparator13.DisplayName = "CommandBarSeparator13"
        Me.CommandBarSeparator13.Name = "CommandBarSeparator13"
        Me.CommandBarSeparator13.VisibleInOverflowMenu = False
        '
        'btnSubscribeSelected3
        '
        Me.btnSubscribeSelected3.DisplayName = "CommandBarButton1"
        Me.btnSubscribeSelected3.DrawText = True
        Me.btnSubscribeSelected3.Image = My.Resources.Resources.flag_green_16
        Me.btnSubscribeSelected3.Name = "btnSubscribeSelected3"
        Me.btnSubscribeSelected3.Text = "Subscribe"
        Me.btnSubscribeSelected3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnUNSubscribeSelected3
        '
        Me.btnUNSubscribeSelected3.DisplayName = "CommandBarButton2"
        Me.btnUNSubscribeSelected3.DrawText = True
        Me.btnUNSubscribeSelected3.Image = My.Resources.Resources.flag_red_16
        Me.btnUNSubscribeSelected3.Name = "btnUNSubscribeSelected3"
        Me.btnUNSubscribeSelected3.Text = "Unsubscribe"
        Me.btnUNSubscribeSelected3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnCheckSelected3
        '
        Me.btnCheckSelected3.DisplayName = "CommandBarButton3"
        Me.btnCheckSelected3.DrawText = True
        Me.btnCheckSelected3.Image = My.Resources.Resources.check16_2
        Me.btnCheckSelected3.Name = "btnCheckSelected3"
        Me.btnCheckSelected3.Text = "Enable"
        Me.btnCheckSelected3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnUnCheckSelected3
        '
        Me.btnUnCheckSelected3.DisplayName = "CommandBarButton4"
        Me.btnUnCheckSelected3.DrawText = True
        Me.btnUnCheckSelected3.Image = My.Resources.Resources.uncheck16_2
        Me.btnUnCheckSelected3.Name = "btnUnCheckSelected3"
        Me.btnUnCheckSelected3.Text = "Disable"
        Me.btnUnCheckSelected3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnBlackList3
        '
        Me.btnBlackList3.DisplayName = "CommandBarButton5"
        Me.btnBlackList3.DrawText = True
        Me.btnBlackList3.Image = My.Resources.Resources.stop16
        Me.btnBlackList3.Name = "btnBlackList3"
        Me.btnBlackList3.Text = "To black list"
        Me.btnBlackList3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'LWList
        '
        Me.LWList.Controls.Add(Me.cmbList2)
        Me.LWList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LWList.Location = New System.Drawing.Point(3, 16)
        Me.LWList.MasterTemplate.ViewDefinition = TableViewDefinition5
        Me.LWList.Name = "LWList"
        Me.LWList.Size = New System.Drawing.Size(925, 662)
        Me.LWList.TabIndex = 0
        '
        'cmbList2
        '
        Me.cmbList2.AutoSize = False
        Me.cmbList2.DropDownAnimationEnabled = True
        Me.cmbList2.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.cmbList2.Location = New System.Drawing.Point(203, 128)
        Me.cmbList2.Name = "cmbList2"
        Me.cmbList2.Size = New System.Drawing.Size(125, 26)
        Me.cmbList2.TabIndex = 1
        '
        'Toolbar2
        '
        Me.Toolbar2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Toolbar2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Toolbar2.Location = New System.Drawing.Point(0, 0)
        Me.Toolbar2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.Toolbar2.Name = "Toolbar2"
        Me.Toolbar2.Rows.AddRange(New Telerik.WinControls.UI.CommandBarRowElement() {Me.CommandBarRowElement2})
        Me.Toolbar2.Size = New System.Drawing.Size(931, 0)
        Me.Toolbar2.TabIndex = 1
        '
        'CommandBarRowElement2
        '
        Me.CommandBarRowElement2.AutoSizeMode = Telerik.WinControls.RadAutoSizeMode.WrapAroundChildren
        Me.CommandBarRowElement2.BackColor = System.Drawing.Color.Transparent
        Me.CommandBarRowElement2.BackColor2 = System.Drawing.Color.Transparent
        Me.CommandBarRowElement2.BackColor3 = System.Drawing.Color.Transparent
        Me.CommandBarRowElement2.BackColor4 = System.Drawing.Color.Transparent
        Me.CommandBarRowElement2.MinSize = New System.Drawing.Size(25, 25)
        Me.CommandBarRowElement2.Name = "CommandBarRowElement2"
        Me.CommandBarRowElement2.Strips.AddRange(New Telerik.WinControls.UI.CommandBarStripElement() {Me.CommandBarStripElement2})
        '
        'CommandBarStripElement2
        '
        Me.CommandBarStripElement2.AutoSizeMode = Telerik.WinControls.RadAutoSizeMode.WrapAroundChildren
        Me.CommandBarStripElement2.BackColor = System.Drawing.Color.Transparent
        Me.CommandBarStripElement2.BackColor2 = System.Drawing.Color.Transparent
        Me.CommandBarStripElement2.BackColor3 = System.Drawing.Color.Transparent
        Me.CommandBarStripElement2.BackColor4 = System.Drawing.Color.Transparent
        Me.CommandBarStripElement2.DisplayName = "CommandBarStripElement2"
        Me.CommandBarStripElement2.DrawBorder = False
        Me.CommandBarStripElement2.Items.AddRange(New Telerik.WinControls.UI.RadCommandBarBaseItem() {Me.CommandBarLabel2, Me.CommandBarHostItem2, Me.CommandBarSeparator3, Me.btnListNew2, Me.btnListRename2, Me.btnListRemove2, Me.btnListStats2, Me.CommandBarSeparator14, Me.btnHelp1})
        Me.CommandBarStripElement2.Name = "CommandBarStripElement2"
        Me.CommandBarStripElement2.StretchHorizontally = True
        Me.CommandBarStripElement2.StretchVertically = False
        '
        'CommandBarLabel2
        '
        Me.CommandBarLabel2.DisplayName = "CommandBarLabel2"
        Me.CommandBarLabel2.Name = "CommandBarLabel2"
        Me.CommandBarLabel2.Text = "List:"
        '
        'CommandBarHostItem2
        '
        Me.CommandBarHostItem2.AutoSize = True
        Me.CommandBarHostItem2.DisplayName = "CommandBarHostItem2"
        Me.CommandBarHostItem2.Name = "CommandBarHostItem2"
        Me.CommandBarHostItem2.StretchHorizontally = True
        Me.CommandBarHostItem2.Text = "CommandBarHostItem2"
        '
        'CommandBarSeparator3
        '
        Me.CommandBarSeparator3.DisplayName = "CommandBarSeparator3"
        Me.CommandBarSeparator3.Name = "CommandBarSeparator3"
        Me.CommandBarSeparator3.VisibleInOverflowMenu = False
        '
        'btnListNew2
        '
        Me.btnListNew2.DisplayName = "CommandBarButton1"
        Me.btnListNew2.DrawText = True
        Me.btnListNew2.Image = My.Resources.Resources.newlist32
        Me.btnListNew2.Name = "btnListNew2"
        Me.btnListNew2.Text = "New"
        Me.btnListNew2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnListRename2
        '
        Me.btnListRename2.DisplayName = "CommandBarButton2"
        Me.btnListRename2.DrawText = True
        Me.btnListRename2.Image = My.Resources.Resources.editlist32
        Me.btnListRename2.Name = "btnListRename2"
        Me.btnListRename2.Text = "Rename"
        Me.btnListRename2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnListRemove2
        '
        Me.btnListRemove2.DisplayName = "CommandBarButton3"
        Me.btnListRemove2.DrawFill = True
        Me.btnListRemove2.DrawText = False
        Me.btnListRemove2.Image = My.Resources.Resources.removelist32
        Me.btnListRemove2.Name = "btnListRemove2"
        Me.btnListRemove2.Text = "Remove"
        Me.btnListRemove2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnListStats2
        '
        Me.btnListStats2.DisplayName = "CommandBarButton4"
        Me.btnListStats2.DrawText = False
        Me.btnListStats2.Image = My.Resources.Resources.stats32
        Me.btnListStats2.Name = "btnListStats2"
        Me.btnListStats2.Text = "Статистика"
        Me.btnListStats2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'CommandBarSeparator14
        '
        Me.CommandBarSeparator14.DisplayName = "CommandBarSeparator14"
        Me.CommandBarSeparator14.Name = "CommandBarSeparator14"
        Me.CommandBarSeparator14.VisibleInOverflowMenu = False
        '
        'btnHelp1
        '
        Me.btnHelp1.DisplayName = "CommandBarButton3"
        Me.btnHelp1.Image = CType(resources.GetObject("btnHelp1.Image"), System.Drawing.Image)
        Me.btnHelp1.Name = "btnHelp1"
        Me.btnHelp1.Text = "Help"
        '
        'pageSettings
        '
        Me.pageSettings.Controls.Add(Me.RadPanel1)
        Me.pageSettings.Controls.Add(Me.Toolbar4)
        Me.pageSettings.Controls.Add(Me.TableLayoutPanel13)
        Me.pageSettings.ItemSize = New System.Drawing.SizeF(107.0!, 45.0!)
        Me.pageSettings.Location = New System.Drawing.Point(305, 4)
        Me.pageSettings.Name = "pageSettings"
        Me.pageSettings.Size = New System.Drawing.Size(931, 701)
        Me.pageSettings.Text = "Settings"
        '
        'RadPanel1
        '
        Me.RadPanel1.BackColor = System.Drawing.Color.White
        Me.RadPanel1.Controls.Add(Me.TableLayoutPanel15)
        Me.RadPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadPanel1.Location = New System.Drawing.Point(0, 0)
        Me.RadPanel1.Name = "RadPanel1"
        Me.RadPanel1.Size = New System.Drawing.Size(931, 701)
        Me.RadPanel1.TabIndex = 43
        '
        'TableLayoutPanel15
        '
        Me.TableLayoutPanel15.ColumnCount = 3
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel15.Controls.Add(Me.grpSMTP, 0, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.grpOtherSettings, 2, 2)
        Me.TableLayoutPanel15.Controls.Add(Me.grpEmails, 2, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.grpSendMode, 0, 2)
        Me.TableLayoutPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel15.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.TableLayoutPanel15.RowCount = 3
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 10.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel15.Size = New System.Drawing.Size(931, 701)
        Me.TableLayoutPanel15.TabIndex = 47
        '
        'grpSMTP
        '
        Me.grpSMTP.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.grpSMTP.Controls.Add(Me.TableLayoutPanel9)
        Me.grpSMTP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSMTP.HeaderText = "SMTP server"
        Me.grpSMTP.Location = New System.Drawing.Point(3, 3)
        Me.grpSMTP.Name = "grpSMTP"
        Me.grpSMTP.Padding = New System.Windows.Forms.Padding(2, 30, 2, 2)
        Me.grpSMTP.Size = New System.Drawing.Size(454, 408)
        Me.grpSMTP.TabIndex = 43
        Me.grpSMTP.Text = "SMTP server"
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 1
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel4, 0, 1)
        Me.TableLayoutPanel9.Controls.Add(Me.btnSendTestEmail, 0, 4)
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel26, 0, 3)
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel10, 0, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.btnChooseSMTP, 0, 0)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(2, 30)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 5
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(450, 376)
        Me.TableLayoutPanel9.TabIndex = 44
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.Controls.Add(Me.txtSMTPPort, 1, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.RadLabel6, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.txtSMTPServer, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.RadLabel5, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 29)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(444, 62)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'txtSMTPPort
        '
        Me.txtSMTPPort.Location = New System.Drawing.Point(86, 27)
        Me.txtSMTPPort.Margin = New System.Windows.Forms.Padding(3, 3, 3, 15)
        Me.txtSMTPPort.Name = "txtSMTPPort"
        Me.txtSMTPPort.Size = New System.Drawing.Size(72, 20)
        Me.txtSMTPPort.TabIndex = 3
        '
        'RadLabel6
        '
        Me.RadLabel6.Location = New System.Drawing.Point(3, 27)
        Me.RadLabel6.Name = "RadLabel6"
        Me.RadLabel6.Size = New System.Drawing.Size(29, 18)
        Me.RadLabel6.TabIndex = 2
        Me.RadLabel6.Text = "Port:"
        '
        'txtSMTPServer
        '
        Me.txtSMTPServer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSMTPServer.Location = New System.Drawing.Point(86, 3)
        Me.txtSMTPServer.Margin = New System.Windows.Forms.Padding(3, 3, 3, 15)
        Me.txtSMTPServer.Name = "txtSMTPServer"
        Me.txtSMTPServer.Size = New System.Drawing.Size(355, 6)
        Me.txtSMTPServer.TabIndex = 1
        '
        'RadLabel5
        '
        Me.RadLabel5.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel5.Name = "RadLabel5"
        Me.RadLabel5.Size = New System.Drawing.Size(77, 18)
        Me.RadLabel5.TabIndex = 0
        Me.RadLabel5.Text = "Address:"
        '
        'btnSendTestEmail
        '
        Me.btnSendTestEmail.AutoSize = True
        Me.btnSendTestEmail.Location = New System.Drawing.Point(3, 181)
        Me.btnSendTestEmail.Name = "btnSendTestEmail"
        Me.btnSendTestEmail.Padding = New System.Windows.Forms.Padding(5)
        Me.btnSendTestEmail.Size = New System.Drawing.Size(68, 28)
        Me.btnSendTestEmail.TabIndex = 45
        Me.btnSendTestEmail.Text = "Test SMTP"
        Me.btnSendTestEmail.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'TableLayoutPanel26
        '
        Me.TableLayoutPanel26.AutoSize = True
        Me.TableLayoutPanel26.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel26.ColumnCount = 2
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel26.Controls.Add(Me.txtSMTPPassword, 1, 1)
        Me.TableLayoutPanel26.Controls.Add(Me.txtSMTPLogin, 1, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.RadLabel8, 0, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.RadLabel9, 0, 1)
        Me.TableLayoutPanel26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel26.Location = New System.Drawing.Point(3, 127)
        Me.TableLayoutPanel26.Name = "TableLayoutPanel26"
    End Sub

End Class
