Imports System.Collections.ObjectModel
Imports Microsoft.VisualBasic.ApplicationServices
Imports Xunit
Imports _Extractor_

' The forms share one UI thread's state under Mono: run the tests one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ExtractorTests

    ''' <summary>Runs the program's start as My.Application does: Startup, then the main form.</summary>
    Private Class StartProbe
        Inherits _Extractor_.My.MyApplication

        Function Start() As Form
            OnStartup(New StartupEventArgs(New ReadOnlyCollection(Of String)(New List(Of String))))
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Public Sub StartMakesLogAndSettingsThenMain()
        Dim mainForm = New StartProbe().Start()
        Try
            Assert.IsType(Of Main)(mainForm)
            Assert.NotNull(ExtractorModule.Settings)
            Assert.NotNull(AppState._mainLog)
            mainForm.Show()
        Finally
            mainForm.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Clicks the button while a timer closes the message box that the click shows (RadMessageBox is
    ''' modal). Returns that box's caption, or Nothing when no box showed.
    ''' </summary>
    Private Function ClickClosingMessage(dlg As Form, btn As Control) As String
        Dim caption As String = Nothing
        Dim ticks = 0
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ticks += 1
                               For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                   If f IsNot dlg Then caption = f.Text : f.Close()
                               Next
                               If caption IsNot Nothing OrElse ticks > 100 Then t.Stop()
                           End Sub
        t.Start()
        DirectCast(btn, IButtonControl).PerformClick()
        t.Stop()
        t.Dispose()
        Return caption
    End Function

    Private Function OpenInputDialog(text As String) As InputDialog
        Dim dlg As New InputDialog
        dlg.Show()
        dlg.txt1.Text = text
        Return dlg
    End Function

    <Fact>
    Public Sub InputDialogGoodAddressCloses()
        Dim dlg = OpenInputDialog(" someone@example.com ")
        Assert.Null(ClickClosingMessage(dlg, dlg.btnOK))
        Assert.True(dlg.IsDisposed)
    End Sub

    <Fact>
    Public Sub InputDialogEmptyShowsMessageAndStays()
        Dim dlg = OpenInputDialog("   ")
        Try
            Assert.Equal("", ClickClosingMessage(dlg, dlg.btnOK))
            Assert.False(dlg.IsDisposed)
        Finally
            dlg.Close()
        End Try
    End Sub

    <Fact>
    Public Sub InputDialogMalformedShowsErrorAndSelectsText()
        Dim dlg = OpenInputDialog("someone@example")
        dlg.txt1.Select(0, 0)
        Try
            Assert.Equal("Error", ClickClosingMessage(dlg, dlg.btnOK))
            Assert.False(dlg.IsDisposed)
            Assert.Equal(dlg.txt1.Text.Length, dlg.txt1.SelectionLength)
        Finally
            dlg.Close()
        End Try
    End Sub

    <Fact>
    Public Sub InputDialogCancelCloses()
        Dim dlg = OpenInputDialog("")
        dlg.btnCancel.PerformClick()
        Assert.True(dlg.IsDisposed)
    End Sub
End Class
