''' <summary>
''' Dialog that lists the sending history of one email address in a grid. The caller sets Email and
''' EmailID before showing it. On load, the form scales itself, builds three columns, titles the
''' window with the address and binds the rows loaded for EmailID. Double-clicking a row stores its
''' MessageGuid in MessageGuidToOpen and sets DialogResult to Yes, so the caller reads that property
''' after a Yes result.
''' </summary>
Public Class frmHistory
    Private _Email As String
    Private _EmailID As Integer
    Private _MessageGuidToOpen As String

    Property Email As String
        Get
            Return _Email
        End Get
        Set(value As String)
            _Email = value
        End Set
    End Property

    Property EmailID As Integer
        Get
            Return _EmailID
        End Get
        Set(value As Integer)
            _EmailID = value
        End Set
    End Property

    Property MessageGuidToOpen As String
        Get
            Return _MessageGuidToOpen
        End Get
        Set(value As String)
            _MessageGuidToOpen = value
        End Set
    End Property


    Private Sub frmHistory_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The same factor scales width and height; if scaling throws, the form keeps its
            ' designed size.
            Me.Size = New Size(CInt(Me.Size.Width * _Other.GetScalingFactor(Me)), CInt(Me.Size.Height * _Other.GetScalingFactor(Me)))
        Catch ex As Exception
        End Try

        LW1.ThemeName = "FluentMy"
        PrepareLW1()

        ' Email is read here, so it must be set before the form loads.
        Me.Text = common.Translations.GetText("SendingHistory", -1) & ": " & Email
        LW1.DataSource = _SQL.LoadEmailHistory(EmailID)
    End Sub

    Private Sub PrepareLW1()
        _Other.GridViewPrepare(LW1, True)
        Try

            ' Columns bind by field name (DateTime1, MessageSubject, Status) on the history rows,
            ' with translated headers.
            Dim MyColumn1 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn(common.Translations.GetText("Date", -1), "DateTime1")
            LW1.Columns.Add(MyColumn1)

            Dim MyColumn2 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn(common.Translations.GetText("Message", -1), "MessageSubject")
            LW1.Columns.Add(MyColumn2)

            Dim MyColumn3 As Telerik.WinControls.UI.GridViewTextBoxColumn = New Telerik.WinControls.UI.GridViewTextBoxColumn(common.Translations.GetText("Status", -1), "Status")
            LW1.Columns.Add(MyColumn3)


        Catch ex As Exception

        End Try

    End Sub


    Private Sub LW1_CellFormatting(sender As Object, e As Telerik.WinControls.UI.CellFormattingEventArgs) Handles LW1.CellFormatting
        If e.CellElement.IsElementVisible Then
            ' Grid cell elements are reused across rows, so the colour set below is cleared first
            ' to keep it from showing on other cells.
            e.CellElement.ResetValue(Telerik.WinControls.VisualElement.ForeColorProperty, Telerik.WinControls.ValueResetFlags.Local)
            ' Index 2 is the Status column, the third one added in PrepareLW1.
            If e.CellElement.ColumnIndex = 2 Then
                Dim EmailHistoryClass = TryCast(e.Row.DataBoundItem, EmailHistoryClass)
                If Not EmailHistoryClass Is Nothing Then

                    ' Any other status keeps its raw text and default colour.
                    Select Case EmailHistoryClass.Status
                        Case SettingsClass.ReportClass.SendingStatusEnum.Processed
                            e.CellElement.Text = "OK"
                            e.CellElement.ForeColor = Color.Green
                        Case SettingsClass.ReportClass.SendingStatusEnum.Failed
                            e.CellElement.Text = "Failed"
                            e.CellElement.ForeColor = Color.Red
                    End Select

                End If
            End If
        End If
    End Sub

    Private Sub LW1_CellDoubleClick(sender As Object, e As Telerik.WinControls.UI.GridViewCellEventArgs) Handles LW1.CellDoubleClick
        Dim EmailHistoryClass = TryCast(e.Row.DataBoundItem, EmailHistoryClass)
        If Not EmailHistoryClass Is Nothing Then
            MessageGuidToOpen = EmailHistoryClass.MessageGuid
            Me.DialogResult = System.Windows.Forms.DialogResult.Yes
        End If
    End Sub
End Class
