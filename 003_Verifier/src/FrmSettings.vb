Imports Telerik.WinControls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmSettings
    Inherits Telerik.WinControls.UI.RadForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LinkScriptGetHelp As LinkLabel
    Friend WithEvents TableLayoutPanel8 As TableLayoutPanel
    Friend WithEvents btnAddScript As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnChangeScript As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnTestScript As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnRemoveScript As Telerik.WinControls.UI.RadButton
    Friend WithEvents LWScripts As Telerik.WinControls.UI.RadGridView
    Friend WithEvents lblYourID As Telerik.WinControls.UI.RadLabel
    Friend WithEvents chkPublicWebsite As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents TableLayoutPanel10 As TableLayoutPanel
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents TableLayoutPanel13 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel11 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel12 As TableLayoutPanel
    Friend WithEvents btnGetScript2 As Telerik.WinControls.UI.RadButton
    Friend WithEvents SpinScriptThreads As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents TableLayoutPanel14 As TableLayoutPanel
    Friend WithEvents btnHelp As Telerik.WinControls.UI.RadButton
    Friend WithEvents chkCountryFilter As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents TabCountry As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents tvDomainEmail As Telerik.WinControls.UI.RadTreeView
    Friend WithEvents TableLayoutPanel15 As TableLayoutPanel
    Friend WithEvents radioDomainZonemust As RadioButton
    Friend WithEvents radioDomainZonemustNot As RadioButton

    ''' <summary>
    ''' These four fields are set before the constructor body runs, so they already hold these
    ''' values while InitializeComponent builds the controls.
    ''' </summary>
    Private LoadingForm As Boolean = True
    Private SettingsPrevious As String = ""
    Private SaveSettings1 As Boolean = False
    Private StopCheck As Boolean = False

    ' Whether to show or hide the scripts tab
    Public Property ShowScriptsTab As Boolean = False

    ''' <summary>
    ''' InitializeComponent creates every control declared above, and those fields stay Nothing
    ''' until it returns, so no code that touches them may run before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Dispose is called with disposing True by Dispose() and with False from the finalizer.
        ' Managed objects such as the component container must only be released in the first case.
        Try
            ' The components container stays Nothing when the designer placed nothing in it, so it
            ' is checked before use.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This runs in Finally so the base form still releases its window handle and child
            ' controls even if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
