Imports System.Collections.ObjectModel
Imports Microsoft.VisualBasic.ApplicationServices

''' <summary>
''' Starts the Verifier as its My.Application does, and drives its dialogs and message boxes.
''' </summary>
Friend Module Program

    Private Class StartProbe
        Inherits Verifier.My.MyApplication

        Function Start() As FrmMain
            OnStartup(New StartupEventArgs(New ReadOnlyCollection(Of String)(New List(Of String))))
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    ''' <summary>The program's start (Startup, then the main form), the main window shown.</summary>
    Friend Function StartMain() As FrmMain
        Dim Main = New StartProbe().Start()
        Main.Show()
        Application.DoEvents()
        Return Main
    End Function

    ''' <summary>
    ''' Runs Click while a timer hands each modal form that opens, in turn, to the next of Steps;
    ''' forms past the steps, and any still open after 20 s, are closed.
    ''' </summary>
    Friend Sub Answer(ByVal Click As Action, ParamArray Steps As Action(Of Form)())
        Dim Seen As New HashSet(Of Form)
        Dim Failed As Exception = Nothing
        Dim i As Integer = 0
        Dim Until As Date = Now.AddSeconds(20)
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.Modal AndAlso f.Visible AndAlso (Not Seen.Contains(f) OrElse Now > Until) Then
                                           Seen.Add(f)
                                           If i < Steps.Length AndAlso Now <= Until Then
                                               ' Run outside the tick, so that a box the step opens
                                               ' is answered by the next tick.
                                               Dim Form = f
                                               Dim NextStep = Steps(i)
                                               i += 1
                                               Form.BeginInvoke(New Action(Sub()
                                                                               Try
                                                                                   NextStep(Form)
                                                                               Catch ex As Exception
                                                                                   Failed = ex
                                                                                   Form.Close()
                                                                               End Try
                                                                           End Sub))
                                           Else
                                               f.Close()
                                           End If
                                       End If
                                   Next
                               End Sub
            t.Start()
            Click()
            t.Stop()
        End Using
        If Failed IsNot Nothing Then Throw New Exception("A dialog's step failed", Failed)
    End Sub

    ''' <summary>Pumps messages until Done holds; False when 20 s pass first.</summary>
    Friend Function WaitFor(ByVal Done As Func(Of Boolean)) As Boolean
        Dim Until As Date = Now.AddSeconds(20)
        Do Until Done()
            If Now > Until Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>Edit > Insert with frmPaste answered.</summary>
    Friend Sub Paste(ByVal Main As FrmMain, ByVal Text As String)
        Answer(Sub() Main.menuPaste.PerformClick(),
               Sub(f)
                   DirectCast(f, frmPaste).txt1.Text = Text
                   DirectCast(f, frmPaste).btnOK.PerformClick()
               End Sub)
    End Sub

    Friend Function NewItem(ByVal Email As String, Optional ByVal Status As VerifierEnum = VerifierEnum.NotChecked, Optional ByVal ItemLog As String = "") As ValidatorDataClass.ValidatorDataClassItem
        Return New ValidatorDataClass.ValidatorDataClassItem With {.ID = Guid.NewGuid.ToString, .Email = Email, .Status = Status, .Log = ItemLog}
    End Function

End Module
