Class CampaignStatisticsReport
    Inherits Telerik.Reporting.Report

    Friend WithEvents pageHeaderSection1 As Telerik.Reporting.PageHeaderSection
    Friend WithEvents detail As Telerik.Reporting.DetailSection
    Friend WithEvents pageFooterSection1 As Telerik.Reporting.PageFooterSection
    Friend WithEvents txtName As Telerik.Reporting.TextBox
    Friend WithEvents txtSentDate As Telerik.Reporting.TextBox
    Friend WithEvents RadReminder1 As Telerik.WinControls.UI.RadReminder
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Table1 As Telerik.Reporting.Table
    Friend WithEvents TextBox4 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox6 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox11 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox1 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox3 As Telerik.Reporting.TextBox
    Friend WithEvents TextBox10 As Telerik.Reporting.TextBox
    Friend WithEvents lblTotal As Telerik.Reporting.TextBox
    Friend WithEvents lblSent As Telerik.Reporting.TextBox
    Friend WithEvents lblDelivered As Telerik.Reporting.TextBox
    Friend WithEvents lblRead As Telerik.Reporting.TextBox
    Friend WithEvents lblClicks As Telerik.Reporting.TextBox
    Friend WithEvents lblUnsubscribed As Telerik.Reporting.TextBox
    Friend WithEvents lblSpam As Telerik.Reporting.TextBox
    Friend WithEvents txtTotal As Telerik.Reporting.TextBox
    Friend WithEvents txtSent As Telerik.Reporting.TextBox
    Friend WithEvents txtDelivered As Telerik.Reporting.TextBox
    Friend WithEvents txtRead As Telerik.Reporting.TextBox
    Friend WithEvents txtClicks As Telerik.Reporting.TextBox
    Friend WithEvents txtUnsubscribed As Telerik.Reporting.TextBox
    Friend WithEvents txtSpam As Telerik.Reporting.TextBox
    Friend WithEvents Shape1 As Telerik.Reporting.Shape
    Friend WithEvents Shape2 As Telerik.Reporting.Shape
    Friend WithEvents MyWebClient1 As ErrorTrackingWebClient
    Friend WithEvents PictureBox1 As Telerik.Reporting.PictureBox
    Friend WithEvents PictureBox2 As Telerik.Reporting.PictureBox
End Class
