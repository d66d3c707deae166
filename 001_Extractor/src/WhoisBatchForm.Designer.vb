<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class WhoisBatchForm
    Inherits Telerik.WinControls.UI.RadForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtWhois As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnStart As Telerik.WinControls.UI.RadButton
    Friend WithEvents radioAccurateMode As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioFastMode As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnHelp As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnLoadClipboard As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnLoadFile As Telerik.WinControls.UI.RadButton
End Class
