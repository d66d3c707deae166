<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class SocialLinksForm
    Inherits Telerik.WinControls.UI.RadForm

    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnKeyword As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnWWW As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnFiles As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnMailbox As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnCompany As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnBulk As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnWhois As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnYelp As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnMaps As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnFacebook As Telerik.WinControls.UI.RadButton
    Friend WithEvents RadLabel1 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel2 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents RadLabel3 As Telerik.WinControls.UI.RadLabel
    Friend WithEvents btnBrowseAndExtract As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnInstagram As Telerik.WinControls.UI.RadDropDownButton
    Friend WithEvents btnInstagram_1 As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents btnInstagram_2 As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents btnTwitter As Telerik.WinControls.UI.RadDropDownButton
    Friend WithEvents btnTwitter_1 As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents btnTwitter_2 As Telerik.WinControls.UI.RadMenuItem
    Friend WithEvents btnLinkedIn As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnYouTube As Telerik.WinControls.UI.RadButton
    Friend WithEvents btnTikTok As Telerik.WinControls.UI.RadButton

End Class
