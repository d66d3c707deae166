' Shows the unsubscribed email addresses and their dates in a Telerik grid. On load the form
' scales its size, sets its title and theme, adds two columns, then binds the grid to the
' settings' Unsubscribed list. A formatting handler puts a red flag icon beside each date.
Imports common

Public Class frmUnsubscribed

    Private Sub frmUnsubscribed_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Dim q = _Other.GetScalingFactor(Me)
            ' Both sides are multiplied by the same factor, so a factor of 1.5 turns 400x300 into
            ' 600x450; on any error the designed size stays.
            Me.Size = New Size(CInt(Me.Size.Width * q), CInt(Me.Size.Height * q))
        Catch ex As Exception
        End Try

        Me.Text = Translations.GetText("Unsubscribes", -1)

        Me.LW1.ThemeName = "FluentMy"

        ' Runs before the DataSource is set, so the columns bound to Email and DateTime1 exist
        ' when rows arrive.
        PrepareLW1()

        LW1.DataSource = _Settings.Settings1.Unsubscribed
    End Sub

    Private Sub PrepareLW1()
        _Other.GridViewPrepare(LW1, True)

        Try

            Dim colEmail = New Telerik.WinControls.UI.GridViewTextBoxColumn("Email", "Email")
            Me.LW1.Columns.Add(colEmail)


            Dim colDate = New Telerik.WinControls.UI.GridViewTextBoxColumn(Translations.GetText("Date", -1), "DateTime1")
            colDate.TextAlignment = ContentAlignment.MiddleLeft
            colDate.TextImageRelation = TextImageRelation.ImageBeforeText
            Me.LW1.Columns.Add(colDate)
        Catch
        End Try
    End Sub

    Private Sub LW1_CellFormatting(sender As Object, e As Telerik.WinControls.UI.CellFormattingEventArgs) Handles LW1.CellFormatting
        If e.CellElement.IsElementVisible Then
            ' Index 1 is the date column, the second one added in PrepareLW1.
            If e.CellElement.ColumnIndex = 1 Then
                e.CellElement.Image = My.Resources.Resources.flag_red_16
                e.CellElement.ImageAlignment = ContentAlignment.MiddleLeft
                e.CellElement.TextImageRelation = TextImageRelation.ImageBeforeText
            End If

        End If
    End Sub

End Class
