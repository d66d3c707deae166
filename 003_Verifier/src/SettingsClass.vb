' Holds the program's saved settings as one data contract that DataContractSerializer writes and
' reads, one DataMember property at a time. The proxy and script records and their status enums
' are nested inside SettingsClass and reached through its lists. Scalar fields hold thread counts,
' retries, timeout, HELO and MAILFROM values and a Boolean switch per email check. The lists hold
' licenses, proxies, scripts and filter entries. No logic lives here: callers fill and read the
' properties.
Imports System.Runtime.Serialization
Imports common

''' <summary>
''' Every contract here uses namespace "Z". The serializer matches stored elements by name and
''' namespace, so changing it or renaming a member stops existing data from mapping onto these
''' properties.
''' </summary>
<DataContract(Namespace:="Z")>
Public Class SettingsClass
<DataMember()> Public Property LastProjectFile As String
<DataMember()> Public Property HWID As String
<DataMember()> Public Property ComputerName As String
''' <summary>
''' This is the only list created at construction. DataContractSerializer runs no initializers when
''' deserializing, so it is Nothing if absent from stored data.
''' </summary>
<DataMember()> Public Property LicensesThisPC As New List(Of common.AccountReplyClass.LicenseClass)
<DataMember()> Public Property Login As String
<DataMember()> Public Property Password As String
<DataMember()> Public Property ComputerID As String
''' <summary>
''' On a new instance this and the other lists start as Nothing and must be created before adding.
''' </summary>
<DataMember()> Public Property Scripts As List(Of ScriptClass)
<DataMember()> Public Property ID As Integer
<DataMember()> Public Property Proxies As List(Of ProxyClass)
<DataMember()> Public Property ProxyEnabled As Boolean
''' <summary>
''' A string form and a list form of these entries are both serialized, and nothing in this class
''' keeps them in step.
''' </summary>
<DataMember()> Public Property BlackList_Str As String
<DataMember()> Public Property TemporaryList_Str As String
<DataMember()> Public Property NumThreads As Integer
<DataMember()> Public Property NumTry As Integer
<DataMember()> Public Property Timeout As Integer
<DataMember()> Public Property HELO As String
<DataMember()> Public Property HELOAutoUpdate As Boolean
<DataMember()> Public Property MAILFROM_Str As String
<DataMember()> Public Property Email_Syntax As Boolean
<DataMember()> Public Property Email_Fake As Boolean
<DataMember()> Public Property Email_Free As Boolean
<DataMember()> Public Property Email_Temporary As Boolean
<DataMember()> Public Property Email_Mat As Boolean
<DataMember()> Public Property Email_MX As Boolean
<DataMember()> Public Property Email_MailBox As Boolean
<DataMember()> Public Property Email_MailBox_SMTP_Port As String
<DataMember()> Public Property Email_CatchAll As Boolean
<DataMember()> Public Property Email_BlackList As Boolean
<DataMember()> Public Property FromEmail_List As List(Of String)
<DataMember()> Public Property ValidationStartTime As DateTime
<DataMember()> Public Property TemporaryList_List As List(Of String)
<DataMember()> Public Property BlackList_List As List(Of String)
<DataMember()> Public Property VerifierMode As VerifierMode
<DataMember()> Public Property Email_WebsiteExists As Boolean
<DataMember()> Public Property ScriptThreadsNum As Integer
<DataMember()> Public Property Email_FilterByDomainZone As Boolean
<DataMember()> Public Property EmailDomainFilterExtension As List(Of String)
<DataMember()> Public Property DomainZoneFilterMode As Integer

<DataContract(Namespace:="Z")>
Public Class ProxyClass
    <DataMember()> Public Property Address As String
    <DataMember()> Public Property Port As String
    <DataMember()> Public Property Login As String
    <DataMember()> Public Property Password As String
    <DataMember()> Public Property Type As ProxyType
    <DataMember()> Public Property Status As ProxyStatus
    <DataMember()> Public Property IsActive As Boolean
    <DataMember()> Public Property ReplyTime As String
    <DataMember()> Public Property Tag As String

End Class

''' <summary>
''' The member names are what get stored, so renaming or removing one breaks reading data saved with
''' it.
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
''' Unknown is the zero value and therefore the status of any new ProxyClass.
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
    <DataMember()> Public Property ID As String
    <DataMember()> Public Property URL As String
    <DataMember()> Public Property Status As ScriptStatus
    <DataMember()> Public Property Details As String
    <DataMember()> Public Property Tag As String
End Class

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
