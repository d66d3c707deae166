' Themed rename dialog that resizes itself by a scaling factor on load and then sets its
' translated caption and cancel text.
Imports common

Public Class frmProfileRename

    Private Sub frmProfileRename_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Both dimensions are multiplied by the same factor; if this throws, the form keeps
            ' its designed size.
            Size = New Size(CInt(Size.Width * _Other.GetScalingFactor(Me)), CInt(Size.Height * _Other.GetScalingFactor(Me)))
        Catch ex As Exception

        End Try
        ApplyTheme(Me)
        btnCancel.Text = Translations.GetText("Cancel", -1)
        Me.Text = Translations.GetText("Rename", -1)
    End Sub

End Class
