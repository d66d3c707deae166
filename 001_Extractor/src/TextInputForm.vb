''' <summary>
''' The designer partial declares every control; this part adds no members.
''' </summary>
Public Class TextInputForm
End Class
