''' <summary>
''' Keeps a list of Telerik radio buttons together with a busy flag.
''' </summary>
Friend Class RadioGroupHolder
    Private radioButtons As List(Of Telerik.WinControls.UI.RadRadioButton)
    Private isBusy As Boolean
End Class
