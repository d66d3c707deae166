Imports Telerik.WinControls.UI

''' <summary>
''' Keeps one radio button of a group checked at a time, though the buttons lie in different panels.
''' </summary>
Friend Class RadioGroupState

    Private radioButtons As List(Of RadRadioButton)
    ''' <summary>
    ''' Both start unset: radioButtons is Nothing and isChanging is False.
    ''' </summary>
    Private isChanging As Boolean

    Friend Sub New(ParamArray Buttons() As RadRadioButton)
        radioButtons = Buttons.ToList()
        For Each b In radioButtons
            AddHandler b.ToggleStateChanged, AddressOf Button_ToggleStateChanged
        Next
    End Sub

    Private Sub Button_ToggleStateChanged(sender As Object, args As StateChangedEventArgs)
        If isChanging OrElse Not CType(sender, RadRadioButton).IsChecked Then Exit Sub
        isChanging = True
        For Each b In radioButtons
            If b IsNot sender Then b.IsChecked = False
        Next
        isChanging = False
    End Sub

End Class
