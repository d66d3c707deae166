Imports HtmlAgilityPack
Imports Telerik.WinControls.Enumerations
Imports Telerik.WinControls.UI

''' <summary>
''' Pairs with the designer partial, which declares this form's controls.
''' </summary>
Public Class CharacterOptionsForm

    Private RawString As String

    ''' <summary>
    ''' A random text made as the dialog sets it: a length between its two values, from the
    ''' character kinds that are ticked.
    ''' </summary>
    Public ReadOnly Property RandomText As String
        Get
            Return common.GenerateText(Math.Min(FromValue.Value, ToValue.Value), Math.Max(FromValue.Value, ToValue.Value), chkSmall.Checked, chkBig.Checked, chkNumbers.Checked, If(chkOthers.Checked, txtOthers.Text, ""))
        End Get
    End Property

End Class
