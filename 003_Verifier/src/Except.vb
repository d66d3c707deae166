''' <summary>
''' Two handlers turn an exception into one text line written through Log.Write: one takes
''' thread-exception event args, the other takes unhandled-exception event args whose payload is
''' only an Object. Each line joins the message, source, failing method name and stack trace with "
''' - ", and is prefixed with the handler's name so the two can be told apart in the log.
''' </summary>
Module Except

    Public Sub MyThreadExceptionHandler(ByVal sender As System.Object, ByVal e As System.Threading.ThreadExceptionEventArgs)

        Log.Write("MyThreadExceptionHandler: " & e.Exception.Message & " - " & e.Exception.Source & " - " & e.Exception.TargetSite.Name & " - " & e.Exception.StackTrace)

    End Sub

    Public Sub MyUnhandledExceptionHandler(ByVal sender As System.Object, ByVal e As System.UnhandledExceptionEventArgs)
        Try
            ' ExceptionObject is typed as Object, so TryCast yields Nothing for a non-Exception
            ' payload, and then nothing is logged at all.
            Dim CurrentException As System.Exception = TryCast(e.ExceptionObject, System.Exception)
            If CurrentException IsNot Nothing Then
                ' When an inner exception exists, only its details are logged and the outer
                ' exception's details are dropped.
                If CurrentException.InnerException Is Nothing Then
                    Dim strExp = "MyUnhandledExceptionHandler: " & CurrentException.Message & " - " & CurrentException.Source & " - " & CurrentException.TargetSite.Name & " - " & CurrentException.StackTrace
                    Log.Write(strExp)
                Else
                    Dim strExp = "MyUnhandledExceptionHandlerInnerException: " & CurrentException.InnerException.Message & " - " & CurrentException.InnerException.Source & " - " & CurrentException.InnerException.TargetSite.Name & " - " & CurrentException.InnerException.StackTrace
                    Log.Write(strExp)
                End If
            End If
        Catch exp As System.Exception
            ' If reading any property while building the line throws, these two fallback lines are
            ' logged instead, the second naming the event-args type.
            Log.Write("MyUnhandledExceptionHandler: " & "Fail.")
            Log.Write("MyUnhandledExceptionHandler: " & "Failed To cast, " & e.GetType.ToString)
        End Try

    End Sub

End Module
