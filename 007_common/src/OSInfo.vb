' Reports operating-system details by creating a new ComputerInfo from the Visual Basic runtime on
' each property read. Bits comes from the pointer size instead.
Imports Microsoft.VisualBasic.Devices

Public Module OSInfo
    Public ReadOnly Property GetName() As String
        Get
            Dim osinfoClass As New ComputerInfo
            GetName = osinfoClass.OSFullName
        End Get
    End Property

    Public ReadOnly Property Bits() As Integer
        Get
            ' IntPtr.Size is 4 in a 32-bit process and 8 in a 64-bit one, which gives 32 or 64. It
            ' describes the process, not the OS, so a 32-bit process on 64-bit Windows reports 32.
            Return IntPtr.Size * 8
        End Get
    End Property

    Public ReadOnly Property GetPlatform() As String
        Get
            Dim osinfoClass As New ComputerInfo
            GetPlatform = osinfoClass.OSPlatform
        End Get
    End Property

    Public ReadOnly Property GetVersion() As String
        Get
            Dim osinfoClass As New ComputerInfo
            GetVersion = osinfoClass.OSVersion
        End Get
    End Property

End Module
