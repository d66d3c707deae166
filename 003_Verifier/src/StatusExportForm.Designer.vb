<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StatusExportForm
    Inherits Telerik.WinControls.UI.RadForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents radioCSV As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioExcel As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioClipboard As Telerik.WinControls.UI.RadRadioButton

    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents cmbDelim As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents radioText As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents Timer1 As Timer
    Friend WithEvents listChecked As Telerik.WinControls.UI.RadCheckedListBox
    Friend WithEvents chkRemoveAfterExport As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkValid As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkInvalid As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkNotSure As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkTemp As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkUnknown As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtFile As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnBrowse As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents RadGroupBox1 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents RadGroupBox2 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents RadGroupBox3 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel7 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel8 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel9 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel10 As TableLayoutPanel
    Friend WithEvents btnStatusCheckAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnStatusUNcheckAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel11 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel12 As TableLayoutPanel
    Friend WithEvents btnColumnCheckAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnColumnUNCheckAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnHelp As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblEmailsCount As Telerik.WinControls.UI.RadLabel
End Class
