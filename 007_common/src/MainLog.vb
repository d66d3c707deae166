Imports System.IO

''' <summary>
''' The program's log: each line is appended, with its time, to a file under GetAppDataPath().
''' </summary>
Public Class MainLog
    Private ReadOnly FileName As String
    Private ReadOnly Lock1 As New Object

    Public Sub New(Optional LogName As String = "log.txt")
        FileName = GetAppDataPath() & "\" & LogName
    End Sub

    Public Sub Write(Text As String)
        Try
            SyncLock Lock1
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

''' <summary>
''' A StringWriter that declares UTF-8, so the XML writers built on it write encoding="utf-8".
''' </summary>
Public Class Utf8StringWriter
    Inherits StringWriter

    Public Overrides ReadOnly Property Encoding As Text.Encoding
        Get
            Return Text.Encoding.UTF8
        End Get
    End Property
End Class

''' <summary>
''' A search engine's results, as the vendor's server returns them.
''' </summary>
<Runtime.Serialization.DataContract([Namespace]:="Z")>
Public Class SEScrapeClass

    <Runtime.Serialization.DataContract([Namespace]:="Z")>
    Public Class SEResultClass
    End Class
End Class

Friend Class WinApi
    <Runtime.InteropServices.DllImport("user32.dll", SetLastError:=True, CharSet:=Runtime.InteropServices.CharSet.Auto)>
    Friend Shared Function GetWindowTextLength(hWnd As IntPtr) As Integer
    End Function

    <Runtime.InteropServices.DllImport("user32.dll", SetLastError:=True, CharSet:=Runtime.InteropServices.CharSet.Auto)>
    Friend Shared Function GetWindowText(hWnd As IntPtr, lpString As Text.StringBuilder, nMaxCount As Integer) As Integer
    End Function
End Class
