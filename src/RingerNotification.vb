''' <summary>
''' Switches the phone's ring alert between sounding, vibrate and silent through the aygshell
''' SndSetSound and SndGetSound calls, always for the All sound event. Each setter builds a fresh
''' SNDFILEINFO with only its sound type filled in. SaveSound keeps the current setting in one
''' shared structure and RestoreSound writes that same structure back, so SaveSound must run first
''' for a restore to put back a real setting.
''' </summary>
Public Class RingerNotification

    'use this class to turn the ringer on/off/vibrate
    'Need to do that, because of the WiFi overbearing noise when it blocks the incoming key/ OR it just plainly obscures the ringer slider

    'Win32:
    Private Declare Function SndSetSound Lib "aygshell.dll" (ByVal seSoundEvent As SoundEvent, _
                            ByRef pSoundFileInfo As SNDFILEINFO, ByVal fSuppressUI As Boolean) As Integer
    Private Declare Function SndGetSound Lib "aygshell.dll" (ByVal seSoundEvent As SoundEvent, _
                            ByRef pSoundFileInfo As SNDFILEINFO) As Integer

    'Types of sound
    Enum SoundType
        ''' <summary>
        ''' Values are implicit, On=0 through None=3, and reach native code as integers inside
        ''' SNDFILEINFO, so reordering these members changes what the device is told.
        ''' </summary>
        [On]
        File
        Vibrate
        None
    End Enum

    ''' <summary>
    ''' Field order and the fixed 260-character buffers set the layout handed to aygshell; changing
    ''' either moves SstType to another offset.
    ''' </summary>
    Private Structure SNDFILEINFO
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=260)> Public szPathNameNative As String
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=260)> Public szDisplayNameNative As String
        Public SstType As SoundType
    End Structure


    Private Enum SoundEvent
        All = 0
        RingLine1 = 1
        RingLine2 = 2
        KnownCallerLine1 = 3
        RoamingLine1 = 4
        RingVoip = 5
    End Enum

    ''' <summary>
    ''' Shared by all instances; until SaveSound succeeds it holds the default structure, whose
    ''' sound type is On (0).
    ''' </summary>
    Private Shared mOldSoundFileInfo As New SNDFILEINFO

    Public Sub New()

    End Sub
    Public Function SetRingerVibrate() As Boolean
        Dim X As Integer
        Dim mNewSoundInfo As New SNDFILEINFO

        mNewSoundInfo.SstType = SoundType.Vibrate
        ' True suppresses UI; the call returns 0 on success, so any other value gives False.
        X = SndSetSound(SoundEvent.All, mNewSoundInfo, True)

        If X <> 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    Public Function SetRingerOff() As Boolean

        Dim X As Integer
        Dim mNewSoundInfo As New SNDFILEINFO

        mNewSoundInfo.SstType = SoundType.None
        X = SndSetSound(SoundEvent.All, mNewSoundInfo, True)

        If X <> 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    Public Function SetRingerOn() As Boolean

        Dim X As Integer
        Dim mNewSoundInfo As New SNDFILEINFO

        mNewSoundInfo.SstType = SoundType.On
        X = SndSetSound(SoundEvent.All, mNewSoundInfo, True)

        If X <> 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Overwrites any earlier saved setting, so two calls before RestoreSound lose the first.
    ''' </summary>
    Public Shared Function SaveSound() As Boolean

        Dim X As Integer

        'save current sound
        X = SndGetSound(SoundEvent.All, mOldSoundFileInfo)

        'X = 0, function success
        If X <> 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    Public Shared Function RestoreSound() As Boolean

        Dim X As Integer

        ' Writes back everything SaveSound captured, path and display name included.
        X = SndSetSound(SoundEvent.All, mOldSoundFileInfo, True)

        'X = 0, function success
        If X <> 0 Then
            Return False
        Else
            Return True
        End If

    End Function

    Public Shared Function GetCurrentSoundType(ByRef SoundType As RingerNotification.SoundType) As Boolean

        Dim X As Integer
        Dim mCurrentSoundInfo As New SNDFILEINFO

        X = SndGetSound(SoundEvent.All, mCurrentSoundInfo)
        ' Assigned even when the call fails, in which case it holds the new structure's default,
        ' On (0), so check the returned Boolean first.
        SoundType = mCurrentSoundInfo.SstType

        'X = 0, function success
        If X <> 0 Then
            Return False
        Else
            Return True
        End If

    End Function

End Class
