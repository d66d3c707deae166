<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContactDetailsForm
	Inherits Telerik.WinControls.UI.RadForm

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Friend WithEvents txtName As Telerik.WinControls.UI.RadTextBox
	Friend WithEvents txtCompany As Telerik.WinControls.UI.RadTextBox
	Friend WithEvents txtSurname As Telerik.WinControls.UI.RadTextBox
	Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
	Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
	Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
	Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
	Friend WithEvents txtEmail As Telerik.WinControls.UI.RadTextBox
	Friend WithEvents txtDescription As Telerik.WinControls.UI.RadTextBox
	Friend WithEvents txtCountry As Telerik.WinControls.UI.RadTextBox
	Friend WithEvents txtCity As Telerik.WinControls.UI.RadTextBox
	Friend WithEvents txtAge As Telerik.WinControls.UI.RadTextBox
	Friend WithEvents txtJob As Telerik.WinControls.UI.RadTextBox
	Friend WithEvents txtState As Telerik.WinControls.UI.RadTextBox
	Friend WithEvents txtIndex As Telerik.WinControls.UI.RadTextBox
	Friend WithEvents RadLabel16 As Telerik.WinControls.UI.RadLabel
	Friend WithEvents RadLabel15 As Telerik.WinControls.UI.RadLabel
	Friend WithEvents RadLabel14 As Telerik.WinControls.UI.RadLabel
	Friend WithEvents RadLabel13 As Telerik.WinControls.UI.RadLabel
	Friend WithEvents RadLabel12 As Telerik.WinControls.UI.RadLabel
	Friend WithEvents RadLabel11 As Telerik.WinControls.UI.RadLabel
	Friend WithEvents txtFax As Telerik.WinControls.UI.RadTextBox
	Friend WithEvents txtAddress As Telerik.WinControls.UI.RadTextBox
	Friend WithEvents txtWebsite As Telerik.WinControls.UI.RadTextBox
	Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
	Friend WithEvents RadLabel7 As Telerik.WinControls.UI.RadLabel
	Friend WithEvents RadLabel8 As Telerik.WinControls.UI.RadLabel
	Friend WithEvents RadLabel9 As Telerik.WinControls.UI.RadLabel
	Friend WithEvents txtPhone As Telerik.WinControls.UI.RadTextBox
	Friend WithEvents RadLabel10 As Telerik.WinControls.UI.RadLabel
	Friend WithEvents RadLabel21 As Telerik.WinControls.UI.RadLabel
	Friend WithEvents txtUserField2 As Telerik.WinControls.UI.RadTextBox
	Friend WithEvents txtUserField4 As Telerik.WinControls.UI.RadTextBox
	Friend WithEvents txtUserField3 As Telerik.WinControls.UI.RadTextBox
	Friend WithEvents RadLabel17 As Telerik.WinControls.UI.RadLabel
	Friend WithEvents RadLabel18 As Telerik.WinControls.UI.RadLabel
	Friend WithEvents RadLabel19 As Telerik.WinControls.UI.RadLabel
	Friend WithEvents RadLabel20 As Telerik.WinControls.UI.RadLabel
	Friend WithEvents txtUserField1 As Telerik.WinControls.UI.RadTextBox
	Friend WithEvents txtUserField5 As Telerik.WinControls.UI.RadTextBox
	Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
	Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
	Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
	Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
	Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
End Class
