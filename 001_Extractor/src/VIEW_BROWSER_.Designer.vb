<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VIEW_BROWSER_
    Inherits Telerik.WinControls.UI.RadForm

    'Required by the Windows Form Designer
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
    Friend WithEvents btnExtractFollowers As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents btnExtractFollowing As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents RadPanel1 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents btnAddManually As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents CommandBarSeparator1 As Telerik.WinControls.UI.CommandBarSeparator
    Friend WithEvents btnShowFoundIDs As Telerik.WinControls.UI.CommandBarToggleButton
    Friend WithEvents RadSplitContainer1 As Telerik.WinControls.UI.RadSplitContainer
    Friend WithEvents SplitPanel1 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents SplitPanel2 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents CommandBarRowElement2 As Telerik.WinControls.UI.CommandBarRowElement
    Friend WithEvents CommandBarStripElement2 As Telerik.WinControls.UI.CommandBarStripElement
    Friend WithEvents lblURL2 As Telerik.WinControls.UI.CommandBarLabel
    Friend WithEvents txtURL2 As Telerik.WinControls.UI.CommandBarTextBox
    Friend WithEvents LWUsers As Telerik.WinControls.UI.RadGridView
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents btnCopyIDs As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCopyAll As Telerik.WinControls.UI.RadButton
    Friend WithEvents lblTotal As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnStartByList As Telerik.WinControls.UI.RadButton
End Class
