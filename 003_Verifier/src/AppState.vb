''' <summary>
''' These fields are shared across the whole process. Fields declared without New stay Nothing until
''' something assigns them.
''' </summary>
Friend Module AppState
    Friend HighlightColor As Color
    Public ActiveLog As common.MainLog
    Public PrimaryValidator As Verifier.ValidatorDataClass
    Public SecondaryValidator As Verifier.ValidatorDataClass
    Public IsRunning As Boolean
    Public CurrentJob As WaitingDialog
    Friend CurrentTracker As ProgressTracker
    Friend VerifierThreads As List(Of Verifier.VerifierThreadsClass)
End Module
