Imports System.IO

''' <summary>
''' The program's log: each line is appended, with its time, to a file under GetAppDataPath().
''' </summary>
Public Class MainLog
    Private ReadOnly FileName As String
    Private ReadOnly WriteLock As New Object

    Public Sub New(Optional LogName As String = "log.txt")
        FileName = GetAppDataPath() & "\" & LogName
    End Sub

    Public Sub Write(Text As String)
        Try
            SyncLock WriteLock
                Directory.CreateDirectory(GetAppDataPath())
                File.AppendAllText(FileName, Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & Text & vbCrLf)
            End SyncLock
        Catch
        End Try
    End Sub

    Public Sub Write(ex As Exception)
        Write(ex.ToString)
    End Sub
End Class
