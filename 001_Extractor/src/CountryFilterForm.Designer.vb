<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CountryFilterForm
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents LW1 As Telerik.WinControls.UI.RadCheckedListBox
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents lblDetect2 As LinkLabel
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents cmbCountryFilter As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents btnUncheckAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCheckAll As Telerik.WinControls.UI.RadButton
End Class
