<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PageExtractorForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents RadPanel1 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents TimerExtractor As System.Windows.Forms.Timer
    Friend WithEvents CommandBarRowElement1 As Telerik.WinControls.UI.CommandBarRowElement
    Friend WithEvents CommandBarStripElement1 As Telerik.WinControls.UI.CommandBarStripElement
    Friend WithEvents btnBack As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents btnNext As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents btnRefresh As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents btnStop As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents btnHome As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents btnHelp As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents CommandBarSeparator4 As Telerik.WinControls.UI.CommandBarSeparator
    Friend WithEvents lblURL As Telerik.WinControls.UI.CommandBarLabel
    Friend WithEvents txtURL As Telerik.WinControls.UI.CommandBarTextBox
    Friend WithEvents btnScrollDown As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents RadCommandBar1 As Telerik.WinControls.UI.RadCommandBar
    Friend WithEvents RadSplitContainer1 As Telerik.WinControls.UI.RadSplitContainer
    Friend WithEvents SplitPanel1 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents SplitPanel2 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents TAbs As Telerik.WinControls.UI.RadPageView
    Friend WithEvents TabEmails As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents txtLog As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents TabAdvanced As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents txtCookies As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnGetCookies As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadSplitContainer2 As Telerik.WinControls.UI.RadSplitContainer
    Friend WithEvents SplitPanel3 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents txtSrc As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnGetSource As Telerik.WinControls.UI.RadButton
    Friend WithEvents SplitPanel4 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents txtSrcJS As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnGetSourceJS As Telerik.WinControls.UI.RadButton
    Friend WithEvents SplitPanel5 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents btnExtractContacts As Telerik.WinControls.UI.RadButton
    Friend WithEvents chkExtractWhenPageLoaded As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TabLinks As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnExtractURLs As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtInternal As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtExternal As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents chkExtractURLsWhenPageLoaded As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents txtEmails As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents txtPhones As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadSplitContainer3 As Telerik.WinControls.UI.RadSplitContainer
    Friend WithEvents SplitPanel6 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents SplitPanel7 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents RadPanel2 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents Waiting1 As Telerik.WinControls.UI.RadWaitingBar
    Friend WithEvents WaitingBarIndicatorElement1 As Telerik.WinControls.UI.WaitingBarIndicatorElement
    Friend WithEvents WaitingBarIndicatorElement2 As Telerik.WinControls.UI.WaitingBarIndicatorElement
End Class
