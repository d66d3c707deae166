Imports Telerik.WinControls.UI
Imports Telerik.WinControls

''' <summary>
''' The grid and the add, remove and edit buttons come from the designer.
''' </summary>
Public Class ListEditorForm
    Inherits UI.RadForm

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

End Class
