' Saves the form's weekly schedule when the main window closes and sets up the next run. The
' closing handler writes every day checkbox and combo box to TProfiler.ini next to the executable.
' If scheduling is enabled, it then steps through the coming week in 15-minute slots until a
' checked day and its time combo match. It stores that slot's mode as the default value of the
' registry key named by RegKey and passes the time to scheduleapp. The other handlers forward menu
' clicks to radio and connection helpers, and Alarm wakes the device and loops a sound until the
' user dismisses it.
Imports Microsoft.win32
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Net

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The form still closes afterwards because e.Cancel is never set. The registry key is opened
    ''' writable at the start and closed on each exit path; it is Nothing here if the key does not
    ''' exist yet.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Order matters: the ini file gets one line per control in this array order, then the
        ' combo boxes, so any reader must use the same sequence. Day checkboxes are matched by
        ' their Name against a weekday plus a suffix, so renaming one breaks its schedule.
        Dim CHK() As CheckBox = {CheckBox1, CheckBox2, Monday, Tuesday, Wednesday, Thursday, Friday, Saturday, Sunday, Monday1, Tuesday1, Wednesday1, Thursday1, Friday1, Saturday1, Sunday1, Monday2, Tuesday2, Wednesday2, Thursday2, Friday2, Saturday2, Sunday2, Monday3, Tuesday3, Wednesday3, Thursday3, Friday3, Saturday3, Sunday3, Monday4, Tuesday4, Wednesday4, Thursday4, Friday4, Saturday4, Sunday4, Monday5, Tuesday5, Wednesday5, Thursday5, Friday5, Saturday5, Sunday5, Monday6, Tuesday6, Wednesday6, Thursday6, Friday6, Saturday6, Sunday6, Monday7, Tuesday7, Wednesday7, Thursday7, Friday7, Saturday7, Sunday7, Monday8, Tuesday8, Wednesday8, Thursday8, Friday8, Saturday8, Sunday8, Monday9, Tuesday9, Wednesday9, Thursday9, Friday9, Saturday9, Sunday9, Monday10, Tuesday10, Wednesday10, Thursday10, Friday10, Saturday10, Sunday10, Monday11, Tuesday11, Wednesday11, Thursday11, Friday11, Saturday11, Sunday11, Monday12, Tuesday12, Wednesday12, Thursday12, Friday12, Saturday12, Sunday12, Monday13, Tuesday13, Wednesday13, Thursday13, Friday13, Saturday13, Sunday13, Monday14, Tuesday14, Wednesday14, Thursday14, Friday14, Saturday14, Sunday14}
        Dim CMBX() As ComboBox = {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, ComboBox6, ComboBox7, ComboBox8, ComboBox9, ComboBox10, ComboBox11, ComboBox12, ComboBox13, ComboBox14, ComboBox15, ComboBox16, ComboBox17, ComboBox18, ComboBox19, ComboBox20, ComboBox21, ComboBox22, ComboBox23, ComboBox24, ComboBox25, ComboBox26, ComboBox27, ComboBox28, ComboBox29, ComboBox30}
        Dim baseKey As RegistryKey = Registry.CurrentUser
        Dim key As RegistryKey = baseKey.OpenSubKey(RegKey, True)
        Cursor.Current = Cursors.WaitCursor
        If System.IO.File.Exists(AppPathOnly + "\TProfiler.ini") Then
            System.IO.File.Delete(AppPathOnly + "\TProfiler.ini")
        End If
        Dim ini As IO.StreamWriter
        ini = New IO.StreamWriter(AppPathOnly + "\TProfiler.ini")
        For Each CHB As CheckBox In CHK
            ini.WriteLine(CHB.CheckState)
        Next
        For Each CBX As ComboBox In CMBX
            ini.WriteLine(CBX.Text)
        Next
        ini.Close()
        Dim TNow As DateTime = Now
        ' Rounds the current time down to the quarter hour: 10:37 becomes 10:30 and 10:07 becomes
        ' 10:00, since the 0 branch covers minutes 0 to 14, where 15 * (m \ 15) would also give 0.
        Dim Tevent As DateTime = New DateTime(TNow.Year, TNow.Month, TNow.Day, TNow.Hour, Minute:=IIf(TNow.Minute >= 15, 15 * (TNow.Minute \ 15), 0), Second:=0)
        If MenuItem3.Checked Then
            Label9.Visible = False
            ProgressBar1.Visible = True
            Label7.Text = "Working..."
            Dim l As Integer
            ' 672 steps cover one week of 15-minute slots. Tevent is advanced before each test, so
            ' the first candidate is the next quarter hour: at 10:37 the search starts at 10:45
            ' and ends at that time seven days later. The earliest matching slot wins.
            For l = 1 To 24 * 4 * 7
                Tevent = Tevent.AddMinutes(15)
                ProgressBar1.Value = l
                ' Within one slot, checkboxes are tried in array order. CheckBox1 and CheckBox2
                ' are included, but only controls named after a weekday, with or without a suffix,
                ' can match.
                For Each chb As CheckBox In CHK
                    If chb.Checked Then
                        ' Each branch pairs a time combo, a mode combo and a name suffix, as
                        ' written: 2/1 with no suffix, 3/4 with 1, 5/6 with 2, 7/8 with 5, 9/10
                        ' with 4, 11/12 with 3, and so on. DayOfWeek.ToString gives English names
                        ' such as Tuesday. The combo text must equal ToShortTimeString in the
                        ' current culture exactly. An empty time combo compares equal to Nothing,
                        ' so it is skipped.
                        If ComboBox2.Text <> Nothing AndAlso (Tevent.DayOfWeek.ToString = chb.Name And Tevent.ToShortTimeString() = ComboBox2.Text) Then
                            NMode = ComboBox1.Text
                            GoTo SomethingFound
                        ElseIf ComboBox3.Text <> Nothing AndAlso (Tevent.DayOfWeek.ToString & "1" = chb.Name And Tevent.ToShortTimeString() = ComboBox3.Text) Then
                            NMode = ComboBox4.Text
                            GoTo SomethingFound
                        ElseIf ComboBox5.Text <> Nothing AndAlso (Tevent.DayOfWeek.ToString & "2" = chb.Name And Tevent.ToShortTimeString() = ComboBox5.Text) Then
                            NMode = ComboBox6.Text
                            GoTo SomethingFound
                        ElseIf ComboBox7.Text <> Nothing AndAlso (Tevent.DayOfWeek.ToString & "5" = chb.Name And Tevent.ToShortTimeString() = ComboBox7.Text) Then
                            NMode = ComboBox8.Text
                            GoTo SomethingFound
                        ElseIf ComboBox9.Text <> Nothing AndAlso (Tevent.DayOfWeek.ToString & "4" = chb.Name And Tevent.ToShortTimeString() = ComboBox9.Text) Then
                            NMode = ComboBox10.Text
                            GoTo SomethingFound
                        ElseIf ComboBox11.Text <> Nothing AndAlso (Tevent.DayOfWeek.ToString & "3" = chb.Name And Tevent.ToShortTimeString() = ComboBox11.Text) Then
                            NMode = ComboBox12.Text
                            GoTo SomethingFound
                        ElseIf ComboBox13.Text <> Nothing AndAlso (Tevent.DayOfWeek.ToString & "8" = chb.Name And Tevent.ToShortTimeString() = ComboBox13.Text) Then
                            NMode = ComboBox14.Text
                            GoTo SomethingFound
                        ElseIf ComboBox15.Text <> Nothing AndAlso (Tevent.DayOfWeek.ToString & "7" = chb.Name And Tevent.ToShortTimeString() = ComboBox15.Text) Then
                            NMode = ComboBox16.Text
                            GoTo SomethingFound
                        ElseIf ComboBox17.Text <> Nothing AndAlso (Tevent.DayOfWeek.ToString & "6" = chb.Name And Tevent.ToShortTimeString() = ComboBox17.Text) Then
                            NMode = ComboBox18.Text
                            GoTo SomethingFound
                        ElseIf ComboBox19.Text <> Nothing AndAlso (Tevent.DayOfWeek.ToString & "11" = chb.Name And Tevent.ToShortTimeString() = ComboBox19.Text) Then
                            NMode = ComboBox20.Text
                            GoTo SomethingFound
                        ElseIf ComboBox21.Text <> Nothing AndAlso (Tevent.DayOfWeek.ToString & "10" = chb.Name And Tevent.ToShortTimeString() = ComboBox21.Text) Then
                            NMode = ComboBox22.Text
                            GoTo SomethingFound
                        ElseIf ComboBox23.Text <> Nothing AndAlso (Tevent.DayOfWeek.ToString & "9" = chb.Name And Tevent.ToShortTimeString() = ComboBox23.Text) Then
                            NMode = ComboBox24.Text
                            GoTo SomethingFound
                        ElseIf ComboBox25.Text <> Nothing AndAlso (Tevent.DayOfWeek.ToString & "14" = chb.Name And Tevent.ToShortTimeString() = ComboBox25.Text) Then
                            NMode = ComboBox26.Text
                            GoTo SomethingFound
                        ElseIf ComboBox27.Text <> Nothing AndAlso (Tevent.DayOfWeek.ToString & "13" = chb.Name And Tevent.ToShortTimeString() = ComboBox27.Text) Then
                            NMode = ComboBox28.Text
                            GoTo SomethingFound
                        ElseIf ComboBox29.Text <> Nothing AndAlso (Tevent.DayOfWeek.ToString & "12" = chb.Name And Tevent.ToShortTimeString() = ComboBox29.Text) Then
                            NMode = ComboBox30.Text
                            GoTo SomethingFound
                        End If
                    End If

                Next
            Next
            ProgressBar1.Visible = False
            Label9.Visible = True
        Else
            Label7.Text = "Disabled."
            Cursor.Current = Cursors.Default
            If Not key Is Nothing Then key.Close()
            Exit Sub
        End If
        ' Reached when a full week passes with no match, so nothing is written to the registry or
        ' scheduled.
        Label7.Text = "No Schedule."
        Cursor.Current = Cursors.Default
        If Not key Is Nothing Then key.Close()
        Exit Sub
