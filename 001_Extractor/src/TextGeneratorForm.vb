''' <summary>
''' Declares TextGeneratorForm with no fields or methods of its own.
''' </summary>
Public Class TextGeneratorForm
End Class
