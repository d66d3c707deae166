' Builds a statistics page for the email list identified by CurrentEmailListID. On load, the form
' scales itself, shows a translated "calculating" page, builds the grid's two columns, and starts
' DoCalc on a background task. DoCalc runs a fixed series of SQLite queries on one connection and
' collects one StatsClassItem per statistic. It then switches to the result page on the UI thread
' and binds the list to LW1. LW1_CellFormatting uses each item's Type to pick the name cell's icon
' and text colour. Percentages depend on totals that earlier queries in DoCalc set, so the query
' order matters.
Imports System.Data.SqlClient
Imports System.Data.SQLite
Imports Telerik.WinControls.UI
Imports common
Public Class frmStats

#Region "FORM"
    Private Sub frmStats_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Both dimensions are multiplied by the same factor, so 400x300 at a factor of 1.5
            ' becomes 600x450. Any failure leaves the designer size in place.
            Me.Size = New Size(Me.Size.Width * _Other.GetScalingFactor(Me), Me.Size.Height * _Other.GetScalingFactor(Me))
        Catch ex As Exception
        End Try

        Me.Text = Translations.GetText("Stats", -1)
        RadLabel1.Text = Translations.GetText("Calculating_", -1)

        Me.Tabs.ThemeName = "FluentMy"
        LW1.ThemeName = "FluentMy"

        ' Collapses the first child of the strip view element. Pages then change only from code:
        ' Tab1 while waiting and Tab2 once results arrive.
        CType(Me.Tabs.ViewElement, RadPageViewStripElement).Children(0).Visibility = Telerik.WinControls.ElementVisibility.Collapsed

        ' Tab1 holds RadLabel1, which shows the waiting text or, later, a query error message.
        Me.Tabs.SelectedPage = Me.Tab1

        ' The Name and Value columns must exist before DoCalc binds its list, because the grid
        ' maps them by field name.
        PrepareLW1()

        ' The queries run off the UI thread so the form stays responsive. Results and errors
        ' return to the form only through BeginInvoke.
        Task.Run(Sub()
                     Try
                         DoCalc()
                     Catch ex As Exception
                         ' A failed query is shown on the waiting page. If the form has already
                         ' closed there is nothing left to update.
                         If Not Me.IsDisposed AndAlso Me.IsHandleCreated Then
                             ' BeginInvoke can still throw if the handle is destroyed between the
                             ' check and the call, so that case is swallowed.
                             Try
                                 Me.BeginInvoke(Sub() RadLabel1.Text = ex.Message)
                             Catch
                             End Try
                         End If
                     End Try
                 End Sub)
    End Sub
#End Region

