<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UrlImportForm
    Inherits Telerik.WinControls.UI.RadForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtURLs As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadGroupBox1 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtMaxURLs As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtMaxDepth As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents cmbDepth As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents RadCheckBox1 As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnHelp As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel8 As TableLayoutPanel
    Friend WithEvents btnLogin As Telerik.WinControls.UI.RadButton
    Friend WithEvents chkEmulateBrowser As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents TableLayoutPanel7 As TableLayoutPanel
    Friend WithEvents btnPasteFromClipboard As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnLoadFromFile As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnGenerateLinks As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnPasteTemplates As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnRemoveDupes As Telerik.WinControls.UI.RadButton
    Friend WithEvents chkMainFrameDelay As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents txtMainFrameDelaySec As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents Timer1 As Timer
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtMaxThreads As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents txtMaxThreadsPerDomain As Telerik.WinControls.UI.RadSpinEditor
End Class
