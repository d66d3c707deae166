Imports System.IO
Imports System.Windows.Forms
Imports Xunit
Imports _Mailer_

''' <summary>
''' The Recipients page's Import and Export buttons, from FrmMain as the program shows it, with the
''' dialogs driven as a user would.
''' </summary>
Public Class ImportExportTests

    Private Const Csv As String = "Email;First;City" & vbLf & "ann@example.org;Ann;Oslo" & vbLf & "not-an-address;X;Y" & vbLf & "bob@example.org;Bob;Rome" & vbLf

    Private Shared Function TempFile(name As String) As String
        Dim dir = Path.Combine(Path.GetTempPath(), "mailer-import-tests")
        Directory.CreateDirectory(dir)
        Return Path.Combine(dir, name)
    End Function

    ''' <summary>
    ''' Runs the wizard: Choose picks the source and fills its page; the linking page maps Email,
    ''' Name and City to the source fields named in Map. Returns the counters it shows
    ''' (added/removed/subscribed/skipped).
    ''' </summary>
    Private Shared Function Import(f As FrmMain, choose As Action(Of FrmImport), Optional map() As String = Nothing) As String
        Dim counters As String = Nothing
        Using d As New Dialogs()
            d.Answer(Of FrmImport)(
                Sub(w)
                    choose(w)
                    w.btnNext.PerformClick()
                    If w.TabsImport.SelectedPage Is w.LinkingStep Then
                        map = If(map, {"Email", "First", "City"})
                        For Each pair In {w.cmbEmail, w.cmbName, w.cmbCity}.Zip(map, Function(c, name) Tuple.Create(c, name))
                            pair.Item1.SelectedIndex = pair.Item1.Items.IndexOf(pair.Item1.Items.Cast(Of Telerik.WinControls.UI.RadListDataItem).Single(Function(it) it.Text.EndsWith(") " & pair.Item2)))
                        Next
                        w.btnNext.PerformClick()
                    End If
                    Assert.Same(w.StatusStep, w.TabsImport.SelectedPage)
                    Dialogs.WaitUntil(Function() w.lblStatus.Text = common.Translations.GetText("Completed", -1))
                    Application.DoEvents()
                    counters = String.Join("/", w.lblAdded.Text, w.lblRemoved.Text, w.lblSubscribed.Text, w.lblSkipped.Text)
                    w.btnNext.PerformClick()
                End Sub)
            f.btnEmailListImport3.PerformClick()
            Assert.True(d.Done)
        End Using
        Return counters
    End Function

    ''' <summary>The CSV page: path, semicolon, header row.</summary>
    Private Shared Function CsvFile(file As String, Optional subscribeIfExists As Boolean = False, Optional remove As Boolean = False) As Action(Of FrmImport)
        Return Sub(w)
                   w.radioFromFile.IsChecked = True
                   w.radioRemoveEmails.IsChecked = remove
                   w.btnNext.PerformClick()
                   w.txtFile.Text = file
                   w.chkFileFirstLineFields.Checked = True
                   w.chkFileSubscribeExists.Checked = subscribeIfExists
               End Sub
    End Function

    ''' <summary>Serves Body at a loopback URL until the returned listener is closed.</summary>
    Private Shared Function Serve(body As String, ByRef url As String) As Net.HttpListener
        url = "http://127.0.0.1:" & DataLayerTests.FreePort() & "/list.csv"
        Dim l As New Net.HttpListener
        l.Prefixes.Add(url.Replace("list.csv", ""))
        l.Start()
        Threading.Tasks.Task.Run(Sub()
                                     While l.IsListening
                                         Try
                                             Dim c = l.GetContext()
                                             Dim b = Text.Encoding.UTF8.GetBytes(body)
                                             c.Response.OutputStream.Write(b, 0, b.Length)
                                             c.Response.Close()
                                         Catch
                                         End Try
                                     End While
                                 End Sub)
        Return l
    End Function

    <Theory>
    <InlineData("csv")>
    <InlineData("url")>
    <InlineData("clipboard")>
    <InlineData("txt")>
    <InlineData("xlsx")>
    <InlineData("lep")>
    <InlineData("lvp")>
    Public Sub ImportEachSourceIntoAFreshList(source As String)
        Using f = ListsContactsTests.StartMainWindow()
            Dim id = _SQL.AddEmailList("Imported", EmailListDBTypes.Normal)
            f.LoadShowList(id)
            Dim file = TempFile("source." & source), url As String = Nothing, server As Net.HttpListener = Nothing
            Dim text = "Write to ann@example.org" & vbLf & "or to <bob@example.org>, not to not-an-address."
            Dim map() As String = Nothing
            Dim choose As Action(Of FrmImport) = Nothing
            Select Case source
                Case "csv"
                    IO.File.WriteAllText(file, Csv)
                    choose = CsvFile(file)
                Case "url"
                    server = Serve(Csv, url)
                    choose = Sub(w)
                                 w.radioFromURL.IsChecked = True
                                 w.btnNext.PerformClick()
                                 w.txtURL.Text = url
                                 w.chkURLFirstLineFields.Checked = True
                             End Sub
                Case "clipboard"
                    Clipboard.SetText(text)
                    choose = Sub(w)
                                 w.radioFromClipboard.IsChecked = True
                                 w.btnNext.PerformClick()
                             End Sub
                Case "txt"
                    IO.File.WriteAllText(file, text)
                    choose = Sub(w)
                                 w.radioFromTXT.IsChecked = True
                                 w.btnNext.PerformClick()
                                 w.txtTXTfile.Text = file
                             End Sub
                Case "xlsx"
                    Using wb As New ClosedXML.Excel.XLWorkbook()
                        Dim ws = wb.AddWorksheet("Contacts")
                        ws.Cell(1, 1).InsertData(Csv.Trim().Split(CChar(vbLf)).Select(Function(l) l.Split(";"c)))
                        wb.SaveAs(file)
                    End Using
                    choose = Sub(w)
                                 w.radioFromXLS.IsChecked = True
                                 w.btnNext.PerformClick()
                                 w.txtXLSfile.Text = file
                                 w.chkXLSFirstLineFields.Checked = True
                             End Sub
                Case "lep"
                    Dim p As New common.ProjectClass
                    p.Contacts.Add(New common.ProjectClass.ContactClass With {.Value = "ann@example.org", .Name = "Ann", .City = "Oslo"})
                    p.Contacts.Add(New common.ProjectClass.ContactClass With {.Value = "not-an-address", .Name = "X", .City = "Y"})
                    p.Contacts.Add(New common.ProjectClass.ContactClass With {.Value = "bob@example.org", .Name = "Bob", .City = "Rome"})
                    common.UniversalGetXMLFromObject_AndSave(p, Nothing, file)
                    map = {"Value", "Name", "City"}
                Case "lvp"
                    Dim v As New common.ValidatorDataClass
                    For Each c In New String()() {New String() {"ann@example.org", "Ann", "Oslo"}, New String() {"not-an-address", "X", "Y"}, New String() {"bob@example.org", "Bob", "Rome"}}
                        Dim item As New common.ValidatorDataClass.ValidatorDataClassItem With {.Email = c(0), .Status = "1"}
                        item._Data.Add("Name", c(1))
                        item._Data.Add("City", c(2))
                        v.Items.Add(item)
                    Next
                    common.UniversalGetXMLFromObject_AndSave(v, Nothing, file)
                    map = {"Email", "Name", "City"}
            End Select
            If choose Is Nothing Then choose = Sub(w)
                                                   w.radioFrom_LEP_LVP.IsChecked = True
                                                   w.btnNext.PerformClick()
                                                   w.txtLEP_LVP_File.Text = file
                                               End Sub

            Dim counters = Import(f, choose, map)
            If server IsNot Nothing Then server.Close()

            Assert.Equal("2/0/2/0", counters)
            Dim got = _SQL.LoadEmailList(id, False).Items
            Assert.Equal({"ann@example.org", "bob@example.org"}, got.Select(Function(c) c.Email).ToArray())
            Assert.True(got.All(Function(c) c.IsSubscribed AndAlso c.IsActive AndAlso c.SubscribeDate.Date = Now.Date))
            If source <> "txt" AndAlso source <> "clipboard" Then
                Assert.Equal({"Ann", "Bob"}, got.Select(Function(c) c.Name).ToArray())
                Assert.Equal({"Oslo", "Rome"}, got.Select(Function(c) c.City).ToArray())
            End If
            Assert.Equal(2, f.LWList.Rows.Count)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ImportSkipsOrResubscribesExistingAddressesAndRemoves()
        Using f = ListsContactsTests.StartMainWindow()
            Dim jane = _SQL.LoadEmailList(_MainModule.CurrentEmailListID, False).Items.Single(Function(c) c.Email = "test2@testzalveno.com")
            _SQL.SetEmailSubscribe(jane.ID, False)
            Dim file = TempFile("jane.csv")
            IO.File.WriteAllText(file, "Email" & vbLf & "TEST2@testzalveno.com" & vbLf)
            Dim janeNow = Function() _SQL.LoadEmailList(_MainModule.CurrentEmailListID, False).Items.SingleOrDefault(Function(c) c.ID = jane.ID)

            Assert.Equal("0/0/0/1", Import(f, CsvFile(file), {"Email"}))
            Assert.False(janeNow().IsSubscribed)

            Assert.Equal("0/0/1/0", Import(f, CsvFile(file, subscribeIfExists:=True), {"Email"}))
            Assert.True(janeNow().IsSubscribed)
            Assert.Equal(Now.Date, janeNow().SubscribeDate.Date)

            Assert.Equal("0/1/0/0", Import(f, CsvFile(file, remove:=True), {"Email"}))
            Assert.Null(janeNow())
            Assert.Equal(4, f.LWList.Rows.Count)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ImportErrorPaths()
        Using f = ListsContactsTests.StartMainWindow()
            ' A row that lacks a mapped column is skipped and counted; the rows around it go in.
            Dim file = TempFile("short.csv")
            IO.File.WriteAllText(file, "Email;First;City" & vbLf & "ann@example.org;Ann;Oslo" & vbLf & "pete@example.org" & vbLf & "bob@example.org;Bob;Rome" & vbLf)
            Assert.Equal("2/0/2/1", Import(f, CsvFile(file)))
            Assert.DoesNotContain(_SQL.LoadEmailList(_MainModule.CurrentEmailListID, False).Items, Function(c) c.Email = "pete@example.org")

            ' An unreachable URL leaves nothing to link, and Next does not start the import; a file
            ' that is gone when the import starts: the wizard says so and imports nothing.
            Dim url = "http://127.0.0.1:" & DataLayerTests.FreePort() & "/list.csv"
            Using d As New Dialogs()
                d.Answer(Of FrmImport)(
                    Sub(w)
                        w.radioFromURL.IsChecked = True
                        w.btnNext.PerformClick()
                        w.txtURL.Text = url
                        w.btnNext.PerformClick()
                        Assert.Same(w.LinkingStep, w.TabsImport.SelectedPage)
                        Assert.Equal(1, w.cmbEmail.Items.Count)
                        w.btnNext.PerformClick()
                        Assert.Same(w.LinkingStep, w.TabsImport.SelectedPage)

                        For n = 1 To 2
                            ' Back is enabled by the wizard's timer once a page other than the first shows.
                            Dialogs.WaitUntil(Function() w.btnPrev.Enabled)
                            w.btnPrev.PerformClick()
                        Next
                        IO.File.WriteAllText(file, Csv)
                        CsvFile(file)(w)
                        w.btnNext.PerformClick()
                        w.cmbEmail.SelectedIndex = 1
                        IO.File.Delete(file)
                        w.btnNext.PerformClick()
                        Dialogs.WaitUntil(Function() w.lblStatus.Text = common.Translations.GetText("Completed", -1))
                    End Sub).Message()
                f.btnEmailListImport3.PerformClick()
                Assert.Equal({"No valid file selected."}, d.Messages)
            End Using
            Assert.Equal(7, _SQL.GetCountEmailsFromList(_MainModule.CurrentEmailListID))
            f.Close()
        End Using
    End Sub

    ''' <summary>Picks the fields in the order given, then the filter, delimiter and file.</summary>
    Private Shared Function ExportChoices(file As String, filter As Integer, delim As Integer, header As Boolean, bracket As Boolean, ParamArray fields() As String) As Action(Of FrmExport)
        Return Sub(x)
                   For Each name In fields
                       x.LWSrcFields.ClearSelection()
                       x.LWSrcFields.Rows.Single(Function(r) DirectCast(r.DataBoundItem, ExportFieldsClass).Name = name).IsSelected = True
                       x.btnAdd.PerformClick()
                   Next
                   x.cmbExportType.SelectedIndex = filter
                   x.cmbTab.SelectedIndex = delim
                   x.chkSaveFieldsNames.Checked = header
                   x.chkQuoteEmail.Checked = bracket
                   x.txtFile.Text = file
                   x.btnOK.PerformClick()
               End Sub
    End Function

    ''' <summary>Runs the export dialog; returns the texts of the message boxes that followed.</summary>
    Private Shared Function Export(f As FrmMain, choices As Action(Of FrmExport), Optional message As Boolean = False) As List(Of String)
        Using d As New Dialogs()
            d.Answer(choices)
            If message Then d.Message()
            f.btnEmailListExport3.PerformClick()
            d.Pump()
            Assert.True(d.Done)
            Return d.Messages
        End Using
    End Function

    <Fact>
    Public Sub ExportWritesTheChosenColumnsOfTheFilteredContacts()
        Using f = ListsContactsTests.StartMainWindow()
            Dim items = _SQL.LoadEmailList(_MainModule.CurrentEmailListID, False).Items
            _SQL.SetEmailSubscribe(items.Single(Function(c) c.Email = "test2@testzalveno.com").ID, False)
            _SQL.SetEmailActive(items.Single(Function(c) c.Email = "test3@testzalveno.com").ID, False)
            Dim file = TempFile("export.csv")

            Export(f, ExportChoices(file, 1, 1, True, True, "City", "Email"))
            Assert.Equal({"City,Email", "New York,<test1@testzalveno.com>", "Paris,<test3@testzalveno.com>", "Berlin,<test4@testzalveno.com>", "Moscow,<test5@testzalveno.com>"}, IO.File.ReadAllLines(file))

            Export(f, ExportChoices(file, 4, 0, False, False, "Name", "Email"))
            Assert.Equal({"James" & vbTab & "test3@testzalveno.com"}, IO.File.ReadAllLines(file))

            ' A file that another program holds open is not written; the user is told.
            Using locked As New FileStream(file, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
                Assert.Contains(file, Export(f, ExportChoices(file, 0, 1, True, False, "Email"), True).Single())
            End Using
            Assert.DoesNotContain("test1@testzalveno.com", IO.File.ReadAllText(file))
            f.Close()
        End Using
    End Sub

End Class
