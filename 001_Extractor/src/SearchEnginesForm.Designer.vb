<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SearchEnginesForm
    Inherits Telerik.WinControls.UI.RadForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Tabs As Telerik.WinControls.UI.RadPageView
    Friend WithEvents TabQuickSearch As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents TabStandartSearch As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents TabSiteSearch As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmbMode1 As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadGroupBox1 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents txtCity1 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents cmbCountry1 As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents radioCity1 As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioCountry1 As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents txtKeywords1 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtKeywords2 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents listSE2 As Telerik.WinControls.UI.RadCheckedListBox
    Friend WithEvents TableLayoutPanel8 As TableLayoutPanel
    Friend WithEvents RadGroupBox2 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmbDepth2 As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents txtMaxDepth2 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents TableLayoutPanel7 As TableLayoutPanel
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel7 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtMaxURLs2 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents TableLayoutPanel12 As TableLayoutPanel
    Friend WithEvents RadLabel8 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadGroupBox3 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents TableLayoutPanel9 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel10 As TableLayoutPanel
    Friend WithEvents RadLabel11 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmbDepth3 As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents txtMaxDepth3 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents TableLayoutPanel11 As TableLayoutPanel
    Friend WithEvents RadLabel12 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel13 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtMaxURLs3 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtKeywords3 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel9 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents listSE3 As Telerik.WinControls.UI.RadCheckedListBox
    Friend WithEvents txtDomains3 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnKeywords1 As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel15 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel16 As TableLayoutPanel
    Friend WithEvents btnKeywords2 As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel17 As TableLayoutPanel
    Friend WithEvents btnKeywords3 As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnHelp As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel18 As TableLayoutPanel
    Friend WithEvents btnRemoveAllSE1 As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnRemoveSE1 As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnAddSearchEngine1 As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel19 As TableLayoutPanel
    Friend WithEvents btnRemoveAllSE2 As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel10 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnRemoveSE2 As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnAddSearchEngine2 As Telerik.WinControls.UI.RadButton
End Class
