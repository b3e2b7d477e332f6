Namespace Smart_VB_Main
Partial Public Class Wizzard
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Wizzard))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label20 = New System.Windows.Forms.Label
        Me.Button31 = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.fmMyCom = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.fmElFabNrCode = New System.Windows.Forms.ComboBox
        Me.fmFabNrCode = New System.Windows.Forms.ComboBox
        Me.fmSerialSMARTStart = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.StateElCode = New System.Windows.Forms.Label
        Me.SetElCode = New System.Windows.Forms.Button
        Me.StateElSerie = New System.Windows.Forms.Label
        Me.SetElSerie = New System.Windows.Forms.Button
        Me.fmElSerie3 = New System.Windows.Forms.TextBox
        Me.fmElSerie4 = New System.Windows.Forms.TextBox
        Me.Button30 = New System.Windows.Forms.Button
        Me.fmElSerie1 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.fmElSerie2 = New System.Windows.Forms.TextBox
        Me.Button29 = New System.Windows.Forms.Button
        Me.StateFabNo = New System.Windows.Forms.Label
        Me.fmElCodeH = New System.Windows.Forms.TextBox
        Me.fmElFabNrH = New System.Windows.Forms.TextBox
        Me.fmFabNrH = New System.Windows.Forms.TextBox
        Me.SetFabNo = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.fmElCodeL = New System.Windows.Forms.TextBox
        Me.fmElFabNrL = New System.Windows.Forms.TextBox
        Me.fmFabNrL = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.lbCalibGMR = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.StateS4Set = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.StateS2Set = New System.Windows.Forms.Label
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.fmSmartcode = New System.Windows.Forms.TextBox
        Me.lbselectnone = New System.Windows.Forms.Button
        Me.lbselectall = New System.Windows.Forms.Button
        Me.fmcb16 = New System.Windows.Forms.CheckBox
        Me.fmcb15 = New System.Windows.Forms.CheckBox
        Me.fmcb14 = New System.Windows.Forms.CheckBox
        Me.fmcb13 = New System.Windows.Forms.CheckBox
        Me.fmcb12 = New System.Windows.Forms.CheckBox
        Me.fmcb11 = New System.Windows.Forms.CheckBox
        Me.fmcb10 = New System.Windows.Forms.CheckBox
        Me.fmcb09 = New System.Windows.Forms.CheckBox
        Me.fmcb08 = New System.Windows.Forms.CheckBox
        Me.fmcb07 = New System.Windows.Forms.CheckBox
        Me.fmcb06 = New System.Windows.Forms.CheckBox
        Me.fmcb05 = New System.Windows.Forms.CheckBox
        Me.fmcb04 = New System.Windows.Forms.CheckBox
        Me.fmcb03 = New System.Windows.Forms.CheckBox
        Me.fmcb02 = New System.Windows.Forms.CheckBox
        Me.fmcb01 = New System.Windows.Forms.CheckBox
        Me.StateSmartcode = New System.Windows.Forms.Label
        Me.SetSmartcode = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.lbSmartcodeLow = New System.Windows.Forms.Label
        Me.lbSmartcodeHigh = New System.Windows.Forms.Label
        Me.fmSmartcodeLow = New System.Windows.Forms.NumericUpDown
        Me.fmSmartcodeHigh = New System.Windows.Forms.NumericUpDown
        Me.TabPage15 = New System.Windows.Forms.TabPage
        Me.fmBasisConfdb = New System.Windows.Forms.ComboBox
        Me.Button39 = New System.Windows.Forms.Button
        Me.fmBasisConfcb16 = New System.Windows.Forms.CheckBox
        Me.fmBasisConfcb15 = New System.Windows.Forms.CheckBox
        Me.fmBasisConfcb14 = New System.Windows.Forms.CheckBox
        Me.fmBasisConfcb13 = New System.Windows.Forms.CheckBox
        Me.fmHWConfcb16 = New System.Windows.Forms.CheckBox
        Me.fmHWConfcb15 = New System.Windows.Forms.CheckBox
        Me.fmHWConfcb14 = New System.Windows.Forms.CheckBox
        Me.fmHWConfcb13 = New System.Windows.Forms.CheckBox
        Me.fmBasisConfcb12 = New System.Windows.Forms.CheckBox
        Me.fmBasisConfcb11 = New System.Windows.Forms.CheckBox
        Me.fmHWConfcb12 = New System.Windows.Forms.CheckBox
        Me.fmHWConfcb11 = New System.Windows.Forms.CheckBox
        Me.fmHWConfcb10 = New System.Windows.Forms.CheckBox
        Me.fmHWConfcb09 = New System.Windows.Forms.CheckBox
        Me.fmBasisConfcb08 = New System.Windows.Forms.CheckBox
        Me.fmBasisConfcb07 = New System.Windows.Forms.CheckBox
        Me.fmBasisConfcb06 = New System.Windows.Forms.CheckBox
        Me.fmBasisConfcb05 = New System.Windows.Forms.CheckBox
        Me.fmBasisConfcb04 = New System.Windows.Forms.CheckBox
        Me.fmBasisConfcb03 = New System.Windows.Forms.CheckBox
        Me.fmBasisConfcb02 = New System.Windows.Forms.CheckBox
        Me.fmBasisConfcb01 = New System.Windows.Forms.CheckBox
        Me.fmHWConfcb08 = New System.Windows.Forms.CheckBox
        Me.fmHWConfcb07 = New System.Windows.Forms.CheckBox
        Me.fmHWConfcb06 = New System.Windows.Forms.CheckBox
        Me.fmHWConfcb05 = New System.Windows.Forms.CheckBox
        Me.fmHWConfcb04 = New System.Windows.Forms.CheckBox
        Me.fmHWConfcb03 = New System.Windows.Forms.CheckBox
        Me.fmHWConfcb02 = New System.Windows.Forms.CheckBox
        Me.fmHWConfcb01 = New System.Windows.Forms.CheckBox
        Me.SetConfigCode = New System.Windows.Forms.Button
        Me.Button38 = New System.Windows.Forms.Button
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.fmHWConfig = New System.Windows.Forms.NumericUpDown
        Me.fmBasisConf = New System.Windows.Forms.NumericUpDown
        Me.StateConfigCode = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.fmProjektSub = New System.Windows.Forms.ComboBox
        Me.StateKKS = New System.Windows.Forms.Label
        Me.SetKKS = New System.Windows.Forms.Button
        Me.lbKKS = New System.Windows.Forms.Label
        Me.fmKKS = New System.Windows.Forms.TextBox
        Me.StateProjekt = New System.Windows.Forms.Label
        Me.SetProjekt = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.fmProjekt = New System.Windows.Forms.ComboBox
        Me.StateAntriebsnr = New System.Windows.Forms.Label
        Me.SetAntriebsnr = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.fmAntriebsnr = New System.Windows.Forms.NumericUpDown
        Me.StateFUnr = New System.Windows.Forms.Label
        Me.SetFUnr = New System.Windows.Forms.Button
        Me.Label25 = New System.Windows.Forms.Label
        Me.fmFUnr = New System.Windows.Forms.NumericUpDown
        Me.StateGMRType = New System.Windows.Forms.Label
        Me.SetGMRType = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.fmGMRType = New System.Windows.Forms.NumericUpDown
        Me.StateLCDGain = New System.Windows.Forms.Label
        Me.SetLCDGain = New System.Windows.Forms.Button
        Me.Label21 = New System.Windows.Forms.Label
        Me.fmLCDGain = New System.Windows.Forms.NumericUpDown
        Me.StateLCDKontrast = New System.Windows.Forms.Label
        Me.StatePotiSinn = New System.Windows.Forms.Label
        Me.StateInfozeile = New System.Windows.Forms.Label
        Me.StateSprache = New System.Windows.Forms.Label
        Me.SetLCD = New System.Windows.Forms.Button
        Me.SetRot = New System.Windows.Forms.Button
        Me.lbPotiSinn = New System.Windows.Forms.Label
        Me.lbLCDKontrast = New System.Windows.Forms.Label
        Me.fmPotiSinn = New System.Windows.Forms.NumericUpDown
        Me.fmLCDKontrast = New System.Windows.Forms.NumericUpDown
        Me.SetInfoZeile = New System.Windows.Forms.Button
        Me.SetLanguage = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.lbSprache = New System.Windows.Forms.Label
        Me.fmSprache = New System.Windows.Forms.ComboBox
        Me.lbInfozeile = New System.Windows.Forms.Label
        Me.fmInfozeile = New System.Windows.Forms.NumericUpDown
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.StateOut20mAKorr2Set = New System.Windows.Forms.Label
        Me.StateOut20mAKorr2 = New System.Windows.Forms.Label
        Me.TrackBar3 = New System.Windows.Forms.TrackBar
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.AutoISTCall = New System.Windows.Forms.CheckBox
        Me.SetIstCall = New System.Windows.Forms.Button
        Me.fmOut20mAKorr2 = New System.Windows.Forms.NumericUpDown
        Me.lbOut20mAKorr2 = New System.Windows.Forms.Label
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.StatePID20mAKorr2 = New System.Windows.Forms.Label
        Me.StateSRG20mAKorr2 = New System.Windows.Forms.Label
        Me.SetEISTCall = New System.Windows.Forms.Button
        Me.SetSollCall = New System.Windows.Forms.Button
        Me.fmPID20mAKorr2 = New System.Windows.Forms.NumericUpDown
        Me.lbPID20mAKorr2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.lbSollVal = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.AutoSollCal = New System.Windows.Forms.Button
        Me.fmSRG20mAKorr2 = New System.Windows.Forms.NumericUpDown
        Me.lbSRG20mAKorr2 = New System.Windows.Forms.Label
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.StateDrehmoOffsetRechts = New System.Windows.Forms.Label
        Me.StateDrehmoOffsetLinks = New System.Windows.Forms.Label
        Me.Button19 = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.SetDEROffset = New System.Windows.Forms.Button
        Me.SetDELOffset = New System.Windows.Forms.Button
        Me.AutoDEROffset = New System.Windows.Forms.Button
        Me.AutoDELOffset = New System.Windows.Forms.Button
        Me.fmDrehmoOffsetRechts = New System.Windows.Forms.NumericUpDown
        Me.fmDrehmoOffsetLinks = New System.Windows.Forms.NumericUpDown
        Me.lbDrehmoOffsetRechts = New System.Windows.Forms.Label
        Me.lbDrehmoOffsetLinks = New System.Windows.Forms.Label
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.StateTorque = New System.Windows.Forms.Label
        Me.StateDrehmoKalibRechts = New System.Windows.Forms.Label
        Me.StateDrehmoKalibLinks = New System.Windows.Forms.Label
        Me.Button21 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.TrackBar2 = New System.Windows.Forms.TrackBar
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.SetT = New System.Windows.Forms.Button
        Me.SetDERCal = New System.Windows.Forms.Button
        Me.SetDELCal = New System.Windows.Forms.Button
        Me.fmLimitM = New System.Windows.Forms.NumericUpDown
        Me.fmMaxMZu = New System.Windows.Forms.NumericUpDown
        Me.fmMaxMAuf = New System.Windows.Forms.NumericUpDown
        Me.lbLimitM = New System.Windows.Forms.Label
        Me.lbMaxMZu = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.fmDrehmoKalibRechts = New System.Windows.Forms.NumericUpDown
        Me.fmDrehmoKalibLinks = New System.Windows.Forms.NumericUpDown
        Me.lbDrehmoKalibRechts = New System.Windows.Forms.Label
        Me.lbDrehmoKalibLinks = New System.Windows.Forms.Label
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.fmSerialSMART = New System.Windows.Forms.TextBox
        Me.lbSerialSMART = New System.Windows.Forms.Label
        Me.Button33 = New System.Windows.Forms.Button
        Me.Button34 = New System.Windows.Forms.Button
        Me.fmTable1 = New System.Windows.Forms.TableLayoutPanel
        Me.TabPage13 = New System.Windows.Forms.TabPage
        Me.StateBackup = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.fmBackup = New System.Windows.Forms.Button
        Me.Button23 = New System.Windows.Forms.Button
        Me.Button24 = New System.Windows.Forms.Button
        Me.TabPage14 = New System.Windows.Forms.TabPage
        Me.Button32 = New System.Windows.Forms.Button
        Me.lbAbort = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.Button25 = New System.Windows.Forms.Button
        Me.Button26 = New System.Windows.Forms.Button
        Me.WizzardTimer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button27 = New System.Windows.Forms.Button
        Me.Button28 = New System.Windows.Forms.Button
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.WizzardTimer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.fmSmartcodeLow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmSmartcodeHigh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage15.SuspendLayout()
        CType(Me.fmHWConfig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmBasisConf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.fmAntriebsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmFUnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmGMRType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmLCDGain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPotiSinn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmLCDKontrast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmInfozeile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmOut20mAKorr2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        CType(Me.fmPID20mAKorr2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.fmSRG20mAKorr2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage10.SuspendLayout()
        CType(Me.fmDrehmoOffsetRechts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmDrehmoOffsetLinks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage11.SuspendLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmLimitM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmMaxMZu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmMaxMAuf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmDrehmoKalibRechts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmDrehmoKalibLinks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage12.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage15)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Controls.Add(Me.TabPage12)
        Me.TabControl1.Controls.Add(Me.TabPage13)
        Me.TabControl1.Controls.Add(Me.TabPage14)
        Me.TabControl1.Location = New System.Drawing.Point(8, 10)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(499, 394)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.Button31)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.Button2)
        Me.TabPage1.Controls.Add(Me.fmMyCom)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(491, 368)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Start"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(138, 255)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(136, 32)
        Me.Label20.TabIndex = 109
        Me.Label20.Text = "Nach dem Reset muß die Logik neu gebootet werden"
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(19, 255)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(113, 23)
        Me.Button31.TabIndex = 108
        Me.Button31.Text = "Logik - Reset"
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(16, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(352, 152)
        Me.Label19.TabIndex = 107
        Me.Label19.Text = resources.GetString("Label19.Text")
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(416, 342)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(72, 23)
        Me.Button2.TabIndex = 106
        Me.Button2.Text = "Weiter"
        '
        'fmMyCom
        '
        Me.fmMyCom.Location = New System.Drawing.Point(19, 206)
        Me.fmMyCom.Name = "fmMyCom"
        Me.fmMyCom.Size = New System.Drawing.Size(100, 20)
        Me.fmMyCom.TabIndex = 104
        Me.fmMyCom.Text = "COM"
        Me.fmMyCom.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.fmElFabNrCode)
        Me.TabPage2.Controls.Add(Me.fmFabNrCode)
        Me.TabPage2.Controls.Add(Me.fmSerialSMARTStart)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.StateElCode)
        Me.TabPage2.Controls.Add(Me.SetElCode)
        Me.TabPage2.Controls.Add(Me.StateElSerie)
        Me.TabPage2.Controls.Add(Me.SetElSerie)
        Me.TabPage2.Controls.Add(Me.fmElSerie3)
        Me.TabPage2.Controls.Add(Me.fmElSerie4)
        Me.TabPage2.Controls.Add(Me.Button30)
        Me.TabPage2.Controls.Add(Me.fmElSerie1)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.fmElSerie2)
        Me.TabPage2.Controls.Add(Me.Button29)
        Me.TabPage2.Controls.Add(Me.StateFabNo)
        Me.TabPage2.Controls.Add(Me.fmElCodeH)
        Me.TabPage2.Controls.Add(Me.fmElFabNrH)
        Me.TabPage2.Controls.Add(Me.fmFabNrH)
        Me.TabPage2.Controls.Add(Me.SetFabNo)
        Me.TabPage2.Controls.Add(Me.Button3)
        Me.TabPage2.Controls.Add(Me.Button4)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.fmElCodeL)
        Me.TabPage2.Controls.Add(Me.fmElFabNrL)
        Me.TabPage2.Controls.Add(Me.fmFabNrL)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(491, 368)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "FabNo"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'fmElFabNrCode
        '
        Me.fmElFabNrCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmElFabNrCode.ItemHeight = 13
        Me.fmElFabNrCode.Location = New System.Drawing.Point(262, 73)
        Me.fmElFabNrCode.Name = "fmElFabNrCode"
        Me.fmElFabNrCode.Size = New System.Drawing.Size(75, 21)
        Me.fmElFabNrCode.TabIndex = 1118
        '
        'fmFabNrCode
        '
        Me.fmFabNrCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmFabNrCode.ItemHeight = 13
        Me.fmFabNrCode.Location = New System.Drawing.Point(262, 49)
        Me.fmFabNrCode.Name = "fmFabNrCode"
        Me.fmFabNrCode.Size = New System.Drawing.Size(75, 21)
        Me.fmFabNrCode.TabIndex = 1117
        '
        'fmSerialSMARTStart
        '
        Me.fmSerialSMARTStart.Location = New System.Drawing.Point(240, 9)
        Me.fmSerialSMARTStart.Name = "fmSerialSMARTStart"
        Me.fmSerialSMARTStart.Size = New System.Drawing.Size(136, 20)
        Me.fmSerialSMARTStart.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(9, 9)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(225, 38)
        Me.Label26.TabIndex = 1116
        Me.Label26.Text = "Seriennummer SOLSAREX (Etikett am Gehäuse) - Eingabe am Endprüfplatz"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'StateElCode
        '
        Me.StateElCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateElCode.Location = New System.Drawing.Point(297, 210)
        Me.StateElCode.Name = "StateElCode"
        Me.StateElCode.Size = New System.Drawing.Size(100, 23)
        Me.StateElCode.TabIndex = 1095
        Me.StateElCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SetElCode
        '
        Me.SetElCode.Location = New System.Drawing.Point(256, 210)
        Me.SetElCode.Name = "SetElCode"
        Me.SetElCode.Size = New System.Drawing.Size(32, 23)
        Me.SetElCode.TabIndex = 15
        Me.SetElCode.Text = "Set"
        '
        'StateElSerie
        '
        Me.StateElSerie.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateElSerie.Location = New System.Drawing.Point(297, 139)
        Me.StateElSerie.Name = "StateElSerie"
        Me.StateElSerie.Size = New System.Drawing.Size(100, 23)
        Me.StateElSerie.TabIndex = 1093
        Me.StateElSerie.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SetElSerie
        '
        Me.SetElSerie.Location = New System.Drawing.Point(256, 127)
        Me.SetElSerie.Name = "SetElSerie"
        Me.SetElSerie.Size = New System.Drawing.Size(32, 47)
        Me.SetElSerie.TabIndex = 11
        Me.SetElSerie.Text = "Set"
        '
        'fmElSerie3
        '
        Me.fmElSerie3.Location = New System.Drawing.Point(120, 154)
        Me.fmElSerie3.Name = "fmElSerie3"
        Me.fmElSerie3.Size = New System.Drawing.Size(64, 20)
        Me.fmElSerie3.TabIndex = 9
        Me.fmElSerie3.Text = "0"
        '
        'fmElSerie4
        '
        Me.fmElSerie4.Location = New System.Drawing.Point(192, 154)
        Me.fmElSerie4.Name = "fmElSerie4"
        Me.fmElSerie4.Size = New System.Drawing.Size(64, 20)
        Me.fmElSerie4.TabIndex = 10
        Me.fmElSerie4.Text = "0"
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(152, 106)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(75, 23)
        Me.Button30.TabIndex = 6
        Me.Button30.Text = "Random"
        '
        'fmElSerie1
        '
        Me.fmElSerie1.Location = New System.Drawing.Point(120, 130)
        Me.fmElSerie1.Name = "fmElSerie1"
        Me.fmElSerie1.Size = New System.Drawing.Size(64, 20)
        Me.fmElSerie1.TabIndex = 7
        Me.fmElSerie1.Text = "0"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(8, 138)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(112, 23)
        Me.Label17.TabIndex = 1091
        Me.Label17.Text = "ElSerie"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmElSerie2
        '
        Me.fmElSerie2.Location = New System.Drawing.Point(192, 130)
        Me.fmElSerie2.Name = "fmElSerie2"
        Me.fmElSerie2.Size = New System.Drawing.Size(64, 20)
        Me.fmElSerie2.TabIndex = 8
        Me.fmElSerie2.Text = "0"
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(152, 186)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(75, 23)
        Me.Button29.TabIndex = 12
        Me.Button29.Text = "Random"
        '
        'StateFabNo
        '
        Me.StateFabNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateFabNo.Location = New System.Drawing.Point(385, 62)
        Me.StateFabNo.Name = "StateFabNo"
        Me.StateFabNo.Size = New System.Drawing.Size(100, 23)
        Me.StateFabNo.TabIndex = 147
        Me.StateFabNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fmElCodeH
        '
        Me.fmElCodeH.Location = New System.Drawing.Point(120, 210)
        Me.fmElCodeH.Name = "fmElCodeH"
        Me.fmElCodeH.Size = New System.Drawing.Size(64, 20)
        Me.fmElCodeH.TabIndex = 13
        Me.fmElCodeH.Text = "0"
        '
        'fmElFabNrH
        '
        Me.fmElFabNrH.Location = New System.Drawing.Point(120, 74)
        Me.fmElFabNrH.Name = "fmElFabNrH"
        Me.fmElFabNrH.Size = New System.Drawing.Size(64, 20)
        Me.fmElFabNrH.TabIndex = 3
        Me.fmElFabNrH.Text = "0"
        '
        'fmFabNrH
        '
        Me.fmFabNrH.Location = New System.Drawing.Point(120, 50)
        Me.fmFabNrH.Name = "fmFabNrH"
        Me.fmFabNrH.Size = New System.Drawing.Size(64, 20)
        Me.fmFabNrH.TabIndex = 1
        Me.fmFabNrH.Text = "0"
        '
        'SetFabNo
        '
        Me.SetFabNo.Location = New System.Drawing.Point(344, 50)
        Me.SetFabNo.Name = "SetFabNo"
        Me.SetFabNo.Size = New System.Drawing.Size(32, 47)
        Me.SetFabNo.TabIndex = 5
        Me.SetFabNo.Text = "Set"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(416, 342)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(72, 23)
        Me.Button3.TabIndex = 16
        Me.Button3.Text = "Weiter"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(344, 342)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(72, 23)
        Me.Button4.TabIndex = 17
        Me.Button4.Text = "Zurück"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 210)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(112, 23)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "FabNr - Code"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 23)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "FabNr - SOLSAREX"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 23)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "FabNr - Antrieb"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmElCodeL
        '
        Me.fmElCodeL.Location = New System.Drawing.Point(192, 210)
        Me.fmElCodeL.Name = "fmElCodeL"
        Me.fmElCodeL.Size = New System.Drawing.Size(64, 20)
        Me.fmElCodeL.TabIndex = 14
        Me.fmElCodeL.Text = "0"
        '
        'fmElFabNrL
        '
        Me.fmElFabNrL.Location = New System.Drawing.Point(192, 74)
        Me.fmElFabNrL.Name = "fmElFabNrL"
        Me.fmElFabNrL.Size = New System.Drawing.Size(64, 20)
        Me.fmElFabNrL.TabIndex = 4
        Me.fmElFabNrL.Text = "0"
        '
        'fmFabNrL
        '
        Me.fmFabNrL.Location = New System.Drawing.Point(192, 50)
        Me.fmFabNrL.Name = "fmFabNrL"
        Me.fmFabNrL.Size = New System.Drawing.Size(64, 20)
        Me.fmFabNrL.TabIndex = 2
        Me.fmFabNrL.Text = "0"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lbCalibGMR)
        Me.TabPage3.Controls.Add(Me.Button5)
        Me.TabPage3.Controls.Add(Me.Button6)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(491, 368)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "GMR"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lbCalibGMR
        '
        Me.lbCalibGMR.Location = New System.Drawing.Point(16, 56)
        Me.lbCalibGMR.Name = "lbCalibGMR"
        Me.lbCalibGMR.Size = New System.Drawing.Size(112, 23)
        Me.lbCalibGMR.TabIndex = 1000
        Me.lbCalibGMR.Text = "GMR Kalib."
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(416, 342)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(72, 23)
        Me.Button5.TabIndex = 1020
        Me.Button5.Text = "Weiter"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(344, 342)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(72, 23)
        Me.Button6.TabIndex = 1010
        Me.Button6.Text = "Zurück"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(352, 32)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Drücken Sie auf Kalibrieren und befolgen Sie die Anweisungen am Display"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.StateS4Set)
        Me.TabPage4.Controls.Add(Me.Button7)
        Me.TabPage4.Controls.Add(Me.Button8)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(491, 368)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Menu S4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'StateS4Set
        '
        Me.StateS4Set.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateS4Set.Location = New System.Drawing.Point(16, 40)
        Me.StateS4Set.Name = "StateS4Set"
        Me.StateS4Set.Size = New System.Drawing.Size(264, 23)
        Me.StateS4Set.TabIndex = 147
        Me.StateS4Set.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(416, 342)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(72, 23)
        Me.Button7.TabIndex = 1010
        Me.Button7.Text = "Weiter"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(344, 342)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(72, 23)
        Me.Button8.TabIndex = 1000
        Me.Button8.Text = "Zurück"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(352, 24)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Im Menü S4 das Drehmoment-Potentiometer gegen ""0"" einstellen"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.StateS2Set)
        Me.TabPage5.Controls.Add(Me.Button9)
        Me.TabPage5.Controls.Add(Me.Button10)
        Me.TabPage5.Controls.Add(Me.Label7)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(491, 368)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Menu S2"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'StateS2Set
        '
        Me.StateS2Set.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateS2Set.Location = New System.Drawing.Point(16, 40)
        Me.StateS2Set.Name = "StateS2Set"
        Me.StateS2Set.Size = New System.Drawing.Size(264, 23)
        Me.StateS2Set.TabIndex = 146
        Me.StateS2Set.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(416, 342)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(72, 23)
        Me.Button9.TabIndex = 1010
        Me.Button9.Text = "Weiter"
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(344, 342)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(72, 23)
        Me.Button10.TabIndex = 1000
        Me.Button10.Text = "Zurück"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(352, 23)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Überprüfen Sie ob die binären Eingänge funktionieren"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.fmSmartcode)
        Me.TabPage6.Controls.Add(Me.lbselectnone)
        Me.TabPage6.Controls.Add(Me.lbselectall)
        Me.TabPage6.Controls.Add(Me.fmcb16)
        Me.TabPage6.Controls.Add(Me.fmcb15)
        Me.TabPage6.Controls.Add(Me.fmcb14)
        Me.TabPage6.Controls.Add(Me.fmcb13)
        Me.TabPage6.Controls.Add(Me.fmcb12)
        Me.TabPage6.Controls.Add(Me.fmcb11)
        Me.TabPage6.Controls.Add(Me.fmcb10)
        Me.TabPage6.Controls.Add(Me.fmcb09)
        Me.TabPage6.Controls.Add(Me.fmcb08)
        Me.TabPage6.Controls.Add(Me.fmcb07)
        Me.TabPage6.Controls.Add(Me.fmcb06)
        Me.TabPage6.Controls.Add(Me.fmcb05)
        Me.TabPage6.Controls.Add(Me.fmcb04)
        Me.TabPage6.Controls.Add(Me.fmcb03)
        Me.TabPage6.Controls.Add(Me.fmcb02)
        Me.TabPage6.Controls.Add(Me.fmcb01)
        Me.TabPage6.Controls.Add(Me.StateSmartcode)
        Me.TabPage6.Controls.Add(Me.SetSmartcode)
        Me.TabPage6.Controls.Add(Me.Button11)
        Me.TabPage6.Controls.Add(Me.Button12)
        Me.TabPage6.Controls.Add(Me.lbSmartcodeLow)
        Me.TabPage6.Controls.Add(Me.lbSmartcodeHigh)
        Me.TabPage6.Controls.Add(Me.fmSmartcodeLow)
        Me.TabPage6.Controls.Add(Me.fmSmartcodeHigh)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(491, 368)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Type"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'fmSmartcode
        '
        Me.fmSmartcode.Location = New System.Drawing.Point(224, 16)
        Me.fmSmartcode.Name = "fmSmartcode"
        Me.fmSmartcode.Size = New System.Drawing.Size(144, 20)
        Me.fmSmartcode.TabIndex = 1221
        Me.fmSmartcode.Text = "SMARTCODE Neu"
        '
        'lbselectnone
        '
        Me.lbselectnone.Location = New System.Drawing.Point(112, 312)
        Me.lbselectnone.Name = "lbselectnone"
        Me.lbselectnone.Size = New System.Drawing.Size(112, 23)
        Me.lbselectnone.TabIndex = 1200
        Me.lbselectnone.Text = "Auswahl aufheben"
        '
        'lbselectall
        '
        Me.lbselectall.Location = New System.Drawing.Point(16, 312)
        Me.lbselectall.Name = "lbselectall"
        Me.lbselectall.Size = New System.Drawing.Size(96, 23)
        Me.lbselectall.TabIndex = 1190
        Me.lbselectall.Text = "alles auswählen"
        '
        'fmcb16
        '
        Me.fmcb16.Location = New System.Drawing.Point(206, 282)
        Me.fmcb16.Name = "fmcb16"
        Me.fmcb16.Size = New System.Drawing.Size(184, 30)
        Me.fmcb16.TabIndex = 1180
        Me.fmcb16.Text = "CheckBox16"
        '
        'fmcb15
        '
        Me.fmcb15.Location = New System.Drawing.Point(208, 252)
        Me.fmcb15.Name = "fmcb15"
        Me.fmcb15.Size = New System.Drawing.Size(184, 30)
        Me.fmcb15.TabIndex = 1170
        Me.fmcb15.Text = "CheckBox15"
        '
        'fmcb14
        '
        Me.fmcb14.Location = New System.Drawing.Point(207, 222)
        Me.fmcb14.Name = "fmcb14"
        Me.fmcb14.Size = New System.Drawing.Size(184, 30)
        Me.fmcb14.TabIndex = 1160
        Me.fmcb14.Text = "CheckBox14"
        '
        'fmcb13
        '
        Me.fmcb13.Location = New System.Drawing.Point(207, 192)
        Me.fmcb13.Name = "fmcb13"
        Me.fmcb13.Size = New System.Drawing.Size(184, 30)
        Me.fmcb13.TabIndex = 1150
        Me.fmcb13.Text = "CheckBox13"
        '
        'fmcb12
        '
        Me.fmcb12.Location = New System.Drawing.Point(206, 162)
        Me.fmcb12.Name = "fmcb12"
        Me.fmcb12.Size = New System.Drawing.Size(184, 30)
        Me.fmcb12.TabIndex = 1140
        Me.fmcb12.Text = "CheckBox12"
        '
        'fmcb11
        '
        Me.fmcb11.Location = New System.Drawing.Point(206, 132)
        Me.fmcb11.Name = "fmcb11"
        Me.fmcb11.Size = New System.Drawing.Size(184, 30)
        Me.fmcb11.TabIndex = 1130
        Me.fmcb11.Text = "CheckBox11"
        '
        'fmcb10
        '
        Me.fmcb10.Location = New System.Drawing.Point(206, 102)
        Me.fmcb10.Name = "fmcb10"
        Me.fmcb10.Size = New System.Drawing.Size(184, 30)
        Me.fmcb10.TabIndex = 1120
        Me.fmcb10.Text = "CheckBox10"
        '
        'fmcb09
        '
        Me.fmcb09.Location = New System.Drawing.Point(208, 72)
        Me.fmcb09.Name = "fmcb09"
        Me.fmcb09.Size = New System.Drawing.Size(184, 30)
        Me.fmcb09.TabIndex = 1110
        Me.fmcb09.Text = "CheckBox9"
        '
        'fmcb08
        '
        Me.fmcb08.Location = New System.Drawing.Point(16, 282)
        Me.fmcb08.Name = "fmcb08"
        Me.fmcb08.Size = New System.Drawing.Size(184, 30)
        Me.fmcb08.TabIndex = 1100
        Me.fmcb08.Text = "CheckBox8"
        '
        'fmcb07
        '
        Me.fmcb07.Location = New System.Drawing.Point(16, 252)
        Me.fmcb07.Name = "fmcb07"
        Me.fmcb07.Size = New System.Drawing.Size(184, 30)
        Me.fmcb07.TabIndex = 1090
        Me.fmcb07.Text = "CheckBox7"
        '
        'fmcb06
        '
        Me.fmcb06.Location = New System.Drawing.Point(16, 222)
        Me.fmcb06.Name = "fmcb06"
        Me.fmcb06.Size = New System.Drawing.Size(184, 30)
        Me.fmcb06.TabIndex = 1080
        Me.fmcb06.Text = "CheckBox6"
        '
        'fmcb05
        '
        Me.fmcb05.Location = New System.Drawing.Point(16, 192)
        Me.fmcb05.Name = "fmcb05"
        Me.fmcb05.Size = New System.Drawing.Size(184, 30)
        Me.fmcb05.TabIndex = 1070
        Me.fmcb05.Text = "CheckBox5"
        '
        'fmcb04
        '
        Me.fmcb04.Location = New System.Drawing.Point(16, 162)
        Me.fmcb04.Name = "fmcb04"
        Me.fmcb04.Size = New System.Drawing.Size(184, 30)
        Me.fmcb04.TabIndex = 1060
        Me.fmcb04.Text = "CheckBox4"
        '
        'fmcb03
        '
        Me.fmcb03.Location = New System.Drawing.Point(16, 132)
        Me.fmcb03.Name = "fmcb03"
        Me.fmcb03.Size = New System.Drawing.Size(184, 30)
        Me.fmcb03.TabIndex = 1050
        Me.fmcb03.Text = "CheckBox3"
        '
        'fmcb02
        '
        Me.fmcb02.Checked = True
        Me.fmcb02.CheckState = System.Windows.Forms.CheckState.Checked
        Me.fmcb02.Location = New System.Drawing.Point(16, 102)
        Me.fmcb02.Name = "fmcb02"
        Me.fmcb02.Size = New System.Drawing.Size(184, 30)
        Me.fmcb02.TabIndex = 1040
        Me.fmcb02.Text = "CheckBox2"
        '
        'fmcb01
        '
        Me.fmcb01.Location = New System.Drawing.Point(16, 72)
        Me.fmcb01.Name = "fmcb01"
        Me.fmcb01.Size = New System.Drawing.Size(184, 30)
        Me.fmcb01.TabIndex = 1030
        Me.fmcb01.Text = "CheckBox1"
        '
        'StateSmartcode
        '
        Me.StateSmartcode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateSmartcode.Location = New System.Drawing.Point(208, 32)
        Me.StateSmartcode.Name = "StateSmartcode"
        Me.StateSmartcode.Size = New System.Drawing.Size(100, 23)
        Me.StateSmartcode.TabIndex = 136
        Me.StateSmartcode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SetSmartcode
        '
        Me.SetSmartcode.Location = New System.Drawing.Point(168, 16)
        Me.SetSmartcode.Name = "SetSmartcode"
        Me.SetSmartcode.Size = New System.Drawing.Size(32, 48)
        Me.SetSmartcode.TabIndex = 1020
        Me.SetSmartcode.Text = "Set"
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(416, 342)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(72, 23)
        Me.Button11.TabIndex = 1220
        Me.Button11.Text = "Weiter"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(344, 342)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(72, 23)
        Me.Button12.TabIndex = 1210
        Me.Button12.Text = "Zurück"
        '
        'lbSmartcodeLow
        '
        Me.lbSmartcodeLow.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSmartcodeLow.Location = New System.Drawing.Point(16, 16)
        Me.lbSmartcodeLow.Name = "lbSmartcodeLow"
        Me.lbSmartcodeLow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbSmartcodeLow.Size = New System.Drawing.Size(96, 16)
        Me.lbSmartcodeLow.TabIndex = 126
        Me.lbSmartcodeLow.Text = "Smartcode Low"
        Me.lbSmartcodeLow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbSmartcodeHigh
        '
        Me.lbSmartcodeHigh.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSmartcodeHigh.Location = New System.Drawing.Point(16, 40)
        Me.lbSmartcodeHigh.Name = "lbSmartcodeHigh"
        Me.lbSmartcodeHigh.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbSmartcodeHigh.Size = New System.Drawing.Size(96, 16)
        Me.lbSmartcodeHigh.TabIndex = 127
        Me.lbSmartcodeHigh.Text = "Smartcode High"
        Me.lbSmartcodeHigh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmSmartcodeLow
        '
        Me.fmSmartcodeLow.Location = New System.Drawing.Point(112, 16)
        Me.fmSmartcodeLow.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.fmSmartcodeLow.Name = "fmSmartcodeLow"
        Me.fmSmartcodeLow.Size = New System.Drawing.Size(56, 20)
        Me.fmSmartcodeLow.TabIndex = 1000
        Me.fmSmartcodeLow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmSmartcodeLow.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'fmSmartcodeHigh
        '
        Me.fmSmartcodeHigh.Location = New System.Drawing.Point(112, 40)
        Me.fmSmartcodeHigh.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.fmSmartcodeHigh.Name = "fmSmartcodeHigh"
        Me.fmSmartcodeHigh.Size = New System.Drawing.Size(56, 20)
        Me.fmSmartcodeHigh.TabIndex = 1010
        Me.fmSmartcodeHigh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.fmBasisConfdb)
        Me.TabPage15.Controls.Add(Me.Button39)
        Me.TabPage15.Controls.Add(Me.fmBasisConfcb16)
        Me.TabPage15.Controls.Add(Me.fmBasisConfcb15)
        Me.TabPage15.Controls.Add(Me.fmBasisConfcb14)
        Me.TabPage15.Controls.Add(Me.fmBasisConfcb13)
        Me.TabPage15.Controls.Add(Me.fmHWConfcb16)
        Me.TabPage15.Controls.Add(Me.fmHWConfcb15)
        Me.TabPage15.Controls.Add(Me.fmHWConfcb14)
        Me.TabPage15.Controls.Add(Me.fmHWConfcb13)
        Me.TabPage15.Controls.Add(Me.fmBasisConfcb12)
        Me.TabPage15.Controls.Add(Me.fmBasisConfcb11)
        Me.TabPage15.Controls.Add(Me.fmHWConfcb12)
        Me.TabPage15.Controls.Add(Me.fmHWConfcb11)
        Me.TabPage15.Controls.Add(Me.fmHWConfcb10)
        Me.TabPage15.Controls.Add(Me.fmHWConfcb09)
        Me.TabPage15.Controls.Add(Me.fmBasisConfcb08)
        Me.TabPage15.Controls.Add(Me.fmBasisConfcb07)
        Me.TabPage15.Controls.Add(Me.fmBasisConfcb06)
        Me.TabPage15.Controls.Add(Me.fmBasisConfcb05)
        Me.TabPage15.Controls.Add(Me.fmBasisConfcb04)
        Me.TabPage15.Controls.Add(Me.fmBasisConfcb03)
        Me.TabPage15.Controls.Add(Me.fmBasisConfcb02)
        Me.TabPage15.Controls.Add(Me.fmBasisConfcb01)
        Me.TabPage15.Controls.Add(Me.fmHWConfcb08)
        Me.TabPage15.Controls.Add(Me.fmHWConfcb07)
        Me.TabPage15.Controls.Add(Me.fmHWConfcb06)
        Me.TabPage15.Controls.Add(Me.fmHWConfcb05)
        Me.TabPage15.Controls.Add(Me.fmHWConfcb04)
        Me.TabPage15.Controls.Add(Me.fmHWConfcb03)
        Me.TabPage15.Controls.Add(Me.fmHWConfcb02)
        Me.TabPage15.Controls.Add(Me.fmHWConfcb01)
        Me.TabPage15.Controls.Add(Me.SetConfigCode)
        Me.TabPage15.Controls.Add(Me.Button38)
        Me.TabPage15.Controls.Add(Me.Label28)
        Me.TabPage15.Controls.Add(Me.Label29)
        Me.TabPage15.Controls.Add(Me.fmHWConfig)
        Me.TabPage15.Controls.Add(Me.fmBasisConf)
        Me.TabPage15.Controls.Add(Me.StateConfigCode)
        Me.TabPage15.Location = New System.Drawing.Point(4, 22)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage15.Size = New System.Drawing.Size(491, 368)
        Me.TabPage15.TabIndex = 14
        Me.TabPage15.Text = "Config"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'fmBasisConfdb
        '
        Me.fmBasisConfdb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmBasisConfdb.ItemHeight = 13
        Me.fmBasisConfdb.Location = New System.Drawing.Point(230, 205)
        Me.fmBasisConfdb.Name = "fmBasisConfdb"
        Me.fmBasisConfdb.Size = New System.Drawing.Size(209, 21)
        Me.fmBasisConfdb.TabIndex = 1001
        '
        'Button39
        '
        Me.Button39.Location = New System.Drawing.Point(344, 342)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(72, 23)
        Me.Button39.TabIndex = 38
        Me.Button39.Text = "Zurück"
        '
        'fmBasisConfcb16
        '
        Me.fmBasisConfcb16.Location = New System.Drawing.Point(230, 327)
        Me.fmBasisConfcb16.Name = "fmBasisConfcb16"
        Me.fmBasisConfcb16.Size = New System.Drawing.Size(184, 24)
        Me.fmBasisConfcb16.TabIndex = 37
        Me.fmBasisConfcb16.Text = "CheckBox16"
        '
        'fmBasisConfcb15
        '
        Me.fmBasisConfcb15.Location = New System.Drawing.Point(230, 308)
        Me.fmBasisConfcb15.Name = "fmBasisConfcb15"
        Me.fmBasisConfcb15.Size = New System.Drawing.Size(184, 24)
        Me.fmBasisConfcb15.TabIndex = 36
        Me.fmBasisConfcb15.Text = "CheckBox17"
        '
        'fmBasisConfcb14
        '
        Me.fmBasisConfcb14.Location = New System.Drawing.Point(230, 289)
        Me.fmBasisConfcb14.Name = "fmBasisConfcb14"
        Me.fmBasisConfcb14.Size = New System.Drawing.Size(184, 24)
        Me.fmBasisConfcb14.TabIndex = 35
        Me.fmBasisConfcb14.Text = "CheckBox18"
        '
        'fmBasisConfcb13
        '
        Me.fmBasisConfcb13.Location = New System.Drawing.Point(230, 270)
        Me.fmBasisConfcb13.Name = "fmBasisConfcb13"
        Me.fmBasisConfcb13.Size = New System.Drawing.Size(184, 24)
        Me.fmBasisConfcb13.TabIndex = 34
        Me.fmBasisConfcb13.Text = "CheckBox15"
        '
        'fmHWConfcb16
        '
        Me.fmHWConfcb16.Location = New System.Drawing.Point(16, 326)
        Me.fmHWConfcb16.Name = "fmHWConfcb16"
        Me.fmHWConfcb16.Size = New System.Drawing.Size(184, 24)
        Me.fmHWConfcb16.TabIndex = 17
        Me.fmHWConfcb16.Text = "CheckBox5"
        '
        'fmHWConfcb15
        '
        Me.fmHWConfcb15.Location = New System.Drawing.Point(16, 307)
        Me.fmHWConfcb15.Name = "fmHWConfcb15"
        Me.fmHWConfcb15.Size = New System.Drawing.Size(184, 24)
        Me.fmHWConfcb15.TabIndex = 16
        Me.fmHWConfcb15.Text = "CheckBox5"
        '
        'fmHWConfcb14
        '
        Me.fmHWConfcb14.Location = New System.Drawing.Point(16, 288)
        Me.fmHWConfcb14.Name = "fmHWConfcb14"
        Me.fmHWConfcb14.Size = New System.Drawing.Size(184, 24)
        Me.fmHWConfcb14.TabIndex = 15
        Me.fmHWConfcb14.Text = "CheckBox5"
        '
        'fmHWConfcb13
        '
        Me.fmHWConfcb13.Location = New System.Drawing.Point(16, 269)
        Me.fmHWConfcb13.Name = "fmHWConfcb13"
        Me.fmHWConfcb13.Size = New System.Drawing.Size(184, 24)
        Me.fmHWConfcb13.TabIndex = 14
        Me.fmHWConfcb13.Text = "CheckBox5"
        '
        'fmBasisConfcb12
        '
        Me.fmBasisConfcb12.Location = New System.Drawing.Point(230, 251)
        Me.fmBasisConfcb12.Name = "fmBasisConfcb12"
        Me.fmBasisConfcb12.Size = New System.Drawing.Size(184, 24)
        Me.fmBasisConfcb12.TabIndex = 33
        Me.fmBasisConfcb12.Text = "CheckBox15"
        '
        'fmBasisConfcb11
        '
        Me.fmBasisConfcb11.Location = New System.Drawing.Point(230, 232)
        Me.fmBasisConfcb11.Name = "fmBasisConfcb11"
        Me.fmBasisConfcb11.Size = New System.Drawing.Size(184, 24)
        Me.fmBasisConfcb11.TabIndex = 32
        Me.fmBasisConfcb11.Text = "CheckBox16"
        '
        'fmHWConfcb12
        '
        Me.fmHWConfcb12.Location = New System.Drawing.Point(16, 250)
        Me.fmHWConfcb12.Name = "fmHWConfcb12"
        Me.fmHWConfcb12.Size = New System.Drawing.Size(184, 24)
        Me.fmHWConfcb12.TabIndex = 13
        Me.fmHWConfcb12.Text = "CheckBox5"
        '
        'fmHWConfcb11
        '
        Me.fmHWConfcb11.Location = New System.Drawing.Point(16, 231)
        Me.fmHWConfcb11.Name = "fmHWConfcb11"
        Me.fmHWConfcb11.Size = New System.Drawing.Size(184, 24)
        Me.fmHWConfcb11.TabIndex = 12
        Me.fmHWConfcb11.Text = "CheckBox5"
        '
        'fmHWConfcb10
        '
        Me.fmHWConfcb10.Location = New System.Drawing.Point(16, 212)
        Me.fmHWConfcb10.Name = "fmHWConfcb10"
        Me.fmHWConfcb10.Size = New System.Drawing.Size(184, 24)
        Me.fmHWConfcb10.TabIndex = 11
        Me.fmHWConfcb10.Text = "CheckBox5"
        '
        'fmHWConfcb09
        '
        Me.fmHWConfcb09.Checked = True
        Me.fmHWConfcb09.CheckState = System.Windows.Forms.CheckState.Checked
        Me.fmHWConfcb09.Location = New System.Drawing.Point(16, 193)
        Me.fmHWConfcb09.Name = "fmHWConfcb09"
        Me.fmHWConfcb09.Size = New System.Drawing.Size(184, 24)
        Me.fmHWConfcb09.TabIndex = 10
        Me.fmHWConfcb09.Text = "CheckBox5"
        '
        'fmBasisConfcb08
        '
        Me.fmBasisConfcb08.Location = New System.Drawing.Point(230, 175)
        Me.fmBasisConfcb08.Name = "fmBasisConfcb08"
        Me.fmBasisConfcb08.Size = New System.Drawing.Size(184, 24)
        Me.fmBasisConfcb08.TabIndex = 29
        Me.fmBasisConfcb08.Text = "CheckBox15"
        '
        'fmBasisConfcb07
        '
        Me.fmBasisConfcb07.Location = New System.Drawing.Point(230, 156)
        Me.fmBasisConfcb07.Name = "fmBasisConfcb07"
        Me.fmBasisConfcb07.Size = New System.Drawing.Size(184, 24)
        Me.fmBasisConfcb07.TabIndex = 28
        Me.fmBasisConfcb07.Text = "CheckBox16"
        '
        'fmBasisConfcb06
        '
        Me.fmBasisConfcb06.Location = New System.Drawing.Point(230, 137)
        Me.fmBasisConfcb06.Name = "fmBasisConfcb06"
        Me.fmBasisConfcb06.Size = New System.Drawing.Size(184, 24)
        Me.fmBasisConfcb06.TabIndex = 27
        Me.fmBasisConfcb06.Text = "CheckBox17"
        '
        'fmBasisConfcb05
        '
        Me.fmBasisConfcb05.Checked = True
        Me.fmBasisConfcb05.CheckState = System.Windows.Forms.CheckState.Checked
        Me.fmBasisConfcb05.Location = New System.Drawing.Point(230, 118)
        Me.fmBasisConfcb05.Name = "fmBasisConfcb05"
        Me.fmBasisConfcb05.Size = New System.Drawing.Size(184, 24)
        Me.fmBasisConfcb05.TabIndex = 26
        Me.fmBasisConfcb05.Text = "CheckBox18"
        '
        'fmBasisConfcb04
        '
        Me.fmBasisConfcb04.Location = New System.Drawing.Point(230, 99)
        Me.fmBasisConfcb04.Name = "fmBasisConfcb04"
        Me.fmBasisConfcb04.Size = New System.Drawing.Size(184, 24)
        Me.fmBasisConfcb04.TabIndex = 25
        Me.fmBasisConfcb04.Text = "CheckBox9"
        '
        'fmBasisConfcb03
        '
        Me.fmBasisConfcb03.Location = New System.Drawing.Point(230, 79)
        Me.fmBasisConfcb03.Name = "fmBasisConfcb03"
        Me.fmBasisConfcb03.Size = New System.Drawing.Size(184, 24)
        Me.fmBasisConfcb03.TabIndex = 24
        Me.fmBasisConfcb03.Text = "CheckBox10"
        '
        'fmBasisConfcb02
        '
        Me.fmBasisConfcb02.Location = New System.Drawing.Point(230, 60)
        Me.fmBasisConfcb02.Name = "fmBasisConfcb02"
        Me.fmBasisConfcb02.Size = New System.Drawing.Size(184, 24)
        Me.fmBasisConfcb02.TabIndex = 23
        Me.fmBasisConfcb02.Text = "CheckBox11"
        '
        'fmBasisConfcb01
        '
        Me.fmBasisConfcb01.Location = New System.Drawing.Point(230, 41)
        Me.fmBasisConfcb01.Name = "fmBasisConfcb01"
        Me.fmBasisConfcb01.Size = New System.Drawing.Size(184, 24)
        Me.fmBasisConfcb01.TabIndex = 22
        Me.fmBasisConfcb01.Text = "CheckBox12"
        '
        'fmHWConfcb08
        '
        Me.fmHWConfcb08.Checked = True
        Me.fmHWConfcb08.CheckState = System.Windows.Forms.CheckState.Checked
        Me.fmHWConfcb08.Location = New System.Drawing.Point(16, 174)
        Me.fmHWConfcb08.Name = "fmHWConfcb08"
        Me.fmHWConfcb08.Size = New System.Drawing.Size(184, 24)
        Me.fmHWConfcb08.TabIndex = 9
        Me.fmHWConfcb08.Text = "CheckBox5"
        '
        'fmHWConfcb07
        '
        Me.fmHWConfcb07.Location = New System.Drawing.Point(16, 155)
        Me.fmHWConfcb07.Name = "fmHWConfcb07"
        Me.fmHWConfcb07.Size = New System.Drawing.Size(184, 24)
        Me.fmHWConfcb07.TabIndex = 8
        Me.fmHWConfcb07.Text = "CheckBox6"
        '
        'fmHWConfcb06
        '
        Me.fmHWConfcb06.Location = New System.Drawing.Point(16, 136)
        Me.fmHWConfcb06.Name = "fmHWConfcb06"
        Me.fmHWConfcb06.Size = New System.Drawing.Size(184, 24)
        Me.fmHWConfcb06.TabIndex = 7
        Me.fmHWConfcb06.Text = "CheckBox7"
        '
        'fmHWConfcb05
        '
        Me.fmHWConfcb05.Location = New System.Drawing.Point(16, 117)
        Me.fmHWConfcb05.Name = "fmHWConfcb05"
        Me.fmHWConfcb05.Size = New System.Drawing.Size(184, 24)
        Me.fmHWConfcb05.TabIndex = 6
        Me.fmHWConfcb05.Text = "CheckBox8"
        '
        'fmHWConfcb04
        '
        Me.fmHWConfcb04.Location = New System.Drawing.Point(16, 98)
        Me.fmHWConfcb04.Name = "fmHWConfcb04"
        Me.fmHWConfcb04.Size = New System.Drawing.Size(184, 24)
        Me.fmHWConfcb04.TabIndex = 5
        Me.fmHWConfcb04.Text = "CheckBox4"
        '
        'fmHWConfcb03
        '
        Me.fmHWConfcb03.Location = New System.Drawing.Point(16, 79)
        Me.fmHWConfcb03.Name = "fmHWConfcb03"
        Me.fmHWConfcb03.Size = New System.Drawing.Size(184, 24)
        Me.fmHWConfcb03.TabIndex = 4
        Me.fmHWConfcb03.Text = "CheckBox3"
        '
        'fmHWConfcb02
        '
        Me.fmHWConfcb02.Location = New System.Drawing.Point(16, 60)
        Me.fmHWConfcb02.Name = "fmHWConfcb02"
        Me.fmHWConfcb02.Size = New System.Drawing.Size(184, 24)
        Me.fmHWConfcb02.TabIndex = 3
        Me.fmHWConfcb02.Text = "CheckBox2"
        '
        'fmHWConfcb01
        '
        Me.fmHWConfcb01.Location = New System.Drawing.Point(16, 41)
        Me.fmHWConfcb01.Name = "fmHWConfcb01"
        Me.fmHWConfcb01.Size = New System.Drawing.Size(184, 24)
        Me.fmHWConfcb01.TabIndex = 2
        Me.fmHWConfcb01.Text = "CheckBox1"
        '
        'SetConfigCode
        '
        Me.SetConfigCode.Location = New System.Drawing.Point(396, 16)
        Me.SetConfigCode.Name = "SetConfigCode"
        Me.SetConfigCode.Size = New System.Drawing.Size(32, 20)
        Me.SetConfigCode.TabIndex = 20
        Me.SetConfigCode.Text = "Set"
        '
        'Button38
        '
        Me.Button38.Location = New System.Drawing.Point(416, 342)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(72, 23)
        Me.Button38.TabIndex = 39
        Me.Button38.Text = "Weiter"
        '
        'Label28
        '
        Me.Label28.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label28.Location = New System.Drawing.Point(16, 16)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(122, 16)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Hardwarekonfiguration"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label29.Location = New System.Drawing.Point(230, 16)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(98, 16)
        Me.Label29.TabIndex = 18
        Me.Label29.Text = "Basiskonfiguration"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmHWConfig
        '
        Me.fmHWConfig.Location = New System.Drawing.Point(144, 16)
        Me.fmHWConfig.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.fmHWConfig.Name = "fmHWConfig"
        Me.fmHWConfig.Size = New System.Drawing.Size(56, 20)
        Me.fmHWConfig.TabIndex = 1
        Me.fmHWConfig.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmHWConfig.Value = New Decimal(New Integer() {384, 0, 0, 0})
        '
        'fmBasisConf
        '
        Me.fmBasisConf.Location = New System.Drawing.Point(334, 16)
        Me.fmBasisConf.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.fmBasisConf.Name = "fmBasisConf"
        Me.fmBasisConf.Size = New System.Drawing.Size(56, 20)
        Me.fmBasisConf.TabIndex = 19
        Me.fmBasisConf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmBasisConf.Value = New Decimal(New Integer() {16, 0, 0, 0})
        '
        'StateConfigCode
        '
        Me.StateConfigCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateConfigCode.Location = New System.Drawing.Point(434, 16)
        Me.StateConfigCode.Name = "StateConfigCode"
        Me.StateConfigCode.Size = New System.Drawing.Size(51, 23)
        Me.StateConfigCode.TabIndex = 21
        Me.StateConfigCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.fmProjektSub)
        Me.TabPage7.Controls.Add(Me.StateKKS)
        Me.TabPage7.Controls.Add(Me.SetKKS)
        Me.TabPage7.Controls.Add(Me.lbKKS)
        Me.TabPage7.Controls.Add(Me.fmKKS)
        Me.TabPage7.Controls.Add(Me.StateProjekt)
        Me.TabPage7.Controls.Add(Me.SetProjekt)
        Me.TabPage7.Controls.Add(Me.Label24)
        Me.TabPage7.Controls.Add(Me.fmProjekt)
        Me.TabPage7.Controls.Add(Me.StateAntriebsnr)
        Me.TabPage7.Controls.Add(Me.SetAntriebsnr)
        Me.TabPage7.Controls.Add(Me.Label22)
        Me.TabPage7.Controls.Add(Me.fmAntriebsnr)
        Me.TabPage7.Controls.Add(Me.StateFUnr)
        Me.TabPage7.Controls.Add(Me.SetFUnr)
        Me.TabPage7.Controls.Add(Me.Label25)
        Me.TabPage7.Controls.Add(Me.fmFUnr)
        Me.TabPage7.Controls.Add(Me.StateGMRType)
        Me.TabPage7.Controls.Add(Me.SetGMRType)
        Me.TabPage7.Controls.Add(Me.Label23)
        Me.TabPage7.Controls.Add(Me.fmGMRType)
        Me.TabPage7.Controls.Add(Me.StateLCDGain)
        Me.TabPage7.Controls.Add(Me.SetLCDGain)
        Me.TabPage7.Controls.Add(Me.Label21)
        Me.TabPage7.Controls.Add(Me.fmLCDGain)
        Me.TabPage7.Controls.Add(Me.StateLCDKontrast)
        Me.TabPage7.Controls.Add(Me.StatePotiSinn)
        Me.TabPage7.Controls.Add(Me.StateInfozeile)
        Me.TabPage7.Controls.Add(Me.StateSprache)
        Me.TabPage7.Controls.Add(Me.SetLCD)
        Me.TabPage7.Controls.Add(Me.SetRot)
        Me.TabPage7.Controls.Add(Me.lbPotiSinn)
        Me.TabPage7.Controls.Add(Me.lbLCDKontrast)
        Me.TabPage7.Controls.Add(Me.fmPotiSinn)
        Me.TabPage7.Controls.Add(Me.fmLCDKontrast)
        Me.TabPage7.Controls.Add(Me.SetInfoZeile)
        Me.TabPage7.Controls.Add(Me.SetLanguage)
        Me.TabPage7.Controls.Add(Me.Button13)
        Me.TabPage7.Controls.Add(Me.Button14)
        Me.TabPage7.Controls.Add(Me.lbSprache)
        Me.TabPage7.Controls.Add(Me.fmSprache)
        Me.TabPage7.Controls.Add(Me.lbInfozeile)
        Me.TabPage7.Controls.Add(Me.fmInfozeile)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(491, 368)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Language"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'fmProjektSub
        '
        Me.fmProjektSub.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmProjektSub.ItemHeight = 13
        Me.fmProjektSub.Location = New System.Drawing.Point(200, 208)
        Me.fmProjektSub.Name = "fmProjektSub"
        Me.fmProjektSub.Size = New System.Drawing.Size(104, 21)
        Me.fmProjektSub.TabIndex = 1115
        '
        'StateKKS
        '
        Me.StateKKS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateKKS.Location = New System.Drawing.Point(336, 232)
        Me.StateKKS.Name = "StateKKS"
        Me.StateKKS.Size = New System.Drawing.Size(56, 23)
        Me.StateKKS.TabIndex = 1113
        Me.StateKKS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SetKKS
        '
        Me.SetKKS.Location = New System.Drawing.Point(304, 232)
        Me.SetKKS.Name = "SetKKS"
        Me.SetKKS.Size = New System.Drawing.Size(32, 24)
        Me.SetKKS.TabIndex = 1114
        Me.SetKKS.Text = "Set"
        '
        'lbKKS
        '
        Me.lbKKS.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbKKS.Location = New System.Drawing.Point(8, 232)
        Me.lbKKS.Name = "lbKKS"
        Me.lbKKS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbKKS.Size = New System.Drawing.Size(72, 16)
        Me.lbKKS.TabIndex = 1112
        Me.lbKKS.Text = "KKS-number"
        Me.lbKKS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmKKS
        '
        Me.fmKKS.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.fmKKS.Location = New System.Drawing.Point(80, 232)
        Me.fmKKS.MaxLength = 15
        Me.fmKKS.Name = "fmKKS"
        Me.fmKKS.Size = New System.Drawing.Size(224, 20)
        Me.fmKKS.TabIndex = 18
        '
        'StateProjekt
        '
        Me.StateProjekt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateProjekt.Location = New System.Drawing.Point(336, 208)
        Me.StateProjekt.Name = "StateProjekt"
        Me.StateProjekt.Size = New System.Drawing.Size(56, 23)
        Me.StateProjekt.TabIndex = 1108
        Me.StateProjekt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SetProjekt
        '
        Me.SetProjekt.Location = New System.Drawing.Point(304, 208)
        Me.SetProjekt.Name = "SetProjekt"
        Me.SetProjekt.Size = New System.Drawing.Size(32, 24)
        Me.SetProjekt.TabIndex = 1110
        Me.SetProjekt.Text = "Set"
        '
        'Label24
        '
        Me.Label24.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label24.Location = New System.Drawing.Point(8, 208)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(40, 16)
        Me.Label24.TabIndex = 1107
        Me.Label24.Text = "Projekt"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmProjekt
        '
        Me.fmProjekt.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmProjekt.ItemHeight = 13
        Me.fmProjekt.Location = New System.Drawing.Point(48, 208)
        Me.fmProjekt.Name = "fmProjekt"
        Me.fmProjekt.Size = New System.Drawing.Size(152, 21)
        Me.fmProjekt.TabIndex = 1109
        '
        'StateAntriebsnr
        '
        Me.StateAntriebsnr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateAntriebsnr.Location = New System.Drawing.Point(200, 184)
        Me.StateAntriebsnr.Name = "StateAntriebsnr"
        Me.StateAntriebsnr.Size = New System.Drawing.Size(100, 23)
        Me.StateAntriebsnr.TabIndex = 1104
        Me.StateAntriebsnr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SetAntriebsnr
        '
        Me.SetAntriebsnr.Location = New System.Drawing.Point(168, 184)
        Me.SetAntriebsnr.Name = "SetAntriebsnr"
        Me.SetAntriebsnr.Size = New System.Drawing.Size(32, 24)
        Me.SetAntriebsnr.TabIndex = 1106
        Me.SetAntriebsnr.Text = "Set"
        '
        'Label22
        '
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(16, 184)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(96, 16)
        Me.Label22.TabIndex = 1103
        Me.Label22.Text = "Actuator type"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmAntriebsnr
        '
        Me.fmAntriebsnr.Location = New System.Drawing.Point(112, 184)
        Me.fmAntriebsnr.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.fmAntriebsnr.Name = "fmAntriebsnr"
        Me.fmAntriebsnr.Size = New System.Drawing.Size(56, 20)
        Me.fmAntriebsnr.TabIndex = 1105
        Me.fmAntriebsnr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmAntriebsnr.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'StateFUnr
        '
        Me.StateFUnr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateFUnr.Location = New System.Drawing.Point(200, 160)
        Me.StateFUnr.Name = "StateFUnr"
        Me.StateFUnr.Size = New System.Drawing.Size(100, 23)
        Me.StateFUnr.TabIndex = 1100
        Me.StateFUnr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SetFUnr
        '
        Me.SetFUnr.Location = New System.Drawing.Point(168, 160)
        Me.SetFUnr.Name = "SetFUnr"
        Me.SetFUnr.Size = New System.Drawing.Size(32, 24)
        Me.SetFUnr.TabIndex = 1102
        Me.SetFUnr.Text = "Set"
        '
        'Label25
        '
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(16, 160)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(96, 16)
        Me.Label25.TabIndex = 1099
        Me.Label25.Text = "FU type"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmFUnr
        '
        Me.fmFUnr.Location = New System.Drawing.Point(112, 160)
        Me.fmFUnr.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.fmFUnr.Name = "fmFUnr"
        Me.fmFUnr.Size = New System.Drawing.Size(56, 20)
        Me.fmFUnr.TabIndex = 1101
        Me.fmFUnr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmFUnr.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'StateGMRType
        '
        Me.StateGMRType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateGMRType.Location = New System.Drawing.Point(200, 136)
        Me.StateGMRType.Name = "StateGMRType"
        Me.StateGMRType.Size = New System.Drawing.Size(100, 23)
        Me.StateGMRType.TabIndex = 1096
        Me.StateGMRType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SetGMRType
        '
        Me.SetGMRType.Location = New System.Drawing.Point(168, 136)
        Me.SetGMRType.Name = "SetGMRType"
        Me.SetGMRType.Size = New System.Drawing.Size(32, 24)
        Me.SetGMRType.TabIndex = 1098
        Me.SetGMRType.Text = "Set"
        '
        'Label23
        '
        Me.Label23.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label23.Location = New System.Drawing.Point(16, 136)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(96, 16)
        Me.Label23.TabIndex = 1095
        Me.Label23.Text = "GMR type"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmGMRType
        '
        Me.fmGMRType.Location = New System.Drawing.Point(112, 136)
        Me.fmGMRType.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.fmGMRType.Name = "fmGMRType"
        Me.fmGMRType.Size = New System.Drawing.Size(56, 20)
        Me.fmGMRType.TabIndex = 1097
        Me.fmGMRType.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmGMRType.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'StateLCDGain
        '
        Me.StateLCDGain.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateLCDGain.Location = New System.Drawing.Point(200, 112)
        Me.StateLCDGain.Name = "StateLCDGain"
        Me.StateLCDGain.Size = New System.Drawing.Size(100, 23)
        Me.StateLCDGain.TabIndex = 1092
        Me.StateLCDGain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SetLCDGain
        '
        Me.SetLCDGain.Location = New System.Drawing.Point(168, 112)
        Me.SetLCDGain.Name = "SetLCDGain"
        Me.SetLCDGain.Size = New System.Drawing.Size(32, 24)
        Me.SetLCDGain.TabIndex = 1094
        Me.SetLCDGain.Text = "Set"
        '
        'Label21
        '
        Me.Label21.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label21.Location = New System.Drawing.Point(16, 112)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(96, 16)
        Me.Label21.TabIndex = 1091
        Me.Label21.Text = "LCD gain"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmLCDGain
        '
        Me.fmLCDGain.Location = New System.Drawing.Point(112, 112)
        Me.fmLCDGain.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.fmLCDGain.Name = "fmLCDGain"
        Me.fmLCDGain.Size = New System.Drawing.Size(56, 20)
        Me.fmLCDGain.TabIndex = 1093
        Me.fmLCDGain.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmLCDGain.Value = New Decimal(New Integer() {500, 0, 0, 0})
        '
        'StateLCDKontrast
        '
        Me.StateLCDKontrast.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateLCDKontrast.Location = New System.Drawing.Point(200, 88)
        Me.StateLCDKontrast.Name = "StateLCDKontrast"
        Me.StateLCDKontrast.Size = New System.Drawing.Size(100, 23)
        Me.StateLCDKontrast.TabIndex = 140
        Me.StateLCDKontrast.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatePotiSinn
        '
        Me.StatePotiSinn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatePotiSinn.Location = New System.Drawing.Point(200, 64)
        Me.StatePotiSinn.Name = "StatePotiSinn"
        Me.StatePotiSinn.Size = New System.Drawing.Size(100, 23)
        Me.StatePotiSinn.TabIndex = 139
        Me.StatePotiSinn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StateInfozeile
        '
        Me.StateInfozeile.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateInfozeile.Location = New System.Drawing.Point(200, 40)
        Me.StateInfozeile.Name = "StateInfozeile"
        Me.StateInfozeile.Size = New System.Drawing.Size(100, 23)
        Me.StateInfozeile.TabIndex = 138
        Me.StateInfozeile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StateSprache
        '
        Me.StateSprache.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateSprache.Location = New System.Drawing.Point(200, 16)
        Me.StateSprache.Name = "StateSprache"
        Me.StateSprache.Size = New System.Drawing.Size(100, 23)
        Me.StateSprache.TabIndex = 137
        Me.StateSprache.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SetLCD
        '
        Me.SetLCD.Location = New System.Drawing.Point(168, 88)
        Me.SetLCD.Name = "SetLCD"
        Me.SetLCD.Size = New System.Drawing.Size(32, 24)
        Me.SetLCD.TabIndex = 1070
        Me.SetLCD.Text = "Set"
        '
        'SetRot
        '
        Me.SetRot.Location = New System.Drawing.Point(168, 64)
        Me.SetRot.Name = "SetRot"
        Me.SetRot.Size = New System.Drawing.Size(32, 24)
        Me.SetRot.TabIndex = 1050
        Me.SetRot.Text = "Set"
        '
        'lbPotiSinn
        '
        Me.lbPotiSinn.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPotiSinn.Location = New System.Drawing.Point(16, 64)
        Me.lbPotiSinn.Name = "lbPotiSinn"
        Me.lbPotiSinn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbPotiSinn.Size = New System.Drawing.Size(96, 16)
        Me.lbPotiSinn.TabIndex = 130
        Me.lbPotiSinn.Text = "Rot. sense pos."
        Me.lbPotiSinn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbLCDKontrast
        '
        Me.lbLCDKontrast.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbLCDKontrast.Location = New System.Drawing.Point(16, 88)
        Me.lbLCDKontrast.Name = "lbLCDKontrast"
        Me.lbLCDKontrast.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbLCDKontrast.Size = New System.Drawing.Size(96, 16)
        Me.lbLCDKontrast.TabIndex = 131
        Me.lbLCDKontrast.Text = "LCD contrast"
        Me.lbLCDKontrast.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmPotiSinn
        '
        Me.fmPotiSinn.Location = New System.Drawing.Point(112, 64)
        Me.fmPotiSinn.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.fmPotiSinn.Name = "fmPotiSinn"
        Me.fmPotiSinn.Size = New System.Drawing.Size(56, 20)
        Me.fmPotiSinn.TabIndex = 1040
        Me.fmPotiSinn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fmLCDKontrast
        '
        Me.fmLCDKontrast.Location = New System.Drawing.Point(112, 88)
        Me.fmLCDKontrast.Maximum = New Decimal(New Integer() {254, 0, 0, 0})
        Me.fmLCDKontrast.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.fmLCDKontrast.Name = "fmLCDKontrast"
        Me.fmLCDKontrast.Size = New System.Drawing.Size(56, 20)
        Me.fmLCDKontrast.TabIndex = 1060
        Me.fmLCDKontrast.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmLCDKontrast.Value = New Decimal(New Integer() {220, 0, 0, 0})
        '
        'SetInfoZeile
        '
        Me.SetInfoZeile.Location = New System.Drawing.Point(168, 40)
        Me.SetInfoZeile.Name = "SetInfoZeile"
        Me.SetInfoZeile.Size = New System.Drawing.Size(32, 24)
        Me.SetInfoZeile.TabIndex = 1030
        Me.SetInfoZeile.Text = "Set"
        '
        'SetLanguage
        '
        Me.SetLanguage.Location = New System.Drawing.Point(168, 16)
        Me.SetLanguage.Name = "SetLanguage"
        Me.SetLanguage.Size = New System.Drawing.Size(32, 24)
        Me.SetLanguage.TabIndex = 1010
        Me.SetLanguage.Text = "Set"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(416, 342)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(72, 23)
        Me.Button13.TabIndex = 1090
        Me.Button13.Text = "Weiter"
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(344, 342)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(72, 23)
        Me.Button14.TabIndex = 1080
        Me.Button14.Text = "Zurück"
        '
        'lbSprache
        '
        Me.lbSprache.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSprache.Location = New System.Drawing.Point(16, 16)
        Me.lbSprache.Name = "lbSprache"
        Me.lbSprache.Size = New System.Drawing.Size(56, 16)
        Me.lbSprache.TabIndex = 114
        Me.lbSprache.Text = "Language"
        Me.lbSprache.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmSprache
        '
        Me.fmSprache.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmSprache.ItemHeight = 13
        Me.fmSprache.Location = New System.Drawing.Point(72, 16)
        Me.fmSprache.Name = "fmSprache"
        Me.fmSprache.Size = New System.Drawing.Size(96, 21)
        Me.fmSprache.TabIndex = 1000
        '
        'lbInfozeile
        '
        Me.lbInfozeile.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbInfozeile.Location = New System.Drawing.Point(16, 40)
        Me.lbInfozeile.Name = "lbInfozeile"
        Me.lbInfozeile.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbInfozeile.Size = New System.Drawing.Size(96, 16)
        Me.lbInfozeile.TabIndex = 116
        Me.lbInfozeile.Text = "Info display"
        Me.lbInfozeile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmInfozeile
        '
        Me.fmInfozeile.Location = New System.Drawing.Point(112, 40)
        Me.fmInfozeile.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.fmInfozeile.Name = "fmInfozeile"
        Me.fmInfozeile.Size = New System.Drawing.Size(56, 20)
        Me.fmInfozeile.TabIndex = 1020
        Me.fmInfozeile.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.StateOut20mAKorr2Set)
        Me.TabPage8.Controls.Add(Me.StateOut20mAKorr2)
        Me.TabPage8.Controls.Add(Me.TrackBar3)
        Me.TabPage8.Controls.Add(Me.Button15)
        Me.TabPage8.Controls.Add(Me.Button16)
        Me.TabPage8.Controls.Add(Me.Label9)
        Me.TabPage8.Controls.Add(Me.AutoISTCall)
        Me.TabPage8.Controls.Add(Me.SetIstCall)
        Me.TabPage8.Controls.Add(Me.fmOut20mAKorr2)
        Me.TabPage8.Controls.Add(Me.lbOut20mAKorr2)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(491, 368)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "ESM"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'StateOut20mAKorr2Set
        '
        Me.StateOut20mAKorr2Set.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateOut20mAKorr2Set.Location = New System.Drawing.Point(24, 144)
        Me.StateOut20mAKorr2Set.Name = "StateOut20mAKorr2Set"
        Me.StateOut20mAKorr2Set.Size = New System.Drawing.Size(264, 23)
        Me.StateOut20mAKorr2Set.TabIndex = 145
        Me.StateOut20mAKorr2Set.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StateOut20mAKorr2
        '
        Me.StateOut20mAKorr2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateOut20mAKorr2.Location = New System.Drawing.Point(200, 72)
        Me.StateOut20mAKorr2.Name = "StateOut20mAKorr2"
        Me.StateOut20mAKorr2.Size = New System.Drawing.Size(100, 23)
        Me.StateOut20mAKorr2.TabIndex = 144
        Me.StateOut20mAKorr2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TrackBar3
        '
        Me.TrackBar3.LargeChange = 1
        Me.TrackBar3.Location = New System.Drawing.Point(16, 96)
        Me.TrackBar3.Maximum = 1000
        Me.TrackBar3.Minimum = -1000
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TrackBar3.Size = New System.Drawing.Size(384, 45)
        Me.TrackBar3.TabIndex = 1020
        Me.TrackBar3.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(416, 342)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(72, 23)
        Me.Button15.TabIndex = 1040
        Me.Button15.Text = "Weiter"
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(344, 342)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(72, 23)
        Me.Button16.TabIndex = 1030
        Me.Button16.Text = "Zurück"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(352, 40)
        Me.Label9.TabIndex = 136
        Me.Label9.Text = "Die Elektronik gibt am analogen Ausgang 20mA aus. Bitte Kalibrieren Sie den Korre" & _
            "kturwert bis 20mA am Messgerät angezeigt werden."
        '
        'AutoISTCall
        '
        Me.AutoISTCall.Location = New System.Drawing.Point(32, 176)
        Me.AutoISTCall.Name = "AutoISTCall"
        Me.AutoISTCall.Size = New System.Drawing.Size(184, 24)
        Me.AutoISTCall.TabIndex = 135
        Me.AutoISTCall.Text = "Output to 20mA"
        Me.AutoISTCall.Visible = False
        '
        'SetIstCall
        '
        Me.SetIstCall.Location = New System.Drawing.Point(168, 72)
        Me.SetIstCall.Name = "SetIstCall"
        Me.SetIstCall.Size = New System.Drawing.Size(32, 23)
        Me.SetIstCall.TabIndex = 1010
        Me.SetIstCall.Text = "Set"
        '
        'fmOut20mAKorr2
        '
        Me.fmOut20mAKorr2.DecimalPlaces = 2
        Me.fmOut20mAKorr2.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.fmOut20mAKorr2.Location = New System.Drawing.Point(112, 72)
        Me.fmOut20mAKorr2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.fmOut20mAKorr2.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.fmOut20mAKorr2.Name = "fmOut20mAKorr2"
        Me.fmOut20mAKorr2.Size = New System.Drawing.Size(56, 20)
        Me.fmOut20mAKorr2.TabIndex = 1000
        Me.fmOut20mAKorr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbOut20mAKorr2
        '
        Me.lbOut20mAKorr2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbOut20mAKorr2.Location = New System.Drawing.Point(16, 72)
        Me.lbOut20mAKorr2.Name = "lbOut20mAKorr2"
        Me.lbOut20mAKorr2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbOut20mAKorr2.Size = New System.Drawing.Size(96, 16)
        Me.lbOut20mAKorr2.TabIndex = 132
        Me.lbOut20mAKorr2.Text = "Calibration IST"
        Me.lbOut20mAKorr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.StatePID20mAKorr2)
        Me.TabPage9.Controls.Add(Me.StateSRG20mAKorr2)
        Me.TabPage9.Controls.Add(Me.SetEISTCall)
        Me.TabPage9.Controls.Add(Me.SetSollCall)
        Me.TabPage9.Controls.Add(Me.fmPID20mAKorr2)
        Me.TabPage9.Controls.Add(Me.lbPID20mAKorr2)
        Me.TabPage9.Controls.Add(Me.Panel1)
        Me.TabPage9.Controls.Add(Me.Button17)
        Me.TabPage9.Controls.Add(Me.Button18)
        Me.TabPage9.Controls.Add(Me.lbSollVal)
        Me.TabPage9.Controls.Add(Me.Label8)
        Me.TabPage9.Controls.Add(Me.AutoSollCal)
        Me.TabPage9.Controls.Add(Me.fmSRG20mAKorr2)
        Me.TabPage9.Controls.Add(Me.lbSRG20mAKorr2)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(491, 368)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "SRG"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'StatePID20mAKorr2
        '
        Me.StatePID20mAKorr2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatePID20mAKorr2.Location = New System.Drawing.Point(208, 144)
        Me.StatePID20mAKorr2.Name = "StatePID20mAKorr2"
        Me.StatePID20mAKorr2.Size = New System.Drawing.Size(136, 23)
        Me.StatePID20mAKorr2.TabIndex = 146
        Me.StatePID20mAKorr2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StateSRG20mAKorr2
        '
        Me.StateSRG20mAKorr2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateSRG20mAKorr2.Location = New System.Drawing.Point(240, 96)
        Me.StateSRG20mAKorr2.Name = "StateSRG20mAKorr2"
        Me.StateSRG20mAKorr2.Size = New System.Drawing.Size(136, 23)
        Me.StateSRG20mAKorr2.TabIndex = 145
        Me.StateSRG20mAKorr2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SetEISTCall
        '
        Me.SetEISTCall.Location = New System.Drawing.Point(176, 144)
        Me.SetEISTCall.Name = "SetEISTCall"
        Me.SetEISTCall.Size = New System.Drawing.Size(32, 23)
        Me.SetEISTCall.TabIndex = 1040
        Me.SetEISTCall.Text = "Set"
        '
        'SetSollCall
        '
        Me.SetSollCall.Location = New System.Drawing.Point(344, 72)
        Me.SetSollCall.Name = "SetSollCall"
        Me.SetSollCall.Size = New System.Drawing.Size(32, 23)
        Me.SetSollCall.TabIndex = 1020
        Me.SetSollCall.Text = "Set"
        '
        'fmPID20mAKorr2
        '
        Me.fmPID20mAKorr2.DecimalPlaces = 2
        Me.fmPID20mAKorr2.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.fmPID20mAKorr2.Location = New System.Drawing.Point(120, 144)
        Me.fmPID20mAKorr2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.fmPID20mAKorr2.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.fmPID20mAKorr2.Name = "fmPID20mAKorr2"
        Me.fmPID20mAKorr2.Size = New System.Drawing.Size(56, 20)
        Me.fmPID20mAKorr2.TabIndex = 1030
        Me.fmPID20mAKorr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbPID20mAKorr2
        '
        Me.lbPID20mAKorr2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPID20mAKorr2.Location = New System.Drawing.Point(24, 144)
        Me.lbPID20mAKorr2.Name = "lbPID20mAKorr2"
        Me.lbPID20mAKorr2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbPID20mAKorr2.Size = New System.Drawing.Size(96, 16)
        Me.lbPID20mAKorr2.TabIndex = 136
        Me.lbPID20mAKorr2.Text = "Calibration EIST"
        Me.lbPID20mAKorr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(24, 96)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 24)
        Me.Panel1.TabIndex = 135
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(0, 24)
        Me.Panel2.TabIndex = 0
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(416, 342)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(72, 23)
        Me.Button17.TabIndex = 1060
        Me.Button17.Text = "Weiter"
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(344, 342)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(72, 23)
        Me.Button18.TabIndex = 1050
        Me.Button18.Text = "Zurück"
        '
        'lbSollVal
        '
        Me.lbSollVal.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.lbSollVal.Location = New System.Drawing.Point(176, 72)
        Me.lbSollVal.Name = "lbSollVal"
        Me.lbSollVal.Size = New System.Drawing.Size(56, 16)
        Me.lbSollVal.TabIndex = 132
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(16, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(352, 40)
        Me.Label8.TabIndex = 131
        Me.Label8.Text = "Bitte 20mA am analogen Eingang anlegen und danach auf Kalibrieren drücken"
        '
        'AutoSollCal
        '
        Me.AutoSollCal.Location = New System.Drawing.Point(240, 72)
        Me.AutoSollCal.Name = "AutoSollCal"
        Me.AutoSollCal.Size = New System.Drawing.Size(104, 23)
        Me.AutoSollCal.TabIndex = 1010
        Me.AutoSollCal.Text = "Kalibrieren"
        '
        'fmSRG20mAKorr2
        '
        Me.fmSRG20mAKorr2.DecimalPlaces = 2
        Me.fmSRG20mAKorr2.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.fmSRG20mAKorr2.Location = New System.Drawing.Point(112, 72)
        Me.fmSRG20mAKorr2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.fmSRG20mAKorr2.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.fmSRG20mAKorr2.Name = "fmSRG20mAKorr2"
        Me.fmSRG20mAKorr2.Size = New System.Drawing.Size(56, 20)
        Me.fmSRG20mAKorr2.TabIndex = 1000
        Me.fmSRG20mAKorr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbSRG20mAKorr2
        '
        Me.lbSRG20mAKorr2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSRG20mAKorr2.Location = New System.Drawing.Point(16, 72)
        Me.lbSRG20mAKorr2.Name = "lbSRG20mAKorr2"
        Me.lbSRG20mAKorr2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbSRG20mAKorr2.Size = New System.Drawing.Size(96, 16)
        Me.lbSRG20mAKorr2.TabIndex = 127
        Me.lbSRG20mAKorr2.Text = "Calibration SOLL"
        Me.lbSRG20mAKorr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.StateDrehmoOffsetRechts)
        Me.TabPage10.Controls.Add(Me.StateDrehmoOffsetLinks)
        Me.TabPage10.Controls.Add(Me.Button19)
        Me.TabPage10.Controls.Add(Me.Button20)
        Me.TabPage10.Controls.Add(Me.Label13)
        Me.TabPage10.Controls.Add(Me.Label12)
        Me.TabPage10.Controls.Add(Me.Label11)
        Me.TabPage10.Controls.Add(Me.Label10)
        Me.TabPage10.Controls.Add(Me.SetDEROffset)
        Me.TabPage10.Controls.Add(Me.SetDELOffset)
        Me.TabPage10.Controls.Add(Me.AutoDEROffset)
        Me.TabPage10.Controls.Add(Me.AutoDELOffset)
        Me.TabPage10.Controls.Add(Me.fmDrehmoOffsetRechts)
        Me.TabPage10.Controls.Add(Me.fmDrehmoOffsetLinks)
        Me.TabPage10.Controls.Add(Me.lbDrehmoOffsetRechts)
        Me.TabPage10.Controls.Add(Me.lbDrehmoOffsetLinks)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(491, 368)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "Offest"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'StateDrehmoOffsetRechts
        '
        Me.StateDrehmoOffsetRechts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateDrehmoOffsetRechts.Location = New System.Drawing.Point(272, 176)
        Me.StateDrehmoOffsetRechts.Name = "StateDrehmoOffsetRechts"
        Me.StateDrehmoOffsetRechts.Size = New System.Drawing.Size(100, 23)
        Me.StateDrehmoOffsetRechts.TabIndex = 146
        Me.StateDrehmoOffsetRechts.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StateDrehmoOffsetLinks
        '
        Me.StateDrehmoOffsetLinks.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateDrehmoOffsetLinks.Location = New System.Drawing.Point(272, 72)
        Me.StateDrehmoOffsetLinks.Name = "StateDrehmoOffsetLinks"
        Me.StateDrehmoOffsetLinks.Size = New System.Drawing.Size(100, 23)
        Me.StateDrehmoOffsetLinks.TabIndex = 145
        Me.StateDrehmoOffsetLinks.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(416, 342)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(72, 23)
        Me.Button19.TabIndex = 1070
        Me.Button19.Text = "Weiter"
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(344, 342)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(72, 23)
        Me.Button20.TabIndex = 1060
        Me.Button20.Text = "Zurück"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(16, 136)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(352, 23)
        Me.Label13.TabIndex = 136
        Me.Label13.Text = "ACHTUNG: bitte den Wahlschalter in Stellung AUS bringen"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 104)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(352, 32)
        Me.Label12.TabIndex = 135
        Me.Label12.Text = "Danach mittels der Steuerung den Antrieb kurz den Befehl Rechtslauf - ZU geben un" & _
            "d danach auf Auto DER klicken "
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(16, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(352, 23)
        Me.Label11.TabIndex = 134
        Me.Label11.Text = "ACHTUNG: bitte den Wahlschalter in Stellung AUS bringen"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(352, 32)
        Me.Label10.TabIndex = 133
        Me.Label10.Text = "Bitte mittels der Steuerung am Antrieb kurz den Befehl Linkslauf - AUF geben und " & _
            "danach auf Auto DEL klicken"
        '
        'SetDEROffset
        '
        Me.SetDEROffset.Location = New System.Drawing.Point(240, 176)
        Me.SetDEROffset.Name = "SetDEROffset"
        Me.SetDEROffset.Size = New System.Drawing.Size(32, 23)
        Me.SetDEROffset.TabIndex = 1050
        Me.SetDEROffset.Text = "Set"
        '
        'SetDELOffset
        '
        Me.SetDELOffset.Location = New System.Drawing.Point(240, 72)
        Me.SetDELOffset.Name = "SetDELOffset"
        Me.SetDELOffset.Size = New System.Drawing.Size(32, 23)
        Me.SetDELOffset.TabIndex = 1020
        Me.SetDELOffset.Text = "Set"
        '
        'AutoDEROffset
        '
        Me.AutoDEROffset.Location = New System.Drawing.Point(168, 176)
        Me.AutoDEROffset.Name = "AutoDEROffset"
        Me.AutoDEROffset.Size = New System.Drawing.Size(72, 23)
        Me.AutoDEROffset.TabIndex = 1040
        Me.AutoDEROffset.Text = "Auto DER"
        '
        'AutoDELOffset
        '
        Me.AutoDELOffset.Location = New System.Drawing.Point(168, 72)
        Me.AutoDELOffset.Name = "AutoDELOffset"
        Me.AutoDELOffset.Size = New System.Drawing.Size(72, 23)
        Me.AutoDELOffset.TabIndex = 1010
        Me.AutoDELOffset.Text = "Auto DEL"
        '
        'fmDrehmoOffsetRechts
        '
        Me.fmDrehmoOffsetRechts.Location = New System.Drawing.Point(112, 176)
        Me.fmDrehmoOffsetRechts.Maximum = New Decimal(New Integer() {520, 0, 0, 0})
        Me.fmDrehmoOffsetRechts.Minimum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.fmDrehmoOffsetRechts.Name = "fmDrehmoOffsetRechts"
        Me.fmDrehmoOffsetRechts.Size = New System.Drawing.Size(56, 20)
        Me.fmDrehmoOffsetRechts.TabIndex = 1030
        Me.fmDrehmoOffsetRechts.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmDrehmoOffsetRechts.Value = New Decimal(New Integer() {460, 0, 0, 0})
        '
        'fmDrehmoOffsetLinks
        '
        Me.fmDrehmoOffsetLinks.Location = New System.Drawing.Point(112, 72)
        Me.fmDrehmoOffsetLinks.Maximum = New Decimal(New Integer() {520, 0, 0, 0})
        Me.fmDrehmoOffsetLinks.Minimum = New Decimal(New Integer() {400, 0, 0, 0})
        Me.fmDrehmoOffsetLinks.Name = "fmDrehmoOffsetLinks"
        Me.fmDrehmoOffsetLinks.Size = New System.Drawing.Size(56, 20)
        Me.fmDrehmoOffsetLinks.TabIndex = 1000
        Me.fmDrehmoOffsetLinks.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmDrehmoOffsetLinks.Value = New Decimal(New Integer() {460, 0, 0, 0})
        '
        'lbDrehmoOffsetRechts
        '
        Me.lbDrehmoOffsetRechts.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbDrehmoOffsetRechts.Location = New System.Drawing.Point(16, 176)
        Me.lbDrehmoOffsetRechts.Name = "lbDrehmoOffsetRechts"
        Me.lbDrehmoOffsetRechts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbDrehmoOffsetRechts.Size = New System.Drawing.Size(96, 16)
        Me.lbDrehmoOffsetRechts.TabIndex = 126
        Me.lbDrehmoOffsetRechts.Text = "Calib. DER Offset"
        Me.lbDrehmoOffsetRechts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbDrehmoOffsetLinks
        '
        Me.lbDrehmoOffsetLinks.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbDrehmoOffsetLinks.Location = New System.Drawing.Point(16, 72)
        Me.lbDrehmoOffsetLinks.Name = "lbDrehmoOffsetLinks"
        Me.lbDrehmoOffsetLinks.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbDrehmoOffsetLinks.Size = New System.Drawing.Size(96, 16)
        Me.lbDrehmoOffsetLinks.TabIndex = 125
        Me.lbDrehmoOffsetLinks.Text = "Calib. DEL Offset"
        Me.lbDrehmoOffsetLinks.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.StateTorque)
        Me.TabPage11.Controls.Add(Me.StateDrehmoKalibRechts)
        Me.TabPage11.Controls.Add(Me.StateDrehmoKalibLinks)
        Me.TabPage11.Controls.Add(Me.Button21)
        Me.TabPage11.Controls.Add(Me.Button22)
        Me.TabPage11.Controls.Add(Me.TrackBar2)
        Me.TabPage11.Controls.Add(Me.TrackBar1)
        Me.TabPage11.Controls.Add(Me.Label16)
        Me.TabPage11.Controls.Add(Me.Label15)
        Me.TabPage11.Controls.Add(Me.SetT)
        Me.TabPage11.Controls.Add(Me.SetDERCal)
        Me.TabPage11.Controls.Add(Me.SetDELCal)
        Me.TabPage11.Controls.Add(Me.fmLimitM)
        Me.TabPage11.Controls.Add(Me.fmMaxMZu)
        Me.TabPage11.Controls.Add(Me.fmMaxMAuf)
        Me.TabPage11.Controls.Add(Me.lbLimitM)
        Me.TabPage11.Controls.Add(Me.lbMaxMZu)
        Me.TabPage11.Controls.Add(Me.Label14)
        Me.TabPage11.Controls.Add(Me.fmDrehmoKalibRechts)
        Me.TabPage11.Controls.Add(Me.fmDrehmoKalibLinks)
        Me.TabPage11.Controls.Add(Me.lbDrehmoKalibRechts)
        Me.TabPage11.Controls.Add(Me.lbDrehmoKalibLinks)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(491, 368)
        Me.TabPage11.TabIndex = 10
        Me.TabPage11.Text = "Torque"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'StateTorque
        '
        Me.StateTorque.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateTorque.Location = New System.Drawing.Point(235, 266)
        Me.StateTorque.Name = "StateTorque"
        Me.StateTorque.Size = New System.Drawing.Size(100, 23)
        Me.StateTorque.TabIndex = 148
        Me.StateTorque.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StateDrehmoKalibRechts
        '
        Me.StateDrehmoKalibRechts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateDrehmoKalibRechts.Location = New System.Drawing.Point(200, 157)
        Me.StateDrehmoKalibRechts.Name = "StateDrehmoKalibRechts"
        Me.StateDrehmoKalibRechts.Size = New System.Drawing.Size(100, 23)
        Me.StateDrehmoKalibRechts.TabIndex = 147
        Me.StateDrehmoKalibRechts.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StateDrehmoKalibLinks
        '
        Me.StateDrehmoKalibLinks.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateDrehmoKalibLinks.Location = New System.Drawing.Point(200, 72)
        Me.StateDrehmoKalibLinks.Name = "StateDrehmoKalibLinks"
        Me.StateDrehmoKalibLinks.Size = New System.Drawing.Size(100, 23)
        Me.StateDrehmoKalibLinks.TabIndex = 146
        Me.StateDrehmoKalibLinks.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(416, 342)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(72, 23)
        Me.Button21.TabIndex = 1110
        Me.Button21.Text = "Weiter"
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(344, 342)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(72, 23)
        Me.Button22.TabIndex = 1100
        Me.Button22.Text = "Zurück"
        '
        'TrackBar2
        '
        Me.TrackBar2.LargeChange = 100
        Me.TrackBar2.Location = New System.Drawing.Point(16, 181)
        Me.TrackBar2.Maximum = 400
        Me.TrackBar2.Minimum = 25
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TrackBar2.Size = New System.Drawing.Size(462, 45)
        Me.TrackBar2.TabIndex = 1050
        Me.TrackBar2.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar2.Value = 100
        '
        'TrackBar1
        '
        Me.TrackBar1.LargeChange = 100
        Me.TrackBar1.Location = New System.Drawing.Point(16, 96)
        Me.TrackBar1.Maximum = 400
        Me.TrackBar1.Minimum = 25
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TrackBar1.Size = New System.Drawing.Size(462, 45)
        Me.TrackBar1.TabIndex = 1020
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar1.Value = 100
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(16, 40)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(352, 23)
        Me.Label16.TabIndex = 141
        Me.Label16.Text = "ACHTUNG: bitte den Wahlschalter in Stellung AUS bringen"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(16, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(352, 23)
        Me.Label15.TabIndex = 139
        Me.Label15.Text = "Drehmomenteinstellung mittels Prüfstand durchführen"
        '
        'SetT
        '
        Me.SetT.Location = New System.Drawing.Point(203, 242)
        Me.SetT.Name = "SetT"
        Me.SetT.Size = New System.Drawing.Size(32, 72)
        Me.SetT.TabIndex = 1090
        Me.SetT.Text = "Set"
        '
        'SetDERCal
        '
        Me.SetDERCal.Location = New System.Drawing.Point(168, 157)
        Me.SetDERCal.Name = "SetDERCal"
        Me.SetDERCal.Size = New System.Drawing.Size(32, 23)
        Me.SetDERCal.TabIndex = 1040
        Me.SetDERCal.Text = "Set"
        '
        'SetDELCal
        '
        Me.SetDELCal.Location = New System.Drawing.Point(168, 72)
        Me.SetDELCal.Name = "SetDELCal"
        Me.SetDELCal.Size = New System.Drawing.Size(32, 23)
        Me.SetDELCal.TabIndex = 1010
        Me.SetDELCal.Text = "Set"
        '
        'fmLimitM
        '
        Me.fmLimitM.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.fmLimitM.Location = New System.Drawing.Point(147, 290)
        Me.fmLimitM.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.fmLimitM.Name = "fmLimitM"
        Me.fmLimitM.Size = New System.Drawing.Size(56, 20)
        Me.fmLimitM.TabIndex = 1080
        Me.fmLimitM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmLimitM.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'fmMaxMZu
        '
        Me.fmMaxMZu.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.fmMaxMZu.Location = New System.Drawing.Point(147, 266)
        Me.fmMaxMZu.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.fmMaxMZu.Name = "fmMaxMZu"
        Me.fmMaxMZu.Size = New System.Drawing.Size(56, 20)
        Me.fmMaxMZu.TabIndex = 1070
        Me.fmMaxMZu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmMaxMZu.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'fmMaxMAuf
        '
        Me.fmMaxMAuf.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.fmMaxMAuf.Location = New System.Drawing.Point(147, 242)
        Me.fmMaxMAuf.Minimum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.fmMaxMAuf.Name = "fmMaxMAuf"
        Me.fmMaxMAuf.Size = New System.Drawing.Size(56, 20)
        Me.fmMaxMAuf.TabIndex = 1060
        Me.fmMaxMAuf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmMaxMAuf.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'lbLimitM
        '
        Me.lbLimitM.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbLimitM.Location = New System.Drawing.Point(51, 290)
        Me.lbLimitM.Name = "lbLimitM"
        Me.lbLimitM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbLimitM.Size = New System.Drawing.Size(96, 16)
        Me.lbLimitM.TabIndex = 132
        Me.lbLimitM.Text = "Torque Limit"
        Me.lbLimitM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbMaxMZu
        '
        Me.lbMaxMZu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbMaxMZu.Location = New System.Drawing.Point(51, 266)
        Me.lbMaxMZu.Name = "lbMaxMZu"
        Me.lbMaxMZu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbMaxMZu.Size = New System.Drawing.Size(96, 16)
        Me.lbMaxMZu.TabIndex = 131
        Me.lbMaxMZu.Text = "CLOSE"
        Me.lbMaxMZu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(51, 242)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(96, 16)
        Me.Label14.TabIndex = 130
        Me.Label14.Text = "OPEN"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmDrehmoKalibRechts
        '
        Me.fmDrehmoKalibRechts.DecimalPlaces = 2
        Me.fmDrehmoKalibRechts.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.fmDrehmoKalibRechts.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.fmDrehmoKalibRechts.Location = New System.Drawing.Point(112, 157)
        Me.fmDrehmoKalibRechts.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.fmDrehmoKalibRechts.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.fmDrehmoKalibRechts.Name = "fmDrehmoKalibRechts"
        Me.fmDrehmoKalibRechts.Size = New System.Drawing.Size(56, 20)
        Me.fmDrehmoKalibRechts.TabIndex = 1030
        Me.fmDrehmoKalibRechts.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmDrehmoKalibRechts.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'fmDrehmoKalibLinks
        '
        Me.fmDrehmoKalibLinks.Cursor = System.Windows.Forms.Cursors.Default
        Me.fmDrehmoKalibLinks.DecimalPlaces = 2
        Me.fmDrehmoKalibLinks.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.fmDrehmoKalibLinks.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.fmDrehmoKalibLinks.Location = New System.Drawing.Point(112, 72)
        Me.fmDrehmoKalibLinks.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.fmDrehmoKalibLinks.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.fmDrehmoKalibLinks.Name = "fmDrehmoKalibLinks"
        Me.fmDrehmoKalibLinks.Size = New System.Drawing.Size(56, 20)
        Me.fmDrehmoKalibLinks.TabIndex = 1000
        Me.fmDrehmoKalibLinks.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmDrehmoKalibLinks.Value = New Decimal(New Integer() {100, 0, 0, 131072})
        '
        'lbDrehmoKalibRechts
        '
        Me.lbDrehmoKalibRechts.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbDrehmoKalibRechts.Location = New System.Drawing.Point(16, 157)
        Me.lbDrehmoKalibRechts.Name = "lbDrehmoKalibRechts"
        Me.lbDrehmoKalibRechts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbDrehmoKalibRechts.Size = New System.Drawing.Size(96, 16)
        Me.lbDrehmoKalibRechts.TabIndex = 127
        Me.lbDrehmoKalibRechts.Text = "Calibration DER"
        Me.lbDrehmoKalibRechts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbDrehmoKalibLinks
        '
        Me.lbDrehmoKalibLinks.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbDrehmoKalibLinks.Location = New System.Drawing.Point(16, 72)
        Me.lbDrehmoKalibLinks.Name = "lbDrehmoKalibLinks"
        Me.lbDrehmoKalibLinks.Size = New System.Drawing.Size(96, 16)
        Me.lbDrehmoKalibLinks.TabIndex = 126
        Me.lbDrehmoKalibLinks.Text = "Calibration DEL"
        Me.lbDrehmoKalibLinks.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.fmSerialSMART)
        Me.TabPage12.Controls.Add(Me.lbSerialSMART)
        Me.TabPage12.Controls.Add(Me.Button33)
        Me.TabPage12.Controls.Add(Me.Button34)
        Me.TabPage12.Controls.Add(Me.fmTable1)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(491, 368)
        Me.TabPage12.TabIndex = 13
        Me.TabPage12.Text = "Ver"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'fmSerialSMART
        '
        Me.fmSerialSMART.AcceptsReturn = True
        Me.fmSerialSMART.Location = New System.Drawing.Point(343, 16)
        Me.fmSerialSMART.Name = "fmSerialSMART"
        Me.fmSerialSMART.Size = New System.Drawing.Size(142, 20)
        Me.fmSerialSMART.TabIndex = 0
        Me.fmSerialSMART.WordWrap = False
        '
        'lbSerialSMART
        '
        Me.lbSerialSMART.Location = New System.Drawing.Point(6, 14)
        Me.lbSerialSMART.Name = "lbSerialSMART"
        Me.lbSerialSMART.Size = New System.Drawing.Size(331, 31)
        Me.lbSerialSMART.TabIndex = 1114
        Me.lbSerialSMART.Text = "Seriennummer SOLSAREX (Etikett am Gehäuse) - Eingabe bei SOLSAREX  Fertigung"
        Me.lbSerialSMART.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(416, 342)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(72, 23)
        Me.Button33.TabIndex = 1112
        Me.Button33.Text = "Weiter"
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(344, 342)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(72, 23)
        Me.Button34.TabIndex = 1111
        Me.Button34.Text = "Zurück"
        '
        'fmTable1
        '
        Me.fmTable1.AutoScroll = True
        Me.fmTable1.BackColor = System.Drawing.Color.LightGray
        Me.fmTable1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.fmTable1.ColumnCount = 2
        Me.fmTable1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.fmTable1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.fmTable1.Location = New System.Drawing.Point(6, 48)
        Me.fmTable1.Name = "fmTable1"
        Me.fmTable1.RowCount = 1
        Me.fmTable1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.fmTable1.Size = New System.Drawing.Size(479, 288)
        Me.fmTable1.TabIndex = 1
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.StateBackup)
        Me.TabPage13.Controls.Add(Me.Label3)
        Me.TabPage13.Controls.Add(Me.fmBackup)
        Me.TabPage13.Controls.Add(Me.Button23)
        Me.TabPage13.Controls.Add(Me.Button24)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(491, 368)
        Me.TabPage13.TabIndex = 11
        Me.TabPage13.Text = "Backup"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'StateBackup
        '
        Me.StateBackup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StateBackup.Location = New System.Drawing.Point(136, 56)
        Me.StateBackup.Name = "StateBackup"
        Me.StateBackup.Size = New System.Drawing.Size(100, 23)
        Me.StateBackup.TabIndex = 147
        Me.StateBackup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(352, 32)
        Me.Label3.TabIndex = 111
        Me.Label3.Text = "Drücken Sie auf Backup und warten Sie bis ""OK"" erscheint"
        '
        'fmBackup
        '
        Me.fmBackup.Location = New System.Drawing.Point(16, 56)
        Me.fmBackup.Name = "fmBackup"
        Me.fmBackup.Size = New System.Drawing.Size(112, 23)
        Me.fmBackup.TabIndex = 1000
        Me.fmBackup.Text = "Backup"
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(416, 342)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(72, 23)
        Me.Button23.TabIndex = 1020
        Me.Button23.Text = "Weiter"
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(344, 342)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(72, 23)
        Me.Button24.TabIndex = 1010
        Me.Button24.Text = "Zurück"
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.Button32)
        Me.TabPage14.Controls.Add(Me.lbAbort)
        Me.TabPage14.Controls.Add(Me.Button1)
        Me.TabPage14.Controls.Add(Me.Panel3)
        Me.TabPage14.Controls.Add(Me.Label18)
        Me.TabPage14.Controls.Add(Me.Button25)
        Me.TabPage14.Controls.Add(Me.Button26)
        Me.TabPage14.Location = New System.Drawing.Point(4, 22)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(491, 368)
        Me.TabPage14.TabIndex = 12
        Me.TabPage14.Text = "Save"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(16, 120)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(136, 23)
        Me.Button32.TabIndex = 1031
        Me.Button32.Text = "Parameterliste Drucken"
        '
        'lbAbort
        '
        Me.lbAbort.Location = New System.Drawing.Point(96, 48)
        Me.lbAbort.Name = "lbAbort"
        Me.lbAbort.Size = New System.Drawing.Size(75, 23)
        Me.lbAbort.TabIndex = 1010
        Me.lbAbort.Text = "Abbrechen"
        Me.lbAbort.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(16, 48)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1000
        Me.Button1.Text = "Speichern"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Panel4)
        Me.Panel3.Location = New System.Drawing.Point(16, 80)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(376, 24)
        Me.Panel3.TabIndex = 136
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(0, 24)
        Me.Panel4.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(16, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(352, 32)
        Me.Label18.TabIndex = 109
        Me.Label18.Text = "Speichern Sie jetzt alle Parameter ab"
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(416, 342)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(72, 23)
        Me.Button25.TabIndex = 1030
        Me.Button25.Text = "Neu"
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(344, 342)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(72, 23)
        Me.Button26.TabIndex = 1020
        Me.Button26.Text = "Zurück"
        '
        'WizzardTimer1
        '
        Me.WizzardTimer1.Interval = 10
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(3, 410)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(96, 23)
        Me.Button27.TabIndex = 9998
        Me.Button27.Text = "Parameter laden"
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(99, 410)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(120, 23)
        Me.Button28.TabIndex = 9999
        Me.Button28.Text = "Parameter speichern"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Location = New System.Drawing.Point(219, 410)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(288, 24)
        Me.Panel5.TabIndex = 136
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(0, 24)
        Me.Panel6.TabIndex = 0
        '
        'WizzardTimer2
        '
        Me.WizzardTimer2.Enabled = True
        '
        'Wizzard
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(511, 438)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "Wizzard"
        Me.ShowInTaskbar = False
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.fmSmartcodeLow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmSmartcodeHigh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage15.ResumeLayout(False)
        CType(Me.fmHWConfig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmBasisConf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.fmAntriebsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmFUnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmGMRType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmLCDGain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmPotiSinn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmLCDKontrast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmInfozeile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmOut20mAKorr2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        CType(Me.fmPID20mAKorr2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.fmSRG20mAKorr2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage10.ResumeLayout(False)
        CType(Me.fmDrehmoOffsetRechts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmDrehmoOffsetLinks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmLimitM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmMaxMZu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmMaxMAuf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmDrehmoKalibRechts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fmDrehmoKalibLinks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage14.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