#Region "CALCULATE"
    ''' <summary>
    ''' Keeps the nested type's names from being renamed. The grid reads the properties "Name" and
    ''' "Value" by their string names.
    ''' </summary>
    <System.Reflection.Obfuscation(Feature:="renaming", Exclude:=True)>
    Private Class StatsClass
        ''' <summary>
        ''' One member per statistic row. It selects the translated label in Name and the icon and
        ''' colour in LW1_CellFormatting.
        ''' </summary>
        Public Enum TypeEnum
            Total
            Subscribed
            Unsubscribed
            Active
            Inactive
            SentEmails
            SentOK
            SentFailed
            FirstMailing
            LastMailing
            SentLists
        End Enum

        Public Class StatsClassItem


            Public Property Type As TypeEnum
            ''' <summary>
            ''' Held as text. Counts and dates are converted to strings when assigned, and
            ''' percentage rows carry the form "count (pct%)".
            ''' </summary>
            Public Property Value As String

            ''' <summary>
            ''' Computed on every read from Type and the current translations. Each of the eleven
            ''' enum members has a case, so result is always assigned.
            ''' </summary>
            Public ReadOnly Property Name As String
                Get
                    Dim result As String
                    Select Case Me.Type
                        Case TypeEnum.Total
                            result = Translations.GetText("EmailsTotal", -1)
                        Case TypeEnum.Subscribed
                            result = Translations.GetText("Subscribed2", -1)
                        Case TypeEnum.Unsubscribed
                            result = Translations.GetText("Unsubscribed2", -1)
                        Case TypeEnum.Active
                            result = Translations.GetText("Enabled", -1)
                        Case TypeEnum.Inactive
                            result = Translations.GetText("Disabled", -1)
                        Case TypeEnum.SentEmails
                            result = Translations.GetText("Sent", -1) & ":"
                        Case TypeEnum.SentOK
                            result = Translations.GetText("SentOK", -1)
                        Case TypeEnum.SentFailed
                            result = Translations.GetText("SentFailed", -1)
                        Case TypeEnum.FirstMailing
                            result = Translations.GetText("FirstMailing", -1)
                        Case TypeEnum.LastMailing
                            result = Translations.GetText("LastMailing", -1)
                        Case TypeEnum.SentLists
                            result = Translations.GetText("SentLists", -1)
                    End Select
                    Return result
                End Get
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Runs on the background task started in frmStats_Load. Rows appear in the grid in the order
    ''' they are added here, not in enum order: FirstMailing and LastMailing come after SentLists.
    ''' Any exception propagates to the task's catch, which shows the message on the waiting page.
    ''' </summary>
    Private Sub DoCalc()
        Dim AllStats As New List(Of StatsClass.StatsClassItem)
        Using SQ As New SQLiteConnection
            SQ.ConnectionString = _Settings.Settings1.dbString
            SQ.Open()

            ' Starts at 1, and a count of 0 is replaced by 1, so the percentage divisor is never
            ' zero. An empty list then shows "0 (0%)" rather than failing.
            Dim TotalEmails As Integer = 1

            'TOTAL EMAILS
            Using COM As New SQLiteCommand
                COM.Connection = SQ
                COM.CommandText = "SELECT COUNT(ID) FROM Emails WHERE ListID=@ListID"
                COM.Parameters.AddWithValue("@ListID", CurrentEmailListID)
                Using sqlQuery As SQLiteDataReader = COM.ExecuteReader()
                    ' COUNT always returns exactly one non-null row, so exactly one Total row is
                    ' added.
                    Do While sqlQuery.Read()
                        If Not sqlQuery.IsDBNull(0) Then
                            AllStats.Add(New StatsClass.StatsClassItem() With {.Type = StatsClass.TypeEnum.Total, .Value = sqlQuery.GetInt32(0)})
                            TotalEmails = sqlQuery.GetInt32(0)
                            If TotalEmails = 0 Then TotalEmails = 1
                        End If
                    Loop
                End Using
            End Using

            'SUBSCRIBED EMAILS
            Using COM As New SQLiteCommand
                COM.Connection = SQ
                COM.CommandText = "SELECT COUNT(ID) FROM Emails WHERE IsSubscribed=1 AND ListID=@ListID"
                COM.Parameters.AddWithValue("@ListID", CurrentEmailListID)
                Using sqlQuery As SQLiteDataReader = COM.ExecuteReader()
                    Do While sqlQuery.Read()
                        If Not sqlQuery.IsDBNull(0) Then
                            ' Example: 37 subscribed out of 150 total gives 37*100/150 = 24.67,
                            ' and Int truncates this to 24, so the value is "37 (24%)". Rows whose
                            ' IsSubscribed is neither 1 nor 0 fall into neither this count nor the
                            ' next one.
                            AllStats.Add(New StatsClass.StatsClassItem() With {.Type = StatsClass.TypeEnum.Subscribed, .Value = sqlQuery.GetInt32(0) & " (" & Int(sqlQuery.GetInt32(0) * 100 / TotalEmails) & "%)"})
                        End If
                    Loop
                End Using
            End Using

            'UNSUBSCRIBED EMAILS
            Using COM As New SQLiteCommand
                COM.Connection = SQ
                COM.CommandText = "SELECT COUNT(ID) FROM Emails WHERE IsSubscribed=0 AND ListID=@ListID"
                COM.Parameters.AddWithValue("@ListID", CurrentEmailListID)
                Using sqlQuery As SQLiteDataReader = COM.ExecuteReader()
                    Do While sqlQuery.Read()
                        If Not sqlQuery.IsDBNull(0) Then
                            AllStats.Add(New StatsClass.StatsClassItem() With {.Type = StatsClass.TypeEnum.Unsubscribed, .Value = sqlQuery.GetInt32(0) & " (" & Int(sqlQuery.GetInt32(0) * 100 / TotalEmails) & "%)"})
                        End If
                    Loop
                End Using
            End Using

            'ACTIVE EMAILS
            Using COM As New SQLiteCommand
                COM.Connection = SQ
                COM.CommandText = "SELECT COUNT(ID) FROM Emails WHERE IsActive=1 AND ListID=@ListID"
                COM.Parameters.AddWithValue("@ListID", CurrentEmailListID)
                Using sqlQuery As SQLiteDataReader = COM.ExecuteReader()
                    Do While sqlQuery.Read()
                        If Not sqlQuery.IsDBNull(0) Then
                            ' Uses the same TotalEmails divisor as the subscription rows, so
                            ' Active and Inactive are percentages of all emails in the list.
                            AllStats.Add(New StatsClass.StatsClassItem() With {.Type = StatsClass.TypeEnum.Active, .Value = sqlQuery.GetInt32(0) & " (" & Int(sqlQuery.GetInt32(0) * 100 / TotalEmails) & "%)"})
                        End If
                    Loop
                End Using
            End Using

            'INACTIVE EMAILS
            Using COM As New SQLiteCommand
                COM.Connection = SQ
                COM.CommandText = "SELECT COUNT(ID) FROM Emails WHERE IsActive=0 AND ListID=@ListID"
                COM.Parameters.AddWithValue("@ListID", CurrentEmailListID)
                Using sqlQuery As SQLiteDataReader = COM.ExecuteReader()
                    Do While sqlQuery.Read()
                        If Not sqlQuery.IsDBNull(0) Then
                            AllStats.Add(New StatsClass.StatsClassItem() With {.Type = StatsClass.TypeEnum.Inactive, .Value = sqlQuery.GetInt32(0) & " (" & Int(sqlQuery.GetInt32(0) * 100 / TotalEmails) & "%)"})
                        End If
                    Loop
                End Using
            End Using

            ' Same guard as TotalEmails: it defaults to 1, and 0 becomes 1, so the SentOK and
            ' SentFailed percentages cannot divide by zero.
            Dim TotalReports As Integer = 1

            'SENT EMAILS
            Using COM As New SQLiteCommand
                COM.Connection = SQ
                ' The WHERE on E.ListID rejects reports with no matching email, because their
                ' ListID is NULL. The LEFT JOIN therefore counts only reports linked to an email
                ' in this list.
                COM.CommandText = "SELECT COUNT(R.ID) FROM Reports AS R
                                LEFT JOIN Emails AS E ON E.ID=R.EmailID
                                WHERE E.ListID=@ListID"
                COM.Parameters.AddWithValue("@ListID", CurrentEmailListID)
                Using sqlQuery As SQLiteDataReader = COM.ExecuteReader()
                    Do While sqlQuery.Read()
                        If Not sqlQuery.IsDBNull(0) Then
                            AllStats.Add(New StatsClass.StatsClassItem() With {.Type = StatsClass.TypeEnum.SentEmails, .Value = sqlQuery.GetInt32(0)})
                            TotalReports = sqlQuery.GetInt32(0)
                            If TotalReports = 0 Then TotalReports = 1
                        End If
                    Loop
                End Using
            End Using

            'SENT OK
            Using COM As New SQLiteCommand
                COM.Connection = SQ
                ' Reports with a Status other than 1 or 2 count toward SentEmails but toward
                ' neither this row nor SentFailed. The two percentages therefore need not add up
                ' to 100.
                COM.CommandText = "SELECT COUNT(R.ID) FROM Reports AS R
                                LEFT JOIN Emails AS E ON E.ID=R.EmailID
                                WHERE R.Status=1 AND E.ListID=@ListID"
                COM.Parameters.AddWithValue("@ListID", CurrentEmailListID)
                Using sqlQuery As SQLiteDataReader = COM.ExecuteReader()
                    Do While sqlQuery.Read()
                        If Not sqlQuery.IsDBNull(0) Then
                            ' Example: 45 OK out of 60 reports gives 45*100/60 = 75, so the value
                            ' is "45 (75%)".
                            AllStats.Add(New StatsClass.StatsClassItem() With {.Type = StatsClass.TypeEnum.SentOK, .Value = sqlQuery.GetInt32(0) & " (" & Int(sqlQuery.GetInt32(0) * 100 / TotalReports) & "%)"})
                        End If
                    Loop
                End Using
            End Using

            'SENT FAILED
            Using COM As New SQLiteCommand
                COM.Connection = SQ
                COM.CommandText = "SELECT COUNT(R.ID) FROM Reports AS R
                                LEFT JOIN Emails AS E ON E.ID=R.EmailID
                                WHERE R.Status=2 AND E.ListID=@ListID"
                COM.Parameters.AddWithValue("@ListID", CurrentEmailListID)
                Using sqlQuery As SQLiteDataReader = COM.ExecuteReader()
                    Do While sqlQuery.Read()
                        If Not sqlQuery.IsDBNull(0) Then
                            AllStats.Add(New StatsClass.StatsClassItem() With {.Type = StatsClass.TypeEnum.SentFailed, .Value = sqlQuery.GetInt32(0) & " (" & Int(sqlQuery.GetInt32(0) * 100 / TotalReports) & "%)"})
                        End If
                    Loop
                End Using
            End Using

            'SENT LISTS
            Using COM As New SQLiteCommand
                COM.Connection = SQ
                ' Reads the list's own MailingsCount rather than counting reports. If no Lists row
                ' has this ID, no SentLists row is added. A NULL count is shown as 0.
                COM.CommandText = "SELECT MailingsCount FROM Lists WHERE ID=@ListID"
                COM.Parameters.AddWithValue("@ListID", CurrentEmailListID)
                Using sqlQuery As SQLiteDataReader = COM.ExecuteReader()
                    Do While sqlQuery.Read()
                        If Not sqlQuery.IsDBNull(0) Then
                            AllStats.Add(New StatsClass.StatsClassItem() With {.Type = StatsClass.TypeEnum.SentLists, .Value = sqlQuery.GetInt32(0)})
                        Else
                            AllStats.Add(New StatsClass.StatsClassItem() With {.Type = StatsClass.TypeEnum.SentLists, .Value = 0})
                        End If
                    Loop
                End Using
            End Using

            'FIRST MAILING IN DATE/TIME
            Using COM As New SQLiteCommand
                COM.Connection = SQ
                ' MIN over no matching reports returns a single NULL. The IsDBNull check then
                ' skips the row, so a list with no reports has no FirstMailing or LastMailing
                ' entry.
                COM.CommandText = "SELECT MIN(R.DateTime1) FROM Reports AS R
                                    LEFT JOIN Emails AS E ON E.ID=R.EmailID
                                    WHERE E.ListID=@ListID"
                COM.Parameters.AddWithValue("@ListID", CurrentEmailListID)
                Using sqlQuery As SQLiteDataReader = COM.ExecuteReader()
                    Do While sqlQuery.Read()
                        If Not sqlQuery.IsDBNull(0) Then
                            ' The DateTime is converted to text with the current culture's format
                            ' when assigned to Value.
                            AllStats.Add(New StatsClass.StatsClassItem() With {.Type = StatsClass.TypeEnum.FirstMailing, .Value = sqlQuery.GetDateTime(0)})
                        End If
                    Loop
                End Using
            End Using

            'LAST MAILING IN DATE/TIME
            Using COM As New SQLiteCommand
                COM.Connection = SQ
                COM.CommandText = "SELECT MAX(R.DateTime1) FROM Reports AS R
                                    LEFT JOIN Emails AS E ON E.ID=R.EmailID
                                    WHERE E.ListID=@ListID"
                COM.Parameters.AddWithValue("@ListID", CurrentEmailListID)
                Using sqlQuery As SQLiteDataReader = COM.ExecuteReader()
                    Do While sqlQuery.Read()
                        If Not sqlQuery.IsDBNull(0) Then
                            AllStats.Add(New StatsClass.StatsClassItem() With {.Type = StatsClass.TypeEnum.LastMailing, .Value = sqlQuery.GetDateTime(0)})
                        End If
                    Loop
                End Using
            End Using


            ' End Using would also close the connection. Closing it explicitly releases it before
            ' the UI update is queued.
            SQ.Close()
        End Using

        ' Marshals the page switch and the binding onto the UI thread. LW1 is a control and must
        ' not be touched from the background task.
        Me.BeginInvoke(Sub()
                           Tabs.SelectedPage = Tab2
                           ' Binding the whole list at once means the grid displays the rows in
                           ' the order DoCalc added them.
                           LW1.DataSource = AllStats
                       End Sub)
    End Sub
#End Region

#Region "LW1"
    Private Sub PrepareLW1()
        GridViewPrepare(LW1, True)

        ' Headers are hidden because each row is a self-describing label/value pair.
        Me.LW1.ShowColumnHeaders = False
        Try
            ' The field names must match StatsClassItem's Name and Value properties for the bound
            ' rows to fill these columns.
            Dim col1 As New GridViewTextBoxColumn("Name", "Name")
            col1.WrapText = True
            ' Lets the translated label text use the grid's HTML-like formatting in the name
            ' column.
            col1.DisableHTMLRendering = False
            Me.LW1.Columns.Add(col1)
            Dim col2 As New GridViewTextBoxColumn("Value", "Value")
            col2.WrapText = True
            Me.LW1.Columns.Add(col2)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Cell elements are reused as the grid lays out rows. Every branch therefore sets the image
    ''' and the colour explicitly, including Nothing and Black; otherwise a reused element could
    ''' keep another row's icon or colour.
    ''' </summary>
    Private Sub LW1_CellFormatting(sender As Object, e As CellFormattingEventArgs) Handles LW1.CellFormatting
        If e.CellElement.IsElementVisible Then
            ' Only the name column is decorated; the value column keeps its default look.
            If e.CellElement.ColumnIndex = 0 Then
                ' Every row bound in DoCalc is a StatsClassItem, so the cast yields an item here.
                Dim item As StatsClass.StatsClassItem = TryCast(e.Row.DataBoundItem, StatsClass.StatsClassItem)
                Select Case item.Type
                    Case StatsClass.TypeEnum.Active
                        CType(e.CellElement, LightVisualElement).Image = My.Resources.check16_2
                    Case StatsClass.TypeEnum.Inactive
                        CType(e.CellElement, LightVisualElement).Image = My.Resources.uncheck16_2
                    Case StatsClass.TypeEnum.Subscribed
                        CType(e.CellElement, LightVisualElement).Image = My.Resources.flag_green_16
                    Case StatsClass.TypeEnum.Unsubscribed
                        CType(e.CellElement, LightVisualElement).Image = My.Resources.flag_red_16
                    ' Other statistic types show no icon.
                    Case Else
                        CType(e.CellElement, LightVisualElement).Image = Nothing
                End Select

                ' The current row always gets white text. Other rows are green for SentOK, red for
                ' SentFailed and black for everything else.
                If Not e.Row.IsCurrent Then
                    Select Case item.Type
                        Case StatsClass.TypeEnum.SentOK
                            e.CellElement.ForeColor = Color.Green
                        Case StatsClass.TypeEnum.SentFailed
                            e.CellElement.ForeColor = Color.Red
                        Case Else
                            e.CellElement.ForeColor = Color.Black
                    End Select
                Else
                    e.CellElement.ForeColor = Color.White
                End If
            End If
        End If
    End Sub
#End Region

End Class
