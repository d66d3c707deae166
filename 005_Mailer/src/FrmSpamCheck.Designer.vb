<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSpamCheck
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSpamCheck))
        Me.lblCalculating = New Telerik.WinControls.UI.RadLabel()
        Me.txtSpamCheck = New Telerik.WinControls.UI.RadTextBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.ProgressSpamScore = New _Mailer_.ProgressBarEx()
        Me.lblScore = New System.Windows.Forms.Label()
        Me.BWCheck = New System.ComponentModel.BackgroundWorker()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabsSpam = New Telerik.WinControls.UI.RadPageView()
        Me.RadPageViewPage1 = New Telerik.WinControls.UI.RadPageViewPage()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadWaitingBar1 = New Telerik.WinControls.UI.RadWaitingBar()
        Me.FadingRingWaitingBarIndicatorElement1 = New Telerik.WinControls.UI.FadingRingWaitingBarIndicatorElement()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.RadPageViewPage2 = New Telerik.WinControls.UI.RadPageViewPage()
        CType(Me.lblCalculating, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSpamCheck, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabsSpam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabsSpam.SuspendLayout()
        Me.RadPageViewPage1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        CType(Me.RadWaitingBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RadPageViewPage2.SuspendLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblCalculating
        '
        Me.lblCalculating.Location = New System.Drawing.Point(3, 3)
        Me.lblCalculating.Name = "lblCalculating"
        Me.lblCalculating.Size = New System.Drawing.Size(133, 18)
        Me.lblCalculating.TabIndex = 0
        Me.lblCalculating.Text = "Calculating SPAM Score..."
        '
        'txtSpamCheck
        '
        Me.txtSpamCheck.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSpamCheck.Location = New System.Drawing.Point(3, 79)
        Me.txtSpamCheck.Multiline = True
        Me.txtSpamCheck.Name = "txtSpamCheck"
        Me.txtSpamCheck.RootElement.StretchVertically = True
        Me.txtSpamCheck.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSpamCheck.Size = New System.Drawing.Size(831, 256)
        Me.txtSpamCheck.TabIndex = 1
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AutoSize = True
        Me.TableLayoutPanel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel2.Controls.Add(Me.lblCalculating, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.ProgressSpamScore, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(749, 64)
        Me.TableLayoutPanel2.TabIndex = 11
        '
        'ProgressSpamScore
        '
        Me.ProgressSpamScore.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressSpamScore.Location = New System.Drawing.Point(3, 27)
        Me.ProgressSpamScore.Maximum = 10
        Me.ProgressSpamScore.Name = "ProgressSpamScore"
        Me.ProgressSpamScore.Size = New System.Drawing.Size(743, 18)
        Me.ProgressSpamScore.TabIndex = 9
        '
        'lblScore
        '
        Me.lblScore.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblScore.Location = New System.Drawing.Point(758, 0)
        Me.lblScore.Name = "lblScore"
        Me.lblScore.Size = New System.Drawing.Size(70, 70)
        Me.lblScore.TabIndex = 0
        Me.lblScore.Text = "..."
        Me.lblScore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BWCheck
        '
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AutoSize = True
        Me.TableLayoutPanel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.lblScore, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(831, 70)
        Me.TableLayoutPanel1.TabIndex = 10
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.PictureBox1, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.txtSpamCheck, 0, 1)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(837, 363)
        Me.TableLayoutPanel3.TabIndex = 11
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 341)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(203, 19)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'TabsSpam
        '
        Me.TabsSpam.Controls.Add(Me.RadPageViewPage1)
        Me.TabsSpam.Controls.Add(Me.RadPageViewPage2)
        Me.TabsSpam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabsSpam.Location = New System.Drawing.Point(0, 0)
        Me.TabsSpam.Name = "TabsSpam"
        Me.TabsSpam.SelectedPage = Me.RadPageViewPage1
        Me.TabsSpam.Size = New System.Drawing.Size(858, 411)
        Me.TabsSpam.TabIndex = 12
        DirectCast(Me.TabsSpam.GetChildAt(0), Telerik.WinControls.UI.RadPageViewStripElement).StripButtons = CType(-1, Telerik.WinControls.UI.StripViewButtons)
        '
        'RadPageViewPage1
        '
        Me.RadPageViewPage1.Controls.Add(Me.TableLayoutPanel4)
        Me.RadPageViewPage1.ItemSize = New System.Drawing.SizeF(115.0!, 28.0!)
        Me.RadPageViewPage1.Location = New System.Drawing.Point(10, 37)
        Me.RadPageViewPage1.Name = "RadPageViewPage1"
        Me.RadPageViewPage1.Size = New System.Drawing.Size(837, 363)
        Me.RadPageViewPage1.Text = "RadPageViewPage1"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.RadWaitingBar1, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.PictureBox2, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.RadLabel1, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 3
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(837, 363)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'RadWaitingBar1
        '
        Me.RadWaitingBar1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.RadWaitingBar1.Location = New System.Drawing.Point(358, 159)
        Me.RadWaitingBar1.Name = "RadWaitingBar1"
        Me.RadWaitingBar1.Size = New System.Drawing.Size(120, 120)
        Me.RadWaitingBar1.TabIndex = 1
        Me.RadWaitingBar1.Text = "RadWaitingBar1"
        Me.RadWaitingBar1.WaitingIndicators.Add(Me.FadingRingWaitingBarIndicatorElement1)
        Me.RadWaitingBar1.WaitingStep = 8
        Me.RadWaitingBar1.WaitingStyle = Telerik.WinControls.Enumerations.WaitingBarStyles.FadingRing
        DirectCast(Me.RadWaitingBar1.GetChildAt(0), Telerik.WinControls.UI.RadWaitingBarElement).WaitingStep = 8
        DirectCast(DirectCast(Me.RadWaitingBar1.GetChildAt(0), Telerik.WinControls.UI.RadWaitingBarElement).GetChildAt(0), Telerik.WinControls.UI.WaitingBarContentElement).WaitingStyle = Telerik.WinControls.Enumerations.WaitingBarStyles.FadingRing
        DirectCast(DirectCast(DirectCast(Me.RadWaitingBar1.GetChildAt(0), Telerik.WinControls.UI.RadWaitingBarElement).GetChildAt(0), Telerik.WinControls.UI.WaitingBarContentElement).GetChildAt(0), Telerik.WinControls.UI.WaitingBarSeparatorElement).Dash = False
        '
        'FadingRingWaitingBarIndicatorElement1
        '
        Me.FadingRingWaitingBarIndicatorElement1.Name = "FadingRingWaitingBarIndicatorElement1"
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(3, 341)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(203, 19)
        Me.PictureBox2.TabIndex = 7
        Me.PictureBox2.TabStop = False
        '
        'RadLabel1
        '
        Me.RadLabel1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.RadLabel1.Location = New System.Drawing.Point(348, 80)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(140, 18)
        Me.RadLabel1.TabIndex = 8
        Me.RadLabel1.Text = "Please, wait..."
        '
        'RadPageViewPage2
        '
        Me.RadPageViewPage2.Controls.Add(Me.TableLayoutPanel3)
        Me.RadPageViewPage2.ItemSize = New System.Drawing.SizeF(115.0!, 28.0!)
        Me.RadPageViewPage2.Location = New System.Drawing.Point(10, 37)
        Me.RadPageViewPage2.Name = "RadPageViewPage2"
        Me.RadPageViewPage2.Size = New System.Drawing.Size(837, 363)
        Me.RadPageViewPage2.Text = "RadPageViewPage2"
        '
        'FrmSpamCheck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(858, 411)
        Me.Controls.Add(Me.TabsSpam)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSpamCheck"
        Me.RootElement.ApplyShapeToControl = True
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Spam check"
        CType(Me.lblCalculating, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSpamCheck, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabsSpam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabsSpam.ResumeLayout(False)
        Me.RadPageViewPage1.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.RadWaitingBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RadPageViewPage2.ResumeLayout(False)
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblCalculating As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtSpamCheck As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblScore As System.Windows.Forms.Label
    Friend WithEvents BWCheck As System.ComponentModel.BackgroundWorker
    Friend WithEvents ProgressSpamScore As ProgressBarEx
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents TabsSpam As Telerik.WinControls.UI.RadPageView
    Friend WithEvents RadPageViewPage1 As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents RadPageViewPage2 As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents RadWaitingBar1 As Telerik.WinControls.UI.RadWaitingBar
    Friend WithEvents FadingRingWaitingBarIndicatorElement1 As Telerik.WinControls.UI.FadingRingWaitingBarIndicatorElement
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
End Class
