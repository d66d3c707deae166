<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class WaitingForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RadWaitingBar1 As Telerik.WinControls.UI.RadWaitingBar
    Friend WithEvents RotatingRingsWaitingBarIndicatorElement1 As Telerik.WinControls.UI.RotatingRingsWaitingBarIndicatorElement
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
End Class
