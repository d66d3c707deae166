<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMoveContacts
    Inherits Telerik.WinControls.UI.RadForm

    'Form przesłania metodę dispose, aby wyczyścić listę składników.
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

    'Wymagane przez Projektanta formularzy systemu Windows
    Private components As System.ComponentModel.IContainer

    'UWAGA: następująca procedura jest wymagana przez Projektanta formularzy systemu Windows
    'Możesz to modyfikować, używając Projektanta formularzy systemu Windows.  
    'Nie należy modyfikować za pomocą edytora kodu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnCancel = New Telerik.WinControls.UI.RadButton()
        Me.btnOK = New Telerik.WinControls.UI.RadButton()
        Me.cmbDestinationList = New Telerik.WinControls.UI.RadDropDownList()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.radioMoveALL = New Telerik.WinControls.UI.RadRadioButton()
        Me.radioMoveByRule = New Telerik.WinControls.UI.RadRadioButton()
        Me.RadGroupBox1 = New Telerik.WinControls.UI.RadGroupBox()
        Me.chkAllRulesRequired = New Telerik.WinControls.UI.RadCheckBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtRule3Condition = New Telerik.WinControls.UI.RadTextBox()
        Me.txtRule2Condition = New Telerik.WinControls.UI.RadTextBox()
        Me.cmbRule1ConditionType = New Telerik.WinControls.UI.RadDropDownList()
        Me.cmbRule1Field = New Telerik.WinControls.UI.RadDropDownList()
        Me.cmbRule2Field = New Telerik.WinControls.UI.RadDropDownList()
        Me.cmbRule3Field = New Telerik.WinControls.UI.RadDropDownList()
        Me.cmbRule2ConditionType = New Telerik.WinControls.UI.RadDropDownList()
        Me.cmbRule3ConditionType = New Telerik.WinControls.UI.RadDropDownList()
        Me.txtRule1Condition = New Telerik.WinControls.UI.RadTextBox()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDestinationList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radioMoveALL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radioMoveByRule, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadGroupBox1.SuspendLayout()
        CType(Me.chkAllRulesRequired, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.txtRule3Condition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRule2Condition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRule1ConditionType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRule1Field, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRule2Field, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRule3Field, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRule2ConditionType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbRule3ConditionType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRule1Condition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.cmbDestinationList, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.RadLabel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.radioMoveALL, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.radioMoveByRule, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.RadGroupBox1, 0, 4)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(775, 381)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnOK, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(664, 344)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(108, 34)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'btnCancel
        '
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Location = New System.Drawing.Point(56, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Padding = New System.Windows.Forms.Padding(5)
        Me.btnCancel.Size = New System.Drawing.Size(49, 28)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.AutoSize = True
        Me.btnOK.Image = Global._Mailer_.My.Resources.Resources.OK_16
        Me.btnOK.Location = New System.Drawing.Point(3, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Padding = New System.Windows.Forms.Padding(5)
        Me.btnOK.Size = New System.Drawing.Size(47, 28)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'cmbDestinationList
        '
        Me.cmbDestinationList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbDestinationList.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.cmbDestinationList.Location = New System.Drawing.Point(3, 27)
        Me.cmbDestinationList.Name = "cmbDestinationList"
        Me.cmbDestinationList.Size = New System.Drawing.Size(769, 20)
        Me.cmbDestinationList.TabIndex = 1
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(58, 18)
        Me.RadLabel1.TabIndex = 0
        Me.RadLabel1.Text = "Destination list:"
        '
        'radioMoveALL
        '
        Me.radioMoveALL.CheckState = System.Windows.Forms.CheckState.Checked
        Me.radioMoveALL.Location = New System.Drawing.Point(3, 53)
        Me.radioMoveALL.Name = "radioMoveALL"
        Me.radioMoveALL.Size = New System.Drawing.Size(172, 18)
        Me.radioMoveALL.TabIndex = 2
        Me.radioMoveALL.Text = "Move all contacts (merge lists)"
        Me.radioMoveALL.ToggleState = Telerik.WinControls.Enumerations.ToggleState.On
        '
        'radioMoveByRule
        '
        Me.radioMoveByRule.Location = New System.Drawing.Point(3, 77)
        Me.radioMoveByRule.Name = "radioMoveByRule"
        Me.radioMoveByRule.Size = New System.Drawing.Size(241, 18)
        Me.radioMoveByRule.TabIndex = 3
        Me.radioMoveByRule.TabStop = False
        Me.radioMoveByRule.Text = "Move contacts matching the following rules:"
        '
        'RadGroupBox1
        '
        Me.RadGroupBox1.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me.RadGroupBox1.Controls.Add(Me.chkAllRulesRequired)
        Me.RadGroupBox1.Controls.Add(Me.TableLayoutPanel3)
        Me.RadGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RadGroupBox1.HeaderText = "Rules"
        Me.RadGroupBox1.Location = New System.Drawing.Point(3, 101)
        Me.RadGroupBox1.Name = "RadGroupBox1"
        Me.RadGroupBox1.Padding = New System.Windows.Forms.Padding(2, 30, 2, 2)
        Me.RadGroupBox1.Size = New System.Drawing.Size(769, 217)
        Me.RadGroupBox1.TabIndex = 4
        Me.RadGroupBox1.Text = "Rules"
        '
        'chkAllRulesRequired
        '
        Me.chkAllRulesRequired.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkAllRulesRequired.Location = New System.Drawing.Point(12, 194)
        Me.chkAllRulesRequired.Name = "chkAllRulesRequired"
        Me.chkAllRulesRequired.Size = New System.Drawing.Size(122, 18)
        Me.chkAllRulesRequired.TabIndex = 1
        Me.chkAllRulesRequired.Text = "All rules must match"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.txtRule3Condition, 2, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtRule2Condition, 2, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.cmbRule1ConditionType, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cmbRule1Field, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cmbRule2Field, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.cmbRule3Field, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.cmbRule2ConditionType, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.cmbRule3ConditionType, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtRule1Condition, 2, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(9, 22)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(751, 108)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'txtRule3Condition
        '
        Me.txtRule3Condition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRule3Condition.Location = New System.Drawing.Point(453, 55)
        Me.txtRule3Condition.Name = "txtRule3Condition"
        Me.txtRule3Condition.Size = New System.Drawing.Size(295, 20)
        Me.txtRule3Condition.TabIndex = 10
        '
        'txtRule2Condition
        '
        Me.txtRule2Condition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRule2Condition.Location = New System.Drawing.Point(453, 29)
        Me.txtRule2Condition.Name = "txtRule2Condition"
        Me.txtRule2Condition.Size = New System.Drawing.Size(295, 20)
        Me.txtRule2Condition.TabIndex = 9
        '
        'cmbRule1ConditionType
        '
        Me.cmbRule1ConditionType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbRule1ConditionType.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.cmbRule1ConditionType.Location = New System.Drawing.Point(303, 3)
        Me.cmbRule1ConditionType.Name = "cmbRule1ConditionType"
        Me.cmbRule1ConditionType.Size = New System.Drawing.Size(144, 20)
        Me.cmbRule1ConditionType.TabIndex = 4
        '
        'cmbRule1Field
        '
        Me.cmbRule1Field.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbRule1Field.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.cmbRule1Field.Location = New System.Drawing.Point(3, 3)
        Me.cmbRule1Field.Name = "cmbRule1Field"
        Me.cmbRule1Field.Size = New System.Drawing.Size(294, 20)
        Me.cmbRule1Field.TabIndex = 1
        '
        'cmbRule2Field
        '
        Me.cmbRule2Field.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbRule2Field.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.cmbRule2Field.Location = New System.Drawing.Point(3, 29)
        Me.cmbRule2Field.Name = "cmbRule2Field"
        Me.cmbRule2Field.Size = New System.Drawing.Size(294, 20)
        Me.cmbRule2Field.TabIndex = 2
        '
        'cmbRule3Field
        '
        Me.cmbRule3Field.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbRule3Field.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.cmbRule3Field.Location = New System.Drawing.Point(3, 55)
        Me.cmbRule3Field.Name = "cmbRule3Field"
        Me.cmbRule3Field.Size = New System.Drawing.Size(294, 20)
        Me.cmbRule3Field.TabIndex = 3
        '
        'cmbRule2ConditionType
        '
        Me.cmbRule2ConditionType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbRule2ConditionType.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.cmbRule2ConditionType.Location = New System.Drawing.Point(303, 29)
        Me.cmbRule2ConditionType.Name = "cmbRule2ConditionType"
        Me.cmbRule2ConditionType.Size = New System.Drawing.Size(144, 20)
        Me.cmbRule2ConditionType.TabIndex = 6
        '
        'cmbRule3ConditionType
        '
        Me.cmbRule3ConditionType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbRule3ConditionType.DropDownStyle = Telerik.WinControls.RadDropDownStyle.DropDownList
        Me.cmbRule3ConditionType.Location = New System.Drawing.Point(303, 55)
        Me.cmbRule3ConditionType.Name = "cmbRule3ConditionType"
        Me.cmbRule3ConditionType.Size = New System.Drawing.Size(144, 20)
        Me.cmbRule3ConditionType.TabIndex = 7
        '
        'txtRule1Condition
        '
        Me.txtRule1Condition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtRule1Condition.Location = New System.Drawing.Point(453, 3)
        Me.txtRule1Condition.Name = "txtRule1Condition"
        Me.txtRule1Condition.Size = New System.Drawing.Size(295, 20)
        Me.txtRule1Condition.TabIndex = 8
        '
        'FrmMoveContacts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(775, 381)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MinimizeBox = False
        Me.Name = "FrmMoveContacts"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Move contacts"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.btnCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDestinationList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radioMoveALL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radioMoveByRule, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadGroupBox1.ResumeLayout(False)
        Me.RadGroupBox1.PerformLayout()
        CType(Me.chkAllRulesRequired, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.txtRule3Condition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRule2Condition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRule1ConditionType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRule1Field, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRule2Field, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRule3Field, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRule2ConditionType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbRule3ConditionType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRule1Condition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbDestinationList As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents radioMoveALL As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioMoveByRule As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadGroupBox1 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtRule3Condition As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtRule2Condition As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents cmbRule1ConditionType As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents cmbRule1Field As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents cmbRule2Field As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents cmbRule3Field As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents cmbRule2ConditionType As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents cmbRule3ConditionType As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents txtRule1Condition As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents chkAllRulesRequired As Telerik.WinControls.UI.RadCheckBox
End Class
