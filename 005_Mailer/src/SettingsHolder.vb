''' <summary>
''' The module exposes one Friend settings field that any code in the assembly can reach without
''' qualifying it.
''' </summary>
Module SettingsHolder
    Friend _settings As _Mailer_.SettingsClass
End Module
