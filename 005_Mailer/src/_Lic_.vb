''' <summary>
''' The names under which the licences that the vendor's server reports are shown.
''' </summary>
Module _Lic_
    Friend Function GetLicenseName(Type As common.AccountReplyClass.LicenseTypeEnum) As String
        Return common.Translations.GetText(Type.ToString())
    End Function
End Module
