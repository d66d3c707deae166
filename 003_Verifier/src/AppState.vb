''' <summary>
''' These fields are shared across the whole process. Fields declared without New stay Nothing until
''' something assigns them.
''' </summary>
Partial Friend Module MainModule
    Friend HighlightColor As Color
    Public Log As common.MainLog
    Public ValidatorData As common.ValidatorDataClass
    Public ValidatorData_Previous As common.ValidatorDataClass
    Public IsRunning As Boolean
    Public frmWaitInstance As FrmProcessing
    Friend CurrentTracker As ProgressTracker
    Friend VerifierThreads As List(Of Verifier.VerifierThreadsClass)
    Friend nReminder As Integer
    Friend strLicenseeFullName As String
    Friend nRegCode As String

    ''' <summary>
    ''' Gives a form the program's theme, the one its designers name.
    ''' </summary>
    Friend Sub ApplyTheme(ByVal frm As Form)
        Dim rf = TryCast(frm, Telerik.WinControls.UI.RadForm)
        If rf IsNot Nothing Then rf.ThemeName = "Office2016"
    End Sub

    ''' <summary>
    ''' This computer's ID: a hash of its name and of the user's, the same on every run.
    ''' </summary>
    Friend Function GetID() As String
        Using md5 = Security.Cryptography.MD5.Create()
            Return BitConverter.ToString(md5.ComputeHash(Text.Encoding.UTF8.GetBytes(Environment.MachineName & "|" & Environment.UserName))).Replace("-", "")
        End Using
    End Function
End Module
