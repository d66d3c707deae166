' Business contact record whose seven text properties are all DataMember, so
' DataContractSerializer writes each one under the namespace "Z".
Imports System.Runtime.Serialization

<DataContract([Namespace]:="Z")>
Public Class _GoogleMapsContact

	<DataMember>
	Property Address As String
	<DataMember>
	Property City As String
	<DataMember>
	Property Country As String
	<DataMember>
	Property Name As String
	<DataMember>
	Property Phone As String
	<DataMember>
	Property Website As String
	<DataMember>
	Property Category As String

End Class
