Partial Public Class FrmMain

    ''' <summary>
    ''' The contacts page's and the settings page's "Manage bounce-backs" buttons open the bounce
    ''' profiles and processing window; the contacts then show what a run changed.
    ''' </summary>
    Private Sub btnProcessBounces_Click(sender As Object, e As EventArgs) Handles btnProcessBounces.Click, btnProcessBounces2.Click
        Using f As New frmProcessBounces
            f.ShowDialog(Me)
        End Using
        LoadShowList(CurrentEmailListID)
    End Sub

    ''' <summary>
    ''' The reports page's button opens the same window; the reports then show the bounce counts of
    ''' the run.
    ''' </summary>
    Private Sub btnProcessBouncesReport_Click(sender As Object, e As EventArgs) Handles btnProcessBouncesReport.Click
        Using f As New frmProcessBounces
            f.ShowDialog(Me)
        End Using
        RefreshReports()
    End Sub

End Class
