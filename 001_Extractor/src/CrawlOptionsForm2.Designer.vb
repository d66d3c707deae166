<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CrawlOptionsForm2
    Inherits Telerik.WinControls.UI.RadForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmbStartURL As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents btnBulkMode As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmbDepth As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnHelp As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnLogin As Telerik.WinControls.UI.RadButton
    Friend WithEvents Timer1 As Timer
    Friend WithEvents TableLayoutPanel8 As TableLayoutPanel
    Friend WithEvents chkEmulateBrowser As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents txtURLsMustContain As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents chkScanOnlyInside As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents chkNoLimits As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents Tabs As Telerik.WinControls.UI.RadPageView
    Friend WithEvents Tab1 As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtMaxThreads As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents Tab2 As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents TableLayoutPanel7 As TableLayoutPanel
    Friend WithEvents txtURLsMustNotContain As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents chkURLMustContain2 As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkURLMustNotContain As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtMaxThreadsPerDomain As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents chkSkipExternal As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents txtMaxDepth As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents txtMaxURLs As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents Tab3 As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents txtHeaders As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents chkDoNotProcessExternalURLs As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents txtURLs_Class_MustContain As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents chkURL_Class_MustContain2 As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkURL_Class_MustNotContain As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents txtURLs_Class_MustNotContain As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents TableLayoutPanel9 As TableLayoutPanel
End Class
