''' <summary>
''' The designer partial holds the labels, the stop button and tmrUpdate.
''' </summary>
Public Class FileSearchForm
End Class
