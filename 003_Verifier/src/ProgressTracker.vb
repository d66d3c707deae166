''' <summary>
''' The type of AppState.CurrentTracker; no code reads or sets its members.
''' </summary>
Friend Class ProgressTracker
End Class
