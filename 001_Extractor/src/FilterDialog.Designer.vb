<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FilterDialog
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

   Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
   Friend WithEvents cmbFilter As Telerik.WinControls.UI.RadDropDownList
   Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
   Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
   Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
   Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel

   'NOTE: The following procedure is required by the Windows Form Designer
   <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
      Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
      Me.RadLabel1 = New Telerik.WinControls.UI.RadLabel()
      Me.cmbFilter = New Telerik.WinControls.UI.RadDropDownList()
      Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
      Me.btnOK = New Telerik.WinControls.UI.RadButton()
      Me.btnCancel = New Telerik.WinControls.UI.RadButton()
      Me.TableLayoutPanel1.SuspendLayout()
      Me.TableLayoutPanel5.SuspendLayout()
      Me.SuspendLayout()
      '
      'TableLayoutPanel1
      '
      Me.TableLayoutPanel1.ColumnCount = 1
      Me.TableLayoutPanel1.Controls.Add(Me.RadLabel1, 0, 0)
      Me.TableLayoutPanel1.Controls.Add(Me.cmbFilter, 0, 1)
      Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel5, 0, 2)
      Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
      Me.TableLayoutPanel1.RowCount = 3
      Me.RadLabel1.AutoSize = True
      Me.RadLabel1.Name = "RadLabel1"
      Me.RadLabel1.Text = "Filter:"
      Me.cmbFilter.Dock = System.Windows.Forms.DockStyle.Fill
      Me.cmbFilter.Name = "cmbFilter"
      '
      'TableLayoutPanel5
      '
      Me.TableLayoutPanel5.Anchor = System.Windows.Forms.AnchorStyles.Right
      Me.TableLayoutPanel5.AutoSize = True
      Me.TableLayoutPanel5.ColumnCount = 2
      Me.TableLayoutPanel5.Controls.Add(Me.btnOK, 0, 0)
      Me.TableLayoutPanel5.Controls.Add(Me.btnCancel, 1, 0)
      Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
      Me.TableLayoutPanel5.RowCount = 1
      Me.btnOK.Name = "btnOK"
      Me.btnOK.Size = New System.Drawing.Size(90, 26)
      Me.btnOK.Text = "OK"
      Me.btnCancel.Name = "btnCancel"
      Me.btnCancel.Size = New System.Drawing.Size(90, 26)
      Me.btnCancel.Text = "Cancel"
      '
      'FilterDialog
      '
      Me.ClientSize = New System.Drawing.Size(340, 110)
      Me.Controls.Add(Me.TableLayoutPanel1)
      Me.Name = "FilterDialog"
      Me.Text = "Filter"
      Me.TableLayoutPanel5.ResumeLayout(False)
      Me.TableLayoutPanel1.ResumeLayout(False)
      Me.TableLayoutPanel1.PerformLayout()
      Me.ResumeLayout(False)
   End Sub
End Class
