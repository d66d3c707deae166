' Plain holder for one language choice as GetLanguages builds it: its name, its resource column
' index and its icon.
Imports System.Xml.Serialization
Imports System.Drawing

Public Class LanguagesItemClass

    Public Property Name As String
    Public Property Idx As Integer
    Public Property Icon As Bitmap

End Class
