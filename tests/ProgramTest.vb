Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Xunit
Imports TProfiler

''' <summary>
''' Base of the tests: runs the program's own code and reads what it left (the phone stand-in's
''' state file, TProfiler.ini, the registry). The registry key and the ini are put back as they
''' were, and each test has a state file of its own.
''' </summary>
Public MustInherit Class ProgramTest
    Implements IDisposable

    Protected Const RegKey As String = "Software\Jalvabex\TProfiler"
    Protected ReadOnly ExeDir As String = Path.GetDirectoryName(GetType(Form1).Assembly.Location)
    Protected ReadOnly IniPath As String = Path.Combine(ExeDir, "TProfiler.ini")
    Protected ReadOnly StatePath As String = Path.GetTempFileName()
    Protected ReadOnly Captions As New List(Of String)
    Protected ReadOnly StateAtBox As New List(Of Dictionary(Of String, String))
    Private ReadOnly savedIni As Byte()
    Private ReadOnly savedMode As Object
    Private ReadOnly keyExisted As Boolean
    Private ReadOnly parentExisted As Boolean

    Protected Sub New()
        If File.Exists(IniPath) Then savedIni = File.ReadAllBytes(IniPath)
        File.Delete(IniPath)
        parentExisted = Registry.CurrentUser.OpenSubKey("Software\Jalvabex") IsNot Nothing
        Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(RegKey)
        keyExisted = key IsNot Nothing
        If keyExisted Then savedMode = key.GetValue("") : key.Close()
        Environment.SetEnvironmentVariable("DEVICE_STATE", StatePath)
        Module1.ScheduledStart = False
        Module1.StartupStart = False
        Module1.NMode = ""
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(IniPath)
        If savedIni IsNot Nothing Then File.WriteAllBytes(IniPath, savedIni)
        If keyExisted Then
            Registry.CurrentUser.CreateSubKey(RegKey).SetValue("", If(savedMode, ""))
        ElseIf parentExisted Then
            Registry.CurrentUser.DeleteSubKeyTree(RegKey, False)
        Else
            Registry.CurrentUser.DeleteSubKeyTree("Software\Jalvabex", False)
        End If
        File.Delete(StatePath)
    End Sub

    ''' <summary>The phone stand-in's state: key=value lines.</summary>
    Protected Function State() As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)
        For Each line As String In File.ReadAllLines(StatePath)
            Dim eq As Integer = line.IndexOf("="c)
            If eq > 0 Then result(line.Substring(0, eq)) = line.Substring(eq + 1)
        Next
        Return result
    End Function

    Protected Sub SetState(ParamArray lines As String())
        File.WriteAllLines(StatePath, lines)
    End Sub

    Protected Function StateOf(key As String) As String
        Dim value As String = Nothing
        State().TryGetValue(key, value)
        Return value
    End Function

    Protected Property StoredMode As String
        Get
            Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(RegKey)
            If key Is Nothing Then Return Nothing
            Dim value As Object = key.GetValue("")
            key.Close()
            Return If(value Is Nothing, Nothing, value.ToString())
        End Get
        Set(value As String)
            Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey(RegKey)
            key.SetValue("", value)
            key.Close()
        End Set
    End Property

    ''' <summary>The start of the current quarter hour, as the program's search rounds it.</summary>
    Protected Shared Function ThisQuarter() As DateTime
        Dim n As DateTime = Now
        Return New DateTime(n.Year, n.Month, n.Day, n.Hour, 15 * (n.Minute \ 15), 0)
    End Function

    Protected Shared Function Booked(slot As DateTime) As String
        Return slot.ToString("yyyy-MM-dd HH:mm:ss")
    End Function

    ''' <summary>
    ''' Runs the program's message loop until start returns and the forms are closed. Message boxes
    ''' are answered OK, their captions and the phone's state at that moment kept; after a minute
    ''' every form is closed so that a hung job fails instead of hanging the run.
    ''' </summary>
    Protected Sub RunLoop(start As Action)
        Dim started As DateTime = Now
        Dim pump As New Timer With {.Interval = 100}
        AddHandler pump.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If Now - started > TimeSpan.FromMinutes(1) Then
                        Captions.Add("timed out")
                        f.Close()
                    ElseIf Not TypeOf f Is Form1 Then
                        Captions.Add(f.Text)
                        StateAtBox.Add(State())
                        f.DialogResult = DialogResult.OK
                    End If
                Next
            End Sub
        pump.Start()
        Try
            start()
        Finally
            pump.Dispose()
        End Try
        Assert.DoesNotContain("timed out", Captions)
    End Sub

    ''' <summary>Shows Form1 as the program does, runs the step once it is shown, then closes it.</summary>
    Protected Sub WithForm(stepShown As Action(Of Form1))
        Dim form As New Form1
        AddHandler form.Shown,
            Sub()
                stepShown(form)
                If Not form.IsDisposed Then form.Close()
            End Sub
        RunLoop(Sub() Application.Run(form))
    End Sub

    ''' <summary>One row "Switch to [mode] at [time]" with its day boxes, found by its place on the tab.</summary>
    Protected Class Row
        Public Days As CheckBox()
        Public Mode As ComboBox
        Public Time As ComboBox

        Public Sub Book(slot As DateTime, modeText As String)
            Days((slot.DayOfWeek + 6) Mod 7).Checked = True
            Time.Text = slot.ToShortTimeString()
            Mode.Text = modeText
        End Sub
    End Class

    ''' <summary>The 15 rows, tab by tab, from the form's layout: day boxes M-S left to right, and
    ''' the time list (96 entries) and mode list just above them.</summary>
    Protected Shared Function Rows(form As Form1) As List(Of Row)
        Dim result As New List(Of Row)
        For Each page As TabPage In form.TabControl1.TabPages
            Dim boxes = page.Controls.OfType(Of CheckBox)().Where(Function(c) c.Text.Length = 1)
            For Each top As Integer In boxes.Select(Function(c) c.Top).Distinct().OrderBy(Function(t) t)
                Dim rowTop As Integer = top
                Dim combos = page.Controls.OfType(Of ComboBox)().Where(Function(c) c.Top < rowTop AndAlso c.Top > rowTop - 25)
                result.Add(New Row With {
                    .Days = boxes.Where(Function(c) c.Top = rowTop).OrderBy(Function(c) c.Left).ToArray(),
                    .Time = combos.Single(Function(c) c.Items.Count = 96),
                    .Mode = combos.Single(Function(c) c.Items.Count <> 96)})
            Next
        Next
        Return result
    End Function

    ''' <summary>Turns scheduling on, sets the rows up and closes the window, which saves the ini.</summary>
    Protected Sub CloseEnabled(setUp As Action(Of Form1))
        WithForm(Sub(form)
                     Enable(form)
                     setUp(form)
                 End Sub)
    End Sub

    ''' <summary>Turns scheduling on from the menu, as a user does, when it is off.</summary>
    Protected Shared Sub Enable(form As Form1)
        If Not form.MenuItem3.Checked Then form.MenuItem3.PerformClick()
    End Sub

    ''' <summary>
    ''' Listens where http_proxy points (this machine), answers one request and keeps its first line.
    ''' </summary>
    Protected Class ProxyListener
        Implements IDisposable
        Public RequestLine As String
        Private ReadOnly listener As TcpListener
        Private ReadOnly worker As Threading.Thread

        Public Sub New()
            Dim proxy As New Uri(Environment.GetEnvironmentVariable("http_proxy"))
            Assert.Equal("127.0.0.1", proxy.Host)
            listener = New TcpListener(IPAddress.Loopback, proxy.Port)
            listener.Start()
            worker = New Threading.Thread(
                Sub()
                    Try
                        Using client As TcpClient = listener.AcceptTcpClient(), stream = client.GetStream()
                            Dim reader As New StreamReader(stream)
                            RequestLine = reader.ReadLine()
                            Do While reader.ReadLine() <> ""
                            Loop
                            Dim reply As Byte() = Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Length: 0" & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                            stream.Write(reply, 0, reply.Length)
                        End Using
                    Catch ex As SocketException
                    End Try
                End Sub)
            worker.IsBackground = True
            worker.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            listener.Stop()
            worker.Join()
        End Sub
    End Class
End Class
