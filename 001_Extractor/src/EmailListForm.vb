''' <summary>
''' Declares EmailListForm, which has no fields, methods or handlers of its own here.
''' </summary>
Public Class EmailListForm
End Class