' Reached only from a match, with Tevent holding the matched slot and NMode that slot's mode text.
SomethingFound:
        ProgressBar1.Visible = False
        Label9.Visible = True
        If MenuItem3.Checked Then
            Label7.Text = "Enabled."
        Else
            Label7.Text = "Disabled."
        End If
        ' Creates the key if it was missing when opened, then reopens it writable because SetValue
        ' below needs write access.
        If key Is Nothing Then
            baseKey.CreateSubKey(RegKey).Close()
            key = baseKey.OpenSubKey(RegKey, True)
        End If
        ' The mode goes into the key's default (unnamed) value.
        key.SetValue("", NMode)
        scheduleapp(Tevent)
        key.Close()
        baseKey.Close()
        ' When started by the system, by the "StartUp" or "AppRunAtTime" argument, the app quits
        ' after scheduling the next run: the main window is closing, which ends it. Application.Exit
        ' here would raise this event again (Mono does), recursing until the stack overflows.
        If ScheduledStart Or StartupStart Then
            Timer1.Dispose()
        End If
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Each click creates a new PhoneRadio and switches it on; MenuItem13 does the same to switch
    ''' it off.
    ''' </summary>
    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        Dim p As New PhoneRadio
        p.SwitchOn()
    End Sub
    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        Dim p As New PhoneRadio
        p.SwitchOff()
    End Sub
    ''' <summary>
    ''' The BthRadio, WiFiRadio and GPRS handlers below call shared members of those classes
    ''' directly, with no instance.
    ''' </summary>
    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        BthRadio.EnableRadio()
    End Sub
    Private Sub MenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
        BthRadio.DisableRadio()
    End Sub
    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        WiFiRadio.TurnRadioCardOn()
    End Sub
    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
        WiFiRadio.TurnRadioCardOff()
    End Sub
    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        GPRS.CloseAllConnections()
    End Sub
    Private Sub MenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click
        GPRS.OpenConnection()
    End Sub
    ''' <summary>
    ''' Flag values for the PlaySound API. SND_SYNC is zero, so OR-ing it into a set of flags
    ''' changes nothing.
    ''' </summary>
    Private Enum Flags As Integer
        SND_SYNC = &H0
        SND_ASYNC = &H1
        SND_NODEFAULT = &H2
        SND_MEMORY = &H4
        SND_LOOP = &H8
        SND_NOSTOP = &H10
        SND_NOWAIT = &H2000
        SND_ALIAS = &H10000
        SND_ALIAS_ID = &H110000
        SND_FILENAME = &H20000
        SND_RESOURCE = &H40004
    End Enum

    ''' <summary>
    ''' Field order and the 16-bit Short type follow the Win32 SYSTEMTIME layout, so reordering or
    ''' widening a field breaks marshalling to native calls.
    ''' </summary>
    Public Structure SYSTEMTIME
        Public wYear As Short
        Public wMonth As Short
        Public wDayOfWeek As Short
        Public wDay As Short
        Public wHour As Short
        Public wMinute As Short
        Public wSecond As Short
        Public wMilliseconds As Short
    End Structure

    ''' <summary>
    ''' Each value repeats one 16-bit level in both halves of the word that waveOutSetVolume reads
    ''' as left (low word) and right (high word) channel. For example, &amp;H33333333 sets both
    ''' channels to &amp;H3333, one fifth of &amp;HFFFF. Values above &amp;H7FFFFFFF are negative as
    ''' Integer but keep the same bits.
    ''' </summary>
    Public Enum Volumes As Integer
        OFF = &H0
        LOW = &H33333333
        NORMAL = &H66666666
        MEDIUM = &H99999999
        HIGH = &HCCCCCCCC
        VERY_HIGH = &HFFFFFFFF
    End Enum

    ''' <summary>
    ''' Forces the device power state on, turns the ringer on, sets the volume to HIGH and loops
    ''' alarm_2.wav from the application folder until the user answers the modal message box.
    ''' </summary>
    Private Sub Alarm()
        Dim RING As New RingerNotification
        Dim PState As String = Nothing
        ' PState is Nothing at this call, so no named power state is passed. The same variable is
        ' reused below for the sound path.
        SetSystemPowerState(PState, POWER_STATE_ON, POWER_FORCE)
        RING.SetRingerOn()
        waveOutSetVolume(IntPtr.Zero, Volumes.HIGH)
        PState = AppPathOnly + "\alarm_2.wav"
        ' SND_LOOP is combined with SND_ASYNC so the call returns right away, letting the message
        ' box show while the sound repeats.
        WCE_PlaySound(PState, IntPtr.Zero, Flags.SND_LOOP Or Flags.SND_ASYNC)
        ' With OkOnly the box can only return Ok, so the branch runs once the user dismisses it.
        If MsgBox("TProfiler Alarm!!!", MsgBoxStyle.OkOnly, "Alarm") = MsgBoxResult.Ok Then
            PState = AppPathOnly + "\alarm_2.wav"
            ' A new PlaySound call without SND_LOOP replaces the looping sound. It plays the file
            ' once more asynchronously and ends the repetition; SND_SYNC adds no bits.
            WCE_PlaySound(PState, IntPtr.Zero, Flags.SND_ASYNC Or Flags.SND_SYNC)
        End If
    End Sub

End Class
