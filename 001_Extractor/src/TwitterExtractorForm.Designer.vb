<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TwitterExtractorForm
    Inherits Telerik.WinControls.UI.RadForm

    Private components As System.ComponentModel.IContainer

    Friend WithEvents RadCommandBar1 As Telerik.WinControls.UI.RadCommandBar
    Friend WithEvents CommandBarRowElement1 As Telerik.WinControls.UI.CommandBarRowElement
    Friend WithEvents CommandBarStripElement1 As Telerik.WinControls.UI.CommandBarStripElement
    Friend WithEvents btnBack As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents btnNext As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents btnRefresh As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents btnStop As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents btnHome As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents btnHelp As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents CommandBarSeparator4 As Telerik.WinControls.UI.CommandBarSeparator
    Friend WithEvents btnTwitterSearchPeople As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents btnTwitterExtractContacts As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents CommandBarSeparator5 As Telerik.WinControls.UI.CommandBarSeparator
    Friend WithEvents lblURL As Telerik.WinControls.UI.CommandBarLabel
    Friend WithEvents txtURL As Telerik.WinControls.UI.CommandBarTextBox
    Friend WithEvents RadPanel1 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents RadSplitContainer1 As Telerik.WinControls.UI.RadSplitContainer
    Friend WithEvents SplitPanel1 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents SplitPanel2 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents txtUIDs As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnExtractContacts As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnScrollDown As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents TimerUIDExtractor As Timer
    Friend WithEvents Timer1 As Timer
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents lblCount As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnAddUIDs As Telerik.WinControls.UI.RadButton
End Class
