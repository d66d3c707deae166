Imports Telerik.WinControls.UI

Friend Class RadioGroupState

    Private radioButtons As List(Of RadRadioButton)
    ''' <summary>
    ''' Both start unset: radioButtons is Nothing and isChanging is False.
    ''' </summary>
    Private isChanging As Boolean

End Class
