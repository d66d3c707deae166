''' <summary>
''' All controls are in the designer partial; this part adds no members.
''' </summary>
Public Class RichTextForm
End Class
