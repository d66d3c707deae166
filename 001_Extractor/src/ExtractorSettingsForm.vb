Partial Public Class ExtractorSettingsForm
    ''' <summary>
    ''' Like the other Boolean fields here, this starts as False by Visual Basic default until some
    ''' code sets it.
    ''' </summary>
    Private SettingsChanged As Boolean
    Private ProjectFilePath As String
    Private ProcessProxies As Boolean
    Private InErrorShowed As Boolean
    ''' <summary>
    ''' Declared without New, so the list is Nothing until assigned.
    ''' </summary>
    Private PreprocList As List(Of _Extractor_.ExtractorSettingsClass.PreProcessingClass)
    Private Uploadingstate As Boolean
    Private AutoSaveState As Boolean

    Private Class SettingsState
        Private Enabled As Boolean
        Private Value As Integer
    End Class

End Class
