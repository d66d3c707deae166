' Partial form state: a readiness flag starting False, plus a field typed only as Object.
Imports common
Imports Chilkat
Imports Telerik.WinControls

Partial Public Class MailboxCleanupForm
    Private appReady As Boolean = False
    Private bounceObject As Object
End Class
