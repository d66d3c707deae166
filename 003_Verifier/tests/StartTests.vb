Imports Xunit

Public Class StartTests

    ''' <summary>
    ''' A first run writes the default settings; the main window comes up with its set-up and closes
    ''' from File > Quit; the next run reads back what was saved.
    ''' </summary>
    <Fact>
    Public Sub StartOnFirstAndSecondRun()
        Dim SettingsFile As String = GetAppDataPath() & "\settings-verifier.xml"
        If IO.File.Exists(SettingsFile) Then IO.File.Delete(SettingsFile)

        Dim Main = StartMain()
        Assert.True(IO.File.Exists(SettingsFile))
        Assert.Equal(15, Settings1.NumThreads)
        Assert.StartsWith("abuse@,", Settings1.BlackList_Str)
        Assert.NotNull(Log)
        Assert.NotNull(VerifierThreads)
        Assert.Same(Main.menuLW1, Main.LW1.ContextMenuStrip)
        Assert.Equal(6, Main.cmbFilterStatus.Items.Count)

        Main.menuQuit.PerformClick()
        Assert.True(WaitFor(Function() Main.IsDisposed))

        Settings1.NumThreads = 7
        Settings1.Scripts = New List(Of SettingsClass.ScriptClass) From {New SettingsClass.ScriptClass With {.ID = "s1", .URL = "http://127.0.0.1/v.php", .Status = SettingsClass.ScriptStatus.OK}}
        SaveSettings()

        Main = StartMain()
        Try
            Assert.Equal(7, Settings1.NumThreads)
            Assert.Equal("http://127.0.0.1/v.php", Settings1.Scripts.Single().URL)
            Assert.Equal(SettingsClass.ScriptStatus.OK, Settings1.Scripts.Single().Status)
        Finally
            Main.Close()
        End Try
    End Sub

    ''' <summary>Help > About shows the about form, its OK closes it; Settings > Language loads the chosen language and keeps it.</summary>
    <Fact>
    Public Sub AboutAndLanguage()
        Dim Main = StartMain()
        Try
            Dim About As Form = Nothing
            Answer(Sub() Main.mAbout.PerformClick(), Sub(f)
                                                         About = f
                                                         DirectCast(f, SecondaryForm).btnOK.PerformClick()
                                                     End Sub)
            Assert.IsType(Of SecondaryForm)(About)
            Assert.True(About.IsDisposed)

            Assert.Equal(7, Main.menuLanguage.Items.Count)
            Main.menuLanguage.Items(1).PerformClick()
            Assert.Equal(2, LoadedLanguageIdx)
            Assert.Contains("<LastIdx>2</LastIdx>", IO.File.ReadAllText(GetAppDataPath() & "\settings-lang.xml"))
        Finally
            SaveTransSettings(1)
            LoadLanguage(1)
            Main.Close()
        End Try
    End Sub

End Class
