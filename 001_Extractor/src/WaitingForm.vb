Imports System.Windows.Forms

Public Class WaitingForm

    ''' <summary>
    ''' Public field starting False; any code holding the form can change it.
    ''' </summary>
    Public _isBusy As Boolean = False

End Class
