' Defines a reply record for the data contract serializer: a status code, a text and an API key.
' It also holds a nested license record and a license type enum. Both use the same contract
' namespace, so the sender and the receiver must agree on it for members to match.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

<DataContract([Namespace]:="Z")>
Public Class AccountReplyClass

    <DataMember()>
    Public Property Status As Integer

    <DataMember()>
    Public Property Text As String

    <DataMember()>
    Public Property APIKey As String

    <DataContract([Namespace]:="Z")>
    Public Class LicenseClass

        <DataMember()>
        Public Property Type As LicenseTypeEnum

        <DataMember()>
        Public Property ExpireDate As DateTime

        <DataMember()>
        Public Property ComputerName As String

        <DataMember()>
        Public Property ComputerHWID As String

        <DataMember()>
        Public Property ActivationDate As DateTime

        <DataMember()>
        Public Property ID As Integer
    End Class

    <DataContract([Namespace]:="Z")>
    Public Enum LicenseTypeEnum

        ''' <summary>
        ''' Per-computer types use 1 to 3 and per-server types use 11 to 13. The serializer writes
        ''' enum members by name, so renaming a member breaks data that was already serialized.
        ''' </summary>
        <EnumMember()> EmailExtractorSingleComputer = 1

        <EnumMember()> EmailVerifierSingleComputer = 2

        <EnumMember()> EmailSenderSingleComputer = 3

        <EnumMember()> EmailExtractorSingleServer = 11

        <EnumMember()> EmailVerifierSingleServer = 12

        <EnumMember()> EmailSenderSingleServer = 13
    End Enum
End Class
