''' <summary>
''' Deletes the files whose names start with "tmp-" from one directory and logs each outcome through
''' Log.Write. DeleteTmpFiles lists the matching files and hands each one to DeleteFileWithRetries,
''' which retries a delete that fails with IOException. Errors for a single file are caught inside
''' the loop, so one bad file does not stop the rest.
''' </summary>
Public Class FileCleaner
    Public Sub DeleteTmpFiles(directoryPath As String)
        Try
            ' Проверяем, существует ли директория
            If Not IO.Directory.Exists(directoryPath) Then
                Log.Write("Директория не найдена: " & directoryPath)
                ' A missing directory is logged and treated as nothing to do, and the caller gets
                ' no exception.
                Exit Sub
            End If

            ' Получаем список файлов, начинающихся с "tmp-"
            Dim tmpFiles As String() = IO.Directory.GetFiles(directoryPath, "tmp-*")

            ' Удаляем каждый подходящий файл
            For Each file As String In tmpFiles
                Try
                    ' Пытаемся удалить файл с несколькими попытками
                    DeleteFileWithRetries(file)
                    Log.Write("Файл успешно удалён: " & file)
                Catch ex As IO.IOException
                    ' Reaching this point means all five attempts failed.
                    Log.Write("Файл недоступен для удаления: " & file & " (IOException: " & ex.Message & ")")
                Catch ex As UnauthorizedAccessException
                    Log.Write("Нет прав на удаление файла: " & file & " (UnauthorizedAccessException: " & ex.Message & ")")
                Catch ex As Exception
                    Log.Write("Ошибка при удалении файла: " & file & " (" & ex.Message & ")")
                End Try
            Next
        Catch ex As Exception
            ' Catches failures in listing the files, such as an invalid path.
            Log.Write("Сбой при обработке директории: " & ex.Message)
        End Try
    End Sub

    ' Метод для повторного удаления с задержкой
    Private Sub DeleteFileWithRetries(filePath As String)
        Const maxAttempts As Integer = 5
        Dim attempt As Integer = 1
        ' There are at most five tries with a one-second pause between them, so the last
        ' IOException comes after about four seconds of waiting.
        While attempt <= maxAttempts
            ' Only IOException is retried, so UnauthorizedAccessException leaves on the first
            ' attempt.
            Try
                ' Пытаемся удалить файл
                If IO.File.Exists(filePath) Then
                    ' A file that vanished after the listing counts as deleted.
                    IO.File.Delete(filePath)
                End If
                Exit Sub
            Catch ex As IO.IOException
                If attempt >= maxAttempts Then Throw
                System.Threading.Thread.Sleep(1000)
            End Try
            attempt += 1
        End While
    End Sub
End Class
