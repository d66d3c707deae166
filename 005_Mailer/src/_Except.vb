' Both handlers write exception details to Log as one joined line. One takes thread-exception
' event arguments and the other takes unhandled-exception event arguments. Neither handler
' rethrows.
Imports System.Threading

Module _Except

    Public Sub MyThreadExceptionHandler(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)

        ' Message, source, failing method name and stack trace are joined with " - " into a single
        ' log entry.
        Log.Write("MyThreadExceptionHandler: " & e.Exception.Message & " - " & e.Exception.Source & " - " & e.Exception.TargetSite.Name & " - " & e.Exception.StackTrace)

    End Sub

    Public Sub MyUnhandledExceptionHandler(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)
        Try

            ' TryCast yields Nothing instead of throwing when the object is not an Exception, so
            ' such objects are skipped without any log entry.
            Dim thrown As Exception = TryCast(e.ExceptionObject, System.Exception)

            If thrown IsNot Nothing Then
                If thrown.InnerException Is Nothing Then
                    Dim logLine As String = "MyUnhandledExceptionHandler: " & thrown.Message & " - " & thrown.Source & " - " & thrown.TargetSite.Name & " - " & thrown.StackTrace
                    Log.Write(logLine)
                Else
                    Dim innerLogLine As String = "MyUnhandledExceptionHandlerInnerException: " & thrown.InnerException.Message & " - " & thrown.InnerException.Source & " - " & thrown.InnerException.TargetSite.Name & " - " & thrown.InnerException.StackTrace
                    Log.Write(innerLogLine)
                End If
            End If

        Catch ex As Exception

            ' Any exception raised while building or writing the entry lands here. The second
            ' entry names the event-args type, not the exception's.
            Log.Write("MyUnhandledExceptionHandler: Fail.")
            Log.Write("MyUnhandledExceptionHandler: Failed To cast, " & e.GetType.ToString)
        End Try
    End Sub


End Module
