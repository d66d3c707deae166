<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SpamCheckForm
    Inherits Telerik.WinControls.UI.RadForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblCalculating As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtSpamCheck As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lblScore As Label
    Friend WithEvents BWCheck As ComponentModel.BackgroundWorker
    Friend WithEvents ProgressSpamScore As ProgressBarEx
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents TabsSpam As Telerik.WinControls.UI.RadPageView
    Friend WithEvents RadPageViewPage1 As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents RadPageViewPage2 As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents RadWaitingBar1 As Telerik.WinControls.UI.RadWaitingBar
    Friend WithEvents FadingRingWaitingBarIndicatorElement1 As Telerik.WinControls.UI.FadingRingWaitingBarIndicatorElement
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
End Class
