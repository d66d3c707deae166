<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FileSearchForm
    Inherits Telerik.WinControls.UI.RadForm

    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblSearchFiles As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblCount As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnStopFileSearch As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents tmrUpdate As Timer
End Class
