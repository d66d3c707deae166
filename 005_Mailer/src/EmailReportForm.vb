' EmailReportForm holds a loading flag, a list of report e-mail entries, and strings for the file
' and folder to save.
Imports Telerik.WinControls.UI
Imports common

Public Class EmailReportForm
    Dim _isLoading As Boolean
    Dim _emails As List(Of _Mailer_.SettingsClass.ReportClass.EmailsClass)

    Dim FileToSave As String
    Dim FolderToSave As String
End Class
