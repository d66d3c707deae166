<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DIALOG_NEED_FOLLOW_FOLLOWERS_
    Inherits Telerik.WinControls.UI.RadForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RadGroupBox1 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents chkEmail As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkOther As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkFacebook As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkPhone As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkTwitter As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkSkype As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkInstagram As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents cmbTab As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtFileName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnBrowse As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents radioCSV As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioExcel As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioText As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioClipboard As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents RadGroupBox2 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents RadGroupBox3 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents listChecked As Telerik.WinControls.UI.RadCheckedListBox
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel7 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel8 As TableLayoutPanel
    Friend WithEvents Timer1 As Timer
    Friend WithEvents TableLayoutPanel10 As TableLayoutPanel
    Friend WithEvents btnStatusCheckAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnStatusUNcheckAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel9 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel11 As TableLayoutPanel
    Friend WithEvents RadButton1 As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadButton2 As Telerik.WinControls.UI.RadButton
End Class
