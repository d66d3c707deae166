' Declares the GridForm class, which keeps the selected text, index and tag in private fields.
Imports System.Runtime.CompilerServices

Public Class GridForm


    Private _selectedText As String
    Private _selectedIndex As Integer
    Private _selectedTag As String

End Class
