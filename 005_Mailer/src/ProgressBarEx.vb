''' <summary>
''' A progress bar drawn in its own ForeColor over its BackColor, so that the spam score shows its colour.
''' </summary>
Public Class ProgressBarEx
    Inherits ProgressBar

    Public Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer, True)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        e.Graphics.Clear(BackColor)
        If Maximum > Minimum Then
            Dim w As Integer = CInt((Width - 2) * (Value - Minimum) / (Maximum - Minimum))
            Using b As New SolidBrush(ForeColor)
                e.Graphics.FillRectangle(b, 1, 1, w, Height - 2)
            End Using
        End If
    End Sub
End Class
