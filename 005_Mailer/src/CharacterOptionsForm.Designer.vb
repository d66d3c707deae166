<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CharacterOptionsForm
    Inherits Telerik.WinControls.UI.RadForm

    'Utilisée par le Concepteur Windows Form. Ne peut pas être modifiée à l'aide de l'éditeur de code.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents ToValue As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents FromValue As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents chkNumbers As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkBig As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkSmall As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkOthers As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents txtOthers As Telerik.WinControls.UI.RadTextBox

    ' The controls above, laid out: the length (from, to), the kinds of characters, then OK and Cancel.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 1, .RowCount = 2}
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .RowCount = 3}
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 2, .RowCount = 3, .AutoSize = True}
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel With {.Dock = DockStyle.Right, .ColumnCount = 2, .AutoSize = True}
        Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel With {.Text = "From"}
        Me.RadLabel2 = New Telerik.WinControls.UI.RadLabel With {.Text = "To"}
        Me.RadLabel3 = New Telerik.WinControls.UI.RadLabel With {.Text = "Characters"}
        Me.FromValue = New Telerik.WinControls.UI.RadSpinEditor With {.Minimum = 1, .Maximum = 1000, .Value = 5}
        Me.ToValue = New Telerik.WinControls.UI.RadSpinEditor With {.Minimum = 1, .Maximum = 1000, .Value = 10}
        Me.chkSmall = New Telerik.WinControls.UI.RadCheckBox With {.Text = "a-z", .Checked = True}
        Me.chkBig = New Telerik.WinControls.UI.RadCheckBox With {.Text = "A-Z", .Checked = True}
        Me.chkNumbers = New Telerik.WinControls.UI.RadCheckBox With {.Text = "0-9", .Checked = True}
        Me.chkOthers = New Telerik.WinControls.UI.RadCheckBox With {.Text = "Others"}
        Me.txtOthers = New Telerik.WinControls.UI.RadTextBox With {.Dock = DockStyle.Fill}
        Me.btnOK = New Telerik.WinControls.UI.RadButton With {.Text = "OK", .DialogResult = DialogResult.OK}
        Me.btnCancel = New Telerik.WinControls.UI.RadButton With {.Text = "Cancel", .DialogResult = DialogResult.Cancel}
        Me.TableLayoutPanel4.Controls.Add(Me.chkSmall, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.chkBig, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.chkNumbers, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.chkOthers, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.txtOthers, 1, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.RadLabel1, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.FromValue, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.RadLabel2, 0, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.ToValue, 1, 1)
        Me.TableLayoutPanel3.Controls.Add(Me.RadLabel3, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.TableLayoutPanel4, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.btnOK, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnCancel, 1, 0)
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(360, 200)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.Name = "CharacterOptionsForm"
        Me.Text = "Random text"
    End Sub
End Class
