' Switches the device's Bluetooth radio on or off and reports its state through one of two stacks,
' picked when the class loads: the BthUtil.dll calls, or window messages to the WCE_BTTRAY window
' when a Widcomm SDK DLL exists under Windows\. ToggleRadio reads the state with IsEnabled and
' then calls EnableRadio or DisableRadio. On the message path the setters do not rely on the reply
' alone. They wait, poll IsEnabled once a second until the state matches or the polls run out,
' then return a fresh IsEnabled result.
Imports System.IO

Public Class BthRadio

    ' WIDCOMM_WM_SETSTACKCONFIG
    'WParam = 1  BT on
    'WParam = 0  BT off

#Region "Bthutil"
    Public Enum RadioMode As Integer
        RadioOff = 0
        Connectable = 1
        Discoverable = 2
    End Enum

#Region "brand&bloatware"
    ''' <summary>
    ''' Evaluated once when the shared fields initialize, so the stack choice holds for the life of
    ''' the process.
    ''' </summary>
    Public Shared IsWidcomm As Boolean = File.Exists("Windows\BtSdkCE50.dll") OrElse File.Exists("Windows\BtSdkCE30.dll")
    ''' <summary>
    ''' Exactly one of the two flags is true, and every method branches on IsMicrosoft.
    ''' </summary>
    Public Shared IsMicrosoft As Boolean = Not IsWidcomm
#End Region

    Public Declare Function BthGetMode Lib "BthUtil.dll" (ByRef dwMode As BthRadio.RadioMode) As Integer

    Public Declare Function BthSetMode Lib "BthUtil.dll" (ByVal dwMode As BthRadio.RadioMode) As Integer

#End Region

    Public Shared Function ToggleRadio() As Boolean
        If IsEnabled() Then
            Return DisableRadio()
        End If

        Return EnableRadio()
    End Function
    Public Shared Function IsEnabled() As Boolean

        Dim d As Integer = -1


        If IsMicrosoft Then
            Dim nRet As Integer = BthRadio.BthGetMode(d)
            ' A nonzero return means the call failed; a mode below Connectable is RadioOff, so
            ' Connectable and Discoverable both count as on.
            If nRet <> 0 OrElse d < RadioMode.Connectable Then
                Return False
            End If
            Return True
        End If

        Dim hwnd As Integer = Win32.FindWindow("WCE_BTTRAY", Nothing)
        Dim msgId As Integer = Win32.RegisterWindowMessage("WIDCOMM_WM_GETSTACKSTATUS")
        ' Only bit 0 of the reply is read; a reply of 3 gives 1 (on), a reply of 2 gives 0 (off).
        Dim ret As Integer = Win32.SendMessage(hwnd, msgId, 0, 0) And 1
        If ret = 0 Then Return False
        Return True
    End Function
    Public Shared Function EnableRadio() As Boolean

        If IsMicrosoft Then
            Dim nRet As Integer = BthRadio.BthSetMode(BthRadio.RadioMode.Connectable)
            ' True only when BthSetMode returns 0.
            Return nRet = 0
        End If

        Dim msgId As Integer = Win32.RegisterWindowMessage("WIDCOMM_WM_SETSTACKCONFIG")
        Dim ret As Integer = Win32.SendMessage(Win32.FindWindow("WCE_BTTRAY", Nothing), msgId, 1, 1)
        ' A zero reply counts as failure and skips the wait entirely.
        If ret = 0 Then Return False

        ' Worst case blocks the calling thread about 18 seconds: 3 seconds here plus 15 polls of 1
        ' second.
        Threading.Thread.Sleep(3000)
        Dim t As Integer = 0
        While t < 15
            If IsEnabled() Then

                Exit While
            End If
            Threading.Thread.Sleep(1000)
            t += 1
        End While
        ' Rechecked after the loop, so a timeout still returns the real state.
        Return IsEnabled()
    End Function
    Public Shared Function DisableRadio() As Boolean

        If IsMicrosoft Then
            Dim nRet As Integer = BthRadio.BthSetMode(BthRadio.RadioMode.RadioOff)
            Return nRet = 0
        End If

        Dim msgId As Integer = Win32.RegisterWindowMessage("WIDCOMM_WM_SETSTACKCONFIG")
        Dim ret As Integer = Win32.SendMessage(Win32.FindWindow("WCE_BTTRAY", Nothing), msgId, 0, 0)
        If ret = 0 Then Return False
        ' Shorter initial wait than enabling: 1 second plus up to 15 one-second polls.
        Threading.Thread.Sleep(1000)
        Dim t As Integer = 0
        While t < 15
            If Not IsEnabled() Then

                Exit While
            End If
            Threading.Thread.Sleep(1000)
            t += 1
        End While
        ' True only when the radio reads off after the wait.
        Return Not IsEnabled()
    End Function
End Class
