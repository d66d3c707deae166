<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHistory
    Inherits System.Windows.Forms.Form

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
        Me.LW1 = New Telerik.WinControls.UI.RadGridView()
        CType(Me.LW1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LW1.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LW1
        '
        Me.LW1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LW1.Location = New System.Drawing.Point(0, 0)
        Me.LW1.MasterTemplate.ViewDefinition = TableViewDefinition1
        Me.LW1.Name = "LW1"
        Me.LW1.Size = New System.Drawing.Size(800, 450)
        Me.LW1.TabIndex = 0
        '
        'frmHistory
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.LW1)
        Me.MinimizeBox = False
        Me.Name = "frmHistory"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sending history"
        CType(Me.LW1.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LW1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LW1 As Telerik.WinControls.UI.RadGridView
End Class
