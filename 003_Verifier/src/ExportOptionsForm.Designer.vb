<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportOptionsForm
    Inherits Telerik.WinControls.UI.RadForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadPanel1 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents radioCSV As RadioButton
    Friend WithEvents radioTXT As RadioButton
    Friend WithEvents radioExcel As RadioButton
    Friend WithEvents cmbDelim As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtFile As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadButton1 As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents Timer1 As Timer
    Friend WithEvents chkClear As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkUnique As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents btnHelp As Telerik.WinControls.UI.RadButton
    Friend WithEvents radioZalveNoProject As RadioButton
End Class
