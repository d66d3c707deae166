''' <summary>
''' Declares a public class whose body defines no fields or methods here.
''' </summary>
Public Class UrlImportForm

End Class
