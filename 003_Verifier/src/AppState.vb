''' <summary>
''' These fields are shared across the whole process. Fields declared without New stay Nothing until
''' something assigns them.
''' </summary>
Friend Module AppState
    Friend HighlightColor As Color
    Public Log As common.MainLog
    Public ValidatorData As common.ValidatorDataClass
    Public ValidatorData_Previous As common.ValidatorDataClass
    Public IsRunning As Boolean
    Public frmWaitInstance As FrmProcessing
    Friend CurrentTracker As ProgressTracker
    Friend VerifierThreads As List(Of Verifier.VerifierThreadsClass)
End Module
