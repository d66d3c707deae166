<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSaveFile
    Inherits Telerik.WinControls.UI.RadForm

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.radioCSV = New Telerik.WinControls.UI.RadRadioButton()
        Me.radioExcel = New Telerik.WinControls.UI.RadRadioButton()
        Me.radioClipboard = New Telerik.WinControls.UI.RadRadioButton()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmbDelim = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.radioText = New Telerik.WinControls.UI.RadRadioButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.listChecked = New Telerik.WinControls.UI.RadCheckedListBox()
        Me.chkRemoveAfterExport = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkValid = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkInvalid = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkNotSure = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkTemp = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkUnknown = New Telerik.WinControls.UI.RadCheckBox()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnHelp = New Telerik.WinControls.UI.RadButton()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.btnOK = New Telerik.WinControls.UI.RadButton()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.txtFile = New Telerik.WinControls.UI.RadTextBox()
        Me.btnBrowse = New Telerik.WinControls.UI.RadButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadGroupBox1 = New Telerik.WinControls.UI.RadGroupBox()
        Me.RadGroupBox2 = New Telerik.WinControls.UI.RadGroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel10 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnStatusCheckAll = New Telerik.WinControls.UI.RadButton()
        Me.btnStatusUNcheckAll = New Telerik.WinControls.UI.RadButton()
        Me.lblEmailsCount = New Telerik.WinControls.UI.RadLabel()
        Me.RadGroupBox3 = New Telerik.WinControls.UI.RadGroupBox()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnColumnCheckAll = New Telerik.WinControls.UI.RadButton()
        Me.btnColumnUNCheckAll = New Telerik.WinControls.UI.RadButton()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        CType(Me.radioCSV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radioExcel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radioClipboard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.cmbDelim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radioText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.listChecked, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRemoveAfterExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkValid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkInvalid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNotSure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUnknown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.btnHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBrowse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.RadGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox1.SuspendLayout()
        CType(Me.RadGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel10.SuspendLayout()
        CType(Me.btnStatusCheckAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnStatusUNcheckAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEmailsCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox3.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        CType(Me.btnColumnCheckAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnColumnUNCheckAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'radioCSV
        '
        Me.radioCSV.CheckState = System.Windows.Forms.CheckState.Checked
        Me.radioCSV.Location = New System.Drawing.Point(3, 3)
        Me.radioCSV.Name = "radioCSV"
        Me.radioCSV.Size = New System.Drawing.Size(71, 18)
        Me.radioCSV.TabIndex = 0
        Me.radioCSV.Text = "CSV-file"
        Me.radioCSV.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'radioExcel
        '
        Me.radioExcel.Location = New System.Drawing.Point(3, 27)
        Me.radioExcel.Name = "radioExcel"
        Me.radioExcel.Size = New System.Drawing.Size(157, 18)
        Me.radioExcel.TabIndex = 1
        Me.radioExcel.TabStop = False
        Me.radioExcel.Text = "Excel document (XLSX-file)"
        '
        'radioClipboard
        '
        Me.radioClipboard.Location = New System.Drawing.Point(3, 75)
        Me.radioClipboard.Name = "radioClipboard"
        Me.radioClipboard.Size = New System.Drawing.Size(95, 18)
        Me.radioClipboard.TabIndex = 2
        Me.radioClipboard.TabStop = False
        Me.radioClipboard.Text = "Clipboard (emails only)|"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.cmbDelim, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.RadLabel2, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(364, 26)
        Me.TableLayoutPanel3.TabIndex = 3
        '
        'cmbDelim
        '
        Me.cmbDelim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbDelim.DropDownAnimationEnabled = False
        Me.cmbDelim.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.cmbDelim.Location = New System.Drawing.Point(63, 3)
        Me.cmbDelim.Name = "cmbDelim"
        Me.cmbDelim.Size = New System.Drawing.Size(298, 20)
        Me.cmbDelim.TabIndex = 1
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(54, 18)
        Me.RadLabel2.TabIndex = 2
        Me.RadLabel2.Text = "Delimiter:"
        '
        'radioText
        '
        Me.radioText.Location = New System.Drawing.Point(3, 51)
        Me.radioText.Name = "radioText"
        Me.radioText.Size = New System.Drawing.Size(104, 18)
        Me.radioText.TabIndex = 4
        Me.radioText.TabStop = False
        Me.radioText.Text = "Text file (emails only)"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 300
        '
        'listChecked
        '
        Me.listChecked.Dock = System.Windows.Forms.DockStyle.Fill
        Me.listChecked.Location = New System.Drawing.Point(3, 3)
        Me.listChecked.Name = "listChecked"
        Me.listChecked.Size = New System.Drawing.Size(298, 238)
        Me.listChecked.TabIndex = 5
        '
        'chkRemoveAfterExport
        '
        Me.chkRemoveAfterExport.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRemoveAfterExport.Location = New System.Drawing.Point(3, 35)
        Me.chkRemoveAfterExport.Name = "chkRemoveAfterExport"
        Me.chkRemoveAfterExport.Size = New System.Drawing.Size(202, 18)
        Me.chkRemoveAfterExport.TabIndex = 6
        Me.chkRemoveAfterExport.Text = "Remove exported items from the list"
        Me.chkRemoveAfterExport.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'chkValid
        '
        Me.chkValid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkValid.Location = New System.Drawing.Point(3, 27)
        Me.chkValid.Name = "chkValid"
        Me.chkValid.Size = New System.Drawing.Size(106, 18)
        Me.chkValid.TabIndex = 0
        Me.chkValid.Text = "Valid"
        Me.chkValid.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'chkInvalid
        '
        Me.chkInvalid.Location = New System.Drawing.Point(3, 51)
        Me.chkInvalid.Name = "chkInvalid"
        Me.chkInvalid.Size = New System.Drawing.Size(118, 18)
        Me.chkInvalid.TabIndex = 7
        Me.chkInvalid.Text = "Invalid"
        '
        'chkNotSure
        '
        Me.chkNotSure.Location = New System.Drawing.Point(3, 75)
        Me.chkNotSure.Name = "chkNotSure"
        Me.chkNotSure.Size = New System.Drawing.Size(111, 18)
        Me.chkNotSure.TabIndex = 1
        Me.chkNotSure.Text = "Indefinite"
        '
        'chkTemp
        '
        Me.chkTemp.Location = New System.Drawing.Point(3, 99)
        Me.chkTemp.Name = "chkTemp"
        Me.chkTemp.Size = New System.Drawing.Size(92, 18)
        Me.chkTemp.TabIndex = 8
        Me.chkTemp.Text = "Temporary"
        '
        'chkUnknown
        '
        Me.chkUnknown.Location = New System.Drawing.Point(3, 3)
        Me.chkUnknown.Name = "chkUnknown"
        Me.chkUnknown.Size = New System.Drawing.Size(106, 18)
        Me.chkUnknown.TabIndex = 9
        Me.chkUnknown.Text = "Not verified"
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
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 419)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(938, 34)
        Me.TableLayoutPanel5.TabIndex = 10
        '
        'btnHelp
        '
        Me.btnHelp.AutoSize = True
        Me.btnHelp.Image = My.Resources.Resources.Help_Desk_16
        Me.btnHelp.Location = New System.Drawing.Point(3, 3)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Padding = New System.Windows.Forms.Padding(5)
        Me.btnHelp.Size = New System.Drawing.Size(77, 28)
        Me.btnHelp.TabIndex = 24
        Me.btnHelp.Text = "Help"
        Me.btnHelp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnCancel
        '
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Location = New System.Drawing.Point(886, 3)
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
        Me.btnOK.Location = New System.Drawing.Point(833, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Padding = New System.Windows.Forms.Padding(5)
        Me.btnOK.Size = New System.Drawing.Size(47, 28)
        Me.btnOK.TabIndex = 20
        Me.btnOK.Text = "OK"
        Me.btnOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(35, 18)
        Me.RadLabel1.TabIndex = 0
        Me.RadLabel1.Text = "File:"
        '
        'txtFile
        '
        Me.txtFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFile.Location = New System.Drawing.Point(3, 27)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(550, 20)
        Me.txtFile.TabIndex = 1
        '
        'btnBrowse
        '
        Me.btnBrowse.AutoSize = True
        Me.btnBrowse.Image = My.Resources.Resources.Folder_16
        Me.btnBrowse.Location = New System.Drawing.Point(3, 53)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Padding = New System.Windows.Forms.Padding(3)
        Me.btnBrowse.Size = New System.Drawing.Size(72, 24)
        Me.btnBrowse.TabIndex = 2
        Me.btnBrowse.Text = "Browse..."
        Me.btnBrowse.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.radioCSV, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.radioExcel, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.radioText, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.radioClipboard, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(2, 30)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(302, 280)
        Me.TableLayoutPanel1.TabIndex = 12
        '
        'RadGroupBox1
        '
        Me.RadGroupBox1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox1.Controls.Add(Me.TableLayoutPanel1)
        Me.RadGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadGroupBox1.HeaderText = "Format"
        Me.RadGroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.RadGroupBox1.Name = "RadGroupBox1"
        Me.RadGroupBox1.Padding = New System.Windows.Forms.Padding(2, 30, 2, 2)
        Me.RadGroupBox1.Size = New System.Drawing.Size(306, 312)
        Me.RadGroupBox1.TabIndex = 13
        Me.RadGroupBox1.Text = "Format"
        '
        'RadGroupBox2
        '
        Me.RadGroupBox2.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox2.Controls.Add(Me.TableLayoutPanel2)
        Me.RadGroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadGroupBox2.HeaderText = "Status"
        Me.RadGroupBox2.Location = New System.Drawing.Point(315, 3)
        Me.RadGroupBox2.Name = "RadGroupBox2"
        Me.RadGroupBox2.Padding = New System.Windows.Forms.Padding(2, 30, 2, 2)
        Me.RadGroupBox2.Size = New System.Drawing.Size(306, 312)
        Me.RadGroupBox2.TabIndex = 14
        Me.RadGroupBox2.Text = "Status"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.chkUnknown, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.chkInvalid, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.chkNotSure, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.chkTemp, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel10, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.lblEmailsCount, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.chkValid, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(2, 30)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 7
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(302, 280)
        Me.TableLayoutPanel2.TabIndex = 15
        '
        'TableLayoutPanel10
        '
        Me.TableLayoutPanel10.AutoSize = True
        Me.TableLayoutPanel10.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel10.ColumnCount = 2
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel10.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel10.Controls.Add(Me.btnStatusCheckAll, 0, 0)
        Me.TableLayoutPanel10.Controls.Add(Me.btnStatusUNcheckAll, 1, 0)
        Me.TableLayoutPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel10.Location = New System.Drawing.Point(3, 123)
        Me.TableLayoutPanel10.Name = "TableLayoutPanel10"
        Me.TableLayoutPanel10.RowCount = 1
        Me.TableLayoutPanel10.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel10.Size = New System.Drawing.Size(296, 30)
        Me.TableLayoutPanel10.TabIndex = 10
        '
        'btnStatusCheckAll
        '
        Me.btnStatusCheckAll.AutoSize = True
        Me.btnStatusCheckAll.Location = New System.Drawing.Point(3, 3)
        Me.btnStatusCheckAll.Name = "btnStatusCheckAll"
        Me.btnStatusCheckAll.Padding = New System.Windows.Forms.Padding(3)
        Me.btnStatusCheckAll.Size = New System.Drawing.Size(70, 18)
        Me.btnStatusCheckAll.TabIndex = 0
        Me.btnStatusCheckAll.Text = "Check all"
        '
        'btnStatusUNcheckAll
        '
        Me.btnStatusUNcheckAll.AutoSize = True
        Me.btnStatusUNcheckAll.Location = New System.Drawing.Point(79, 3)
        Me.btnStatusUNcheckAll.Name = "btnStatusUNcheckAll"
        Me.btnStatusUNcheckAll.Padding = New System.Windows.Forms.Padding(3)
        Me.btnStatusUNcheckAll.Size = New System.Drawing.Size(62, 24)
        Me.btnStatusUNcheckAll.TabIndex = 1
        Me.btnStatusUNcheckAll.Text = "Uncheck all"
        '
        'lblEmailsCount
        '
        Me.lblEmailsCount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEmailsCount.Location = New System.Drawing.Point(3, 159)
        Me.lblEmailsCount.Name = "lblEmailsCount"
        Me.lblEmailsCount.Size = New System.Drawing.Size(98, 18)
        Me.lblEmailsCount.TabIndex = 11
        Me.lblEmailsCount.Text = "Emails to export: 0"
        '
        'RadGroupBox3
        '
        Me.RadGroupBox3.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox3.Controls.Add(Me.TableLayoutPanel11)
        Me.RadGroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadGroupBox3.HeaderText = "Columns"
        Me.RadGroupBox3.Location = New System.Drawing.Point(627, 3)
        Me.RadGroupBox3.Name = "RadGroupBox3"
        Me.RadGroupBox3.Padding = New System.Windows.Forms.Padding(2, 30, 2, 2)
        Me.RadGroupBox3.Size = New System.Drawing.Size(308, 312)
        Me.RadGroupBox3.TabIndex = 16
        Me.RadGroupBox3.Text = "Columns"
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 1
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.listChecked, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.TableLayoutPanel12, 0, 1)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(2, 30)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 2
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(304, 280)
        Me.TableLayoutPanel11.TabIndex = 6
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.AutoSize = True
        Me.TableLayoutPanel12.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel12.ColumnCount = 2
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel12.Controls.Add(Me.btnColumnCheckAll, 0, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.btnColumnUNCheckAll, 1, 0)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(3, 247)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 1
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(298, 30)
        Me.TableLayoutPanel12.TabIndex = 6
        '
        'btnColumnCheckAll
        '
        Me.btnColumnCheckAll.AutoSize = True
        Me.btnColumnCheckAll.Location = New System.Drawing.Point(3, 3)
        Me.btnColumnCheckAll.Name = "btnColumnCheckAll"
        Me.btnColumnCheckAll.Padding = New System.Windows.Forms.Padding(3)
        Me.btnColumnCheckAll.Size = New System.Drawing.Size(70, 18)
        Me.btnColumnCheckAll.TabIndex = 0
        Me.btnColumnCheckAll.Text = "Check all"
        '
        'btnColumnUNCheckAll
        '
        Me.btnColumnUNCheckAll.AutoSize = True
        Me.btnColumnUNCheckAll.Location = New System.Drawing.Point(79, 3)
        Me.btnColumnUNCheckAll.Name = "btnColumnUNCheckAll"
        Me.btnColumnUNCheckAll.Padding = New System.Windows.Forms.Padding(3)
        Me.btnColumnUNCheckAll.Size = New System.Drawing.Size(62, 24)
        Me.btnColumnUNCheckAll.TabIndex = 1
        Me.btnColumnUNCheckAll.Text = "Uncheck all"
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.AutoSize = True
        Me.TableLayoutPanel6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel3, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.chkRemoveAfterExport, 0, 1)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(565, 3)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(370, 80)
        Me.TableLayoutPanel6.TabIndex = 18
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 3
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel7.Controls.Add(Me.RadGroupBox1, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.RadGroupBox2, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.RadGroupBox3, 2, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(938, 318)
        Me.TableLayoutPanel7.TabIndex = 18
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.AutoSize = True
        Me.TableLayoutPanel8.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.btnBrowse, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.txtFile, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.RadLabel1, 0, 0)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 3
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(556, 80)
        Me.TableLayoutPanel8.TabIndex = 19
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel6, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel8, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 327)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(938, 86)
        Me.TableLayoutPanel4.TabIndex = 20
        '
        'TableLayoutPanel9
        '
        Me.TableLayoutPanel9.ColumnCount = 1
        Me.TableLayoutPanel9.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel7, 0, 0)
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel5, 0, 2)
        Me.TableLayoutPanel9.Controls.Add(Me.TableLayoutPanel4, 0, 1)
        Me.TableLayoutPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel9.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel9.Name = "TableLayoutPanel9"
        Me.TableLayoutPanel9.RowCount = 3
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel9.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel9.Size = New System.Drawing.Size(944, 456)
        Me.TableLayoutPanel9.TabIndex = 21
        '
        'FrmSaveFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(944, 456)
        Me.Controls.Add(Me.TableLayoutPanel9)
        Me.MinimizeBox = False
        Me.Name = "FrmSaveFile"
        Me.RootElement.ApplyShapeToControl = True
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export emails"
        CType(Me.radioCSV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radioExcel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radioClipboard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.cmbDelim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radioText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.listChecked, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRemoveAfterExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkValid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkInvalid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNotSure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTemp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUnknown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        CType(Me.btnHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBrowse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.RadGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox1.ResumeLayout(False)
        CType(Me.RadGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel10.ResumeLayout(False)
        Me.TableLayoutPanel10.PerformLayout()
        CType(Me.btnStatusCheckAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnStatusUNcheckAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEmailsCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox3.ResumeLayout(False)
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.TableLayoutPanel12.ResumeLayout(False)
        Me.TableLayoutPanel12.PerformLayout()
        CType(Me.btnColumnCheckAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnColumnUNCheckAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel9.ResumeLayout(False)
        Me.TableLayoutPanel9.PerformLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents radioCSV As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioExcel As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioClipboard As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbDelim As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents radioText As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents listChecked As Telerik.WinControls.UI.RadCheckedListBox
    Friend WithEvents chkRemoveAfterExport As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkValid As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkInvalid As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkNotSure As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkTemp As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkUnknown As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtFile As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnBrowse As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RadGroupBox1 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents RadGroupBox2 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RadGroupBox3 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel10 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnStatusCheckAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnStatusUNcheckAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnColumnCheckAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnColumnUNCheckAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnHelp As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblEmailsCount As Telerik.WinControls.UI.RadLabel
End Class
