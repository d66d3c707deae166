Imports common

Public Class FrmOpenFile
    ''' <summary>
    ''' The theme is applied on Initialized, so it is in place before Load resizes the form and sets
    ''' its texts.
    ''' </summary>
    Private Sub FrmOpenFile_Initialized(sender As Object, e As EventArgs) Handles Me.Initialized
        MainModule.ApplyTheme(Me)
    End Sub
    Private Sub FrmOpenFile_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Width and height are multiplied by the same scaling factor, so a 400x300 form with a
            ' factor of 1.5 becomes 600x450. Any exception is swallowed, and the form then keeps
            ' its designer size.
            Me.Size = New Size(CInt(Me.Size.Width * _Other.GetScalingFactor(Me)), CInt(Me.Size.Height * _Other.GetScalingFactor(Me)))
        Catch ex As Exception

        End Try
        Me.Text = Translations.GetText("ImportEmails", -1)
        Me.RadLabel1.Text = Translations.GetText("File", -1)
        Me.RadButton1.Text = Translations.GetText("Browse", -1)
        Me.radioCSV.Text = Translations.GetText("CSVFile", -1)
        Me.radioExcel.Text = Translations.GetText("ExcelFile", -1)
        Me.radioTXT.Text = Translations.GetText("TextFile", -1)
        Me.RadLabel2.Text = Translations.GetText("Delim", -1)
        chkClear.Text = Translations.GetText("ClearList", -1)
        chkUnique.Text = Translations.GetText("NewOnly", -1)

        btnHelp.Text = Translations.GetText("Help", -1)
        btnCancel.Text = Translations.GetText("Cancel", -1)

        ' The items are added in a fixed order, so index 0 is tab, 1 is comma and 2 is semicolon.
        ' The browse handler selects the delimiter by these indexes.
        cmbDelim.Items.Clear()
        cmbDelim.Items.Add(Translations.GetText("Tab", -1))
        cmbDelim.Items.Add(Translations.GetText("Comma", -1))
        cmbDelim.Items.Add(Translations.GetText("Semicolon", -1))
        ' Semicolon is the default delimiter until a CSV file's contents suggest another.
        cmbDelim.SelectedIndex = 2
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Only an empty path is rejected here. Setting DialogResult closes the modal dialog and
        ' returns OK to the caller.
        If txtFile.Text = "" Then
            MsgBox(Translations.GetText("ChooseFile", -1), MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub RadButton1_Click(sender As Object, e As EventArgs) Handles RadButton1.Click
        Using ofd As New OpenFileDialog
            ofd.CheckFileExists = True
            ofd.CheckPathExists = True
            ofd.Filter = "All supported formats (*.csv;*.xls;*.xlsx;*.txt;*.lep;*.lvp)|*.csv;*.xls;*.xlsx;*.txt;*.lep;*.lvp|All files (*.*)|*.*"
            ofd.RestoreDirectory = True
            ofd.ShowReadOnly = True
            If ofd.ShowDialog = Windows.Forms.DialogResult.OK Then
                txtFile.Text = ofd.FileName
                ' The extension checks ignore case because the name is lowercased first. The first
                ' extension that matches decides which format radio button is checked.
                If ofd.FileName.ToLower.EndsWith(".csv") = True Then
                    radioCSV.Checked = True
                    Dim s As String
                    Try
                        ' The whole file is read to guess its delimiter. Semicolon wins over
                        ' comma, so a file containing both selects index 2. If neither appears, or
                        ' the read fails, the current selection is left unchanged.
                        s = IO.File.ReadAllText(ofd.FileName)
                        If s = "" Then
                            Exit Sub
                        End If
                        If s.Contains(";") = True Then
                            cmbDelim.SelectedIndex = 2
                            Exit Sub
                        End If
                        If s.Contains(",") = True Then
                            cmbDelim.SelectedIndex = 1
                            Exit Sub
                        End If
                    Catch
                    End Try
                Else
                    If ofd.FileName.ToLower.EndsWith(".xls") = True OrElse ofd.FileName.ToLower.EndsWith(".xlsx") = True Then
                        radioExcel.Checked = True
                    Else
                        If ofd.FileName.ToLower.EndsWith(".txt") = True Then
                            radioTXT.Checked = True
                        Else
                            ' .lvp and .lep files select radioZalveNoProject. Any other extension
                            ' leaves every radio button as it was.
                            If ofd.FileName.ToLower.EndsWith(".lvp") = True OrElse ofd.FileName.ToLower.EndsWith(".lep") = True Then
                                radioZalveNoProject.Checked = True
                            End If
                        End If
                    End If
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' The timer polls the CSV radio button, so the delimiter box is enabled only while CSV is
    ''' chosen.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If radioCSV.Checked = True Then
            cmbDelim.Enabled = True
        Else
            cmbDelim.Enabled = False
        End If
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        ' This opens the manual at the import_kontaktov page.
        GoManual(ManualPageEnum.import_kontaktov)
    End Sub
End Class
