<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class StatisticsForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Tabs As Telerik.WinControls.UI.RadPageView
    Friend WithEvents Tab1 As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents Tab2 As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents LW1 As Telerik.WinControls.UI.RadGridView
End Class
