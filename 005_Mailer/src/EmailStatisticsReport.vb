' Wraps the bytes from a finished asynchronous download in a memory stream.
Imports System.Net

Partial Public Class EmailStatisticsReport

    Private Sub MyWebClient1_DownloadDataCompleted(sender As Object, e As DownloadDataCompletedEventArgs) Handles MyWebClient1.DownloadDataCompleted
        Try
            ' Reading Result throws if the download failed or was cancelled, and the Catch absorbs
            ' that.
            Dim bytes As Byte() = e.Result

            Dim RadControl1_ImageStream As New IO.MemoryStream(bytes)

        Catch ex As Exception

        End Try


    End Sub

End Class
