''' <summary>
''' Groups twenty-two Boolean flags in one value type; each is False until set.
''' </summary>
Friend Structure ViewOptions
    Public Option01, Option02, Option03, Option04, Option05, Option06, Option07, Option08, Option09, Option10, Option11, Option12, Option13, Option14, Option15, Option16, Option17, Option18, Option19, Option20, Option21, Option22 As Boolean
End Structure
