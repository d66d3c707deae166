Public Class CountryFilterForm
    ''' <summary>
    ''' Callers read this after the dialog closes; it starts as False.
    ''' </summary>
    Public SelectionConfirmed As Boolean
End Class
