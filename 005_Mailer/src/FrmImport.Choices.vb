''' <summary>
''' The wizard's choices as the import reads them: each source has its own page of controls.
''' </summary>
Partial Public Class FrmImport

    ''' <summary>Rows of a project that the field linking looks at.</summary>
    Private Const MaxPreview As Integer = 100
    ''' <summary>Contacts imported between two refreshes of the counters.</summary>
    Private Const UpdateInterface As Integer = 10

    Private Function ImportPath() As String
        Select Case ImportMode
            Case ImportStepEnum.ImportFromTXT : Return txtTXTfile.Text
            Case ImportStepEnum.ImportFromXLS : Return txtXLSfile.Text
            Case ImportStepEnum.ImportFromLEPLVP : Return txtLEP_LVP_File.Text
            Case Else : Return txtFile.Text
        End Select
    End Function

    ''' <summary>The separator chosen (Tab, comma, semicolon); plain text and the clipboard have none.</summary>
    Private Function ImportDelimiter() As String
        Dim cmb = If(ImportMode = ImportStepEnum.ImportFromURL, cmbURLTab, cmbFileTab)
        If ImportMode <> ImportStepEnum.ImportFromFile AndAlso ImportMode <> ImportStepEnum.ImportFromURL Then Return ""
        Select Case cmb.SelectedIndex
            Case 0 : Return vbTab
            Case 1 : Return ","
            Case Else : Return ";"
        End Select
    End Function

    ''' <summary>0 adds the addresses, any other value removes them.</summary>
    Private Function ImportOperation() As Integer
        If radioRemoveEmails.IsChecked Then Return 1
        If radioUnsubscribe.IsChecked Then Return 2
        Return 0
    End Function

    Private Function ImportFirstLineFields() As Boolean
        Select Case ImportMode
            Case ImportStepEnum.ImportFromURL : Return chkURLFirstLineFields.Checked
            Case ImportStepEnum.ImportFromXLS : Return chkXLSFirstLineFields.Checked
            Case ImportStepEnum.ImportFromFile : Return chkFileFirstLineFields.Checked
            Case Else : Return False
        End Select
    End Function

    Private Function ImportSubscribeIfExists() As Boolean
        Select Case ImportMode
            Case ImportStepEnum.ImportFromURL : Return chkURLSubscribeExists.Checked
            Case ImportStepEnum.ImportFromClipboard : Return chkClipboardSubscribeExists.Checked
            Case ImportStepEnum.ImportFromTXT : Return chkTXTFileSubscribeExists.Checked
            Case ImportStepEnum.ImportFromXLS : Return chkXLSSubscribeExists.Checked
            Case ImportStepEnum.ImportFromLEPLVP : Return chkSubscribeRenew_LEP_LVP_File.Checked
            Case Else : Return chkFileSubscribeExists.Checked
        End Select
    End Function

End Class
