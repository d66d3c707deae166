' Declares the items of a Telerik report on mailing statistics. These include page header, detail
' and footer sections, a table, two shapes and two picture boxes, plus text boxes for the total,
' sent, delivered, read, clicks, unsubscribed and spam counts. Inheriting Telerik.Reporting.Report
' makes the class a report definition that the Telerik reporting engine can render.
Imports Telerik.Reporting

Public Class MailingStatsReport
    Inherits Telerik.Reporting.Report

    ''' <summary>
    ''' Friend WithEvents lets code in the same assembly reach each item and attach handlers through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents pageHeaderSection1 As PageHeaderSection
    Friend WithEvents detail As DetailSection
    Friend WithEvents pageFooterSection1 As PageFooterSection
    Friend WithEvents txtName As TextBox
    Friend WithEvents txtSentDate As TextBox
    Friend WithEvents RadReminder1 As Telerik.WinControls.UI.RadReminder
    ''' <summary>
    ''' Required designer variable.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Table1 As Table
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents TextBox11 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox10 As TextBox
    ''' <summary>
    ''' The seven lbl fields match the seven txt fields below by suffix, Total through Spam, one
    ''' pair per count.
    ''' </summary>
    Friend WithEvents lblTotal As TextBox
    Friend WithEvents lblSent As TextBox
    Friend WithEvents lblDelivered As TextBox
    Friend WithEvents lblRead As TextBox
    Friend WithEvents lblClicks As TextBox
    Friend WithEvents lblUnsubscribed As TextBox
    Friend WithEvents lblSpam As TextBox
    Friend WithEvents txtTotal As TextBox
    Friend WithEvents txtSent As TextBox
    Friend WithEvents txtDelivered As TextBox
    Friend WithEvents txtRead As TextBox
    Friend WithEvents txtClicks As TextBox
    Friend WithEvents txtUnsubscribed As TextBox
    Friend WithEvents txtSpam As TextBox
    Friend WithEvents Shape1 As Shape
    Friend WithEvents Shape2 As Shape
    Friend WithEvents MyWebClient1 As ErrorTrackingWebClient
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
End Class
