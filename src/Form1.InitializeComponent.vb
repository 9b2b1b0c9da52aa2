Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuItem12 = New System.Windows.Forms.MenuItem()
        Me.MenuItem13 = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.MenuItem14 = New System.Windows.Forms.MenuItem()
        Me.MenuItem15 = New System.Windows.Forms.MenuItem()
        Me.MenuItem11 = New System.Windows.Forms.MenuItem()
        Me.MenuItem16 = New System.Windows.Forms.MenuItem()
        Me.MenuItem17 = New System.Windows.Forms.MenuItem()
        Me.MenuItem18 = New System.Windows.Forms.MenuItem()
        Me.MenuItem19 = New System.Windows.Forms.MenuItem()
        Me.MenuItem20 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Set1 = New System.Windows.Forms.TabPage()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Sunday2 = New System.Windows.Forms.CheckBox()
        Me.Saturday2 = New System.Windows.Forms.CheckBox()
        Me.Friday2 = New System.Windows.Forms.CheckBox()
        Me.Thursday2 = New System.Windows.Forms.CheckBox()
        Me.Wednesday2 = New System.Windows.Forms.CheckBox()
        Me.Tuesday2 = New System.Windows.Forms.CheckBox()
        Me.Monday2 = New System.Windows.Forms.CheckBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Sunday1 = New System.Windows.Forms.CheckBox()
        Me.Saturday1 = New System.Windows.Forms.CheckBox()
        Me.Friday1 = New System.Windows.Forms.CheckBox()
        Me.Thursday1 = New System.Windows.Forms.CheckBox()
        Me.Wednesday1 = New System.Windows.Forms.CheckBox()
        Me.Tuesday1 = New System.Windows.Forms.CheckBox()
        Me.Monday1 = New System.Windows.Forms.CheckBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Sunday = New System.Windows.Forms.CheckBox()
        Me.Saturday = New System.Windows.Forms.CheckBox()
        Me.Friday = New System.Windows.Forms.CheckBox()
        Me.Thursday = New System.Windows.Forms.CheckBox()
        Me.Wednesday = New System.Windows.Forms.CheckBox()
        Me.Tuesday = New System.Windows.Forms.CheckBox()
        Me.Monday = New System.Windows.Forms.CheckBox()
        Me.Set2 = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.Sunday5 = New System.Windows.Forms.CheckBox()
        Me.Saturday5 = New System.Windows.Forms.CheckBox()
        Me.Friday5 = New System.Windows.Forms.CheckBox()
        Me.Thursday5 = New System.Windows.Forms.CheckBox()
        Me.Wednesday5 = New System.Windows.Forms.CheckBox()
        Me.Tuesday5 = New System.Windows.Forms.CheckBox()
        Me.Monday5 = New System.Windows.Forms.CheckBox()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.Sunday4 = New System.Windows.Forms.CheckBox()
        Me.Saturday4 = New System.Windows.Forms.CheckBox()
        Me.Friday4 = New System.Windows.Forms.CheckBox()
        Me.Thursday4 = New System.Windows.Forms.CheckBox()
        Me.Wednesday4 = New System.Windows.Forms.CheckBox()
        Me.Tuesday4 = New System.Windows.Forms.CheckBox()
        Me.Monday4 = New System.Windows.Forms.CheckBox()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.Sunday3 = New System.Windows.Forms.CheckBox()
        Me.Saturday3 = New System.Windows.Forms.CheckBox()
        Me.Friday3 = New System.Windows.Forms.CheckBox()
        Me.Thursday3 = New System.Windows.Forms.CheckBox()
        Me.Wednesday3 = New System.Windows.Forms.CheckBox()
        Me.Tuesday3 = New System.Windows.Forms.CheckBox()
        Me.Monday3 = New System.Windows.Forms.CheckBox()
        Me.Set3 = New System.Windows.Forms.TabPage()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBox13 = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ComboBox14 = New System.Windows.Forms.ComboBox()
        Me.Sunday8 = New System.Windows.Forms.CheckBox()
        Me.Saturday8 = New System.Windows.Forms.CheckBox()
        Me.Friday8 = New System.Windows.Forms.CheckBox()
        Me.Thursday8 = New System.Windows.Forms.CheckBox()
        Me.Wednesday8 = New System.Windows.Forms.CheckBox()
        Me.Tuesday8 = New System.Windows.Forms.CheckBox()
        Me.Monday8 = New System.Windows.Forms.CheckBox()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.Sunday7 = New System.Windows.Forms.CheckBox()
        Me.Saturday7 = New System.Windows.Forms.CheckBox()
        Me.Friday7 = New System.Windows.Forms.CheckBox()
        Me.Thursday7 = New System.Windows.Forms.CheckBox()
        Me.Wednesday7 = New System.Windows.Forms.CheckBox()
        Me.Tuesday7 = New System.Windows.Forms.CheckBox()
        Me.Monday7 = New System.Windows.Forms.CheckBox()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.ComboBox18 = New System.Windows.Forms.ComboBox()
        Me.Sunday6 = New System.Windows.Forms.CheckBox()
        Me.Saturday6 = New System.Windows.Forms.CheckBox()
        Me.Friday6 = New System.Windows.Forms.CheckBox()
        Me.Thursday6 = New System.Windows.Forms.CheckBox()
        Me.Wednesday6 = New System.Windows.Forms.CheckBox()
        Me.Tuesday6 = New System.Windows.Forms.CheckBox()
        Me.Monday6 = New System.Windows.Forms.CheckBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.ComboBox19 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.ComboBox20 = New System.Windows.Forms.ComboBox()
        Me.Sunday11 = New System.Windows.Forms.CheckBox()
        Me.Saturday11 = New System.Windows.Forms.CheckBox()
        Me.Friday11 = New System.Windows.Forms.CheckBox()
        Me.Thursday11 = New System.Windows.Forms.CheckBox()
        Me.Wednesday11 = New System.Windows.Forms.CheckBox()
        Me.Tuesday11 = New System.Windows.Forms.CheckBox()
        Me.Monday11 = New System.Windows.Forms.CheckBox()
        Me.ComboBox21 = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ComboBox22 = New System.Windows.Forms.ComboBox()
        Me.Sunday10 = New System.Windows.Forms.CheckBox()
        Me.Saturday10 = New System.Windows.Forms.CheckBox()
        Me.Friday10 = New System.Windows.Forms.CheckBox()
        Me.Thursday10 = New System.Windows.Forms.CheckBox()
        Me.Wednesday10 = New System.Windows.Forms.CheckBox()
        Me.Tuesday10 = New System.Windows.Forms.CheckBox()
        Me.Monday10 = New System.Windows.Forms.CheckBox()
        Me.ComboBox23 = New System.Windows.Forms.ComboBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.ComboBox24 = New System.Windows.Forms.ComboBox()
        Me.Sunday9 = New System.Windows.Forms.CheckBox()
        Me.Saturday9 = New System.Windows.Forms.CheckBox()
        Me.Friday9 = New System.Windows.Forms.CheckBox()
        Me.Thursday9 = New System.Windows.Forms.CheckBox()
        Me.Wednesday9 = New System.Windows.Forms.CheckBox()
        Me.Tuesday9 = New System.Windows.Forms.CheckBox()
        Me.Monday9 = New System.Windows.Forms.CheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.ComboBox25 = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ComboBox26 = New System.Windows.Forms.ComboBox()
        Me.Sunday14 = New System.Windows.Forms.CheckBox()
        Me.Saturday14 = New System.Windows.Forms.CheckBox()
        Me.Friday14 = New System.Windows.Forms.CheckBox()
        Me.Thursday14 = New System.Windows.Forms.CheckBox()
        Me.Wednesday14 = New System.Windows.Forms.CheckBox()
        Me.Tuesday14 = New System.Windows.Forms.CheckBox()
        Me.Monday14 = New System.Windows.Forms.CheckBox()
        Me.ComboBox27 = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.ComboBox28 = New System.Windows.Forms.ComboBox()
        Me.Sunday13 = New System.Windows.Forms.CheckBox()
        Me.Saturday13 = New System.Windows.Forms.CheckBox()
        Me.Friday13 = New System.Windows.Forms.CheckBox()
        Me.Thursday13 = New System.Windows.Forms.CheckBox()
        Me.Wednesday13 = New System.Windows.Forms.CheckBox()
        Me.Tuesday13 = New System.Windows.Forms.CheckBox()
        Me.Monday13 = New System.Windows.Forms.CheckBox()
        Me.ComboBox29 = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.ComboBox30 = New System.Windows.Forms.ComboBox()
        Me.Sunday12 = New System.Windows.Forms.CheckBox()
        Me.Saturday12 = New System.Windows.Forms.CheckBox()
        Me.Friday12 = New System.Windows.Forms.CheckBox()
        Me.Thursday12 = New System.Windows.Forms.CheckBox()
        Me.Wednesday12 = New System.Windows.Forms.CheckBox()
        Me.Tuesday12 = New System.Windows.Forms.CheckBox()
        Me.Monday12 = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.Set1.SuspendLayout()
        Me.Set2.SuspendLayout()
        Me.Set3.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "Close"
        '
        'MenuItem2
        '
        Me.MenuItem2.MenuItems.Add(Me.MenuItem3)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem6)
        Me.MenuItem2.MenuItems.Add(Me.MenuItem4)
        Me.MenuItem2.Text = "Options"
        '
        'MenuItem3
        '
        Me.MenuItem3.Checked = True
        Me.MenuItem3.Text = "Enabled"
        '
        'MenuItem6
        '
        Me.MenuItem6.MenuItems.Add(Me.MenuItem7)
        Me.MenuItem6.MenuItems.Add(Me.MenuItem8)
        Me.MenuItem6.MenuItems.Add(Me.MenuItem9)
        Me.MenuItem6.MenuItems.Add(Me.MenuItem5)
        Me.MenuItem6.MenuItems.Add(Me.MenuItem10)
        Me.MenuItem6.MenuItems.Add(Me.MenuItem11)
        Me.MenuItem6.MenuItems.Add(Me.MenuItem18)
        Me.MenuItem6.Text = "Change Profile"
        '
        'MenuItem7
        '
        Me.MenuItem7.Text = "Sounds on"
        '
        'MenuItem8
        '
        Me.MenuItem8.Text = "Vibrate"
        '
        'MenuItem9
        '
        Me.MenuItem9.Text = "Sounds off"
        '
        'MenuItem5
        '
        Me.MenuItem5.MenuItems.Add(Me.MenuItem12)
        Me.MenuItem5.MenuItems.Add(Me.MenuItem13)
        Me.MenuItem5.Text = "Phone"
        '
        'MenuItem12
        '
        Me.MenuItem12.Text = "On"
        '
        'MenuItem13
        '
        Me.MenuItem13.Text = "Off"
        '
        'MenuItem10
        '
        Me.MenuItem10.MenuItems.Add(Me.MenuItem14)
        Me.MenuItem10.MenuItems.Add(Me.MenuItem15)
        Me.MenuItem10.Text = "Bluetooth"
        '
        'MenuItem14
        '
        Me.MenuItem14.Text = "On"
        '
        'MenuItem15
        '
        Me.MenuItem15.Text = "Off"
        '
        'MenuItem11
        '
        Me.MenuItem11.MenuItems.Add(Me.MenuItem16)
        Me.MenuItem11.MenuItems.Add(Me.MenuItem17)
        Me.MenuItem11.Text = "WiFi"
        '
        'MenuItem16
        '
        Me.MenuItem16.Text = "On"
        '
        'MenuItem17
        '
        Me.MenuItem17.Text = "Off"
        '
        'MenuItem18
        '
        Me.MenuItem18.MenuItems.Add(Me.MenuItem19)
        Me.MenuItem18.MenuItems.Add(Me.MenuItem20)
        Me.MenuItem18.Text = "Connections"
        '
        'MenuItem19
        '
        Me.MenuItem19.Text = "On"
        '
        'MenuItem20
        '
        Me.MenuItem20.Text = "Off"
        '
        'MenuItem4
        '
        Me.MenuItem4.Text = "About"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Set1)
        Me.TabControl1.Controls.Add(Me.Set2)
        Me.TabControl1.Controls.Add(Me.Set3)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.None
        Me.TabControl1.Location = New System.Drawing.Point(0, 20)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(240, 167)
        Me.TabControl1.TabIndex = 68
        '
        'Set1
        '
        Me.Set1.BackColor = System.Drawing.Color.Black
        Me.Set1.Controls.Add(Me.Label9)
        Me.Set1.Controls.Add(Me.Label7)
        Me.Set1.Controls.Add(Me.ProgressBar1)
        Me.Set1.Controls.Add(Me.CheckBox2)
        Me.Set1.Controls.Add(Me.ComboBox5)
        Me.Set1.Controls.Add(Me.Label5)
        Me.Set1.Controls.Add(Me.Label6)
        Me.Set1.Controls.Add(Me.ComboBox6)
        Me.Set1.Controls.Add(Me.Sunday2)
        Me.Set1.Controls.Add(Me.Saturday2)
        Me.Set1.Controls.Add(Me.Friday2)
        Me.Set1.Controls.Add(Me.Thursday2)
        Me.Set1.Controls.Add(Me.Wednesday2)
        Me.Set1.Controls.Add(Me.Tuesday2)
        Me.Set1.Controls.Add(Me.Monday2)
        Me.Set1.Controls.Add(Me.ComboBox3)
        Me.Set1.Controls.Add(Me.Label3)
        Me.Set1.Controls.Add(Me.Label4)
        Me.Set1.Controls.Add(Me.ComboBox4)
        Me.Set1.Controls.Add(Me.Sunday1)
        Me.Set1.Controls.Add(Me.Saturday1)
        Me.Set1.Controls.Add(Me.Friday1)
        Me.Set1.Controls.Add(Me.Thursday1)
        Me.Set1.Controls.Add(Me.Wednesday1)
        Me.Set1.Controls.Add(Me.Tuesday1)
        Me.Set1.Controls.Add(Me.Monday1)
        Me.Set1.Controls.Add(Me.ComboBox2)
        Me.Set1.Controls.Add(Me.Label2)
        Me.Set1.Controls.Add(Me.Label1)
        Me.Set1.Controls.Add(Me.ComboBox1)
        Me.Set1.Controls.Add(Me.CheckBox1)
        Me.Set1.Controls.Add(Me.Sunday)
        Me.Set1.Controls.Add(Me.Saturday)
        Me.Set1.Controls.Add(Me.Friday)
        Me.Set1.Controls.Add(Me.Thursday)
        Me.Set1.Controls.Add(Me.Wednesday)
        Me.Set1.Controls.Add(Me.Tuesday)
        Me.Set1.Controls.Add(Me.Monday)
        Me.Set1.Location = New System.Drawing.Point(0, 0)
        Me.Set1.Name = "Set1"
        Me.Set1.Size = New System.Drawing.Size(240, 144)
        Me.Set1.Text = "Set1"
        '
        'Label9
        '
        Me.Label9.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label9.Location = New System.Drawing.Point(92, 126)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(130, 15)
        Me.Label9.Text = "Copyright R. Doe ©2010 "
        '
        'Label7
        '
        Me.Label7.ForeColor = System.Drawing.Color.Lime
        Me.Label7.Location = New System.Drawing.Point(6, 126)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 17)
        Me.Label7.Text = "Label7"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(92, 127)
        Me.ProgressBar1.Maximum = 672
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(128, 16)
        '
        'CheckBox2
        '
        Me.CheckBox2.ForeColor = System.Drawing.Color.White
        Me.CheckBox2.Location = New System.Drawing.Point(173, 123)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(37, 20)
        Me.CheckBox2.TabIndex = 107
        Me.CheckBox2.Text = "Enabled"
        Me.CheckBox2.Visible = False
        '
        'ComboBox5
        '
        Me.ComboBox5.BackColor = System.Drawing.Color.Silver
        Me.ComboBox5.ForeColor = System.Drawing.Color.Black
        Me.ComboBox5.Location = New System.Drawing.Point(153, 82)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(71, 22)
        Me.ComboBox5.TabIndex = 95
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(136, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 17)
        Me.Label5.Text = "at"
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(3, 84)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 17)
        Me.Label6.Text = "Switch to"
        '
        'ComboBox6
        '
        Me.ComboBox6.BackColor = System.Drawing.Color.Silver
        Me.ComboBox6.ForeColor = System.Drawing.Color.Black
        Me.ComboBox6.Items.Add("Normal")
        Me.ComboBox6.Items.Add("Vibrate")
        Me.ComboBox6.Items.Add("Silent")
        Me.ComboBox6.Items.Add("Low")
        Me.ComboBox6.Items.Add("Medium")
        Me.ComboBox6.Items.Add("High")
        Me.ComboBox6.Items.Add("Very High")
        Me.ComboBox6.Items.Add("Alarm")
        Me.ComboBox6.Items.Add("BT On")
        Me.ComboBox6.Items.Add("BT Off")
        Me.ComboBox6.Items.Add("Wifi On")
        Me.ComboBox6.Items.Add("Wifi Off")
        Me.ComboBox6.Items.Add("Phone On")
        Me.ComboBox6.Items.Add("Phone Off")
        Me.ComboBox6.Items.Add("Data On")
        Me.ComboBox6.Items.Add("Data Off")
        Me.ComboBox6.Items.Add("Soft Reset")
        Me.ComboBox6.Location = New System.Drawing.Point(63, 82)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(73, 22)
        Me.ComboBox6.TabIndex = 94
        '
        'Sunday2
        '
        Me.Sunday2.ForeColor = System.Drawing.Color.Red
        Me.Sunday2.Location = New System.Drawing.Point(192, 104)
        Me.Sunday2.Name = "Sunday2"
        Me.Sunday2.Size = New System.Drawing.Size(33, 20)
        Me.Sunday2.TabIndex = 93
        Me.Sunday2.Tag = "Sunday"
        Me.Sunday2.Text = "S"
        '
        'Saturday2
        '
        Me.Saturday2.ForeColor = System.Drawing.Color.Red
        Me.Saturday2.Location = New System.Drawing.Point(161, 104)
        Me.Saturday2.Name = "Saturday2"
        Me.Saturday2.Size = New System.Drawing.Size(33, 20)
        Me.Saturday2.TabIndex = 92
        Me.Saturday2.Tag = "Saturday"
        Me.Saturday2.Text = "S"
        '
        'Friday2
        '
        Me.Friday2.ForeColor = System.Drawing.Color.White
        Me.Friday2.Location = New System.Drawing.Point(130, 104)
        Me.Friday2.Name = "Friday2"
        Me.Friday2.Size = New System.Drawing.Size(33, 20)
        Me.Friday2.TabIndex = 91
        Me.Friday2.Tag = "Friday"
        Me.Friday2.Text = "F"
        '
        'Thursday2
        '
        Me.Thursday2.ForeColor = System.Drawing.Color.White
        Me.Thursday2.Location = New System.Drawing.Point(98, 104)
        Me.Thursday2.Name = "Thursday2"
        Me.Thursday2.Size = New System.Drawing.Size(33, 20)
        Me.Thursday2.TabIndex = 90
        Me.Thursday2.Tag = "Thursday"
        Me.Thursday2.Text = "T"
        '
        'Wednesday2
        '
        Me.Wednesday2.ForeColor = System.Drawing.Color.White
        Me.Wednesday2.Location = New System.Drawing.Point(63, 104)
        Me.Wednesday2.Name = "Wednesday2"
        Me.Wednesday2.Size = New System.Drawing.Size(33, 20)
        Me.Wednesday2.TabIndex = 89
        Me.Wednesday2.Tag = "Wednesday"
        Me.Wednesday2.Text = "W"
        '
        'Tuesday2
        '
        Me.Tuesday2.ForeColor = System.Drawing.Color.White
        Me.Tuesday2.Location = New System.Drawing.Point(32, 104)
        Me.Tuesday2.Name = "Tuesday2"
        Me.Tuesday2.Size = New System.Drawing.Size(33, 20)
        Me.Tuesday2.TabIndex = 88
        Me.Tuesday2.Tag = "Tuesday"
        Me.Tuesday2.Text = "T"
        '
        'Monday2
        '
        Me.Monday2.ForeColor = System.Drawing.Color.White
        Me.Monday2.Location = New System.Drawing.Point(0, 104)
        Me.Monday2.Name = "Monday2"
        Me.Monday2.Size = New System.Drawing.Size(33, 20)
        Me.Monday2.TabIndex = 87
        Me.Monday2.Tag = "Monday"
        Me.Monday2.Text = "M"
        '
        'ComboBox3
        '
        Me.ComboBox3.BackColor = System.Drawing.Color.Silver
        Me.ComboBox3.ForeColor = System.Drawing.Color.Black
        Me.ComboBox3.Location = New System.Drawing.Point(153, 40)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(71, 22)
        Me.ComboBox3.TabIndex = 86
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(136, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(19, 17)
        Me.Label3.Text = "at"
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(3, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 17)
        Me.Label4.Text = "Switch to"
        '
        'ComboBox4
        '
        Me.ComboBox4.BackColor = System.Drawing.Color.Silver
        Me.ComboBox4.ForeColor = System.Drawing.Color.Black
        Me.ComboBox4.Items.Add("Normal")
        Me.ComboBox4.Items.Add("Vibrate")
        Me.ComboBox4.Items.Add("Silent")
        Me.ComboBox4.Items.Add("Low")
        Me.ComboBox4.Items.Add("Medium")
        Me.ComboBox4.Items.Add("High")
        Me.ComboBox4.Items.Add("Very High")
        Me.ComboBox4.Items.Add("Alarm")
        Me.ComboBox4.Items.Add("BT On")
        Me.ComboBox4.Items.Add("BT Off")
        Me.ComboBox4.Items.Add("Wifi On")
        Me.ComboBox4.Items.Add("Wifi Off")
        Me.ComboBox4.Items.Add("Phone On")
        Me.ComboBox4.Items.Add("Phone Off")
        Me.ComboBox4.Items.Add("Data On")
        Me.ComboBox4.Items.Add("Data Off")
        Me.ComboBox4.Items.Add("Soft Reset")
        Me.ComboBox4.Location = New System.Drawing.Point(63, 40)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(73, 22)
        Me.ComboBox4.TabIndex = 85
        '
        'Sunday1
        '
        Me.Sunday1.ForeColor = System.Drawing.Color.Red
        Me.Sunday1.Location = New System.Drawing.Point(192, 62)
        Me.Sunday1.Name = "Sunday1"
        Me.Sunday1.Size = New System.Drawing.Size(33, 20)
        Me.Sunday1.TabIndex = 84
        Me.Sunday1.Tag = "Sunday"
        Me.Sunday1.Text = "S"
        '
        'Saturday1
        '
        Me.Saturday1.ForeColor = System.Drawing.Color.Red
        Me.Saturday1.Location = New System.Drawing.Point(160, 62)
        Me.Saturday1.Name = "Saturday1"
        Me.Saturday1.Size = New System.Drawing.Size(33, 20)
        Me.Saturday1.TabIndex = 83
        Me.Saturday1.Tag = "Saturday"
        Me.Saturday1.Text = "S"
        '
        'Friday1
        '
        Me.Friday1.ForeColor = System.Drawing.Color.White
        Me.Friday1.Location = New System.Drawing.Point(130, 62)
        Me.Friday1.Name = "Friday1"
        Me.Friday1.Size = New System.Drawing.Size(33, 20)
        Me.Friday1.TabIndex = 82
        Me.Friday1.Tag = "Friday"
        Me.Friday1.Text = "F"
        '
        'Thursday1
        '
        Me.Thursday1.ForeColor = System.Drawing.Color.White
        Me.Thursday1.Location = New System.Drawing.Point(98, 62)
        Me.Thursday1.Name = "Thursday1"
        Me.Thursday1.Size = New System.Drawing.Size(33, 20)
        Me.Thursday1.TabIndex = 81
        Me.Thursday1.Tag = "Thursday"
        Me.Thursday1.Text = "T"
        '
        'Wednesday1
        '
        Me.Wednesday1.ForeColor = System.Drawing.Color.White
        Me.Wednesday1.Location = New System.Drawing.Point(63, 62)
        Me.Wednesday1.Name = "Wednesday1"
        Me.Wednesday1.Size = New System.Drawing.Size(33, 20)
        Me.Wednesday1.TabIndex = 80
        Me.Wednesday1.Tag = "Wednesday"
        Me.Wednesday1.Text = "W"
        '
        'Tuesday1
        '
        Me.Tuesday1.ForeColor = System.Drawing.Color.White
        Me.Tuesday1.Location = New System.Drawing.Point(32, 62)
        Me.Tuesday1.Name = "Tuesday1"
        Me.Tuesday1.Size = New System.Drawing.Size(33, 20)
        Me.Tuesday1.TabIndex = 79
        Me.Tuesday1.Tag = "Tuesday"
        Me.Tuesday1.Text = "T"
        '
        'Monday1
        '
        Me.Monday1.ForeColor = System.Drawing.Color.White
        Me.Monday1.Location = New System.Drawing.Point(0, 62)
        Me.Monday1.Name = "Monday1"
        Me.Monday1.Size = New System.Drawing.Size(33, 20)
        Me.Monday1.TabIndex = 78
        Me.Monday1.Tag = "Monday"
        Me.Monday1.Text = "M"
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.Color.Silver
        Me.ComboBox2.ForeColor = System.Drawing.Color.Black
        Me.ComboBox2.Location = New System.Drawing.Point(153, -1)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(71, 22)
        Me.ComboBox2.TabIndex = 77
        '
        'Label2
        '
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(136, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(19, 17)
        Me.Label2.Text = "at"
        '
        'Label1
        '
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 17)
        Me.Label1.Text = "Switch to"
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.Silver
        Me.ComboBox1.ForeColor = System.Drawing.Color.Black
        Me.ComboBox1.Items.Add("Normal")
        Me.ComboBox1.Items.Add("Vibrate")
        Me.ComboBox1.Items.Add("Silent")
        Me.ComboBox1.Items.Add("Low")
        Me.ComboBox1.Items.Add("Medium")
        Me.ComboBox1.Items.Add("High")
        Me.ComboBox1.Items.Add("Very High")
        Me.ComboBox1.Items.Add("Alarm")
        Me.ComboBox1.Items.Add("BT On")
        Me.ComboBox1.Items.Add("BT Off")
        Me.ComboBox1.Items.Add("Wifi On")
        Me.ComboBox1.Items.Add("Wifi Off")
        Me.ComboBox1.Items.Add("Phone On")
        Me.ComboBox1.Items.Add("Phone Off")
        Me.ComboBox1.Items.Add("Data On")
        Me.ComboBox1.Items.Add("Data Off")
        Me.ComboBox1.Items.Add("Soft Reset")
        Me.ComboBox1.Location = New System.Drawing.Point(63, -1)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(73, 22)
        Me.ComboBox1.TabIndex = 76
        '
        'CheckBox1
        '
        Me.CheckBox1.ForeColor = System.Drawing.Color.White
        Me.CheckBox1.Location = New System.Drawing.Point(130, 123)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(33, 18)
        Me.CheckBox1.TabIndex = 75
        Me.CheckBox1.Text = "Enabled"
        Me.CheckBox1.Visible = False
        '
        'Sunday
        '
        Me.Sunday.ForeColor = System.Drawing.Color.Red
        Me.Sunday.Location = New System.Drawing.Point(192, 21)
        Me.Sunday.Name = "Sunday"
        Me.Sunday.Size = New System.Drawing.Size(33, 20)
        Me.Sunday.TabIndex = 74
        Me.Sunday.Tag = "Sunday"
        Me.Sunday.Text = "S"
        '
        'Saturday
        '
        Me.Saturday.ForeColor = System.Drawing.Color.Red
        Me.Saturday.Location = New System.Drawing.Point(160, 21)
        Me.Saturday.Name = "Saturday"
        Me.Saturday.Size = New System.Drawing.Size(33, 20)
        Me.Saturday.TabIndex = 73
        Me.Saturday.Tag = "Saturday"
        Me.Saturday.Text = "S"
        '
        'Friday
        '
        Me.Friday.ForeColor = System.Drawing.Color.White
        Me.Friday.Location = New System.Drawing.Point(130, 21)
        Me.Friday.Name = "Friday"
        Me.Friday.Size = New System.Drawing.Size(33, 20)
        Me.Friday.TabIndex = 72
        Me.Friday.Tag = "Friday"
        Me.Friday.Text = "F"
        '
        'Thursday
        '
        Me.Thursday.ForeColor = System.Drawing.Color.White
        Me.Thursday.Location = New System.Drawing.Point(98, 21)
        Me.Thursday.Name = "Thursday"
        Me.Thursday.Size = New System.Drawing.Size(33, 20)
        Me.Thursday.TabIndex = 71
        Me.Thursday.Tag = "Thursday"
        Me.Thursday.Text = "T"
        '
        'Wednesday
        '
        Me.Wednesday.ForeColor = System.Drawing.Color.White
        Me.Wednesday.Location = New System.Drawing.Point(63, 21)
        Me.Wednesday.Name = "Wednesday"
        Me.Wednesday.Size = New System.Drawing.Size(33, 20)
        Me.Wednesday.TabIndex = 70
        Me.Wednesday.Tag = "Wednesday"
        Me.Wednesday.Text = "W"
        '
        'Tuesday
        '
        Me.Tuesday.ForeColor = System.Drawing.Color.White
        Me.Tuesday.Location = New System.Drawing.Point(33, 21)
        Me.Tuesday.Name = "Tuesday"
        Me.Tuesday.Size = New System.Drawing.Size(33, 20)
        Me.Tuesday.TabIndex = 69
        Me.Tuesday.Tag = "Tuesday"
        Me.Tuesday.Text = "T"
        '
        'Monday
        '
        Me.Monday.ForeColor = System.Drawing.Color.White
        Me.Monday.Location = New System.Drawing.Point(0, 21)
        Me.Monday.Name = "Monday"
        Me.Monday.Size = New System.Drawing.Size(33, 20)
        Me.Monday.TabIndex = 68
        Me.Monday.Tag = "Monday"
        Me.Monday.Text = "M"
        '
        'Set2
        '
        Me.Set2.BackColor = System.Drawing.Color.Black
        Me.Set2.Controls.Add(Me.Label8)
        Me.Set2.Controls.Add(Me.ComboBox7)
        Me.Set2.Controls.Add(Me.Label11)
        Me.Set2.Controls.Add(Me.Label12)
        Me.Set2.Controls.Add(Me.ComboBox8)
        Me.Set2.Controls.Add(Me.Sunday5)
        Me.Set2.Controls.Add(Me.Saturday5)
        Me.Set2.Controls.Add(Me.Friday5)
        Me.Set2.Controls.Add(Me.Thursday5)
        Me.Set2.Controls.Add(Me.Wednesday5)
        Me.Set2.Controls.Add(Me.Tuesday5)
        Me.Set2.Controls.Add(Me.Monday5)
        Me.Set2.Controls.Add(Me.ComboBox9)
        Me.Set2.Controls.Add(Me.Label13)
        Me.Set2.Controls.Add(Me.Label14)
        Me.Set2.Controls.Add(Me.ComboBox10)
        Me.Set2.Controls.Add(Me.Sunday4)
        Me.Set2.Controls.Add(Me.Saturday4)
        Me.Set2.Controls.Add(Me.Friday4)
        Me.Set2.Controls.Add(Me.Thursday4)
        Me.Set2.Controls.Add(Me.Wednesday4)
        Me.Set2.Controls.Add(Me.Tuesday4)
        Me.Set2.Controls.Add(Me.Monday4)
        Me.Set2.Controls.Add(Me.ComboBox11)
        Me.Set2.Controls.Add(Me.Label15)
        Me.Set2.Controls.Add(Me.Label16)
        Me.Set2.Controls.Add(Me.ComboBox12)
        Me.Set2.Controls.Add(Me.Sunday3)
        Me.Set2.Controls.Add(Me.Saturday3)
        Me.Set2.Controls.Add(Me.Friday3)
        Me.Set2.Controls.Add(Me.Thursday3)
        Me.Set2.Controls.Add(Me.Wednesday3)
        Me.Set2.Controls.Add(Me.Tuesday3)
        Me.Set2.Controls.Add(Me.Monday3)
        Me.Set2.Location = New System.Drawing.Point(0, 0)
        Me.Set2.Name = "Set2"
        Me.Set2.Size = New System.Drawing.Size(232, 141)
        Me.Set2.Text = "Set2"
        '
        'Label8
        '
        Me.Label8.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label8.Location = New System.Drawing.Point(53, 126)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(130, 17)
        Me.Label8.Text = "Copyright R. Doe ©2010 "
        '
        'ComboBox7
        '
        Me.ComboBox7.BackColor = System.Drawing.Color.Silver
        Me.ComboBox7.ForeColor = System.Drawing.Color.Black
        Me.ComboBox7.Location = New System.Drawing.Point(153, 82)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(71, 22)
        Me.ComboBox7.TabIndex = 130
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(136, 85)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 17)
        Me.Label11.Text = "at"
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(3, 84)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 17)
        Me.Label12.Text = "Switch to"
        '
        'ComboBox8
        '
        Me.ComboBox8.BackColor = System.Drawing.Color.Silver
        Me.ComboBox8.ForeColor = System.Drawing.Color.Black
        Me.ComboBox8.Items.Add("Normal")
        Me.ComboBox8.Items.Add("Vibrate")
        Me.ComboBox8.Items.Add("Silent")
        Me.ComboBox8.Items.Add("Low")
        Me.ComboBox8.Items.Add("Medium")
        Me.ComboBox8.Items.Add("High")
        Me.ComboBox8.Items.Add("Very High")
        Me.ComboBox8.Items.Add("Alarm")
        Me.ComboBox8.Items.Add("BT On")
        Me.ComboBox8.Items.Add("BT Off")
        Me.ComboBox8.Items.Add("Wifi On")
        Me.ComboBox8.Items.Add("Wifi Off")
        Me.ComboBox8.Items.Add("Phone On")
        Me.ComboBox8.Items.Add("Phone Off")
        Me.ComboBox8.Items.Add("Data On")
        Me.ComboBox8.Items.Add("Data Off")
        Me.ComboBox8.Items.Add("Soft Reset")
        Me.ComboBox8.Location = New System.Drawing.Point(63, 82)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(73, 22)
        Me.ComboBox8.TabIndex = 129
        '
        'Sunday5
        '
        Me.Sunday5.ForeColor = System.Drawing.Color.Red
        Me.Sunday5.Location = New System.Drawing.Point(192, 104)
        Me.Sunday5.Name = "Sunday5"
        Me.Sunday5.Size = New System.Drawing.Size(33, 20)
        Me.Sunday5.TabIndex = 128
        Me.Sunday5.Tag = "Sunday"
        Me.Sunday5.Text = "S"
        '
        'Saturday5
        '
        Me.Saturday5.ForeColor = System.Drawing.Color.Red
        Me.Saturday5.Location = New System.Drawing.Point(161, 104)
        Me.Saturday5.Name = "Saturday5"
        Me.Saturday5.Size = New System.Drawing.Size(33, 20)
        Me.Saturday5.TabIndex = 127
        Me.Saturday5.Tag = "Saturday"
        Me.Saturday5.Text = "S"
        '
        'Friday5
        '
        Me.Friday5.ForeColor = System.Drawing.Color.White
        Me.Friday5.Location = New System.Drawing.Point(130, 104)
        Me.Friday5.Name = "Friday5"
        Me.Friday5.Size = New System.Drawing.Size(33, 20)
        Me.Friday5.TabIndex = 126
        Me.Friday5.Tag = "Friday"
        Me.Friday5.Text = "F"
        '
        'Thursday5
        '
        Me.Thursday5.ForeColor = System.Drawing.Color.White
        Me.Thursday5.Location = New System.Drawing.Point(98, 104)
        Me.Thursday5.Name = "Thursday5"
        Me.Thursday5.Size = New System.Drawing.Size(33, 20)
        Me.Thursday5.TabIndex = 125
        Me.Thursday5.Tag = "Thursday"
        Me.Thursday5.Text = "T"
        '
        'Wednesday5
        '
        Me.Wednesday5.ForeColor = System.Drawing.Color.White
        Me.Wednesday5.Location = New System.Drawing.Point(63, 104)
        Me.Wednesday5.Name = "Wednesday5"
        Me.Wednesday5.Size = New System.Drawing.Size(33, 20)
        Me.Wednesday5.TabIndex = 124
        Me.Wednesday5.Tag = "Wednesday"
        Me.Wednesday5.Text = "W"
        '
        'Tuesday5
        '
        Me.Tuesday5.ForeColor = System.Drawing.Color.White
        Me.Tuesday5.Location = New System.Drawing.Point(32, 104)
        Me.Tuesday5.Name = "Tuesday5"
        Me.Tuesday5.Size = New System.Drawing.Size(33, 20)
        Me.Tuesday5.TabIndex = 123
        Me.Tuesday5.Tag = "Tuesday"
        Me.Tuesday5.Text = "T"
        '
        'Monday5
        '
        Me.Monday5.ForeColor = System.Drawing.Color.White
        Me.Monday5.Location = New System.Drawing.Point(0, 104)
        Me.Monday5.Name = "Monday5"
        Me.Monday5.Size = New System.Drawing.Size(33, 20)
        Me.Monday5.TabIndex = 122
        Me.Monday5.Tag = "Monday"
        Me.Monday5.Text = "M"
        '
        'ComboBox9
        '
        Me.ComboBox9.BackColor = System.Drawing.Color.Silver
        Me.ComboBox9.ForeColor = System.Drawing.Color.Black
        Me.ComboBox9.Location = New System.Drawing.Point(153, 40)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(71, 22)
        Me.ComboBox9.TabIndex = 121
        '
        'Label13
        '
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(136, 43)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 17)
        Me.Label13.Text = "at"
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(3, 42)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 17)
        Me.Label14.Text = "Switch to"
        '
        'ComboBox10
        '
        Me.ComboBox10.BackColor = System.Drawing.Color.Silver
        Me.ComboBox10.ForeColor = System.Drawing.Color.Black
        Me.ComboBox10.Items.Add("Normal")
        Me.ComboBox10.Items.Add("Vibrate")
        Me.ComboBox10.Items.Add("Silent")
        Me.ComboBox10.Items.Add("Low")
        Me.ComboBox10.Items.Add("Medium")
        Me.ComboBox10.Items.Add("High")
        Me.ComboBox10.Items.Add("Very High")
        Me.ComboBox10.Items.Add("Alarm")
        Me.ComboBox10.Items.Add("BT On")
        Me.ComboBox10.Items.Add("BT Off")
        Me.ComboBox10.Items.Add("Wifi On")
        Me.ComboBox10.Items.Add("Wifi Off")
        Me.ComboBox10.Items.Add("Phone On")
        Me.ComboBox10.Items.Add("Phone Off")
        Me.ComboBox10.Items.Add("Data On")
        Me.ComboBox10.Items.Add("Data Off")
        Me.ComboBox10.Items.Add("Soft Reset")
        Me.ComboBox10.Location = New System.Drawing.Point(63, 40)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(73, 22)
        Me.ComboBox10.TabIndex = 120
        '
        'Sunday4
        '
        Me.Sunday4.ForeColor = System.Drawing.Color.Red
        Me.Sunday4.Location = New System.Drawing.Point(192, 62)
        Me.Sunday4.Name = "Sunday4"
        Me.Sunday4.Size = New System.Drawing.Size(33, 20)
        Me.Sunday4.TabIndex = 119
        Me.Sunday4.Tag = "Sunday"
        Me.Sunday4.Text = "S"
        '
        'Saturday4
        '
        Me.Saturday4.ForeColor = System.Drawing.Color.Red
        Me.Saturday4.Location = New System.Drawing.Point(160, 62)
        Me.Saturday4.Name = "Saturday4"
        Me.Saturday4.Size = New System.Drawing.Size(33, 20)
        Me.Saturday4.TabIndex = 118
        Me.Saturday4.Tag = "Saturday"
        Me.Saturday4.Text = "S"
        '
        'Friday4
        '
        Me.Friday4.ForeColor = System.Drawing.Color.White
        Me.Friday4.Location = New System.Drawing.Point(130, 62)
        Me.Friday4.Name = "Friday4"
        Me.Friday4.Size = New System.Drawing.Size(33, 20)
        Me.Friday4.TabIndex = 117
        Me.Friday4.Tag = "Friday"
        Me.Friday4.Text = "F"
        '
        'Thursday4
        '
        Me.Thursday4.ForeColor = System.Drawing.Color.White
        Me.Thursday4.Location = New System.Drawing.Point(98, 62)
        Me.Thursday4.Name = "Thursday4"
        Me.Thursday4.Size = New System.Drawing.Size(33, 20)
        Me.Thursday4.TabIndex = 116
        Me.Thursday4.Tag = "Thursday"
        Me.Thursday4.Text = "T"
        '
        'Wednesday4
        '
        Me.Wednesday4.ForeColor = System.Drawing.Color.White
        Me.Wednesday4.Location = New System.Drawing.Point(63, 62)
        Me.Wednesday4.Name = "Wednesday4"
        Me.Wednesday4.Size = New System.Drawing.Size(33, 20)
        Me.Wednesday4.TabIndex = 115
        Me.Wednesday4.Tag = "Wednesday"
        Me.Wednesday4.Text = "W"
        '
        'Tuesday4
        '
        Me.Tuesday4.ForeColor = System.Drawing.Color.White
        Me.Tuesday4.Location = New System.Drawing.Point(32, 62)
        Me.Tuesday4.Name = "Tuesday4"
        Me.Tuesday4.Size = New System.Drawing.Size(33, 20)
        Me.Tuesday4.TabIndex = 114
        Me.Tuesday4.Tag = "Tuesday"
        Me.Tuesday4.Text = "T"
        '
        'Monday4
        '
        Me.Monday4.ForeColor = System.Drawing.Color.White
        Me.Monday4.Location = New System.Drawing.Point(0, 62)
        Me.Monday4.Name = "Monday4"
        Me.Monday4.Size = New System.Drawing.Size(33, 20)
        Me.Monday4.TabIndex = 113
        Me.Monday4.Tag = "Monday"
        Me.Monday4.Text = "M"
        '
        'ComboBox11
        '
        Me.ComboBox11.BackColor = System.Drawing.Color.Silver
        Me.ComboBox11.ForeColor = System.Drawing.Color.Black
        Me.ComboBox11.Location = New System.Drawing.Point(153, -1)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(71, 22)
        Me.ComboBox11.TabIndex = 112
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(136, 2)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(19, 17)
        Me.Label15.Text = "at"
        '
        'Label16
        '
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(3, 1)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(60, 17)
        Me.Label16.Text = "Switch to"
        '
        'ComboBox12
        '
        Me.ComboBox12.BackColor = System.Drawing.Color.Silver
        Me.ComboBox12.ForeColor = System.Drawing.Color.Black
        Me.ComboBox12.Items.Add("Normal")
        Me.ComboBox12.Items.Add("Vibrate")
        Me.ComboBox12.Items.Add("Silent")
        Me.ComboBox12.Items.Add("Low")
        Me.ComboBox12.Items.Add("Medium")
        Me.ComboBox12.Items.Add("High")
        Me.ComboBox12.Items.Add("Very High")
        Me.ComboBox12.Items.Add("Alarm")
        Me.ComboBox12.Items.Add("BT On")
        Me.ComboBox12.Items.Add("BT Off")
        Me.ComboBox12.Items.Add("Wifi On")
        Me.ComboBox12.Items.Add("Wifi Off")
        Me.ComboBox12.Items.Add("Phone On")
        Me.ComboBox12.Items.Add("Phone Off")
        Me.ComboBox12.Items.Add("Data On")
        Me.ComboBox12.Items.Add("Data Off")
        Me.ComboBox12.Items.Add("Soft Reset")
        Me.ComboBox12.Location = New System.Drawing.Point(63, -1)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(73, 22)
        Me.ComboBox12.TabIndex = 111
        '
        'Sunday3
        '
        Me.Sunday3.ForeColor = System.Drawing.Color.Red
        Me.Sunday3.Location = New System.Drawing.Point(192, 21)
        Me.Sunday3.Name = "Sunday3"
        Me.Sunday3.Size = New System.Drawing.Size(33, 20)
        Me.Sunday3.TabIndex = 110
        Me.Sunday3.Tag = "Sunday"
        Me.Sunday3.Text = "S"
        '
        'Saturday3
        '
        Me.Saturday3.ForeColor = System.Drawing.Color.Red
        Me.Saturday3.Location = New System.Drawing.Point(160, 21)
        Me.Saturday3.Name = "Saturday3"
        Me.Saturday3.Size = New System.Drawing.Size(33, 20)
        Me.Saturday3.TabIndex = 109
        Me.Saturday3.Tag = "Saturday"
        Me.Saturday3.Text = "S"
        '
        'Friday3
        '
        Me.Friday3.ForeColor = System.Drawing.Color.White
        Me.Friday3.Location = New System.Drawing.Point(130, 21)
        Me.Friday3.Name = "Friday3"
        Me.Friday3.Size = New System.Drawing.Size(33, 20)
        Me.Friday3.TabIndex = 108
        Me.Friday3.Tag = "Friday"
        Me.Friday3.Text = "F"
        '
        'Thursday3
        '
        Me.Thursday3.ForeColor = System.Drawing.Color.White
        Me.Thursday3.Location = New System.Drawing.Point(98, 21)
        Me.Thursday3.Name = "Thursday3"
        Me.Thursday3.Size = New System.Drawing.Size(33, 20)
        Me.Thursday3.TabIndex = 107
        Me.Thursday3.Tag = "Thursday"
        Me.Thursday3.Text = "T"
        '
        'Wednesday3
        '
        Me.Wednesday3.ForeColor = System.Drawing.Color.White
        Me.Wednesday3.Location = New System.Drawing.Point(63, 21)
        Me.Wednesday3.Name = "Wednesday3"
        Me.Wednesday3.Size = New System.Drawing.Size(33, 20)
        Me.Wednesday3.TabIndex = 106
        Me.Wednesday3.Tag = "Wednesday"
        Me.Wednesday3.Text = "W"
        '
        'Tuesday3
        '
        Me.Tuesday3.ForeColor = System.Drawing.Color.White
        Me.Tuesday3.Location = New System.Drawing.Point(33, 21)
        Me.Tuesday3.Name = "Tuesday3"
        Me.Tuesday3.Size = New System.Drawing.Size(33, 20)
        Me.Tuesday3.TabIndex = 105
        Me.Tuesday3.Tag = "Tuesday"
        Me.Tuesday3.Text = "T"
        '
        'Monday3
        '
        Me.Monday3.ForeColor = System.Drawing.Color.White
        Me.Monday3.Location = New System.Drawing.Point(0, 21)
        Me.Monday3.Name = "Monday3"
        Me.Monday3.Size = New System.Drawing.Size(33, 20)
        Me.Monday3.TabIndex = 104
        Me.Monday3.Tag = "Monday"
        Me.Monday3.Text = "M"
        '
        'Set3
        '
        Me.Set3.BackColor = System.Drawing.Color.Black
        Me.Set3.Controls.Add(Me.Label18)
        Me.Set3.Controls.Add(Me.ComboBox13)
        Me.Set3.Controls.Add(Me.Label19)
        Me.Set3.Controls.Add(Me.Label20)
        Me.Set3.Controls.Add(Me.ComboBox14)
        Me.Set3.Controls.Add(Me.Sunday8)
        Me.Set3.Controls.Add(Me.Saturday8)
        Me.Set3.Controls.Add(Me.Friday8)
        Me.Set3.Controls.Add(Me.Thursday8)
        Me.Set3.Controls.Add(Me.Wednesday8)
        Me.Set3.Controls.Add(Me.Tuesday8)
        Me.Set3.Controls.Add(Me.Monday8)
        Me.Set3.Controls.Add(Me.ComboBox15)
        Me.Set3.Controls.Add(Me.Label21)
        Me.Set3.Controls.Add(Me.Label22)
        Me.Set3.Controls.Add(Me.ComboBox16)
        Me.Set3.Controls.Add(Me.Sunday7)
        Me.Set3.Controls.Add(Me.Saturday7)
        Me.Set3.Controls.Add(Me.Friday7)
        Me.Set3.Controls.Add(Me.Thursday7)
        Me.Set3.Controls.Add(Me.Wednesday7)
        Me.Set3.Controls.Add(Me.Tuesday7)
        Me.Set3.Controls.Add(Me.Monday7)
        Me.Set3.Controls.Add(Me.ComboBox17)
        Me.Set3.Controls.Add(Me.Label23)
        Me.Set3.Controls.Add(Me.Label24)
        Me.Set3.Controls.Add(Me.ComboBox18)
        Me.Set3.Controls.Add(Me.Sunday6)
        Me.Set3.Controls.Add(Me.Saturday6)
        Me.Set3.Controls.Add(Me.Friday6)
        Me.Set3.Controls.Add(Me.Thursday6)
        Me.Set3.Controls.Add(Me.Wednesday6)
        Me.Set3.Controls.Add(Me.Tuesday6)
        Me.Set3.Controls.Add(Me.Monday6)
        Me.Set3.Location = New System.Drawing.Point(0, 0)
        Me.Set3.Name = "Set3"
        Me.Set3.Size = New System.Drawing.Size(232, 141)
        Me.Set3.Text = "Set3"
        '
        'Label18
        '
        Me.Label18.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label18.Location = New System.Drawing.Point(53, 126)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(145, 17)
        Me.Label18.Text = "Copyright R. Doe ©2010 "
        '
        'ComboBox13
        '
        Me.ComboBox13.BackColor = System.Drawing.Color.Silver
        Me.ComboBox13.ForeColor = System.Drawing.Color.Black
        Me.ComboBox13.Location = New System.Drawing.Point(153, 82)
        Me.ComboBox13.Name = "ComboBox13"
        Me.ComboBox13.Size = New System.Drawing.Size(71, 22)
        Me.ComboBox13.TabIndex = 130
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(136, 85)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(19, 17)
        Me.Label19.Text = "at"
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(3, 84)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(60, 17)
        Me.Label20.Text = "Switch to"
        '
        'ComboBox14
        '
        Me.ComboBox14.BackColor = System.Drawing.Color.Silver
        Me.ComboBox14.ForeColor = System.Drawing.Color.Black
        Me.ComboBox14.Items.Add("Normal")
        Me.ComboBox14.Items.Add("Vibrate")
        Me.ComboBox14.Items.Add("Silent")
        Me.ComboBox14.Items.Add("Low")
        Me.ComboBox14.Items.Add("Medium")
        Me.ComboBox14.Items.Add("High")
        Me.ComboBox14.Items.Add("Very High")
        Me.ComboBox14.Items.Add("Alarm")
        Me.ComboBox14.Items.Add("BT On")
        Me.ComboBox14.Items.Add("BT Off")
        Me.ComboBox14.Items.Add("Wifi On")
        Me.ComboBox14.Items.Add("Wifi Off")
        Me.ComboBox14.Items.Add("Phone On")
        Me.ComboBox14.Items.Add("Phone Off")
        Me.ComboBox14.Items.Add("Data On")
        Me.ComboBox14.Items.Add("Data Off")
        Me.ComboBox14.Items.Add("Soft Reset")
        Me.ComboBox14.Location = New System.Drawing.Point(63, 82)
        Me.ComboBox14.Name = "ComboBox14"
        Me.ComboBox14.Size = New System.Drawing.Size(73, 22)
        Me.ComboBox14.TabIndex = 129
        '
        'Sunday8
        '
        Me.Sunday8.ForeColor = System.Drawing.Color.Red
        Me.Sunday8.Location = New System.Drawing.Point(192, 104)
        Me.Sunday8.Name = "Sunday8"
        Me.Sunday8.Size = New System.Drawing.Size(33, 20)
        Me.Sunday8.TabIndex = 128
        Me.Sunday8.Tag = "Sunday"
        Me.Sunday8.Text = "S"
        '
        'Saturday8
        '
        Me.Saturday8.ForeColor = System.Drawing.Color.Red
        Me.Saturday8.Location = New System.Drawing.Point(161, 104)
        Me.Saturday8.Name = "Saturday8"
        Me.Saturday8.Size = New System.Drawing.Size(33, 20)
        Me.Saturday8.TabIndex = 127
        Me.Saturday8.Tag = "Saturday"
        Me.Saturday8.Text = "S"
        '
        'Friday8
        '
        Me.Friday8.ForeColor = System.Drawing.Color.White
        Me.Friday8.Location = New System.Drawing.Point(130, 104)
        Me.Friday8.Name = "Friday8"
        Me.Friday8.Size = New System.Drawing.Size(33, 20)
        Me.Friday8.TabIndex = 126
        Me.Friday8.Tag = "Friday"
        Me.Friday8.Text = "F"
        '
        'Thursday8
        '
        Me.Thursday8.ForeColor = System.Drawing.Color.White
        Me.Thursday8.Location = New System.Drawing.Point(98, 104)
        Me.Thursday8.Name = "Thursday8"
        Me.Thursday8.Size = New System.Drawing.Size(33, 20)
        Me.Thursday8.TabIndex = 125
        Me.Thursday8.Tag = "Thursday"
        Me.Thursday8.Text = "T"
        '
        'Wednesday8
        '
        Me.Wednesday8.ForeColor = System.Drawing.Color.White
        Me.Wednesday8.Location = New System.Drawing.Point(63, 104)
        Me.Wednesday8.Name = "Wednesday8"
        Me.Wednesday8.Size = New System.Drawing.Size(33, 20)
        Me.Wednesday8.TabIndex = 124
        Me.Wednesday8.Tag = "Wednesday"
        Me.Wednesday8.Text = "W"
        '
        'Tuesday8
        '
        Me.Tuesday8.ForeColor = System.Drawing.Color.White
        Me.Tuesday8.Location = New System.Drawing.Point(32, 104)
        Me.Tuesday8.Name = "Tuesday8"
        Me.Tuesday8.Size = New System.Drawing.Size(33, 20)
        Me.Tuesday8.TabIndex = 123
        Me.Tuesday8.Tag = "Tuesday"
        Me.Tuesday8.Text = "T"
        '
        'Monday8
        '
        Me.Monday8.ForeColor = System.Drawing.Color.White
        Me.Monday8.Location = New System.Drawing.Point(0, 104)
        Me.Monday8.Name = "Monday8"
        Me.Monday8.Size = New System.Drawing.Size(33, 20)
        Me.Monday8.TabIndex = 122
        Me.Monday8.Tag = "Monday"
        Me.Monday8.Text = "M"
        '
        'ComboBox15
        '
        Me.ComboBox15.BackColor = System.Drawing.Color.Silver
        Me.ComboBox15.ForeColor = System.Drawing.Color.Black
        Me.ComboBox15.Location = New System.Drawing.Point(153, 40)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(71, 22)
        Me.ComboBox15.TabIndex = 121
        '
        'Label21
        '
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(136, 43)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(19, 17)
        Me.Label21.Text = "at"
        '
        'Label22
        '
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(3, 42)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(60, 17)
        Me.Label22.Text = "Switch to"
        '
        'ComboBox16
        '
        Me.ComboBox16.BackColor = System.Drawing.Color.Silver
        Me.ComboBox16.ForeColor = System.Drawing.Color.Black
        Me.ComboBox16.Items.Add("Normal")
        Me.ComboBox16.Items.Add("Vibrate")
        Me.ComboBox16.Items.Add("Silent")
        Me.ComboBox16.Items.Add("Low")
        Me.ComboBox16.Items.Add("Medium")
        Me.ComboBox16.Items.Add("High")
        Me.ComboBox16.Items.Add("Very High")
        Me.ComboBox16.Items.Add("Alarm")
        Me.ComboBox16.Items.Add("BT On")
        Me.ComboBox16.Items.Add("BT Off")
        Me.ComboBox16.Items.Add("Wifi On")
        Me.ComboBox16.Items.Add("Wifi Off")
        Me.ComboBox16.Items.Add("Phone On")
        Me.ComboBox16.Items.Add("Phone Off")
        Me.ComboBox16.Items.Add("Data On")
        Me.ComboBox16.Items.Add("Data Off")
        Me.ComboBox16.Items.Add("Soft Reset")
        Me.ComboBox16.Location = New System.Drawing.Point(63, 40)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(73, 22)
        Me.ComboBox16.TabIndex = 120
        '
        'Sunday7
        '
        Me.Sunday7.ForeColor = System.Drawing.Color.Red
        Me.Sunday7.Location = New System.Drawing.Point(192, 62)
        Me.Sunday7.Name = "Sunday7"
        Me.Sunday7.Size = New System.Drawing.Size(33, 20)
        Me.Sunday7.TabIndex = 119
        Me.Sunday7.Tag = "Sunday"
        Me.Sunday7.Text = "S"
        '
        'Saturday7
        '
        Me.Saturday7.ForeColor = System.Drawing.Color.Red
        Me.Saturday7.Location = New System.Drawing.Point(160, 62)
        Me.Saturday7.Name = "Saturday7"
        Me.Saturday7.Size = New System.Drawing.Size(33, 20)
        Me.Saturday7.TabIndex = 118
        Me.Saturday7.Tag = "Saturday"
        Me.Saturday7.Text = "S"
        '
        'Friday7
        '
        Me.Friday7.ForeColor = System.Drawing.Color.White
        Me.Friday7.Location = New System.Drawing.Point(130, 62)
        Me.Friday7.Name = "Friday7"
        Me.Friday7.Size = New System.Drawing.Size(33, 20)
        Me.Friday7.TabIndex = 117
        Me.Friday7.Tag = "Friday"
        Me.Friday7.Text = "F"
        '
        'Thursday7
        '
        Me.Thursday7.ForeColor = System.Drawing.Color.White
        Me.Thursday7.Location = New System.Drawing.Point(98, 62)
        Me.Thursday7.Name = "Thursday7"
        Me.Thursday7.Size = New System.Drawing.Size(33, 20)
        Me.Thursday7.TabIndex = 116
        Me.Thursday7.Tag = "Thursday"
        Me.Thursday7.Text = "T"
        '
        'Wednesday7
        '
        Me.Wednesday7.ForeColor = System.Drawing.Color.White
        Me.Wednesday7.Location = New System.Drawing.Point(63, 62)
        Me.Wednesday7.Name = "Wednesday7"
        Me.Wednesday7.Size = New System.Drawing.Size(33, 20)
        Me.Wednesday7.TabIndex = 115
        Me.Wednesday7.Tag = "Wednesday"
        Me.Wednesday7.Text = "W"
        '
        'Tuesday7
        '
        Me.Tuesday7.ForeColor = System.Drawing.Color.White
        Me.Tuesday7.Location = New System.Drawing.Point(32, 62)
        Me.Tuesday7.Name = "Tuesday7"
        Me.Tuesday7.Size = New System.Drawing.Size(33, 20)
        Me.Tuesday7.TabIndex = 114
        Me.Tuesday7.Tag = "Tuesday"
        Me.Tuesday7.Text = "T"
        '
        'Monday7
        '
        Me.Monday7.ForeColor = System.Drawing.Color.White
        Me.Monday7.Location = New System.Drawing.Point(0, 62)
        Me.Monday7.Name = "Monday7"
        Me.Monday7.Size = New System.Drawing.Size(33, 20)
        Me.Monday7.TabIndex = 113
        Me.Monday7.Tag = "Monday"
        Me.Monday7.Text = "M"
        '
        'ComboBox17
        '
        Me.ComboBox17.BackColor = System.Drawing.Color.Silver
        Me.ComboBox17.ForeColor = System.Drawing.Color.Black
        Me.ComboBox17.Location = New System.Drawing.Point(153, -1)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(71, 22)
        Me.ComboBox17.TabIndex = 112
        '
        'Label23
        '
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(136, 2)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(19, 17)
        Me.Label23.Text = "at"
        '
        'Label24
        '
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(3, 1)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(60, 17)
        Me.Label24.Text = "Switch to"
        '
        'ComboBox18
        '
        Me.ComboBox18.BackColor = System.Drawing.Color.Silver
        Me.ComboBox18.ForeColor = System.Drawing.Color.Black
        Me.ComboBox18.Items.Add("Normal")
        Me.ComboBox18.Items.Add("Vibrate")
        Me.ComboBox18.Items.Add("Silent")
        Me.ComboBox18.Items.Add("Low")
        Me.ComboBox18.Items.Add("Medium")
        Me.ComboBox18.Items.Add("High")
        Me.ComboBox18.Items.Add("Very High")
        Me.ComboBox18.Items.Add("Alarm")
        Me.ComboBox18.Items.Add("BT On")
        Me.ComboBox18.Items.Add("BT Off")
        Me.ComboBox18.Items.Add("Wifi On")
        Me.ComboBox18.Items.Add("Wifi Off")
        Me.ComboBox18.Items.Add("Phone On")
        Me.ComboBox18.Items.Add("Phone Off")
        Me.ComboBox18.Items.Add("Data On")
        Me.ComboBox18.Items.Add("Data Off")
        Me.ComboBox18.Items.Add("Soft Reset")
        Me.ComboBox18.Location = New System.Drawing.Point(63, -1)
        Me.ComboBox18.Name = "ComboBox18"
        Me.ComboBox18.Size = New System.Drawing.Size(73, 22)
        Me.ComboBox18.TabIndex = 111
        '
        'Sunday6
        '
        Me.Sunday6.ForeColor = System.Drawing.Color.Red
        Me.Sunday6.Location = New System.Drawing.Point(192, 21)
        Me.Sunday6.Name = "Sunday6"
        Me.Sunday6.Size = New System.Drawing.Size(33, 20)
        Me.Sunday6.TabIndex = 110
        Me.Sunday6.Tag = "Sunday"
        Me.Sunday6.Text = "S"
        '
        'Saturday6
        '
        Me.Saturday6.ForeColor = System.Drawing.Color.Red
        Me.Saturday6.Location = New System.Drawing.Point(160, 21)
        Me.Saturday6.Name = "Saturday6"
        Me.Saturday6.Size = New System.Drawing.Size(33, 20)
        Me.Saturday6.TabIndex = 109
        Me.Saturday6.Tag = "Saturday"
        Me.Saturday6.Text = "S"
        '
        'Friday6
        '
        Me.Friday6.ForeColor = System.Drawing.Color.White
        Me.Friday6.Location = New System.Drawing.Point(130, 21)
        Me.Friday6.Name = "Friday6"
        Me.Friday6.Size = New System.Drawing.Size(33, 20)
        Me.Friday6.TabIndex = 108
        Me.Friday6.Tag = "Friday"
        Me.Friday6.Text = "F"
        '
        'Thursday6
        '
        Me.Thursday6.ForeColor = System.Drawing.Color.White
        Me.Thursday6.Location = New System.Drawing.Point(98, 21)
        Me.Thursday6.Name = "Thursday6"
        Me.Thursday6.Size = New System.Drawing.Size(33, 20)
        Me.Thursday6.TabIndex = 107
        Me.Thursday6.Tag = "Thursday"
        Me.Thursday6.Text = "T"
        '
        'Wednesday6
        '
        Me.Wednesday6.ForeColor = System.Drawing.Color.White
        Me.Wednesday6.Location = New System.Drawing.Point(63, 21)
        Me.Wednesday6.Name = "Wednesday6"
        Me.Wednesday6.Size = New System.Drawing.Size(33, 20)
        Me.Wednesday6.TabIndex = 106
        Me.Wednesday6.Tag = "Wednesday"
        Me.Wednesday6.Text = "W"
        '
        'Tuesday6
        '
        Me.Tuesday6.ForeColor = System.Drawing.Color.White
        Me.Tuesday6.Location = New System.Drawing.Point(33, 21)
        Me.Tuesday6.Name = "Tuesday6"
        Me.Tuesday6.Size = New System.Drawing.Size(33, 20)
        Me.Tuesday6.TabIndex = 105
        Me.Tuesday6.Tag = "Tuesday"
        Me.Tuesday6.Text = "T"
        '
        'Monday6
        '
        Me.Monday6.ForeColor = System.Drawing.Color.White
        Me.Monday6.Location = New System.Drawing.Point(0, 21)
        Me.Monday6.Name = "Monday6"
        Me.Monday6.Size = New System.Drawing.Size(33, 20)
        Me.Monday6.TabIndex = 104
        Me.Monday6.Tag = "Monday"
        Me.Monday6.Text = "M"
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Black
        Me.TabPage1.Controls.Add(Me.Label36)
        Me.TabPage1.Controls.Add(Me.ComboBox19)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.ComboBox20)
        Me.TabPage1.Controls.Add(Me.Sunday11)
        Me.TabPage1.Controls.Add(Me.Saturday11)
        Me.TabPage1.Controls.Add(Me.Friday11)
        Me.TabPage1.Controls.Add(Me.Thursday11)
        Me.TabPage1.Controls.Add(Me.Wednesday11)
        Me.TabPage1.Controls.Add(Me.Tuesday11)
        Me.TabPage1.Controls.Add(Me.Monday11)
        Me.TabPage1.Controls.Add(Me.ComboBox21)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.ComboBox22)
        Me.TabPage1.Controls.Add(Me.Sunday10)
        Me.TabPage1.Controls.Add(Me.Saturday10)
        Me.TabPage1.Controls.Add(Me.Friday10)
        Me.TabPage1.Controls.Add(Me.Thursday10)
        Me.TabPage1.Controls.Add(Me.Wednesday10)
        Me.TabPage1.Controls.Add(Me.Tuesday10)
        Me.TabPage1.Controls.Add(Me.Monday10)
        Me.TabPage1.Controls.Add(Me.ComboBox23)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.ComboBox24)
        Me.TabPage1.Controls.Add(Me.Sunday9)
        Me.TabPage1.Controls.Add(Me.Saturday9)
        Me.TabPage1.Controls.Add(Me.Friday9)
        Me.TabPage1.Controls.Add(Me.Thursday9)
        Me.TabPage1.Controls.Add(Me.Wednesday9)
        Me.TabPage1.Controls.Add(Me.Tuesday9)
        Me.TabPage1.Controls.Add(Me.Monday9)
        Me.TabPage1.Location = New System.Drawing.Point(0, 0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(232, 141)
        Me.TabPage1.Text = "Set4"
        '
        'Label36
        '
        Me.Label36.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label36.Location = New System.Drawing.Point(53, 126)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(145, 17)
        Me.Label36.Text = "Copyright R. Doe ©2010 "
        '
        'ComboBox19
        '
        Me.ComboBox19.BackColor = System.Drawing.Color.Silver
        Me.ComboBox19.ForeColor = System.Drawing.Color.Black
        Me.ComboBox19.Location = New System.Drawing.Point(153, 82)
        Me.ComboBox19.Name = "ComboBox19"
        Me.ComboBox19.Size = New System.Drawing.Size(71, 22)
        Me.ComboBox19.TabIndex = 163
        '
        'Label17
        '
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(136, 85)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(19, 17)
        Me.Label17.Text = "at"
        '
        'Label25
        '
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(3, 84)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(60, 17)
        Me.Label25.Text = "Switch to"
        '
        'ComboBox20
        '
        Me.ComboBox20.BackColor = System.Drawing.Color.Silver
        Me.ComboBox20.ForeColor = System.Drawing.Color.Black
        Me.ComboBox20.Items.Add("Normal")
        Me.ComboBox20.Items.Add("Vibrate")
        Me.ComboBox20.Items.Add("Silent")
        Me.ComboBox20.Items.Add("Low")
        Me.ComboBox20.Items.Add("Medium")
        Me.ComboBox20.Items.Add("High")
        Me.ComboBox20.Items.Add("Very High")
        Me.ComboBox20.Items.Add("Alarm")
        Me.ComboBox20.Items.Add("BT On")
        Me.ComboBox20.Items.Add("BT Off")
        Me.ComboBox20.Items.Add("Wifi On")
        Me.ComboBox20.Items.Add("Wifi Off")
        Me.ComboBox20.Items.Add("Phone On")
        Me.ComboBox20.Items.Add("Phone Off")
        Me.ComboBox20.Items.Add("Data On")
        Me.ComboBox20.Items.Add("Data Off")
        Me.ComboBox20.Items.Add("Soft Reset")
        Me.ComboBox20.Location = New System.Drawing.Point(63, 82)
        Me.ComboBox20.Name = "ComboBox20"
        Me.ComboBox20.Size = New System.Drawing.Size(73, 22)
        Me.ComboBox20.TabIndex = 162
        '
        'Sunday11
        '
        Me.Sunday11.ForeColor = System.Drawing.Color.Red
        Me.Sunday11.Location = New System.Drawing.Point(192, 104)
        Me.Sunday11.Name = "Sunday11"
        Me.Sunday11.Size = New System.Drawing.Size(33, 20)
        Me.Sunday11.TabIndex = 161
        Me.Sunday11.Tag = "Sunday"
        Me.Sunday11.Text = "S"
        '
        'Saturday11
        '
        Me.Saturday11.ForeColor = System.Drawing.Color.Red
        Me.Saturday11.Location = New System.Drawing.Point(161, 104)
        Me.Saturday11.Name = "Saturday11"
        Me.Saturday11.Size = New System.Drawing.Size(33, 20)
        Me.Saturday11.TabIndex = 160
        Me.Saturday11.Tag = "Saturday"
        Me.Saturday11.Text = "S"
        '
        'Friday11
        '
        Me.Friday11.ForeColor = System.Drawing.Color.White
        Me.Friday11.Location = New System.Drawing.Point(130, 104)
        Me.Friday11.Name = "Friday11"
        Me.Friday11.Size = New System.Drawing.Size(33, 20)
        Me.Friday11.TabIndex = 159
        Me.Friday11.Tag = "Friday"
        Me.Friday11.Text = "F"
        '
        'Thursday11
        '
        Me.Thursday11.ForeColor = System.Drawing.Color.White
        Me.Thursday11.Location = New System.Drawing.Point(98, 104)
        Me.Thursday11.Name = "Thursday11"
        Me.Thursday11.Size = New System.Drawing.Size(33, 20)
        Me.Thursday11.TabIndex = 158
        Me.Thursday11.Tag = "Thursday"
        Me.Thursday11.Text = "T"
        '
        'Wednesday11
        '
        Me.Wednesday11.ForeColor = System.Drawing.Color.White
        Me.Wednesday11.Location = New System.Drawing.Point(63, 104)
        Me.Wednesday11.Name = "Wednesday11"
        Me.Wednesday11.Size = New System.Drawing.Size(33, 20)
        Me.Wednesday11.TabIndex = 157
        Me.Wednesday11.Tag = "Wednesday"
        Me.Wednesday11.Text = "W"
        '
        'Tuesday11
        '
        Me.Tuesday11.ForeColor = System.Drawing.Color.White
        Me.Tuesday11.Location = New System.Drawing.Point(32, 104)
        Me.Tuesday11.Name = "Tuesday11"
        Me.Tuesday11.Size = New System.Drawing.Size(33, 20)
        Me.Tuesday11.TabIndex = 156
        Me.Tuesday11.Tag = "Tuesday"
        Me.Tuesday11.Text = "T"
        '
        'Monday11
        '
        Me.Monday11.ForeColor = System.Drawing.Color.White
        Me.Monday11.Location = New System.Drawing.Point(0, 104)
        Me.Monday11.Name = "Monday11"
        Me.Monday11.Size = New System.Drawing.Size(33, 20)
        Me.Monday11.TabIndex = 155
        Me.Monday11.Tag = "Monday"
        Me.Monday11.Text = "M"
        '
        'ComboBox21
        '
        Me.ComboBox21.BackColor = System.Drawing.Color.Silver
        Me.ComboBox21.ForeColor = System.Drawing.Color.Black
        Me.ComboBox21.Location = New System.Drawing.Point(153, 40)
        Me.ComboBox21.Name = "ComboBox21"
        Me.ComboBox21.Size = New System.Drawing.Size(71, 22)
        Me.ComboBox21.TabIndex = 154
        '
        'Label26
        '
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(136, 43)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(19, 17)
        Me.Label26.Text = "at"
        '
        'Label27
        '
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(3, 42)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(60, 17)
        Me.Label27.Text = "Switch to"
        '
        'ComboBox22
        '
        Me.ComboBox22.BackColor = System.Drawing.Color.Silver
        Me.ComboBox22.ForeColor = System.Drawing.Color.Black
        Me.ComboBox22.Items.Add("Normal")
        Me.ComboBox22.Items.Add("Vibrate")
        Me.ComboBox22.Items.Add("Silent")
        Me.ComboBox22.Items.Add("Low")
        Me.ComboBox22.Items.Add("Medium")
        Me.ComboBox22.Items.Add("High")
        Me.ComboBox22.Items.Add("Very High")
        Me.ComboBox22.Items.Add("Alarm")
        Me.ComboBox22.Items.Add("BT On")
        Me.ComboBox22.Items.Add("BT Off")
        Me.ComboBox22.Items.Add("Wifi On")
        Me.ComboBox22.Items.Add("Wifi Off")
        Me.ComboBox22.Items.Add("Phone On")
        Me.ComboBox22.Items.Add("Phone Off")
        Me.ComboBox22.Items.Add("Data On")
        Me.ComboBox22.Items.Add("Data Off")
        Me.ComboBox22.Items.Add("Soft Reset")
        Me.ComboBox22.Location = New System.Drawing.Point(63, 40)
        Me.ComboBox22.Name = "ComboBox22"
        Me.ComboBox22.Size = New System.Drawing.Size(73, 22)
        Me.ComboBox22.TabIndex = 153
        '
        'Sunday10
        '
        Me.Sunday10.ForeColor = System.Drawing.Color.Red
        Me.Sunday10.Location = New System.Drawing.Point(192, 62)
        Me.Sunday10.Name = "Sunday10"
        Me.Sunday10.Size = New System.Drawing.Size(33, 20)
        Me.Sunday10.TabIndex = 152
        Me.Sunday10.Tag = "Sunday"
        Me.Sunday10.Text = "S"
        '
        'Saturday10
        '
        Me.Saturday10.ForeColor = System.Drawing.Color.Red
        Me.Saturday10.Location = New System.Drawing.Point(160, 62)
        Me.Saturday10.Name = "Saturday10"
        Me.Saturday10.Size = New System.Drawing.Size(33, 20)
        Me.Saturday10.TabIndex = 151
        Me.Saturday10.Tag = "Saturday"
        Me.Saturday10.Text = "S"
        '
        'Friday10
        '
        Me.Friday10.ForeColor = System.Drawing.Color.White
        Me.Friday10.Location = New System.Drawing.Point(130, 62)
        Me.Friday10.Name = "Friday10"
        Me.Friday10.Size = New System.Drawing.Size(33, 20)
        Me.Friday10.TabIndex = 150
        Me.Friday10.Tag = "Friday"
        Me.Friday10.Text = "F"
        '
        'Thursday10
        '
        Me.Thursday10.ForeColor = System.Drawing.Color.White
        Me.Thursday10.Location = New System.Drawing.Point(98, 62)
        Me.Thursday10.Name = "Thursday10"
        Me.Thursday10.Size = New System.Drawing.Size(33, 20)
        Me.Thursday10.TabIndex = 149
        Me.Thursday10.Tag = "Thursday"
        Me.Thursday10.Text = "T"
        '
        'Wednesday10
        '
        Me.Wednesday10.ForeColor = System.Drawing.Color.White
        Me.Wednesday10.Location = New System.Drawing.Point(63, 62)
        Me.Wednesday10.Name = "Wednesday10"
        Me.Wednesday10.Size = New System.Drawing.Size(33, 20)
        Me.Wednesday10.TabIndex = 148
        Me.Wednesday10.Tag = "Wednesday"
        Me.Wednesday10.Text = "W"
        '
        'Tuesday10
        '
        Me.Tuesday10.ForeColor = System.Drawing.Color.White
        Me.Tuesday10.Location = New System.Drawing.Point(32, 62)
        Me.Tuesday10.Name = "Tuesday10"
        Me.Tuesday10.Size = New System.Drawing.Size(33, 20)
        Me.Tuesday10.TabIndex = 147
        Me.Tuesday10.Tag = "Tuesday"
        Me.Tuesday10.Text = "T"
        '
        'Monday10
        '
        Me.Monday10.ForeColor = System.Drawing.Color.White
        Me.Monday10.Location = New System.Drawing.Point(0, 62)
        Me.Monday10.Name = "Monday10"
        Me.Monday10.Size = New System.Drawing.Size(33, 20)
        Me.Monday10.TabIndex = 146
        Me.Monday10.Tag = "Monday"
        Me.Monday10.Text = "M"
        '
        'ComboBox23
        '
        Me.ComboBox23.BackColor = System.Drawing.Color.Silver
        Me.ComboBox23.ForeColor = System.Drawing.Color.Black
        Me.ComboBox23.Location = New System.Drawing.Point(153, -1)
        Me.ComboBox23.Name = "ComboBox23"
        Me.ComboBox23.Size = New System.Drawing.Size(71, 22)
        Me.ComboBox23.TabIndex = 145
        '
        'Label28
        '
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(136, 2)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(19, 17)
        Me.Label28.Text = "at"
        '
        'Label29
        '
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(3, 1)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(60, 17)
        Me.Label29.Text = "Switch to"
        '
        'ComboBox24
        '
        Me.ComboBox24.BackColor = System.Drawing.Color.Silver
        Me.ComboBox24.ForeColor = System.Drawing.Color.Black
        Me.ComboBox24.Items.Add("Normal")
        Me.ComboBox24.Items.Add("Vibrate")
        Me.ComboBox24.Items.Add("Silent")
        Me.ComboBox24.Items.Add("Low")
        Me.ComboBox24.Items.Add("Medium")
        Me.ComboBox24.Items.Add("High")
        Me.ComboBox24.Items.Add("Very High")
        Me.ComboBox24.Items.Add("Alarm")
        Me.ComboBox24.Items.Add("BT On")
        Me.ComboBox24.Items.Add("BT Off")
        Me.ComboBox24.Items.Add("Wifi On")
        Me.ComboBox24.Items.Add("Wifi Off")
        Me.ComboBox24.Items.Add("Phone On")
        Me.ComboBox24.Items.Add("Phone Off")
        Me.ComboBox24.Items.Add("Data On")
        Me.ComboBox24.Items.Add("Data Off")
        Me.ComboBox24.Items.Add("Soft Reset")
        Me.ComboBox24.Location = New System.Drawing.Point(63, -1)
        Me.ComboBox24.Name = "ComboBox24"
        Me.ComboBox24.Size = New System.Drawing.Size(73, 22)
        Me.ComboBox24.TabIndex = 144
        '
        'Sunday9
        '
        Me.Sunday9.ForeColor = System.Drawing.Color.Red
        Me.Sunday9.Location = New System.Drawing.Point(192, 21)
        Me.Sunday9.Name = "Sunday9"
        Me.Sunday9.Size = New System.Drawing.Size(33, 20)
        Me.Sunday9.TabIndex = 143
        Me.Sunday9.Tag = "Sunday"
        Me.Sunday9.Text = "S"
        '
        'Saturday9
        '
        Me.Saturday9.ForeColor = System.Drawing.Color.Red
        Me.Saturday9.Location = New System.Drawing.Point(160, 21)
        Me.Saturday9.Name = "Saturday9"
        Me.Saturday9.Size = New System.Drawing.Size(33, 20)
        Me.Saturday9.TabIndex = 142
        Me.Saturday9.Tag = "Saturday"
        Me.Saturday9.Text = "S"
        '
        'Friday9
        '
        Me.Friday9.ForeColor = System.Drawing.Color.White
        Me.Friday9.Location = New System.Drawing.Point(130, 21)
        Me.Friday9.Name = "Friday9"
        Me.Friday9.Size = New System.Drawing.Size(33, 20)
        Me.Friday9.TabIndex = 141
        Me.Friday9.Tag = "Friday"
        Me.Friday9.Text = "F"
        '
        'Thursday9
        '
        Me.Thursday9.ForeColor = System.Drawing.Color.White
        Me.Thursday9.Location = New System.Drawing.Point(98, 21)
        Me.Thursday9.Name = "Thursday9"
        Me.Thursday9.Size = New System.Drawing.Size(33, 20)
        Me.Thursday9.TabIndex = 140
        Me.Thursday9.Tag = "Thursday"
        Me.Thursday9.Text = "T"
        '
        'Wednesday9
        '
        Me.Wednesday9.ForeColor = System.Drawing.Color.White
        Me.Wednesday9.Location = New System.Drawing.Point(63, 21)
        Me.Wednesday9.Name = "Wednesday9"
        Me.Wednesday9.Size = New System.Drawing.Size(33, 20)
        Me.Wednesday9.TabIndex = 139
        Me.Wednesday9.Tag = "Wednesday"
        Me.Wednesday9.Text = "W"
        '
        'Tuesday9
        '
        Me.Tuesday9.ForeColor = System.Drawing.Color.White
        Me.Tuesday9.Location = New System.Drawing.Point(33, 21)
        Me.Tuesday9.Name = "Tuesday9"
        Me.Tuesday9.Size = New System.Drawing.Size(33, 20)
        Me.Tuesday9.TabIndex = 138
        Me.Tuesday9.Tag = "Tuesday"
        Me.Tuesday9.Text = "T"
        '
        'Monday9
        '
        Me.Monday9.ForeColor = System.Drawing.Color.White
        Me.Monday9.Location = New System.Drawing.Point(0, 21)
        Me.Monday9.Name = "Monday9"
        Me.Monday9.Size = New System.Drawing.Size(33, 20)
        Me.Monday9.TabIndex = 137
        Me.Monday9.Tag = "Monday"
        Me.Monday9.Text = "M"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Black
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.ComboBox25)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.ComboBox26)
        Me.TabPage2.Controls.Add(Me.Sunday14)
        Me.TabPage2.Controls.Add(Me.Saturday14)
        Me.TabPage2.Controls.Add(Me.Friday14)
        Me.TabPage2.Controls.Add(Me.Thursday14)
        Me.TabPage2.Controls.Add(Me.Wednesday14)
        Me.TabPage2.Controls.Add(Me.Tuesday14)
        Me.TabPage2.Controls.Add(Me.Monday14)
        Me.TabPage2.Controls.Add(Me.ComboBox27)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.ComboBox28)
        Me.TabPage2.Controls.Add(Me.Sunday13)
        Me.TabPage2.Controls.Add(Me.Saturday13)
        Me.TabPage2.Controls.Add(Me.Friday13)
        Me.TabPage2.Controls.Add(Me.Thursday13)
        Me.TabPage2.Controls.Add(Me.Wednesday13)
        Me.TabPage2.Controls.Add(Me.Tuesday13)
        Me.TabPage2.Controls.Add(Me.Monday13)
        Me.TabPage2.Controls.Add(Me.ComboBox29)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.Label35)
        Me.TabPage2.Controls.Add(Me.ComboBox30)
        Me.TabPage2.Controls.Add(Me.Sunday12)
        Me.TabPage2.Controls.Add(Me.Saturday12)
        Me.TabPage2.Controls.Add(Me.Friday12)
        Me.TabPage2.Controls.Add(Me.Thursday12)
        Me.TabPage2.Controls.Add(Me.Wednesday12)
        Me.TabPage2.Controls.Add(Me.Tuesday12)
        Me.TabPage2.Controls.Add(Me.Monday12)
        Me.TabPage2.Location = New System.Drawing.Point(0, 0)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(232, 141)
        Me.TabPage2.Text = "Set5"
        '
        'Label37
        '
        Me.Label37.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label37.Location = New System.Drawing.Point(53, 126)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(145, 17)
        Me.Label37.Text = "Copyright R. Doe ©2010 "
        '
        'ComboBox25
        '
        Me.ComboBox25.BackColor = System.Drawing.Color.Silver
        Me.ComboBox25.ForeColor = System.Drawing.Color.Black
        Me.ComboBox25.Location = New System.Drawing.Point(153, 82)
        Me.ComboBox25.Name = "ComboBox25"
        Me.ComboBox25.Size = New System.Drawing.Size(71, 22)
        Me.ComboBox25.TabIndex = 196
        '
        'Label30
        '
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(136, 85)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(19, 17)
        Me.Label30.Text = "at"
        '
        'Label31
        '
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(3, 84)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(60, 17)
        Me.Label31.Text = "Switch to"
        '
        'ComboBox26
        '
        Me.ComboBox26.BackColor = System.Drawing.Color.Silver
        Me.ComboBox26.ForeColor = System.Drawing.Color.Black
        Me.ComboBox26.Items.Add("Normal")
        Me.ComboBox26.Items.Add("Vibrate")
        Me.ComboBox26.Items.Add("Silent")
        Me.ComboBox26.Items.Add("Low")
        Me.ComboBox26.Items.Add("Medium")
        Me.ComboBox26.Items.Add("High")
        Me.ComboBox26.Items.Add("Very High")
        Me.ComboBox26.Items.Add("Alarm")
        Me.ComboBox26.Items.Add("BT On")
        Me.ComboBox26.Items.Add("BT Off")
        Me.ComboBox26.Items.Add("Wifi On")
        Me.ComboBox26.Items.Add("Wifi Off")
        Me.ComboBox26.Items.Add("Phone On")
        Me.ComboBox26.Items.Add("Phone Off")
        Me.ComboBox26.Items.Add("Data On")
        Me.ComboBox26.Items.Add("Data Off")
        Me.ComboBox26.Items.Add("Soft Reset")
        Me.ComboBox26.Location = New System.Drawing.Point(63, 82)
        Me.ComboBox26.Name = "ComboBox26"
        Me.ComboBox26.Size = New System.Drawing.Size(73, 22)
        Me.ComboBox26.TabIndex = 195
        '
        'Sunday14
        '
        Me.Sunday14.ForeColor = System.Drawing.Color.Red
        Me.Sunday14.Location = New System.Drawing.Point(192, 104)
        Me.Sunday14.Name = "Sunday14"
        Me.Sunday14.Size = New System.Drawing.Size(33, 20)
        Me.Sunday14.TabIndex = 194
        Me.Sunday14.Tag = "Sunday"
        Me.Sunday14.Text = "S"
        '
        'Saturday14
        '
        Me.Saturday14.ForeColor = System.Drawing.Color.Red
        Me.Saturday14.Location = New System.Drawing.Point(161, 104)
        Me.Saturday14.Name = "Saturday14"
        Me.Saturday14.Size = New System.Drawing.Size(33, 20)
        Me.Saturday14.TabIndex = 193
        Me.Saturday14.Tag = "Saturday"
        Me.Saturday14.Text = "S"
        '
        'Friday14
        '
        Me.Friday14.ForeColor = System.Drawing.Color.White
        Me.Friday14.Location = New System.Drawing.Point(130, 104)
        Me.Friday14.Name = "Friday14"
        Me.Friday14.Size = New System.Drawing.Size(33, 20)
        Me.Friday14.TabIndex = 192
        Me.Friday14.Tag = "Friday"
        Me.Friday14.Text = "F"
        '
        'Thursday14
        '
        Me.Thursday14.ForeColor = System.Drawing.Color.White
        Me.Thursday14.Location = New System.Drawing.Point(98, 104)
        Me.Thursday14.Name = "Thursday14"
        Me.Thursday14.Size = New System.Drawing.Size(33, 20)
        Me.Thursday14.TabIndex = 191
        Me.Thursday14.Tag = "Thursday"
        Me.Thursday14.Text = "T"
        '
        'Wednesday14
        '
        Me.Wednesday14.ForeColor = System.Drawing.Color.White
        Me.Wednesday14.Location = New System.Drawing.Point(63, 104)
        Me.Wednesday14.Name = "Wednesday14"
        Me.Wednesday14.Size = New System.Drawing.Size(33, 20)
        Me.Wednesday14.TabIndex = 190
        Me.Wednesday14.Tag = "Wednesday"
        Me.Wednesday14.Text = "W"
        '
        'Tuesday14
        '
        Me.Tuesday14.ForeColor = System.Drawing.Color.White
        Me.Tuesday14.Location = New System.Drawing.Point(32, 104)
        Me.Tuesday14.Name = "Tuesday14"
        Me.Tuesday14.Size = New System.Drawing.Size(33, 20)
        Me.Tuesday14.TabIndex = 189
        Me.Tuesday14.Tag = "Tuesday"
        Me.Tuesday14.Text = "T"
        '
        'Monday14
        '
        Me.Monday14.ForeColor = System.Drawing.Color.White
        Me.Monday14.Location = New System.Drawing.Point(0, 104)
        Me.Monday14.Name = "Monday14"
        Me.Monday14.Size = New System.Drawing.Size(33, 20)
        Me.Monday14.TabIndex = 188
        Me.Monday14.Tag = "Monday"
        Me.Monday14.Text = "M"
        '
        'ComboBox27
        '
        Me.ComboBox27.BackColor = System.Drawing.Color.Silver
        Me.ComboBox27.ForeColor = System.Drawing.Color.Black
        Me.ComboBox27.Location = New System.Drawing.Point(153, 40)
        Me.ComboBox27.Name = "ComboBox27"
        Me.ComboBox27.Size = New System.Drawing.Size(71, 22)
        Me.ComboBox27.TabIndex = 187
        '
        'Label32
        '
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(136, 43)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(19, 17)
        Me.Label32.Text = "at"
        '
        'Label33
        '
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(3, 42)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(60, 17)
        Me.Label33.Text = "Switch to"
        '
        'ComboBox28
        '
        Me.ComboBox28.BackColor = System.Drawing.Color.Silver
        Me.ComboBox28.ForeColor = System.Drawing.Color.Black
        Me.ComboBox28.Items.Add("Normal")
        Me.ComboBox28.Items.Add("Vibrate")
        Me.ComboBox28.Items.Add("Silent")
        Me.ComboBox28.Items.Add("Low")
        Me.ComboBox28.Items.Add("Medium")
        Me.ComboBox28.Items.Add("High")
        Me.ComboBox28.Items.Add("Very High")
        Me.ComboBox28.Items.Add("Alarm")
        Me.ComboBox28.Items.Add("BT On")
        Me.ComboBox28.Items.Add("BT Off")
        Me.ComboBox28.Items.Add("Wifi On")
        Me.ComboBox28.Items.Add("Wifi Off")
        Me.ComboBox28.Items.Add("Phone On")
        Me.ComboBox28.Items.Add("Phone Off")
        Me.ComboBox28.Items.Add("Data On")
        Me.ComboBox28.Items.Add("Data Off")
        Me.ComboBox28.Items.Add("Soft Reset")
        Me.ComboBox28.Location = New System.Drawing.Point(63, 40)
        Me.ComboBox28.Name = "ComboBox28"
        Me.ComboBox28.Size = New System.Drawing.Size(73, 22)
        Me.ComboBox28.TabIndex = 186
        '
        'Sunday13
        '
        Me.Sunday13.ForeColor = System.Drawing.Color.Red
        Me.Sunday13.Location = New System.Drawing.Point(192, 62)
        Me.Sunday13.Name = "Sunday13"
        Me.Sunday13.Size = New System.Drawing.Size(33, 20)
        Me.Sunday13.TabIndex = 185
        Me.Sunday13.Tag = "Sunday"
        Me.Sunday13.Text = "S"
        '
        'Saturday13
        '
        Me.Saturday13.ForeColor = System.Drawing.Color.Red
        Me.Saturday13.Location = New System.Drawing.Point(160, 62)
        Me.Saturday13.Name = "Saturday13"
        Me.Saturday13.Size = New System.Drawing.Size(33, 20)
        Me.Saturday13.TabIndex = 184
        Me.Saturday13.Tag = "Saturday"
        Me.Saturday13.Text = "S"
        '
        'Friday13
        '
        Me.Friday13.ForeColor = System.Drawing.Color.White
        Me.Friday13.Location = New System.Drawing.Point(130, 62)
        Me.Friday13.Name = "Friday13"
        Me.Friday13.Size = New System.Drawing.Size(33, 20)
        Me.Friday13.TabIndex = 183
        Me.Friday13.Tag = "Friday"
        Me.Friday13.Text = "F"
        '
        'Thursday13
        '
        Me.Thursday13.ForeColor = System.Drawing.Color.White
        Me.Thursday13.Location = New System.Drawing.Point(98, 62)
        Me.Thursday13.Name = "Thursday13"
        Me.Thursday13.Size = New System.Drawing.Size(33, 20)
        Me.Thursday13.TabIndex = 182
        Me.Thursday13.Tag = "Thursday"
        Me.Thursday13.Text = "T"
        '
        'Wednesday13
        '
        Me.Wednesday13.ForeColor = System.Drawing.Color.White
        Me.Wednesday13.Location = New System.Drawing.Point(63, 62)
        Me.Wednesday13.Name = "Wednesday13"
        Me.Wednesday13.Size = New System.Drawing.Size(33, 20)
        Me.Wednesday13.TabIndex = 181
        Me.Wednesday13.Tag = "Wednesday"
        Me.Wednesday13.Text = "W"
        '
        'Tuesday13
        '
        Me.Tuesday13.ForeColor = System.Drawing.Color.White
        Me.Tuesday13.Location = New System.Drawing.Point(32, 62)
        Me.Tuesday13.Name = "Tuesday13"
        Me.Tuesday13.Size = New System.Drawing.Size(33, 20)
        Me.Tuesday13.TabIndex = 180
        Me.Tuesday13.Tag = "Tuesday"
        Me.Tuesday13.Text = "T"
        '
        'Monday13
        '
        Me.Monday13.ForeColor = System.Drawing.Color.White
        Me.Monday13.Location = New System.Drawing.Point(0, 62)
        Me.Monday13.Name = "Monday13"
        Me.Monday13.Size = New System.Drawing.Size(33, 20)
        Me.Monday13.TabIndex = 179
        Me.Monday13.Tag = "Monday"
        Me.Monday13.Text = "M"
        '
        'ComboBox29
        '
        Me.ComboBox29.BackColor = System.Drawing.Color.Silver
        Me.ComboBox29.ForeColor = System.Drawing.Color.Black
        Me.ComboBox29.Location = New System.Drawing.Point(153, -1)
        Me.ComboBox29.Name = "ComboBox29"
        Me.ComboBox29.Size = New System.Drawing.Size(71, 22)
        Me.ComboBox29.TabIndex = 178
        '
        'Label34
        '
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(136, 2)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(19, 17)
        Me.Label34.Text = "at"
        '
        'Label35
        '
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(3, 1)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(60, 17)
        Me.Label35.Text = "Switch to"
        '
        'ComboBox30
        '
        Me.ComboBox30.BackColor = System.Drawing.Color.Silver
        Me.ComboBox30.ForeColor = System.Drawing.Color.Black
        Me.ComboBox30.Items.Add("Normal")
        Me.ComboBox30.Items.Add("Vibrate")
        Me.ComboBox30.Items.Add("Silent")
        Me.ComboBox30.Items.Add("Low")
        Me.ComboBox30.Items.Add("Medium")
        Me.ComboBox30.Items.Add("High")
        Me.ComboBox30.Items.Add("Very High")
        Me.ComboBox30.Items.Add("Alarm")
        Me.ComboBox30.Items.Add("BT On")
        Me.ComboBox30.Items.Add("BT Off")
        Me.ComboBox30.Items.Add("Wifi On")
        Me.ComboBox30.Items.Add("Wifi Off")
        Me.ComboBox30.Items.Add("Phone On")
        Me.ComboBox30.Items.Add("Phone Off")
        Me.ComboBox30.Items.Add("Data On")
        Me.ComboBox30.Items.Add("Data Off")
        Me.ComboBox30.Items.Add("Soft Reset")
        Me.ComboBox30.Location = New System.Drawing.Point(63, -1)
        Me.ComboBox30.Name = "ComboBox30"
        Me.ComboBox30.Size = New System.Drawing.Size(73, 22)
        Me.ComboBox30.TabIndex = 177
        '
        'Sunday12
        '
        Me.Sunday12.ForeColor = System.Drawing.Color.Red
        Me.Sunday12.Location = New System.Drawing.Point(192, 21)
        Me.Sunday12.Name = "Sunday12"
        Me.Sunday12.Size = New System.Drawing.Size(33, 20)
        Me.Sunday12.TabIndex = 176
        Me.Sunday12.Tag = "Sunday"
        Me.Sunday12.Text = "S"
        '
        'Saturday12
        '
        Me.Saturday12.ForeColor = System.Drawing.Color.Red
        Me.Saturday12.Location = New System.Drawing.Point(160, 21)
        Me.Saturday12.Name = "Saturday12"
        Me.Saturday12.Size = New System.Drawing.Size(33, 20)
        Me.Saturday12.TabIndex = 175
        Me.Saturday12.Tag = "Saturday"
        Me.Saturday12.Text = "S"
        '
        'Friday12
        '
        Me.Friday12.ForeColor = System.Drawing.Color.White
        Me.Friday12.Location = New System.Drawing.Point(130, 21)
        Me.Friday12.Name = "Friday12"
        Me.Friday12.Size = New System.Drawing.Size(33, 20)
        Me.Friday12.TabIndex = 174
        Me.Friday12.Tag = "Friday"
        Me.Friday12.Text = "F"
        '
        'Thursday12
        '
        Me.Thursday12.ForeColor = System.Drawing.Color.White
        Me.Thursday12.Location = New System.Drawing.Point(98, 21)
        Me.Thursday12.Name = "Thursday12"
        Me.Thursday12.Size = New System.Drawing.Size(33, 20)
        Me.Thursday12.TabIndex = 173
        Me.Thursday12.Tag = "Thursday"
        Me.Thursday12.Text = "T"
        '
        'Wednesday12
        '
        Me.Wednesday12.ForeColor = System.Drawing.Color.White
        Me.Wednesday12.Location = New System.Drawing.Point(63, 21)
        Me.Wednesday12.Name = "Wednesday12"
        Me.Wednesday12.Size = New System.Drawing.Size(33, 20)
        Me.Wednesday12.TabIndex = 172
        Me.Wednesday12.Tag = "Wednesday"
        Me.Wednesday12.Text = "W"
        '
        'Tuesday12
        '
        Me.Tuesday12.ForeColor = System.Drawing.Color.White
        Me.Tuesday12.Location = New System.Drawing.Point(33, 21)
        Me.Tuesday12.Name = "Tuesday12"
        Me.Tuesday12.Size = New System.Drawing.Size(33, 20)
        Me.Tuesday12.TabIndex = 171
        Me.Tuesday12.Tag = "Tuesday"
        Me.Tuesday12.Text = "T"
        '
        'Monday12
        '
        Me.Monday12.ForeColor = System.Drawing.Color.White
        Me.Monday12.Location = New System.Drawing.Point(0, 21)
        Me.Monday12.Name = "Monday12"
        Me.Monday12.Size = New System.Drawing.Size(33, 20)
        Me.Monday12.TabIndex = 170
        Me.Monday12.Tag = "Monday"
        Me.Monday12.Text = "M"
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.Yellow
        Me.Label10.Location = New System.Drawing.Point(5, 1)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(218, 15)
        Me.Label10.Text = "Current time"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(240, 268)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label10)
        Me.ForeColor = System.Drawing.Color.White
        Me.KeyPreview = True
        Me.Menu = Me.mainMenu1
        Me.Name = "Form1"
        Me.Text = "TProfiler 1.25"
        Me.TabControl1.ResumeLayout(False)
        Me.Set1.ResumeLayout(False)
        Me.Set2.ResumeLayout(False)
        Me.Set3.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
