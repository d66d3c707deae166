<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FacebookLoginForm
    Inherits Telerik.WinControls.UI.RadForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtFacebookAccounts As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents radioSingleFacebook As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioFacebookMultiple As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtFacebookLogin As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtFacebookPassword As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents cmbMode As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
End Class
