' Placeholder declarations so that the Verifier compiles; the verification engine's helper replaces their bodies.
Partial Public Class FrmMain

    Friend StopButtonPressed As Boolean

    Private Sub PrepareValidator1(ByVal Validator1 As KellermanSoftware.NetEmailValidation.EmailValidation)
    End Sub

    Private Sub EndVerify()
    End Sub

    Private Function ReplaceKellermanTexts(ByVal s As String) As String
        Return s
    End Function

End Class

Partial Module MainModule

    Friend Function CheckPort25(ByVal Port As String) As Boolean
        Return False
    End Function

End Module
