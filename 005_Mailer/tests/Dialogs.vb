Imports System.Windows.Forms

''' <summary>
''' Answers the modal windows that a job opens (its dialogs and message boxes) from a timer on the
''' UI thread, in the order given, and keeps the texts of the message boxes it closed.
''' </summary>
Friend Class Dialogs
    Implements IDisposable

    Private ReadOnly Answers As New Queue(Of Action(Of Form))
    Private ReadOnly Seen As New HashSet(Of Form)
    Private WithEvents Tmr As New Timer With {.Interval = 50}
    Private ReadOnly Deadline As Date
    Friend ReadOnly Messages As New List(Of String)
    ''' <summary>What an answer threw (its window is then closed).</summary>
    Friend ReadOnly Errors As New List(Of Exception)

    Private ReadOnly Initial As New HashSet(Of Form)

    ''' <summary>Windows still open Seconds after this are closed.</summary>
    Friend Sub New(Optional Seconds As Integer = 20)
        Deadline = Now.AddSeconds(Seconds)
        For Each f As Form In Application.OpenForms
            Initial.Add(f)
        Next
        Tmr.Start()
    End Sub

    ''' <summary>The next window that opens gets this answer (it must be a T).</summary>
    Friend Function Answer(Of T As Form)(act As Action(Of T)) As Dialogs
        Answers.Enqueue(Sub(f) act(CType(f, T)))
        Return Me
    End Function

    ''' <summary>The next window is a message box: its text is kept and ButtonText clicked.</summary>
    Friend Function Message(Optional ButtonText As String = "OK") As Dialogs
        Answers.Enqueue(Click(ButtonText))
        Return Me
    End Function

    ''' <summary>Runs the message loop until every answer was given (bounded).</summary>
    Friend Sub Pump()
        Do While Answers.Count > 0 AndAlso Now < Deadline
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Application.DoEvents()
    End Sub

    ''' <summary>Runs the message loop until Done holds, at most Seconds.</summary>
    Friend Shared Sub WaitUntil(Done As Func(Of Boolean), Optional Seconds As Integer = 30)
        Dim stopAt = Now.AddSeconds(Seconds)
        Do Until Done() OrElse Now > stopAt
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Xunit.Assert.True(Done(), "timed out")
    End Sub

    Private Sub Tmr_Tick(sender As Object, e As EventArgs) Handles Tmr.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse Initial.Contains(f) Then Continue For
            If Now > Deadline Then f.Close() : Continue For
            If Seen.Contains(f) Then Continue For
            Seen.Add(f)
            If Answers.Count = 0 Then
                f.Close()
            Else
                ' Run from the message loop, not inside this tick, so that a window the answer opens
                ' gets its own answer while the answer waits for it.
                Dim a = Answers.Dequeue()
                f.BeginInvoke(Sub()
                                  Try
                                      a(f)
                                  Catch ex As Exception
                                      Errors.Add(ex)
                                      f.Close()
                                  End Try
                              End Sub)
            End If
        Next
    End Sub

    ''' <summary>An answer that clicks a message box's button (OK, Yes, No) and records its text.</summary>
    Friend Function Click(ButtonText As String) As Action(Of Form)
        Return Sub(f)
                   Messages.Add(MessageText(f))
                   For Each b In AllControls(f).OfType(Of Button)()
                       If b.Text.Replace("&", "") = ButtonText Then b.PerformClick() : Return
                   Next
                   f.Close()
               End Sub
    End Function

    Private Shared Function MessageText(f As Form) As String
        For Each fi In f.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            If fi.FieldType Is GetType(String) AndAlso fi.Name.ToLower.Contains("text") Then Return CStr(fi.GetValue(f))
        Next
        Return String.Join(" ", AllControls(f).OfType(Of Label)().Select(Function(l) l.Text))
    End Function

    Friend Shared Iterator Function AllControls(c As Control) As IEnumerable(Of Control)
        For Each child As Control In c.Controls
            Yield child
            For Each g In AllControls(child)
                Yield g
            Next
        Next
    End Function

    Friend ReadOnly Property Done As Boolean
        Get
            Return Answers.Count = 0
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Tmr.Stop()
        Tmr.Dispose()
        If Errors.Count > 0 Then Throw New AggregateException(Errors)
    End Sub
End Class
