''' <summary>
''' Form keeping a loaded flag, False at start, and a category field declared without a type.
''' </summary>
Public Class ProfileSettingsForm

    Dim loaded As Boolean = False
    Dim category_object

End Class
