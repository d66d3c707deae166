''' <summary>
''' Keeps the application's shared run state as module-level fields, so every form and class reads
''' and writes the same flags, counters, lists and settings objects without passing them around.
''' Friend fields are visible only inside this assembly, and Public ones are also visible outside
''' it.
''' </summary>
Module AppState
    Friend Session As OptionKind
    Friend _isLoggedIn As Boolean
    Friend _lastRequestTime As DateTime
    Friend _lastSaveTime As DateTime
    Friend _isRunning As Boolean
    Friend _pageCount As Integer
    Friend _currentUrl As String
    Friend _isPaused As Boolean
    Friend _queueItems As List(Of ProjectClass.QueueClass)
    Friend _contacts As List(Of ProjectClass.ContactClass)
    Friend _processedCount As Integer
    Friend _projectStats As ProjectClass.ProjectStatsClass
    Friend _proxyPool As Priority
    Friend _scheduler As ExtractionStatus
    Friend _startTime As DateTime
    Public _mainOptions As WaitingForm
    Public _blockDomainQueue As BlockDomainQueueClass
    ''' <summary>
    ''' Both limits share one declaration and start at zero until something assigns them.
    ''' </summary>
    Public _maxDepth, _maxUrls As Integer
    Public _maxThreads As Integer
    Public _primaryAccount, _secondaryAccount As ViewOptions
    Friend _isDebug As Boolean
    Friend _retryCount As Integer
    Friend _statusColor As Color
    Public _mainLog As common.MainLog
    Public _settings As ExtractorSettingsClass
    Public _project As ProjectClass
    Public _isStopRequested As Boolean
    Public _threads As ThreadsV2Class
    Public _accountManager As CefConfig
    Friend _isBusy As Boolean
    ''' <summary>
    ''' Starts True, unlike the other flags, so a fresh session counts as having nothing unsaved.
    ''' </summary>
    Friend _isSaved As Boolean = True
    Friend _errorCount As Integer
    Friend _lastError As String
End Module
