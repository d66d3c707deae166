Partial Class WaitingDialog
End Class
