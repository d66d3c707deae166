''' <summary>
''' Holds a mailbox settings object, Chilkat MailMan and Imap clients, a selected folder name and a
''' list of folder names.
''' </summary>
Public Class MailServerSettingsForm
    Private _mailBox As _Extractor_.ExtractorSettingsClass.MailBoxClass
    Private _mailMan As Chilkat.MailMan
    Private _imap As Chilkat.Imap
    Private _folderName As String
    Private _folders As List(Of String)
End Class
