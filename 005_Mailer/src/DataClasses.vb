Imports System.Runtime.Serialization

''' <summary>
''' List types as stored in the Type column of Lists. The blacklist is -1 (MoveEmailToBlackList
''' looks it up by Type=-1).
''' </summary>
Public Enum EmailListDBTypes As Integer
    BlackList = -1
    Normal = 0
End Enum

''' <summary>
''' A list's contacts as LoadEmailList reads them from Emails.
''' </summary>
Public Class EmailListClass
    Public Property Items As New List(Of EmailListItem)

    ''' <summary>
    ''' One row of Emails. Age is kept as text, as the column is read with GetString.
    ''' </summary>
    Public Class EmailListItem
        Public Property ID As Integer
        Public Property Email As String
        Public Property IsSubscribed As Boolean
        Public Property IsActive As Boolean
        Public Property Name As String
        Public Property Surname As String
        Public Property Company As String
        Public Property Telephone As String
        Public Property Fax As String
        Public Property Website As String
        Public Property Address As String
        Public Property Zip As String
        Public Property City As String
        Public Property State As String
        Public Property Country As String
        Public Property Job As String
        Public Property Description As String
        Public Property Age As String
        Public Property SubscribeDate As Date
        Public Property UserField1 As String
        Public Property UserField2 As String
        Public Property UserField3 As String
        Public Property UserField4 As String
        Public Property UserField5 As String
    End Class
End Class

''' <summary>
''' One Reports row of a contact, as LoadEmailHistory reads it.
''' </summary>
Public Class EmailHistoryClass
    Public Property ID As Integer
    Public Property MessageGuid As String
    Public Property MessageSubject As String
    Public Property Status As SettingsClass.ReportClass.SendingStatusEnum
    Public Property DateTime1 As Date
End Class

''' <summary>
''' A whole message, saved by SaveMessage in its own file; the settings keep only its ID and subject.
''' </summary>
<DataContract([Namespace]:="Z")>
Public Class MessageClass
    <DataMember()>
    Public Property ID As String
    <DataMember()>
    Public Property Subject As String
    <DataMember()>
    Public Property Encoding As EncodingEnum
    <DataMember()>
    Public Property Body_HTML As String
    <DataMember()>
    Public Property Body_Plain As String
    <DataMember()>
    Public Property PlainTextOnly As Boolean
    <DataMember()>
    Public Property DisablePlainText As Boolean
    <DataMember()>
    Public Property Important As Boolean
    <DataMember()>
    Public Property ReturnReceipt As Boolean
    ''' <summary>Paths of the files sent with the message.</summary>
    <DataMember()>
    Public Property Attachments As List(Of String)
End Class

''' <summary>
''' The charsets offered for a message, 0 to 39 (GetCodepageName / GetCodepageValue).
''' </summary>
<DataContract([Namespace]:="Z")>
Public Enum EncodingEnum As Integer
    <EnumMember()> utf_8 = 0
    <EnumMember()> utf_16 = 1
    <EnumMember()> windows_1252 = 2
    <EnumMember()> windows_1250 = 3
    <EnumMember()> windows_1256 = 4
    <EnumMember()> windows_1257 = 5
    <EnumMember()> windows_1251 = 6
    <EnumMember()> windows_1253 = 7
    <EnumMember()> windows_1255 = 8
    <EnumMember()> windows_1254 = 9
    <EnumMember()> windows_1258 = 10
    <EnumMember()> x_mac_thai = 11
    <EnumMember()> iso_8859_1 = 12
    <EnumMember()> iso_8859_2 = 13
    <EnumMember()> iso_8859_3 = 14
    <EnumMember()> iso_8859_4 = 15
    <EnumMember()> iso_8859_5 = 16
    <EnumMember()> iso_8859_6 = 17
    <EnumMember()> iso_8859_7 = 18
    <EnumMember()> iso_8859_8 = 19
    <EnumMember()> iso_8859_9 = 20
    <EnumMember()> iso_8859_10 = 21
    <EnumMember()> iso_8859_13 = 22
    <EnumMember()> iso_8859_14 = 23
    <EnumMember()> iso_8859_15 = 24
    <EnumMember()> iso_2022_jp = 25
    <EnumMember()> iso_2022_cn = 26
    <EnumMember()> iso_2022_kr = 27
    <EnumMember()> gbk = 28
    <EnumMember()> gb2312 = 29
    <EnumMember()> euc_cn = 30
    <EnumMember()> hz_gb_2312 = 31
    <EnumMember()> x_euc_tw = 32
    <EnumMember()> big5 = 33
    <EnumMember()> big5_hkscs = 34
    <EnumMember()> shift_jis = 35
    <EnumMember()> euc_jp = 36
    <EnumMember()> euc_kr = 37
    <EnumMember()> us_ascii = 38
    <EnumMember()> koi8_r = 39
End Enum
