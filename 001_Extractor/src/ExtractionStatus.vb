''' <summary>
''' Lists the extraction states as integers from zero to six: idle, running and paused, then
''' stopped, completed, failed and cancelled.
''' </summary>
Public Enum ExtractionStatus As Integer
    Idle = 0
    Running = 1
    Paused = 2
    Stopped = 3
    Completed = 4
    Failed = 5
    Cancelled = 6
End Enum
