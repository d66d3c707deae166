' Defines the numbered steps 0 to 8 and the fields shared by the rest of this partial class: the
' current and previous step, a list of column strings and a busy flag.
Partial Public Class ImportWizardForm
    Private Enum ImportStep As Integer
        Welcome = 0
        ImportFromFile = 1
        ImportFromUrl = 2
        ImportFromClipboard = 3
        ImportFromTxt = 4
        ImportFromExcel = 5
        ImportFromZalveNo = 6
        Linking = 7
        Status = 8
    End Enum

    Dim currentStep As ImportStep

    Dim previousStep As ImportStep

    Dim columns As List(Of String)

    Dim isBusy As Boolean
End Class
