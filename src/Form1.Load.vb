' On each launch the form restores a weekly profile, applies the mode booked for this wake-up when
' it was started by the schedule, and then books the next wake-up. Day checkboxes and paired time
' and mode combo boxes are restored from TProfiler.ini in a fixed order. The mode chosen for the
' next run is kept in the default value of the RegKey key under the current user. Form1_Load steps
' forward one week in quarter hours, takes the first checked day whose time matches, saves its
' mode and registers the app with CeRunAppAtTime through scheduleapp; the next scheduled launch
' reads that mode back and applies it.
Imports Microsoft.Win32


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole cycle in order: fill the time lists, restore settings, apply the pending
    ''' mode, search the coming week, then book or cancel. Each path that leaves the method resets
    ''' the wait cursor and closes the registry key when it was opened.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only serves as a midnight base; its date part never appears because only
        ' ToShortTimeString is taken from it.
        Dim t1 As Date = CDate("2008-08-29")
        ' The order must match the line order in TProfiler.ini: CheckBox1, CheckBox2, then 15 rows
        ' of Monday to Sunday with no suffix and suffixes 1 to 14, 107 entries in all. It is also
        ' the order in which the search tests checkboxes within one quarter hour.
        Dim CheckboxObjects() As CheckBox = _
            {Me.CheckBox1, Me.CheckBox2, Me.Monday, Me.Tuesday, Me.Wednesday, Me.Thursday, Me.Friday, _
            Me.Saturday, Me.Sunday, Me.Monday1, Me.Tuesday1, Me.Wednesday1, Me.Thursday1, Me.Friday1, _
            Me.Saturday1, Me.Sunday1, Me.Monday2, Me.Tuesday2, Me.Wednesday2, Me.Thursday2, Me.Friday2, _
            Me.Saturday2, Me.Sunday2, Me.Monday3, Me.Tuesday3, Me.Wednesday3, Me.Thursday3, Me.Friday3, _
            Me.Saturday3, Me.Sunday3, Me.Monday4, Me.Tuesday4, Me.Wednesday4, Me.Thursday4, Me.Friday4, _
            Me.Saturday4, Me.Sunday4, Me.Monday5, Me.Tuesday5, Me.Wednesday5, Me.Thursday5, Me.Friday5, _
            Me.Saturday5, Me.Sunday5, Me.Monday6, Me.Tuesday6, Me.Wednesday6, Me.Thursday6, Me.Friday6, _
            Me.Saturday6, Me.Sunday6, Me.Monday7, Me.Tuesday7, Me.Wednesday7, Me.Thursday7, Me.Friday7, _
            Me.Saturday7, Me.Sunday7, Me.Monday8, Me.Tuesday8, Me.Wednesday8, Me.Thursday8, Me.Friday8, _
            Me.Saturday8, Me.Sunday8, Me.Monday9, Me.Tuesday9, Me.Wednesday9, Me.Thursday9, Me.Friday9, _
            Me.Saturday9, Me.Sunday9, Me.Monday10, Me.Tuesday10, Me.Wednesday10, Me.Thursday10, _
            Me.Friday10, Me.Saturday10, Me.Sunday10, Me.Monday11, Me.Tuesday11, Me.Wednesday11, _
            Me.Thursday11, Me.Friday11, Me.Saturday11, Me.Sunday11, Me.Monday12, Me.Tuesday12, _
            Me.Wednesday12, Me.Thursday12, Me.Friday12, Me.Saturday12, Me.Sunday12, Me.Monday13, _
            Me.Tuesday13, Me.Wednesday13, Me.Thursday13, Me.Friday13, Me.Saturday13, Me.Sunday13, _
            Me.Monday14, Me.Tuesday14, Me.Wednesday14, Me.Thursday14, Me.Friday14, Me.Saturday14, _
            Me.Sunday14}
        ' These 30 lines follow the checkbox lines in the ini. ComboBox2 holds the time and
        ' ComboBox1 the mode for the unsuffixed row; after that each odd box is a time and the
        ' next even box is its mode, from 3/4 up to 29/30.
        Dim Comboboxes() As ComboBox = _
            {Me.ComboBox1, Me.ComboBox2, Me.ComboBox3, Me.ComboBox4, _
             Me.ComboBox5, Me.ComboBox6, Me.ComboBox7, Me.ComboBox8, _
             Me.ComboBox9, Me.ComboBox10, Me.ComboBox11, Me.ComboBox12, _
             Me.ComboBox13, Me.ComboBox14, Me.ComboBox15, Me.ComboBox16, _
             Me.ComboBox17, Me.ComboBox18, Me.ComboBox19, Me.ComboBox20, _
             Me.ComboBox21, Me.ComboBox22, Me.ComboBox23, Me.ComboBox24, _
             Me.ComboBox25, Me.ComboBox26, Me.ComboBox27, Me.ComboBox28, _
             Me.ComboBox29, Me.ComboBox30}
        Dim RingerObj As New RingerNotification
        Dim ScheduleDate As Date
        Dim objReader As System.IO.StreamReader
        Dim myReg As Microsoft.Win32.RegistryKey
        Dim myKey As Microsoft.Win32.RegistryKey
        myReg = Registry.CurrentUser
        ' Opened writable because the booking path writes the chosen mode back; the result is
        ' Nothing until the key has been created once.
        myKey = myReg.OpenSubKey(RegKey, True)
        Label7.Text = ""
        ProgressBar1.Visible = False
        Label9.Visible = True
        Cursor.Current = Cursors.WaitCursor
        Dim i As Integer
        ' 96 entries cover 24 hours times 4 quarters, 00:00 to 23:45, in the current short time
        ' format. The search compares ScheduleDate.ToShortTimeString against this text, so a time
        ' only matches when it is written in that same format.
        For i = 0 To 95
            ComboBox2.Items.Add(t1.AddMinutes(i * 15).ToShortTimeString)
            ComboBox3.Items.Add(t1.AddMinutes(i * 15).ToShortTimeString)
            ComboBox5.Items.Add(t1.AddMinutes(i * 15).ToShortTimeString)
            ComboBox7.Items.Add(t1.AddMinutes(i * 15).ToShortTimeString)
            ComboBox9.Items.Add(t1.AddMinutes(i * 15).ToShortTimeString)
            ComboBox11.Items.Add(t1.AddMinutes(i * 15).ToShortTimeString)
            ComboBox13.Items.Add(t1.AddMinutes(i * 15).ToShortTimeString)
            ComboBox15.Items.Add(t1.AddMinutes(i * 15).ToShortTimeString)
            ComboBox17.Items.Add(t1.AddMinutes(i * 15).ToShortTimeString)
            ComboBox19.Items.Add(t1.AddMinutes(i * 15).ToShortTimeString)
            ComboBox21.Items.Add(t1.AddMinutes(i * 15).ToShortTimeString)
            ComboBox23.Items.Add(t1.AddMinutes(i * 15).ToShortTimeString)
            ComboBox25.Items.Add(t1.AddMinutes(i * 15).ToShortTimeString)
            ComboBox27.Items.Add(t1.AddMinutes(i * 15).ToShortTimeString)
            ComboBox29.Items.Add(t1.AddMinutes(i * 15).ToShortTimeString)
        Next

        If Not myKey Is Nothing Then
            ' NMode now holds the mode booked by the previous run; the search below overwrites it
            ' before it is saved again.
            NMode = myKey.GetValue("").ToString
        End If
        Dim t As CheckBox, u As ComboBox
        If System.IO.File.Exists(AppPathOnly & "\TProfiler.ini") = True Then
            objReader = New System.IO.StreamReader(AppPathOnly & "\TProfiler.ini")
            For Each t In CheckboxObjects
                ' Each line is turned into a CheckState by implicit conversion, so the file is
                ' expected to hold the numeric enum values, 0 for unchecked and 1 for checked.
                t.CheckState = objReader.ReadLine
            Next
            For Each u In Comboboxes
                u.Text = objReader.ReadLine
            Next
            objReader.Close()

        End If
        ' Only a launch started by the schedule applies the stored mode; a manual launch just
        ' recomputes the next booking. Text that matches no Case changes nothing.
        If ScheduledStart = True Then
            Select Case NMode
                Case "Silent"
                    RingerObj.SetRingerOff()
                Case "Vibrate"
                    RingerObj.SetRingerVibrate()
                Case "Normal"
                    RingerObj.SetRingerOn()
                    ' Each volume mode turns the ringer on and then sets the wave-out volume to
                    ' the matching Volumes level.
                    waveOutSetVolume(IntPtr.Zero, Volumes.NORMAL)
                Case "Low"
                    RingerObj.SetRingerOn()
                    waveOutSetVolume(IntPtr.Zero, Volumes.LOW)
                Case "Medium"
                    RingerObj.SetRingerOn()
                    waveOutSetVolume(IntPtr.Zero, Volumes.MEDIUM)
                Case "High"
                    RingerObj.SetRingerOn()
                    waveOutSetVolume(IntPtr.Zero, Volumes.HIGH)
                Case "Very High"
                    RingerObj.SetRingerOn()
                    waveOutSetVolume(IntPtr.Zero, Volumes.VERY_HIGH)
                Case "BT Off"
                    BthRadio.DisableRadio()
                Case "BT On"
                    BthRadio.EnableRadio()
                Case "Wifi Off"
                    WiFiRadio.TurnRadioCardOff()
                Case "Wifi On"
                    WiFiRadio.TurnRadioCardOn()
                Case "Phone On"
                    Dim phone As New PhoneRadio
                    phone.SwitchOn()
                Case "Phone Off"
                    Dim phone As New PhoneRadio
                    phone.SwitchOff()
                Case "Soft Reset"
                    ResetDevice(False)
                Case "Data On"
                    GPRS.OpenConnection()
                Case "Data Off"
                    GPRS.CloseAllConnections()
                Case "Alarm"
                    Alarm()
            End Select
        End If
        ' MenuItem3 follows CheckBox1 as restored from the ini, and it decides below whether a
        ' search runs at all.
        If CheckBox1.Checked = True Then
            MenuItem3.Checked = True
        Else
            MenuItem3.Checked = False
        End If
        Timer1.Enabled = True
        Dim d As Date = Now
        ' Rounds down to the current quarter hour with seconds dropped, e.g. 10:37:20 becomes
        ' 10:37 truncated to 10:30:00; minutes 0 to 14 give 0.
        ScheduleDate = New Date(d.Year, d.Month, d.Day, d.Hour, IIf(d.Minute >= 15, 15 * (d.Minute \ 15), 0), 0)
        If MenuItem3.Checked = True Then
            Label9.Visible = False
            'Start the calculations
            ProgressBar1.Visible = True
            Label7.Text = "Working..."

            ' 672 steps are 7 days times 24 hours times 4 quarters. Because the date is advanced
            ' before each test, the first candidate lies strictly after the current quarter, e.g.
            ' from 10:30 the first tested time is 10:45 and the last is 10:30 one week later.
            For i = 1 To 7 * 4 * 24
                'Go through the calendar to find the soonest occurance
                'each quarter hour
                ScheduleDate = ScheduleDate.AddMinutes(15)
                ProgressBar1.Value = i
                Dim ch As CheckBox
                ' The outer loop runs over time, so the earliest matching quarter hour wins; at
                ' the same quarter hour the checkbox array order decides.
                For Each ch In CheckboxObjects
                    If ch.Checked = True Then
                        ' A checkbox matches a row only when its Name equals the English day name
                        ' from DayOfWeek plus that row's suffix. For example at Tuesday 07:30 the
                        ' checked box Tuesday3 can only hit the suffix "3" branch, which compares
                        ' ComboBox11 and takes the mode from ComboBox12. A blank time box skips
                        ' its row, and CheckBox1 and CheckBox2 never match a day name.
                        If ComboBox2.Text <> Nothing AndAlso _
                            (ScheduleDate.DayOfWeek.ToString() = ch.Name And _
                            ScheduleDate.ToShortTimeString() = ComboBox2.Text) Then
                            NMode = ComboBox1.Text
                            GoTo Exithandler
                        ElseIf ComboBox3.Text <> Nothing AndAlso _
                            (ScheduleDate.DayOfWeek.ToString() & "1" = ch.Name And _
                            ScheduleDate.ToShortTimeString() = ComboBox3.Text) Then
                            NMode = ComboBox4.Text
                            GoTo Exithandler
                        ElseIf ComboBox5.Text <> Nothing AndAlso _
                            (ScheduleDate.DayOfWeek.ToString() & "2" = ch.Name And _
                            ScheduleDate.ToShortTimeString() = ComboBox5.Text) Then
                            NMode = ComboBox6.Text
                            GoTo Exithandler
                        ElseIf ComboBox7.Text <> Nothing AndAlso _
                            (ScheduleDate.DayOfWeek.ToString() & "5" = ch.Name And _
                            ScheduleDate.ToShortTimeString() = ComboBox7.Text) Then
                            NMode = ComboBox8.Text
                            GoTo Exithandler
                        ElseIf ComboBox9.Text <> Nothing AndAlso _
                            (ScheduleDate.DayOfWeek.ToString() & "4" = ch.Name And _
                            ScheduleDate.ToShortTimeString() = ComboBox9.Text) Then
                            NMode = ComboBox10.Text
                            GoTo Exithandler
                        ElseIf ComboBox11.Text <> Nothing AndAlso _
                            (ScheduleDate.DayOfWeek.ToString() & "3" = ch.Name And _
                            ScheduleDate.ToShortTimeString() = ComboBox11.Text) Then
                            NMode = ComboBox12.Text
                            GoTo Exithandler
                        ElseIf ComboBox13.Text <> Nothing AndAlso _
                            (ScheduleDate.DayOfWeek.ToString() & "8" = ch.Name And _
                            ScheduleDate.ToShortTimeString() = ComboBox13.Text) Then
                            NMode = ComboBox14.Text
                            GoTo Exithandler
                        ElseIf ComboBox15.Text <> Nothing AndAlso _
                            (ScheduleDate.DayOfWeek.ToString() & "7" = ch.Name And _
                            ScheduleDate.ToShortTimeString() = ComboBox15.Text) Then
                            NMode = ComboBox16.Text
                            GoTo Exithandler
                        ElseIf ComboBox17.Text <> Nothing AndAlso _
                            (ScheduleDate.DayOfWeek.ToString() & "6" = ch.Name And _
                            ScheduleDate.ToShortTimeString() = ComboBox17.Text) Then
                            NMode = ComboBox18.Text
                            GoTo Exithandler
                        ElseIf ComboBox19.Text <> Nothing AndAlso _
                            (ScheduleDate.DayOfWeek.ToString() & "11" = ch.Name And _
                            ScheduleDate.ToShortTimeString() = ComboBox19.Text) Then
                            NMode = ComboBox20.Text
                            GoTo Exithandler
                        ElseIf ComboBox21.Text <> Nothing AndAlso _
                            (ScheduleDate.DayOfWeek.ToString() & "10" = ch.Name And _
                            ScheduleDate.ToShortTimeString() = ComboBox21.Text) Then
                            NMode = ComboBox22.Text
                            GoTo Exithandler
                        ElseIf ComboBox23.Text <> Nothing AndAlso _
                            (ScheduleDate.DayOfWeek.ToString() & "9" = ch.Name And _
                            ScheduleDate.ToShortTimeString() = ComboBox23.Text) Then
                            NMode = ComboBox24.Text
                            GoTo Exithandler
                        ElseIf ComboBox25.Text <> Nothing AndAlso _
                            (ScheduleDate.DayOfWeek.ToString() & "14" = ch.Name And _
                            ScheduleDate.ToShortTimeString() = ComboBox25.Text) Then
                            NMode = ComboBox26.Text
                            GoTo Exithandler
                        ElseIf ComboBox27.Text <> Nothing AndAlso _
                            (ScheduleDate.DayOfWeek.ToString() & "13" = ch.Name And _
                            ScheduleDate.ToShortTimeString() = ComboBox27.Text) Then
                            NMode = ComboBox28.Text
                            GoTo Exithandler
                        ElseIf ComboBox29.Text <> Nothing AndAlso _
                            (ScheduleDate.DayOfWeek.ToString() & "12" = ch.Name And _
                            ScheduleDate.ToShortTimeString() = ComboBox29.Text) Then
                            NMode = ComboBox30.Text
                            GoTo Exithandler
                        End If
                    End If
                Next

            Next
            ' Reached only when no checked day matched anywhere in the coming week.
            ProgressBar1.Visible = False
            Label9.Visible = True
        Else
            ' The disabled path leaves any existing booking and the stored registry mode as they
            ' are.
            Label7.Text = "Disabled."
            Cursor.Current = Cursors.Default
            If Not myKey Is Nothing Then myKey.Close()
            Exit Sub
        End If
        Label7.Text = "No Schedule."
        ' With nothing to book, any pending wake-up is cancelled and scheduling is switched off in
        ' both the menu and CheckBox1.
        cancelschedule()
        MenuItem3.Checked = False
        CheckBox1.Checked = False
        Cursor.Current = Cursors.Default
        If Not myKey Is Nothing Then myKey.Close()

        Exit Sub
