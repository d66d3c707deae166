<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOpenFile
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
        Me.components = New System.ComponentModel.Container()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmbDelim = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnHelp = New Telerik.WinControls.UI.RadButton()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.btnOK = New Telerik.WinControls.UI.RadButton()
        Me.RadPanel1 = New Telerik.WinControls.UI.RadPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.radioCSV = New System.Windows.Forms.RadioButton()
        Me.radioTXT = New System.Windows.Forms.RadioButton()
        Me.radioExcel = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.txtFile = New Telerik.WinControls.UI.RadTextBox()
        Me.RadButton1 = New Telerik.WinControls.UI.RadButton()
        Me.chkClear = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkUnique = New Telerik.WinControls.UI.RadCheckBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.radioZalveNoProject = New System.Windows.Forms.RadioButton()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.cmbDelim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.btnHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkClear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUnique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel5, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.RadPanel1, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.chkClear, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.chkUnique, 0, 5)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(492, 370)
        Me.TableLayoutPanel1.TabIndex = 0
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
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 207)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(486, 26)
        Me.TableLayoutPanel3.TabIndex = 2
        '
        'cmbDelim
        '
        Me.cmbDelim.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbDelim.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.cmbDelim.Location = New System.Drawing.Point(63, 3)
        Me.cmbDelim.Name = "cmbDelim"
        Me.cmbDelim.Size = New System.Drawing.Size(420, 20)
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
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 333)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(486, 34)
        Me.TableLayoutPanel5.TabIndex = 7
        '
        'btnHelp
        '
        Me.btnHelp.AutoSize = True
        Me.btnHelp.Image = My.Resources.Resources.Help_Desk_16
        Me.btnHelp.Location = New System.Drawing.Point(3, 3)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Padding = New System.Windows.Forms.Padding(5)
        Me.btnHelp.Size = New System.Drawing.Size(77, 28)
        Me.btnHelp.TabIndex = 25
        Me.btnHelp.Text = "Help"
        Me.btnHelp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnCancel
        '
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Location = New System.Drawing.Point(434, 3)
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
        Me.btnOK.Location = New System.Drawing.Point(381, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Padding = New System.Windows.Forms.Padding(5)
        Me.btnOK.Size = New System.Drawing.Size(47, 28)
        Me.btnOK.TabIndex = 20
        Me.btnOK.Text = "OK"
        Me.btnOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'RadPanel1
        '
        Me.RadPanel1.Controls.Add(Me.TableLayoutPanel2)
        Me.RadPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadPanel1.Location = New System.Drawing.Point(30, 59)
        Me.RadPanel1.Margin = New System.Windows.Forms.Padding(30, 3, 3, 3)
        Me.RadPanel1.Name = "RadPanel1"
        Me.RadPanel1.Size = New System.Drawing.Size(459, 142)
        Me.RadPanel1.TabIndex = 8
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.radioZalveNoProject, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.radioCSV, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.radioTXT, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.radioExcel, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(459, 142)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'radioCSV
        '
        Me.radioCSV.AutoSize = True
        Me.radioCSV.Checked = True
        Me.radioCSV.Location = New System.Drawing.Point(3, 3)
        Me.radioCSV.Name = "radioCSV"
        Me.radioCSV.Size = New System.Drawing.Size(65, 17)
        Me.radioCSV.TabIndex = 0
        Me.radioCSV.TabStop = True
        Me.radioCSV.Text = "CSV-file"
        Me.radioCSV.UseVisualStyleBackColor = True
        '
        'radioTXT
        '
        Me.radioTXT.AutoSize = True
        Me.radioTXT.Location = New System.Drawing.Point(3, 49)
        Me.radioTXT.Name = "radioTXT"
        Me.radioTXT.Size = New System.Drawing.Size(91, 17)
        Me.radioTXT.TabIndex = 2
        Me.radioTXT.TabStop = True
        Me.radioTXT.Text = "Text file (TXT)"
        Me.radioTXT.UseVisualStyleBackColor = True
        '
        'radioExcel
        '
        Me.radioExcel.AutoSize = True
        Me.radioExcel.Location = New System.Drawing.Point(3, 26)
        Me.radioExcel.Name = "radioExcel"
        Me.radioExcel.Size = New System.Drawing.Size(160, 17)
        Me.radioExcel.TabIndex = 1
        Me.radioExcel.TabStop = True
        Me.radioExcel.Text = "Excel document (XLS, XLSX)"
        Me.radioExcel.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.AutoSize = True
        Me.TableLayoutPanel4.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.Controls.Add(Me.RadLabel1, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.txtFile, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.RadButton1, 2, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(486, 30)
        Me.TableLayoutPanel4.TabIndex = 9
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(23, 18)
        Me.RadLabel1.TabIndex = 0
        Me.RadLabel1.Text = "File"
        '
        'txtFile
        '
        Me.txtFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFile.Location = New System.Drawing.Point(32, 3)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(373, 24)
        Me.txtFile.TabIndex = 1
        '
        'RadButton1
        '
        Me.RadButton1.AutoSize = True
        Me.RadButton1.Image = My.Resources.Resources.Folder_16
        Me.RadButton1.Location = New System.Drawing.Point(411, 3)
        Me.RadButton1.Name = "RadButton1"
        Me.RadButton1.Padding = New System.Windows.Forms.Padding(3)
        Me.RadButton1.Size = New System.Drawing.Size(72, 24)
        Me.RadButton1.TabIndex = 2
        Me.RadButton1.Text = "Browse..."
        Me.RadButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'chkClear
        '
        Me.chkClear.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkClear.Location = New System.Drawing.Point(3, 239)
        Me.chkClear.Name = "chkClear"
        Me.chkClear.Size = New System.Drawing.Size(71, 18)
        Me.chkClear.TabIndex = 10
        Me.chkClear.Text = "Clear data"
        Me.chkClear.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'chkUnique
        '
        Me.chkUnique.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUnique.Location = New System.Drawing.Point(3, 263)
        Me.chkUnique.Name = "chkUnique"
        Me.chkUnique.Size = New System.Drawing.Size(102, 18)
        Me.chkUnique.TabIndex = 11
        Me.chkUnique.Text = "New emails only"
        Me.chkUnique.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 300
        '
        'radioZalveNoProject
        '
        Me.radioZalveNoProject.AutoSize = True
        Me.radioZalveNoProject.Location = New System.Drawing.Point(3, 72)
        Me.radioZalveNoProject.Name = "radioZalveNoProject"
        Me.radioZalveNoProject.Size = New System.Drawing.Size(187, 17)
        Me.radioZalveNoProject.TabIndex = 3
        Me.radioZalveNoProject.TabStop = True
        Me.radioZalveNoProject.Text = "ZalveNo Project File (LEP, LVP)"
        Me.radioZalveNoProject.UseVisualStyleBackColor = True
        '
        'FrmOpenFile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(492, 370)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MinimizeBox = False
        Me.Name = "FrmOpenFile"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import emails"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.cmbDelim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        CType(Me.btnHelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadPanel1.ResumeLayout(False)
        Me.RadPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadButton1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkClear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUnique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadPanel1 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents radioCSV As RadioButton
    Friend WithEvents radioTXT As RadioButton
    Friend WithEvents radioExcel As RadioButton
    Friend WithEvents cmbDelim As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtFile As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadButton1 As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents Timer1 As Timer
    Friend WithEvents chkClear As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkUnique As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents btnHelp As Telerik.WinControls.UI.RadButton
    Friend WithEvents radioZalveNoProject As RadioButton
End Class
