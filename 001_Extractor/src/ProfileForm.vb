''' <summary>
''' Declares ProfileForm, which has no fields, methods or handlers of its own here.
''' </summary>
Public Class ProfileForm
End Class
