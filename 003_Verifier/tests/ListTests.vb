Imports System.Reflection
Imports Xunit

''' <summary>
''' The list's ways in and out of the main window: new list, import, paste, projects, copy and
''' selection, the row log and the counters.
''' </summary>
Public Class ListTests
    Implements IDisposable

    Private ReadOnly Main As FrmMain
    Private ReadOnly Dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "verifier-tests-" & Guid.NewGuid.ToString("N"))

    Public Sub New()
        IO.Directory.CreateDirectory(Dir)
        ValidatorData = Nothing
        Main = StartMain()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Close()
        IO.Directory.Delete(Dir, True)
    End Sub

    Private Function WriteFile(ByVal Name As String, ByVal Text As String) As String
        Dim FileName As String = IO.Path.Combine(Dir, Name)
        IO.File.WriteAllText(FileName, Text)
        Return FileName
    End Function

    Private Function Emails() As String()
        Return ValidatorData.Items.Select(Function(m) m.Email).ToArray()
    End Function

    ''' <summary>File > Import with FrmOpenFile answered (and the column dialog, if any), then the wait for the import's thread.</summary>
    Private Sub Import(ByVal FileName As String, ByVal Kind As Func(Of FrmOpenFile, RadioButton), ParamArray More As Action(Of Form)())
        Dim Steps As New List(Of Action(Of Form))
        Steps.Add(Sub(f)
                      Dim o = DirectCast(f, FrmOpenFile)
                      o.txtFile.Text = FileName
                      Kind(o).Checked = True
                      o.btnOK.PerformClick()
                  End Sub)
        Steps.AddRange(More)
        Answer(Sub() Main.menuImport.PerformClick(), Steps.ToArray())
        Assert.True(WaitFor(Function() frmWaitInstance Is Nothing OrElse frmWaitInstance.IsDisposed))
        Application.DoEvents()
    End Sub

    Private Shared Function ChooseColumn(ByVal Name As String) As Action(Of Form)
        Return Sub(f)
                   Dim c = DirectCast(f, FrmCSVChooseColumn)
                   c.cmbChooseColumn.SelectedIndex = c.cmbChooseColumn.Items.IndexOf(c.cmbChooseColumn.Items.First(Function(i) i.Text = Name))
                   c.btnOK.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub ImportTxtDropsDuplicatesAndNewClears()
        Import(WriteFile("a.txt", "one a@x.com, b@y.org; again A@X.COM and a@x.com, not@mail"), Function(o) o.radioTXT)

        Assert.Equal({"a@x.com", "b@y.org"}, Emails())
        Assert.All(ValidatorData.Items, Sub(m) Assert.Equal("0", m.Status))
        Assert.Equal(2, ValidatorData.Items.Select(Function(m) m.ID).Distinct().Count())
        Assert.Equal(2, Main.LW1.Rows.Count)
        Assert.Equal("Verified: 0 / 2", Main.lblProgress.Text)

        Main.btnNew.PerformClick()
        Assert.Empty(ValidatorData.Items)
        Assert.Equal(0, Main.LW1.Rows.Count)
    End Sub

    <Fact>
    Public Sub ImportOfMissingFileAddsNothing()
        Import(IO.Path.Combine(Dir, "none.txt"), Function(o) o.radioTXT)
        Assert.Empty(ValidatorData.Items)
    End Sub

    <Fact>
    Public Sub ImportCsvTakesChosenColumnAndSkipsShortRows()
        Import(WriteFile("a.csv", "Name;Mail" & vbCrLf & "Joe;joe@x.com" & vbCrLf & "Bob" & vbCrLf & "Ann;ann@y.org" & vbCrLf), Function(o) o.radioCSV, ChooseColumn("Mail"))
        Assert.Equal({"joe@x.com", "ann@y.org"}, Emails())
    End Sub

    <Fact>
    Public Sub ImportExcelTakesChosenColumn()
        Dim FileName As String = IO.Path.Combine(Dir, "a.xlsx")
        Using Wb As New ClosedXML.Excel.XLWorkbook()
            Dim Ws = Wb.AddWorksheet("List")
            Ws.Cell(1, 1).Value = "Name" : Ws.Cell(1, 2).Value = "Email"
            Ws.Cell(2, 1).Value = "Joe" : Ws.Cell(2, 2).Value = "joe@x.com"
            Ws.Cell(3, 1).Value = "Ann" : Ws.Cell(3, 2).Value = "ann@y.org"
            Wb.SaveAs(FileName)
        End Using
        Import(FileName, Function(o) o.radioExcel, ChooseColumn("Email"))
        Assert.Equal({"joe@x.com", "ann@y.org"}, Emails())
    End Sub

    <Fact>
    Public Sub ImportExtractorProjectTakesItsEmails()
        Dim Project As New ProjectClass()
        Project.Contacts.Add(New ProjectClass.ContactClass With {.Type = ProjectClass.ContactClass.ContactType.Email, .Value = "joe@x.com", .Name = "Joe", .URL = "http://x.com"})
        Project.Contacts.Add(New ProjectClass.ContactClass With {.Type = ProjectClass.ContactClass.ContactType.Email, .Value = "JOE@x.com"})
        Project.Contacts.Add(New ProjectClass.ContactClass With {.Type = ProjectClass.ContactClass.ContactType.Email, .Value = ""})
        Dim FileName As String = IO.Path.Combine(Dir, "a.lep")
        UniversalGetXMLFromObject_AndSave(Project, Nothing, FileName)

        Import(FileName, Function(o) o.radioZalveNoProject)

        Dim Item = ValidatorData.Items.Single()
        Assert.Equal("joe@x.com", Item.Email)
        Assert.Equal("Joe", Item("Column_Name"))
        Assert.Equal("http://x.com", Item("Column_Source"))
    End Sub

    ''' <summary>Saves the list as a project, then imports the .lvp: the same rows, statuses and logs come back.</summary>
    <Fact>
    Public Sub SavedProjectOpensAgain()
        ValidatorData.Items.Add(NewItem("joe@x.com", VerifierEnum.Valid, "log one"))
        ValidatorData.Items.Add(NewItem("ann@y.org", VerifierEnum.Invalid, "log two"))
        Dim Before = ValidatorData.Items.Select(Function(m) m.ID & m.Email & m.Status & m.Log).ToList()
        Dim FileName As String = IO.Path.Combine(Dir, "a.lvp")

        Dim Saved As Boolean = False
        frmWaitInstance = New FrmProcessing
        frmWaitInstance.Show()
        Answer(Sub()
                   GetType(FrmMain).GetMethod("SaveProjectSub_NEW", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, {New Object() {FileName}})
                   WaitFor(Function() Saved)
               End Sub, Sub(f)
                            Saved = True
                            f.Close()
                        End Sub)
        Main.btnNew.PerformClick()

        Import(FileName, Function(o) o.radioZalveNoProject)
        Assert.Equal(Before, ValidatorData.Items.Select(Function(m) m.ID & m.Email & m.Status & m.Log).ToList())
        Assert.Equal(2, Main.LW1.Rows.Count)
    End Sub

    <Fact>
    Public Sub OldProjectFormatOpens()
        Dim FileName = WriteFile("old.lvp", "Email<%=>%>joe@x.com<%,%>Status<%=>%>1<%,%>Log<%=>%>ok<%end%>" & vbNewLine &
                                            "Email<%=>%>ann@y.org<%,%>Status<%=>%>2<%end%>" & vbNewLine)
        frmWaitInstance = New FrmProcessing
        frmWaitInstance.Show()
        GetType(FrmMain).GetMethod("OpenProjectSub_OLD", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, {New Object() {FileName}})
        Assert.True(WaitFor(Function() frmWaitInstance.IsDisposed))

        Assert.Equal({"joe@x.com", "ann@y.org"}, Emails())
        Assert.Equal({"1", "2"}, ValidatorData.Items.Select(Function(m) m.Status).ToArray())
        Assert.Equal("ok", ValidatorData.Items(0).Log)
    End Sub

    Private Sub Paste(ByVal Text As String)
        Program.Paste(Main, Text)
    End Sub

    <Fact>
    Public Sub PasteAddsAddressesAndEmptyPasteNothing()
        Paste("joe@x.com" & vbCrLf & "Ann <ann@y.org>" & vbCrLf)
        Assert.Equal({"joe@x.com", "ann@y.org"}, Emails())
        Assert.Equal(2, Main.LW1.Rows.Count)

        Paste("")
        Assert.Equal(2, ValidatorData.Items.Count)
    End Sub

    <Fact>
    Public Sub CopySelectAllInvertAndRowLog()
        Paste("a@x.com b@x.com c@x.com")
        ValidatorData.Items(1).Log = "first" & vbLf & "second"

        Dim Grid As DataGridView = Main.LW1
        Grid.CurrentCell = Grid.Rows(1).Cells(0)
        Assert.Equal("first" & vbCrLf & "second", Main.txtLog.Text)

        Main.LW1.Rows(0).IsSelected = True
        Main.menuInvert.PerformClick()
        Assert.Equal({False, False, True}, Main.LW1.Rows.Select(Function(r) r.IsSelected).ToArray())

        Main.menuSelectAll.PerformClick()
        Main.menuCopy.PerformClick()
        Assert.Equal("a@x.com|b@x.com|c@x.com|", Clipboard.GetText().Replace(Environment.NewLine, "|"))
    End Sub

End Class
