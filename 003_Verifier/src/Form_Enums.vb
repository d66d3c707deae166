''' <summary>
''' Enumerations used across the verifier: how thoroughly to check, the outcome recorded for each
''' address, activation results and startup loading stages.
''' </summary>
Public Enum VerifierMode
    FastMode = 0
    Full_DirectConnection = 1
    Full_WithScripts = 2
End Enum
Public Enum VerifierEnum
    NotChecked
    Valid
    Invalid
    Temp
    NotSure
End Enum

Friend Enum ActivationResultEnum
    InvalidUserNamePassword = 0
    OK = 1
    OtherError = 2
End Enum

Friend Enum LoadingStatusEnum
    Starting = 0
    Activation = 1
    LoadLicenses = 2
    LoadingForm = 3
End Enum
