' A waiting dialog that takes the theme when initialized, shows the translated wait text as both
' caption and label, and starts the waiting bar; DebugData adds a progress percentage to that
' label.
Imports common

Public Class FrmProcessing

    Private Sub FrmProcessing_Initialized(sender As Object, e As EventArgs) Handles Me.Initialized
        MainModule.ApplyTheme(Me)
    End Sub

    Private Sub FrmProcessing_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = common.Translations.GetText("WaitProcessing", -1)
        Me.RadLabel1.Text = common.Translations.GetText("WaitProcessing", -1)

        Try
            Me.Size = New Size(Me.Size.Width * _Other.GetScalingFactor(Me), Me.Size.Height * _Other.GetScalingFactor(Me))
        Catch ex As Exception
        End Try

        Me.RadWaitingBar1.StartWaiting()
    End Sub

    ''' <summary>
    ''' Shows how far the work has got, in percent.
    ''' </summary>
    Friend Sub DebugData(ByVal Percentage As Integer)
        ' With Percentage 40 the label reads the wait text, a space, then 40%.
        Me.RadLabel1.Text = common.Translations.GetText("WaitProcessing", -1) & " " & Percentage & "%"
    End Sub
End Class
