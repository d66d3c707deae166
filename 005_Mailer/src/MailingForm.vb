' Declares a form class built on the Telerik RadForm window, holding a load flag and a counter as
' form state.
Imports Telerik
Imports Telerik.WinControls
Imports Telerik.WinControls.UI
Imports Aspose.Cells
Imports System.Web
Imports MimeKit
Imports MailKit
Imports MailKit.Net.Smtp
Imports common
Imports common.Code
Imports common.Modules
Imports System.Data.SQLite
Imports System.Data.Common
Imports Telerik.Reporting
Imports Telerik.Reporting.Processing
Imports Telerik.Reporting.XmlSerialization
Imports Telerik.WinControls.UI.Localization
Imports Telerik.WinControls.RadSchedulerLocalization
Imports Telerik.WinControls.UI.Docking

Partial Public Class MailingForm
    Inherits Telerik.WinControls.UI.RadForm

    ''' <summary>
    ''' Friend access lets any code in the same assembly read or set this flag, which starts as
    ''' False.
    ''' </summary>
    Friend _isLoaded As Boolean
    ''' <summary>
    ''' Private to the form, and starts at zero like any Integer field.
    ''' </summary>
    Private _counter As Integer
End Class
