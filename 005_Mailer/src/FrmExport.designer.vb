<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmExport
    Inherits Telerik.WinControls.UI.RadForm

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TableViewDefinition1 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Dim TableViewDefinition2 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Me.cmbExportType = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.cmbTab = New Telerik.WinControls.UI.RadDropDownList()
        Me.LWSrcFields = New Telerik.WinControls.UI.RadGridView()
        Me.LWDestFields = New Telerik.WinControls.UI.RadGridView()
        Me.btnAdd = New Telerik.WinControls.UI.RadButton()
        Me.btnRemove = New Telerik.WinControls.UI.RadButton()
        Me.btnRemoveAll = New Telerik.WinControls.UI.RadButton()
        Me.btnAddAll = New Telerik.WinControls.UI.RadButton()
        Me.chkSaveFieldsNames = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkQuoteEmail = New Telerik.WinControls.UI.RadCheckBox()
        Me.btnOK = New Telerik.WinControls.UI.RadButton()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel()
        Me.txtFile = New Telerik.WinControls.UI.RadTextBox()
        Me.btnBrowse = New Telerik.WinControls.UI.RadButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        CType(Me.cmbExportType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LWSrcFields, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LWSrcFields.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LWDestFields, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LWDestFields.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnRemove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnRemoveAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAddAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSaveFieldsNames, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkQuoteEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnBrowse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbExportType
        '
        Me.cmbExportType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbExportType.DropDownAnimationEnabled = False
        Me.cmbExportType.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.cmbExportType.Location = New System.Drawing.Point(94, 3)
        Me.cmbExportType.Name = "cmbExportType"
        Me.cmbExportType.Size = New System.Drawing.Size(367, 20)
        Me.cmbExportType.TabIndex = 1
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(85, 18)
        Me.RadLabel1.TabIndex = 2
        Me.RadLabel1.Text = "Export contacts:"
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(587, 3)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(54, 18)
        Me.RadLabel2.TabIndex = 4
        Me.RadLabel2.Text = "Delimiter:"
        '
        'cmbTab
        '
        Me.cmbTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTab.DropDownAnimationEnabled = False
        Me.cmbTab.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.cmbTab.Location = New System.Drawing.Point(647, 3)
        Me.cmbTab.Name = "cmbTab"
        Me.cmbTab.Size = New System.Drawing.Size(367, 20)
        Me.cmbTab.TabIndex = 3
        '
        'LWSrcFields
        '
        Me.LWSrcFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LWSrcFields.Location = New System.Drawing.Point(3, 3)
        Me.LWSrcFields.MasterTemplate.ViewDefinition = TableViewDefinition1
        Me.LWSrcFields.Name = "LWSrcFields"
        Me.LWSrcFields.Size = New System.Drawing.Size(480, 450)
        Me.LWSrcFields.TabIndex = 5
        '
        'LWDestFields
        '
        Me.LWDestFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LWDestFields.Location = New System.Drawing.Point(533, 3)
        Me.LWDestFields.MasterTemplate.ViewDefinition = TableViewDefinition2
        Me.LWDestFields.Name = "LWDestFields"
        Me.LWDestFields.Size = New System.Drawing.Size(481, 450)
        Me.LWDestFields.TabIndex = 6
        '
        'btnAdd
        '
        Me.btnAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAdd.Location = New System.Drawing.Point(3, 3)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Padding = New System.Windows.Forms.Padding(5)
        Me.btnAdd.Size = New System.Drawing.Size(32, 28)
        Me.btnAdd.TabIndex = 7
        Me.btnAdd.Text = ">"
        '
        'btnRemove
        '
        Me.btnRemove.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRemove.Location = New System.Drawing.Point(3, 37)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Padding = New System.Windows.Forms.Padding(5)
        Me.btnRemove.Size = New System.Drawing.Size(32, 28)
        Me.btnRemove.TabIndex = 8
        Me.btnRemove.Text = "<"
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.AutoSize = True
        Me.btnRemoveAll.Location = New System.Drawing.Point(3, 419)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Padding = New System.Windows.Forms.Padding(5)
        Me.btnRemoveAll.Size = New System.Drawing.Size(32, 28)
        Me.btnRemoveAll.TabIndex = 10
        Me.btnRemoveAll.Text = "<<"
        '
        'btnAddAll
        '
        Me.btnAddAll.AutoSize = True
        Me.btnAddAll.Location = New System.Drawing.Point(3, 385)
        Me.btnAddAll.Name = "btnAddAll"
        Me.btnAddAll.Padding = New System.Windows.Forms.Padding(5)
        Me.btnAddAll.Size = New System.Drawing.Size(32, 28)
        Me.btnAddAll.TabIndex = 9
        Me.btnAddAll.Text = ">>"
        '
        'chkSaveFieldsNames
        '
        Me.chkSaveFieldsNames.Location = New System.Drawing.Point(3, 497)
        Me.chkSaveFieldsNames.Name = "chkSaveFieldsNames"
        Me.chkSaveFieldsNames.Size = New System.Drawing.Size(160, 18)
        Me.chkSaveFieldsNames.TabIndex = 11
        Me.chkSaveFieldsNames.Text = "Export field names"
        '
        'chkQuoteEmail
        '
        Me.chkQuoteEmail.Location = New System.Drawing.Point(3, 521)
        Me.chkQuoteEmail.Name = "chkQuoteEmail"
        Me.chkQuoteEmail.Size = New System.Drawing.Size(330, 18)
        Me.chkQuoteEmail.TabIndex = 12
        Me.chkQuoteEmail.Text = "Bracket emails (example <john.doe@gmail.com>"
        '
        'btnOK
        '
        Me.btnOK.AutoSize = True
        Me.btnOK.Image = My.Resources.Resources.OK_16
        Me.btnOK.Location = New System.Drawing.Point(3, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Padding = New System.Windows.Forms.Padding(5)
        Me.btnOK.Size = New System.Drawing.Size(47, 28)
        Me.btnOK.TabIndex = 13
        Me.btnOK.Text = "OK"
        Me.btnOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnCancel
        '
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Location = New System.Drawing.Point(56, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Padding = New System.Windows.Forms.Padding(5)
        Me.btnCancel.Size = New System.Drawing.Size(49, 28)
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "Cancel"
        '
        'RadLabel3
        '
        Me.RadLabel3.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel3.Name = "RadLabel3"
        Me.RadLabel3.Size = New System.Drawing.Size(26, 18)
        Me.RadLabel3.TabIndex = 15
        Me.RadLabel3.Text = "File:"
        '
        'txtFile
        '
        Me.txtFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFile.Location = New System.Drawing.Point(35, 3)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(897, 28)
        Me.txtFile.TabIndex = 16
        '
        'btnBrowse
        '
        Me.btnBrowse.AutoSize = True
        Me.btnBrowse.Image = My.Resources.Resources.Folder_16
        Me.btnBrowse.Location = New System.Drawing.Point(938, 3)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Padding = New System.Windows.Forms.Padding(5)
        Me.btnBrowse.Size = New System.Drawing.Size(76, 28)
        Me.btnBrowse.TabIndex = 17
        Me.btnBrowse.Text = "Browse..."
        Me.btnBrowse.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.btnOK, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(912, 585)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(108, 34)
        Me.TableLayoutPanel1.TabIndex = 18
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.RadLabel1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbExportType, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.RadLabel2, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbTab, 4, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1017, 26)
        Me.TableLayoutPanel2.TabIndex = 19
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel3.Controls.Add(Me.RadLabel3, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.txtFile, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnBrowse, 2, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 545)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(1017, 34)
        Me.TableLayoutPanel3.TabIndex = 20
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.00001!))
        Me.TableLayoutPanel4.Controls.Add(Me.TableLayoutPanel5, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LWSrcFields, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.LWDestFields, 2, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 35)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(1017, 456)
        Me.TableLayoutPanel4.TabIndex = 21
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.AutoSize = True
        Me.TableLayoutPanel5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.btnAdd, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnRemove, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.btnAddAll, 0, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.btnRemoveAll, 0, 4)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(489, 3)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 5
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(38, 450)
        Me.TableLayoutPanel5.TabIndex = 22
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel1, 0, 5)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel3, 0, 4)
        Me.TableLayoutPanel6.Controls.Add(Me.TableLayoutPanel4, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.chkSaveFieldsNames, 0, 2)
        Me.TableLayoutPanel6.Controls.Add(Me.chkQuoteEmail, 0, 3)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 6
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(1023, 622)
        Me.TableLayoutPanel6.TabIndex = 22
        '
        'FrmExport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1023, 622)
        Me.Controls.Add(Me.TableLayoutPanel6)
        Me.MinimizeBox = False
        Me.Name = "FrmExport"
        Me.RootElement.ApplyShapeToControl = True
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export"
        CType(Me.cmbExportType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LWSrcFields.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LWSrcFields, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LWDestFields.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LWDestFields, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRemove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnRemoveAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAddAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSaveFieldsNames, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkQuoteEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnBrowse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbExportType As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmbTab As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents LWSrcFields As Telerik.WinControls.UI.RadGridView
    Friend WithEvents LWDestFields As Telerik.WinControls.UI.RadGridView
    Friend WithEvents btnAdd As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnRemove As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnRemoveAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnAddAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents chkSaveFieldsNames As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkQuoteEmail As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtFile As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnBrowse As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
End Class
