Imports Telerik.WinControls.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PurchaseForm
    Inherits Telerik.WinControls.UI.RadForm

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New Windows.Forms.TableLayoutPanel()
        Me.LogoPictureBox = New Windows.Forms.PictureBox()
        Me.RadLabel1 = New RadLabel()
        Me.TableLayoutPanel2 = New Windows.Forms.TableLayoutPanel()
        Me.btnPurchase = New RadButton()
        Me.lblAlready = New Windows.Forms.LinkLabel()
        Me.btnHelp = New RadButton()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New Windows.Forms.ColumnStyle(Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New Windows.Forms.ColumnStyle(Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 0)
        Me.TableLayoutPanel1.Dock = Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Padding = New Windows.Forms.Padding(10, 20, 10, 20)
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New Windows.Forms.RowStyle(Windows.Forms.SizeType.Percent, 100.0!))
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New Windows.Forms.ColumnStyle(Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New Windows.Forms.ColumnStyle(Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.LogoPictureBox, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.RadLabel1, 1, 0)
        Me.TableLayoutPanel3.Dock = Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New Windows.Forms.RowStyle(Windows.Forms.SizeType.Percent, 100.0!))
        Me.LogoPictureBox.Image = My.Resources.Resources.info32
        Me.LogoPictureBox.Size = New System.Drawing.Size(24, 24)
        Me.RadLabel1.AutoSize = False
        Me.RadLabel1.Dock = Windows.Forms.DockStyle.Fill
        Me.RadLabel1.Text = "Trial version: a mailing is sent to the first 101 recipients of its list only, and its report is marked *DEMO*."
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New Windows.Forms.ColumnStyle(Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.btnPurchase, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblAlready, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnHelp, 0, 2)
        Me.TableLayoutPanel2.Dock = Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New Windows.Forms.RowStyle(Windows.Forms.SizeType.Absolute, 40.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New Windows.Forms.RowStyle(Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New Windows.Forms.RowStyle(Windows.Forms.SizeType.Absolute, 40.0!))
        Me.btnPurchase.Dock = Windows.Forms.DockStyle.Fill
        Me.btnPurchase.Name = "btnPurchase"
        Me.btnPurchase.Text = "Upgrade"
        Me.lblAlready.Dock = Windows.Forms.DockStyle.Fill
        Me.lblAlready.Name = "lblAlready"
        Me.lblAlready.Text = "Already purchased"
        Me.btnHelp.Dock = Windows.Forms.DockStyle.Fill
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Text = "Help"
        '
        'PurchaseForm
        '
        Me.ClientSize = New System.Drawing.Size(538, 200)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PurchaseForm"
        Me.ShowIcon = False
        Me.StartPosition = Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ZalveNo Sender"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents TableLayoutPanel1 As Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As Windows.Forms.TableLayoutPanel
    Friend WithEvents LogoPictureBox As Windows.Forms.PictureBox
    Friend WithEvents RadLabel1 As RadLabel
    Friend WithEvents TableLayoutPanel2 As Windows.Forms.TableLayoutPanel
    Friend WithEvents btnPurchase As RadButton
    Friend WithEvents lblAlready As Windows.Forms.LinkLabel
    Friend WithEvents btnHelp As RadButton
End Class
