' Declares an empty SmtpSettingsForm class, importing System.Net.Mail, MimeKit, HtmlAgilityPack,
' Telerik UI and the project's grid-styling namespaces.
Imports ZalveNo.common
Imports ZalveNo.c_common
Imports System.Net.Mail
Imports Telerik.WinControls.UI
Imports Telerik.WinControls
Imports System.Windows.Forms
Imports HtmlAgilityPack
Imports ZalveNo.HandleGridStyle
Imports MimeKit
Imports Telerik.WinControls.Primitives
Imports Telerik.WinControls.Enumerations

Public Class SmtpSettingsForm
End Class