Exithandler:
        ProgressBar1.Visible = False
        Label9.Visible = True
        If MenuItem3.Checked = True Then
            Label7.Text = "Enabled."
        Else
            Label7.Text = "Disabled."
        End If
        ' The key is created on the first successful booking and reopened writable so the mode can
        ' be stored.
        If myKey Is Nothing Then
            myReg.CreateSubKey(RegKey).Close()
            myKey = myReg.OpenSubKey(RegKey, True)
        End If
        ' Storing the mode before booking lets the launch at ScheduleDate read it back in this
        ' method and apply it.
        myKey.SetValue("", NMode)
        scheduleapp(ScheduleDate)
        myKey.Close()
        myReg.Close()
        ' Launches started by the schedule or at startup exit right after rebooking and leave no
        ' window open. The exit waits until Load has returned: Mono disposes the window at once,
        ' and creating it then fails.
        If ScheduledStart = True Or StartupStart = True Then
            ' The timer is stopped before the deferred exit so it raises no further ticks.
            Timer1.Dispose()
            BeginInvoke(New MethodInvoker(AddressOf Application.Exit))
        End If
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Copies every field of td into the shared wakeuptime structure and registers FullAppName to
    ''' start at that moment; a false return is reported in a message box and the booking is not
    ''' retried.
    ''' </summary>
    Private Sub scheduleapp(ByVal td As Date)
        wakeuptime.wDay = td.Day
        wakeuptime.wDayOfWeek = td.DayOfWeek
        wakeuptime.wHour = td.Hour
        wakeuptime.wMilliseconds = td.Millisecond
        wakeuptime.wMinute = td.Minute
        wakeuptime.wMonth = td.Month
        wakeuptime.wSecond = td.Second
        wakeuptime.wYear = td.Year
        If CeRunAppAtTime(FullAppName, wakeuptime) Then
        Else
            MessageBox.Show("Call to CeRunAppAtTime failed")
        End If
    End Sub
    ''' <summary>
    ''' Calls CeRunAppAtTime with a freshly constructed SYSTEMTIME in place of a computed time. It
    ''' is used wherever scheduling is switched off or nothing was found.
    ''' </summary>
    Private Sub cancelschedule()
        Dim wakeuptime As New SYSTEMTIME
        CeRunAppAtTime(FullAppName, wakeuptime)
    End Sub
    'the code that's run at exit
    Private Sub Form1_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Disposing the timer stops the clock label updates once the form has closed.
        Timer1.Dispose()
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Closes the form first, which raises Form1_Closed, then ends the message loop.
        Me.Close()
        Application.Exit()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        ' Toggles scheduling and keeps CheckBox1 in step with the menu. Turning off cancels the
        ' booking at once, while turning on books nothing here; a booking is made only by the
        ' search in Form1_Load.
        If MenuItem3.Checked = True Then
            MenuItem3.Checked = False
            Call cancelschedule()
            Label7.Text = "Disabled."
            CheckBox1.Checked = False
        Else
            MenuItem3.Checked = True
            CheckBox1.Checked = True
            Label7.Text = "Close to start."
        End If
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click

        ' Shows a fixed About text in a modal box with only an OK button.
        MsgBox("Copyright (c) 2010 Sample Author. All rights reserved. This program is free software; you can use and/or redistribute it. If you found the program useful, you may donate to my PayPal account donations@mail.example", vbOKOnly, "About")
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Day and month names come from the culture in ci, while the time part uses the current
        ' culture's long time format; the trailing space in the format string separates the two
        ' parts.
        Label10.Text = Now.ToString("dddd, dd MMM yyyy ", ci) + Now.ToLongTimeString
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        ' Turns the ringer on immediately, without touching the schedule or the stored mode.
        Dim r As New RingerNotification
        r.SetRingerOn()
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        ' Switches to vibrate immediately, without touching the schedule or the stored mode.
        Dim r As New RingerNotification
        r.SetRingerVibrate()
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        ' Silences the ringer immediately, without touching the schedule or the stored mode.
        Dim r As New RingerNotification
        r.SetRingerOff()
    End Sub


End Class
