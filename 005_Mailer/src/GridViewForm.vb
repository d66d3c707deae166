''' <summary>
''' Form holding a current text, its index, and a caption text.
''' </summary>
Public Class GridViewForm

    Dim currentText As String
    Dim currentIndex As Integer
    Dim captionText As String

End Class
