Imports System.Threading
Imports Xunit

''' <summary>
''' Script mode: the script saved by the settings window's "get script", served by
''' php -S on 127.0.0.1, tested from the script tab and used by FrmMain's "full via scripts".
''' </summary>
<Collection("MailServers")>
Public Class ScriptTests
    Private ReadOnly Servers As LocalMailServers

    Public Sub New(ByVal Servers As LocalMailServers)
        Me.Servers = Servers
        Settings1 = VerifyTests.TestSettings(Servers)
        If Servers.ScriptUrl Is Nothing Then
            Using F As New FrmSettings
                F.SaveScript(IO.Path.Combine(Servers.ScriptDir, "verifier_script.php"))
            End Using
            Servers.StartScriptServer()
        End If
    End Sub

    Private Shared Function TestInWindow(ByVal Url As String) As SettingsClass.ScriptClass
        Dim Script As New SettingsClass.ScriptClass With {.ID = "1", .URL = Url}
        Settings1.Scripts = New List(Of SettingsClass.ScriptClass) From {Script}
        Using F As New FrmSettings
            F.Show()
            F.Tabs.SelectedPage = F.TabScript
            Application.DoEvents()
            F.btnTestScript.PerformClick()
            Return F.LWScripts.Rows(0).DataBoundItem
        End Using
    End Function

    <Fact>
    Public Sub TestScript_ReadsTheServedScriptsReply()
        Dim Script = TestInWindow(Servers.ScriptUrl)
        Assert.Equal(SettingsClass.ScriptStatus.OK, Script.Status)
        Assert.Contains("Version 1", Script.Details)
    End Sub

    <Fact>
    Public Sub TestScript_UrlThatDoesNotAnswer_Fails()
        Dim Script = TestInWindow("http://127.0.0.1:" & LocalMailServers.FreePort() & "/verifier_script.php")
        Assert.Equal(SettingsClass.ScriptStatus.Failed, Script.Status)
    End Sub

    <Fact>
    Public Sub AddScript_IsTestedAtOnce_ThenRemoved()
        Settings1.Scripts = New List(Of SettingsClass.ScriptClass)
        Using F As New FrmSettings
            F.Show()
            F.Tabs.SelectedPage = F.TabScript
            Application.DoEvents()
            Answer(Sub() F.btnAddScript.PerformClick(), Sub(Form)
                                                            Dim D = DirectCast(Form, CodeEntryForm)
                                                            D.txtURL.Text = Servers.ScriptUrl
                                                            D.btnOK.PerformClick()
                                                        End Sub)
            Assert.Equal(SettingsClass.ScriptStatus.OK, Settings1.Scripts.Single().Status)
            F.LWScripts.Rows(0).IsSelected = True
            F.btnRemoveScript.PerformClick()
            Assert.Empty(Settings1.Scripts)
            Assert.Empty(F.LWScripts.Rows)
        End Using
    End Sub

    <Fact>
    Public Sub ScriptMode_GivesTheStatusesOfTheDirectMode()
        Dim Scripts As New List(Of SettingsClass.ScriptClass) From {New SettingsClass.ScriptClass With {.ID = "1", .URL = Servers.ScriptUrl, .Status = SettingsClass.ScriptStatus.OK}}
        Dim F = VerifyTests.NewMain(Servers, Sub(S) S.Scripts = Scripts, "ok.user@good.test", "nobody@good.test", "someone@nomx.test")
        Try
            F.menuStart_withScripts.PerformClick()
            Assert.True(VerifyTests.WaitRunEnd(F, 60))
            Assert.Equal(VerifierEnum.Valid, VerifyTests.StatusOf("ok.user@good.test"))
            Assert.Equal(VerifierEnum.Invalid, VerifyTests.StatusOf("nobody@good.test"))
            Assert.Contains("Verify via script", VerifyTests.LogOf("nobody@good.test"))
            Assert.Equal(VerifierEnum.Invalid, VerifyTests.StatusOf("someone@nomx.test"))
        Finally
            F.Close()
        End Try
    End Sub
End Class
