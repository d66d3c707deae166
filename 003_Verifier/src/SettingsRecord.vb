''' <summary>
''' Holds a key, a value, a default value and an enabled flag in private fields.
''' </summary>
Friend Class SettingsRecord
    Private _key As String
    Private _value As String
    Private _defaultValue As String
    Private _isEnabled As Boolean
End Class
