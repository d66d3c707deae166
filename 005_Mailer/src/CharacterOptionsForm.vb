Imports HtmlAgilityPack
Imports Telerik.WinControls.Enumerations
Imports Telerik.WinControls.UI

''' <summary>
''' Pairs with the designer partial, which declares this form's controls.
''' </summary>
Public Class CharacterOptionsForm

    Private RawString As String
    Private Shared ReadOnly Rnd1 As New Random()

    ''' <summary>
    ''' A random text made as the dialog sets it: a length between its two values, from the
    ''' character kinds that are ticked.
    ''' </summary>
    Public ReadOnly Property Perem As String
        Get
            RawString = If(chkSmall.Checked, "abcdefghijklmnopqrstuvwxyz", "") & If(chkBig.Checked, "ABCDEFGHIJKLMNOPQRSTUVWXYZ", "") &
                        If(chkNumbers.Checked, "0123456789", "") & If(chkOthers.Checked, txtOthers.Text, "")
            If RawString = "" Then Return ""
            Dim len As Integer = Rnd1.Next(CInt(Math.Min(FromValue.Value, ToValue.Value)), CInt(Math.Max(FromValue.Value, ToValue.Value)) + 1)
            Return New String(Enumerable.Range(0, len).Select(Function(i) RawString(Rnd1.Next(RawString.Length))).ToArray())
        End Get
    End Property

End Class
