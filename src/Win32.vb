Public Class Win32

    'Declare the Win32 Decllarations here 

    'Used to send an K'ill (Nothing to do with being bad)
    Public Declare Function FindWindow Lib "coredll.dll" (ByVal lpClassName As String, _
                            ByVal lpWindowName As String) As Integer

    Public Declare Function SendMessage Lib "coredll.dll" (ByVal hWnd As Integer, _
                            ByVal Msg As Integer, _
                            ByVal wParam As Integer, _
                            ByVal lParam As Integer) As Integer

    Public Declare Function RegisterWindowMessage Lib "coredll.dll" (ByVal lpMessage As String) As Integer

    ''' <summary>
    ''' Sending WM_SYSCOMMAND with SC_CLOSE asks a window to close, like its close button.
    ''' </summary>
    Public Const WM_SYSCOMMAND As Integer = &H112
    Public Const SC_CLOSE As Integer = &HF060

End Class
