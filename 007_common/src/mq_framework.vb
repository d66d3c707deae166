''' <summary>
''' Defines serializable data contracts under the "Z" namespace: an unsubscribe request whose Type
''' chooses between all lists and one list ID, and a wrapper for a string list.
''' </summary>
<Runtime.Serialization.DataContract(Namespace:="Z")>
Public Class UnsubscribeRequestClass
    <Runtime.Serialization.DataMember> Public Property Type As TypeClass
    <Runtime.Serialization.DataMember> Public Property Email As String
    <Runtime.Serialization.DataMember> Public Property DateTime1 As Date
    <Runtime.Serialization.DataMember> Public Property ListID As String
    <Runtime.Serialization.DataMember> Public Property ReportID As String

    ''' <summary>
    ''' EnumMember makes each value serialize by its name, so renaming a member changes the
    ''' serialized form.
    ''' </summary>
    Public Enum TypeClass
        <Runtime.Serialization.EnumMember> AllLists
        <Runtime.Serialization.EnumMember> ByListID
    End Enum

End Class

<Runtime.Serialization.DataContract(Namespace:="Z")>
Public Class ListOfStringsClass
    ''' <summary>
    ''' Items is created with each new instance, so it starts as an empty list rather than Nothing.
    ''' </summary>
    <Runtime.Serialization.DataMember> Public Property Items As New List(Of String)
End Class

Public Enum BlockListEnum
    NoBlock
    BlockIfVerIsEmpty
End Enum

Public Enum StatsTypeEnum
    EmailsExtracted
    EmailsVerified
    EmailsSent
    EmailsExtractedAndExported
    EmailsVerifiedAndExported
    ExtractorStarted_Keywords
    ExtractorStarted_URLs
End Enum
