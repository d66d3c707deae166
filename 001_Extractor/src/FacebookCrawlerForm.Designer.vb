Imports Telerik.WinControls.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FacebookCrawlerForm
    Inherits Telerik.WinControls.UI.RadForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents WB1 As CefSharp.WinForms.ChromiumWebBrowser
    Friend WithEvents RadPageView1 As Telerik.WinControls.UI.RadPageView
    Friend WithEvents RadPageViewPage1 As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents RadSplitContainer1 As Telerik.WinControls.UI.RadSplitContainer
    Friend WithEvents SplitPanel1 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents SplitPanel2 As Telerik.WinControls.UI.SplitPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtFacebookIDs As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadPageViewPage2 As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents btnStart_User As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel4 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtFacebookIDs2 As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadPageViewPage3 As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents RadPageViewPage4 As Telerik.WinControls.UI.RadPageViewPage
    Friend WithEvents RadRadioButton4 As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioGetGroups As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioGetLiked As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents radioGetContacts As Telerik.WinControls.UI.RadRadioButton
    Friend WithEvents chkFollowWorkSection As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkFollowPosts As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkFollowURLs As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkOnlyWithPhone As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents chkOnlyWithEmail As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents btnStart_Places As Telerik.WinControls.UI.RadButton
    Friend WithEvents chkFollowURLs2 As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadLabel5 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtKeysPlaces As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel6 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnStart_Finder As Telerik.WinControls.UI.RadButton
    Friend WithEvents txtURLsFinder As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents RadLabel7 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtToken As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents btnGetToken As Telerik.WinControls.UI.RadButton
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
    Friend WithEvents btnExtractFB_IDs As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents CommandBarSeparator5 As Telerik.WinControls.UI.CommandBarSeparator
    Friend WithEvents lblURL As Telerik.WinControls.UI.CommandBarLabel
    Friend WithEvents txtURL As Telerik.WinControls.UI.CommandBarTextBox
    Friend WithEvents btnScrollDown As Telerik.WinControls.UI.CommandBarButton
    Friend WithEvents RadPanel1 As Telerik.WinControls.UI.RadPanel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnGoToInfoExtraction As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel10 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chkExtractFacebookData As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents RadGroupBox1 As Telerik.WinControls.UI.RadGroupBox
    Friend WithEvents TableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel13 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents cmbDepth As Telerik.WinControls.UI.RadDropDownList
    Friend WithEvents txtMaxDepth As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents TableLayoutPanel14 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RadLabel8 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel9 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents txtMaxURLs As Telerik.WinControls.UI.RadTextBox
    Friend WithEvents chkExtractFacebookInfo As Telerik.WinControls.UI.RadCheckBox
    Friend WithEvents TableLayoutPanel15 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel16 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents RadButton1 As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel17 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnHelp2 As Telerik.WinControls.UI.RadButton
    Friend WithEvents TableLayoutPanel18 As TableLayoutPanel
    Friend WithEvents btnHelp3 As RadButton
    Friend WithEvents TableLayoutPanel19 As TableLayoutPanel
    Friend WithEvents btnHelp4 As RadButton
End Class
