' Declares the NameInputDialog class, which keeps a confirmation flag and the entered name in
' private fields.
Imports System.Windows.Forms
Imports Telerik.WinControls.UI
Imports common

Public Class NameInputDialog
    Private _confirmed As Boolean
    Private _enteredName As String

End Class
