' Data contract for a project that holds a list of extracted contacts. Each contact is a value
' plus its kind, with optional context such as page title, meta description and keywords, URL,
' domain and postal address. The namespace is written as the default URI form the serializer
' builds for a CLR namespace named _Extractor_. Serialized projects therefore depend on that exact
' string and on the member names.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization

<DataContract([Namespace]:="http://schemas.datacontract.org/2004/07/_Extractor_")>
Public Class ProjectClass

    Public Sub New()

    End Sub

    ''' <summary>
    ''' The list is set inline, so a new project starts empty. The data contract serializer runs no
    ''' constructors or initializers when it deserializes, so input without a Contacts element
    ''' leaves this as Nothing.
    ''' </summary>
    <DataMember()>
    Public Property Contacts As New List(Of ContactClass)


    <DataContract([Namespace]:="http://schemas.datacontract.org/2004/07/_Extractor_")>
    Public Class ContactClass

        ''' <summary>
        ''' Holds the contact string itself. Type tells how to read it, for example as an email
        ''' address or a phone number.
        ''' </summary>
        <DataMember()>
        Public Property Value As String

        <DataMember()>
        Public Property Type As ContactType

        <DataMember()>
        Public Property Name As String

        <DataMember()>
        Public Property Country As String

        <DataMember()>
        Public Property Phone2 As String

        <DataMember()>
        Public Property Title As String

        <DataMember()>
        Public Property DescriptionMETA As String

        <DataMember()>
        Public Property KeywordsMETA As String

        <DataMember()>
        Public Property KeywordsQueue As String

        <DataMember()>
        Public Property URL As String

        <DataMember()>
        Public Property Domain As String

        <DataMember()>
        Public Property Street As String

        <DataMember()>
        Public Property Zip As String

        <DataMember()>
        Public Property City As String

        <DataMember()>
        Public Property Category As String


        <DataContract([Namespace]:="http://schemas.datacontract.org/2004/07/_Extractor_")>
        Public Enum ContactType

            ''' <summary>
            ''' Zero covers values of no known kind. Members are serialized by name, so stored
            ''' projects load only while these names stay the same.
            ''' </summary>
            <EnumMember()> CustomUnknownTypeID = 0

            <EnumMember()> Email = 1

            <EnumMember()> SkypeID = 2

            <EnumMember()> PhoneNumber = 3

            <EnumMember()> TwitterID = 4

            <EnumMember()> FacebookID = 5

            <EnumMember()> InstagramID = 6
        End Enum
    End Class
End Class
