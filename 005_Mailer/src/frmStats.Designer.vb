<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStats
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim TableViewDefinition1 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Me.Tabs = New Telerik.WinControls.UI.RadPageView()
        Me.Tab1 = New Telerik.WinControls.UI.RadPageViewPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
        Me.Tab2 = New Telerik.WinControls.UI.RadPageViewPage()
        Me.LW1 = New Telerik.WinControls.UI.RadGridView()
        CType(Me.Tabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tabs.SuspendLayout()
        Me.Tab1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab2.SuspendLayout()
        CType(Me.LW1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LW1.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tabs
        '
        Me.Tabs.Controls.Add(Me.Tab1)
        Me.Tabs.Controls.Add(Me.Tab2)
        Me.Tabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabs.Location = New System.Drawing.Point(0, 0)
        Me.Tabs.Name = "Tabs"
        Me.Tabs.SelectedPage = Me.Tab2
        Me.Tabs.Size = New System.Drawing.Size(602, 558)
        Me.Tabs.TabIndex = 0
        CType(Me.Tabs.GetChildAt(0), Telerik.WinControls.UI.RadPageViewStripElement).StripButtons = Telerik.WinControls.UI.StripViewButtons.All
        '
        'Tab1
        '
        Me.Tab1.Controls.Add(Me.TableLayoutPanel1)
        Me.Tab1.ItemSize = New System.Drawing.SizeF(44.0!, 28.0!)
        Me.Tab1.Location = New System.Drawing.Point(10, 37)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.Size = New System.Drawing.Size(581, 510)
        Me.Tab1.Text = "Tab 1"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.RadLabel1, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(581, 510)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'RadLabel1
        '
        Me.RadLabel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.RadLabel1.Location = New System.Drawing.Point(262, 246)
        Me.RadLabel1.Name = "RadLabel1"
        Me.RadLabel1.Size = New System.Drawing.Size(57, 18)
        Me.RadLabel1.TabIndex = 0
        Me.RadLabel1.Text = "Calculating..."
        '
        'Tab2
        '
        Me.Tab2.Controls.Add(Me.LW1)
        Me.Tab2.ItemSize = New System.Drawing.SizeF(44.0!, 28.0!)
        Me.Tab2.Location = New System.Drawing.Point(10, 37)
        Me.Tab2.Name = "Tab2"
        Me.Tab2.Size = New System.Drawing.Size(581, 510)
        Me.Tab2.Text = "Tab 2"
        '
        'LW1
        '
        Me.LW1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LW1.Location = New System.Drawing.Point(0, 0)
        Me.LW1.MasterTemplate.ViewDefinition = TableViewDefinition1
        Me.LW1.Name = "LW1"
        Me.LW1.Size = New System.Drawing.Size(581, 510)
        Me.LW1.TabIndex = 0
        '
        'frmStats
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(602, 558)
        Me.Controls.Add(Me.Tabs)
        Me.MinimizeBox = False
        Me.Name = "frmStats"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stats"
        CType(Me.Tabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tabs.ResumeLayout(False)
        Me.Tab1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.RadLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab2.ResumeLayout(False)
        CType(Me.LW1.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LW1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Tabs As Telerik.WinControls.UI.RadPageView
    Friend WithEvents Tab1 As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents Tab2 As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents LW1 As Telerik.WinControls.UI.RadGridView
End Class
