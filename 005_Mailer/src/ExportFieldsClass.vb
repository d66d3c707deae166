''' <summary>
''' One contact field offered for export: its shown name, the field it reads, and its place in the file.
''' </summary>
Public Class ExportFieldsClass
    Public Property Name As String
    Public Property Value As String
    Public Property OrderIndex As Integer
End Class
