Imports System.IO
Imports System.Windows.Forms
Imports TProfiler
Imports Xunit

''' <summary>One short test a job of ../shared/JOBS.md, through the program's own code.</summary>
Public Class JobTests
    Inherits ProgramTest

    ''' <summary>
    ''' Holds the same braced identifier that Module1.DevName looks for in power state value names,
    ''' so the Wi-Fi effects below are read under this full name.
    ''' </summary>
    Private Const WiFi As String = "power.{98C5250D-C29A-4985-AE5F-AFE5367E5006}\BCMSDDHD1"

    <Fact>
    Public Sub MainWindowShowsTabsRowsTimeListsAndATickingClock()
        Dim clock As New List(Of String)
        RunLoop(
            Sub()
                ' An interval of 1100 ms puts clock(1) and clock(3) 2200 ms apart, so a label that
                ' shows seconds must differ between them.
                Dim watch As New Timer With {.Interval = 1100}
                AddHandler watch.Tick,
                    Sub()
                        Dim form As Form1 = Application.OpenForms.OfType(Of Form1)().Single()
                        clock.Add(form.Label10.Text)
                        ' The first three ticks only record the clock text; the fourth records and
                        ' then checks everything, so clock ends with exactly four entries.
                        If clock.Count < 4 Then Return
                        watch.Dispose()
                        Assert.Equal("TProfiler 1.25", form.Text)
                        Assert.Equal({"Set1", "Set2", "Set3", "Set4", "Set5"}, form.TabControl1.TabPages.Cast(Of TabPage).Select(Function(p) p.Text))
                        Dim all = Rows(form)
                        Assert.Equal(15, all.Count)
                        ' Ninety-six quarter hours cover one day: i = 0 gives midnight and i = 95
                        ' gives 23:45, each formatted as a short time in the current culture.
                        Dim quarters = Enumerable.Range(0, 96).Select(Function(i) New DateTime(2000, 1, 1).AddMinutes(15 * i).ToShortTimeString())
                        For Each r As Row In all
                            Assert.Equal("MTWTFSS", String.Concat(r.Days.Select(Function(d) d.Text)))
                            Assert.Equal(quarters, r.Time.Items.Cast(Of String))
                        Next
                        Assert.Equal("Disabled.", form.Label7.Text)
                        form.Close()
                    End Sub
                ' Ticks run on the message loop that Main starts with Application.Run; closing the
                ' form on the fourth tick ends Main and lets the asserts below run.
                watch.Start()
                Module1.Main(New String() {})
            End Sub)
        Assert.Equal(4, clock.Count)
        Assert.Matches("^\w+, \d\d \w+ \d{4} ", clock(1))
        Assert.NotEqual(clock(1), clock(3))
    End Sub

    <Fact>
    Public Sub SettingsAreKeptInTheIniBesideTheExe()
        Dim slot As DateTime = ThisQuarter().AddHours(2)
        WithForm(
            Sub(form)
                Assert.All(Rows(form), Sub(r)
                                           Assert.All(r.Days, Sub(d) Assert.False(d.Checked))
                                           Assert.Equal("", r.Time.Text)
                                           Assert.Equal("", r.Mode.Text)
                                       End Sub)
                ' Rows(form)(7) is the eighth of the fifteen rows; booking it must be the only
                ' change saved to the ini.
                Rows(form)(7).Book(slot, "Wifi Off")
            End Sub)
        Dim lines As String() = File.ReadAllLines(IniPath)
        ' The ini has 137 lines: the first 107 are 0 or 1 flags, and the remaining 30 hold texts
        ' that include the booked mode.
        Assert.Equal(137, lines.Length)
        Assert.All(lines.Take(107), Sub(l) Assert.Contains(l, {"0", "1"}))
        Assert.Contains("Wifi Off", lines.Skip(107))
        WithForm(
            Sub(form)
                Dim r As Row = Rows(form)(7)
                Assert.Equal(slot.ToShortTimeString(), r.Time.Text)
                Assert.Equal("Wifi Off", r.Mode.Text)
                ' DayOfWeek counts Sunday as 0, so (DayOfWeek + 6) Mod 7 maps Monday to 0 and
                ' Sunday to (0 + 6) Mod 7 = 6, the order of Days.
                Assert.True(r.Days((slot.DayOfWeek + 6) Mod 7).Checked)
                Assert.Equal(1, Rows(form).Sum(Function(x) x.Days.Count(Function(d) d.Checked)))
            End Sub)
    End Sub

    <Fact>
    Public Sub EnabledMenuCancelsTheBookingOrAsksToClose()
        ' A run time is already booked before the form opens; unchecking MenuItem3 must cancel it,
        ' which the assert after WithForm confirms.
        SetState("run_app=TProfiler.exe", "run_at=2030-01-01 10:00:00")
        WithForm(
            Sub(form)
                Enable(form)
                Assert.Equal("Close to start.", form.Label7.Text)
                Assert.True(form.CheckBox1.Checked)
                form.MenuItem3.PerformClick()
                Assert.False(form.MenuItem3.Checked)
                Assert.Equal("Disabled.", form.Label7.Text)
            End Sub)
        Assert.Null(StateOf("run_at"))
    End Sub

    <Fact>
    Public Sub ClosingBooksTheNextChange()
        Dim slot As DateTime = ThisQuarter().AddHours(3)
        Dim label As String = Nothing
        WithForm(
            Sub(form)
                Enable(form)
                Rows(form)(0).Book(slot, "Vibrate")
                form.MenuItem1.PerformClick()
                ' Label7 is read inside the callback, right after MenuItem1 is clicked, so its
                ' text can be asserted after the form is gone.
                label = form.Label7.Text
            End Sub)
        Assert.Equal("Enabled.", label)
        Assert.Equal("Vibrate", StoredMode)
        Assert.Equal(Booked(slot), StateOf("run_at"))
        ' run_app must be the executable's full path in ExeDir, the same value Form1 computes into
        ' FullAppName.
        Assert.Equal(Path.Combine(ExeDir, "TProfiler.exe"), StateOf("run_app"))
    End Sub

    <Fact>
    Public Sub StartUpBooksTheNextChangeAndExits()
        Dim slot As DateTime = ThisQuarter().AddDays(2)
        ' After row 4 is booked, the stored mode and phone state are replaced, so the StartUp run
        ' alone must store BT On and book run_at.
        CloseEnabled(Sub(form) Rows(form)(4).Book(slot, "BT On"))
        StoredMode = "Silent"
        SetState()
        RunLoop(Sub() Module1.Main(New String() {"StartUp"}))
        Assert.Equal("BT On", StoredMode)
        Assert.Equal(Booked(slot), StateOf("run_at"))
        ' A start with StartUp books the next change without applying a mode, so no ringer type is
        ' written.
        Assert.Null(StateOf("ringer_type"))
    End Sub

    ''' <summary>
    ''' The scheduled start walks every stored mode: its effect on the phone, then the next change
    ''' booked and the program gone. Covers the alarm (job 12) and the soft reset (job 13).
    ''' </summary>
    <Fact>
    Public Sub ScheduledStartAppliesEachStoredMode()
        Dim slot As DateTime = ThisQuarter().AddHours(5)
        ' Row 14 books Normal, so after each mode's run the stored mode must be Normal again and
        ' run_at the same slot.
        CloseEnabled(Sub(form) Rows(form)(14).Book(slot, "Normal"))
        Dim effects As New Dictionary(Of String, String()) From {
            {"Normal", {"ringer_type=0", "volume=66666666"}},
            {"Low", {"ringer_type=0", "volume=33333333"}},
            {"Medium", {"ringer_type=0", "volume=99999999"}},
            {"High", {"ringer_type=0", "volume=CCCCCCCC"}},
            {"Very High", {"ringer_type=0", "volume=FFFFFFFF"}},
            {"Vibrate", {"ringer_type=2"}},
            {"Silent", {"ringer_type=3"}},
            {"BT On", {"bt_mode=1"}},
            {"BT Off", {"bt_mode=0"}},
            {"Wifi On", {WiFi & "=D0"}},
            {"Wifi Off", {WiFi & "=D4"}},
            {"Phone On", {"radio=full"}},
            {"Phone Off", {"radio=minimum"}},
            {"Data On", {}},
            {"Data Off", {}},
            {"Soft Reset", {"reset=soft"}},
            {"Alarm", {"power_state=", "power_flags=10000", "ringer_type=0", "volume=CCCCCCCC",
                       "sound=" & ExeDir & "/alarm_2.wav", "sound_flags=1"}}}
        For Each mode As String In effects.Keys
            StoredMode = mode
            ' Each run begins with one connection seeded; only Data Off must hang it up.
            SetState("ras.7=GPRS")
            Captions.Clear()
            StateAtBox.Clear()
            ' Only Data On should send the GET request that GPRS.OpenConnection makes.
            Using proxy As New ProxyListener
                RunLoop(Sub() Module1.Main(New String() {"AppRunAtTime"}))
                Assert.Equal(mode = "Data On", proxy.RequestLine = "GET http://0.0.0.0/ HTTP/1.1")
            End Using
            Dim after = State()
            Assert.Equal(mode <> "Data Off", after.ContainsKey("ras.7"))
            ' Each listed effect must appear among the key=value state entries; Data On and Data
            ' Off list none, so only the checks above cover them.
            For Each effect As String In effects(mode)
                Assert.Contains(effect, after.Select(Function(kv) kv.Key & "=" & kv.Value))
            Next
            Assert.Equal(Booked(slot), after("run_at"))
            Assert.Equal("Normal", StoredMode)
            If mode = "Alarm" Then
                Assert.Equal({"Alarm"}, Captions)
                ' Looping, and asynchronous, or the play never returns to show the box.
                Assert.Equal("9", StateAtBox(0)("sound_flags"))
            Else
                Assert.Empty(Captions)
            End If
        Next
    End Sub

    ''' <summary>Clicks the menu items in turn and reads a key of the phone's state after each.</summary>
    Private Function AfterEachClick(key As String, ParamArray items As Func(Of Form1, MenuItem)()) As String()
        ' Each key is read right after its own click, so the result holds one value per item in
        ' click order.
        Dim seen As New List(Of String)
        WithForm(Sub(form)
                     For Each item As Func(Of Form1, MenuItem) In items
                         item(form).PerformClick()
                         seen.Add(StateOf(key))
                     Next
                 End Sub)
        Return seen.ToArray()
    End Function

    ''' <summary>
    ''' MenuItem9, MenuItem7 and MenuItem8 must give ringer types 3, 0 and 2 in turn.
    ''' </summary>
    <Fact>
    Public Sub ChangeProfileMenuSetsTheRinger()
        ' Sound types: 0 on, 2 vibrate, 3 none.
        Assert.Equal({"3", "0", "2"}, AfterEachClick("ringer_type", Function(f) f.MenuItem9, Function(f) f.MenuItem7, Function(f) f.MenuItem8))
    End Sub

    <Fact>
    Public Sub PhoneMenuSwitchesTheCellularRadio()
        ' MenuItem13 must give minimum and MenuItem12 full, the two levels PhoneRadio passes;
        ' empty Captions shows PhoneRadio raised no error box.
        Assert.Equal({"minimum", "full"}, AfterEachClick("radio", Function(f) f.MenuItem13, Function(f) f.MenuItem12))
        Assert.Empty(Captions)
    End Sub

    <Fact>
    Public Sub BluetoothMenuSwitchesTheRadio()
        Assert.Equal({"1", "0"}, AfterEachClick("bt_mode", Function(f) f.MenuItem14, Function(f) f.MenuItem15))
    End Sub

    <Fact>
    Public Sub WiFiMenuPowersTheAdapterNamedInTheRegistry()
        ' MenuItem17 must write D4 and then MenuItem16 D0 under the name in WiFi, with no message
        ' box.
        Assert.Equal({"D4", "D0"}, AfterEachClick(WiFi, Function(f) f.MenuItem17, Function(f) f.MenuItem16))
        Assert.Empty(Captions)
    End Sub

    <Fact>
    Public Sub ConnectionsMenuDialsThroughAWebRequestAndHangsUp()
        ' MenuItem19 must make the request the proxy sees, and MenuItem20 must hang up every
        ' connection, so the seeded entry ras.42 is removed.
        SetState("ras.42=The Internet")
        Using proxy As New ProxyListener
            WithForm(
                Sub(form)
                    form.MenuItem19.PerformClick()
                    form.MenuItem20.PerformClick()
                End Sub)
            Assert.Equal("GET http://0.0.0.0/ HTTP/1.1", proxy.RequestLine)
        End Using
        Assert.Null(StateOf("ras.42"))
    End Sub

    <Fact>
    Public Sub AboutShowsTheAboutBox()
        WithForm(Sub(form) form.MenuItem4.PerformClick())
        Assert.Equal({"About"}, Captions)
    End Sub

    <Fact>
    Public Sub RingerIsSavedRestoredAndRead()
        SetState("ringer_type=1", "ringer_file=\Windows\ring.wav")
        ' SaveSound keeps the file ringer so RestoreSound can bring back both type and file after
        ' SetRingerOff sets the type to None.
        Assert.True(RingerNotification.SaveSound())
        Assert.True(New RingerNotification().SetRingerOff())
        Dim current As RingerNotification.SoundType
        Assert.True(RingerNotification.GetCurrentSoundType(current))
        Assert.Equal(RingerNotification.SoundType.None, current)
        Assert.True(RingerNotification.RestoreSound())
        Assert.True(RingerNotification.GetCurrentSoundType(current))
        Assert.Equal(RingerNotification.SoundType.File, current)
        Assert.Equal("\Windows\ring.wav", StateOf("ringer_file"))
        ' A phone that holds no ringer, or can't keep one, answers with a negative error code.
        SetState()
        Assert.False(RingerNotification.GetCurrentSoundType(current))
        ' Pointing DEVICE_STATE at a path that does not exist leaves nothing to restore, so
        ' RestoreSound must return False.
        Environment.SetEnvironmentVariable("DEVICE_STATE", Path.Combine(StatePath, "missing"))
        Assert.False(RingerNotification.RestoreSound())
    End Sub

    <Fact>
    Public Sub BluetoothIsReadAndToggled()
        ' bt_mode 2 still reads as enabled; one toggle turns it off with 0, and a second writes 1,
        ' not the earlier 2.
        SetState("bt_mode=2")
        Assert.True(BthRadio.IsEnabled())
        Assert.True(BthRadio.ToggleRadio())
        Assert.False(BthRadio.IsEnabled())
        Assert.Equal("0", StateOf("bt_mode"))
        Assert.True(BthRadio.ToggleRadio())
        Assert.Equal("1", StateOf("bt_mode"))
    End Sub
End Class
