''' <summary>
''' Controls and layout live in the designer partial; this part declares nothing.
''' </summary>
Public Class ProxySettingsForm2
End Class
