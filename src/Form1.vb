' Declares the main form's controls together with the native Windows CE calls and settings the
' form relies on. The constructor builds the controls through InitializeComponent, and Dispose
' releases the designer's component container before handing off to the base form. The fields hold
' a menu, a timer and tab pages of weekday check boxes grouped with combo boxes and labels.
' Alongside these are coredll imports for sound, timed application launch, power state and
' wave-out volume. The executable's path and folder, a registry subkey, power flags and a wake
' time are kept as fields that every method of the form can reach.
Imports system.runtime.interopservices
Imports Microsoft.Win32
Imports System.Net.WebRequestMethods
Imports System.Security.Cryptography
Imports System.Net.Sockets
Imports System.Threading
Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports System.Media
Imports System.Security
Imports System.IO.Ports
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first so every WithEvents field is assigned, and its Handles
    ''' bindings are attached, before anything else touches the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer created nothing that needs it, so this check
        ' avoids a NullReferenceException. disposing is False on finalizer calls, when other
        ' managed objects must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases so the form's own window and child controls are still
        ' released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' This field is declared without WithEvents, so no Handles clause can bind to the menu itself;
    ''' only the WithEvents items below can be wired that way.
    ''' </summary>
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handlers can update controls
    ''' without marshalling.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Set1 As System.Windows.Forms.TabPage
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' The weekday check boxes are declared in runs of seven, one run per numeric suffix, each next
    ''' to a pair of combo boxes and labels, so a change to one run usually needs the same change in
    ''' the others.
    ''' </summary>
    Friend WithEvents Sunday2 As System.Windows.Forms.CheckBox
    Friend WithEvents Saturday2 As System.Windows.Forms.CheckBox
    Friend WithEvents Friday2 As System.Windows.Forms.CheckBox
    Friend WithEvents Thursday2 As System.Windows.Forms.CheckBox
    Friend WithEvents Wednesday2 As System.Windows.Forms.CheckBox
    Friend WithEvents Tuesday2 As System.Windows.Forms.CheckBox
    Friend WithEvents Monday2 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Sunday1 As System.Windows.Forms.CheckBox
    Friend WithEvents Saturday1 As System.Windows.Forms.CheckBox
    Friend WithEvents Friday1 As System.Windows.Forms.CheckBox
    Friend WithEvents Thursday1 As System.Windows.Forms.CheckBox
    Friend WithEvents Wednesday1 As System.Windows.Forms.CheckBox
    Friend WithEvents Tuesday1 As System.Windows.Forms.CheckBox
    Friend WithEvents Monday1 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Sunday As System.Windows.Forms.CheckBox
    Friend WithEvents Saturday As System.Windows.Forms.CheckBox
    Friend WithEvents Friday As System.Windows.Forms.CheckBox
    Friend WithEvents Thursday As System.Windows.Forms.CheckBox
    Friend WithEvents Wednesday As System.Windows.Forms.CheckBox
    Friend WithEvents Tuesday As System.Windows.Forms.CheckBox
    Friend WithEvents Monday As System.Windows.Forms.CheckBox
    Friend WithEvents Set2 As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Friend WithEvents Sunday5 As System.Windows.Forms.CheckBox
    Friend WithEvents Saturday5 As System.Windows.Forms.CheckBox
    Friend WithEvents Friday5 As System.Windows.Forms.CheckBox
    Friend WithEvents Thursday5 As System.Windows.Forms.CheckBox
    Friend WithEvents Wednesday5 As System.Windows.Forms.CheckBox
    Friend WithEvents Tuesday5 As System.Windows.Forms.CheckBox
    Friend WithEvents Monday5 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents Sunday4 As System.Windows.Forms.CheckBox
    Friend WithEvents Saturday4 As System.Windows.Forms.CheckBox
    Friend WithEvents Friday4 As System.Windows.Forms.CheckBox
    Friend WithEvents Thursday4 As System.Windows.Forms.CheckBox
    Friend WithEvents Wednesday4 As System.Windows.Forms.CheckBox
    Friend WithEvents Tuesday4 As System.Windows.Forms.CheckBox
    Friend WithEvents Monday4 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' Only Monday and Tuesday exist for this suffix, unlike the full seven-day runs, so code that
    ''' loops over a whole week must not assume the other five boxes exist here.
    ''' </summary>
    Friend WithEvents Tuesday9 As System.Windows.Forms.CheckBox
    Friend WithEvents Monday9 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ComboBox25 As System.Windows.Forms.ComboBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents ComboBox26 As System.Windows.Forms.ComboBox
    Friend WithEvents Sunday14 As System.Windows.Forms.CheckBox
    Friend WithEvents Saturday14 As System.Windows.Forms.CheckBox
    Friend WithEvents Friday14 As System.Windows.Forms.CheckBox
    Friend WithEvents Thursday14 As System.Windows.Forms.CheckBox
    Friend WithEvents Wednesday14 As System.Windows.Forms.CheckBox
    Friend WithEvents Tuesday14 As System.Windows.Forms.CheckBox
    Friend WithEvents Monday14 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox27 As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents ComboBox28 As System.Windows.Forms.ComboBox
    Friend WithEvents Sunday13 As System.Windows.Forms.CheckBox
    Friend WithEvents Saturday13 As System.Windows.Forms.CheckBox
    Friend WithEvents Friday13 As System.Windows.Forms.CheckBox
    Friend WithEvents Thursday13 As System.Windows.Forms.CheckBox
    Friend WithEvents Wednesday13 As System.Windows.Forms.CheckBox
    Friend WithEvents Tuesday13 As System.Windows.Forms.CheckBox
    Friend WithEvents Monday13 As System.Windows.Forms.CheckBox
    Friend WithEvents ComboBox29 As System.Windows.Forms.ComboBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents ComboBox30 As System.Windows.Forms.ComboBox
    Friend WithEvents Sunday12 As System.Windows.Forms.CheckBox
    Friend WithEvents Saturday12 As System.Windows.Forms.CheckBox
    Friend WithEvents Friday12 As System.Windows.Forms.CheckBox
    Friend WithEvents Thursday12 As System.Windows.Forms.CheckBox
    Friend WithEvents Wednesday12 As System.Windows.Forms.CheckBox
    Friend WithEvents Tuesday12 As System.Windows.Forms.CheckBox
    Friend WithEvents Monday12 As System.Windows.Forms.CheckBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem12 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem15 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem17 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem18 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem19 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem

#Region "API STOOF AND SCHEDULING"
    ''' <summary>
    ''' Field initializers run in textual order before the constructor body, so this must stay above
    ''' AppPathOnly, which reads it. CodeBase is a file URI on the desktop framework, so its LocalPath
    ''' is taken: the plain full path of the running executable.
    ''' </summary>
    Dim FullAppName As String = New Uri(System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase).LocalPath
    ''' <summary>
    ''' GetDirectoryName drops the file name and the trailing separator, for example turning
    ''' \Program Files\App\App.exe into \Program Files\App, so a file name must be joined back with
    ''' a separator.
    ''' </summary>
    Dim AppPathOnly As String = System.IO.Path.GetDirectoryName(FullAppName)
    ''' <summary>
    ''' Alias maps the .NET name onto the PlaySound export of CoreDll, and flags carries the API's
    ''' SND_ bit flags; a nonzero return means the sound was accepted.
    ''' </summary>
    Declare Function WCE_PlaySound Lib "CoreDll.dll" Alias "PlaySound" (ByVal szSound As String, ByVal hMod As IntPtr, ByVal flags As Int32) As Int32
    ''' <summary>
    ''' CeRunAppAtTime asks the system to launch the named executable at the given time. The
    ''' SYSTEMTIME is passed ByRef because the API takes a pointer to it, and the Boolean result
    ''' reports whether the request was registered.
    ''' </summary>
    Declare Function CeRunAppAtTime Lib "coredll" (ByVal AppName As String, ByRef ExecTime As SYSTEMTIME) As Boolean
    ''' <summary>
    ''' pwrState names a system power state, while pwrStateFlags and Options are Int32 bit fields;
    ''' the Int32 result is the API's error code, zero on success.
    ''' </summary>
    Declare Function SetSystemPowerState Lib "Coredll.dll" ( _
        <MarshalAs(UnmanagedType.LPStr)> ByVal pwrState As String, ByVal pwrStateFlags As Int32, _
        ByVal Options As Int32) As Int32
    ''' <summary>
    ''' volume packs both channels into one Integer, left in the low word and right in the high
    ''' word, so &amp;H80008000 sets each channel to half of &amp;HFFFF.
    ''' </summary>
    Public Declare Function waveOutSetVolume Lib "coredll.dll" (ByVal device As IntPtr, ByVal volume As Integer) As Integer
    ''' <summary>
    ''' volume is ByRef because the API writes the current packed value back into the caller's
    ''' variable, in the same low-word and high-word layout as waveOutSetVolume.
    ''' </summary>
    Public Declare Function waveOutGetVolume Lib "coredll.dll" (ByVal device As IntPtr, ByRef volume As Integer) As Integer
#End Region

#Region "GENERAL VARIABLES"
    Dim NewDate As Date
    ''' <summary>
    ''' secs begins at zero with each new form instance.
    ''' </summary>
    Dim secs As Integer = 0
    ''' <summary>
    ''' The culture is captured once, when the form is built, so later changes to the thread's
    ''' culture are not seen through this field.
    ''' </summary>
    Dim ci As CultureInfo = Globalization.CultureInfo.CurrentCulture
#End Region


    ''' <summary>
    ''' The path has no hive prefix, so it has to be opened beneath a root key such as
    ''' Registry.CurrentUser or Registry.LocalMachine.
    ''' </summary>
    Private Const RegKey As String = "Software\Jalvabex\TProfiler"
    ''' <summary>
    ''' This flag and POWER_FORCE occupy distinct bits, so they can be combined with Or into a
    ''' single Int32 flag argument.
    ''' </summary>
    Private Const POWER_STATE_ON As Integer = &H10000
    Private Const POWER_FORCE As Integer = &H1000
    ''' <summary>
    ''' This field uses the same SYSTEMTIME type that CeRunAppAtTime takes, so it can be passed
    ''' straight through as the launch time.
    ''' </summary>
    Dim wakeuptime As SYSTEMTIME
End Class
