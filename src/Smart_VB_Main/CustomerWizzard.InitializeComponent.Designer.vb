Namespace Smart_VB_Main
Partial Public Class CustomerWizzard
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CustomerWizzard))
        Me.fmCWWillkommen = New System.Windows.Forms.Label
        Me.fmCWwasTun = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.fmCW1Button1 = New System.Windows.Forms.RadioButton
        Me.fmCW1Button2 = New System.Windows.Forms.RadioButton
        Me.fmCW1Button3 = New System.Windows.Forms.RadioButton
        Me.fmCW1Button4 = New System.Windows.Forms.RadioButton
        Me.fmCW1Button6 = New System.Windows.Forms.RadioButton
        Me.bCW1Next = New System.Windows.Forms.Button
        Me.bCW1Exit = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.Start = New System.Windows.Forms.TabPage
        Me.fmCW1Button10 = New System.Windows.Forms.RadioButton
        Me.fmCW1Button9 = New System.Windows.Forms.RadioButton
        Me.fmCW1Button5 = New System.Windows.Forms.RadioButton
        Me.fmCW1Button8 = New System.Windows.Forms.RadioButton
        Me.fmCW1Button7 = New System.Windows.Forms.RadioButton
        Me.fmCWShowOnStart = New System.Windows.Forms.CheckBox
        Me.TP5 = New System.Windows.Forms.TabPage
        Me.lbCW5Text2 = New System.Windows.Forms.Label
        Me.bCW5Exit = New System.Windows.Forms.Button
        Me.bCW5New = New System.Windows.Forms.Button
        Me.lbCW5Text1 = New System.Windows.Forms.Label
        Me.fmCCWT5 = New System.Windows.Forms.Label
        Me.TP4 = New System.Windows.Forms.TabPage
        Me.lbCW4Text9 = New System.Windows.Forms.Label
        Me.lbCW4Text6 = New System.Windows.Forms.Label
        Me.lbCW4Text5 = New System.Windows.Forms.Label
        Me.lbCW4Text7 = New System.Windows.Forms.Label
        Me.lbCW4Text1 = New System.Windows.Forms.Label
        Me.fmCW4OK6 = New System.Windows.Forms.PictureBox
        Me.PictureBox18 = New System.Windows.Forms.PictureBox
        Me.lbCW4Text4 = New System.Windows.Forms.Label
        Me.lbCW4Text2 = New System.Windows.Forms.Label
        Me.lbCW4Text8 = New System.Windows.Forms.Label
        Me.fmCW4Smartcode = New System.Windows.Forms.TextBox
        Me.bCW4Back = New System.Windows.Forms.Button
        Me.bCW4Save = New System.Windows.Forms.Button
        Me.lbCW4Text3 = New System.Windows.Forms.Label
        Me.fmCW4OK1 = New System.Windows.Forms.PictureBox
        Me.fmCW4OK2 = New System.Windows.Forms.PictureBox
        Me.PictureBox22 = New System.Windows.Forms.PictureBox
        Me.PictureBox23 = New System.Windows.Forms.PictureBox
        Me.PictureBox24 = New System.Windows.Forms.PictureBox
        Me.fmCW4OK3 = New System.Windows.Forms.PictureBox
        Me.PictureBox26 = New System.Windows.Forms.PictureBox
        Me.fmCW4OK4 = New System.Windows.Forms.PictureBox
        Me.PictureBox28 = New System.Windows.Forms.PictureBox
        Me.fmCW4Error1 = New System.Windows.Forms.PictureBox
        Me.fmCW4OK5 = New System.Windows.Forms.PictureBox
        Me.PictureBox31 = New System.Windows.Forms.PictureBox
        Me.fmCCWT4 = New System.Windows.Forms.Label
        Me.TP21 = New System.Windows.Forms.TabPage
        Me.lbCW21Text6 = New System.Windows.Forms.Label
        Me.lbCW21Text7 = New System.Windows.Forms.Label
        Me.lbCW21Text5 = New System.Windows.Forms.Label
        Me.lbCW21Text2 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.bCW21Abort = New System.Windows.Forms.Button
        Me.fmCW21Progress = New System.Windows.Forms.ProgressBar
        Me.lbCW21Text3 = New System.Windows.Forms.Label
        Me.lbCW21FileOpen = New System.Windows.Forms.PictureBox
        Me.lbCW21File = New System.Windows.Forms.Label
        Me.fmCW21File = New System.Windows.Forms.TextBox
        Me.bCW21Back = New System.Windows.Forms.Button
        Me.bCW21Save = New System.Windows.Forms.Button
        Me.lbCW21Text4 = New System.Windows.Forms.Label
        Me.fmCCWT21 = New System.Windows.Forms.Label
        Me.fmCW21OK1 = New System.Windows.Forms.PictureBox
        Me.fmCW21OK2 = New System.Windows.Forms.PictureBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.fmCW21OK3 = New System.Windows.Forms.PictureBox
        Me.PictureBox17 = New System.Windows.Forms.PictureBox
        Me.fmCW21OK4 = New System.Windows.Forms.PictureBox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.fmCW21OK5 = New System.Windows.Forms.PictureBox
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.TP22 = New System.Windows.Forms.TabPage
        Me.lbCW22Text8 = New System.Windows.Forms.Label
        Me.lbCW22Text7 = New System.Windows.Forms.Label
        Me.fmCW22CB1 = New System.Windows.Forms.CheckBox
        Me.lbCW22Text9 = New System.Windows.Forms.Label
        Me.lbCW22Text2 = New System.Windows.Forms.Label
        Me.lbCW22Text3 = New System.Windows.Forms.Label
        Me.fmCW22OK1 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.bCW22Abort = New System.Windows.Forms.Button
        Me.fmCW22Progress = New System.Windows.Forms.ProgressBar
        Me.lbCW22Text6 = New System.Windows.Forms.Label
        Me.lbCW22Text4 = New System.Windows.Forms.Label
        Me.lbCW22FileOpen = New System.Windows.Forms.PictureBox
        Me.lbCW22File = New System.Windows.Forms.Label
        Me.fmCW22File = New System.Windows.Forms.TextBox
        Me.bCW22Back = New System.Windows.Forms.Button
        Me.bCW22Save = New System.Windows.Forms.Button
        Me.lbCW22Text5 = New System.Windows.Forms.Label
        Me.fmCCWT22 = New System.Windows.Forms.Label
        Me.fmCW22OK2 = New System.Windows.Forms.PictureBox
        Me.fmCW22OK3 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.fmCW22OK4 = New System.Windows.Forms.PictureBox
        Me.PictureBox16 = New System.Windows.Forms.PictureBox
        Me.fmCW22OK5 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.fmCW22Error1 = New System.Windows.Forms.PictureBox
        Me.fmCW22OK6 = New System.Windows.Forms.PictureBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.TP31 = New System.Windows.Forms.TabPage
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.bCW31Exit = New System.Windows.Forms.Button
        Me.bCW31New = New System.Windows.Forms.Button
        Me.lbCW31Text1 = New System.Windows.Forms.Label
        Me.fmCCWT31 = New System.Windows.Forms.Label
        Me.TP32 = New System.Windows.Forms.TabPage
        Me.lbCW32Text2 = New System.Windows.Forms.Label
        Me.lbCW32Smiley = New System.Windows.Forms.PictureBox
        Me.bCW32Exit = New System.Windows.Forms.Button
        Me.bCW32New = New System.Windows.Forms.Button
        Me.lbCW32Text1 = New System.Windows.Forms.Label
        Me.fmCCWT32 = New System.Windows.Forms.Label
        Me.fmCW32Error = New System.Windows.Forms.TextBox
        Me.TP6 = New System.Windows.Forms.TabPage
        Me.lbCW6Text6 = New System.Windows.Forms.Label
        Me.lbCW6Text5 = New System.Windows.Forms.Label
        Me.lbCW6Text1 = New System.Windows.Forms.Label
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.lbCW6Text4 = New System.Windows.Forms.Label
        Me.lbCW6Text2 = New System.Windows.Forms.Label
        Me.bCW6Back = New System.Windows.Forms.Button
        Me.bCW6Save = New System.Windows.Forms.Button
        Me.lbCW6Text3 = New System.Windows.Forms.Label
        Me.fmCW6OK1 = New System.Windows.Forms.PictureBox
        Me.fmCW6OK2 = New System.Windows.Forms.PictureBox
        Me.PictureBox25 = New System.Windows.Forms.PictureBox
        Me.PictureBox27 = New System.Windows.Forms.PictureBox
        Me.fmCW6OK3 = New System.Windows.Forms.PictureBox
        Me.PictureBox30 = New System.Windows.Forms.PictureBox
        Me.fmCCWT6 = New System.Windows.Forms.Label
        Me.fmMyCom = New System.Windows.Forms.TextBox
        Me.fmTimerStatus = New System.Windows.Forms.TextBox
        Me.fmIrdaError = New System.Windows.Forms.TextBox
        Me.fmsPath = New System.Windows.Forms.TextBox
        Me.CustomerWizzardTimer1 = New System.Windows.Forms.Timer(Me.components)
        Me.fmArt = New System.Windows.Forms.TextBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.Start.SuspendLayout()
        Me.TP5.SuspendLayout()
        Me.TP4.SuspendLayout()
        CType(Me.fmCW4OK6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmCW4OK1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmCW4OK2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmCW4OK3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmCW4OK4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmCW4Error1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmCW4OK5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP21.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbCW21FileOpen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmCW21OK1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmCW21OK2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmCW21OK3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmCW21OK4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmCW21OK5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP22.SuspendLayout()
        CType(Me.fmCW22OK1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbCW22FileOpen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmCW22OK2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmCW22OK3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmCW22OK4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmCW22OK5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmCW22Error1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmCW22OK6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP31.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP32.SuspendLayout()
        CType(Me.lbCW32Smiley, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP6.SuspendLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmCW6OK1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmCW6OK2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmCW6OK3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fmCWWillkommen
        '
        Me.fmCWWillkommen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fmCWWillkommen.Location = New System.Drawing.Point(8, 8)
        Me.fmCWWillkommen.Name = "fmCWWillkommen"
        Me.fmCWWillkommen.Size = New System.Drawing.Size(544, 40)
        Me.fmCWWillkommen.TabIndex = 0
        Me.fmCWWillkommen.Text = "Willkommen beim Assistenten"
        Me.fmCWWillkommen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fmCWwasTun
        '
        Me.fmCWwasTun.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fmCWwasTun.Location = New System.Drawing.Point(192, 56)
        Me.fmCWwasTun.Name = "fmCWwasTun"
        Me.fmCWwasTun.Size = New System.Drawing.Size(360, 24)
        Me.fmCWwasTun.TabIndex = 1
        Me.fmCWwasTun.Text = "Was möchten Sie tun?"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(8, 128)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(182, 137)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'fmCW1Button1
        '
        Me.fmCW1Button1.Checked = True
        Me.fmCW1Button1.Location = New System.Drawing.Point(200, 80)
        Me.fmCW1Button1.Name = "fmCW1Button1"
        Me.fmCW1Button1.Size = New System.Drawing.Size(352, 32)
        Me.fmCW1Button1.TabIndex = 2
        Me.fmCW1Button1.TabStop = True
        Me.fmCW1Button1.Text = "Daten vom Antrieb / Steuerkassette auf File sichern"
        '
        'fmCW1Button2
        '
        Me.fmCW1Button2.Location = New System.Drawing.Point(200, 112)
        Me.fmCW1Button2.Name = "fmCW1Button2"
        Me.fmCW1Button2.Size = New System.Drawing.Size(352, 32)
        Me.fmCW1Button2.TabIndex = 3
        Me.fmCW1Button2.Text = "Daten vom File zum ursprünglichen Antrieb / Steuerkassette überspielen"
        '
        'fmCW1Button3
        '
        Me.fmCW1Button3.Location = New System.Drawing.Point(200, 144)
        Me.fmCW1Button3.Name = "fmCW1Button3"
        Me.fmCW1Button3.Size = New System.Drawing.Size(352, 32)
        Me.fmCW1Button3.TabIndex = 4
        Me.fmCW1Button3.Text = "Daten vom File zu neuem Antrieb überspielen"
        '
        'fmCW1Button4
        '
        Me.fmCW1Button4.Location = New System.Drawing.Point(200, 176)
        Me.fmCW1Button4.Name = "fmCW1Button4"
        Me.fmCW1Button4.Size = New System.Drawing.Size(352, 32)
        Me.fmCW1Button4.TabIndex = 5
        Me.fmCW1Button4.Text = "Daten vom File zu neuer Steuerkassette überspielen"
        '
        'fmCW1Button6
        '
        Me.fmCW1Button6.Location = New System.Drawing.Point(200, 240)
        Me.fmCW1Button6.Name = "fmCW1Button6"
        Me.fmCW1Button6.Size = New System.Drawing.Size(352, 32)
        Me.fmCW1Button6.TabIndex = 7
        Me.fmCW1Button6.Text = "Kundenparameter auf einen Antrieb / Steuerung kopieren"
        '
        'bCW1Next
        '
        Me.bCW1Next.Location = New System.Drawing.Point(464, 416)
        Me.bCW1Next.Name = "bCW1Next"
        Me.bCW1Next.Size = New System.Drawing.Size(88, 23)
        Me.bCW1Next.TabIndex = 13
        Me.bCW1Next.Text = "Weiter"
        '
        'bCW1Exit
        '
        Me.bCW1Exit.Location = New System.Drawing.Point(352, 416)
        Me.bCW1Exit.Name = "bCW1Exit"
        Me.bCW1Exit.Size = New System.Drawing.Size(112, 23)
        Me.bCW1Exit.TabIndex = 14
        Me.bCW1Exit.Text = "Assistent beenden"
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.Start)
        Me.TabControl1.Controls.Add(Me.TP5)
        Me.TabControl1.Controls.Add(Me.TP4)
        Me.TabControl1.Controls.Add(Me.TP21)
        Me.TabControl1.Controls.Add(Me.TP22)
        Me.TabControl1.Controls.Add(Me.TP31)
        Me.TabControl1.Controls.Add(Me.TP32)
        Me.TabControl1.Controls.Add(Me.TP6)
        Me.TabControl1.Location = New System.Drawing.Point(8, -24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(568, 480)
        Me.TabControl1.TabIndex = 4
        Me.TabControl1.TabStop = False
        '
        'Start
        '
        Me.Start.Controls.Add(Me.fmCW1Button10)
        Me.Start.Controls.Add(Me.fmCW1Button9)
        Me.Start.Controls.Add(Me.fmCW1Button5)
        Me.Start.Controls.Add(Me.fmCW1Button8)
        Me.Start.Controls.Add(Me.fmCW1Button7)
        Me.Start.Controls.Add(Me.fmCWShowOnStart)
        Me.Start.Controls.Add(Me.fmCWWillkommen)
        Me.Start.Controls.Add(Me.PictureBox1)
        Me.Start.Controls.Add(Me.bCW1Exit)
        Me.Start.Controls.Add(Me.bCW1Next)
        Me.Start.Controls.Add(Me.fmCW1Button2)
        Me.Start.Controls.Add(Me.fmCW1Button3)
        Me.Start.Controls.Add(Me.fmCW1Button6)
        Me.Start.Controls.Add(Me.fmCW1Button4)
        Me.Start.Controls.Add(Me.fmCWwasTun)
        Me.Start.Controls.Add(Me.fmCW1Button1)
        Me.Start.Location = New System.Drawing.Point(4, 25)
        Me.Start.Name = "Start"
        Me.Start.Size = New System.Drawing.Size(560, 451)
        Me.Start.TabIndex = 0
        Me.Start.Text = "1"
        '
        'fmCW1Button10
        '
        Me.fmCW1Button10.Location = New System.Drawing.Point(200, 304)
        Me.fmCW1Button10.Name = "fmCW1Button10"
        Me.fmCW1Button10.Size = New System.Drawing.Size(352, 32)
        Me.fmCW1Button10.TabIndex = 9
        Me.fmCW1Button10.Text = "Schalter (GMR)  Kalibrieren"
        '
        'fmCW1Button9
        '
        Me.fmCW1Button9.Location = New System.Drawing.Point(200, 336)
        Me.fmCW1Button9.Name = "fmCW1Button9"
        Me.fmCW1Button9.Size = New System.Drawing.Size(352, 32)
        Me.fmCW1Button9.TabIndex = 10
        Me.fmCW1Button9.Text = "ALLE Parameter vom File zum SMARTCON überspielen"
        '
        'fmCW1Button5
        '
        Me.fmCW1Button5.Location = New System.Drawing.Point(200, 208)
        Me.fmCW1Button5.Name = "fmCW1Button5"
        Me.fmCW1Button5.Size = New System.Drawing.Size(352, 32)
        Me.fmCW1Button5.TabIndex = 6
        Me.fmCW1Button5.Text = "Daten vom File zu neuer Logikplatine überspielen"
        '
        'fmCW1Button8
        '
        Me.fmCW1Button8.Location = New System.Drawing.Point(200, 368)
        Me.fmCW1Button8.Name = "fmCW1Button8"
        Me.fmCW1Button8.Size = New System.Drawing.Size(352, 32)
        Me.fmCW1Button8.TabIndex = 11
        Me.fmCW1Button8.Text = "Endlagen einstellen"
        Me.fmCW1Button8.Visible = False
        '
        'fmCW1Button7
        '
        Me.fmCW1Button7.Location = New System.Drawing.Point(200, 272)
        Me.fmCW1Button7.Name = "fmCW1Button7"
        Me.fmCW1Button7.Size = New System.Drawing.Size(352, 32)
        Me.fmCW1Button7.TabIndex = 8
        Me.fmCW1Button7.Text = "Antrieb / Steuerkassette mit SMARTCODES erweitern"
        '
        'fmCWShowOnStart
        '
        Me.fmCWShowOnStart.Location = New System.Drawing.Point(8, 416)
        Me.fmCWShowOnStart.Name = "fmCWShowOnStart"
        Me.fmCWShowOnStart.Size = New System.Drawing.Size(240, 24)
        Me.fmCWShowOnStart.TabIndex = 12
        Me.fmCWShowOnStart.Text = "Wizzard bei Programmstart anzeigen"
        '
        'TP5
        '
        Me.TP5.Controls.Add(Me.lbCW5Text2)
        Me.TP5.Controls.Add(Me.bCW5Exit)
        Me.TP5.Controls.Add(Me.bCW5New)
        Me.TP5.Controls.Add(Me.lbCW5Text1)
        Me.TP5.Controls.Add(Me.fmCCWT5)
        Me.TP5.Location = New System.Drawing.Point(4, 25)
        Me.TP5.Name = "TP5"
        Me.TP5.Size = New System.Drawing.Size(560, 451)
        Me.TP5.TabIndex = 6
        Me.TP5.Text = "5"
        '
        'lbCW5Text2
        '
        Me.lbCW5Text2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW5Text2.Location = New System.Drawing.Point(40, 88)
        Me.lbCW5Text2.Name = "lbCW5Text2"
        Me.lbCW5Text2.Size = New System.Drawing.Size(488, 256)
        Me.lbCW5Text2.TabIndex = 17
        '
        'bCW5Exit
        '
        Me.bCW5Exit.Location = New System.Drawing.Point(352, 416)
        Me.bCW5Exit.Name = "bCW5Exit"
        Me.bCW5Exit.Size = New System.Drawing.Size(112, 23)
        Me.bCW5Exit.TabIndex = 16
        Me.bCW5Exit.Text = "Assistent beenden"
        '
        'bCW5New
        '
        Me.bCW5New.Location = New System.Drawing.Point(464, 416)
        Me.bCW5New.Name = "bCW5New"
        Me.bCW5New.Size = New System.Drawing.Size(88, 23)
        Me.bCW5New.TabIndex = 15
        Me.bCW5New.Text = "Neu"
        '
        'lbCW5Text1
        '
        Me.lbCW5Text1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW5Text1.Location = New System.Drawing.Point(8, 48)
        Me.lbCW5Text1.Name = "lbCW5Text1"
        Me.lbCW5Text1.Size = New System.Drawing.Size(544, 32)
        Me.lbCW5Text1.TabIndex = 14
        Me.lbCW5Text1.Text = "Der Smartcode wurde erfolgreich überspielt"
        Me.lbCW5Text1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fmCCWT5
        '
        Me.fmCCWT5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fmCCWT5.Location = New System.Drawing.Point(8, 8)
        Me.fmCCWT5.Name = "fmCCWT5"
        Me.fmCCWT5.Size = New System.Drawing.Size(544, 40)
        Me.fmCCWT5.TabIndex = 13
        Me.fmCCWT5.Text = "Assistent fertiggestellt"
        Me.fmCCWT5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TP4
        '
        Me.TP4.Controls.Add(Me.lbCW4Text9)
        Me.TP4.Controls.Add(Me.lbCW4Text6)
        Me.TP4.Controls.Add(Me.lbCW4Text5)
        Me.TP4.Controls.Add(Me.lbCW4Text7)
        Me.TP4.Controls.Add(Me.lbCW4Text1)
        Me.TP4.Controls.Add(Me.fmCW4OK6)
        Me.TP4.Controls.Add(Me.PictureBox18)
        Me.TP4.Controls.Add(Me.lbCW4Text4)
        Me.TP4.Controls.Add(Me.lbCW4Text2)
        Me.TP4.Controls.Add(Me.lbCW4Text8)
        Me.TP4.Controls.Add(Me.fmCW4Smartcode)
        Me.TP4.Controls.Add(Me.bCW4Back)
        Me.TP4.Controls.Add(Me.bCW4Save)
        Me.TP4.Controls.Add(Me.lbCW4Text3)
        Me.TP4.Controls.Add(Me.fmCW4OK1)
        Me.TP4.Controls.Add(Me.fmCW4OK2)
        Me.TP4.Controls.Add(Me.PictureBox22)
        Me.TP4.Controls.Add(Me.PictureBox23)
        Me.TP4.Controls.Add(Me.PictureBox24)
        Me.TP4.Controls.Add(Me.fmCW4OK3)
        Me.TP4.Controls.Add(Me.PictureBox26)
        Me.TP4.Controls.Add(Me.fmCW4OK4)
        Me.TP4.Controls.Add(Me.PictureBox28)
        Me.TP4.Controls.Add(Me.fmCW4Error1)
        Me.TP4.Controls.Add(Me.fmCW4OK5)
        Me.TP4.Controls.Add(Me.PictureBox31)
        Me.TP4.Controls.Add(Me.fmCCWT4)
        Me.TP4.Location = New System.Drawing.Point(4, 25)
        Me.TP4.Name = "TP4"
        Me.TP4.Size = New System.Drawing.Size(560, 451)
        Me.TP4.TabIndex = 5
        Me.TP4.Text = "4"
        '
        'lbCW4Text9
        '
        Me.lbCW4Text9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW4Text9.ForeColor = System.Drawing.Color.Red
        Me.lbCW4Text9.Location = New System.Drawing.Point(200, 280)
        Me.lbCW4Text9.Name = "lbCW4Text9"
        Me.lbCW4Text9.Size = New System.Drawing.Size(352, 64)
        Me.lbCW4Text9.TabIndex = 86
        Me.lbCW4Text9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbCW4Text6
        '
        Me.lbCW4Text6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW4Text6.Location = New System.Drawing.Point(240, 200)
        Me.lbCW4Text6.Name = "lbCW4Text6"
        Me.lbCW4Text6.Size = New System.Drawing.Size(312, 24)
        Me.lbCW4Text6.TabIndex = 83
        Me.lbCW4Text6.Text = "Bedien und Steuerschalter in Mittelstellung"
        '
        'lbCW4Text5
        '
        Me.lbCW4Text5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW4Text5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lbCW4Text5.Location = New System.Drawing.Point(296, 152)
        Me.lbCW4Text5.Name = "lbCW4Text5"
        Me.lbCW4Text5.Size = New System.Drawing.Size(256, 48)
        Me.lbCW4Text5.TabIndex = 73
        '
        'lbCW4Text7
        '
        Me.lbCW4Text7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW4Text7.Location = New System.Drawing.Point(240, 224)
        Me.lbCW4Text7.Name = "lbCW4Text7"
        Me.lbCW4Text7.Size = New System.Drawing.Size(312, 24)
        Me.lbCW4Text7.TabIndex = 74
        Me.lbCW4Text7.Text = "Firmwareversion >= 1.250"
        '
        'lbCW4Text1
        '
        Me.lbCW4Text1.Location = New System.Drawing.Point(240, 56)
        Me.lbCW4Text1.Name = "lbCW4Text1"
        Me.lbCW4Text1.Size = New System.Drawing.Size(312, 32)
        Me.lbCW4Text1.TabIndex = 71
        Me.lbCW4Text1.Text = "Bitte verbinden Sie den IRDA Dongle mit dem PC und montieren Sie den Dongle am Bed" & _
        "iendeckel"
        '
        'fmCW4OK6
        '
        Me.fmCW4OK6.Image = CType(resources.GetObject("fmCW4OK6.Image"), System.Drawing.Image)
        Me.fmCW4OK6.Location = New System.Drawing.Point(200, 248)
        Me.fmCW4OK6.Name = "fmCW4OK6"
        Me.fmCW4OK6.Size = New System.Drawing.Size(40, 32)
        Me.fmCW4OK6.TabIndex = 70
        Me.fmCW4OK6.TabStop = False
        Me.fmCW4OK6.Visible = False
        '
        'PictureBox18
        '
        Me.PictureBox18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox18.Image = CType(resources.GetObject("PictureBox18.Image"), System.Drawing.Image)
        Me.PictureBox18.Location = New System.Drawing.Point(8, 128)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(182, 137)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox18.TabIndex = 69
        Me.PictureBox18.TabStop = False
        '
        'lbCW4Text4
        '
        Me.lbCW4Text4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW4Text4.Location = New System.Drawing.Point(240, 136)
        Me.lbCW4Text4.Name = "lbCW4Text4"
        Me.lbCW4Text4.Size = New System.Drawing.Size(312, 24)
        Me.lbCW4Text4.TabIndex = 63
        Me.lbCW4Text4.Text = "Kommunikation prüfen"
        '
        'lbCW4Text2
        '
        Me.lbCW4Text2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW4Text2.Location = New System.Drawing.Point(240, 88)
        Me.lbCW4Text2.Name = "lbCW4Text2"
        Me.lbCW4Text2.Size = New System.Drawing.Size(312, 24)
        Me.lbCW4Text2.TabIndex = 62
        Me.lbCW4Text2.Text = "COM Port öffnen"
        '
        'lbCW4Text8
        '
        Me.lbCW4Text8.Location = New System.Drawing.Point(240, 256)
        Me.lbCW4Text8.Name = "lbCW4Text8"
        Me.lbCW4Text8.Size = New System.Drawing.Size(80, 23)
        Me.lbCW4Text8.TabIndex = 60
        Me.lbCW4Text8.Text = "Smartcode:"
        Me.lbCW4Text8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmCW4Smartcode
        '
        Me.fmCW4Smartcode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.fmCW4Smartcode.Enabled = False
        Me.fmCW4Smartcode.Location = New System.Drawing.Point(328, 256)
        Me.fmCW4Smartcode.MaxLength = 12
        Me.fmCW4Smartcode.Name = "fmCW4Smartcode"
        Me.fmCW4Smartcode.Size = New System.Drawing.Size(224, 20)
        Me.fmCW4Smartcode.TabIndex = 59
        '
        'bCW4Back
        '
        Me.bCW4Back.Location = New System.Drawing.Point(376, 416)
        Me.bCW4Back.Name = "bCW4Back"
        Me.bCW4Back.Size = New System.Drawing.Size(88, 23)
        Me.bCW4Back.TabIndex = 58
        Me.bCW4Back.Text = "Zurück"
        '
        'bCW4Save
        '
        Me.bCW4Save.Enabled = False
        Me.bCW4Save.Location = New System.Drawing.Point(456, 416)
        Me.bCW4Save.Name = "bCW4Save"
        Me.bCW4Save.Size = New System.Drawing.Size(96, 23)
        Me.bCW4Save.TabIndex = 57
        Me.bCW4Save.Text = "Überspielen"
        '
        'lbCW4Text3
        '
        Me.lbCW4Text3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW4Text3.Location = New System.Drawing.Point(240, 112)
        Me.lbCW4Text3.Name = "lbCW4Text3"
        Me.lbCW4Text3.Size = New System.Drawing.Size(312, 24)
        Me.lbCW4Text3.TabIndex = 56
        Me.lbCW4Text3.Text = "IRDA Dongle prüfen"
        '
        'fmCW4OK1
        '
        Me.fmCW4OK1.Image = CType(resources.GetObject("fmCW4OK1.Image"), System.Drawing.Image)
        Me.fmCW4OK1.Location = New System.Drawing.Point(200, 72)
        Me.fmCW4OK1.Name = "fmCW4OK1"
        Me.fmCW4OK1.Size = New System.Drawing.Size(40, 32)
        Me.fmCW4OK1.TabIndex = 64
        Me.fmCW4OK1.TabStop = False
        Me.fmCW4OK1.Visible = False
        '
        'fmCW4OK2
        '
        Me.fmCW4OK2.Image = CType(resources.GetObject("fmCW4OK2.Image"), System.Drawing.Image)
        Me.fmCW4OK2.Location = New System.Drawing.Point(200, 96)
        Me.fmCW4OK2.Name = "fmCW4OK2"
        Me.fmCW4OK2.Size = New System.Drawing.Size(40, 32)
        Me.fmCW4OK2.TabIndex = 65
        Me.fmCW4OK2.TabStop = False
        Me.fmCW4OK2.Visible = False
        '
        'PictureBox22
        '
        Me.PictureBox22.Image = CType(resources.GetObject("PictureBox22.Image"), System.Drawing.Image)
        Me.PictureBox22.Location = New System.Drawing.Point(200, 248)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox22.TabIndex = 78
        Me.PictureBox22.TabStop = False
        '
        'PictureBox23
        '
        Me.PictureBox23.Image = CType(resources.GetObject("PictureBox23.Image"), System.Drawing.Image)
        Me.PictureBox23.Location = New System.Drawing.Point(200, 72)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox23.TabIndex = 79
        Me.PictureBox23.TabStop = False
        '
        'PictureBox24
        '
        Me.PictureBox24.Image = CType(resources.GetObject("PictureBox24.Image"), System.Drawing.Image)
        Me.PictureBox24.Location = New System.Drawing.Point(200, 96)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox24.TabIndex = 80
        Me.PictureBox24.TabStop = False
        '
        'fmCW4OK3
        '
        Me.fmCW4OK3.Image = CType(resources.GetObject("fmCW4OK3.Image"), System.Drawing.Image)
        Me.fmCW4OK3.Location = New System.Drawing.Point(200, 120)
        Me.fmCW4OK3.Name = "fmCW4OK3"
        Me.fmCW4OK3.Size = New System.Drawing.Size(40, 32)
        Me.fmCW4OK3.TabIndex = 84
        Me.fmCW4OK3.TabStop = False
        Me.fmCW4OK3.Visible = False
        '
        'PictureBox26
        '
        Me.PictureBox26.Image = CType(resources.GetObject("PictureBox26.Image"), System.Drawing.Image)
        Me.PictureBox26.Location = New System.Drawing.Point(200, 120)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox26.TabIndex = 85
        Me.PictureBox26.TabStop = False
        '
        'fmCW4OK4
        '
        Me.fmCW4OK4.Image = CType(resources.GetObject("fmCW4OK4.Image"), System.Drawing.Image)
        Me.fmCW4OK4.Location = New System.Drawing.Point(200, 184)
        Me.fmCW4OK4.Name = "fmCW4OK4"
        Me.fmCW4OK4.Size = New System.Drawing.Size(40, 32)
        Me.fmCW4OK4.TabIndex = 66
        Me.fmCW4OK4.TabStop = False
        Me.fmCW4OK4.Visible = False
        '
        'PictureBox28
        '
        Me.PictureBox28.Image = CType(resources.GetObject("PictureBox28.Image"), System.Drawing.Image)
        Me.PictureBox28.Location = New System.Drawing.Point(200, 184)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox28.TabIndex = 81
        Me.PictureBox28.TabStop = False
        '
        'fmCW4Error1
        '
        Me.fmCW4Error1.Image = CType(resources.GetObject("fmCW4Error1.Image"), System.Drawing.Image)
        Me.fmCW4Error1.Location = New System.Drawing.Point(200, 216)
        Me.fmCW4Error1.Name = "fmCW4Error1"
        Me.fmCW4Error1.Size = New System.Drawing.Size(26, 26)
        Me.fmCW4Error1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.fmCW4Error1.TabIndex = 76
        Me.fmCW4Error1.TabStop = False
        Me.fmCW4Error1.Visible = False
        '
        'fmCW4OK5
        '
        Me.fmCW4OK5.Image = CType(resources.GetObject("fmCW4OK5.Image"), System.Drawing.Image)
        Me.fmCW4OK5.Location = New System.Drawing.Point(200, 208)
        Me.fmCW4OK5.Name = "fmCW4OK5"
        Me.fmCW4OK5.Size = New System.Drawing.Size(40, 32)
        Me.fmCW4OK5.TabIndex = 75
        Me.fmCW4OK5.TabStop = False
        Me.fmCW4OK5.Visible = False
        '
        'PictureBox31
        '
        Me.PictureBox31.Image = CType(resources.GetObject("PictureBox31.Image"), System.Drawing.Image)
        Me.PictureBox31.Location = New System.Drawing.Point(200, 208)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox31.TabIndex = 82
        Me.PictureBox31.TabStop = False
        '
        'fmCCWT4
        '
        Me.fmCCWT4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fmCCWT4.Location = New System.Drawing.Point(8, 8)
        Me.fmCCWT4.Name = "fmCCWT4"
        Me.fmCCWT4.Size = New System.Drawing.Size(544, 40)
        Me.fmCCWT4.TabIndex = 25
        Me.fmCCWT4.Text = "Antrieb / Steuerkassette mit SMARTCODES erweitern"
        Me.fmCCWT4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TP21
        '
        Me.TP21.Controls.Add(Me.lbCW21Text6)
        Me.TP21.Controls.Add(Me.lbCW21Text7)
        Me.TP21.Controls.Add(Me.lbCW21Text5)
        Me.TP21.Controls.Add(Me.lbCW21Text2)
        Me.TP21.Controls.Add(Me.PictureBox2)
        Me.TP21.Controls.Add(Me.bCW21Abort)
        Me.TP21.Controls.Add(Me.fmCW21Progress)
        Me.TP21.Controls.Add(Me.lbCW21Text3)
        Me.TP21.Controls.Add(Me.lbCW21FileOpen)
        Me.TP21.Controls.Add(Me.lbCW21File)
        Me.TP21.Controls.Add(Me.fmCW21File)
        Me.TP21.Controls.Add(Me.bCW21Back)
        Me.TP21.Controls.Add(Me.bCW21Save)
        Me.TP21.Controls.Add(Me.lbCW21Text4)
        Me.TP21.Controls.Add(Me.fmCCWT21)
        Me.TP21.Controls.Add(Me.fmCW21OK1)
        Me.TP21.Controls.Add(Me.fmCW21OK2)
        Me.TP21.Controls.Add(Me.PictureBox10)
        Me.TP21.Controls.Add(Me.PictureBox11)
        Me.TP21.Controls.Add(Me.fmCW21OK3)
        Me.TP21.Controls.Add(Me.PictureBox17)
        Me.TP21.Controls.Add(Me.fmCW21OK4)
        Me.TP21.Controls.Add(Me.PictureBox12)
        Me.TP21.Controls.Add(Me.fmCW21OK5)
        Me.TP21.Controls.Add(Me.PictureBox13)
        Me.TP21.Location = New System.Drawing.Point(4, 25)
        Me.TP21.Name = "TP21"
        Me.TP21.Size = New System.Drawing.Size(560, 451)
        Me.TP21.TabIndex = 1
        Me.TP21.Text = "2.1"
        '
        'lbCW21Text6
        '
        Me.lbCW21Text6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW21Text6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lbCW21Text6.Location = New System.Drawing.Point(288, 152)
        Me.lbCW21Text6.Name = "lbCW21Text6"
        Me.lbCW21Text6.Size = New System.Drawing.Size(264, 48)
        Me.lbCW21Text6.TabIndex = 20
        '
        'lbCW21Text7
        '
        Me.lbCW21Text7.Location = New System.Drawing.Point(232, 200)
        Me.lbCW21Text7.Name = "lbCW21Text7"
        Me.lbCW21Text7.Size = New System.Drawing.Size(320, 24)
        Me.lbCW21Text7.TabIndex = 16
        Me.lbCW21Text7.Text = "Bedien und Steuerschalter in Mittelstellung"
        '
        'lbCW21Text5
        '
        Me.lbCW21Text5.Location = New System.Drawing.Point(232, 136)
        Me.lbCW21Text5.Name = "lbCW21Text5"
        Me.lbCW21Text5.Size = New System.Drawing.Size(320, 24)
        Me.lbCW21Text5.TabIndex = 30
        Me.lbCW21Text5.Text = "Kommunikation prüfen"
        '
        'lbCW21Text2
        '
        Me.lbCW21Text2.Location = New System.Drawing.Point(232, 56)
        Me.lbCW21Text2.Name = "lbCW21Text2"
        Me.lbCW21Text2.Size = New System.Drawing.Size(320, 32)
        Me.lbCW21Text2.TabIndex = 24
        Me.lbCW21Text2.Text = "Bitte verbinden Sie den IRDA Dongle mit dem PC und montieren Sie den Dongle am Bed" & _
        "iendeckel"
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(8, 128)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(182, 137)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 23
        Me.PictureBox2.TabStop = False
        '
        'bCW21Abort
        '
        Me.bCW21Abort.Enabled = False
        Me.bCW21Abort.Location = New System.Drawing.Point(464, 328)
        Me.bCW21Abort.Name = "bCW21Abort"
        Me.bCW21Abort.Size = New System.Drawing.Size(88, 23)
        Me.bCW21Abort.TabIndex = 22
        Me.bCW21Abort.Text = "Abbruch"
        Me.bCW21Abort.Visible = False
        '
        'fmCW21Progress
        '
        Me.fmCW21Progress.Location = New System.Drawing.Point(8, 328)
        Me.fmCW21Progress.Maximum = 300
        Me.fmCW21Progress.Name = "fmCW21Progress"
        Me.fmCW21Progress.Size = New System.Drawing.Size(448, 23)
        Me.fmCW21Progress.Step = 1
        Me.fmCW21Progress.TabIndex = 21
        Me.fmCW21Progress.Visible = False
        '
        'lbCW21Text3
        '
        Me.lbCW21Text3.Location = New System.Drawing.Point(232, 88)
        Me.lbCW21Text3.Name = "lbCW21Text3"
        Me.lbCW21Text3.Size = New System.Drawing.Size(320, 24)
        Me.lbCW21Text3.TabIndex = 15
        Me.lbCW21Text3.Text = "COM Port öffnen"
        '
        'lbCW21FileOpen
        '
        Me.lbCW21FileOpen.Enabled = False
        Me.lbCW21FileOpen.Image = CType(resources.GetObject("lbCW21FileOpen.Image"), System.Drawing.Image)
        Me.lbCW21FileOpen.Location = New System.Drawing.Point(528, 224)
        Me.lbCW21FileOpen.Name = "lbCW21FileOpen"
        Me.lbCW21FileOpen.Size = New System.Drawing.Size(24, 24)
        Me.lbCW21FileOpen.TabIndex = 14
        Me.lbCW21FileOpen.TabStop = False
        '
        'lbCW21File
        '
        Me.lbCW21File.Location = New System.Drawing.Point(232, 224)
        Me.lbCW21File.Name = "lbCW21File"
        Me.lbCW21File.Size = New System.Drawing.Size(48, 23)
        Me.lbCW21File.TabIndex = 13
        Me.lbCW21File.Text = "Datei:"
        Me.lbCW21File.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmCW21File
        '
        Me.fmCW21File.Enabled = False
        Me.fmCW21File.Location = New System.Drawing.Point(288, 224)
        Me.fmCW21File.Name = "fmCW21File"
        Me.fmCW21File.Size = New System.Drawing.Size(232, 20)
        Me.fmCW21File.TabIndex = 12
        '
        'bCW21Back
        '
        Me.bCW21Back.Location = New System.Drawing.Point(376, 416)
        Me.bCW21Back.Name = "bCW21Back"
        Me.bCW21Back.Size = New System.Drawing.Size(88, 23)
        Me.bCW21Back.TabIndex = 11
        Me.bCW21Back.Text = "Zurück"
        '
        'bCW21Save
        '
        Me.bCW21Save.Enabled = False
        Me.bCW21Save.Location = New System.Drawing.Point(464, 416)
        Me.bCW21Save.Name = "bCW21Save"
        Me.bCW21Save.Size = New System.Drawing.Size(88, 23)
        Me.bCW21Save.TabIndex = 10
        Me.bCW21Save.Text = "Speichern"
        '
        'lbCW21Text4
        '
        Me.lbCW21Text4.Location = New System.Drawing.Point(232, 112)
        Me.lbCW21Text4.Name = "lbCW21Text4"
        Me.lbCW21Text4.Size = New System.Drawing.Size(320, 24)
        Me.lbCW21Text4.TabIndex = 5
        Me.lbCW21Text4.Text = "IRDA Dongle prüfen"
        '
        'fmCCWT21
        '
        Me.fmCCWT21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fmCCWT21.Location = New System.Drawing.Point(8, 8)
        Me.fmCCWT21.Name = "fmCCWT21"
        Me.fmCCWT21.Size = New System.Drawing.Size(544, 40)
        Me.fmCCWT21.TabIndex = 0
        Me.fmCCWT21.Text = "Daten vom Antrieb / Steuerkassette auf File sichern"
        Me.fmCCWT21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fmCW21OK1
        '
        Me.fmCW21OK1.Image = CType(resources.GetObject("fmCW21OK1.Image"), System.Drawing.Image)
        Me.fmCW21OK1.Location = New System.Drawing.Point(200, 72)
        Me.fmCW21OK1.Name = "fmCW21OK1"
        Me.fmCW21OK1.Size = New System.Drawing.Size(40, 32)
        Me.fmCW21OK1.TabIndex = 17
        Me.fmCW21OK1.TabStop = False
        Me.fmCW21OK1.Visible = False
        '
        'fmCW21OK2
        '
        Me.fmCW21OK2.Image = CType(resources.GetObject("fmCW21OK2.Image"), System.Drawing.Image)
        Me.fmCW21OK2.Location = New System.Drawing.Point(200, 96)
        Me.fmCW21OK2.Name = "fmCW21OK2"
        Me.fmCW21OK2.Size = New System.Drawing.Size(40, 32)
        Me.fmCW21OK2.TabIndex = 18
        Me.fmCW21OK2.TabStop = False
        Me.fmCW21OK2.Visible = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(200, 72)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(40, 32)
        Me.PictureBox10.TabIndex = 25
        Me.PictureBox10.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(200, 96)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(40, 32)
        Me.PictureBox11.TabIndex = 26
        Me.PictureBox11.TabStop = False
        '
        'fmCW21OK3
        '
        Me.fmCW21OK3.Image = CType(resources.GetObject("fmCW21OK3.Image"), System.Drawing.Image)
        Me.fmCW21OK3.Location = New System.Drawing.Point(200, 120)
        Me.fmCW21OK3.Name = "fmCW21OK3"
        Me.fmCW21OK3.Size = New System.Drawing.Size(40, 32)
        Me.fmCW21OK3.TabIndex = 31
        Me.fmCW21OK3.TabStop = False
        Me.fmCW21OK3.Visible = False
        '
        'PictureBox17
        '
        Me.PictureBox17.Image = CType(resources.GetObject("PictureBox17.Image"), System.Drawing.Image)
        Me.PictureBox17.Location = New System.Drawing.Point(200, 120)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(40, 32)
        Me.PictureBox17.TabIndex = 32
        Me.PictureBox17.TabStop = False
        '
        'fmCW21OK4
        '
        Me.fmCW21OK4.Image = CType(resources.GetObject("fmCW21OK4.Image"), System.Drawing.Image)
        Me.fmCW21OK4.Location = New System.Drawing.Point(200, 184)
        Me.fmCW21OK4.Name = "fmCW21OK4"
        Me.fmCW21OK4.Size = New System.Drawing.Size(40, 32)
        Me.fmCW21OK4.TabIndex = 19
        Me.fmCW21OK4.TabStop = False
        Me.fmCW21OK4.Visible = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(200, 184)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(40, 32)
        Me.PictureBox12.TabIndex = 27
        Me.PictureBox12.TabStop = False
        '
        'fmCW21OK5
        '
        Me.fmCW21OK5.Image = CType(resources.GetObject("fmCW21OK5.Image"), System.Drawing.Image)
        Me.fmCW21OK5.Location = New System.Drawing.Point(200, 208)
        Me.fmCW21OK5.Name = "fmCW21OK5"
        Me.fmCW21OK5.Size = New System.Drawing.Size(40, 32)
        Me.fmCW21OK5.TabIndex = 29
        Me.fmCW21OK5.TabStop = False
        Me.fmCW21OK5.Visible = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(200, 208)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(40, 32)
        Me.PictureBox13.TabIndex = 28
        Me.PictureBox13.TabStop = False
        '
        'TP22
        '
        Me.TP22.Controls.Add(Me.lbCW22Text8)
        Me.TP22.Controls.Add(Me.lbCW22Text7)
        Me.TP22.Controls.Add(Me.fmCW22CB1)
        Me.TP22.Controls.Add(Me.lbCW22Text9)
        Me.TP22.Controls.Add(Me.lbCW22Text2)
        Me.TP22.Controls.Add(Me.lbCW22Text3)
        Me.TP22.Controls.Add(Me.fmCW22OK1)
        Me.TP22.Controls.Add(Me.PictureBox4)
        Me.TP22.Controls.Add(Me.bCW22Abort)
        Me.TP22.Controls.Add(Me.fmCW22Progress)
        Me.TP22.Controls.Add(Me.lbCW22Text6)
        Me.TP22.Controls.Add(Me.lbCW22Text4)
        Me.TP22.Controls.Add(Me.lbCW22FileOpen)
        Me.TP22.Controls.Add(Me.lbCW22File)
        Me.TP22.Controls.Add(Me.fmCW22File)
        Me.TP22.Controls.Add(Me.bCW22Back)
        Me.TP22.Controls.Add(Me.bCW22Save)
        Me.TP22.Controls.Add(Me.lbCW22Text5)
        Me.TP22.Controls.Add(Me.fmCCWT22)
        Me.TP22.Controls.Add(Me.fmCW22OK2)
        Me.TP22.Controls.Add(Me.fmCW22OK3)
        Me.TP22.Controls.Add(Me.PictureBox5)
        Me.TP22.Controls.Add(Me.PictureBox6)
        Me.TP22.Controls.Add(Me.PictureBox7)
        Me.TP22.Controls.Add(Me.fmCW22OK4)
        Me.TP22.Controls.Add(Me.PictureBox16)
        Me.TP22.Controls.Add(Me.fmCW22OK5)
        Me.TP22.Controls.Add(Me.PictureBox8)
        Me.TP22.Controls.Add(Me.fmCW22Error1)
        Me.TP22.Controls.Add(Me.fmCW22OK6)
        Me.TP22.Controls.Add(Me.PictureBox9)
        Me.TP22.Location = New System.Drawing.Point(4, 25)
        Me.TP22.Name = "TP22"
        Me.TP22.Size = New System.Drawing.Size(560, 451)
        Me.TP22.TabIndex = 2
        Me.TP22.Text = "2.2"
        '
        'lbCW22Text8
        '
        Me.lbCW22Text8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW22Text8.Location = New System.Drawing.Point(240, 286)
        Me.lbCW22Text8.Name = "lbCW22Text8"
        Me.lbCW22Text8.Size = New System.Drawing.Size(312, 24)
        Me.lbCW22Text8.TabIndex = 53
        Me.lbCW22Text8.Text = "Bedien und Steuerschalter in Mittelstellung"
        '
        'lbCW22Text7
        '
        Me.lbCW22Text7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW22Text7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lbCW22Text7.Location = New System.Drawing.Point(296, 224)
        Me.lbCW22Text7.Name = "lbCW22Text7"
        Me.lbCW22Text7.Size = New System.Drawing.Size(256, 64)
        Me.lbCW22Text7.TabIndex = 43
        '
        'fmCW22CB1
        '
        Me.fmCW22CB1.Checked = True
        Me.fmCW22CB1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.fmCW22CB1.Location = New System.Drawing.Point(8, 294)
        Me.fmCW22CB1.Name = "fmCW22CB1"
        Me.fmCW22CB1.Size = New System.Drawing.Size(184, 32)
        Me.fmCW22CB1.TabIndex = 47
        Me.fmCW22CB1.Text = "Endlagen übernehmen"
        '
        'lbCW22Text9
        '
        Me.lbCW22Text9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW22Text9.Location = New System.Drawing.Point(240, 310)
        Me.lbCW22Text9.Name = "lbCW22Text9"
        Me.lbCW22Text9.Size = New System.Drawing.Size(312, 24)
        Me.lbCW22Text9.TabIndex = 44
        Me.lbCW22Text9.Text = "Fabrikationsnummern prüfen"
        '
        'lbCW22Text2
        '
        Me.lbCW22Text2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW22Text2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lbCW22Text2.Location = New System.Drawing.Point(296, 80)
        Me.lbCW22Text2.Name = "lbCW22Text2"
        Me.lbCW22Text2.Size = New System.Drawing.Size(256, 48)
        Me.lbCW22Text2.TabIndex = 42
        '
        'lbCW22Text3
        '
        Me.lbCW22Text3.Location = New System.Drawing.Point(240, 128)
        Me.lbCW22Text3.Name = "lbCW22Text3"
        Me.lbCW22Text3.Size = New System.Drawing.Size(312, 32)
        Me.lbCW22Text3.TabIndex = 41
        Me.lbCW22Text3.Text = "Bitte verbinden Sie den IRDA Dongle mit dem PC und montieren Sie den Dongle am Bed" & _
        "iendeckel"
        '
        'fmCW22OK1
        '
        Me.fmCW22OK1.Image = CType(resources.GetObject("fmCW22OK1.Image"), System.Drawing.Image)
        Me.fmCW22OK1.Location = New System.Drawing.Point(200, 48)
        Me.fmCW22OK1.Name = "fmCW22OK1"
        Me.fmCW22OK1.Size = New System.Drawing.Size(40, 32)
        Me.fmCW22OK1.TabIndex = 40
        Me.fmCW22OK1.TabStop = False
        Me.fmCW22OK1.Visible = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(8, 128)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(182, 137)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 39
        Me.PictureBox4.TabStop = False
        '
        'bCW22Abort
        '
        Me.bCW22Abort.Enabled = False
        Me.bCW22Abort.Location = New System.Drawing.Point(464, 342)
        Me.bCW22Abort.Name = "bCW22Abort"
        Me.bCW22Abort.Size = New System.Drawing.Size(88, 23)
        Me.bCW22Abort.TabIndex = 38
        Me.bCW22Abort.Text = "Abbruch"
        Me.bCW22Abort.Visible = False
        '
        'fmCW22Progress
        '
        Me.fmCW22Progress.Location = New System.Drawing.Point(8, 342)
        Me.fmCW22Progress.Maximum = 300
        Me.fmCW22Progress.Name = "fmCW22Progress"
        Me.fmCW22Progress.Size = New System.Drawing.Size(448, 23)
        Me.fmCW22Progress.Step = 1
        Me.fmCW22Progress.TabIndex = 37
        Me.fmCW22Progress.Visible = False
        '
        'lbCW22Text6
        '
        Me.lbCW22Text6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW22Text6.Location = New System.Drawing.Point(240, 208)
        Me.lbCW22Text6.Name = "lbCW22Text6"
        Me.lbCW22Text6.Size = New System.Drawing.Size(312, 24)
        Me.lbCW22Text6.TabIndex = 33
        Me.lbCW22Text6.Text = "Kommunikation prüfen"
        '
        'lbCW22Text4
        '
        Me.lbCW22Text4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW22Text4.Location = New System.Drawing.Point(240, 160)
        Me.lbCW22Text4.Name = "lbCW22Text4"
        Me.lbCW22Text4.Size = New System.Drawing.Size(312, 24)
        Me.lbCW22Text4.TabIndex = 32
        Me.lbCW22Text4.Text = "COM Port öffnen"
        '
        'lbCW22FileOpen
        '
        Me.lbCW22FileOpen.Image = CType(resources.GetObject("lbCW22FileOpen.Image"), System.Drawing.Image)
        Me.lbCW22FileOpen.Location = New System.Drawing.Point(528, 56)
        Me.lbCW22FileOpen.Name = "lbCW22FileOpen"
        Me.lbCW22FileOpen.Size = New System.Drawing.Size(24, 24)
        Me.lbCW22FileOpen.TabIndex = 31
        Me.lbCW22FileOpen.TabStop = False
        '
        'lbCW22File
        '
        Me.lbCW22File.Location = New System.Drawing.Point(240, 56)
        Me.lbCW22File.Name = "lbCW22File"
        Me.lbCW22File.Size = New System.Drawing.Size(40, 23)
        Me.lbCW22File.TabIndex = 30
        Me.lbCW22File.Text = "Datei:"
        Me.lbCW22File.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmCW22File
        '
        Me.fmCW22File.Location = New System.Drawing.Point(296, 56)
        Me.fmCW22File.Name = "fmCW22File"
        Me.fmCW22File.Size = New System.Drawing.Size(224, 20)
        Me.fmCW22File.TabIndex = 29
        '
        'bCW22Back
        '
        Me.bCW22Back.Location = New System.Drawing.Point(376, 416)
        Me.bCW22Back.Name = "bCW22Back"
        Me.bCW22Back.Size = New System.Drawing.Size(88, 23)
        Me.bCW22Back.TabIndex = 28
        Me.bCW22Back.Text = "Zurück"
        '
        'bCW22Save
        '
        Me.bCW22Save.Enabled = False
        Me.bCW22Save.Location = New System.Drawing.Point(456, 416)
        Me.bCW22Save.Name = "bCW22Save"
        Me.bCW22Save.Size = New System.Drawing.Size(96, 23)
        Me.bCW22Save.TabIndex = 27
        Me.bCW22Save.Text = "Überspielen"
        '
        'lbCW22Text5
        '
        Me.lbCW22Text5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW22Text5.Location = New System.Drawing.Point(240, 184)
        Me.lbCW22Text5.Name = "lbCW22Text5"
        Me.lbCW22Text5.Size = New System.Drawing.Size(312, 24)
        Me.lbCW22Text5.TabIndex = 26
        Me.lbCW22Text5.Text = "IRDA Dongle prüfen"
        '
        'fmCCWT22
        '
        Me.fmCCWT22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fmCCWT22.Location = New System.Drawing.Point(8, 8)
        Me.fmCCWT22.Name = "fmCCWT22"
        Me.fmCCWT22.Size = New System.Drawing.Size(544, 40)
        Me.fmCCWT22.TabIndex = 24
        Me.fmCCWT22.Text = "Daten vom File zum ursprünglichen Antrieb / Steuerkassette überspielen"
        Me.fmCCWT22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fmCW22OK2
        '
        Me.fmCW22OK2.Image = CType(resources.GetObject("fmCW22OK2.Image"), System.Drawing.Image)
        Me.fmCW22OK2.Location = New System.Drawing.Point(200, 144)
        Me.fmCW22OK2.Name = "fmCW22OK2"
        Me.fmCW22OK2.Size = New System.Drawing.Size(40, 32)
        Me.fmCW22OK2.TabIndex = 34
        Me.fmCW22OK2.TabStop = False
        Me.fmCW22OK2.Visible = False
        '
        'fmCW22OK3
        '
        Me.fmCW22OK3.Image = CType(resources.GetObject("fmCW22OK3.Image"), System.Drawing.Image)
        Me.fmCW22OK3.Location = New System.Drawing.Point(200, 168)
        Me.fmCW22OK3.Name = "fmCW22OK3"
        Me.fmCW22OK3.Size = New System.Drawing.Size(40, 32)
        Me.fmCW22OK3.TabIndex = 35
        Me.fmCW22OK3.TabStop = False
        Me.fmCW22OK3.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(200, 48)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox5.TabIndex = 48
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(200, 144)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox6.TabIndex = 49
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(200, 168)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox7.TabIndex = 50
        Me.PictureBox7.TabStop = False
        '
        'fmCW22OK4
        '
        Me.fmCW22OK4.Image = CType(resources.GetObject("fmCW22OK4.Image"), System.Drawing.Image)
        Me.fmCW22OK4.Location = New System.Drawing.Point(200, 192)
        Me.fmCW22OK4.Name = "fmCW22OK4"
        Me.fmCW22OK4.Size = New System.Drawing.Size(40, 32)
        Me.fmCW22OK4.TabIndex = 54
        Me.fmCW22OK4.TabStop = False
        Me.fmCW22OK4.Visible = False
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(200, 192)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox16.TabIndex = 55
        Me.PictureBox16.TabStop = False
        '
        'fmCW22OK5
        '
        Me.fmCW22OK5.Image = CType(resources.GetObject("fmCW22OK5.Image"), System.Drawing.Image)
        Me.fmCW22OK5.Location = New System.Drawing.Point(200, 270)
        Me.fmCW22OK5.Name = "fmCW22OK5"
        Me.fmCW22OK5.Size = New System.Drawing.Size(40, 32)
        Me.fmCW22OK5.TabIndex = 36
        Me.fmCW22OK5.TabStop = False
        Me.fmCW22OK5.Visible = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(200, 270)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox8.TabIndex = 51
        Me.PictureBox8.TabStop = False
        '
        'fmCW22Error1
        '
        Me.fmCW22Error1.Image = CType(resources.GetObject("fmCW22Error1.Image"), System.Drawing.Image)
        Me.fmCW22Error1.Location = New System.Drawing.Point(200, 302)
        Me.fmCW22Error1.Name = "fmCW22Error1"
        Me.fmCW22Error1.Size = New System.Drawing.Size(26, 26)
        Me.fmCW22Error1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.fmCW22Error1.TabIndex = 46
        Me.fmCW22Error1.TabStop = False
        Me.fmCW22Error1.Visible = False
        '
        'fmCW22OK6
        '
        Me.fmCW22OK6.Image = CType(resources.GetObject("fmCW22OK6.Image"), System.Drawing.Image)
        Me.fmCW22OK6.Location = New System.Drawing.Point(200, 294)
        Me.fmCW22OK6.Name = "fmCW22OK6"
        Me.fmCW22OK6.Size = New System.Drawing.Size(40, 32)
        Me.fmCW22OK6.TabIndex = 45
        Me.fmCW22OK6.TabStop = False
        Me.fmCW22OK6.Visible = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(200, 294)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox9.TabIndex = 52
        Me.PictureBox9.TabStop = False
        '
        'TP31
        '
        Me.TP31.Controls.Add(Me.PictureBox3)
        Me.TP31.Controls.Add(Me.bCW31Exit)
        Me.TP31.Controls.Add(Me.bCW31New)
        Me.TP31.Controls.Add(Me.lbCW31Text1)
        Me.TP31.Controls.Add(Me.fmCCWT31)
        Me.TP31.Location = New System.Drawing.Point(4, 25)
        Me.TP31.Name = "TP31"
        Me.TP31.Size = New System.Drawing.Size(560, 451)
        Me.TP31.TabIndex = 3
        Me.TP31.Text = "3.1"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(184, 96)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(184, 192)
        Me.PictureBox3.TabIndex = 18
        Me.PictureBox3.TabStop = False
        '
        'bCW31Exit
        '
        Me.bCW31Exit.Location = New System.Drawing.Point(352, 416)
        Me.bCW31Exit.Name = "bCW31Exit"
        Me.bCW31Exit.Size = New System.Drawing.Size(112, 23)
        Me.bCW31Exit.TabIndex = 11
        Me.bCW31Exit.Text = "Assistent beenden"
        '
        'bCW31New
        '
        Me.bCW31New.Location = New System.Drawing.Point(464, 416)
        Me.bCW31New.Name = "bCW31New"
        Me.bCW31New.Size = New System.Drawing.Size(88, 23)
        Me.bCW31New.TabIndex = 10
        Me.bCW31New.Text = "Neu"
        '
        'lbCW31Text1
        '
        Me.lbCW31Text1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW31Text1.Location = New System.Drawing.Point(8, 48)
        Me.lbCW31Text1.Name = "lbCW31Text1"
        Me.lbCW31Text1.Size = New System.Drawing.Size(544, 32)
        Me.lbCW31Text1.TabIndex = 5
        Me.lbCW31Text1.Text = "Die Parameter wurden erfolgreich überspielt"
        Me.lbCW31Text1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fmCCWT31
        '
        Me.fmCCWT31.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fmCCWT31.Location = New System.Drawing.Point(8, 8)
        Me.fmCCWT31.Name = "fmCCWT31"
        Me.fmCCWT31.Size = New System.Drawing.Size(544, 40)
        Me.fmCCWT31.TabIndex = 1
        Me.fmCCWT31.Text = "Assistent fertiggestellt"
        Me.fmCCWT31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TP32
        '
        Me.TP32.Controls.Add(Me.lbCW32Text2)
        Me.TP32.Controls.Add(Me.lbCW32Smiley)
        Me.TP32.Controls.Add(Me.bCW32Exit)
        Me.TP32.Controls.Add(Me.bCW32New)
        Me.TP32.Controls.Add(Me.lbCW32Text1)
        Me.TP32.Controls.Add(Me.fmCCWT32)
        Me.TP32.Controls.Add(Me.fmCW32Error)
        Me.TP32.Location = New System.Drawing.Point(4, 25)
        Me.TP32.Name = "TP32"
        Me.TP32.Size = New System.Drawing.Size(560, 451)
        Me.TP32.TabIndex = 4
        Me.TP32.Text = "3.2"
        '
        'lbCW32Text2
        '
        Me.lbCW32Text2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW32Text2.Location = New System.Drawing.Point(8, 296)
        Me.lbCW32Text2.Name = "lbCW32Text2"
        Me.lbCW32Text2.Size = New System.Drawing.Size(544, 32)
        Me.lbCW32Text2.TabIndex = 18
        Me.lbCW32Text2.Text = "Bitte überprüfen Sie vor Inbetriebnahme die Einstellung der Endlagen !"
        Me.lbCW32Text2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCW32Smiley
        '
        Me.lbCW32Smiley.Image = CType(resources.GetObject("lbCW32Smiley.Image"), System.Drawing.Image)
        Me.lbCW32Smiley.Location = New System.Drawing.Point(184, 96)
        Me.lbCW32Smiley.Name = "lbCW32Smiley"
        Me.lbCW32Smiley.Size = New System.Drawing.Size(184, 192)
        Me.lbCW32Smiley.TabIndex = 17
        Me.lbCW32Smiley.TabStop = False
        '
        'bCW32Exit
        '
        Me.bCW32Exit.Location = New System.Drawing.Point(352, 416)
        Me.bCW32Exit.Name = "bCW32Exit"
        Me.bCW32Exit.Size = New System.Drawing.Size(112, 23)
        Me.bCW32Exit.TabIndex = 16
        Me.bCW32Exit.Text = "Assistent beenden"
        '
        'bCW32New
        '
        Me.bCW32New.Location = New System.Drawing.Point(464, 416)
        Me.bCW32New.Name = "bCW32New"
        Me.bCW32New.Size = New System.Drawing.Size(88, 23)
        Me.bCW32New.TabIndex = 15
        Me.bCW32New.Text = "Neu"
        '
        'lbCW32Text1
        '
        Me.lbCW32Text1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW32Text1.Location = New System.Drawing.Point(8, 48)
        Me.lbCW32Text1.Name = "lbCW32Text1"
        Me.lbCW32Text1.Size = New System.Drawing.Size(544, 32)
        Me.lbCW32Text1.TabIndex = 14
        Me.lbCW32Text1.Text = "Die Parameter wurden erfolgreich überspielt"
        Me.lbCW32Text1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fmCCWT32
        '
        Me.fmCCWT32.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fmCCWT32.Location = New System.Drawing.Point(8, 8)
        Me.fmCCWT32.Name = "fmCCWT32"
        Me.fmCCWT32.Size = New System.Drawing.Size(544, 40)
        Me.fmCCWT32.TabIndex = 13
        Me.fmCCWT32.Text = "Assistent fertiggestellt"
        Me.fmCCWT32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fmCW32Error
        '
        Me.fmCW32Error.Location = New System.Drawing.Point(48, 48)
        Me.fmCW32Error.Multiline = True
        Me.fmCW32Error.Name = "fmCW32Error"
        Me.fmCW32Error.ReadOnly = True
        Me.fmCW32Error.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.fmCW32Error.Size = New System.Drawing.Size(480, 240)
        Me.fmCW32Error.TabIndex = 19
        Me.fmCW32Error.Text = "TextBox1"
        Me.fmCW32Error.Visible = False
        '
        'TP6
        '
        Me.TP6.Controls.Add(Me.lbCW6Text6)
        Me.TP6.Controls.Add(Me.lbCW6Text5)
        Me.TP6.Controls.Add(Me.lbCW6Text1)
        Me.TP6.Controls.Add(Me.PictureBox15)
        Me.TP6.Controls.Add(Me.lbCW6Text4)
        Me.TP6.Controls.Add(Me.lbCW6Text2)
        Me.TP6.Controls.Add(Me.bCW6Back)
        Me.TP6.Controls.Add(Me.bCW6Save)
        Me.TP6.Controls.Add(Me.lbCW6Text3)
        Me.TP6.Controls.Add(Me.fmCW6OK1)
        Me.TP6.Controls.Add(Me.fmCW6OK2)
        Me.TP6.Controls.Add(Me.PictureBox25)
        Me.TP6.Controls.Add(Me.PictureBox27)
        Me.TP6.Controls.Add(Me.fmCW6OK3)
        Me.TP6.Controls.Add(Me.PictureBox30)
        Me.TP6.Controls.Add(Me.fmCCWT6)
        Me.TP6.Location = New System.Drawing.Point(4, 25)
        Me.TP6.Name = "TP6"
        Me.TP6.Size = New System.Drawing.Size(560, 451)
        Me.TP6.TabIndex = 7
        Me.TP6.Text = "6"
        '
        'lbCW6Text6
        '
        Me.lbCW6Text6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW6Text6.Location = New System.Drawing.Point(240, 200)
        Me.lbCW6Text6.Name = "lbCW6Text6"
        Me.lbCW6Text6.Size = New System.Drawing.Size(312, 56)
        Me.lbCW6Text6.TabIndex = 113
        Me.lbCW6Text6.Text = "Folgen Sie den Anweisungen am Display"
        Me.lbCW6Text6.Visible = False
        '
        'lbCW6Text5
        '
        Me.lbCW6Text5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW6Text5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lbCW6Text5.Location = New System.Drawing.Point(296, 152)
        Me.lbCW6Text5.Name = "lbCW6Text5"
        Me.lbCW6Text5.Size = New System.Drawing.Size(256, 48)
        Me.lbCW6Text5.TabIndex = 101
        '
        'lbCW6Text1
        '
        Me.lbCW6Text1.Location = New System.Drawing.Point(240, 56)
        Me.lbCW6Text1.Name = "lbCW6Text1"
        Me.lbCW6Text1.Size = New System.Drawing.Size(312, 32)
        Me.lbCW6Text1.TabIndex = 100
        Me.lbCW6Text1.Text = "Bitte verbinden Sie den IRDA Dongle mit dem PC und montieren Sie den Dongle am Bed" & _
        "iendeckel"
        '
        'PictureBox15
        '
        Me.PictureBox15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(8, 128)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(182, 137)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox15.TabIndex = 98
        Me.PictureBox15.TabStop = False
        '
        'lbCW6Text4
        '
        Me.lbCW6Text4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW6Text4.Location = New System.Drawing.Point(240, 136)
        Me.lbCW6Text4.Name = "lbCW6Text4"
        Me.lbCW6Text4.Size = New System.Drawing.Size(312, 24)
        Me.lbCW6Text4.TabIndex = 94
        Me.lbCW6Text4.Text = "Kommunikation prüfen"
        '
        'lbCW6Text2
        '
        Me.lbCW6Text2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW6Text2.Location = New System.Drawing.Point(240, 88)
        Me.lbCW6Text2.Name = "lbCW6Text2"
        Me.lbCW6Text2.Size = New System.Drawing.Size(312, 24)
        Me.lbCW6Text2.TabIndex = 93
        Me.lbCW6Text2.Text = "COM Port öffnen"
        '
        'bCW6Back
        '
        Me.bCW6Back.Location = New System.Drawing.Point(376, 416)
        Me.bCW6Back.Name = "bCW6Back"
        Me.bCW6Back.Size = New System.Drawing.Size(88, 23)
        Me.bCW6Back.TabIndex = 90
        Me.bCW6Back.Text = "Zurück"
        '
        'bCW6Save
        '
        Me.bCW6Save.Enabled = False
        Me.bCW6Save.Location = New System.Drawing.Point(456, 416)
        Me.bCW6Save.Name = "bCW6Save"
        Me.bCW6Save.Size = New System.Drawing.Size(96, 23)
        Me.bCW6Save.TabIndex = 89
        Me.bCW6Save.Text = "Kalibrieren"
        '
        'lbCW6Text3
        '
        Me.lbCW6Text3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCW6Text3.Location = New System.Drawing.Point(240, 112)
        Me.lbCW6Text3.Name = "lbCW6Text3"
        Me.lbCW6Text3.Size = New System.Drawing.Size(312, 24)
        Me.lbCW6Text3.TabIndex = 88
        Me.lbCW6Text3.Text = "IRDA Dongle prüfen"
        '
        'fmCW6OK1
        '
        Me.fmCW6OK1.Image = CType(resources.GetObject("fmCW6OK1.Image"), System.Drawing.Image)
        Me.fmCW6OK1.Location = New System.Drawing.Point(200, 72)
        Me.fmCW6OK1.Name = "fmCW6OK1"
        Me.fmCW6OK1.Size = New System.Drawing.Size(40, 32)
        Me.fmCW6OK1.TabIndex = 95
        Me.fmCW6OK1.TabStop = False
        Me.fmCW6OK1.Visible = False
        '
        'fmCW6OK2
        '
        Me.fmCW6OK2.Image = CType(resources.GetObject("fmCW6OK2.Image"), System.Drawing.Image)
        Me.fmCW6OK2.Location = New System.Drawing.Point(200, 96)
        Me.fmCW6OK2.Name = "fmCW6OK2"
        Me.fmCW6OK2.Size = New System.Drawing.Size(40, 32)
        Me.fmCW6OK2.TabIndex = 96
        Me.fmCW6OK2.TabStop = False
        Me.fmCW6OK2.Visible = False
        '
        'PictureBox25
        '
        Me.PictureBox25.Image = CType(resources.GetObject("PictureBox25.Image"), System.Drawing.Image)
        Me.PictureBox25.Location = New System.Drawing.Point(200, 72)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox25.TabIndex = 106
        Me.PictureBox25.TabStop = False
        '
        'PictureBox27
        '
        Me.PictureBox27.Image = CType(resources.GetObject("PictureBox27.Image"), System.Drawing.Image)
        Me.PictureBox27.Location = New System.Drawing.Point(200, 96)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox27.TabIndex = 107
        Me.PictureBox27.TabStop = False
        '
        'fmCW6OK3
        '
        Me.fmCW6OK3.Image = CType(resources.GetObject("fmCW6OK3.Image"), System.Drawing.Image)
        Me.fmCW6OK3.Location = New System.Drawing.Point(200, 120)
        Me.fmCW6OK3.Name = "fmCW6OK3"
        Me.fmCW6OK3.Size = New System.Drawing.Size(40, 32)
        Me.fmCW6OK3.TabIndex = 111
        Me.fmCW6OK3.TabStop = False
        Me.fmCW6OK3.Visible = False
        '
        'PictureBox30
        '
        Me.PictureBox30.Image = CType(resources.GetObject("PictureBox30.Image"), System.Drawing.Image)
        Me.PictureBox30.Location = New System.Drawing.Point(200, 120)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox30.TabIndex = 112
        Me.PictureBox30.TabStop = False
        '
        'fmCCWT6
        '
        Me.fmCCWT6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fmCCWT6.Location = New System.Drawing.Point(0, 8)
        Me.fmCCWT6.Name = "fmCCWT6"
        Me.fmCCWT6.Size = New System.Drawing.Size(544, 40)
        Me.fmCCWT6.TabIndex = 87
        Me.fmCCWT6.Text = "Schalter (GMR) kalibrieren"
        Me.fmCCWT6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'fmMyCom
        '
        Me.fmMyCom.Location = New System.Drawing.Point(576, 176)
        Me.fmMyCom.Name = "fmMyCom"
        Me.fmMyCom.Size = New System.Drawing.Size(8, 20)
        Me.fmMyCom.TabIndex = 0
        Me.fmMyCom.Text = "TextBox1"
        Me.fmMyCom.Visible = False
        '
        'fmTimerStatus
        '
        Me.fmTimerStatus.Location = New System.Drawing.Point(576, 152)
        Me.fmTimerStatus.Name = "fmTimerStatus"
        Me.fmTimerStatus.Size = New System.Drawing.Size(8, 20)
        Me.fmTimerStatus.TabIndex = 2
        Me.fmTimerStatus.Text = "TextBox1"
        Me.fmTimerStatus.Visible = False
        '
        'fmIrdaError
        '
        Me.fmIrdaError.Location = New System.Drawing.Point(576, 8)
        Me.fmIrdaError.Multiline = True
        Me.fmIrdaError.Name = "fmIrdaError"
        Me.fmIrdaError.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.fmIrdaError.Size = New System.Drawing.Size(8, 112)
        Me.fmIrdaError.TabIndex = 3
        Me.fmIrdaError.Text = "TextBox1"
        Me.fmIrdaError.Visible = False
        '
        'fmsPath
        '
        Me.fmsPath.Location = New System.Drawing.Point(576, 200)
        Me.fmsPath.Name = "fmsPath"
        Me.fmsPath.Size = New System.Drawing.Size(8, 20)
        Me.fmsPath.TabIndex = 1
        Me.fmsPath.Text = "TextBox1"
        Me.fmsPath.Visible = False
        '
        'CustomerWizzardTimer1
        '
        Me.CustomerWizzardTimer1.Enabled = True
        '
        'fmArt
        '
        Me.fmArt.Location = New System.Drawing.Point(568, 128)
        Me.fmArt.Name = "fmArt"
        Me.fmArt.Size = New System.Drawing.Size(16, 20)
        Me.fmArt.TabIndex = 5
        Me.fmArt.Text = "TextBox1"
        Me.fmArt.Visible = False
        '
        'CustomerWizzard
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(580, 457)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.fmArt)
        Me.Controls.Add(Me.fmsPath)
        Me.Controls.Add(Me.fmIrdaError)
        Me.Controls.Add(Me.fmTimerStatus)
        Me.Controls.Add(Me.fmMyCom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CustomerWizzard"
        Me.ShowInTaskbar = False
        Me.Text = "CustomerWizzard"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.Start.ResumeLayout(False)
        Me.Start.PerformLayout()
        Me.TP5.ResumeLayout(False)
        Me.TP4.ResumeLayout(False)
        Me.TP4.PerformLayout()
        CType(Me.fmCW4OK6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmCW4OK1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmCW4OK2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmCW4OK3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmCW4OK4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmCW4Error1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmCW4OK5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP21.ResumeLayout(False)
        Me.TP21.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbCW21FileOpen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmCW21OK1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmCW21OK2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmCW21OK3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmCW21OK4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmCW21OK5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP22.ResumeLayout(False)
        Me.TP22.PerformLayout()
        CType(Me.fmCW22OK1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbCW22FileOpen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmCW22OK2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmCW22OK3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmCW22OK4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmCW22OK5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmCW22Error1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmCW22OK6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP31.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP32.ResumeLayout(False)
        Me.TP32.PerformLayout()
        CType(Me.lbCW32Smiley, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP6.ResumeLayout(False)
        Me.TP6.PerformLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmCW6OK1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmCW6OK2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmCW6OK3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
End Namespace
