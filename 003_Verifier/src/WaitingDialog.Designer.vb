Imports Telerik.WinControls.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WaitingDialog
    Inherits Telerik.WinControls.UI.RadForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    Friend WithEvents RadLabel1 As RadLabel
    Friend WithEvents RadWaitingBar1 As RadWaitingBar
    Friend WithEvents RotatingRingsWaitingBarIndicatorElement1 As RotatingRingsWaitingBarIndicatorElement
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
End Class
