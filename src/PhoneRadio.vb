''' <summary>
''' Switches the phone's cellular radio between full and minimum equipment state through TAPI.
''' SwitchOn and SwitchOff pass a level to SetEquipmentState. That method initializes a line
''' application, opens the cellular line, sets the state, then closes the line and shuts the
''' application down. No handle is kept between calls, so each switch opens and releases its own
''' session, and any failure is reported in a message box rather than returned.
''' </summary>
Public Class PhoneRadio

    ' The cellular radio is switched through the phone's telephony API (TAPI) on the cellular line.
    Private Declare Function lineInitializeEx Lib "coredll.dll" (ByRef lphLineApp As IntPtr, ByVal hInstance As IntPtr, _
                            ByVal lpfnCallback As IntPtr, ByVal lpszFriendlyAppName As String, ByRef lpdwNumDevs As Integer, _
                            ByRef lpdwAPIVersion As Integer, ByRef lpLineInitializeExParams As LINEINITIALIZEEXPARAMS) As Integer
    Private Declare Function lineOpen Lib "coredll.dll" (ByVal hLineApp As IntPtr, ByVal dwDeviceID As Integer, ByRef lphLine As IntPtr, _
                            ByVal dwAPIVersion As Integer, ByVal dwExtVersion As Integer, ByVal dwCallbackInstance As IntPtr, _
                            ByVal dwPrivileges As Integer, ByVal dwMediaModes As Integer, ByVal lpCallParams As IntPtr) As Integer
    Private Declare Function lineSetEquipmentState Lib "cellcore.dll" (ByVal hLine As IntPtr, ByVal dwState As Integer) As Integer
    Private Declare Function lineClose Lib "coredll.dll" (ByVal hLine As IntPtr) As Integer
    Private Declare Function lineShutdown Lib "coredll.dll" (ByVal hLineApp As IntPtr) As Integer

    ''' <summary>
    ''' Passed ByRef to lineInitializeEx, which reads dwTotalSize as the buffer size, so that field
    ''' is set from Marshal.SizeOf before the call.
    ''' </summary>
    Private Structure LINEINITIALIZEEXPARAMS
        Public dwTotalSize As Integer
        Public dwNeededSize As Integer
        Public dwUsedSize As Integer
        Public dwOptions As Integer
        Public hEvent As IntPtr
        Public dwCompletionKey As Integer
    End Structure

    Private Const LINEINITIALIZEEXOPTION_USEEVENT As Integer = 2
    ''' <summary>
    ''' Offered as the API version wanted; lineInitializeEx writes back the version in use, and that
    ''' value goes to lineOpen.
    ''' </summary>
    Private Const TAPI_API_VERSION As Integer = &H20000
    Private Const LINECALLPRIVILEGE_NONE As Integer = 1
    Private Const LINEMEDIAMODE_INTERACTIVEVOICE As Integer = 4
    ' The phone has one cellular line, device 0.
    Private Const CELLULAR_LINE As Integer = 0
    Private Const LINEEQUIPSTATE_MINIMUM As Integer = 1
    Private Const LINEEQUIPSTATE_FULL As Integer = 5

    Public Sub SwitchOn()
        SetEquipmentState(LINEEQUIPSTATE_FULL)
    End Sub

    Public Sub SwitchOff()
        SetEquipmentState(LINEEQUIPSTATE_MINIMUM)
    End Sub

    Private Sub SetEquipmentState(ByVal state As Integer)
        Dim hLineApp As IntPtr
        Dim hLine As IntPtr
        Dim numDevs As Integer
        Dim version As Integer = TAPI_API_VERSION
        Dim params As New LINEINITIALIZEEXPARAMS
        params.dwTotalSize = Runtime.InteropServices.Marshal.SizeOf(params)
        params.dwOptions = LINEINITIALIZEEXOPTION_USEEVENT
        Try
            ' ret keeps the code of the last call made, so a failure at any step reaches the check
            ' below.
            Dim ret As Integer = lineInitializeEx(hLineApp, IntPtr.Zero, IntPtr.Zero, "TProfiler", numDevs, version, params)
            If ret = 0 Then
                ret = lineOpen(hLineApp, CELLULAR_LINE, hLine, version, 0, IntPtr.Zero, LINECALLPRIVILEGE_NONE, LINEMEDIAMODE_INTERACTIVEVOICE, IntPtr.Zero)
                If ret = 0 Then
                    ret = lineSetEquipmentState(hLine, state)
                    ' Closed whatever the state change returned, and before lineShutdown, so
                    ' handles are released in reverse order of opening.
                    lineClose(hLine)
                End If
                lineShutdown(hLineApp)
            End If
            ' A negative code prints as eight hex digits, for example -1 as FFFFFFFF.
            If ret <> 0 Then MsgBox("PhoneRadio Error " & Hex(ret))
        Catch ex As Exception
            MsgBox("PhoneRadio Error " & Err.Number & ": " & Err.Description)
        End Try
    End Sub

End Class
