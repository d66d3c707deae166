Imports System.Net
Imports Telerik.WinControls.Enumerations
Imports Xunit

''' <summary>
''' Work on the list from the main window: statuses, removal, filter, and the export behind its
''' licence check.
''' </summary>
Public Class EditTests
    Implements IDisposable

    Private ReadOnly Main As FrmMain
    Private ReadOnly Dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "verifier-tests-" & Guid.NewGuid.ToString("N"))

    Public Sub New()
        IO.Directory.CreateDirectory(Dir)
        ValidatorData = Nothing
        Main = StartMain()
        Paste(Main, "a@one.com b@one.com info@two.com info@three.com c@four.com")
        SelectRows(4)
        Main.menuSetValid.PerformClick()
        Main.LW1.ClearSelection()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Close()
        IO.Directory.Delete(Dir, True)
    End Sub

    Private Function Shown() As String()
        Return Main.LW1.Rows.Select(Function(r) DirectCast(r.DataBoundItem, ValidatorDataClass.ValidatorDataClassItem).Email).ToArray()
    End Function

    Private Function ShownCell(ByVal Row As Integer) As String
        Dim Grid As DataGridView = Main.LW1
        Return Grid.Rows(Row).Cells(0).FormattedValue
    End Function

    Private Sub SelectRows(ParamArray Indexes As Integer())
        Main.LW1.ClearSelection()
        For Each i In Indexes
            Main.LW1.Rows(i).IsSelected = True
        Next
    End Sub

    ''' <summary>Sets the filter's fields and waits for its timer to show the expected rows.</summary>
    Private Sub Filter(ByVal StatusIndex As Integer, ByVal Text As String, ParamArray Expected As String())
        Main.menuFind.PerformClick()
        Main.cmbFilterStatus.SelectedIndex = StatusIndex
        Main.txtFilterText.Text = Text
        WaitFor(Function() Shown().SequenceEqual(Expected))
        Assert.Equal(Expected, Shown())
    End Sub

    <Fact>
    Public Sub StatusToSelectedAndToAll()
        SelectRows(1, 2)
        Main.menuSetInvalid.PerformClick()
        Assert.Equal({"0", "2", "2", "0", "1"}, ValidatorData.Items.Select(Function(m) m.Status).ToArray())
        Assert.True(WaitFor(Function() Main.lblInvalid.Text = "Invalid: 2"))

        Main.m_TemporaryALL.PerformClick()
        Assert.All(ValidatorData.Items, Sub(m) Assert.Equal("3", m.Status))
    End Sub

    <Fact>
    Public Sub RemoveSelectedSameStatusDomainAlias()
        SelectRows(0)
        Main.menuRemoveWithDomain.PerformClick()
        Assert.Equal({"info@two.com", "info@three.com", "c@four.com"}, Shown())

        SelectRows(0)
        Main.menuRemoveWithAlias.PerformClick()
        Assert.Equal({"c@four.com"}, Shown())

        Paste(Main, "d@five.com")
        SelectRows(0)
        Main.menuRemoveWithStatuses.PerformClick()
        Assert.Equal({"d@five.com"}, Shown())

        SelectRows(0)
        Main.menuRemoveSelected.PerformClick()
        Assert.Empty(ValidatorData.Items)

        ' Domain and alias match whole parts, whatever their case.
        Paste(Main, "b@Six.com c@six.com.au Ann@x.com joann@y.com")
        SelectRows(0)
        Main.menuRemoveWithDomain.PerformClick()
        SelectRows(1)
        Main.menuRemoveWithAlias.PerformClick()
        Assert.Equal({"c@six.com.au", "joann@y.com"}, Shown())
    End Sub

    ''' <summary>A removal from the filtered rows also leaves the whole list.</summary>
    <Fact>
    Public Sub RemoveWhileFilteredReachesWholeList()
        Filter(0, "info@", "info@two.com", "info@three.com")
        SelectRows(0)
        Main.menuRemoveSelected.PerformClick()
        Main.RadButton1.PerformClick()
        Assert.Equal({"a@one.com", "b@one.com", "info@three.com", "c@four.com"}, Shown())
    End Sub

    <Fact>
    Public Sub FilterByStatusAndTextThenReset()
        Main.menuFind.PerformClick()
        Assert.Same(Main.TabFilter, Main.TabsStats.SelectedPage)

        Filter(2, "", "c@four.com")
        Assert.Equal("c@four.com", ShownCell(0))

        Filter(0, "INFO", "info@two.com", "info@three.com")
        Assert.Equal("info@two.com", ShownCell(0))

        Filter(2, "info")

        Main.RadButton1.PerformClick()
        Assert.Equal(5, Main.LW1.Rows.Count)
        Assert.Equal("", Main.txtFilterText.Text)
    End Sub

    <Fact>
    Public Sub ExportWithoutLicenceOpensPurchaseForm()
        Settings1.LicensesThisPC.Clear()
        Dim Opened As Type = Nothing
        Answer(Sub() Main.btnSave.PerformClick(), Sub(f)
                                                        Opened = f.GetType()
                                                        f.Close()
                                                    End Sub)
        Assert.Equal(GetType(MainForm), Opened)
    End Sub

    ''' <summary>Exports with FrmSaveFile answered, a licence set here; returns what the vendor's server recorded.</summary>
    Private Function Export(ByVal Format As Func(Of FrmSaveFile, RadioButton), ByVal FileName As String) As String
        Dim Server As New VendorServer.VendorServer(LocalMailServers.FreePort())
        Server.Start()
        SERVER_URL = Server.BaseUrl & "v7/api"
        Try
            Settings1.LicensesThisPC.Add(New AccountReplyClass.LicenseClass With {.Type = AccountReplyClass.LicenseTypeEnum.EmailVerifierSingleComputer})
            Answer(Sub() Main.btnSave.PerformClick(), Sub(f)
                                                            Dim s = DirectCast(f, FrmSaveFile)
                                                            Format(s).Checked = True
                                                            s.chkUnknown.Checked = True
                                                            s.txtFile.Text = FileName
                                                            s.btnOK.PerformClick()
                                                        End Sub)
            Assert.True(WaitFor(Function() frmWaitInstance Is Nothing))
            Dim Recorded As String = ""
            WaitFor(Function()
                        Recorded = New WebClient().DownloadString(Server.BaseUrl & "recorded")
                        Return Recorded.Contains("SendStats")
                    End Function)
            Return Recorded
        Finally
            Server.Stop()
        End Try
    End Function

    <Fact>
    Public Sub ExportCsvWithLicence()
        IO.File.WriteAllText(IO.Path.Combine(Dir, "out"), "another file")
        Dim Recorded = Export(Function(s)
                                  ' the Log column, empty, comes last
                                  For Each Column As Telerik.WinControls.UI.ListViewDataItem In s.listChecked.Items
                                      Column.CheckState = If(Column.Tag = "Status", ToggleState.Off, ToggleState.On)
                                  Next
                                  Return s.radioCSV
                              End Function, IO.Path.Combine(Dir, "out"))
        Dim Lines = IO.File.ReadAllLines(IO.Path.Combine(Dir, "out.csv"))
        Assert.Equal({"Email;Log", "a@one.com;", "b@one.com;", "info@two.com;", "info@three.com;", "c@four.com;"}, Lines)
        Assert.True(IO.File.Exists(IO.Path.Combine(Dir, "out")))
        Assert.Contains("Account/SendStats", Recorded)
        Assert.Contains("Value1=5", Recorded)
    End Sub

    <Fact>
    Public Sub ExportXlsxWithLicence()
        Export(Function(s) s.radioExcel, IO.Path.Combine(Dir, "out.xlsx"))
        Using Wb As New ClosedXML.Excel.XLWorkbook(IO.Path.Combine(Dir, "out.xlsx"))
            Dim Ws = Wb.Worksheet(1)
            Assert.Equal("Email", Ws.Cell(1, 1).GetString())
            Assert.Equal("c@four.com", Ws.Cell(6, 1).GetString())
            Assert.Equal("1", Ws.Cell(6, 2).GetString())
        End Using
    End Sub

    ''' <summary>An export whose statuses match no address is refused by the dialog, and writes nothing.</summary>
    <Fact>
    Public Sub ExportOfEmptySelectionWritesNothing()
        Settings1.LicensesThisPC.Add(New AccountReplyClass.LicenseClass With {.Type = AccountReplyClass.LicenseTypeEnum.EmailVerifierSingleServer})
        Dim Message As Form = Nothing
        Answer(Sub() Main.btnSave.PerformClick(),
               Sub(f)
                   Dim s = DirectCast(f, FrmSaveFile)
                   s.chkValid.Checked = False
                   s.chkInvalid.Checked = True
                   s.txtFile.Text = IO.Path.Combine(Dir, "none.csv")
                   s.btnOK.PerformClick()
               End Sub,
               Sub(f)
                   Message = f
                   f.Close()
                   Dim s = Application.OpenForms.OfType(Of FrmSaveFile)().Single()
                   s.BeginInvoke(Sub() s.btnCancel.PerformClick())
               End Sub)
        Assert.IsNotType(Of FrmSaveFile)(Message)
        Assert.False(IO.File.Exists(IO.Path.Combine(Dir, "none.csv")))
    End Sub

End Class
