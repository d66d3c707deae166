' Data contract that carries an unsubscribe URL and an API key, under the same contract namespace
' as the other settings types.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

<DataContract([Namespace]:="Z")>
Public Class MailerSettingsClass

    <DataMember()>
    Public Property UnsubscribeURL As String

    <DataMember()>
    Public Property APIKey As String
End Class
