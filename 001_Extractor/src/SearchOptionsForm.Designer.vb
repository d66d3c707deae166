<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SearchOptionsForm
    Inherits Telerik.WinControls.UI.RadForm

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

    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnCancel As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnOK As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Tabs As Telerik.WinControls.UI.RadPageView
    Friend WithEvents TabFolder As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents TabFiles As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents chkSubfolders As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents txtFolder As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnFolderBrowse As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnFileBrowse As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtFile As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnHelp As Telerik.WinControls.UI.RadButton
End Class
