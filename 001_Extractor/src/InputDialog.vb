Imports Telerik.WinControls

Public Class InputDialog
    Inherits Telerik.WinControls.UI.RadForm

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

        Me.Close()
    End Sub

    ''' <summary>
    ''' CHeck to see if its valid email address
    ''' </summary>
    ''' <param name="strIn">address string</param>
    Function IsValidEmail(ByVal strIn As String) As Boolean
        ' IgnoreCase lets the uppercase classes match lowercase letters. The end anchor
        ' rejects any text after the address.
        Return (System.Text.RegularExpressions.Regex.IsMatch(strIn, "^\b[A-Z0-9._%+-]+@[A-Z0-9.-]+\.[A-Z]{2,}\z", System.Text.RegularExpressions.RegexOptions.IgnoreCase))
    End Function

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

        Dim _email As String = txt1.Text.Trim

        ' The text was trimmed first, so input of only spaces is rejected here rather than failing
        ' the format check.
        If _email = "" Then

            RadMessageBox.Show(My.Resources.str2644, My.Resources.str2645, MessageBoxButtons.OK, RadMessageIcon.Exclamation)

            txt1.Focus()
            Exit Sub
        End If

        If IsValidEmail(_email) = False Then

            RadMessageBox.Show(My.Resources.str2647, My.Resources.Error_Word, MessageBoxButtons.OK, RadMessageIcon.Exclamation)
            Me.Focus()
            txt1.Focus()
            txt1.SelectAll()
            Exit Sub

        End If

        Me.Close()

    End Sub
End Class
