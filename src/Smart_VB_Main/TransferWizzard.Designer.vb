Namespace Smart_VB_Main
	Partial Class TransferWizzard
		Inherits System.Windows.Forms.Form
		
		'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
		Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
			MyBase.Dispose(Disposing)
		End Sub
		
		'Wird vom Windows Form-Designer benötigt.
		Private components As System.ComponentModel.IContainer
		Friend WithEvents fmArt As System.Windows.Forms.TextBox
		
		Friend WithEvents fmIrdaError As System.Windows.Forms.TextBox
		
		Friend WithEvents fmTimerStatus As System.Windows.Forms.TextBox
		Friend WithEvents fmMyCom As System.Windows.Forms.TextBox
		'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
		'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
		'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
        Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
        Friend WithEvents TP21 As System.Windows.Forms.TabPage
        Friend WithEvents lbCW21Text6 As System.Windows.Forms.Label
        Friend WithEvents lbCW21Text7 As System.Windows.Forms.Label
        Friend WithEvents lbCW21Text5 As System.Windows.Forms.Label
        Friend WithEvents lbCW21Text2 As System.Windows.Forms.Label
        Friend WithEvents bCW21Abort As System.Windows.Forms.Button
        Friend WithEvents fmCW21Progress As System.Windows.Forms.ProgressBar
        Friend WithEvents lbCW21Text3 As System.Windows.Forms.Label
        Friend WithEvents lbCW21Text4 As System.Windows.Forms.Label
        Friend WithEvents fmCCWT21 As System.Windows.Forms.Label
        Friend WithEvents fmCW21OK1 As System.Windows.Forms.PictureBox
        Friend WithEvents fmCW21OK2 As System.Windows.Forms.PictureBox
        Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
        Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
        Friend WithEvents fmCW21OK3 As System.Windows.Forms.PictureBox
        Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
        Friend WithEvents fmCW21OK4 As System.Windows.Forms.PictureBox
        Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
        Friend WithEvents TP22 As System.Windows.Forms.TabPage
        Friend WithEvents lbCW22Text8 As System.Windows.Forms.Label
        Friend WithEvents lbCW22Text7 As System.Windows.Forms.Label
        Friend WithEvents fmCW22CB1 As System.Windows.Forms.CheckBox
        Friend WithEvents lbCW22Text9 As System.Windows.Forms.Label
        Friend WithEvents lbCW22Text2 As System.Windows.Forms.Label
        Friend WithEvents lbCW22Text3 As System.Windows.Forms.Label
        Friend WithEvents bCW22Abort As System.Windows.Forms.Button
        Friend WithEvents fmCW22Progress As System.Windows.Forms.ProgressBar
        Friend WithEvents lbCW22Text6 As System.Windows.Forms.Label
        Friend WithEvents lbCW22Text4 As System.Windows.Forms.Label
        Friend WithEvents lbCW22Text5 As System.Windows.Forms.Label
        Friend WithEvents fmCCWT22 As System.Windows.Forms.Label
        Friend WithEvents fmCW22OK2 As System.Windows.Forms.PictureBox
        Friend WithEvents fmCW22OK3 As System.Windows.Forms.PictureBox
        Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
        Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
        Friend WithEvents fmCW22OK4 As System.Windows.Forms.PictureBox
        Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
        Friend WithEvents fmCW22OK5 As System.Windows.Forms.PictureBox
        Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
        Friend WithEvents fmCW22OK6 As System.Windows.Forms.PictureBox
        Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
        Friend WithEvents lbCW22Text10 As System.Windows.Forms.Label
        Friend WithEvents fmCW22Info As System.Windows.Forms.PictureBox
        Friend WithEvents fmCW22Error1 As System.Windows.Forms.PictureBox
        Friend WithEvents bCW22Save As System.Windows.Forms.Button
        Friend WithEvents transferAll As System.Windows.Forms.TextBox
        Friend WithEvents fmSpalte As System.Windows.Forms.TextBox
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TransferWizzard))
            Me.fmArt = New System.Windows.Forms.TextBox
            Me.fmIrdaError = New System.Windows.Forms.TextBox
            Me.fmTimerStatus = New System.Windows.Forms.TextBox
            Me.fmMyCom = New System.Windows.Forms.TextBox
            Me.TabControl1 = New System.Windows.Forms.TabControl
            Me.TP21 = New System.Windows.Forms.TabPage
            Me.lbCW21Text6 = New System.Windows.Forms.Label
            Me.lbCW21Text7 = New System.Windows.Forms.Label
            Me.lbCW21Text5 = New System.Windows.Forms.Label
            Me.lbCW21Text2 = New System.Windows.Forms.Label
            Me.bCW21Abort = New System.Windows.Forms.Button
            Me.fmCW21Progress = New System.Windows.Forms.ProgressBar
            Me.lbCW21Text3 = New System.Windows.Forms.Label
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
            Me.TP22 = New System.Windows.Forms.TabPage
            Me.fmCW22Info = New System.Windows.Forms.PictureBox
            Me.lbCW22Text10 = New System.Windows.Forms.Label
            Me.bCW22Save = New System.Windows.Forms.Button
            Me.lbCW22Text8 = New System.Windows.Forms.Label
            Me.lbCW22Text7 = New System.Windows.Forms.Label
            Me.fmCW22CB1 = New System.Windows.Forms.CheckBox
            Me.lbCW22Text9 = New System.Windows.Forms.Label
            Me.lbCW22Text2 = New System.Windows.Forms.Label
            Me.lbCW22Text3 = New System.Windows.Forms.Label
            Me.bCW22Abort = New System.Windows.Forms.Button
            Me.fmCW22Progress = New System.Windows.Forms.ProgressBar
            Me.lbCW22Text6 = New System.Windows.Forms.Label
            Me.lbCW22Text4 = New System.Windows.Forms.Label
            Me.lbCW22Text5 = New System.Windows.Forms.Label
            Me.fmCCWT22 = New System.Windows.Forms.Label
            Me.fmCW22OK2 = New System.Windows.Forms.PictureBox
            Me.fmCW22OK3 = New System.Windows.Forms.PictureBox
            Me.PictureBox6 = New System.Windows.Forms.PictureBox
            Me.PictureBox7 = New System.Windows.Forms.PictureBox
            Me.fmCW22OK4 = New System.Windows.Forms.PictureBox
            Me.PictureBox16 = New System.Windows.Forms.PictureBox
            Me.fmCW22OK5 = New System.Windows.Forms.PictureBox
            Me.PictureBox8 = New System.Windows.Forms.PictureBox
            Me.fmCW22Error1 = New System.Windows.Forms.PictureBox
            Me.fmCW22OK6 = New System.Windows.Forms.PictureBox
            Me.PictureBox9 = New System.Windows.Forms.PictureBox
            Me.transferAll = New System.Windows.Forms.TextBox
            Me.fmSpalte = New System.Windows.Forms.TextBox
            Me.TabControl1.SuspendLayout()
            Me.TP21.SuspendLayout()
            CType(Me.fmCW21OK1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.fmCW21OK2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.fmCW21OK3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.fmCW21OK4, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.TP22.SuspendLayout()
            CType(Me.fmCW22Info, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.fmCW22OK2, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.fmCW22OK3, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.fmCW22OK4, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.fmCW22OK5, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.fmCW22Error1, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.fmCW22OK6, System.ComponentModel.ISupportInitialize).BeginInit()
            CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'fmArt
            '
            Me.fmArt.Location = New System.Drawing.Point(352, 328)
            Me.fmArt.Name = "fmArt"
            Me.fmArt.Size = New System.Drawing.Size(40, 20)
            Me.fmArt.TabIndex = 11
            Me.fmArt.Text = "TextBox1"
            Me.fmArt.Visible = False
            '
            'fmIrdaError
            '
            Me.fmIrdaError.Location = New System.Drawing.Point(296, 328)
            Me.fmIrdaError.Name = "fmIrdaError"
            Me.fmIrdaError.Size = New System.Drawing.Size(56, 20)
            Me.fmIrdaError.TabIndex = 9
            Me.fmIrdaError.Text = "TextBox1"
            Me.fmIrdaError.Visible = False
            '
            'fmTimerStatus
            '
            Me.fmTimerStatus.Location = New System.Drawing.Point(64, 328)
            Me.fmTimerStatus.Name = "fmTimerStatus"
            Me.fmTimerStatus.Size = New System.Drawing.Size(232, 20)
            Me.fmTimerStatus.TabIndex = 8
            Me.fmTimerStatus.Text = "TextBox1"
            Me.fmTimerStatus.Visible = False
            '
            'fmMyCom
            '
            Me.fmMyCom.Location = New System.Drawing.Point(8, 328)
            Me.fmMyCom.Name = "fmMyCom"
            Me.fmMyCom.Size = New System.Drawing.Size(56, 20)
            Me.fmMyCom.TabIndex = 6
            Me.fmMyCom.Text = "TextBox1"
            Me.fmMyCom.Visible = False
            '
            'TabControl1
            '
            Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
            Me.TabControl1.Controls.Add(Me.TP21)
            Me.TabControl1.Controls.Add(Me.TP22)
            Me.TabControl1.Location = New System.Drawing.Point(0, -24)
            Me.TabControl1.Name = "TabControl1"
            Me.TabControl1.SelectedIndex = 0
            Me.TabControl1.Size = New System.Drawing.Size(400, 400)
            Me.TabControl1.TabIndex = 10
            Me.TabControl1.TabStop = False
            '
            'TP21
            '
            Me.TP21.Controls.Add(Me.lbCW21Text6)
            Me.TP21.Controls.Add(Me.lbCW21Text7)
            Me.TP21.Controls.Add(Me.lbCW21Text5)
            Me.TP21.Controls.Add(Me.lbCW21Text2)
            Me.TP21.Controls.Add(Me.bCW21Abort)
            Me.TP21.Controls.Add(Me.fmCW21Progress)
            Me.TP21.Controls.Add(Me.lbCW21Text3)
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
            Me.TP21.Location = New System.Drawing.Point(4, 25)
            Me.TP21.Name = "TP21"
            Me.TP21.Size = New System.Drawing.Size(392, 371)
            Me.TP21.TabIndex = 1
            Me.TP21.Text = "2.1"
            Me.TP21.Visible = False
            '
            'lbCW21Text6
            '
            Me.lbCW21Text6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lbCW21Text6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
            Me.lbCW21Text6.Location = New System.Drawing.Point(104, 160)
            Me.lbCW21Text6.Name = "lbCW21Text6"
            Me.lbCW21Text6.Size = New System.Drawing.Size(264, 70)
            Me.lbCW21Text6.TabIndex = 20
            '
            'lbCW21Text7
            '
            Me.lbCW21Text7.Location = New System.Drawing.Point(48, 230)
            Me.lbCW21Text7.Name = "lbCW21Text7"
            Me.lbCW21Text7.Size = New System.Drawing.Size(320, 24)
            Me.lbCW21Text7.TabIndex = 16
            Me.lbCW21Text7.Text = "Bedien und Steuerschalter in Mittelstellung"
            '
            'lbCW21Text5
            '
            Me.lbCW21Text5.Location = New System.Drawing.Point(48, 144)
            Me.lbCW21Text5.Name = "lbCW21Text5"
            Me.lbCW21Text5.Size = New System.Drawing.Size(320, 24)
            Me.lbCW21Text5.TabIndex = 30
            Me.lbCW21Text5.Text = "Kommunikation prüfen"
            '
            'lbCW21Text2
            '
            Me.lbCW21Text2.Location = New System.Drawing.Point(48, 56)
            Me.lbCW21Text2.Name = "lbCW21Text2"
            Me.lbCW21Text2.Size = New System.Drawing.Size(320, 32)
            Me.lbCW21Text2.TabIndex = 24
            Me.lbCW21Text2.Text = "Bitte schließen Sie den Stecker des SI (Smart Interface) am PC an und montieren S" & _
                "ie das SI am Bediendeckel"
            '
            'bCW21Abort
            '
            Me.bCW21Abort.Enabled = False
            Me.bCW21Abort.Location = New System.Drawing.Point(294, 345)
            Me.bCW21Abort.Name = "bCW21Abort"
            Me.bCW21Abort.Size = New System.Drawing.Size(88, 23)
            Me.bCW21Abort.TabIndex = 22
            Me.bCW21Abort.Text = "Abbruch"
            Me.bCW21Abort.Visible = False
            '
            'fmCW21Progress
            '
            Me.fmCW21Progress.Location = New System.Drawing.Point(3, 345)
            Me.fmCW21Progress.Maximum = 300
            Me.fmCW21Progress.Name = "fmCW21Progress"
            Me.fmCW21Progress.Size = New System.Drawing.Size(280, 23)
            Me.fmCW21Progress.Step = 1
            Me.fmCW21Progress.TabIndex = 21
            Me.fmCW21Progress.Visible = False
            '
            'lbCW21Text3
            '
            Me.lbCW21Text3.Location = New System.Drawing.Point(48, 96)
            Me.lbCW21Text3.Name = "lbCW21Text3"
            Me.lbCW21Text3.Size = New System.Drawing.Size(320, 24)
            Me.lbCW21Text3.TabIndex = 15
            Me.lbCW21Text3.Text = "COM Port öffnen"
            '
            'lbCW21Text4
            '
            Me.lbCW21Text4.Location = New System.Drawing.Point(48, 120)
            Me.lbCW21Text4.Name = "lbCW21Text4"
            Me.lbCW21Text4.Size = New System.Drawing.Size(320, 24)
            Me.lbCW21Text4.TabIndex = 5
            Me.lbCW21Text4.Text = "Smart Interface prüfen"
            '
            'fmCCWT21
            '
            Me.fmCCWT21.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.fmCCWT21.Location = New System.Drawing.Point(8, 8)
            Me.fmCCWT21.Name = "fmCCWT21"
            Me.fmCCWT21.Size = New System.Drawing.Size(360, 40)
            Me.fmCCWT21.TabIndex = 0
            Me.fmCCWT21.Text = "Daten importieren"
            Me.fmCCWT21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'fmCW21OK1
            '
            Me.fmCW21OK1.Image = CType(resources.GetObject("fmCW21OK1.Image"), System.Drawing.Image)
            Me.fmCW21OK1.Location = New System.Drawing.Point(16, 80)
            Me.fmCW21OK1.Name = "fmCW21OK1"
            Me.fmCW21OK1.Size = New System.Drawing.Size(40, 32)
            Me.fmCW21OK1.TabIndex = 17
            Me.fmCW21OK1.TabStop = False
            Me.fmCW21OK1.Visible = False
            '
            'fmCW21OK2
            '
            Me.fmCW21OK2.Image = CType(resources.GetObject("fmCW21OK2.Image"), System.Drawing.Image)
            Me.fmCW21OK2.Location = New System.Drawing.Point(16, 104)
            Me.fmCW21OK2.Name = "fmCW21OK2"
            Me.fmCW21OK2.Size = New System.Drawing.Size(40, 32)
            Me.fmCW21OK2.TabIndex = 18
            Me.fmCW21OK2.TabStop = False
            Me.fmCW21OK2.Visible = False
            '
            'PictureBox10
            '
            Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
            Me.PictureBox10.Location = New System.Drawing.Point(16, 80)
            Me.PictureBox10.Name = "PictureBox10"
            Me.PictureBox10.Size = New System.Drawing.Size(40, 32)
            Me.PictureBox10.TabIndex = 25
            Me.PictureBox10.TabStop = False
            '
            'PictureBox11
            '
            Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
            Me.PictureBox11.Location = New System.Drawing.Point(16, 104)
            Me.PictureBox11.Name = "PictureBox11"
            Me.PictureBox11.Size = New System.Drawing.Size(40, 32)
            Me.PictureBox11.TabIndex = 26
            Me.PictureBox11.TabStop = False
            '
            'fmCW21OK3
            '
            Me.fmCW21OK3.Image = CType(resources.GetObject("fmCW21OK3.Image"), System.Drawing.Image)
            Me.fmCW21OK3.Location = New System.Drawing.Point(16, 128)
            Me.fmCW21OK3.Name = "fmCW21OK3"
            Me.fmCW21OK3.Size = New System.Drawing.Size(40, 32)
            Me.fmCW21OK3.TabIndex = 31
            Me.fmCW21OK3.TabStop = False
            Me.fmCW21OK3.Visible = False
            '
            'PictureBox17
            '
            Me.PictureBox17.Image = CType(resources.GetObject("PictureBox17.Image"), System.Drawing.Image)
            Me.PictureBox17.Location = New System.Drawing.Point(16, 128)
            Me.PictureBox17.Name = "PictureBox17"
            Me.PictureBox17.Size = New System.Drawing.Size(40, 32)
            Me.PictureBox17.TabIndex = 32
            Me.PictureBox17.TabStop = False
            '
            'fmCW21OK4
            '
            Me.fmCW21OK4.Image = CType(resources.GetObject("fmCW21OK4.Image"), System.Drawing.Image)
            Me.fmCW21OK4.Location = New System.Drawing.Point(16, 214)
            Me.fmCW21OK4.Name = "fmCW21OK4"
            Me.fmCW21OK4.Size = New System.Drawing.Size(40, 32)
            Me.fmCW21OK4.TabIndex = 19
            Me.fmCW21OK4.TabStop = False
            Me.fmCW21OK4.Visible = False
            '
            'PictureBox12
            '
            Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
            Me.PictureBox12.Location = New System.Drawing.Point(16, 214)
            Me.PictureBox12.Name = "PictureBox12"
            Me.PictureBox12.Size = New System.Drawing.Size(40, 32)
            Me.PictureBox12.TabIndex = 27
            Me.PictureBox12.TabStop = False
            '
            'TP22
            '
            Me.TP22.Controls.Add(Me.fmCW22Info)
            Me.TP22.Controls.Add(Me.lbCW22Text10)
            Me.TP22.Controls.Add(Me.bCW22Save)
            Me.TP22.Controls.Add(Me.lbCW22Text8)
            Me.TP22.Controls.Add(Me.lbCW22Text7)
            Me.TP22.Controls.Add(Me.fmCW22CB1)
            Me.TP22.Controls.Add(Me.lbCW22Text9)
            Me.TP22.Controls.Add(Me.lbCW22Text2)
            Me.TP22.Controls.Add(Me.lbCW22Text3)
            Me.TP22.Controls.Add(Me.bCW22Abort)
            Me.TP22.Controls.Add(Me.fmCW22Progress)
            Me.TP22.Controls.Add(Me.lbCW22Text6)
            Me.TP22.Controls.Add(Me.lbCW22Text4)
            Me.TP22.Controls.Add(Me.lbCW22Text5)
            Me.TP22.Controls.Add(Me.fmCCWT22)
            Me.TP22.Controls.Add(Me.fmCW22OK2)
            Me.TP22.Controls.Add(Me.fmCW22OK3)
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
            Me.TP22.Size = New System.Drawing.Size(392, 371)
            Me.TP22.TabIndex = 2
            Me.TP22.Text = "2.2"
            Me.TP22.Visible = False
            '
            'fmCW22Info
            '
            Me.fmCW22Info.Image = CType(resources.GetObject("fmCW22Info.Image"), System.Drawing.Image)
            Me.fmCW22Info.Location = New System.Drawing.Point(0, 283)
            Me.fmCW22Info.Name = "fmCW22Info"
            Me.fmCW22Info.Size = New System.Drawing.Size(26, 26)
            Me.fmCW22Info.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
            Me.fmCW22Info.TabIndex = 58
            Me.fmCW22Info.TabStop = False
            Me.fmCW22Info.Visible = False
            '
            'lbCW22Text10
            '
            Me.lbCW22Text10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lbCW22Text10.Location = New System.Drawing.Point(216, 296)
            Me.lbCW22Text10.Name = "lbCW22Text10"
            Me.lbCW22Text10.Size = New System.Drawing.Size(40, 8)
            Me.lbCW22Text10.TabIndex = 57
            Me.lbCW22Text10.Visible = False
            '
            'bCW22Save
            '
            Me.bCW22Save.Location = New System.Drawing.Point(296, 316)
            Me.bCW22Save.Name = "bCW22Save"
            Me.bCW22Save.Size = New System.Drawing.Size(88, 23)
            Me.bCW22Save.TabIndex = 56
            Me.bCW22Save.Text = "Übertragen"
            Me.bCW22Save.Visible = False
            '
            'lbCW22Text8
            '
            Me.lbCW22Text8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lbCW22Text8.Location = New System.Drawing.Point(72, 254)
            Me.lbCW22Text8.Name = "lbCW22Text8"
            Me.lbCW22Text8.Size = New System.Drawing.Size(312, 24)
            Me.lbCW22Text8.TabIndex = 53
            Me.lbCW22Text8.Text = "Bedien und Steuerschalter in Mittelstellung"
            '
            'lbCW22Text7
            '
            Me.lbCW22Text7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lbCW22Text7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
            Me.lbCW22Text7.Location = New System.Drawing.Point(128, 192)
            Me.lbCW22Text7.Name = "lbCW22Text7"
            Me.lbCW22Text7.Size = New System.Drawing.Size(256, 62)
            Me.lbCW22Text7.TabIndex = 43
            '
            'fmCW22CB1
            '
            Me.fmCW22CB1.Checked = True
            Me.fmCW22CB1.CheckState = System.Windows.Forms.CheckState.Checked
            Me.fmCW22CB1.Location = New System.Drawing.Point(32, 315)
            Me.fmCW22CB1.Name = "fmCW22CB1"
            Me.fmCW22CB1.Size = New System.Drawing.Size(240, 24)
            Me.fmCW22CB1.TabIndex = 47
            Me.fmCW22CB1.Text = "Endlagen übernehmen"
            '
            'lbCW22Text9
            '
            Me.lbCW22Text9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lbCW22Text9.Location = New System.Drawing.Point(72, 283)
            Me.lbCW22Text9.Name = "lbCW22Text9"
            Me.lbCW22Text9.Size = New System.Drawing.Size(312, 30)
            Me.lbCW22Text9.TabIndex = 44
            Me.lbCW22Text9.Text = "Fabrikationsnummern prüfen"
            '
            'lbCW22Text2
            '
            Me.lbCW22Text2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lbCW22Text2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
            Me.lbCW22Text2.Location = New System.Drawing.Point(128, 48)
            Me.lbCW22Text2.Name = "lbCW22Text2"
            Me.lbCW22Text2.Size = New System.Drawing.Size(256, 48)
            Me.lbCW22Text2.TabIndex = 42
            '
            'lbCW22Text3
            '
            Me.lbCW22Text3.Location = New System.Drawing.Point(72, 96)
            Me.lbCW22Text3.Name = "lbCW22Text3"
            Me.lbCW22Text3.Size = New System.Drawing.Size(312, 32)
            Me.lbCW22Text3.TabIndex = 41
            Me.lbCW22Text3.Text = "Bitte schließen Sie den Stecker des SI (Smart Interface) am PC an und montieren S" & _
                "ie das SI am Bediendeckel"
            '
            'bCW22Abort
            '
            Me.bCW22Abort.Enabled = False
            Me.bCW22Abort.Location = New System.Drawing.Point(296, 345)
            Me.bCW22Abort.Name = "bCW22Abort"
            Me.bCW22Abort.Size = New System.Drawing.Size(88, 23)
            Me.bCW22Abort.TabIndex = 38
            Me.bCW22Abort.Text = "Abbruch"
            Me.bCW22Abort.Visible = False
            '
            'fmCW22Progress
            '
            Me.fmCW22Progress.Location = New System.Drawing.Point(4, 345)
            Me.fmCW22Progress.Maximum = 300
            Me.fmCW22Progress.Name = "fmCW22Progress"
            Me.fmCW22Progress.Size = New System.Drawing.Size(280, 23)
            Me.fmCW22Progress.Step = 1
            Me.fmCW22Progress.TabIndex = 37
            Me.fmCW22Progress.Visible = False
            '
            'lbCW22Text6
            '
            Me.lbCW22Text6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lbCW22Text6.Location = New System.Drawing.Point(72, 176)
            Me.lbCW22Text6.Name = "lbCW22Text6"
            Me.lbCW22Text6.Size = New System.Drawing.Size(312, 24)
            Me.lbCW22Text6.TabIndex = 33
            Me.lbCW22Text6.Text = "Kommunikation prüfen"
            '
            'lbCW22Text4
            '
            Me.lbCW22Text4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lbCW22Text4.Location = New System.Drawing.Point(72, 128)
            Me.lbCW22Text4.Name = "lbCW22Text4"
            Me.lbCW22Text4.Size = New System.Drawing.Size(312, 24)
            Me.lbCW22Text4.TabIndex = 32
            Me.lbCW22Text4.Text = "COM Port öffnen"
            '
            'lbCW22Text5
            '
            Me.lbCW22Text5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lbCW22Text5.Location = New System.Drawing.Point(72, 152)
            Me.lbCW22Text5.Name = "lbCW22Text5"
            Me.lbCW22Text5.Size = New System.Drawing.Size(312, 24)
            Me.lbCW22Text5.TabIndex = 26
            Me.lbCW22Text5.Text = "Smart Interface prüfen"
            '
            'fmCCWT22
            '
            Me.fmCCWT22.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.fmCCWT22.Location = New System.Drawing.Point(8, 8)
            Me.fmCCWT22.Name = "fmCCWT22"
            Me.fmCCWT22.Size = New System.Drawing.Size(376, 40)
            Me.fmCCWT22.TabIndex = 24
            Me.fmCCWT22.Text = "Daten exportieren"
            Me.fmCCWT22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'fmCW22OK2
            '
            Me.fmCW22OK2.Image = CType(resources.GetObject("fmCW22OK2.Image"), System.Drawing.Image)
            Me.fmCW22OK2.Location = New System.Drawing.Point(32, 112)
            Me.fmCW22OK2.Name = "fmCW22OK2"
            Me.fmCW22OK2.Size = New System.Drawing.Size(40, 32)
            Me.fmCW22OK2.TabIndex = 34
            Me.fmCW22OK2.TabStop = False
            Me.fmCW22OK2.Visible = False
            '
            'fmCW22OK3
            '
            Me.fmCW22OK3.Image = CType(resources.GetObject("fmCW22OK3.Image"), System.Drawing.Image)
            Me.fmCW22OK3.Location = New System.Drawing.Point(32, 136)
            Me.fmCW22OK3.Name = "fmCW22OK3"
            Me.fmCW22OK3.Size = New System.Drawing.Size(40, 32)
            Me.fmCW22OK3.TabIndex = 35
            Me.fmCW22OK3.TabStop = False
            Me.fmCW22OK3.Visible = False
            '
            'PictureBox6
            '
            Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
            Me.PictureBox6.Location = New System.Drawing.Point(32, 112)
            Me.PictureBox6.Name = "PictureBox6"
            Me.PictureBox6.Size = New System.Drawing.Size(32, 32)
            Me.PictureBox6.TabIndex = 49
            Me.PictureBox6.TabStop = False
            '
            'PictureBox7
            '
            Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
            Me.PictureBox7.Location = New System.Drawing.Point(32, 136)
            Me.PictureBox7.Name = "PictureBox7"
            Me.PictureBox7.Size = New System.Drawing.Size(32, 32)
            Me.PictureBox7.TabIndex = 50
            Me.PictureBox7.TabStop = False
            '
            'fmCW22OK4
            '
            Me.fmCW22OK4.Image = CType(resources.GetObject("fmCW22OK4.Image"), System.Drawing.Image)
            Me.fmCW22OK4.Location = New System.Drawing.Point(32, 160)
            Me.fmCW22OK4.Name = "fmCW22OK4"
            Me.fmCW22OK4.Size = New System.Drawing.Size(40, 32)
            Me.fmCW22OK4.TabIndex = 54
            Me.fmCW22OK4.TabStop = False
            Me.fmCW22OK4.Visible = False
            '
            'PictureBox16
            '
            Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
            Me.PictureBox16.Location = New System.Drawing.Point(32, 160)
            Me.PictureBox16.Name = "PictureBox16"
            Me.PictureBox16.Size = New System.Drawing.Size(32, 32)
            Me.PictureBox16.TabIndex = 55
            Me.PictureBox16.TabStop = False
            '
            'fmCW22OK5
            '
            Me.fmCW22OK5.Image = CType(resources.GetObject("fmCW22OK5.Image"), System.Drawing.Image)
            Me.fmCW22OK5.Location = New System.Drawing.Point(32, 245)
            Me.fmCW22OK5.Name = "fmCW22OK5"
            Me.fmCW22OK5.Size = New System.Drawing.Size(40, 32)
            Me.fmCW22OK5.TabIndex = 36
            Me.fmCW22OK5.TabStop = False
            Me.fmCW22OK5.Visible = False
            '
            'PictureBox8
            '
            Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
            Me.PictureBox8.Location = New System.Drawing.Point(32, 246)
            Me.PictureBox8.Name = "PictureBox8"
            Me.PictureBox8.Size = New System.Drawing.Size(32, 32)
            Me.PictureBox8.TabIndex = 51
            Me.PictureBox8.TabStop = False
            '
            'fmCW22Error1
            '
            Me.fmCW22Error1.Image = CType(resources.GetObject("fmCW22Error1.Image"), System.Drawing.Image)
            Me.fmCW22Error1.Location = New System.Drawing.Point(32, 283)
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
            Me.fmCW22OK6.Location = New System.Drawing.Point(32, 281)
            Me.fmCW22OK6.Name = "fmCW22OK6"
            Me.fmCW22OK6.Size = New System.Drawing.Size(40, 32)
            Me.fmCW22OK6.TabIndex = 45
            Me.fmCW22OK6.TabStop = False
            Me.fmCW22OK6.Visible = False
            '
            'PictureBox9
            '
            Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
            Me.PictureBox9.Location = New System.Drawing.Point(32, 281)
            Me.PictureBox9.Name = "PictureBox9"
            Me.PictureBox9.Size = New System.Drawing.Size(32, 32)
            Me.PictureBox9.TabIndex = 52
            Me.PictureBox9.TabStop = False
            '
            'transferAll
            '
            Me.transferAll.Location = New System.Drawing.Point(8, 304)
            Me.transferAll.Name = "transferAll"
            Me.transferAll.Size = New System.Drawing.Size(56, 20)
            Me.transferAll.TabIndex = 12
            Me.transferAll.Text = "TextBox1"
            Me.transferAll.Visible = False
            '
            'fmSpalte
            '
            Me.fmSpalte.Location = New System.Drawing.Point(64, 304)
            Me.fmSpalte.Name = "fmSpalte"
            Me.fmSpalte.Size = New System.Drawing.Size(56, 20)
            Me.fmSpalte.TabIndex = 13
            Me.fmSpalte.Text = "TextBox1"
            Me.fmSpalte.Visible = False
            '
            'TransferWizzard
            '
            Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
            Me.ClientSize = New System.Drawing.Size(402, 374)
            Me.Controls.Add(Me.TabControl1)
            Me.Controls.Add(Me.fmIrdaError)
            Me.Controls.Add(Me.fmTimerStatus)
            Me.Controls.Add(Me.fmMyCom)
            Me.Controls.Add(Me.fmArt)
            Me.Controls.Add(Me.transferAll)
            Me.Controls.Add(Me.fmSpalte)
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "TransferWizzard"
            Me.ShowInTaskbar = False
            Me.Text = "TransferWizzard"
            Me.TabControl1.ResumeLayout(False)
            Me.TP21.ResumeLayout(False)
            CType(Me.fmCW21OK1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.fmCW21OK2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.fmCW21OK3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.fmCW21OK4, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
            Me.TP22.ResumeLayout(False)
            CType(Me.fmCW22Info, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.fmCW22OK2, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.fmCW22OK3, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.fmCW22OK4, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.fmCW22OK5, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.fmCW22Error1, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.fmCW22OK6, System.ComponentModel.ISupportInitialize).EndInit()
            CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
	End Class
End Namespace
