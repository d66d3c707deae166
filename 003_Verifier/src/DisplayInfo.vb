''' <summary>
''' Holds a caption string and a text string in private fields, with nothing here that reads or sets
''' them.
''' </summary>
Friend Class DisplayInfo
    Private _caption As String
    Private _text As String
End Class
