' Keeps private form state: a Boolean flag, a selected OptionKind and two integer values.
Partial Class SocialLinksForm

    Private _flag As Boolean
    Private _selectedKind As OptionKind
    Private _firstValue As Integer
    Private _secondValue As Integer

End Class
