Partial Class InputDialog
End Class
