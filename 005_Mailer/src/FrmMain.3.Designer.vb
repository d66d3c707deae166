Partial Class FrmMain
    Inherits Telerik.WinControls.UI.RadForm
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Dim TableViewDefinition4 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Me.TableLayoutPanel26.RowCount = 2
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel26.Size = New System.Drawing.Size(444, 48)
        Me.TableLayoutPanel26.TabIndex = 44
        '
        'txtSMTPPassword
        '
        Me.txtSMTPPassword.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSMTPPassword.Location = New System.Drawing.Point(65, 27)
        Me.txtSMTPPassword.Margin = New System.Windows.Forms.Padding(3, 3, 3, 15)
        Me.txtSMTPPassword.Name = "txtSMTPPassword"
        Me.txtSMTPPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSMTPPassword.Size = New System.Drawing.Size(376, 6)
        Me.txtSMTPPassword.TabIndex = 11
        '
        'txtSMTPLogin
        '
        Me.txtSMTPLogin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSMTPLogin.Location = New System.Drawing.Point(65, 3)
        Me.txtSMTPLogin.Margin = New System.Windows.Forms.Padding(3, 3, 3, 15)
        Me.txtSMTPLogin.Name = "txtSMTPLogin"
        Me.txtSMTPLogin.Size = New System.Drawing.Size(376, 6)
        Me.txtSMTPLogin.TabIndex = 9
        '
        'RadLabel8
        '
        Me.RadLabel8.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel8.Name = "RadLabel8"
        Me.RadLabel8.Size = New System.Drawing.Size(40, 18)
        Me.RadLabel8.TabIndex = 8
        Me.RadLabel8.Text = "Login:"
        '
        'RadLabel9
        '
        Me.RadLabel9.Location = New System.Drawing.Point(3, 27)
        Me.RadLabel9.Name = "RadLabel9"
        Me.RadLabel9.Size = New System.Drawing.Size(56, 18)
        Me.RadLabel9.TabIndex = 10
        Me.RadLabel9.Text = "Password:"
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.AutoSize = True
        Me.TableLayoutPanel10.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel10.ColumnCount = 3
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel10.Controls.Add(Me.chkTLS, 1, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.chkSSL, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.chkSMTPWithoutAuth, 2, 0)
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(3, 97)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 1
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(300, 24)
        Me.TableLayoutPanel10.TabIndex = 44
        '
        'chkTLS
        '
        Me.chkTLS.Location = New System.Drawing.Point(47, 3)
        Me.chkTLS.Name = "chkTLS"
        Me.chkTLS.Size = New System.Drawing.Size(37, 18)
        Me.chkTLS.TabIndex = 7
        Me.chkTLS.Text = "TLS"
        '
        'chkSSL
        '
        Me.chkSSL.Location = New System.Drawing.Point(3, 3)
        Me.chkSSL.Name = "chkSSL"
        Me.chkSSL.Size = New System.Drawing.Size(38, 18)
        Me.chkSSL.TabIndex = 6
        Me.chkSSL.Text = "SSL"
        '
        'chkSMTPWithoutAuth
        '
        Me.chkSMTPWithoutAuth.Location = New System.Drawing.Point(90, 3)
        Me.chkSMTPWithoutAuth.Name = "chkSMTPWithoutAuth"
        Me.chkSMTPWithoutAuth.Size = New System.Drawing.Size(207, 18)
        Me.chkSMTPWithoutAuth.TabIndex = 34
        Me.chkSMTPWithoutAuth.Text = "No SMTP authentication required"
        '
        'btnChooseSMTP
        '
        Me.btnChooseSMTP.AutoSize = True
        Me.btnChooseSMTP.Location = New System.Drawing.Point(3, 3)
        Me.btnChooseSMTP.Name = "btnChooseSMTP"
        Me.btnChooseSMTP.Padding = New System.Windows.Forms.Padding(3)
        Me.btnChooseSMTP.Size = New System.Drawing.Size(71, 20)
        Me.btnChooseSMTP.TabIndex = 46
        Me.btnChooseSMTP.Text = "Choose..."
        '
        'grpOtherSettings
        '
        Me.grpOtherSettings.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.grpOtherSettings.Controls.Add(Me.TabsSettings)
        Me.grpOtherSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpOtherSettings.HeaderText = "Other settings"
        Me.grpOtherSettings.Location = New System.Drawing.Point(473, 427)
        Me.grpOtherSettings.Name = "grpOtherSettings"
        Me.grpOtherSettings.Padding = New System.Windows.Forms.Padding(2, 30, 2, 2)
        Me.grpOtherSettings.Size = New System.Drawing.Size(455, 271)
        Me.grpOtherSettings.TabIndex = 46
        Me.grpOtherSettings.Text = "Other settings"
        '
        'TabsSettings
        '
        Me.TabsSettings.Controls.Add(Me.TabSettings1)
        Me.TabsSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabsSettings.Location = New System.Drawing.Point(2, 30)
        Me.TabsSettings.Margin = New System.Windows.Forms.Padding(3, 3, 3, 5)
        Me.TabsSettings.Name = "TabsSettings"
        Me.TabsSettings.SelectedPage = Me.TabSettings1
        Me.TabsSettings.Size = New System.Drawing.Size(451, 239)
        Me.TabsSettings.TabIndex = 35
        CType(Me.TabsSettings.GetChildAt(0), Telerik.WinControls.UI.RadPageViewStripElement).StripButtons = CType(-1, Telerik.WinControls.UI.StripViewButtons)
        '
        'TabSettings1
        '
        Me.TabSettings1.Controls.Add(Me.TableLayoutPanel11)
        Me.TabSettings1.Location = New System.Drawing.Point(10, 33)
        Me.TabSettings1.Name = "TabSettings1"
        Me.TabSettings1.Size = New System.Drawing.Size(430, 180)
        Me.TabSettings1.Text = "Headers"
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 1
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.TableLayoutPanel12, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.LWHeaders, 0, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.chkListHeaders, 0, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.chkPrecedenceBulk, 0, 3)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 4
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(430, 180)
        Me.TableLayoutPanel11.TabIndex = 4
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.AutoSize = True
        Me.TableLayoutPanel12.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel12.ColumnCount = 2
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel12.Controls.Add(Me.btnAddHeader, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.btnRemoveHeader, 1, 0)
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 1
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(135, 34)
        Me.TableLayoutPanel12.TabIndex = 3
        '
        'btnAddHeader
        '
        Me.btnAddHeader.AutoSize = True
        Me.btnAddHeader.Location = New System.Drawing.Point(3, 3)
        Me.btnAddHeader.Name = "btnAddHeader"
        Me.btnAddHeader.Padding = New System.Windows.Forms.Padding(5)
        Me.btnAddHeader.Size = New System.Drawing.Size(66, 28)
        Me.btnAddHeader.TabIndex = 1
        Me.btnAddHeader.Text = "Add"
        '
        'btnRemoveHeader
        '
        Me.btnRemoveHeader.AutoSize = True
        Me.btnRemoveHeader.Location = New System.Drawing.Point(75, 3)
        Me.btnRemoveHeader.Name = "btnRemoveHeader"
        Me.btnRemoveHeader.Padding = New System.Windows.Forms.Padding(5)
        Me.btnRemoveHeader.Size = New System.Drawing.Size(57, 28)
        Me.btnRemoveHeader.TabIndex = 2
        Me.btnRemoveHeader.Text = "Remove"
        '
        'LWHeaders
        '
        Me.LWHeaders.Controls.Add(Me.cmbSMTPServers2)
        Me.LWHeaders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LWHeaders.Location = New System.Drawing.Point(3, 43)
        Me.LWHeaders.MasterTemplate.ViewDefinition = TableViewDefinition4
        Me.LWHeaders.Name = "LWHeaders"
        Me.LWHeaders.Size = New System.Drawing.Size(424, 86)
        Me.LWHeaders.TabIndex = 0
        '
        'cmbSMTPServers2
        '
        Me.cmbSMTPServers2.AutoSize = False
        Me.cmbSMTPServers2.DropDownAnimationEnabled = True
        Me.cmbSMTPServers2.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.cmbSMTPServers2.Location = New System.Drawing.Point(75, 65)
        Me.cmbSMTPServers2.Name = "cmbSMTPServers2"
        Me.cmbSMTPServers2.Size = New System.Drawing.Size(110, 26)
        Me.cmbSMTPServers2.TabIndex = 1
        '
        'chkListHeaders
        '
        Me.chkListHeaders.Location = New System.Drawing.Point(3, 135)
        Me.chkListHeaders.Name = "chkListHeaders"
        Me.chkListHeaders.Size = New System.Drawing.Size(141, 18)
        Me.chkListHeaders.TabIndex = 4
        Me.chkListHeaders.Text = "List-ID, List-Unsubscribe"
        '
        'chkPrecedenceBulk
        '
        Me.chkPrecedenceBulk.Location = New System.Drawing.Point(3, 159)
        Me.chkPrecedenceBulk.Name = "chkPrecedenceBulk"
        Me.chkPrecedenceBulk.Size = New System.Drawing.Size(105, 18)
        Me.chkPrecedenceBulk.TabIndex = 5
        Me.chkPrecedenceBulk.Text = "Precedence: Bulk"
        '
        'grpEmails
        '
        Me.grpEmails.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.grpEmails.Controls.Add(Me.TableLayoutPanel28)
        Me.grpEmails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpEmails.HeaderText = "Contacts"
        Me.grpEmails.Location = New System.Drawing.Point(473, 3)
        Me.grpEmails.Name = "grpEmails"
        Me.grpEmails.Padding = New System.Windows.Forms.Padding(2, 30, 2, 2)
        Me.grpEmails.Size = New System.Drawing.Size(455, 408)
        Me.grpEmails.TabIndex = 45
        Me.grpEmails.Text = "Contacts"
        '
        'TableLayoutPanel28
        '
        Me.TableLayoutPanel28.ColumnCount = 1
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel28.Controls.Add(Me.RadGroupBox3, 0, 1)
        Me.TableLayoutPanel28.Controls.Add(Me.TableLayoutPanel20, 0, 0)
        Me.TableLayoutPanel28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel28.Location = New System.Drawing.Point(2, 30)
        Me.TableLayoutPanel28.Name = "TableLayoutPanel28"
        Me.TableLayoutPanel28.RowCount = 2
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel28.Size = New System.Drawing.Size(451, 376)
        Me.TableLayoutPanel28.TabIndex = 25
        '
        'RadGroupBox3
        '
        Me.RadGroupBox3.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox3.Controls.Add(Me.TableLayoutPanel32)
        Me.RadGroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.RadGroupBox3.HeaderText = "Bounces"
        Me.RadGroupBox3.Location = New System.Drawing.Point(3, 81)
        Me.RadGroupBox3.Name = "RadGroupBox3"
        Me.RadGroupBox3.Padding = New System.Windows.Forms.Padding(2, 30, 2, 2)
        Me.RadGroupBox3.Size = New System.Drawing.Size(445, 168)
        Me.RadGroupBox3.TabIndex = 24
        Me.RadGroupBox3.Text = "Bounces"
        '
        'TableLayoutPanel32
        '
        Me.TableLayoutPanel32.AutoSize = True
        Me.TableLayoutPanel32.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel32.ColumnCount = 1
        Me.TableLayoutPanel32.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel32.Controls.Add(Me.TableLayoutPanel33, 0, 1)
        Me.TableLayoutPanel32.Controls.Add(Me.chkBounceManual, 0, 0)
        Me.TableLayoutPanel32.Controls.Add(Me.chkBounceAutomatic, 0, 2)
        Me.TableLayoutPanel32.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel32.Location = New System.Drawing.Point(2, 30)
        Me.TableLayoutPanel32.Name = "TableLayoutPanel32"
        Me.TableLayoutPanel32.RowCount = 3
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel32.Size = New System.Drawing.Size(441, 136)
        Me.TableLayoutPanel32.TabIndex = 2
        '
        'TableLayoutPanel33
        '
        Me.TableLayoutPanel33.AutoSize = True
        Me.TableLayoutPanel33.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel33.ColumnCount = 2
        Me.TableLayoutPanel33.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel33.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel33.Controls.Add(Me.TableLayoutPanel38, 1, 0)
        Me.TableLayoutPanel33.Controls.Add(Me.RadLabel15, 0, 0)
        Me.TableLayoutPanel33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel33.Location = New System.Drawing.Point(3, 27)
        Me.TableLayoutPanel33.Name = "TableLayoutPanel33"
        Me.TableLayoutPanel33.RowCount = 1
        Me.TableLayoutPanel33.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel33.Size = New System.Drawing.Size(435, 82)
        Me.TableLayoutPanel33.TabIndex = 3
        '
        'TableLayoutPanel38
        '
        Me.TableLayoutPanel38.ColumnCount = 1
        Me.TableLayoutPanel38.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel38.Controls.Add(Me.txtBounceEmail, 0, 0)
        Me.TableLayoutPanel38.Controls.Add(Me.btnProcessBounces2, 0, 1)
        Me.TableLayoutPanel38.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel38.Location = New System.Drawing.Point(103, 3)
        Me.TableLayoutPanel38.Name = "TableLayoutPanel38"
        Me.TableLayoutPanel38.RowCount = 2
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel38.Size = New System.Drawing.Size(329, 76)
        Me.TableLayoutPanel38.TabIndex = 2
        '
        'txtBounceEmail
        '
        Me.txtBounceEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtBounceEmail.Location = New System.Drawing.Point(3, 3)
        Me.txtBounceEmail.Name = "txtBounceEmail"
        Me.txtBounceEmail.Size = New System.Drawing.Size(323, 1)
        Me.txtBounceEmail.TabIndex = 23
        '
        'btnProcessBounces2
        '
        Me.btnProcessBounces2.AutoSize = True
        Me.btnProcessBounces2.Image = My.Resources.Resources.email_invalid16
        Me.btnProcessBounces2.Location = New System.Drawing.Point(3, 9)
        Me.btnProcessBounces2.Name = "btnProcessBounces2"
        Me.btnProcessBounces2.Padding = New System.Windows.Forms.Padding(3)
        Me.btnProcessBounces2.Size = New System.Drawing.Size(142, 24)
        Me.btnProcessBounces2.TabIndex = 24
        Me.btnProcessBounces2.Text = "Manage bounce-backs"
        Me.btnProcessBounces2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'RadLabel15
        '
        Me.RadLabel15.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel15.Name = "RadLabel15"
        Me.RadLabel15.Size = New System.Drawing.Size(94, 18)
        Me.RadLabel15.TabIndex = 22
        Me.RadLabel15.Text = "ReturnPath email:"
        '
        'chkBounceManual
        '
        Me.chkBounceManual.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBounceManual.Location = New System.Drawing.Point(3, 3)
        Me.chkBounceManual.Name = "chkBounceManual"
        Me.chkBounceManual.Size = New System.Drawing.Size(66, 18)
        Me.chkBounceManual.TabIndex = 0
        Me.chkBounceManual.Text = "Manually"
        Me.chkBounceManual.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On
        '
        'chkBounceAutomatic
        '
        Me.chkBounceAutomatic.Enabled = False
        Me.chkBounceAutomatic.Location = New System.Drawing.Point(3, 115)
        Me.chkBounceAutomatic.Name = "chkBounceAutomatic"
        Me.chkBounceAutomatic.Size = New System.Drawing.Size(44, 18)
        Me.chkBounceAutomatic.TabIndex = 24
        Me.chkBounceAutomatic.Text = "Auto"
        '
        'TableLayoutPanel20
        '
        Me.TableLayoutPanel20.AutoSize = True
        Me.TableLayoutPanel20.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel20.ColumnCount = 2
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel20.Controls.Add(Me.RadLabel16, 0, 0)
        Me.TableLayoutPanel20.Controls.Add(Me.txtReplyEmail, 1, 2)
        Me.TableLayoutPanel20.Controls.Add(Me.txtSenderEmail, 1, 0)
        Me.TableLayoutPanel20.Controls.Add(Me.RadLabel18, 0, 2)
        Me.TableLayoutPanel20.Controls.Add(Me.RadLabel17, 0, 1)
        Me.TableLayoutPanel20.Controls.Add(Me.txtSenderName, 1, 1)
        Me.TableLayoutPanel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel20.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel20.Name = "TableLayoutPanel20"
        Me.TableLayoutPanel20.RowCount = 3
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel20.Size = New System.Drawing.Size(445, 72)
        Me.TableLayoutPanel20.TabIndex = 43
        '
        'RadLabel16
        '
        Me.RadLabel16.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel16.Name = "RadLabel16"
        Me.RadLabel16.Size = New System.Drawing.Size(104, 18)
        Me.RadLabel16.TabIndex = 24
        Me.RadLabel16.Text = "Sender Email:"
        '
        'txtReplyEmail
        '
        Me.txtReplyEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtReplyEmail.Location = New System.Drawing.Point(113, 51)
        Me.txtReplyEmail.Margin = New System.Windows.Forms.Padding(3, 3, 3, 15)
        Me.txtReplyEmail.Name = "txtReplyEmail"
        Me.txtReplyEmail.Size = New System.Drawing.Size(329, 6)
        Me.txtReplyEmail.TabIndex = 29
        '
        'txtSenderEmail
        '
        Me.txtSenderEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSenderEmail.Location = New System.Drawing.Point(113, 3)
        Me.txtSenderEmail.Margin = New System.Windows.Forms.Padding(3, 3, 3, 15)
        Me.txtSenderEmail.Name = "txtSenderEmail"
        Me.txtSenderEmail.Size = New System.Drawing.Size(329, 6)
        Me.txtSenderEmail.TabIndex = 25
        '
        'RadLabel18
        '
        Me.RadLabel18.Location = New System.Drawing.Point(3, 51)
        Me.RadLabel18.Name = "RadLabel18"
        Me.RadLabel18.Size = New System.Drawing.Size(83, 18)
        Me.RadLabel18.TabIndex = 28
        Me.RadLabel18.Text = "Reply-To email:"
        '
        'RadLabel17
        '
        Me.RadLabel17.Location = New System.Drawing.Point(3, 27)
        Me.RadLabel17.Name = "RadLabel17"
        Me.RadLabel17.Size = New System.Drawing.Size(74, 18)
        Me.RadLabel17.TabIndex = 26
        Me.RadLabel17.Text = "Sender name:"
        '
        'txtSenderName
        '
        Me.txtSenderName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSenderName.Location = New System.Drawing.Point(113, 27)
        Me.txtSenderName.Margin = New System.Windows.Forms.Padding(3, 3, 3, 15)
        Me.txtSenderName.Name = "txtSenderName"
        Me.txtSenderName.Size = New System.Drawing.Size(329, 6)
        Me.txtSenderName.TabIndex = 27
        '
        'grpSendMode
        '
        Me.grpSendMode.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.grpSendMode.Controls.Add(Me.TableLayoutPanel17)
        Me.grpSendMode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSendMode.HeaderText = "Timing"
        Me.grpSendMode.Location = New System.Drawing.Point(3, 427)
        Me.grpSendMode.Name = "grpSendMode"
        Me.grpSendMode.Padding = New System.Windows.Forms.Padding(2, 30, 2, 2)
        Me.grpSendMode.Size = New System.Drawing.Size(454, 271)
        Me.grpSendMode.TabIndex = 44
        Me.grpSendMode.Text = "Timing"
        '
        'TableLayoutPanel17
        '
        Me.TableLayoutPanel17.ColumnCount = 1
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel17.Controls.Add(Me.TableLayoutPanel27, 0, 2)
        Me.TableLayoutPanel17.Controls.Add(Me.TableLayoutPanel16, 0, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.TableLayoutPanel14, 0, 0)
        Me.TableLayoutPanel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel17.Location = New System.Drawing.Point(2, 30)
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.TableLayoutPanel17.RowCount = 3
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel17.Size = New System.Drawing.Size(450, 239)
        Me.TableLayoutPanel17.TabIndex = 2
        '
        'TableLayoutPanel27
        '
        Me.TableLayoutPanel27.AutoSize = True
        Me.TableLayoutPanel27.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel27.ColumnCount = 2
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel27.Controls.Add(Me.TableLayoutPanel19, 0, 0)
        Me.TableLayoutPanel27.Controls.Add(Me.lblSMTPPrognoz, 1, 0)
        Me.TableLayoutPanel27.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel27.Location = New System.Drawing.Point(3, 100)
        Me.TableLayoutPanel27.Name = "TableLayoutPanel27"
        Me.TableLayoutPanel27.RowCount = 2
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel27.Size = New System.Drawing.Size(444, 136)
        Me.TableLayoutPanel27.TabIndex = 45
        '
        'TableLayoutPanel19
        '
        Me.TableLayoutPanel19.AutoSize = True
        Me.TableLayoutPanel19.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel19.ColumnCount = 2
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel19.Controls.Add(Me.RadLabel19, 0, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.txtPauseBetweenEmails, 1, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.RadLabel20, 0, 1)
        Me.TableLayoutPanel19.Controls.Add(Me.txtConnectionsNum, 1, 1)
        Me.TableLayoutPanel19.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel19.Name = "TableLayoutPanel19"
        Me.TableLayoutPanel19.RowCount = 2
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel19.Size = New System.Drawing.Size(240, 76)
        Me.TableLayoutPanel19.TabIndex = 44
        '
        'RadLabel19
        '
        Me.RadLabel19.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel19.Name = "RadLabel19"
        Me.RadLabel19.Size = New System.Drawing.Size(156, 18)
        Me.RadLabel19.TabIndex = 30
        Me.RadLabel19.Text = "Pause between sending, sec:"
        '
        'txtPauseBetweenEmails
        '
        Me.txtPauseBetweenEmails.Location = New System.Drawing.Point(170, 3)
        Me.txtPauseBetweenEmails.Margin = New System.Windows.Forms.Padding(3, 3, 3, 15)
        Me.txtPauseBetweenEmails.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.txtPauseBetweenEmails.Name = "txtPauseBetweenEmails"
        Me.txtPauseBetweenEmails.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtPauseBetweenEmails.Size = New System.Drawing.Size(67, 20)
        Me.txtPauseBetweenEmails.TabIndex = 31
        '
        'RadLabel20
        '
        Me.RadLabel20.Location = New System.Drawing.Point(3, 41)
        Me.RadLabel20.Name = "RadLabel20"
        Me.RadLabel20.Size = New System.Drawing.Size(161, 18)
        Me.RadLabel20.TabIndex = 32
        Me.RadLabel20.Text = "Connections:"
        '
        'txtConnectionsNum
        '
        Me.txtConnectionsNum.Location = New System.Drawing.Point(170, 41)
        Me.txtConnectionsNum.Margin = New System.Windows.Forms.Padding(3, 3, 3, 15)
        Me.txtConnectionsNum.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.txtConnectionsNum.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.txtConnectionsNum.Name = "txtConnectionsNum"
        Me.txtConnectionsNum.NullableValue = New Decimal(New Integer() {5, 0, 0, 0})
        Me.txtConnectionsNum.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtConnectionsNum.Size = New System.Drawing.Size(67, 20)
        Me.txtConnectionsNum.TabIndex = 33
        Me.txtConnectionsNum.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lblSMTPPrognoz
        '
        Me.lblSMTPPrognoz.AutoSize = False
        Me.lblSMTPPrognoz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSMTPPrognoz.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Italic)
        Me.lblSMTPPrognoz.Location = New System.Drawing.Point(249, 30)
        Me.lblSMTPPrognoz.Margin = New System.Windows.Forms.Padding(3, 30, 3, 3)
        Me.lblSMTPPrognoz.Name = "lblSMTPPrognoz"
        Me.lblSMTPPrognoz.Size = New System.Drawing.Size(192, 49)
        Me.lblSMTPPrognoz.TabIndex = 21
        Me.lblSMTPPrognoz.Text = "~10000 emails/hour (~100000 emails/day)"
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.AutoSize = True
        Me.TableLayoutPanel16.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel16.ColumnCount = 6
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel16.Controls.Add(Me.txtSMTPSeconds, 5, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.RadLabel13, 4, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.txtSMTPMinutes, 3, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.RadLabel12, 2, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.txtSMTPHours, 1, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.RadLabel11, 0, 0)
        Me.TableLayoutPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(3, 56)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RowCount = 1
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(444, 38)
        Me.TableLayoutPanel16.TabIndex = 1
        '
        'txtSMTPSeconds
        '
        Me.txtSMTPSeconds.Location = New System.Drawing.Point(338, 3)
        Me.txtSMTPSeconds.Margin = New System.Windows.Forms.Padding(3, 3, 3, 15)
        Me.txtSMTPSeconds.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.txtSMTPSeconds.Name = "txtSMTPSeconds"
        Me.txtSMTPSeconds.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtSMTPSeconds.Size = New System.Drawing.Size(66, 20)
        Me.txtSMTPSeconds.TabIndex = 20
        '
        'RadLabel13
        '
        Me.RadLabel13.Location = New System.Drawing.Point(277, 3)
        Me.RadLabel13.Name = "RadLabel13"
        Me.RadLabel13.Size = New System.Drawing.Size(55, 18)
        Me.RadLabel13.TabIndex = 19
        Me.RadLabel13.Text = ", seconds:"
        '
        'txtSMTPMinutes
        '
        Me.txtSMTPMinutes.Location = New System.Drawing.Point(208, 3)
        Me.txtSMTPMinutes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 15)
        Me.txtSMTPMinutes.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.txtSMTPMinutes.Name = "txtSMTPMinutes"
        Me.txtSMTPMinutes.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtSMTPMinutes.Size = New System.Drawing.Size(63, 20)
        Me.txtSMTPMinutes.TabIndex = 18
        '
        'RadLabel12
        '
        Me.RadLabel12.Location = New System.Drawing.Point(157, 3)
        Me.RadLabel12.Name = "RadLabel12"
        Me.RadLabel12.Size = New System.Drawing.Size(45, 18)
        Me.RadLabel12.TabIndex = 17
        Me.RadLabel12.Text = ", minutes:"
        '
        'txtSMTPHours
        '
        Me.txtSMTPHours.Location = New System.Drawing.Point(88, 3)
        Me.txtSMTPHours.Margin = New System.Windows.Forms.Padding(3, 3, 3, 15)
        Me.txtSMTPHours.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.txtSMTPHours.Name = "txtSMTPHours"
        Me.txtSMTPHours.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.txtSMTPHours.Size = New System.Drawing.Size(63, 20)
        Me.txtSMTPHours.TabIndex = 16
        '
        'RadLabel11
        '
        Me.RadLabel11.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel11.Name = "RadLabel11"
        Me.RadLabel11.Size = New System.Drawing.Size(79, 18)
        Me.RadLabel11.TabIndex = 14
        Me.RadLabel11.Text = "Interval, hours:"
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel14.ColumnCount = 2
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel14.Controls.Add(Me.cmbSendMode, 1, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.RadLabel10, 0, 0)
        Me.TableLayoutPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 1
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(444, 47)
        Me.TableLayoutPanel14.TabIndex = 0
        '
        'cmbSendMode
        '
        Me.cmbSendMode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbSendMode.DropDownAnimationEnabled = True
        Me.cmbSendMode.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.cmbSendMode.Location = New System.Drawing.Point(104, 3)
        Me.cmbSendMode.Margin = New System.Windows.Forms.Padding(3, 3, 3, 15)
        Me.cmbSendMode.Name = "cmbSendMode"
        Me.cmbSendMode.Size = New System.Drawing.Size(337, 29)
        Me.cmbSendMode.TabIndex = 13
        '
        'RadLabel10
        '
        Me.RadLabel10.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel10.Name = "RadLabel10"
        Me.RadLabel10.Size = New System.Drawing.Size(95, 18)
        Me.RadLabel10.TabIndex = 12
        Me.RadLabel10.Text = "Sending mode:"
        '
        'Toolbar4
        '
        Me.Toolbar4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Toolbar4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Toolbar4.Location = New System.Drawing.Point(0, 0)
        Me.Toolbar4.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.Toolbar4.Name = "Toolbar4"
        Me.Toolbar4.Rows.AddRange(New Telerik.WinControls.UI.CommandBarRowElement() {Me.CommandBarRowElement3})
        Me.Toolbar4.Size = New System.Drawing.Size(931, 0)
        Me.Toolbar4.TabIndex = 35
        '
        'CommandBarRowElement3
        '
        Me.CommandBarRowElement3.AutoSize = True
        Me.CommandBarRowElement3.AutoSizeMode = Telerik.WinControls.RadAutoSizeMode.FitToAvailableSize
        Me.CommandBarRowElement3.BackColor = System.Drawing.Color.Transparent
        Me.CommandBarRowElement3.BackColor2 = System.Drawing.Color.Transparent
        Me.CommandBarRowElement3.BackColor3 = System.Drawing.Color.Transparent
        Me.CommandBarRowElement3.BackColor4 = System.Drawing.Color.Transparent
        Me.CommandBarRowElement3.MinSize = New System.Drawing.Size(25, 25)
        Me.CommandBarRowElement3.Name = "CommandBarRowElement3"
        Me.CommandBarRowElement3.Strips.AddRange(New Telerik.WinControls.UI.CommandBarStripElement() {Me.CommandBarStripElement3})
        '
        'CommandBarStripElement3
        '
        Me.CommandBarStripElement3.AutoSize = True
        Me.CommandBarStripElement3.AutoSizeMode = Telerik.WinControls.RadAutoSizeMode.FitToAvailableSize
        Me.CommandBarStripElement3.BackColor = System.Drawing.Color.Transparent
        Me.CommandBarStripElement3.BackColor2 = System.Drawing.Color.Transparent
        Me.CommandBarStripElement3.BackColor3 = System.Drawing.Color.Transparent
        Me.CommandBarStripElement3.BackColor4 = System.Drawing.Color.Transparent
        Me.CommandBarStripElement3.CanFocus = True
        Me.CommandBarStripElement3.DisplayName = "CommandBarStripElement3"
        Me.CommandBarStripElement3.DrawBorder = False
        Me.CommandBarStripElement3.DrawFill = True
        Me.CommandBarStripElement3.EnableDragging = False
        Me.CommandBarStripElement3.Items.AddRange(New Telerik.WinControls.UI.RadCommandBarBaseItem() {Me.CommandBarLabel3, Me.CommandBarHostItem3, Me.CommandBarSeparator4, Me.btnNewSMTPServer2, Me.btnSMTPSave2, Me.btnRenameSMTPServer2, Me.btnSMTPRemove2, Me.CommandBarSeparator15, Me.btnSMTPStats, Me.CommandBarSeparator16, Me.btnHelp2})
        Me.CommandBarStripElement3.Name = "CommandBarStripElement3"
        Me.CommandBarStripElement3.StretchHorizontally = True
        Me.CommandBarStripElement3.StretchVertically = False
        '
        'CommandBarLabel3
        '
        Me.CommandBarLabel3.DisplayName = "CommandBarLabel3"
        Me.CommandBarLabel3.Name = "CommandBarLabel3"
        Me.CommandBarLabel3.Text = "Profile:"
        '
        'CommandBarHostItem3
        '
        Me.CommandBarHostItem3.DisplayName = "CommandBarHostItem3"
        Me.CommandBarHostItem3.Name = "CommandBarHostItem3"
        Me.CommandBarHostItem3.StretchHorizontally = True
        Me.CommandBarHostItem3.Text = "CommandBarHostItem3"
        '
        'CommandBarSeparator4
        '
        Me.CommandBarSeparator4.DisplayName = "CommandBarSeparator4"
        Me.CommandBarSeparator4.Name = "CommandBarSeparator4"
        Me.CommandBarSeparator4.VisibleInOverflowMenu = False
        '
        'btnNewSMTPServer2
        '
        Me.btnNewSMTPServer2.DisplayName = "CommandBarButton2"
        Me.btnNewSMTPServer2.DrawText = True
        Me.btnNewSMTPServer2.Image = My.Resources.Resources.settings_add32
        Me.btnNewSMTPServer2.Name = "btnNewSMTPServer2"
        Me.btnNewSMTPServer2.Text = "New"
        Me.btnNewSMTPServer2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnSMTPSave2
        '
        Me.btnSMTPSave2.DisplayName = "CommandBarButton3"
        Me.btnSMTPSave2.DrawText = True
        Me.btnSMTPSave2.Image = My.Resources.Resources.settings_save32
        Me.btnSMTPSave2.Name = "btnSMTPSave2"
        Me.btnSMTPSave2.Text = "Save"
        Me.btnSMTPSave2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnRenameSMTPServer2
        '
        Me.btnRenameSMTPServer2.DisplayName = "CommandBarButton4"
        Me.btnRenameSMTPServer2.DrawText = True
        Me.btnRenameSMTPServer2.Image = My.Resources.Resources.settings_edit32
        Me.btnRenameSMTPServer2.Name = "btnRenameSMTPServer2"
        Me.btnRenameSMTPServer2.Text = "Rename"
        Me.btnRenameSMTPServer2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnSMTPRemove2
        '
        Me.btnSMTPRemove2.DisplayName = "CommandBarButton5"
        Me.btnSMTPRemove2.DrawText = False
        Me.btnSMTPRemove2.Image = My.Resources.Resources.settings_remove32
        Me.btnSMTPRemove2.Name = "btnSMTPRemove2"
        Me.btnSMTPRemove2.Text = "Remove"
        Me.btnSMTPRemove2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'CommandBarSeparator15
        '
        Me.CommandBarSeparator15.DisplayName = "CommandBarSeparator15"
        Me.CommandBarSeparator15.Name = "CommandBarSeparator15"
        Me.CommandBarSeparator15.VisibleInOverflowMenu = False
        '
        'btnSMTPStats
        '
        Me.btnSMTPStats.DisplayName = "CommandBarButton6"
        Me.btnSMTPStats.DrawText = False
        Me.btnSMTPStats.Image = My.Resources.Resources.stats32
        Me.btnSMTPStats.Name = "btnSMTPStats"
        Me.btnSMTPStats.Text = "Stats"
        Me.btnSMTPStats.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSMTPStats.Visibility = Telerik.WinControls.ElementVisibility.Collapsed
        '
        'CommandBarSeparator16
        '
        Me.CommandBarSeparator16.DisplayName = "CommandBarSeparator16"
        Me.CommandBarSeparator16.Name = "CommandBarSeparator16"
        Me.CommandBarSeparator16.VisibleInOverflowMenu = False
        '
        'btnHelp2
        '
        Me.btnHelp2.DisplayName = "CommandBarButton3"
        Me.btnHelp2.Image = CType(resources.GetObject("btnHelp2.Image"), System.Drawing.Image)
        Me.btnHelp2.Name = "btnHelp2"
        Me.btnHelp2.Text = "CommandBarButton3"
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.AutoSize = True
        Me.TableLayoutPanel13.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TableLayoutPanel13.ColumnCount = 1
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(0, 21)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 1
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(0, 0)
        Me.TableLayoutPanel13.TabIndex = 40
        '
        'startMailing
        '
        Me.startMailing.Controls.Add(Me.RadSplitContainer2)
        Me.startMailing.ItemSize = New System.Drawing.SizeF(107.0!, 45.0!)
        Me.startMailing.Location = New System.Drawing.Point(305, 4)
        Me.startMailing.Name = "startMailing"
        Me.startMailing.Size = New System.Drawing.Size(931, 701)
        Me.startMailing.Text = "Send"
        '
        'RadSplitContainer2
        '
        Me.RadSplitContainer2.Controls.Add(Me.SplitPanel4)
        Me.RadSplitContainer2.Controls.Add(Me.SplitPanel5)
        Me.RadSplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadSplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.RadSplitContainer2.Name = "RadSplitContainer2"
        '
        '
        '
        Me.RadSplitContainer2.RootElement.MinSize = New System.Drawing.Size(25, 25)
        Me.RadSplitContainer2.Size = New System.Drawing.Size(931, 701)
        Me.RadSplitContainer2.TabIndex = 17
        Me.RadSplitContainer2.TabStop = False
        '
        'SplitPanel4
        '
        Me.SplitPanel4.Controls.Add(Me.TableLayoutPanel23)
        Me.SplitPanel4.Location = New System.Drawing.Point(0, 0)
        Me.SplitPanel4.Name = "SplitPanel4"
        '
        '
        '
        Me.SplitPanel4.RootElement.MinSize = New System.Drawing.Size(25, 25)
        Me.SplitPanel4.Size = New System.Drawing.Size(573, 701)
        Me.SplitPanel4.SizeInfo.AutoSizeScale = New System.Drawing.SizeF(0.118!, 0.0!)
        Me.SplitPanel4.SizeInfo.SplitterCorrection = New System.Drawing.Size(118, 0)
        Me.SplitPanel4.TabIndex = 0
        Me.SplitPanel4.TabStop = False
        Me.SplitPanel4.Text = "SplitPanel4"
        '
        'TableLayoutPanel23
        '
        Me.TableLayoutPanel23.ColumnCount = 1
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel23.Controls.Add(Me.RadGroupBox2, 0, 0)
        Me.TableLayoutPanel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel23.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel23.Name = "TableLayoutPanel23"
        Me.TableLayoutPanel23.RowCount = 2
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel23.Size = New System.Drawing.Size(573, 701)
        Me.TableLayoutPanel23.TabIndex = 17
        '
        'RadGroupBox2
        '
        Me.RadGroupBox2.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox2.Controls.Add(Me.TableLayoutPanel31)
        Me.RadGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadGroupBox2.HeaderText = "Send"
        Me.RadGroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.RadGroupBox2.Name = "RadGroupBox2"
        Me.RadGroupBox2.Padding = New System.Windows.Forms.Padding(2, 30, 2, 2)
        Me.RadGroupBox2.Size = New System.Drawing.Size(567, 695)
        Me.RadGroupBox2.TabIndex = 19
        Me.RadGroupBox2.Text = "Send"
        '
        'TableLayoutPanel31
        '
        Me.TableLayoutPanel31.ColumnCount = 1
        Me.TableLayoutPanel31.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel31.Controls.Add(Me.TableLayoutPanel24, 0, 2)
        Me.TableLayoutPanel31.Controls.Add(Me.TableLayoutPanel21, 0, 0)
        Me.TableLayoutPanel31.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel31.Location = New System.Drawing.Point(2, 30)
        Me.TableLayoutPanel31.Name = "TableLayoutPanel31"
        Me.TableLayoutPanel31.RowCount = 4
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel31.Size = New System.Drawing.Size(563, 663)
        Me.TableLayoutPanel31.TabIndex = 0
        '
        'TableLayoutPanel24
        '
        Me.TableLayoutPanel24.AutoSize = True
        Me.TableLayoutPanel24.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel24.ColumnCount = 4
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel24.Controls.Add(Me.btnSchedule, 3, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.btnHelp3, 2, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.btnSendTestEmail2, 0, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.btnStartSending, 1, 0)
        Me.TableLayoutPanel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel24.Location = New System.Drawing.Point(3, 301)
        Me.TableLayoutPanel24.Name = "TableLayoutPanel24"
        Me.TableLayoutPanel24.RowCount = 1
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel24.Size = New System.Drawing.Size(557, 42)
        Me.TableLayoutPanel24.TabIndex = 18
        '
        'btnSchedule
        '
        Me.btnSchedule.AutoSize = True
        Me.btnSchedule.Image = My.Resources.Resources.timetable_24
        Me.btnSchedule.Location = New System.Drawing.Point(280, 3)
        Me.btnSchedule.Name = "btnSchedule"
        Me.btnSchedule.Padding = New System.Windows.Forms.Padding(5)
        Me.btnSchedule.Size = New System.Drawing.Size(86, 36)
        Me.btnSchedule.TabIndex = 20
        Me.btnSchedule.Text = "Schedule"
        Me.btnSchedule.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnHelp3
        '
        Me.btnHelp3.AutoSize = True
        Me.btnHelp3.Image = My.Resources.Resources.Help_desk_24
        Me.btnHelp3.Location = New System.Drawing.Point(210, 3)
        Me.btnHelp3.Name = "btnHelp3"
    End Sub

End Class
