''' <summary>
''' How many checks are using one verification script at the moment.
''' </summary>
Friend Class ScriptProcessingIDsClass
    Public Property ID As String
    Public Property NumThreads As Integer
End Class
