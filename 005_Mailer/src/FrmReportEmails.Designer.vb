<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmReportEmails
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
        Dim TableViewDefinition1 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.chkSuccess = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkFailed = New Telerik.WinControls.UI.RadCheckBox()
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnOK = New Telerik.WinControls.UI.RadButton()
        Me.LWEmails = New Telerik.WinControls.UI.RadGridView()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnSaveReport = New Telerik.WinControls.UI.RadButton()
        Me.btnCopyEmails = New Telerik.WinControls.UI.RadButton()
        Me.chkBounceInfo = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkUnsubscribed = New Telerik.WinControls.UI.RadCheckBox()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.chkBounceFailed = New Telerik.WinControls.UI.RadCheckBox()
        Me.chkOK2 = New Telerik.WinControls.UI.RadCheckBox()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtFilter = New Telerik.WinControls.UI.RadTextBox()
        Me.tmrUpdateTextFilter = New System.Windows.Forms.Timer(Me.components)
        Me.btnResetFilter = New Telerik.WinControls.UI.RadButton()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.chkSuccess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFailed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LWEmails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LWEmails.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.btnSaveReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnCopyEmails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBounceInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUnsubscribed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBounceFailed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOK2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel6.SuspendLayout()
        CType(Me.txtFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnResetFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel6, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel5, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.LWEmails, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(895, 531)
        Me.TableLayoutPanel1.TabIndex = 4
        '
        'chkSuccess
        '
        Me.chkSuccess.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSuccess.Location = New System.Drawing.Point(102, 3)
        Me.chkSuccess.Name = "chkSuccess"
        Me.chkSuccess.Size = New System.Drawing.Size(35, 18)
        Me.chkSuccess.TabIndex = 4
        Me.chkSuccess.Text = "OK"
        Me.chkSuccess.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'chkFailed
        '
        Me.chkFailed.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFailed.Location = New System.Drawing.Point(143, 3)
        Me.chkFailed.Name = "chkFailed"
        Me.chkFailed.Size = New System.Drawing.Size(50, 18)
        Me.chkFailed.TabIndex = 5
        Me.chkFailed.Text = "Failed"
        Me.chkFailed.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'RadLabel2
        '
        Me.RadLabel2.Location = New System.Drawing.Point(3, 3)
        Me.RadLabel2.Name = "RadLabel2"
        Me.RadLabel2.Size = New System.Drawing.Size(93, 18)
        Me.RadLabel2.TabIndex = 8
        Me.RadLabel2.Text = "Статус отправки:"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnOK, 0, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(837, 494)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(55, 34)
        Me.TableLayoutPanel2.TabIndex = 4
        '
        'btnOK
        '
        Me.btnOK.AutoSize = True
        Me.btnOK.Location = New System.Drawing.Point(3, 3)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Padding = New System.Windows.Forms.Padding(5)
        Me.btnOK.Size = New System.Drawing.Size(49, 28)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "Cancel"
        '
        'LWEmails
        '
        Me.LWEmails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LWEmails.Location = New System.Drawing.Point(3, 107)
        Me.LWEmails.MasterTemplate.ViewDefinition = TableViewDefinition1
        Me.LWEmails.Name = "LWEmails"
        Me.LWEmails.Size = New System.Drawing.Size(889, 381)
        Me.LWEmails.TabIndex = 0
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.AutoSize = True
        Me.TableLayoutPanel5.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel5.ColumnCount = 2
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.btnSaveReport, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.btnCopyEmails, 1, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(3, 59)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(889, 42)
        Me.TableLayoutPanel5.TabIndex = 1
        '
        'btnSaveReport
        '
        Me.btnSaveReport.AutoSize = True
        Me.btnSaveReport.Image = My.Resources.Resources.save24
        Me.btnSaveReport.Location = New System.Drawing.Point(3, 3)
        Me.btnSaveReport.Name = "btnSaveReport"
        Me.btnSaveReport.Padding = New System.Windows.Forms.Padding(5)
        Me.btnSaveReport.Size = New System.Drawing.Size(97, 36)
        Me.btnSaveReport.TabIndex = 1
        Me.btnSaveReport.Text = "Save report"
        Me.btnSaveReport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnCopyEmails
        '
        Me.btnCopyEmails.AutoSize = True
        Me.btnCopyEmails.Image = My.Resources.Resources.copy24
        Me.btnCopyEmails.Location = New System.Drawing.Point(106, 3)
        Me.btnCopyEmails.Name = "btnCopyEmails"
        Me.btnCopyEmails.Padding = New System.Windows.Forms.Padding(5)
        Me.btnCopyEmails.Size = New System.Drawing.Size(165, 36)
        Me.btnCopyEmails.TabIndex = 2
        Me.btnCopyEmails.Text = "Copy emails to clipboard"
        Me.btnCopyEmails.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'chkBounceInfo
        '
        Me.chkBounceInfo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBounceInfo.Location = New System.Drawing.Point(211, 29)
        Me.chkBounceInfo.Name = "chkBounceInfo"
        Me.chkBounceInfo.Size = New System.Drawing.Size(89, 18)
        Me.chkBounceInfo.TabIndex = 8
        Me.chkBounceInfo.Text = "Информация"
        Me.chkBounceInfo.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'chkUnsubscribed
        '
        Me.chkUnsubscribed.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUnsubscribed.Location = New System.Drawing.Point(306, 29)
        Me.chkUnsubscribed.Name = "chkUnsubscribed"
        Me.chkUnsubscribed.Size = New System.Drawing.Size(88, 18)
        Me.chkUnsubscribed.TabIndex = 9
        Me.chkUnsubscribed.Text = "Unsubscribed"
        Me.chkUnsubscribed.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'RadLabel1
        '
        Me.RadLabel1.Location = New System.Drawing.Point(3, 29)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(91, 18)
        Me.RadLabel1.TabIndex = 0
        Me.RadLabel1.Text = "Статус доставки:"
        '
        'chkBounceFailed
        '
        Me.chkBounceFailed.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBounceFailed.Location = New System.Drawing.Point(143, 29)
        Me.chkBounceFailed.Name = "chkBounceFailed"
        Me.chkBounceFailed.Size = New System.Drawing.Size(62, 18)
        Me.chkBounceFailed.TabIndex = 7
        Me.chkBounceFailed.Text = "Ошибка"
        Me.chkBounceFailed.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'chkOK2
        '
        Me.chkOK2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOK2.Location = New System.Drawing.Point(102, 29)
        Me.chkOK2.Name = "chkOK2"
        Me.chkOK2.Size = New System.Drawing.Size(35, 18)
        Me.chkOK2.TabIndex = 6
        Me.chkOK2.Text = "OK"
        Me.chkOK2.ToggleState = Telerik.WinControls.Enumerations.ToggleState.[On]
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.AutoSize = True
        Me.TableLayoutPanel6.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel6.ColumnCount = 6
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.chkUnsubscribed, 4, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.chkBounceInfo, 3, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.chkFailed, 2, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.chkSuccess, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.chkBounceFailed, 2, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.RadLabel2, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.RadLabel1, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.chkOK2, 1, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.txtFilter, 5, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.btnResetFilter, 5, 1)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(889, 50)
        Me.TableLayoutPanel6.TabIndex = 1
        '
        'txtFilter
        '
        Me.txtFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFilter.Location = New System.Drawing.Point(523, 3)
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.NullText = "Filter"
        Me.txtFilter.Size = New System.Drawing.Size(363, 20)
        Me.txtFilter.TabIndex = 10
        '
        'tmrUpdateTextFilter
        '
        Me.tmrUpdateTextFilter.Interval = 500
        '
        'btnResetFilter
        '
        Me.btnResetFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnResetFilter.AutoSize = True
        Me.btnResetFilter.Location = New System.Drawing.Point(821, 29)
        Me.btnResetFilter.Name = "btnResetFilter"
        Me.btnResetFilter.Padding = New System.Windows.Forms.Padding(5)
        Me.btnResetFilter.Size = New System.Drawing.Size(65, 18)
        Me.btnResetFilter.TabIndex = 11
        Me.btnResetFilter.Text = "Reset filter"
        '
        'FrmReportEmails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(895, 531)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MinimizeBox = False
        Me.Name = "FrmReportEmails"
        Me.RootElement.ApplyShapeToControl = True
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Emails"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.chkSuccess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFailed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.btnOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LWEmails.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LWEmails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        CType(Me.btnSaveReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnCopyEmails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBounceInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUnsubscribed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkBounceFailed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOK2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        CType(Me.txtFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnResetFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents LWEmails As Telerik.WinControls.UI.RadGridView
    Friend WithEvents chkSuccess As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkFailed As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkUnsubscribed As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents chkBounceInfo As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkBounceFailed As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents chkOK2 As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents btnCopyEmails As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnSaveReport As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtFilter As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents tmrUpdateTextFilter As System.Windows.Forms.Timer
    Friend WithEvents btnResetFilter As Telerik.WinControls.UI.RadButton
End Class
