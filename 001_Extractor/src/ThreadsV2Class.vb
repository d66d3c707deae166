' Holds a thread-safe map from a string key to a thread's queue guid, URL and start time.
Imports System.Collections.Concurrent

Public Class ThreadsV2Class

	Private _threads As ConcurrentDictionary(Of String, ThreadInfoClass)

	Public Class ThreadInfoClass

		Property QueueGuid As String
		Property URL As String
		Property StartTime As Date

	End Class

End Class
