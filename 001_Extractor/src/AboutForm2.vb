''' <summary>
''' Declares AboutForm2, which has no fields, methods or handlers of its own here.
''' </summary>
Public Class AboutForm2
End Class
