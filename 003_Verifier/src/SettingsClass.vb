Imports System.Runtime.Serialization
Imports common

''' <summary>
''' The contract namespace is written into saved data, so changing "Z" stops existing files from
''' being read back.
''' </summary>
<DataContract(Namespace:="Z")>
Public Class SettingsClass
Private _LastProjectFile As String
Private _HWID As String
Private _ComputerName As String
Private _LicensesThisPC As List(Of common.AccountReplyClass.LicenseClass)
Private _Login As String
Private _Password As String
Private _ComputerID As String
Private _Scripts As List(Of ScriptClass)
Private _ID As Integer
Private _Proxies As List(Of ProxyClass)
Private _ProxyEnabled As Boolean
Private _BlackList_Str As String
Private _TemporaryList_Str As String
Private _NumThreads As Integer
Private _NumTry As Integer
Private _Timeout As Integer
Private _HELO As String
Private _HELOAutoUpdate As Boolean
Private _MAILFROM_Str As String
Private _Email_Syntax As Boolean
Private _Email_Fake As Boolean
Private _Email_Free As Boolean
Private _Email_Temporary As Boolean
Private _Email_Mat As Boolean
Private _Email_MX As Boolean
Private _Email_MailBox As Boolean
Private _Email_MailBox_SMTP_Port As String
Private _Email_CatchAll As Boolean
Private _Email_BlackList As Boolean
Private _FromEmail_List As List(Of String)
Private _ValidationStartTime As DateTime
Private _TemporaryList_List As List(Of String)
Private _BlackList_List As List(Of String)
Private _VerifierMode As ProtectionMode
Private _Email_WebsiteExists As Boolean
Private _ScriptThreadsNum As Integer
Private _Email_FilterByDomainZone As Boolean
Private _EmailDomainFilterExtension As List(Of String)
Private _DomainZoneFilterMode As Integer

''' <summary>
''' Nested types share the "Z" contract namespace, so their serialized names depend on it too.
''' </summary>
<DataContract(Namespace:="Z")>
Public Class ProxyClass
    Private _Address As String
    Private _Port As String
    Private _Login As String
    Private _Password As String
    Private _Type As ProxyType
    Private _Status As ProxyStatus
    Private _IsActive As Boolean
    Private _ReplyTime As String
    Private _Tag As String

End Class

''' <summary>
''' Each value is serialized by its member name, so renaming one breaks stored proxy lists;
''' reordering does not.
''' </summary>
<DataContract(Namespace:="Z")>
Public Enum ProxyType
    <EnumMember()>
    Socks4

    <EnumMember()>
    Socks4A

    <EnumMember()>
    Socks5

    <EnumMember()>
    Http

End Enum

''' <summary>
''' Same name-based contract as ProxyType; a stored name missing here fails to deserialize.
''' </summary>
<DataContract(Namespace:="Z")>
Public Enum ProxyStatus
    <EnumMember()>
    Unknown

    <EnumMember()>
    OK

    <EnumMember()>
    Bad

End Enum

<DataContract(Namespace:="Z")>
Public Class ScriptClass
    Private _ID As String
    Private _URL As String
    Private _Status As ScriptStatus
    Private _Details As String
    Private _Tag As String
End Class

''' <summary>
''' Stored by name like the proxy enums, so members can be added but not renamed.
''' </summary>
<DataContract(Namespace:="Z")>
Public Enum ScriptStatus
    <EnumMember()>
    Unknown

    <EnumMember()>
    OK

    <EnumMember()>
    Failed

    <EnumMember()>
    Processing

End Enum

End Class
