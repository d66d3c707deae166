''' <summary>
''' Form state made of a confirmed flag and an entered name string.
''' </summary>
Public Class NameInputForm

    Private _confirmed As Boolean
    Private _enteredName As String

End Class
