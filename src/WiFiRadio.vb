''' <summary>
''' Powers the wireless card fully on or off through the Windows CE power manager in coredll, naming
''' the device with DevName(). Each routine first sends DevicePowerNotify with the target state,
''' then calls SetDevicePower for the same device and state, then lets pending messages run; nothing
''' is kept between calls.
''' </summary>
Public Class WiFiRadio

    Private Declare Function SetDevicePower Lib "coredll.dll" (ByVal deviceId As String, ByVal flags As Integer, ByVal state As DevicePowerState) As Integer
    Private Declare Function DevicePowerNotify Lib "coredll.dll" (ByVal deviceId As String, ByVal state As DevicePowerState, ByVal flags As Integer) As Integer

    Private Const gstrComputerName As String = "BCMSDDHD1"

    Public Enum DevicePowerState
        ''' <summary>
        ''' &amp;HFFFFFFFF is -1 as an Integer; the other members rise from FullPower 0 to Off 4,
        ''' each higher number meaning less power.
        ''' </summary>
        Unspecified = &HFFFFFFFF
        FullPower = 0
        LowPower = 1
        Standby = 2
        Sleep = 3
        Off = 4
    End Enum

    Public Shared Sub TurnRadioCardOn()
        Dim ret As Integer
        Dim ret2 As Integer
        'https://msdn.microsoft.com/en-us/library/windows/desktop/ms819965(v=winembedded.5).aspx
        Try
            'Broadcast Turn on notification (for BSP)
            ret = DevicePowerNotify(DevName(), DevicePowerState.FullPower, 1)

            'Turn the device on 
            ret2 = SetDevicePower(DevName(), 1, DevicePowerState.FullPower)

            'See if we didn't forget anything
            Application.DoEvents()

        Catch ex As Exception
            ' Native failures come back as return codes rather than exceptions, so this box shows
            ' only exceptions raised while making the calls.
            MsgBox("TurnRadioCardOn Error " & Err.Number & ": " & Err.Description)
        End Try
    End Sub
    Public Shared Sub TurnRadioCardOff()
        Dim ret As Integer
        Dim ret2 As Integer
        'https://msdn.microsoft.com/en-us/library/windows/desktop/ms819965(v=winembedded.5).aspx
        Try
            'Broadcast Turn off notification (for BSP)
            ret = DevicePowerNotify(DevName(), DevicePowerState.Off, 1)

            'Turn the device off
            ret2 = SetDevicePower(DevName(), 1, DevicePowerState.Off)

            'See if we didn't forget anything
            Application.DoEvents()

        Catch ex As Exception
            MsgBox("TurnRadioCardOff Error " & Err.Number & ": " & Err.Description)
        End Try
    End Sub


End Class
