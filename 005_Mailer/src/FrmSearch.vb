''' <summary>
''' Collects search text and hands it to the main form's list search, either restricted to the
''' "Email" field or, when the all-fields box is checked, with Nothing as the field argument.
''' </summary>
Public Class FrmSearch

    Private Sub FrmSearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Any scaling failure is swallowed and the designer size stays.
            Me.Size = New Size(_Other.GetScalingFactor(Me) * Me.Size.Width, _Other.GetScalingFactor(Me) * Me.Size.Height)
        Catch ex As Exception
        End Try
        btnCancel.Text = common.Translations.GetText("Cancel")
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        GoSearch()
    End Sub

    Private Sub GoSearch()
        ' Empty text returns early, so no search call is made.
        If txtSearch.Text = "" Then Return
        If chkSearchAllFields.Checked = False Then
            _MainModule.frmMainInstance.SearchInLWList(txtSearch.Text, "Email")
        Else
            _MainModule.frmMainInstance.SearchInLWList(txtSearch.Text, Nothing)
        End If
        Return
    End Sub

    Private Sub FrmSearch_Initialized(sender As Object, e As EventArgs) Handles Me.Initialized
        _MainModule.ApplyTheme(Me)
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
End Class
