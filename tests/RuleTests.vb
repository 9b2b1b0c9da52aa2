Imports System.IO
Imports TProfiler
Imports Xunit

''' <summary>The rules the jobs rest on: the weekly quarter-hour search (run on close and on
''' start) and the RAS enumeration and hang-up.</summary>
Public Class RuleTests
    Inherits ProgramTest

    ''' <summary>
    ''' Sets the rows up and closes the window (the search on close), then starts again from the
    ''' ini (the search on start). Gives the mode stored and the time booked by each.
    ''' </summary>
    Private Function BothSearches(setUp As Action(Of Form1)) As String()
        CloseEnabled(setUp)
        Dim result As New List(Of String) From {StoredMode, StateOf("run_at")}
        StoredMode = ""
        SetState()
        WithForm(Sub(form) result.AddRange({StoredMode, StateOf("run_at")}))
        Return result.ToArray()
    End Function

    <Fact>
    Public Sub EarliestSlotWinsWhateverItsRow()
        Dim soon As DateTime = ThisQuarter().AddHours(1)
        Dim found As String() = BothSearches(
            Sub(form)
                Rows(form)(0).Book(soon.AddMinutes(15), "Vibrate")
                Rows(form)(14).Book(soon, "Silent")
                Rows(form)(6).Book(soon.AddDays(1), "High")
            End Sub)
        Assert.Equal({"Silent", Booked(soon), "Silent", Booked(soon)}, found)
    End Sub

    <Fact>
    Public Sub CurrentQuarterIsNeverChosenButAWeekAheadIsFound()
        Dim slot As DateTime = ThisQuarter()
        Dim found As String() = BothSearches(Sub(form) Rows(form)(9).Book(slot, "Data Off"))
        Assert.Equal({"Data Off", Booked(slot.AddDays(7)), "Data Off", Booked(slot.AddDays(7))}, found)
    End Sub

    <Fact>
    Public Sub EachRowPairsItsOwnTimeAndModeWithItsOwnDays()
        Dim modes As String() = {"Normal", "Vibrate", "Silent", "Low", "Medium", "High", "Very High", "Alarm",
                                 "BT On", "BT Off", "Wifi On", "Wifi Off", "Phone On", "Phone Off", "Data On"}
        For i As Integer = 0 To 14
            Dim index As Integer = i
            Dim slot As DateTime = ThisQuarter().AddHours(26 + 7 * i)
            Dim found As String() = BothSearches(Sub(form) Rows(form)(index).Book(slot, modes(index)))
            Assert.Equal({modes(i), Booked(slot), modes(i), Booked(slot)}, found)
            File.Delete(IniPath) ' the next row starts from empty settings
        Next
    End Sub

    ''' <summary>
    ''' A checked day whose time is empty never falls due: on close nothing changes; at boot
    ''' (StartUp) the booking is cancelled and scheduling switched off; disabled, close searches
    ''' nothing.
    ''' </summary>
    <Fact>
    Public Sub NothingDueLeavesTheBookingOnCloseAndCancelsItAtBoot()
        StoredMode = "Normal"
        SetState("run_app=TProfiler.exe", "run_at=2030-01-01 10:00:00")
        Dim label As String = Nothing
        WithForm(Sub(form)
                     Enable(form)
                     Rows(form)(3).Mode.Text = "Silent"
                     Rows(form)(3).Days.ToList().ForEach(Sub(d) d.Checked = True)
                     form.Close()
                     label = form.Label7.Text
                 End Sub)
        Assert.Equal("No Schedule.", label)
        Assert.Equal("2030-01-01 10:00:00", StateOf("run_at"))
        Module1.StartupStart = True
        WithForm(Sub(form)
                     Assert.Equal("No Schedule.", form.Label7.Text)
                     Assert.False(form.MenuItem3.Checked)
                     Assert.False(form.CheckBox1.Checked)
                     Assert.Null(StateOf("run_at"))
                     Rows(form)(5).Book(ThisQuarter().AddHours(1), "Vibrate")
                     form.Close()
                     label = form.Label7.Text
                 End Sub)
        Assert.Equal("Disabled.", label)
        Assert.Equal("Normal", StoredMode)
        Assert.Null(StateOf("run_at"))
    End Sub

    <Fact>
    Public Sub DataOffFindsEveryConnectionAndHangsEachUp()
        SetState("ras.11=GPRS", "ras.12=MMS", "ras.13=WAP")
        Dim connections = GPRS.GetAllConnections().Where(Function(c) c.hrasconn <> IntPtr.Zero)
        Assert.Equal({"GPRS", "MMS", "WAP"}, connections.Select(Function(c) c.szEntryName))
        Assert.Equal({11, 12, 13}, connections.Select(Function(c) c.hrasconn.ToInt32()))
        GPRS.CloseAllConnections()
        Assert.Empty(State())
        Assert.Equal(IntPtr.Zero, GPRS.GetAllConnections().Single().hrasconn)
        GPRS.CloseAllConnections()
    End Sub
End Class
