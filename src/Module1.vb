' Holds the program's entry point and device helpers. Main records which launch flags were passed
' and then runs Form1, which can read the shared fields. The other members reset the device
' through coredll.dll and look up a power-state registry value name.
Imports Microsoft.Win32

Module Module1
    Public ScheduledStart As Boolean
    Public StartupStart As Boolean
    Public NMode As String = ""
    ''' <summary>
    ''' A hard reset sets the clean-reboot flag before the control call, so the flag must come
    ''' first; bc receives the returned byte count and is not read.
    ''' </summary>
    Sub ResetDevice(ByVal l_Is_HardReset As Boolean)
        Dim l_Code As Integer = &H101003C
        Dim bc As Integer
        bc = 0
        If l_Is_HardReset = True Then SetCleanRebootFlag()
        KernelIoControl(l_Code, IntPtr.Zero, 0, IntPtr.Zero, 0, bc)
    End Sub

    Public Declare Sub SetCleanRebootFlag Lib "coredll.dll" ()

    Public Declare Function KernelIoControl Lib "Coredll.dll" (ByVal dwIoControlCode As Integer, ByVal lpInBuf As IntPtr, ByVal nInBufSize As Integer, ByVal lpOutBuf As IntPtr, ByVal nOutBufSize As Integer, ByRef lpBytesReturned As Integer) As Integer
    ''' <summary>
    ''' Matching is exact and case-sensitive, unknown arguments are ignored, and either flag stays
    ''' set if repeated.
    ''' </summary>
    Public Sub Main(ByVal args() As String)
        If Not args Is Nothing AndAlso args.Length > 0 Then
            Dim s As String
            For Each s In args
                If s = "StartUp" Then StartupStart = True
                If s = "AppRunAtTime" Then ScheduledStart = True
            Next
        Else
            ScheduledStart = False
        End If
        Application.Run(New Form1)
    End Sub

    ''' <summary>
    ''' Assumes the key exists; when several value names contain the identifier, the last one
    ''' enumerated wins, and with no match the result is an empty string.
    ''' </summary>
    Public Function DevName() As String
        Dim key As RegistryKey
        Dim N As String
        key = Registry.LocalMachine.OpenSubKey("System\\CurrentControlSet\\Control\\POWER\\State")
        DevName = ""
        For Each N In key.GetValueNames
            If N.IndexOf("{98C5250D-C29A-4985-AE5F-AFE5367E5006}") <> -1 Then
                DevName = N
            End If
        Next
        key.Close()
    End Function

End Module
