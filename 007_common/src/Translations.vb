' Loads UI strings from one pipe-delimited resource table. Its first row names the languages, and
' each later row holds a key followed by one text per language column. GetLanguages turns the
' header into picker entries. LoadLanguage chooses a column from an explicit index, the saved
' settings-lang.xml or the UI culture, then fills the shared Texts dictionary. GetText looks keys
' up case-insensitively. Texts and Log are module-level state, and only GetLanguages assigns Log.
Imports System.IO
Imports System.Threading
Imports System.Web
Imports System.Text.ASCIIEncoding
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
''' <summary>
''' Stores the chosen language column. LoadLanguage treats a LastIdx below 1 as no saved choice.
''' </summary>
<DataContract([Namespace]:="Z")>
<Reflection.Obfuscation(Feature:="renaming", Exclude:=True)>
Public Class TranslateSettingsClass
    <DataMember()>
    Public Property LastIdx As Integer

End Class

Public Module Translations

    ''' <summary>
    ''' Maps each lowercased key to its text in the loaded column. LoadLanguage replaces it, and so
    ''' does GetText when it is given an index.
    ''' </summary>
    Private Texts As New Dictionary(Of String, String)
    Private Log As common.MainLog
    Public LoadedLanguageIcon As System.Drawing.Bitmap = Nothing
    Public LoadedLanguageIdx As Integer

    '0 ''''''''''''''''''''''''''''''''''''When increment supported langauges please add icon here
    Private Function GetIcon(Idx As Integer)
        Dim res As System.Drawing.Bitmap = Nothing

        ' Index 0 is the key column, so it returns Nothing, as does any index outside 1 to 7.
        ' These cases must follow the column order of the resource header.
        Select Case Idx
            Case 1
                res = My.Resources.en
            Case 2
                res = My.Resources.ru
            Case 3
                res = My.Resources.it
            Case 4
                res = My.Resources.de
            Case 5
                res = My.Resources.fr
            Case 6
                res = My.Resources.es
            Case 7
                res = My.Resources.cn
        End Select

        Return res
    End Function

    Public Function GetLanguages(Log1 As common.MainLog) As List(Of LanguagesItemClass)
        Dim res As New List(Of LanguagesItemClass)
        Dim LangLine As String
        Dim Idx As Integer
        ' Log is taken only on the first call and is then shared by every routine in the module.
        If Log Is Nothing Then Log = Log1

        Try
            ' Only the header row is read. Its first cell, the key column heading, is skipped
            ' below while Idx still counts it. For a header such as "Name|A|B", A gets Idx 1 and B
            ' gets Idx 2.
            LangLine = Split(My.Resources.Lang, vbCrLf)(0)

            Idx = 0
            For Each foo In LangLine.Split("|").ToList
                If foo.ToLower <> "name" Then
                    res.Add(New LanguagesItemClass With {.Name = foo, .Idx = Idx, .Icon = GetIcon(Idx)})
                End If
                Idx += 1
            Next
        Catch ex As Exception
            Log.Write(ex)
        End Try

        Return res
    End Function

    Public Sub SaveTransSettings(Idx As Integer)
        Dim a1 As New TranslateSettingsClass
        a1.LastIdx = Idx

        Try
            ' The delete has its own Try, so a failed delete is logged and the write below is
            ' still attempted.
            If System.IO.File.Exists(GetAppDataPath() & "\settings-lang.xml") Then System.IO.File.Delete(GetAppDataPath() & "\settings-lang.xml")
        Catch ex As Exception
            Log.Write(ex)
        End Try

        Try

            System.IO.File.WriteAllText(GetAppDataPath() & "\settings-lang.xml", UniversalGetXMLFromObject(a1, Log))
        Catch ex As Exception
            Log.Write(ex)
        End Try
    End Sub

    Public Sub LoadLanguage(Optional Idx As Integer = -1)
        Try
            Dim i As Integer
            Dim dt As String()

            ' A value of -1 means no explicit choice. The saved index is used, or, when none is
            ' usable, one is derived from the UI culture and saved.
            If Idx = -1 Then
                Dim IsCreate As Boolean = False
                Dim qa As New TranslateSettingsClass
                Try
                    If System.IO.File.Exists(GetAppDataPath() & "\settings-lang.xml") Then
                        Call UniversalGetObjectFromXML(File.ReadAllText(GetAppDataPath() & "\settings-lang.xml"), qa, Log)
                    Else
                        IsCreate = True
                    End If
                Catch ex As Exception
                    Log.Write(ex)
                End Try

                ' A missing file, a failed load or a LastIdx below 1 falls back to index 1 unless
                ' the culture matches. For example, a "de" UI culture gives 4, which is saved so
                ' later starts reuse it.
                If IsCreate OrElse qa Is Nothing OrElse qa.LastIdx < 1 Then
                    Idx = 1
                    Try
                        If Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "ru" Then Idx = 2
                        If Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "it" Then Idx = 3
                        If Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "de" Then Idx = 4
                        If Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "fr" Then Idx = 5
                        If Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "es" Then Idx = 6
                        If Thread.CurrentThread.CurrentUICulture.TwoLetterISOLanguageName = "zh" Then Idx = 7
                    Catch : End Try

                    Call SaveTransSettings(Idx)
                Else
                    Idx = qa.LastIdx
                End If
            End If

            Texts = New Dictionary(Of String, String)
            i = 0
            For Each a As String In Split(My.Resources.Lang, vbCrLf)
                ' Row 0 is the language-name header, so it is skipped here.
                If i = 0 Then 'lang name
                Else
                    ' Rows without a pipe, such as blank lines, are ignored. A duplicate key shows
                    ' a message box and keeps the first text.
                    If a.Contains("|") Then
                        dt = a.Split("|")
                        If Texts.ContainsKey(dt(0).ToLower) Then
                            MsgBox("LoadLanguage: This Key already exists: " & dt(0))
                        Else
                            Try
                                ' A row with fewer cells than Idx + 1 makes the indexing throw.
                                ' The catch then stores column 1, so a missing translation shows
                                ' the first language's text.
                                Texts.Add(dt(0).ToLower, dt(Idx))
                            Catch ex As Exception
                                If Texts.ContainsKey(dt(0).ToLower) = False Then Texts.Add(dt(0).ToLower, dt(1))
                            End Try
                        End If
                    End If
                End If
                i += 1
            Next

            ' The icon and index are published only after the table is built. An explicit Idx of 0
            ' loads the key column but leaves the earlier icon and index in place.
            If Idx >= 1 Then
                LoadedLanguageIcon = GetIcon(Idx)
                LoadedLanguageIdx = Idx
            End If
        Catch ex As Exception
            If Log IsNot Nothing Then
                Log.Write(ex)
            End If
        End Try
    End Sub

    Public Function GetText(ItemName As String, Optional LanguageIdx As Integer = -1) As String
        Try
            Dim res As String

            ' An explicit index rebuilds Texts for that column, which changes the language for all
            ' later calls too. Unlike LoadLanguage, rows too short for the index are skipped
            ' rather than falling back, and duplicate keys are only logged.
            If LanguageIdx <> -1 Then
                If Texts IsNot Nothing Then Texts = Nothing

                Texts = New Dictionary(Of String, String)
                Dim i As Integer
                Dim dt As String()
                i = 0
                For Each a As String In Split(My.Resources.Lang, vbCrLf)
                    If i = 0 Then  'please do not change names/idx order in ResX file

                    Else
                        If a.Contains("|") Then
                            dt = a.Split("|")
                            If Texts.ContainsKey(dt(0).ToLower) Then
                                Log.Write("GetText_TextLoad: This Key already exists: " & dt(0))
                            Else
                                If LanguageIdx < dt.Length Then Texts.Add(dt(0).ToLower, dt(LanguageIdx))
                            End If
                        End If
                    End If
                    i += 1
                Next
            End If

            res = ""
            ' Item throws for an unknown key, and the catch then returns ItemName, so an
            ' untranslated key shows as itself.
            res = Texts.Item(ItemName.ToLower)
            ' The match ignores case, so "<BR>" also becomes a CRLF.
            If res <> "" AndAlso res.ToLower.Contains("<br>") Then res = Replace(res, "<br>", vbCrLf, , , CompareMethod.Text) 'for line breaks
            Return res
        Catch ex As Exception
            If Log IsNot Nothing Then
                Log.Write("Translations - GetText Error " & ItemName)
                Log.Write(ex)
            End If
            Return ItemName
        End Try
    End Function
End Module
