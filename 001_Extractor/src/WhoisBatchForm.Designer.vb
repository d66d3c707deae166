<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WhoisBatchForm
    Inherits Telerik.WinControls.UI.RadForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtWhois As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnStart As Telerik.WinControls.UI.RadButton
    Friend WithEvents radioAccurateMode As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioFastMode As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnHelp As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnLoadClipboard As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnLoadFile As Telerik.WinControls.UI.RadButton

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnLoadClipboard = New Telerik.WinControls.UI.RadButton()
        Me.btnLoadFile = New Telerik.WinControls.UI.RadButton()
        Me.txtWhois = New Telerik.WinControls.UI.RadTextBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.radioFastMode = New Telerik.WinControls.UI.RadRadioButton()
        Me.radioAccurateMode = New Telerik.WinControls.UI.RadRadioButton()
        Me.btnHelp = New Telerik.WinControls.UI.RadButton()
        Me.btnStart = New Telerik.WinControls.UI.RadButton()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtWhois, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        '
        'TableLayoutPanel2: load buttons
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.Controls.Add(Me.btnLoadClipboard, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnLoadFile, 1, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.btnLoadClipboard.Name = "btnLoadClipboard"
        Me.btnLoadClipboard.Size = New System.Drawing.Size(140, 26)
        Me.btnLoadClipboard.Text = "Load from clipboard"
        Me.btnLoadFile.Name = "btnLoadFile"
        Me.btnLoadFile.Size = New System.Drawing.Size(140, 26)
        Me.btnLoadFile.Text = "Load from file"
        Me.txtWhois.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtWhois.Multiline = True
        Me.txtWhois.Name = "txtWhois"
        '
        'TableLayoutPanel3: mode and start
        '
        Me.TableLayoutPanel3.AutoSize = True
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.Controls.Add(Me.radioFastMode, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.radioAccurateMode, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnHelp, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.btnStart, 3, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.radioFastMode.AutoSize = True
        Me.radioFastMode.Checked = True
        Me.radioFastMode.Name = "radioFastMode"
        Me.radioFastMode.Text = "Fast mode"
        Me.radioAccurateMode.AutoSize = True
        Me.radioAccurateMode.Name = "radioAccurateMode"
        Me.radioAccurateMode.Text = "Accurate mode"
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(90, 26)
        Me.btnHelp.Text = "Help"
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(90, 26)
        Me.btnStart.Text = "Start"
        '
        'WhoisBatchForm
        '
        Me.ClientSize = New System.Drawing.Size(440, 360)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "WhoisBatchForm"
        Me.Text = "Whois"
        Me.ResumeLayout(False)
    End Sub
End Class
