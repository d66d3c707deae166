' Data contract for a verification batch: a list of items. Each item has fixed ID, Email, Log and
' Status fields plus a free-form _Data dictionary for extra named values. Items expose all of
' these by name. GetPropertyNames lists them, the default indexer reads one, and SetPropertyValue
' writes one, so callers can treat fixed and extra fields the same way.
Imports System.Collections.Generic
Imports System.Collections.Concurrent
Imports System.Web
Imports System.Security.Authentication
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

<DataContract([Namespace]:="http://schemas.datacontract.org/2004/07/Verifier")>
Public Class ValidatorDataClass

    Public Sub New()

    End Sub

    <DataMember()>
    Public Property Items As New List(Of ValidatorDataClassItem)

    <DataContract([Namespace]:="http://schemas.datacontract.org/2004/07/Verifier")>
    Public Class ValidatorDataClassItem

        <DataMember()>
        Public Property ID As String

        <DataMember()>
        Public Property Email As String

        <DataMember()>
        Public Property Log As String

        <DataMember()>
        Public Property Status As String

        ''' <summary>
        ''' The keys use the dictionary's default comparer, so extra names are case-sensitive,
        ''' unlike the fixed names.
        ''' </summary>
        <DataMember>
        Public Property _Data As New Dictionary(Of String, String)

        ''' <summary>
        ''' The list is ID, Email, Log, Status, then the _Data keys in dictionary enumeration order.
        ''' </summary>
        Public ReadOnly Property GetPropertyNames As List(Of String)
            Get
                Dim res As New List(Of String)
                res.Add("ID")
                res.Add("Email")
                res.Add("Log")
                res.Add("Status")
                For Each a In _Data
                    res.Add(a.Key)
                Next

                Return res
            End Get
        End Property

        Default Public ReadOnly Property GetPropertyValue(FieldName As String) As String
            Get
                Dim res As String = Nothing
                ' Fixed names match without regard to case, through the auto-property backing
                ' fields. Other names must match a _Data key exactly, and an unknown name returns
                ' Nothing.
                Select Case FieldName.ToLower
                    Case "id"
                        res = _ID
                    Case "email"
                        res = _Email
                    Case "log"
                        res = _Log
                    Case "status"
                        ' Val keeps only the leading number, so a Status of "5 ok" reads back as
                        ' "5" and a non-numeric one as "0".
                        res = Val(_Status)
                    Case Else
                        If _Data.ContainsKey(FieldName) Then
                            res = _Data.Item(FieldName)
                        End If
                End Select

                Return res
            End Get
        End Property

        Public WriteOnly Property SetPropertyValue(FieldName As String) As String
            Set(value As String)
                Select Case FieldName.ToLower
                    ' The setter also accepts the underscore backing-field names, which the
                    ' indexer does not.
                    Case "id", "_id"
                        _ID = value
                    Case "email", "_email"
                        _Email = value
                    Case "log", "_log"
                        _Log = value
                    Case "status", "_status"
                        ' Status is stored as its leading number converted back to text, so
                        ' "12abc" becomes "12" and "valid" becomes "0".
                        _Status = Val(value)
                    Case Else
                        ' An existing extra key is left unchanged, so the first value set for a
                        ' name wins and later sets are ignored.
                        If Not _Data.ContainsKey(FieldName) Then _Data.Add(FieldName, value)
                End Select
            End Set
        End Property

    End Class


End Class
