''' <summary>
''' All controls are declared in the designer partial; none are handled here.
''' </summary>
Public Class ContinueOrTerminateForm

End Class
