''' <summary>
''' The type of MainModule.CurrentTracker; no code reads or sets its members.
''' </summary>
Friend Class ProgressTracker
End Class
