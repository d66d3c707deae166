' Lists strings and opens a double-clicked one through Process.Start; the theme is applied at
' initialization, and loading scales the form's size and translates its texts.
Imports common
Imports Telerik.WinControls.UI

Public Class FrmCheckLinks
    Private Sub LWLinks_ItemMouseDoubleClick(sender As Object, e As ListViewItemEventArgs) Handles LWLinks.ItemMouseDoubleClick
        Try
            If e.Item IsNot Nothing Then
                ' The bound item must be a String; a failed cast or a failed start is ignored by
                ' the empty Catch.
                Process.Start(DirectCast(e.Item.DataBoundItem, String))
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub FrmCheckLinks_Initialized(sender As Object, e As EventArgs) Handles Me.Initialized
        ApplyTheme(Me)
    End Sub

    Private Sub FrmCheckLinks_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Width = Me.Width * GetScalingFactor(Me)
        Me.Height = Me.Height * GetScalingFactor(Me)
        Me.Text = Translations.GetText("CheckLinks", -1)
        RadLabel1.Text = Translations.GetText("CheckLinksTip", -1)
        btnCancel.Text = Translations.GetText("Close", -1)
    End Sub
End Class
