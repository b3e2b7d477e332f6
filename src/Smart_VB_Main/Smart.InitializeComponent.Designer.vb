Namespace Smart_VB_Main

Partial Class Smart
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel = New System.Windows.Forms.TabControl
        Me.TabPageEndLimit = New System.Windows.Forms.TabPage
        Me.fmPosHyst = New System.Windows.Forms.NumericUpDown
        Me.lbPosHystE = New System.Windows.Forms.Label
        Me.lbPosHyst = New System.Windows.Forms.Label
        Me.lbLEDfunct = New System.Windows.Forms.Label
        Me.fmLEDfunct = New System.Windows.Forms.ComboBox
        Me.lbDichtZu = New System.Windows.Forms.Label
        Me.fmDichtZu = New System.Windows.Forms.ComboBox
        Me.lbDichtAuf = New System.Windows.Forms.Label
        Me.fmDichtAuf = New System.Windows.Forms.ComboBox
        Me.fmPosZu = New System.Windows.Forms.NumericUpDown
        Me.fmPosAuf = New System.Windows.Forms.NumericUpDown
        Me.fmPotiSinn2 = New System.Windows.Forms.NumericUpDown
        Me.lbPotiSinn2 = New System.Windows.Forms.Label
        Me.lbBoolLiArm = New System.Windows.Forms.Label
        Me.fmBoolLiArm = New System.Windows.Forms.ComboBox
        Me.lbPosZuE = New System.Windows.Forms.Label
        Me.lbPosAufE = New System.Windows.Forms.Label
        Me.lbPosZu = New System.Windows.Forms.Label
        Me.lbPosAuf = New System.Windows.Forms.Label
        Me.TabPageTorque = New System.Windows.Forms.TabPage
        Me.fmBoostZU = New System.Windows.Forms.NumericUpDown
        Me.lbBoostZUE = New System.Windows.Forms.Label
        Me.fmBoostAUF = New System.Windows.Forms.NumericUpDown
        Me.lbBoostZU = New System.Windows.Forms.Label
        Me.lbBoostAUFE = New System.Windows.Forms.Label
        Me.lbBoostAUF = New System.Windows.Forms.Label
        Me.lbHystereseM = New System.Windows.Forms.Label
        Me.lbBoolNSH = New System.Windows.Forms.Label
        Me.fmHystereseM = New System.Windows.Forms.ComboBox
        Me.fmBoolNSH = New System.Windows.Forms.ComboBox
        Me.fmLimitM = New System.Windows.Forms.NumericUpDown
        Me.fmMaxMZu = New System.Windows.Forms.NumericUpDown
        Me.fmMaxMAuf = New System.Windows.Forms.NumericUpDown
        Me.lbLimitME = New System.Windows.Forms.Label
        Me.lbMaxMZuE = New System.Windows.Forms.Label
        Me.lbMaxMAufE = New System.Windows.Forms.Label
        Me.lbLimitM = New System.Windows.Forms.Label
        Me.lbMaxMZu = New System.Windows.Forms.Label
        Me.lbMaxMAuf = New System.Windows.Forms.Label
        Me.TabPagePosition = New System.Windows.Forms.TabPage
        Me.fmPosZwiHyst = New System.Windows.Forms.NumericUpDown
        Me.lbPosZwiHystE = New System.Windows.Forms.Label
        Me.lbPosZwiHyst = New System.Windows.Forms.Label
        Me.fmSRGPosNot1 = New System.Windows.Forms.NumericUpDown
        Me.fmPosZwi4 = New System.Windows.Forms.NumericUpDown
        Me.fmPosZwi3 = New System.Windows.Forms.NumericUpDown
        Me.fmPosZwi2 = New System.Windows.Forms.NumericUpDown
        Me.fmPosZwi1 = New System.Windows.Forms.NumericUpDown
        Me.Label24 = New System.Windows.Forms.Label
        Me.lbSRGPosNot1 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.lbPosZwi4 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lbPosZwi3 = New System.Windows.Forms.Label
        Me.lbPosZwi2 = New System.Windows.Forms.Label
        Me.lbPosZwi1 = New System.Windows.Forms.Label
        Me.TabPageStepMode = New System.Windows.Forms.TabPage
        Me.fmTaktPauseZu = New System.Windows.Forms.NumericUpDown
        Me.fmTaktLaufZu = New System.Windows.Forms.NumericUpDown
        Me.fmTaktEndeZu = New System.Windows.Forms.NumericUpDown
        Me.fmTaktBeginnZu = New System.Windows.Forms.NumericUpDown
        Me.fmTaktPauseAuf = New System.Windows.Forms.NumericUpDown
        Me.fmTaktLaufAuf = New System.Windows.Forms.NumericUpDown
        Me.fmTaktEndeAuf = New System.Windows.Forms.NumericUpDown
        Me.fmTaktBeginnAuf = New System.Windows.Forms.NumericUpDown
        Me.lbTakeTimeBase = New System.Windows.Forms.Label
        Me.lbTaktfunktion = New System.Windows.Forms.Label
        Me.fmTakeTimeBase = New System.Windows.Forms.ComboBox
        Me.fmTaktfunktion = New System.Windows.Forms.ComboBox
        Me.lbTaktPauseZu = New System.Windows.Forms.Label
        Me.lbTaktLaufZu = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.lbTaktEndeZu = New System.Windows.Forms.Label
        Me.lbTaktBeginnZu = New System.Windows.Forms.Label
        Me.lbTaktPauseAuf = New System.Windows.Forms.Label
        Me.lbTaktLaufAuf = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.lbTaktEndeAuf = New System.Windows.Forms.Label
        Me.lbTaktBeginnAuf = New System.Windows.Forms.Label
        Me.TabPagePositionSignal = New System.Windows.Forms.TabPage
        Me.fmOut20mAKorr = New System.Windows.Forms.NumericUpDown
        Me.fmOut20mAEnd = New System.Windows.Forms.NumericUpDown
        Me.fmOut20mAAnf = New System.Windows.Forms.NumericUpDown
        Me.lbOut20mAKorr = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbOut20mAEnd = New System.Windows.Forms.Label
        Me.lbOut20mAAnf = New System.Windows.Forms.Label
        Me.fmBoolOut20mA = New System.Windows.Forms.CheckBox
        Me.TabPagePositioner = New System.Windows.Forms.TabPage
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbSRGSollProzEndE = New System.Windows.Forms.Label
        Me.lbSRGSollProzAnfE = New System.Windows.Forms.Label
        Me.lbSRGPosProzEndE = New System.Windows.Forms.Label
        Me.lbSRGPosProzAnfE = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.fmPIDPer1 = New System.Windows.Forms.NumericUpDown
        Me.fmPIDMinImp1 = New System.Windows.Forms.NumericUpDown
        Me.fmSRG20mAKorr = New System.Windows.Forms.NumericUpDown
        Me.fmSRGSteig = New System.Windows.Forms.NumericUpDown
        Me.fmSRGSollProzEnd = New System.Windows.Forms.NumericUpDown
        Me.fmSRGSollProzAnf = New System.Windows.Forms.NumericUpDown
        Me.fmSRGPosProzEnd = New System.Windows.Forms.NumericUpDown
        Me.fmSRGPosProzAnf = New System.Windows.Forms.NumericUpDown
        Me.fmSRGTot = New System.Windows.Forms.NumericUpDown
        Me.fmSRGPosNot3 = New System.Windows.Forms.NumericUpDown
        Me.fmSRG20mAEnd = New System.Windows.Forms.NumericUpDown
        Me.fmSRG20mAAnf = New System.Windows.Forms.NumericUpDown
        Me.Label91 = New System.Windows.Forms.Label
        Me.lbPIDPer1 = New System.Windows.Forms.Label
        Me.lbPIDMinImp1 = New System.Windows.Forms.Label
        Me.lbSRG20mAKorr = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.lbSRGSollProzEnd = New System.Windows.Forms.Label
        Me.lbSRGPosNot3 = New System.Windows.Forms.Label
        Me.lbSRGSollProzAnf = New System.Windows.Forms.Label
        Me.fmBoolSRGUeber = New System.Windows.Forms.ComboBox
        Me.lbSRGPosProzEnd = New System.Windows.Forms.Label
        Me.lbBoolSRGUeber = New System.Windows.Forms.Label
        Me.lbSRGPosProzAnf = New System.Windows.Forms.Label
        Me.lbSRGSteig = New System.Windows.Forms.Label
        Me.lbSRGTot = New System.Windows.Forms.Label
        Me.Label87 = New System.Windows.Forms.Label
        Me.Label88 = New System.Windows.Forms.Label
        Me.lbSRG20mAEnd = New System.Windows.Forms.Label
        Me.lbSRG20mAAnf = New System.Windows.Forms.Label
        Me.fmBoolSRG = New System.Windows.Forms.CheckBox
        Me.TabPagePID = New System.Windows.Forms.TabPage
        Me.Label10 = New System.Windows.Forms.Label
        Me.fmPIDExtIstEnd = New System.Windows.Forms.NumericUpDown
        Me.fmPIDExtIstAnf = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbPIDExtIstEnd = New System.Windows.Forms.Label
        Me.lbPIDExtIstAnf = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.fmPID20mAKorr = New System.Windows.Forms.NumericUpDown
        Me.fmPIDMinImp2 = New System.Windows.Forms.NumericUpDown
        Me.fmPIDPer2 = New System.Windows.Forms.NumericUpDown
        Me.fmPIDS = New System.Windows.Forms.NumericUpDown
        Me.fmPIDP = New System.Windows.Forms.NumericUpDown
        Me.fmPIDD = New System.Windows.Forms.NumericUpDown
        Me.fmPIDI = New System.Windows.Forms.NumericUpDown
        Me.fmPID20mAEnd = New System.Windows.Forms.NumericUpDown
        Me.fmPID20mAAnf = New System.Windows.Forms.NumericUpDown
        Me.fmPIDSollFix = New System.Windows.Forms.NumericUpDown
        Me.lbBoolPID = New System.Windows.Forms.Label
        Me.fmBoolPID = New System.Windows.Forms.ComboBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.lbPIDSollFix = New System.Windows.Forms.Label
        Me.fmBoolPIDSollExt = New System.Windows.Forms.CheckBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.lbPID20mAKorr = New System.Windows.Forms.Label
        Me.fmBoolPIDUeber = New System.Windows.Forms.ComboBox
        Me.lbBoolPIDUeber = New System.Windows.Forms.Label
        Me.lbPIDD = New System.Windows.Forms.Label
        Me.lbPIDMinImp2 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.Label76 = New System.Windows.Forms.Label
        Me.lbPIDPer2 = New System.Windows.Forms.Label
        Me.lbPIDS = New System.Windows.Forms.Label
        Me.lbPIDI = New System.Windows.Forms.Label
        Me.lbPIDP = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.lbPID20mAEnd = New System.Windows.Forms.Label
        Me.lbPID20mAAnf = New System.Windows.Forms.Label
        Me.TabPageOutput = New System.Windows.Forms.TabPage
        Me.fmReal17ConfSelect = New System.Windows.Forms.ComboBox
        Me.lbReal17ConfSelect = New System.Windows.Forms.Label
        Me.fmRel17MaskSelect = New System.Windows.Forms.ComboBox
        Me.lbRel17MaskSelect = New System.Windows.Forms.Label
        Me.fmReal16ConfSelect = New System.Windows.Forms.ComboBox
        Me.lbReal16ConfSelect = New System.Windows.Forms.Label
        Me.fmRel16MaskSelect = New System.Windows.Forms.ComboBox
        Me.lbRel16MaskSelect = New System.Windows.Forms.Label
        Me.fmReal15ConfSelect = New System.Windows.Forms.ComboBox
        Me.lbReal15ConfSelect = New System.Windows.Forms.Label
        Me.fmRel15MaskSelect = New System.Windows.Forms.ComboBox
        Me.lbRel15MaskSelect = New System.Windows.Forms.Label
        Me.fmReal14ConfSelect = New System.Windows.Forms.ComboBox
        Me.lbReal14ConfSelect = New System.Windows.Forms.Label
        Me.fmReal13ConfSelect = New System.Windows.Forms.ComboBox
        Me.lbReal13ConfSelect = New System.Windows.Forms.Label
        Me.fmReal12ConfSelect = New System.Windows.Forms.ComboBox
        Me.lbReal12ConfSelect = New System.Windows.Forms.Label
        Me.fmReal11ConfSelect = New System.Windows.Forms.ComboBox
        Me.lbReal11ConfSelect = New System.Windows.Forms.Label
        Me.fmReal10ConfSelect = New System.Windows.Forms.ComboBox
        Me.lbReal10ConfSelect = New System.Windows.Forms.Label
        Me.fmRel14MaskSelect = New System.Windows.Forms.ComboBox
        Me.fmRel12MaskSelect = New System.Windows.Forms.ComboBox
        Me.fmRel13MaskSelect = New System.Windows.Forms.ComboBox
        Me.fmRel11MaskSelect = New System.Windows.Forms.ComboBox
        Me.fmRel10MaskSelect = New System.Windows.Forms.ComboBox
        Me.lbRel14MaskSelect = New System.Windows.Forms.Label
        Me.lbRel13MaskSelect = New System.Windows.Forms.Label
        Me.lbRel12MaskSelect = New System.Windows.Forms.Label
        Me.lbRel11MaskSelect = New System.Windows.Forms.Label
        Me.lbRel10MaskSelect = New System.Windows.Forms.Label
        Me.TabPageIdentification = New System.Windows.Forms.TabPage
        Me.lbKKS = New System.Windows.Forms.Label
        Me.fmKKS = New System.Windows.Forms.TextBox
        Me.TabPagePassword = New System.Windows.Forms.TabPage
        Me.chPWDs = New System.Windows.Forms.Button
        Me.chPWDl = New System.Windows.Forms.Button
        Me.lbsPasswort = New System.Windows.Forms.Label
        Me.fmsPasswort = New System.Windows.Forms.TextBox
        Me.lblPasswort = New System.Windows.Forms.Label
        Me.fmlPasswort = New System.Windows.Forms.TextBox
        Me.TabPageProfibus = New System.Windows.Forms.TabPage
        Me.fmProfibusInfo4 = New System.Windows.Forms.NumericUpDown
        Me.lbProfibusInfo4 = New System.Windows.Forms.Label
        Me.fmProfibusInfo3 = New System.Windows.Forms.NumericUpDown
        Me.lbProfibusInfo3 = New System.Windows.Forms.Label
        Me.fmProfibusInfo2 = New System.Windows.Forms.NumericUpDown
        Me.lbProfibusInfo2 = New System.Windows.Forms.Label
        Me.lbSetpointSource = New System.Windows.Forms.Label
        Me.fmSetpointSource = New System.Windows.Forms.ComboBox
        Me.fmProfibusWDT = New System.Windows.Forms.NumericUpDown
        Me.lbProfibusWDTE = New System.Windows.Forms.Label
        Me.lbProfibusWDT = New System.Windows.Forms.Label
        Me.fmProfibusAdr2 = New System.Windows.Forms.NumericUpDown
        Me.fmProfibusAdr1 = New System.Windows.Forms.NumericUpDown
        Me.lbBoolProfibus = New System.Windows.Forms.Label
        Me.fmBoolProfibus = New System.Windows.Forms.ComboBox
        Me.lbProfibusAdr2 = New System.Windows.Forms.Label
        Me.lbProfibusAdr1 = New System.Windows.Forms.Label
        Me.TabPageMotor = New System.Windows.Forms.TabPage
        Me.fmUser24VOut = New System.Windows.Forms.NumericUpDown
        Me.lbUser24VOut = New System.Windows.Forms.Label
        Me.fmFailSafe = New System.Windows.Forms.NumericUpDown
        Me.lbFailSafe = New System.Windows.Forms.Label
        Me.lbFailSafeUnit = New System.Windows.Forms.Label
        Me.fmFailSafeUnit = New System.Windows.Forms.ComboBox
        Me.fmBereitVerz = New System.Windows.Forms.NumericUpDown
        Me.lbBereitVerzE = New System.Windows.Forms.Label
        Me.lbBereitVerz = New System.Windows.Forms.Label
        Me.lbPhaseDetection = New System.Windows.Forms.Label
        Me.fmPhaseDetection = New System.Windows.Forms.ComboBox
        Me.TabPageMiscanellanous = New System.Windows.Forms.TabPage
        Me.fmLUXIdle = New System.Windows.Forms.ComboBox
        Me.lbLUXIdle = New System.Windows.Forms.Label
        Me.fmLUXOperation = New System.Windows.Forms.ComboBox
        Me.lbLUXOperation = New System.Windows.Forms.Label
        Me.fmInfozeile = New System.Windows.Forms.NumericUpDown
        Me.lbInfozeile = New System.Windows.Forms.Label
        Me.fmLCDInvers = New System.Windows.Forms.CheckBox
        Me.fmLCDMirror = New System.Windows.Forms.CheckBox
        Me.fmSprache = New System.Windows.Forms.ComboBox
        Me.lbSprache = New System.Windows.Forms.Label
        Me.TabPageSystem1 = New System.Windows.Forms.TabPage
        Me.PanelSystem = New System.Windows.Forms.Panel
        Me.fmSmartcode = New System.Windows.Forms.NumericUpDown
        Me.lbSmartcode = New System.Windows.Forms.Label
        Me.lbGMRType = New System.Windows.Forms.Label
        Me.fmGMRType = New System.Windows.Forms.NumericUpDown
        Me.lbLCDGain = New System.Windows.Forms.Label
        Me.fmLCDGain = New System.Windows.Forms.NumericUpDown
        Me.lbCodes = New System.Windows.Forms.Button
        Me.fmSmartcodeHigh = New System.Windows.Forms.NumericUpDown
        Me.fmSmartcodeLow = New System.Windows.Forms.NumericUpDown
        Me.fmLCDKontrast = New System.Windows.Forms.NumericUpDown
        Me.fmPotiSinn = New System.Windows.Forms.NumericUpDown
        Me.fmFUnr = New System.Windows.Forms.NumericUpDown
        Me.fmPID20mAKorr2 = New System.Windows.Forms.NumericUpDown
        Me.fmSRG20mAKorr2 = New System.Windows.Forms.NumericUpDown
        Me.fmOut20mAKorr2 = New System.Windows.Forms.NumericUpDown
        Me.fmDrehmoOffsetRechts = New System.Windows.Forms.NumericUpDown
        Me.fmDrehmoOffsetLinks = New System.Windows.Forms.NumericUpDown
        Me.fmDrehmoKalibRechts = New System.Windows.Forms.NumericUpDown
        Me.fmDrehmoKalibLinks = New System.Windows.Forms.NumericUpDown
        Me.lbSmartcodeHigh = New System.Windows.Forms.Label
        Me.lbSmartcodeLow = New System.Windows.Forms.Label
        Me.lbLCDKontrast = New System.Windows.Forms.Label
        Me.lbPotiSinn = New System.Windows.Forms.Label
        Me.lbFUnr = New System.Windows.Forms.Label
        Me.Label111 = New System.Windows.Forms.Label
        Me.lbPID20mAKorr2 = New System.Windows.Forms.Label
        Me.Label109 = New System.Windows.Forms.Label
        Me.lbSRG20mAKorr2 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.lbOut20mAKorr2 = New System.Windows.Forms.Label
        Me.lbDrehmoOffsetRechts = New System.Windows.Forms.Label
        Me.Label100 = New System.Windows.Forms.Label
        Me.Label101 = New System.Windows.Forms.Label
        Me.lbDrehmoOffsetLinks = New System.Windows.Forms.Label
        Me.lbDrehmoKalibRechts = New System.Windows.Forms.Label
        Me.lbDrehmoKalibLinks = New System.Windows.Forms.Label
        Me.TabPageSystem2 = New System.Windows.Forms.TabPage
        Me.fmProjektSub = New System.Windows.Forms.NumericUpDown
        Me.fmProjekt = New System.Windows.Forms.NumericUpDown
        Me.lbProjekt = New System.Windows.Forms.Label
        Me.fmElFabNrCode = New System.Windows.Forms.ComboBox
        Me.fmFabNrCode = New System.Windows.Forms.ComboBox
        Me.fmAntriebsnr = New System.Windows.Forms.NumericUpDown
        Me.lbAntriebsnr = New System.Windows.Forms.Label
        Me.lbElSerieRandom = New System.Windows.Forms.Button
        Me.fmElSerie3 = New System.Windows.Forms.TextBox
        Me.fmElSerie4 = New System.Windows.Forms.TextBox
        Me.fmElSerie1 = New System.Windows.Forms.TextBox
        Me.lbElSerie = New System.Windows.Forms.Label
        Me.fmElSerie2 = New System.Windows.Forms.TextBox
        Me.lbElCodeRandom = New System.Windows.Forms.Button
        Me.fmElCodeH = New System.Windows.Forms.TextBox
        Me.fmElFabNrH = New System.Windows.Forms.TextBox
        Me.fmFabNrH = New System.Windows.Forms.TextBox
        Me.lbElCode = New System.Windows.Forms.Label
        Me.lbElFabNr = New System.Windows.Forms.Label
        Me.lbFabNr = New System.Windows.Forms.Label
        Me.fmElCodeL = New System.Windows.Forms.TextBox
        Me.fmElFabNrL = New System.Windows.Forms.TextBox
        Me.fmFabNrL = New System.Windows.Forms.TextBox
        Me.TabPageSystem3 = New System.Windows.Forms.TabPage
        Me.fmHWConf = New System.Windows.Forms.NumericUpDown
        Me.lbHWConf = New System.Windows.Forms.Label
        Me.fmBasisConf = New System.Windows.Forms.NumericUpDown
        Me.lbBasisConf = New System.Windows.Forms.Label
        Me.fmFSUnitVerz = New System.Windows.Forms.NumericUpDown
        Me.lbFSUnitVerz = New System.Windows.Forms.Label
        Me.fmfFSLimit = New System.Windows.Forms.NumericUpDown
        Me.lbfFSLimit = New System.Windows.Forms.Label
        Me.fmScaleNm = New System.Windows.Forms.NumericUpDown
        Me.lbScaleNm = New System.Windows.Forms.Label
        Me.fmfZuLimit = New System.Windows.Forms.NumericUpDown
        Me.fmfAufLimit = New System.Windows.Forms.NumericUpDown
        Me.lbfZuLimitE = New System.Windows.Forms.Label
        Me.lbfAufLimitE = New System.Windows.Forms.Label
        Me.lbfZuLimit = New System.Windows.Forms.Label
        Me.lbfAufLimit = New System.Windows.Forms.Label
        Me.fmDisplayInfo = New System.Windows.Forms.NumericUpDown
        Me.lbDisplayInfo = New System.Windows.Forms.Label
        Me.PanelSystem3 = New System.Windows.Forms.Panel
        Me.fmPosDisplay = New System.Windows.Forms.ComboBox
        Me.lbPosDisplay = New System.Windows.Forms.Label
        Me.fmPosMode = New System.Windows.Forms.ComboBox
        Me.lbPosMode = New System.Windows.Forms.Label
        Me.fmWEL = New System.Windows.Forms.ComboBox
        Me.lbWEL = New System.Windows.Forms.Label
        Me.fmWER = New System.Windows.Forms.ComboBox
        Me.lbWER = New System.Windows.Forms.Label
        Me.fmDEL = New System.Windows.Forms.ComboBox
        Me.lbDEL = New System.Windows.Forms.Label
        Me.fmDER = New System.Windows.Forms.ComboBox
        Me.lbDER = New System.Windows.Forms.Label
        Me.TabPageSystem4 = New System.Windows.Forms.TabPage
        Me.fmSerialSMART = New System.Windows.Forms.TextBox
        Me.lbSerialSMART = New System.Windows.Forms.Label
        Me.fmBFirmware = New System.Windows.Forms.TextBox
        Me.lbBFirmware = New System.Windows.Forms.Label
        Me.fmFirmware = New System.Windows.Forms.TextBox
        Me.lbFirmware = New System.Windows.Forms.Label
        Me.PanelSystem4 = New System.Windows.Forms.Panel
        Me.fmTable1 = New System.Windows.Forms.TableLayoutPanel
        Me.TabPageCharacteristics = New System.Windows.Forms.TabPage
        Me.myStandardPath = New System.Windows.Forms.TextBox
        Me.V43 = New System.Windows.Forms.NumericUpDown
        Me.V42 = New System.Windows.Forms.NumericUpDown
        Me.V41 = New System.Windows.Forms.NumericUpDown
        Me.V40 = New System.Windows.Forms.NumericUpDown
        Me.V39 = New System.Windows.Forms.NumericUpDown
        Me.V38 = New System.Windows.Forms.NumericUpDown
        Me.V37 = New System.Windows.Forms.NumericUpDown
        Me.V36 = New System.Windows.Forms.NumericUpDown
        Me.V35 = New System.Windows.Forms.NumericUpDown
        Me.V34 = New System.Windows.Forms.NumericUpDown
        Me.V33 = New System.Windows.Forms.NumericUpDown
        Me.V32 = New System.Windows.Forms.NumericUpDown
        Me.V31 = New System.Windows.Forms.NumericUpDown
        Me.V30 = New System.Windows.Forms.NumericUpDown
        Me.V29 = New System.Windows.Forms.NumericUpDown
        Me.V28 = New System.Windows.Forms.NumericUpDown
        Me.V27 = New System.Windows.Forms.NumericUpDown
        Me.V26 = New System.Windows.Forms.NumericUpDown
        Me.V25 = New System.Windows.Forms.NumericUpDown
        Me.V24 = New System.Windows.Forms.NumericUpDown
        Me.V23 = New System.Windows.Forms.NumericUpDown
        Me.V22 = New System.Windows.Forms.NumericUpDown
        Me.V21 = New System.Windows.Forms.NumericUpDown
        Me.V20 = New System.Windows.Forms.NumericUpDown
        Me.V19 = New System.Windows.Forms.NumericUpDown
        Me.V18 = New System.Windows.Forms.NumericUpDown
        Me.V17 = New System.Windows.Forms.NumericUpDown
        Me.V16 = New System.Windows.Forms.NumericUpDown
        Me.V15 = New System.Windows.Forms.NumericUpDown
        Me.V14 = New System.Windows.Forms.NumericUpDown
        Me.V13 = New System.Windows.Forms.NumericUpDown
        Me.V12 = New System.Windows.Forms.NumericUpDown
        Me.V11 = New System.Windows.Forms.NumericUpDown
        Me.V10 = New System.Windows.Forms.NumericUpDown
        Me.V09 = New System.Windows.Forms.NumericUpDown
        Me.V08 = New System.Windows.Forms.NumericUpDown
        Me.V07 = New System.Windows.Forms.NumericUpDown
        Me.V06 = New System.Windows.Forms.NumericUpDown
        Me.V05 = New System.Windows.Forms.NumericUpDown
        Me.V04 = New System.Windows.Forms.NumericUpDown
        Me.V03 = New System.Windows.Forms.NumericUpDown
        Me.V02 = New System.Windows.Forms.NumericUpDown
        Me.V01 = New System.Windows.Forms.NumericUpDown
        Me.V00 = New System.Windows.Forms.NumericUpDown
        Me.lbEditCharacteristics = New System.Windows.Forms.Button
        Me.fmDrehmoKennZu = New System.Windows.Forms.ComboBox
        Me.fmDrehmoKennAuf = New System.Windows.Forms.ComboBox
        Me.lbDrehmoKennZu = New System.Windows.Forms.Label
        Me.lbDrehmoKennAuf = New System.Windows.Forms.Label
        Me.TabPageSpeed = New System.Windows.Forms.TabPage
        Me.fmfZuNot = New System.Windows.Forms.NumericUpDown
        Me.fmfZuFern = New System.Windows.Forms.NumericUpDown
        Me.fmfZuOrt = New System.Windows.Forms.NumericUpDown
        Me.lbfZuNotE = New System.Windows.Forms.Label
        Me.lbfZuFernE = New System.Windows.Forms.Label
        Me.lbfZuOrtE = New System.Windows.Forms.Label
        Me.lbfZuNot = New System.Windows.Forms.Label
        Me.lbfZuFern = New System.Windows.Forms.Label
        Me.lbfZuOrt = New System.Windows.Forms.Label
        Me.fmfMin = New System.Windows.Forms.NumericUpDown
        Me.fmfDicht = New System.Windows.Forms.NumericUpDown
        Me.fmfAufNot = New System.Windows.Forms.NumericUpDown
        Me.fmfAufFern = New System.Windows.Forms.NumericUpDown
        Me.fmfAufOrt = New System.Windows.Forms.NumericUpDown
        Me.lbfMinE = New System.Windows.Forms.Label
        Me.lbfMin = New System.Windows.Forms.Label
        Me.lbfDichtE = New System.Windows.Forms.Label
        Me.lbfDicht = New System.Windows.Forms.Label
        Me.lbfAufNotE = New System.Windows.Forms.Label
        Me.lbfAufFernE = New System.Windows.Forms.Label
        Me.lbfAufOrtE = New System.Windows.Forms.Label
        Me.lbfAufNot = New System.Windows.Forms.Label
        Me.lbfAufFern = New System.Windows.Forms.Label
        Me.lbfAufOrt = New System.Windows.Forms.Label
        Me.TabPageRamp = New System.Windows.Forms.TabPage
        Me.fmRampNot = New System.Windows.Forms.NumericUpDown
        Me.fmRampFern = New System.Windows.Forms.NumericUpDown
        Me.fmRampOrt = New System.Windows.Forms.NumericUpDown
        Me.lbRampNotE = New System.Windows.Forms.Label
        Me.lbRampFernE = New System.Windows.Forms.Label
        Me.lbRampOrtE = New System.Windows.Forms.Label
        Me.lbRampNot = New System.Windows.Forms.Label
        Me.lbRampFern = New System.Windows.Forms.Label
        Me.lbRampOrt = New System.Windows.Forms.Label
        Me.TabPageInput = New System.Windows.Forms.TabPage
        Me.fmFernInput8 = New System.Windows.Forms.ComboBox
        Me.lbFernInput8 = New System.Windows.Forms.Label
        Me.fmFernInput7 = New System.Windows.Forms.ComboBox
        Me.fmFernInput6 = New System.Windows.Forms.ComboBox
        Me.lbFernInput7 = New System.Windows.Forms.Label
        Me.lbFernInput6 = New System.Windows.Forms.Label
        Me.fmFernInput5 = New System.Windows.Forms.ComboBox
        Me.fmFernInput3 = New System.Windows.Forms.ComboBox
        Me.fmFernInput4 = New System.Windows.Forms.ComboBox
        Me.fmFernInput2 = New System.Windows.Forms.ComboBox
        Me.fmFernInput1 = New System.Windows.Forms.ComboBox
        Me.lbFernInput5 = New System.Windows.Forms.Label
        Me.lbFernInput4 = New System.Windows.Forms.Label
        Me.lbFernInput3 = New System.Windows.Forms.Label
        Me.lbFernInput2 = New System.Windows.Forms.Label
        Me.lbFernInput1 = New System.Windows.Forms.Label
        Me.TabPageOutput2 = New System.Windows.Forms.TabPage
        Me.fmRelOut6Conf = New System.Windows.Forms.ComboBox
        Me.lbRelOut6Conf = New System.Windows.Forms.Label
        Me.fmRelOut6Mask = New System.Windows.Forms.ComboBox
        Me.lbRelOut6Mask = New System.Windows.Forms.Label
        Me.fmRelOut5Conf = New System.Windows.Forms.ComboBox
        Me.lbRelOut5Conf = New System.Windows.Forms.Label
        Me.fmRelOut4Conf = New System.Windows.Forms.ComboBox
        Me.lbRelOut4Conf = New System.Windows.Forms.Label
        Me.fmRelOut3Conf = New System.Windows.Forms.ComboBox
        Me.lbRelOut3Conf = New System.Windows.Forms.Label
        Me.fmRelOut2Conf = New System.Windows.Forms.ComboBox
        Me.lbRelOut2Conf = New System.Windows.Forms.Label
        Me.fmRelOut1Conf = New System.Windows.Forms.ComboBox
        Me.lbRelOut1Conf = New System.Windows.Forms.Label
        Me.fmRelOut5Mask = New System.Windows.Forms.ComboBox
        Me.fmRelOut3Mask = New System.Windows.Forms.ComboBox
        Me.fmRelOut4Mask = New System.Windows.Forms.ComboBox
        Me.fmRelOut2Mask = New System.Windows.Forms.ComboBox
        Me.fmRelOut1Mask = New System.Windows.Forms.ComboBox
        Me.lbRelOut5Mask = New System.Windows.Forms.Label
        Me.lbRelOut4Mask = New System.Windows.Forms.Label
        Me.lbRelOut3Mask = New System.Windows.Forms.Label
        Me.lbRelOut2Mask = New System.Windows.Forms.Label
        Me.lbRelOut1Mask = New System.Windows.Forms.Label
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.ST1 = New System.Windows.Forms.StatusBarPanel
        Me.ST2 = New System.Windows.Forms.StatusBarPanel
        Me.Panel.SuspendLayout()
        Me.TabPageEndLimit.SuspendLayout()
        CType(Me.fmPosHyst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPosZu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPosAuf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPotiSinn2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageTorque.SuspendLayout()
        CType(Me.fmBoostZU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmBoostAUF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmLimitM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmMaxMZu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmMaxMAuf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPagePosition.SuspendLayout()
        CType(Me.fmPosZwiHyst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmSRGPosNot1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPosZwi4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPosZwi3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPosZwi2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPosZwi1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageStepMode.SuspendLayout()
        CType(Me.fmTaktPauseZu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmTaktLaufZu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmTaktEndeZu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmTaktBeginnZu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmTaktPauseAuf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmTaktLaufAuf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmTaktEndeAuf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmTaktBeginnAuf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPagePositionSignal.SuspendLayout()
        CType(Me.fmOut20mAKorr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmOut20mAEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmOut20mAAnf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPagePositioner.SuspendLayout()
        CType(Me.fmPIDPer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPIDMinImp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmSRG20mAKorr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmSRGSteig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmSRGSollProzEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmSRGSollProzAnf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmSRGPosProzEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmSRGPosProzAnf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmSRGTot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmSRGPosNot3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmSRG20mAEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmSRG20mAAnf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPagePID.SuspendLayout()
        CType(Me.fmPIDExtIstEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPIDExtIstAnf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPID20mAKorr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPIDMinImp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPIDPer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPIDS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPIDP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPIDD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPIDI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPID20mAEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPID20mAAnf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPIDSollFix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageOutput.SuspendLayout()
        Me.TabPageIdentification.SuspendLayout()
        Me.TabPagePassword.SuspendLayout()
        Me.TabPageProfibus.SuspendLayout()
        CType(Me.fmProfibusInfo4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmProfibusInfo3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmProfibusInfo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmProfibusWDT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmProfibusAdr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmProfibusAdr1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageMotor.SuspendLayout()
        CType(Me.fmUser24VOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmFailSafe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmBereitVerz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageMiscanellanous.SuspendLayout()
        CType(Me.fmInfozeile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageSystem1.SuspendLayout()
        CType(Me.fmSmartcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmGMRType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmLCDGain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmSmartcodeHigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmSmartcodeLow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmLCDKontrast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPotiSinn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmFUnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmPID20mAKorr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmSRG20mAKorr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmOut20mAKorr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmDrehmoOffsetRechts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmDrehmoOffsetLinks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmDrehmoKalibRechts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmDrehmoKalibLinks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageSystem2.SuspendLayout()
        CType(Me.fmProjektSub, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmProjekt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmAntriebsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageSystem3.SuspendLayout()
        CType(Me.fmHWConf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmBasisConf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmFSUnitVerz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmfFSLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmScaleNm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmfZuLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmfAufLimit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmDisplayInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageSystem4.SuspendLayout()
        Me.TabPageCharacteristics.SuspendLayout()
        CType(Me.V43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.V00, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageSpeed.SuspendLayout()
        CType(Me.fmfZuNot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmfZuFern, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmfZuOrt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmfMin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmfDicht, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmfAufNot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmfAufFern, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmfAufOrt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageRamp.SuspendLayout()
        CType(Me.fmRampNot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmRampFern, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fmRampOrt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageInput.SuspendLayout()
        Me.TabPageOutput2.SuspendLayout()
        CType(Me.ST1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ST2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel
        '
        Me.Panel.Controls.Add(Me.TabPageEndLimit)
        Me.Panel.Controls.Add(Me.TabPageTorque)
        Me.Panel.Controls.Add(Me.TabPagePosition)
        Me.Panel.Controls.Add(Me.TabPageStepMode)
        Me.Panel.Controls.Add(Me.TabPagePositionSignal)
        Me.Panel.Controls.Add(Me.TabPagePositioner)
        Me.Panel.Controls.Add(Me.TabPagePID)
        Me.Panel.Controls.Add(Me.TabPageOutput)
        Me.Panel.Controls.Add(Me.TabPageIdentification)
        Me.Panel.Controls.Add(Me.TabPagePassword)
        Me.Panel.Controls.Add(Me.TabPageProfibus)
        Me.Panel.Controls.Add(Me.TabPageMotor)
        Me.Panel.Controls.Add(Me.TabPageMiscanellanous)
        Me.Panel.Controls.Add(Me.TabPageSystem1)
        Me.Panel.Controls.Add(Me.TabPageSystem2)
        Me.Panel.Controls.Add(Me.TabPageSystem3)
        Me.Panel.Controls.Add(Me.TabPageSystem4)
        Me.Panel.Controls.Add(Me.TabPageCharacteristics)
        Me.Panel.Controls.Add(Me.TabPageSpeed)
        Me.Panel.Controls.Add(Me.TabPageRamp)
        Me.Panel.Controls.Add(Me.TabPageInput)
        Me.Panel.Controls.Add(Me.TabPageOutput2)
        Me.Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel.HotTrack = True
        Me.Panel.ItemSize = New System.Drawing.Size(81, 18)
        Me.Panel.Location = New System.Drawing.Point(0, 0)
        Me.Panel.Multiline = True
        Me.Panel.Name = "Panel"
        Me.Panel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Panel.SelectedIndex = 0
        Me.Panel.Size = New System.Drawing.Size(560, 370)
        Me.Panel.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.Panel.TabIndex = 0
        '
        'TabPageEndLimit
        '
        Me.TabPageEndLimit.BackColor = System.Drawing.Color.Transparent
        Me.TabPageEndLimit.Controls.Add(Me.fmPosHyst)
        Me.TabPageEndLimit.Controls.Add(Me.lbPosHystE)
        Me.TabPageEndLimit.Controls.Add(Me.lbPosHyst)
        Me.TabPageEndLimit.Controls.Add(Me.lbLEDfunct)
        Me.TabPageEndLimit.Controls.Add(Me.fmLEDfunct)
        Me.TabPageEndLimit.Controls.Add(Me.lbDichtZu)
        Me.TabPageEndLimit.Controls.Add(Me.fmDichtZu)
        Me.TabPageEndLimit.Controls.Add(Me.lbDichtAuf)
        Me.TabPageEndLimit.Controls.Add(Me.fmDichtAuf)
        Me.TabPageEndLimit.Controls.Add(Me.fmPosZu)
        Me.TabPageEndLimit.Controls.Add(Me.fmPosAuf)
        Me.TabPageEndLimit.Controls.Add(Me.fmPotiSinn2)
        Me.TabPageEndLimit.Controls.Add(Me.lbPotiSinn2)
        Me.TabPageEndLimit.Controls.Add(Me.lbBoolLiArm)
        Me.TabPageEndLimit.Controls.Add(Me.fmBoolLiArm)
        Me.TabPageEndLimit.Controls.Add(Me.lbPosZuE)
        Me.TabPageEndLimit.Controls.Add(Me.lbPosAufE)
        Me.TabPageEndLimit.Controls.Add(Me.lbPosZu)
        Me.TabPageEndLimit.Controls.Add(Me.lbPosAuf)
        Me.TabPageEndLimit.Location = New System.Drawing.Point(4, 58)
        Me.TabPageEndLimit.Name = "TabPageEndLimit"
        Me.TabPageEndLimit.Size = New System.Drawing.Size(552, 308)
        Me.TabPageEndLimit.TabIndex = 1
        Me.TabPageEndLimit.Text = "End limit"
        Me.TabPageEndLimit.UseVisualStyleBackColor = True
        '
        'fmPosHyst
        '
        Me.fmPosHyst.DecimalPlaces = 1
        Me.fmPosHyst.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmPosHyst.Location = New System.Drawing.Point(405, 111)
        Me.fmPosHyst.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.fmPosHyst.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.fmPosHyst.Name = "fmPosHyst"
        Me.fmPosHyst.Size = New System.Drawing.Size(100, 20)
        Me.fmPosHyst.TabIndex = 7
        Me.fmPosHyst.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.fmPosHyst.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'lbPosHystE
        '
        Me.lbPosHystE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPosHystE.Location = New System.Drawing.Point(510, 107)
        Me.lbPosHystE.Name = "lbPosHystE"
        Me.lbPosHystE.Size = New System.Drawing.Size(40, 25)
        Me.lbPosHystE.TabIndex = 80
        Me.lbPosHystE.Text = "%"
        Me.lbPosHystE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbPosHyst
        '
        Me.lbPosHyst.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPosHyst.Location = New System.Drawing.Point(280, 107)
        Me.lbPosHyst.Name = "lbPosHyst"
        Me.lbPosHyst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbPosHyst.Size = New System.Drawing.Size(120, 25)
        Me.lbPosHyst.TabIndex = 79
        Me.lbPosHyst.Text = "End limit hyst."
        Me.lbPosHyst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbLEDfunct
        '
        Me.lbLEDfunct.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbLEDfunct.Location = New System.Drawing.Point(280, 76)
        Me.lbLEDfunct.Name = "lbLEDfunct"
        Me.lbLEDfunct.Size = New System.Drawing.Size(120, 25)
        Me.lbLEDfunct.TabIndex = 78
        Me.lbLEDfunct.Text = "LED function"
        Me.lbLEDfunct.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmLEDfunct
        '
        Me.fmLEDfunct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmLEDfunct.ItemHeight = 13
        Me.fmLEDfunct.Location = New System.Drawing.Point(405, 80)
        Me.fmLEDfunct.Name = "fmLEDfunct"
        Me.fmLEDfunct.Size = New System.Drawing.Size(100, 21)
        Me.fmLEDfunct.TabIndex = 6
        '
        'lbDichtZu
        '
        Me.lbDichtZu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbDichtZu.Location = New System.Drawing.Point(15, 106)
        Me.lbDichtZu.Name = "lbDichtZu"
        Me.lbDichtZu.Size = New System.Drawing.Size(120, 25)
        Me.lbDichtZu.TabIndex = 76
        Me.lbDichtZu.Text = "Switch off CLOSE"
        Me.lbDichtZu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmDichtZu
        '
        Me.fmDichtZu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmDichtZu.ItemHeight = 13
        Me.fmDichtZu.Location = New System.Drawing.Point(140, 110)
        Me.fmDichtZu.Name = "fmDichtZu"
        Me.fmDichtZu.Size = New System.Drawing.Size(100, 21)
        Me.fmDichtZu.TabIndex = 3
        '
        'lbDichtAuf
        '
        Me.lbDichtAuf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbDichtAuf.Location = New System.Drawing.Point(15, 76)
        Me.lbDichtAuf.Name = "lbDichtAuf"
        Me.lbDichtAuf.Size = New System.Drawing.Size(120, 25)
        Me.lbDichtAuf.TabIndex = 74
        Me.lbDichtAuf.Text = "Switch off OPEN"
        Me.lbDichtAuf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmDichtAuf
        '
        Me.fmDichtAuf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmDichtAuf.ItemHeight = 13
        Me.fmDichtAuf.Location = New System.Drawing.Point(140, 80)
        Me.fmDichtAuf.Name = "fmDichtAuf"
        Me.fmDichtAuf.Size = New System.Drawing.Size(100, 21)
        Me.fmDichtAuf.TabIndex = 2
        '
        'fmPosZu
        '
        Me.fmPosZu.DecimalPlaces = 2
        Me.fmPosZu.Location = New System.Drawing.Point(140, 49)
        Me.fmPosZu.Name = "fmPosZu"
        Me.fmPosZu.Size = New System.Drawing.Size(100, 20)
        Me.fmPosZu.TabIndex = 1
        Me.fmPosZu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fmPosAuf
        '
        Me.fmPosAuf.DecimalPlaces = 2
        Me.fmPosAuf.Location = New System.Drawing.Point(140, 19)
        Me.fmPosAuf.Name = "fmPosAuf"
        Me.fmPosAuf.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fmPosAuf.Size = New System.Drawing.Size(100, 20)
        Me.fmPosAuf.TabIndex = 0
        Me.fmPosAuf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'fmPotiSinn2
        '
        Me.fmPotiSinn2.Location = New System.Drawing.Point(405, 49)
        Me.fmPotiSinn2.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.fmPotiSinn2.Name = "fmPotiSinn2"
        Me.fmPotiSinn2.Size = New System.Drawing.Size(100, 20)
        Me.fmPotiSinn2.TabIndex = 5
        Me.fmPotiSinn2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbPotiSinn2
        '
        Me.lbPotiSinn2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPotiSinn2.Location = New System.Drawing.Point(280, 45)
        Me.lbPotiSinn2.Name = "lbPotiSinn2"
        Me.lbPotiSinn2.Size = New System.Drawing.Size(120, 25)
        Me.lbPotiSinn2.TabIndex = 62
        Me.lbPotiSinn2.Text = "Rot. sense pos."
        Me.lbPotiSinn2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbBoolLiArm
        '
        Me.lbBoolLiArm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbBoolLiArm.Location = New System.Drawing.Point(280, 15)
        Me.lbBoolLiArm.Name = "lbBoolLiArm"
        Me.lbBoolLiArm.Size = New System.Drawing.Size(120, 25)
        Me.lbBoolLiArm.TabIndex = 60
        Me.lbBoolLiArm.Text = "Closing direction"
        Me.lbBoolLiArm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmBoolLiArm
        '
        Me.fmBoolLiArm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.fmBoolLiArm.ItemHeight = 13
        Me.fmBoolLiArm.Location = New System.Drawing.Point(405, 19)
        Me.fmBoolLiArm.Name = "fmBoolLiArm"
        Me.fmBoolLiArm.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fmBoolLiArm.Size = New System.Drawing.Size(100, 21)
        Me.fmBoolLiArm.TabIndex = 4
        '
        'lbPosZuE
        '
        Me.lbPosZuE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPosZuE.Location = New System.Drawing.Point(245, 45)
        Me.lbPosZuE.Name = "lbPosZuE"
        Me.lbPosZuE.Size = New System.Drawing.Size(40, 25)
        Me.lbPosZuE.TabIndex = 21
        Me.lbPosZuE.Text = "%"
        Me.lbPosZuE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbPosAufE
        '
        Me.lbPosAufE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPosAufE.Location = New System.Drawing.Point(245, 15)
        Me.lbPosAufE.Name = "lbPosAufE"
        Me.lbPosAufE.Size = New System.Drawing.Size(40, 25)
        Me.lbPosAufE.TabIndex = 20
        Me.lbPosAufE.Text = "%"
        Me.lbPosAufE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbPosZu
        '
        Me.lbPosZu.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPosZu.Location = New System.Drawing.Point(15, 45)
        Me.lbPosZu.Name = "lbPosZu"
        Me.lbPosZu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbPosZu.Size = New System.Drawing.Size(120, 25)
        Me.lbPosZu.TabIndex = 3
        Me.lbPosZu.Text = "Limit CLOSE"
        Me.lbPosZu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbPosAuf
        '
        Me.lbPosAuf.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPosAuf.Location = New System.Drawing.Point(15, 15)
        Me.lbPosAuf.Name = "lbPosAuf"
        Me.lbPosAuf.Size = New System.Drawing.Size(120, 25)
        Me.lbPosAuf.TabIndex = 1
        Me.lbPosAuf.Text = "Limit OPEN"
        Me.lbPosAuf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPageTorque
        '
        Me.TabPageTorque.Controls.Add(Me.fmBoostZU)
        Me.TabPageTorque.Controls.Add(Me.lbBoostZUE)
        Me.TabPageTorque.Controls.Add(Me.fmBoostAUF)
        Me.TabPageTorque.Controls.Add(Me.lbBoostZU)
        Me.TabPageTorque.Controls.Add(Me.lbBoostAUFE)
        Me.TabPageTorque.Controls.Add(Me.lbBoostAUF)
        Me.TabPageTorque.Controls.Add(Me.lbHystereseM)
        Me.TabPageTorque.Controls.Add(Me.lbBoolNSH)
        Me.TabPageTorque.Controls.Add(Me.fmHystereseM)
        Me.TabPageTorque.Controls.Add(Me.fmBoolNSH)
        Me.TabPageTorque.Controls.Add(Me.fmLimitM)
        Me.TabPageTorque.Controls.Add(Me.fmMaxMZu)
        Me.TabPageTorque.Controls.Add(Me.fmMaxMAuf)
        Me.TabPageTorque.Controls.Add(Me.lbLimitME)
        Me.TabPageTorque.Controls.Add(Me.lbMaxMZuE)
        Me.TabPageTorque.Controls.Add(Me.lbMaxMAufE)
        Me.TabPageTorque.Controls.Add(Me.lbLimitM)
        Me.TabPageTorque.Controls.Add(Me.lbMaxMZu)
        Me.TabPageTorque.Controls.Add(Me.lbMaxMAuf)
        Me.TabPageTorque.Location = New System.Drawing.Point(4, 22)
        Me.TabPageTorque.Name = "TabPageTorque"
        Me.TabPageTorque.Size = New System.Drawing.Size(552, 344)
        Me.TabPageTorque.TabIndex = 2
        Me.TabPageTorque.Text = "Torque"
        Me.TabPageTorque.UseVisualStyleBackColor = True
        '
        'fmBoostZU
        '
        Me.fmBoostZU.Location = New System.Drawing.Point(402, 49)
        Me.fmBoostZU.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.fmBoostZU.Name = "fmBoostZU"
        Me.fmBoostZU.Size = New System.Drawing.Size(100, 20)
        Me.fmBoostZU.TabIndex = 5
        Me.fmBoostZU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbBoostZUE
        '
        Me.lbBoostZUE.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbBoostZUE.Location = New System.Drawing.Point(507, 45)
        Me.lbBoostZUE.Name = "lbBoostZUE"
        Me.lbBoostZUE.Size = New System.Drawing.Size(40, 25)
        Me.lbBoostZUE.TabIndex = 61
        Me.lbBoostZUE.Text = "%"
        Me.lbBoostZUE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'fmBoostAUF
        '
        Me.fmBoostAUF.Location = New System.Drawing.Point(402, 20)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()

    End Sub

End Class
End Namespace
