' Declares the controls of the main Telerik form and two form-level fields: a RadPageView with its
' pages, text boxes, drop-down lists, spin editors, check boxes, grids, two command bars, a
' language drop-down button and a CefSharp ChromiumWebBrowser. Each control is a Friend WithEvents
' field, so handlers in other parts of this partial class can bind through Handles clauses and
' code in the same assembly can read the controls directly. The fields hold Nothing until
' something assigns them, so no code may touch a control before the form has been built. These
' Imports reach only this file; other parts of FrmMain need their own.
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports CefSharp
Imports System.Data.SQLite

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMain
    Inherits Telerik.WinControls.UI.RadForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents works per instance: assigning a new control to any of these fields detaches
    ''' Handles-bound handlers from the old object and attaches them to the new one, and setting a
    ''' field to Nothing detaches them.
    ''' </summary>
    Friend WithEvents MainTab As Telerik.WinControls.UI.RadPageView
    Friend WithEvents pageCreateEmail As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents pageEmailList As Telerik.WinControls.UI.RadPageViewPage
    ''' <summary>
    ''' RadPageViewPage is a container control; the controls placed on it are children of the page,
    ''' so hiding or disabling the page affects them together.
    ''' </summary>
    Friend WithEvents startMailing As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtSubject As Telerik.WinControls.UI.RadTextBox
    ''' <summary>
    ''' Rows in a RadGridView are reached through its Rows collection; with no rows, Rows.Count is 0
    ''' and CurrentRow can be Nothing, so code reading the selected row must check for that.
    ''' </summary>
    Friend WithEvents LWEnclosures As Telerik.WinControls.UI.RadGridView
    ''' <summary>
    ''' RadDropDownList reports SelectedIndex -1 and SelectedItem Nothing when no item is chosen,
    ''' which holds for every drop-down declared in this class.
    ''' </summary>
    Friend WithEvents cmbCharset As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnAddEnclosure As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadSplitContainer1 As Telerik.WinControls.UI.RadSplitContainer
    Friend WithEvents SplitPanel1 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents SplitPanel2 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtPlainText As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnTextFromHTML As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' RadCheckBox exposes both Checked and ToggleState; ToggleState can also be Indeterminate,
    ''' which Checked reports as False.
    ''' </summary>
    Friend WithEvents chkPlainTextOnly As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LWList As Telerik.WinControls.UI.RadGridView
    Friend WithEvents pageSettings As Telerik.WinControls.UI.RadPageViewPage
    ''' <summary>
    ''' RadLabel shows its Text as set, so any value computed from the three spin editors below must
    ''' be formatted before it is assigned here.
    ''' </summary>
    Friend WithEvents lblSMTPPrognoz As Telerik.WinControls.UI.RadLabel
    ''' <summary>
    ''' RadSpinEditor.Value is a Decimal kept between Minimum and Maximum, so using it as a whole
    ''' number of seconds, minutes or hours needs an explicit conversion such as CInt.
    ''' </summary>
    Friend WithEvents txtSMTPSeconds As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel13 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtSMTPMinutes As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel12 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtSMTPHours As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel11 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmbSendMode As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel10 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtSMTPPassword As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel9 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtSMTPLogin As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel8 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents chkTLS As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkSSL As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents txtSMTPPort As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtSMTPServer As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents chkSMTPWithoutAuth As Telerik.WinControls.UI.RadCheckBox
    ''' <summary>
    ''' Also a Decimal Value; converting with CInt rounds half to even, so 2.5 becomes 2 and 3.5
    ''' becomes 4 if the editor allows decimal places.
    ''' </summary>
    Friend WithEvents txtConnectionsNum As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel20 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtPauseBetweenEmails As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel19 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtReplyEmail As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel18 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtSenderName As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel17 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtSenderEmail As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel16 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtBounceEmail As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel15 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents chkImportant As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents TabsSettings As Telerik.WinControls.UI.RadPageView
    Friend WithEvents TabSettings1 As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnAddHeader As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnRemoveHeader As Telerik.WinControls.UI.RadButton
    Friend WithEvents LWHeaders As Telerik.WinControls.UI.RadGridView
    Friend WithEvents chkReturnReceipt As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents TableLayoutPanel20 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel19 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel13 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnSendTestEmail As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel23 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel24 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnSendTestEmail2 As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnStartSending As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel21 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RadLabel14 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmbSendingMessage As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents cmbSendingEmailList As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents RadLabel21 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmbSendingSettings As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents lblSendingFrom As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel29 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel26 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblEmailListInfo As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblEmailSize As Telerik.WinControls.UI.RadLabel
    Friend WithEvents lblEnclosures As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel23 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel27 As Telerik.WinControls.UI.RadLabel
    ''' <summary>
    ''' CefSharp runs page loading and JavaScript off the UI thread, so its events can arrive on
    ''' other threads and must be marshaled with Invoke before they touch the Telerik controls.
    ''' </summary>
    Friend WithEvents WB1 As CefSharp.WinForms.ChromiumWebBrowser
    Friend WithEvents TableLayoutPanel25 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Toolbar1 As Telerik.WinControls.UI.RadCommandBar
    Friend WithEvents CommandBarRowElement1 As Telerik.WinControls.UI.CommandBarRowElement
    Friend WithEvents CommandBarStripElement1 As Telerik.WinControls.UI.CommandBarStripElement
    ''' <summary>
    ''' CommandBarButton is a RadElement, not a Control: it has no window handle and is found
    ''' through its strip's Items, not through the form's Controls collection.
    ''' </summary>
    Friend WithEvents btnNewEmail2 As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents btnSaveEmail2 As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents btnRemoveEmail2 As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents btnImportEmail2 As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents btnExportEmail2 As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents CommandBarLabel1 As Telerik.WinControls.UI.CommandBarLabel
    Friend WithEvents CommandBarSeparator1 As Telerik.WinControls.UI.CommandBarSeparator
    Friend WithEvents CommandBarSeparator2 As Telerik.WinControls.UI.CommandBarSeparator
    ''' <summary>
    ''' A second RadCommandBar with its own row and strip elements; its buttons live in that strip,
    ''' separate from Toolbar1.
    ''' </summary>
    Friend WithEvents Toolbar2 As Telerik.WinControls.UI.RadCommandBar
    Friend WithEvents CommandBarRowElement2 As Telerik.WinControls.UI.CommandBarRowElement
    Friend WithEvents CommandBarStripElement2 As Telerik.WinControls.UI.CommandBarStripElement
    Friend WithEvents CommandBarSeparator3 As Telerik.WinControls.UI.CommandBarSeparator
    Friend WithEvents btnListNew2 As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents btnListRename2 As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents btnHelp5 As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents btnHelp4 As Telerik.WinControls.UI.CommandBarButton
    ''' <summary>
    ''' Unlike btnHelp0, btnHelp1, btnHelp2, btnHelp4 and btnHelp5, which are CommandBarButton
    ''' elements, this one is a RadButton control, so a handler shared by all of them must take the
    ''' sender as Object.
    ''' </summary>
    Friend WithEvents btnHelp3 As Telerik.WinControls.UI.RadButton
    Friend WithEvents CommandBarSeparator9 As Telerik.WinControls.UI.CommandBarSeparator
    Friend WithEvents btnHelp0 As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents CommandBarSeparator14 As Telerik.WinControls.UI.CommandBarSeparator
    Friend WithEvents btnHelp1 As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents CommandBarSeparator15 As Telerik.WinControls.UI.CommandBarSeparator
    Friend WithEvents CommandBarSeparator16 As Telerik.WinControls.UI.CommandBarSeparator
    Friend WithEvents btnHelp2 As Telerik.WinControls.UI.CommandBarButton
    ''' <summary>
    ''' RadDropDownButton shows its menu items in a drop-down; clicking an item raises that item's
    ''' own Click event, not the button's.
    ''' </summary>
    Friend WithEvents btnChangeLanguage As Telerik.WinControls.UI.RadDropDownButton
    Friend WithEvents RadMenuItem1 As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents chkMinimizeToTray As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents TableLayoutPanel39 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RadLabel24 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtQuery As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnExecQuery As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnProcessBouncesReport As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents TableLayoutPanel40 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' Like the other spin editors, Value is Decimal and stays within the editor's Minimum and
    ''' Maximum.
    ''' </summary>
    Friend WithEvents txtSyncBounces As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel31 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel25 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtSyncUnsubscribeRequests As Telerik.WinControls.UI.RadSpinEditor
    Friend WithEvents RadLabel33 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel32 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnSyncUnsubscribes As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents btnEditEmail2 As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents chkDisablePlainText As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkOnlyNewSubscribers As Telerik.WinControls.UI.RadCheckBox
    ''' <summary>
    ''' RadMenuItem raises Click like a button, so WithEvents lets a Handles clause bind directly to
    ''' this item.
    ''' </summary>
    Friend WithEvents menuClearHistory As Telerik.WinControls.UI.RadMenuItem

    ''' <summary>
    ''' Friend, so any code in the assembly can read or set this flag. True while the window is
    ''' built and loaded (FrmMain_Load clears it), so that no handler saves half-filled settings.
    ''' </summary>
    Friend LoadingForm As Boolean = True

    ''' <summary>
    ''' A class-level Dim is Private, so only this class, across all its partial parts, sees it. As
    ''' an Integer it starts at 0, the numeric value of FormWindowState.Normal; a FormWindowState
    ''' stored here needs a conversion back before being assigned to WindowState when Option Strict
    ''' is On.
    ''' </summary>
    Dim LastWindowState As Integer

End Class
