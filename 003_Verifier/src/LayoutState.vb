''' <summary>
''' Fields start as None, 0 and 0 until assigned.
''' </summary>
Friend Class LayoutState
    Private _mode As ProcessingMode
    Private _index As Integer
    Private _count As Integer
End Class
