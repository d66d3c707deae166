<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNewMessage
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
        Me.btnBlankMessage = New Telerik.WinControls.UI.RadButton()
        Me.btnTemplate = New Telerik.WinControls.UI.RadButton()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        CType(Me.btnBlankMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnBlankMessage
        '
        Me.btnBlankMessage.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnBlankMessage.AutoSize = True
        Me.btnBlankMessage.Image = My.Resources.Resources.blank_email
        Me.btnBlankMessage.Location = New System.Drawing.Point(55, 44)
        Me.btnBlankMessage.Name = "btnBlankMessage"
        Me.btnBlankMessage.Padding = New System.Windows.Forms.Padding(5)
        Me.btnBlankMessage.Size = New System.Drawing.Size(81, 113)
        Me.btnBlankMessage.TabIndex = 0
        Me.btnBlankMessage.Text = "Blank"
        Me.btnBlankMessage.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnBlankMessage.TextWrap = True
        '
        'btnTemplate
        '
        Me.btnTemplate.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnTemplate.AutoSize = True
        Me.btnTemplate.Image = My.Resources.Resources.template_email
        Me.btnTemplate.Location = New System.Drawing.Point(247, 44)
        Me.btnTemplate.Name = "btnTemplate"
        Me.btnTemplate.Padding = New System.Windows.Forms.Padding(5)
        Me.btnTemplate.Size = New System.Drawing.Size(81, 113)
        Me.btnTemplate.TabIndex = 1
        Me.btnTemplate.Text = "Template"
        Me.btnTemplate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnBlankMessage, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnTemplate, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 202.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(384, 202)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'FrmNewMessage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 202)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmNewMessage"
        Me.RootElement.ApplyShapeToControl = True
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New message"
        CType(Me.btnBlankMessage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnBlankMessage As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnTemplate As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel1 As Windows.Forms.TableLayoutPanel
End Class
