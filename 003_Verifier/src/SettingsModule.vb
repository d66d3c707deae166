''' <summary>
''' Module member: one shared instance, visible project-wide without module qualification.
''' </summary>
Friend Module SettingsModule
    Friend _settings As Verifier.SettingsClass
End Module
