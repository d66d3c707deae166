''' <summary>
''' Keeps an OptionKind value and a key string in private fields.
''' </summary>
Public Class ApiKeyForm
    Private _optionKind As OptionKind
    Private _keyText As String
End Class
