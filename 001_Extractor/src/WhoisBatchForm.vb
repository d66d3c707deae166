Imports Chilkat
Imports Telerik.WinControls.UI
Imports Telerik.WinControls

''' <summary>
''' The RadForm base class is declared in the designer partial, not here.
''' </summary>
Public Class WhoisBatchForm

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

End Class
