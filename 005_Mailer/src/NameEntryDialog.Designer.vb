<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NameEntryDialog
	Inherits System.Windows.Forms.Form

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
	Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
	Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
	Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
	Friend WithEvents txtName As Telerik.WinControls.UI.RadTextBox
End Class
