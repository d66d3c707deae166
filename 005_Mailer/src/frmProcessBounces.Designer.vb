<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmProcessBounces
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.txtPOP3 = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.txtPort = New Telerik.WinControls.UI.RadTextBox()
        Me.chkSSL = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkTLS = New Telerik.WinControls.UI.RadCheckBox()
        Me.RadLabel4 = New Telerik.WinControls.UI.RadLabel()
        Me.txtLogin = New Telerik.WinControls.UI.RadTextBox()
        Me.RadLabel5 = New Telerik.WinControls.UI.RadLabel()
        Me.txtPassword = New Telerik.WinControls.UI.RadTextBox()
        Me.radioRemoveAllBounces = New Telerik.WinControls.UI.RadRadioButton()
        Me.radioRemoveNewBounces = New Telerik.WinControls.UI.RadRadioButton()
        Me.radioDontRemove = New Telerik.WinControls.UI.RadRadioButton()
        Me.RadGroupBox1 = New Telerik.WinControls.UI.RadGroupBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadGroupBox2 = New Telerik.WinControls.UI.RadGroupBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.radioAllEmailLists = New Telerik.WinControls.UI.RadRadioButton()
        Me.radioCurrentMailList = New Telerik.WinControls.UI.RadRadioButton()
        Me.lblCurrentMailList = New Telerik.WinControls.UI.RadLabel()
        Me.RadGroupBox3 = New Telerik.WinControls.UI.RadGroupBox()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.radioRemove = New Telerik.WinControls.UI.RadRadioButton()
        Me.radioUnsubscribe = New Telerik.WinControls.UI.RadRadioButton()
        Me.radioDeactivate = New Telerik.WinControls.UI.RadRadioButton()
        Me.btnClearLocalCache = New Telerik.WinControls.UI.RadButton()
        Me.txtLog = New Telerik.WinControls.UI.RadTextBox()
        Me.cmbProfiles = New Telerik.WinControls.UI.RadDropDownList()
        Me.btnNewProfile = New Telerik.WinControls.UI.RadButton()
        Me.btnSaveProfile = New Telerik.WinControls.UI.RadButton()
        Me.btnRename = New Telerik.WinControls.UI.RadButton()
        Me.btnTestConnection = New Telerik.WinControls.UI.RadButton()
        Me.btnStart = New Telerik.WinControls.UI.RadButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnRemove = New Telerik.WinControls.UI.RadButton()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.cmbFolder = New Telerik.WinControls.UI.RadDropDownList()
        Me.btnRefresh = New Telerik.WinControls.UI.RadButton()
        Me.chkUnreadOnly = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkOKforAuto = New Telerik.WinControls.UI.RadCheckBox()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.ListChecked1 = New Telerik.WinControls.UI.RadCheckedListBox()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnHelp = New Telerik.WinControls.UI.RadButton()
        Me.btnStop = New Telerik.WinControls.UI.RadButton()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPOP3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSSL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTLS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLogin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radioRemoveAllBounces, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radioRemoveNewBounces, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radioDontRemove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox1.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.RadGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox2.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.radioAllEmailLists, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radioCurrentMailList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCurrentMailList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox3.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        CType(Me.radioRemove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radioUnsubscribe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radioDeactivate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnClearLocalCache, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbProfiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnNewProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnSaveProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnRename, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnTestConnection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnStart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.btnRemove, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUnreadOnly, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOKforAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        CType(Me.ListChecked1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        CType(Me.btnHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnStop, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(77, 18)
        Me.RadLabel2.TabIndex = 3
        Me.RadLabel2.Text = "Server address (IMAP):"
        '
        'txtPOP3
        '
        Me.txtPOP3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPOP3.Location = New System.Drawing.Point(86, 3)
        Me.txtPOP3.Name = "txtPOP3"
        Me.txtPOP3.Size = New System.Drawing.Size(441, 20)
        Me.txtPOP3.TabIndex = 2
        '
        'RadLabel3
        '
        Me.RadLabel3.Location = New System.Drawing.Point(3, 29)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Size = New System.Drawing.Size(29, 18)
        Me.RadLabel3.TabIndex = 5
        Me.RadLabel3.Text = "Port:"
        '
        'txtPort
        '
        Me.txtPort.Location = New System.Drawing.Point(3, 3)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(64, 20)
        Me.txtPort.TabIndex = 4
        '
        'chkSSL
        '
        Me.chkSSL.Location = New System.Drawing.Point(3, 3)
        Me.chkSSL.Name = "chkSSL"
        Me.chkSSL.Size = New System.Drawing.Size(38, 18)
        Me.chkSSL.TabIndex = 6
        Me.chkSSL.Text = "SSL"
        '
        'chkTLS
        '
        Me.chkTLS.Location = New System.Drawing.Point(47, 3)
        Me.chkTLS.Name = "chkTLS"
        Me.chkTLS.Size = New System.Drawing.Size(37, 18)
        Me.chkTLS.TabIndex = 7
        Me.chkTLS.Text = "TLS"
        '
        'RadLabel4
        '
        Me.RadLabel4.Location = New System.Drawing.Point(3, 91)
        Me.RadLabel4.Name = "RadLabel4"
        Me.RadLabel4.Size = New System.Drawing.Size(36, 18)
        Me.RadLabel4.TabIndex = 9
        Me.RadLabel4.Text = "Login:"
        '
        'txtLogin
        '
        Me.txtLogin.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLogin.Location = New System.Drawing.Point(86, 91)
        Me.txtLogin.Name = "txtLogin"
        Me.txtLogin.Size = New System.Drawing.Size(441, 20)
        Me.txtLogin.TabIndex = 8
        '
        'RadLabel5
        '
        Me.RadLabel5.Location = New System.Drawing.Point(3, 117)
        Me.RadLabel5.Name = "RadLabel5"
        Me.RadLabel5.Size = New System.Drawing.Size(56, 18)
        Me.RadLabel5.TabIndex = 11
        Me.RadLabel5.Text = "Password:"
        '
        'txtPassword
        '
        Me.txtPassword.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPassword.Location = New System.Drawing.Point(86, 117)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(441, 20)
        Me.txtPassword.TabIndex = 10
        '
        'radioRemoveAllBounces
        '
        Me.radioRemoveAllBounces.Location = New System.Drawing.Point(3, 3)
        Me.radioRemoveAllBounces.Name = "radioRemoveAllBounces"
        Me.radioRemoveAllBounces.Size = New System.Drawing.Size(218, 18)
        Me.radioRemoveAllBounces.TabIndex = 13
        Me.radioRemoveAllBounces.Text = "Delete emails after downloading"
        '
        'radioRemoveNewBounces
        '
        Me.radioRemoveNewBounces.Location = New System.Drawing.Point(3, 27)
        Me.radioRemoveNewBounces.Name = "radioRemoveNewBounces"
        Me.radioRemoveNewBounces.Size = New System.Drawing.Size(212, 18)
        Me.radioRemoveNewBounces.TabIndex = 14
        Me.radioRemoveNewBounces.Text = "Delete only new emails"
        '
        'radioDontRemove
        '
        Me.radioDontRemove.Location = New System.Drawing.Point(3, 51)
        Me.radioDontRemove.Name = "radioDontRemove"
        Me.radioDontRemove.Size = New System.Drawing.Size(77, 18)
        Me.radioDontRemove.TabIndex = 15
        Me.radioDontRemove.Text = "Don't delete"
        '
        'RadGroupBox1
        '
        Me.RadGroupBox1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox1.Controls.Add(Me.TableLayoutPanel5)
        Me.RadGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadGroupBox1.HeaderText = "Mailbox cleanup"
        Me.RadGroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.RadGroupBox1.Name = "RadGroupBox1"
        Me.RadGroupBox1.Padding = New System.Windows.Forms.Padding(2, 30, 2, 2)
        Me.RadGroupBox1.Size = New System.Drawing.Size(286, 145)
        Me.RadGroupBox1.TabIndex = 16
        Me.RadGroupBox1.Text = "Mailbox cleanup"
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.radioDontRemove, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.radioRemoveAllBounces, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.radioRemoveNewBounces, 0, 1)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(2, 30)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 3
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(282, 113)
        Me.TableLayoutPanel5.TabIndex = 31
        '
        'RadGroupBox2
        '
        Me.RadGroupBox2.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox2.Controls.Add(Me.TableLayoutPanel6)
        Me.RadGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadGroupBox2.HeaderText = "Email list"
        Me.RadGroupBox2.Location = New System.Drawing.Point(295, 3)
        Me.RadGroupBox2.Name = "RadGroupBox2"
        Me.RadGroupBox2.Padding = New System.Windows.Forms.Padding(2, 30, 2, 2)
        Me.RadGroupBox2.Size = New System.Drawing.Size(287, 145)
        Me.RadGroupBox2.TabIndex = 17
        Me.RadGroupBox2.Text = "Email list"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.AutoSize = True
        Me.TableLayoutPanel6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.radioAllEmailLists, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.radioCurrentMailList, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.lblCurrentMailList, 0, 1)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(2, 30)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 3
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(283, 113)
        Me.TableLayoutPanel6.TabIndex = 31
        '
        'radioAllEmailLists
        '
        Me.radioAllEmailLists.Location = New System.Drawing.Point(3, 51)
        Me.radioAllEmailLists.Name = "radioAllEmailLists"
        Me.radioAllEmailLists.Size = New System.Drawing.Size(169, 18)
        Me.radioAllEmailLists.TabIndex = 15
        Me.radioAllEmailLists.Text = "Apply to all lists"
        '
        'radioCurrentMailList
        '
        Me.radioCurrentMailList.Location = New System.Drawing.Point(3, 3)
        Me.radioCurrentMailList.Name = "radioCurrentMailList"
        Me.radioCurrentMailList.Size = New System.Drawing.Size(240, 18)
        Me.radioCurrentMailList.TabIndex = 14
        Me.radioCurrentMailList.Text = "Apply to the current email list:"
        '
        'lblCurrentMailList
        '
        Me.lblCurrentMailList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCurrentMailList.Location = New System.Drawing.Point(3, 27)
        Me.lblCurrentMailList.Name = "lblCurrentMailList"
        Me.lblCurrentMailList.Size = New System.Drawing.Size(277, 18)
        Me.lblCurrentMailList.TabIndex = 16
        Me.lblCurrentMailList.Text = "..."
        '
        'RadGroupBox3
        '
        Me.RadGroupBox3.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox3.Controls.Add(Me.TableLayoutPanel7)
        Me.RadGroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadGroupBox3.HeaderText = "Action"
        Me.RadGroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.RadGroupBox3.Name = "RadGroupBox3"
        Me.RadGroupBox3.Padding = New System.Windows.Forms.Padding(2, 30, 2, 2)
        Me.RadGroupBox3.Size = New System.Drawing.Size(286, 166)
        Me.RadGroupBox3.TabIndex = 18
        Me.RadGroupBox3.Text = "Action"
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 1
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.radioRemove, 0, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.radioUnsubscribe, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.radioDeactivate, 0, 1)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(2, 30)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 3
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(282, 134)
        Me.TableLayoutPanel7.TabIndex = 31
        '
        'radioRemove
        '
        Me.radioRemove.Location = New System.Drawing.Point(3, 51)
        Me.radioRemove.Name = "radioRemove"
        Me.radioRemove.Size = New System.Drawing.Size(99, 18)
        Me.radioRemove.TabIndex = 16
        Me.radioRemove.Text = "Remove emails"
        '
        'radioUnsubscribe
        '
        Me.radioUnsubscribe.Location = New System.Drawing.Point(3, 3)
        Me.radioUnsubscribe.Name = "radioUnsubscribe"
        Me.radioUnsubscribe.Size = New System.Drawing.Size(121, 18)
        Me.radioUnsubscribe.TabIndex = 14
        Me.radioUnsubscribe.Text = "Unsubscribe emails"
        '
        'radioDeactivate
        '
        Me.radioDeactivate.Location = New System.Drawing.Point(3, 27)
        Me.radioDeactivate.Name = "radioDeactivate"
        Me.radioDeactivate.Size = New System.Drawing.Size(143, 18)
        Me.radioDeactivate.TabIndex = 15
        Me.radioDeactivate.Text = "Disable emails"
        '
        'btnClearLocalCache
        '
        Me.btnClearLocalCache.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClearLocalCache.AutoSize = True
        Me.btnClearLocalCache.Location = New System.Drawing.Point(3, 628)
        Me.btnClearLocalCache.Name = "btnClearLocalCache"
        Me.btnClearLocalCache.Padding = New System.Windows.Forms.Padding(3)
        Me.btnClearLocalCache.Size = New System.Drawing.Size(180, 24)
        Me.btnClearLocalCache.TabIndex = 21
        Me.btnClearLocalCache.Text = "Clear local email cache"
        '
        'txtLog
        '
        Me.txtLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLog.Location = New System.Drawing.Point(3, 47)
        Me.txtLog.MaxLength = 32767000
        Me.txtLog.Multiline = True
        Me.txtLog.Name = "txtLog"
        Me.txtLog.RootElement.StretchVertically = True
        Me.txtLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLog.Size = New System.Drawing.Size(386, 605)
        Me.txtLog.TabIndex = 22
        '
        'cmbProfiles
        '
        Me.cmbProfiles.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbProfiles.DropDownAnimationEnabled = False
        Me.cmbProfiles.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.cmbProfiles.Location = New System.Drawing.Point(3, 5)
        Me.cmbProfiles.Name = "cmbProfiles"
        Me.cmbProfiles.Size = New System.Drawing.Size(379, 20)
        Me.cmbProfiles.TabIndex = 23
        '
        'btnNewProfile
        '
        Me.btnNewProfile.AutoSize = True
        Me.btnNewProfile.Location = New System.Drawing.Point(388, 3)
        Me.btnNewProfile.Name = "btnNewProfile"
        Me.btnNewProfile.Padding = New System.Windows.Forms.Padding(3)
        Me.btnNewProfile.Size = New System.Drawing.Size(35, 24)
        Me.btnNewProfile.TabIndex = 24
        Me.btnNewProfile.Text = "New"
        '
        'btnSaveProfile
        '
        Me.btnSaveProfile.AutoSize = True
        Me.btnSaveProfile.Location = New System.Drawing.Point(429, 3)
        Me.btnSaveProfile.Name = "btnSaveProfile"
        Me.btnSaveProfile.Padding = New System.Windows.Forms.Padding(3)
        Me.btnSaveProfile.Size = New System.Drawing.Size(35, 24)
        Me.btnSaveProfile.TabIndex = 25
        Me.btnSaveProfile.Text = "Save"
        '
        'btnRename
        '
        Me.btnRename.AutoSize = True
        Me.btnRename.Location = New System.Drawing.Point(470, 3)
        Me.btnRename.Name = "btnRename"
        Me.btnRename.Padding = New System.Windows.Forms.Padding(3)
        Me.btnRename.Size = New System.Drawing.Size(53, 24)
        Me.btnRename.TabIndex = 26
        Me.btnRename.Text = "Rename"
        '
        'btnTestConnection
        '
        Me.btnTestConnection.AutoSize = True
        Me.btnTestConnection.Location = New System.Drawing.Point(86, 143)
        Me.btnTestConnection.Name = "btnTestConnection"
        Me.btnTestConnection.Padding = New System.Windows.Forms.Padding(3)
        Me.btnTestConnection.Size = New System.Drawing.Size(91, 24)
        Me.btnTestConnection.TabIndex = 27
        Me.btnTestConnection.Text = "Test connection"
        '
        'btnStart
        '
        Me.btnStart.AutoSize = True
        Me.btnStart.Image = My.Resources.Resources.start24
        Me.btnStart.Location = New System.Drawing.Point(3, 3)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Padding = New System.Windows.Forms.Padding(3)
        Me.btnStart.Size = New System.Drawing.Size(60, 32)
        Me.btnStart.TabIndex = 28
        Me.btnStart.Text = "Start"
        Me.btnStart.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.ColumnCount = 5
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.cmbProfiles, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnNewProfile, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnSaveProfile, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnRename, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnRemove, 4, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(585, 30)
        Me.TableLayoutPanel1.TabIndex = 29
        '
        'btnRemove
        '
        Me.btnRemove.AutoSize = True
        Me.btnRemove.Location = New System.Drawing.Point(529, 3)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Padding = New System.Windows.Forms.Padding(3)
        Me.btnRemove.Size = New System.Drawing.Size(53, 24)
        Me.btnRemove.TabIndex = 27
        Me.btnRemove.Text = "Remove"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.Controls.Add(Me.RadLabel2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtPOP3, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.RadLabel3, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.RadLabel4, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.RadLabel5, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.txtLogin, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txtPassword, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnTestConnection, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.RadLabel1, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbFolder, 1, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.btnRefresh, 2, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.chkUnreadOnly, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.chkOKforAuto, 1, 7)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 39)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 8
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(585, 248)
        Me.TableLayoutPanel2.TabIndex = 30
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel4, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.txtPort, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(86, 29)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 2
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(94, 56)
        Me.TableLayoutPanel3.TabIndex = 31
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.chkSSL, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.chkTLS, 1, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 29)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(88, 24)
        Me.TableLayoutPanel4.TabIndex = 32
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(3, 173)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(40, 18)
        Me.RadLabel1.TabIndex = 32
        Me.RadLabel1.Text = "Папка:"
        '
        'cmbFolder
        '
        Me.cmbFolder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbFolder.DropDownAnimationEnabled = False
        Me.cmbFolder.Location = New System.Drawing.Point(86, 173)
        Me.cmbFolder.Name = "cmbFolder"
        Me.cmbFolder.Size = New System.Drawing.Size(441, 20)
        Me.cmbFolder.TabIndex = 33
        Me.cmbFolder.Text = "INBOX"
        '
        'btnRefresh
        '
        Me.btnRefresh.AutoSize = True
        Me.btnRefresh.Location = New System.Drawing.Point(533, 173)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Padding = New System.Windows.Forms.Padding(3)
        Me.btnRefresh.Size = New System.Drawing.Size(49, 24)
        Me.btnRefresh.TabIndex = 34
        Me.btnRefresh.Text = "Refresh"
        '
        'chkUnreadOnly
        '
        Me.chkUnreadOnly.Location = New System.Drawing.Point(86, 203)
        Me.chkUnreadOnly.Name = "chkUnreadOnly"
        Me.chkUnreadOnly.Size = New System.Drawing.Size(160, 18)
        Me.chkUnreadOnly.TabIndex = 35
        Me.chkUnreadOnly.Text = "Process only unread e-mails"
        '
        'chkOKforAuto
        '
        Me.chkOKforAuto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkOKforAuto.Location = New System.Drawing.Point(86, 227)
        Me.chkOKforAuto.Name = "chkOKforAuto"
        Me.chkOKforAuto.Size = New System.Drawing.Size(155, 18)
        Me.chkOKforAuto.TabIndex = 36
        Me.chkOKforAuto.Text = "Enable for auto-processing"
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 2
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel10, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel13, 1, 0)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 1
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(995, 661)
        Me.TableLayoutPanel9.TabIndex = 32
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.AutoSize = True
        Me.TableLayoutPanel10.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel10.ColumnCount = 1
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.Controls.Add(Me.TableLayoutPanel12, 0, 3)
        Me.TableLayoutPanel10.Controls.Add(Me.btnClearLocalCache, 0, 4)
        Me.TableLayoutPanel10.Controls.Add(Me.TableLayoutPanel11, 0, 2)
        Me.TableLayoutPanel10.Controls.Add(Me.TableLayoutPanel1, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.TableLayoutPanel2, 0, 1)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 5
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(591, 655)
        Me.TableLayoutPanel10.TabIndex = 33
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.AutoSize = True
        Me.TableLayoutPanel12.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel12.ColumnCount = 2
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.ListChecked1, 1, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.RadGroupBox3, 0, 0)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(3, 450)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 1
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(585, 172)
        Me.TableLayoutPanel12.TabIndex = 34
        '
        'ListChecked1
        '
        Me.ListChecked1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListChecked1.Location = New System.Drawing.Point(295, 3)
        Me.ListChecked1.Name = "ListChecked1"
        Me.ListChecked1.Size = New System.Drawing.Size(287, 166)
        Me.ListChecked1.TabIndex = 1
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.AutoSize = True
        Me.TableLayoutPanel11.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel11.ColumnCount = 2
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.RadGroupBox1, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.RadGroupBox2, 1, 0)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(3, 293)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 1
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(585, 151)
        Me.TableLayoutPanel11.TabIndex = 34
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.ColumnCount = 1
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.TableLayoutPanel14, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.txtLog, 0, 1)
        Me.TableLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(600, 3)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 2
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(392, 655)
        Me.TableLayoutPanel13.TabIndex = 34
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.AutoSize = True
        Me.TableLayoutPanel14.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel14.ColumnCount = 3
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.btnHelp, 2, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.btnStart, 0, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.btnStop, 1, 0)
        Me.TableLayoutPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 1
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(386, 38)
        Me.TableLayoutPanel14.TabIndex = 1
        '
        'btnHelp
        '
        Me.btnHelp.AutoSize = True
        Me.btnHelp.Image = My.Resources.Resources.Help_desk_24
        Me.btnHelp.Location = New System.Drawing.Point(134, 3)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Padding = New System.Windows.Forms.Padding(3)
        Me.btnHelp.Size = New System.Drawing.Size(81, 32)
        Me.btnHelp.TabIndex = 10
        Me.btnHelp.Text = "Help"
        Me.btnHelp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnStop
        '
        Me.btnStop.AutoSize = True
        Me.btnStop.Enabled = False
        Me.btnStop.Image = My.Resources.Resources.stop24
        Me.btnStop.Location = New System.Drawing.Point(69, 3)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Padding = New System.Windows.Forms.Padding(3)
        Me.btnStop.Size = New System.Drawing.Size(59, 32)
        Me.btnStop.TabIndex = 29
        Me.btnStop.Text = "Stop"
        Me.btnStop.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'frmProcessBounces
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(995, 661)
        Me.Controls.Add(Me.TableLayoutPanel9)
        Me.MinimizeBox = False
        Me.Name = "frmProcessBounces"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manage bounce-backs"
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPOP3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSSL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTLS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLogin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radioRemoveAllBounces, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radioRemoveNewBounces, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radioDontRemove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        CType(Me.RadGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox2.ResumeLayout(False)
        Me.RadGroupBox2.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        CType(Me.radioAllEmailLists, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radioCurrentMailList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCurrentMailList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox3.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        CType(Me.radioRemove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radioUnsubscribe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radioDeactivate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnClearLocalCache, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbProfiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnNewProfile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnSaveProfile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRename, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnTestConnection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnStart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.btnRemove, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbFolder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUnreadOnly, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOKforAuto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        Me.TableLayoutPanel12.ResumeLayout(False)
        CType(Me.ListChecked1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel13.ResumeLayout(False)
        Me.TableLayoutPanel13.PerformLayout()
        Me.TableLayoutPanel14.ResumeLayout(False)
        Me.TableLayoutPanel14.PerformLayout()
        CType(Me.btnHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnStop, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtPOP3 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtPort As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents chkSSL As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkTLS As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtLogin As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtPassword As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents radioRemoveAllBounces As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioRemoveNewBounces As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioDontRemove As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents RadGroupBox1 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents RadGroupBox2 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents radioAllEmailLists As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioCurrentMailList As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents RadGroupBox3 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents radioRemove As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioDeactivate As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioUnsubscribe As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents btnClearLocalCache As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel5 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel7 As Windows.Forms.TableLayoutPanel
    Friend WithEvents txtLog As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents cmbProfiles As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents btnNewProfile As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnSaveProfile As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnRename As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnTestConnection As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnStart As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel1 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel9 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel10 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel12 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel11 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel13 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel14 As Windows.Forms.TableLayoutPanel
    Friend WithEvents lblCurrentMailList As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnStop As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnRemove As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmbFolder As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents btnRefresh As Telerik.WinControls.UI.RadButton
    Friend WithEvents ListChecked1 As Telerik.WinControls.UI.RadCheckedListBox
    Friend WithEvents chkUnreadOnly As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents btnHelp As Telerik.WinControls.UI.RadButton
    Friend WithEvents chkOKforAuto As Telerik.WinControls.UI.RadCheckBox
End Class
