<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUnsubscribed
    Inherits System.Windows.Forms.Form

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
        Dim TableViewDefinition2 As Telerik.WinControls.UI.TableViewDefinition = New Telerik.WinControls.UI.TableViewDefinition()
        Me.LW1 = New Telerik.WinControls.UI.RadGridView()
        CType(Me.LW1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LW1.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LW1
        '
        Me.LW1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LW1.Location = New System.Drawing.Point(0, 0)
        Me.LW1.MasterTemplate.ViewDefinition = TableViewDefinition2
        Me.LW1.Name = "LW1"
        Me.LW1.Size = New System.Drawing.Size(800, 450)
        Me.LW1.TabIndex = 0
        '
        'frmUnsubscribed
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 450)
        Me.Controls.Add(Me.LW1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUnsubscribed"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Отписки"
        CType(Me.LW1.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LW1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LW1 As Telerik.WinControls.UI.RadGridView

End Class
