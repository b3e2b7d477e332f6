Option Strict Off
Option Explicit On

Imports System
Imports System.IO.Ports
Imports System.ComponentModel

Namespace Smart_VB_Main
Partial Public Class Smart
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
		'
		'fmSmartcodeHigh
		'
		Me.fmSmartcodeHigh.Size = New System.Drawing.Size(100, 20)
		Me.fmSmartcodeHigh.TabIndex = 72
		Me.fmSmartcodeHigh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'fmSmartcodeLow
		'
		Me.fmSmartcodeLow.Location = New System.Drawing.Point(405, 109)
		Me.fmSmartcodeLow.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
		Me.fmSmartcodeLow.Name = "fmSmartcodeLow"
		Me.fmSmartcodeLow.Size = New System.Drawing.Size(100, 20)
		Me.fmSmartcodeLow.TabIndex = 71
		Me.fmSmartcodeLow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.fmSmartcodeLow.Value = New Decimal(New Integer() {2, 0, 0, 0})
		'
		'fmLCDKontrast
		'
		Me.fmLCDKontrast.Location = New System.Drawing.Point(405, 49)
		Me.fmLCDKontrast.Maximum = New Decimal(New Integer() {254, 0, 0, 0})
		Me.fmLCDKontrast.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.fmLCDKontrast.Name = "fmLCDKontrast"
		Me.fmLCDKontrast.Size = New System.Drawing.Size(100, 20)
		Me.fmLCDKontrast.TabIndex = 70
		Me.fmLCDKontrast.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.fmLCDKontrast.Value = New Decimal(New Integer() {220, 0, 0, 0})
		'
		'fmPotiSinn
		'
		Me.fmPotiSinn.Location = New System.Drawing.Point(405, 19)
		Me.fmPotiSinn.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.fmPotiSinn.Name = "fmPotiSinn"
		Me.fmPotiSinn.Size = New System.Drawing.Size(100, 20)
		Me.fmPotiSinn.TabIndex = 69
		Me.fmPotiSinn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'fmFUnr
		'
		Me.fmFUnr.Location = New System.Drawing.Point(140, 229)
		Me.fmFUnr.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
		Me.fmFUnr.Name = "fmFUnr"
		Me.fmFUnr.Size = New System.Drawing.Size(100, 20)
		Me.fmFUnr.TabIndex = 67
		Me.fmFUnr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.fmFUnr.Value = New Decimal(New Integer() {5, 0, 0, 0})
		'
		'fmPID20mAKorr2
		'
		Me.fmPID20mAKorr2.DecimalPlaces = 2
		Me.fmPID20mAKorr2.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
		Me.fmPID20mAKorr2.Location = New System.Drawing.Point(140, 199)
		Me.fmPID20mAKorr2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
		Me.fmPID20mAKorr2.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
		Me.fmPID20mAKorr2.Name = "fmPID20mAKorr2"
		Me.fmPID20mAKorr2.Size = New System.Drawing.Size(100, 20)
		Me.fmPID20mAKorr2.TabIndex = 66
		Me.fmPID20mAKorr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'fmSRG20mAKorr2
		'
		Me.fmSRG20mAKorr2.DecimalPlaces = 2
		Me.fmSRG20mAKorr2.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
		Me.fmSRG20mAKorr2.Location = New System.Drawing.Point(140, 169)
		Me.fmSRG20mAKorr2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
		Me.fmSRG20mAKorr2.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
		Me.fmSRG20mAKorr2.Name = "fmSRG20mAKorr2"
		Me.fmSRG20mAKorr2.Size = New System.Drawing.Size(100, 20)
		Me.fmSRG20mAKorr2.TabIndex = 65
		Me.fmSRG20mAKorr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'fmOut20mAKorr2
		'
		Me.fmOut20mAKorr2.DecimalPlaces = 2
		Me.fmOut20mAKorr2.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
		Me.fmOut20mAKorr2.Location = New System.Drawing.Point(140, 139)
		Me.fmOut20mAKorr2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
		Me.fmOut20mAKorr2.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
		Me.fmOut20mAKorr2.Name = "fmOut20mAKorr2"
		Me.fmOut20mAKorr2.Size = New System.Drawing.Size(100, 20)
		Me.fmOut20mAKorr2.TabIndex = 64
		Me.fmOut20mAKorr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'fmDrehmoOffsetRechts
		'
		Me.fmDrehmoOffsetRechts.Location = New System.Drawing.Point(140, 109)
		Me.fmDrehmoOffsetRechts.Maximum = New Decimal(New Integer() {520, 0, 0, 0})
		Me.fmDrehmoOffsetRechts.Minimum = New Decimal(New Integer() {400, 0, 0, 0})
		Me.fmDrehmoOffsetRechts.Name = "fmDrehmoOffsetRechts"
		Me.fmDrehmoOffsetRechts.Size = New System.Drawing.Size(100, 20)
		Me.fmDrehmoOffsetRechts.TabIndex = 63
		Me.fmDrehmoOffsetRechts.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.fmDrehmoOffsetRechts.Value = New Decimal(New Integer() {460, 0, 0, 0})
		'
		'fmDrehmoOffsetLinks
		'
		Me.fmDrehmoOffsetLinks.Location = New System.Drawing.Point(140, 79)
		Me.fmDrehmoOffsetLinks.Maximum = New Decimal(New Integer() {520, 0, 0, 0})
		Me.fmDrehmoOffsetLinks.Minimum = New Decimal(New Integer() {400, 0, 0, 0})
		Me.fmDrehmoOffsetLinks.Name = "fmDrehmoOffsetLinks"
		Me.fmDrehmoOffsetLinks.Size = New System.Drawing.Size(100, 20)
		Me.fmDrehmoOffsetLinks.TabIndex = 62
		Me.fmDrehmoOffsetLinks.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.fmDrehmoOffsetLinks.Value = New Decimal(New Integer() {460, 0, 0, 0})
		'
		'fmDrehmoKalibRechts
		'
		Me.fmDrehmoKalibRechts.DecimalPlaces = 2
		Me.fmDrehmoKalibRechts.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
		Me.fmDrehmoKalibRechts.Location = New System.Drawing.Point(140, 49)
		Me.fmDrehmoKalibRechts.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
		Me.fmDrehmoKalibRechts.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
		Me.fmDrehmoKalibRechts.Name = "fmDrehmoKalibRechts"
		Me.fmDrehmoKalibRechts.Size = New System.Drawing.Size(100, 20)
		Me.fmDrehmoKalibRechts.TabIndex = 61
		Me.fmDrehmoKalibRechts.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.fmDrehmoKalibRechts.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'
		'fmDrehmoKalibLinks
		'
		Me.fmDrehmoKalibLinks.DecimalPlaces = 2
		Me.fmDrehmoKalibLinks.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
		Me.fmDrehmoKalibLinks.Location = New System.Drawing.Point(140, 19)
		Me.fmDrehmoKalibLinks.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
		Me.fmDrehmoKalibLinks.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
		Me.fmDrehmoKalibLinks.Name = "fmDrehmoKalibLinks"
		Me.fmDrehmoKalibLinks.Size = New System.Drawing.Size(100, 20)
		Me.fmDrehmoKalibLinks.TabIndex = 60
		Me.fmDrehmoKalibLinks.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.fmDrehmoKalibLinks.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'
		'lbSmartcodeHigh
		'
		Me.lbSmartcodeHigh.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbSmartcodeHigh.Location = New System.Drawing.Point(280, 135)
		Me.lbSmartcodeHigh.Name = "lbSmartcodeHigh"
		Me.lbSmartcodeHigh.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbSmartcodeHigh.Size = New System.Drawing.Size(120, 25)
		Me.lbSmartcodeHigh.TabIndex = 58
		Me.lbSmartcodeHigh.Text = "Smartcode High"
		Me.lbSmartcodeHigh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lbSmartcodeLow
		'
		Me.lbSmartcodeLow.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbSmartcodeLow.Location = New System.Drawing.Point(280, 105)
		Me.lbSmartcodeLow.Name = "lbSmartcodeLow"
		Me.lbSmartcodeLow.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbSmartcodeLow.Size = New System.Drawing.Size(120, 25)
		Me.lbSmartcodeLow.TabIndex = 55
		Me.lbSmartcodeLow.Text = "Smartcode Low"
		Me.lbSmartcodeLow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lbLCDKontrast
		'
		Me.lbLCDKontrast.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbLCDKontrast.Location = New System.Drawing.Point(280, 45)
		Me.lbLCDKontrast.Name = "lbLCDKontrast"
		Me.lbLCDKontrast.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbLCDKontrast.Size = New System.Drawing.Size(120, 25)
		Me.lbLCDKontrast.TabIndex = 50
		Me.lbLCDKontrast.Text = "LCD contrast"
		Me.lbLCDKontrast.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lbPotiSinn
		'
		Me.lbPotiSinn.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbPotiSinn.Location = New System.Drawing.Point(280, 15)
		Me.lbPotiSinn.Name = "lbPotiSinn"
		Me.lbPotiSinn.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbPotiSinn.Size = New System.Drawing.Size(120, 25)
		Me.lbPotiSinn.TabIndex = 48
		Me.lbPotiSinn.Text = "Rot. sense pos."
		Me.lbPotiSinn.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lbFUnr
		'
		Me.lbFUnr.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbFUnr.Location = New System.Drawing.Point(15, 225)
		Me.lbFUnr.Name = "lbFUnr"
		Me.lbFUnr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbFUnr.Size = New System.Drawing.Size(120, 25)
		Me.lbFUnr.TabIndex = 43
		Me.lbFUnr.Text = "FU type"
		Me.lbFUnr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label111
		'
		Me.Label111.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label111.Location = New System.Drawing.Point(245, 195)
		Me.Label111.Name = "Label111"
		Me.Label111.Size = New System.Drawing.Size(40, 25)
		Me.Label111.TabIndex = 41
		Me.Label111.Text = "%"
		Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lbPID20mAKorr2
		'
		Me.lbPID20mAKorr2.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbPID20mAKorr2.Location = New System.Drawing.Point(15, 195)
		Me.lbPID20mAKorr2.Name = "lbPID20mAKorr2"
		Me.lbPID20mAKorr2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbPID20mAKorr2.Size = New System.Drawing.Size(120, 25)
		Me.lbPID20mAKorr2.TabIndex = 40
		Me.lbPID20mAKorr2.Text = "Calibration EIST"
		Me.lbPID20mAKorr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label109
		'
		Me.Label109.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label109.Location = New System.Drawing.Point(245, 165)
		Me.Label109.Name = "Label109"
		Me.Label109.Size = New System.Drawing.Size(40, 25)
		Me.Label109.TabIndex = 38
		Me.Label109.Text = "%"
		Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lbSRG20mAKorr2
		'
		Me.lbSRG20mAKorr2.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbSRG20mAKorr2.Location = New System.Drawing.Point(15, 165)
		Me.lbSRG20mAKorr2.Name = "lbSRG20mAKorr2"
		Me.lbSRG20mAKorr2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbSRG20mAKorr2.Size = New System.Drawing.Size(120, 25)
		Me.lbSRG20mAKorr2.TabIndex = 37
		Me.lbSRG20mAKorr2.Text = "Calibration SOLL"
		Me.lbSRG20mAKorr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label107
		'
		Me.Label107.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label107.Location = New System.Drawing.Point(245, 135)
		Me.Label107.Name = "Label107"
		Me.Label107.Size = New System.Drawing.Size(40, 25)
		Me.Label107.TabIndex = 35
		Me.Label107.Text = "%"
		Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lbOut20mAKorr2
		'
		Me.lbOut20mAKorr2.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbOut20mAKorr2.Location = New System.Drawing.Point(15, 135)
		Me.lbOut20mAKorr2.Name = "lbOut20mAKorr2"
		Me.lbOut20mAKorr2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbOut20mAKorr2.Size = New System.Drawing.Size(120, 25)
		Me.lbOut20mAKorr2.TabIndex = 34
		Me.lbOut20mAKorr2.Text = "Calibration IST"
		Me.lbOut20mAKorr2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lbDrehmoOffsetRechts
		'
		Me.lbDrehmoOffsetRechts.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbDrehmoOffsetRechts.Location = New System.Drawing.Point(15, 105)
		Me.lbDrehmoOffsetRechts.Name = "lbDrehmoOffsetRechts"
		Me.lbDrehmoOffsetRechts.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbDrehmoOffsetRechts.Size = New System.Drawing.Size(120, 25)
		Me.lbDrehmoOffsetRechts.TabIndex = 31
		Me.lbDrehmoOffsetRechts.Text = "Calib. DER Offset"
		Me.lbDrehmoOffsetRechts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label100
		'
		Me.Label100.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label100.Location = New System.Drawing.Point(245, 45)
		Me.Label100.Name = "Label100"
		Me.Label100.Size = New System.Drawing.Size(40, 25)
		Me.Label100.TabIndex = 28
		Me.Label100.Text = "%"
		Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label101
		'
		Me.Label101.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label101.Location = New System.Drawing.Point(245, 15)
		Me.Label101.Name = "Label101"
		Me.Label101.Size = New System.Drawing.Size(40, 25)
		Me.Label101.TabIndex = 27
		Me.Label101.Text = "%"
		Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lbDrehmoOffsetLinks
		'
		Me.lbDrehmoOffsetLinks.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbDrehmoOffsetLinks.Location = New System.Drawing.Point(15, 75)
		Me.lbDrehmoOffsetLinks.Name = "lbDrehmoOffsetLinks"
		Me.lbDrehmoOffsetLinks.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbDrehmoOffsetLinks.Size = New System.Drawing.Size(120, 25)
		Me.lbDrehmoOffsetLinks.TabIndex = 26
		Me.lbDrehmoOffsetLinks.Text = "Calib. DEL Offset"
		Me.lbDrehmoOffsetLinks.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lbDrehmoKalibRechts
		'
		Me.lbDrehmoKalibRechts.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbDrehmoKalibRechts.Location = New System.Drawing.Point(15, 45)
		Me.lbDrehmoKalibRechts.Name = "lbDrehmoKalibRechts"
		Me.lbDrehmoKalibRechts.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbDrehmoKalibRechts.Size = New System.Drawing.Size(120, 25)
		Me.lbDrehmoKalibRechts.TabIndex = 24
		Me.lbDrehmoKalibRechts.Text = "Calibration DER"
		Me.lbDrehmoKalibRechts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lbDrehmoKalibLinks
		'
		Me.lbDrehmoKalibLinks.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbDrehmoKalibLinks.Location = New System.Drawing.Point(15, 15)
		Me.lbDrehmoKalibLinks.Name = "lbDrehmoKalibLinks"
		Me.lbDrehmoKalibLinks.Size = New System.Drawing.Size(120, 25)
		Me.lbDrehmoKalibLinks.TabIndex = 22
		Me.lbDrehmoKalibLinks.Text = "Calibration DEL"
		Me.lbDrehmoKalibLinks.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'TabPageSystem2
		'
		Me.TabPageSystem2.Controls.Add(Me.fmProjektSub)
		Me.TabPageSystem2.Controls.Add(Me.fmProjekt)
		Me.TabPageSystem2.Controls.Add(Me.lbProjekt)
		Me.TabPageSystem2.Controls.Add(Me.fmElFabNrCode)
		Me.TabPageSystem2.Controls.Add(Me.fmFabNrCode)
		Me.TabPageSystem2.Controls.Add(Me.fmAntriebsnr)
		Me.TabPageSystem2.Controls.Add(Me.lbAntriebsnr)
		Me.TabPageSystem2.Controls.Add(Me.lbElSerieRandom)
		Me.TabPageSystem2.Controls.Add(Me.fmElSerie3)
		Me.TabPageSystem2.Controls.Add(Me.fmElSerie4)
		Me.TabPageSystem2.Controls.Add(Me.fmElSerie1)
		Me.TabPageSystem2.Controls.Add(Me.lbElSerie)
		Me.TabPageSystem2.Controls.Add(Me.fmElSerie2)
		Me.TabPageSystem2.Controls.Add(Me.lbElCodeRandom)
		Me.TabPageSystem2.Controls.Add(Me.fmElCodeH)
		Me.TabPageSystem2.Controls.Add(Me.fmElFabNrH)
		Me.TabPageSystem2.Controls.Add(Me.fmFabNrH)
		Me.TabPageSystem2.Controls.Add(Me.lbElCode)
		Me.TabPageSystem2.Controls.Add(Me.lbElFabNr)
		Me.TabPageSystem2.Controls.Add(Me.lbFabNr)
		Me.TabPageSystem2.Controls.Add(Me.fmElCodeL)
		Me.TabPageSystem2.Controls.Add(Me.fmElFabNrL)
		Me.TabPageSystem2.Controls.Add(Me.fmFabNrL)
		Me.TabPageSystem2.Location = New System.Drawing.Point(4, 40)
		Me.TabPageSystem2.Name = "TabPageSystem2"
		Me.TabPageSystem2.Size = New System.Drawing.Size(552, 326)
		Me.TabPageSystem2.TabIndex = 22
		Me.TabPageSystem2.Text = "System parameter 2"
		Me.TabPageSystem2.UseVisualStyleBackColor = True
		'
		'fmProjektSub
		'
		Me.fmProjektSub.Location = New System.Drawing.Point(272, 200)
		Me.fmProjektSub.Maximum = New Decimal(New Integer() {65536, 0, 0, 0})
		Me.fmProjektSub.Name = "fmProjektSub"
		Me.fmProjektSub.Size = New System.Drawing.Size(104, 20)
		Me.fmProjektSub.TabIndex = 1120
		Me.fmProjektSub.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'fmProjekt
		'
		Me.fmProjekt.Location = New System.Drawing.Point(140, 200)
		Me.fmProjekt.Maximum = New Decimal(New Integer() {65536, 0, 0, 0})
		Me.fmProjekt.Name = "fmProjekt"
		Me.fmProjekt.Size = New System.Drawing.Size(126, 20)
		Me.fmProjekt.TabIndex = 1119
		Me.fmProjekt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lbProjekt
		'
		Me.lbProjekt.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbProjekt.Location = New System.Drawing.Point(94, 200)
		Me.lbProjekt.Name = "lbProjekt"
		Me.lbProjekt.Size = New System.Drawing.Size(40, 16)
		Me.lbProjekt.TabIndex = 1118
		Me.lbProjekt.Text = "Projekt"
		Me.lbProjekt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'fmElFabNrCode
		'
		Me.fmElFabNrCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.fmElFabNrCode.ItemHeight = 13
		Me.fmElFabNrCode.Location = New System.Drawing.Point(272, 47)
		Me.fmElFabNrCode.Name = "fmElFabNrCode"
		Me.fmElFabNrCode.Size = New System.Drawing.Size(75, 21)
		Me.fmElFabNrCode.TabIndex = 170
		'
		'fmFabNrCode
		'
		Me.fmFabNrCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.fmFabNrCode.ItemHeight = 13
		Me.fmFabNrCode.Location = New System.Drawing.Point(272, 17)
		Me.fmFabNrCode.Name = "fmFabNrCode"
		Me.fmFabNrCode.Size = New System.Drawing.Size(75, 21)
		Me.fmFabNrCode.TabIndex = 169
		'
		'fmAntriebsnr
		'
		Me.fmAntriebsnr.Location = New System.Drawing.Point(140, 169)
		Me.fmAntriebsnr.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
		Me.fmAntriebsnr.Name = "fmAntriebsnr"
		Me.fmAntriebsnr.Size = New System.Drawing.Size(126, 20)
		Me.fmAntriebsnr.TabIndex = 10
		Me.fmAntriebsnr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.fmAntriebsnr.Value = New Decimal(New Integer() {4, 0, 0, 0})
		'
		'lbAntriebsnr
		'
		Me.lbAntriebsnr.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbAntriebsnr.Location = New System.Drawing.Point(15, 165)
		Me.lbAntriebsnr.Name = "lbAntriebsnr"
		Me.lbAntriebsnr.Size = New System.Drawing.Size(120, 25)
		Me.lbAntriebsnr.TabIndex = 167
		Me.lbAntriebsnr.Text = "Actuator type"
		Me.lbAntriebsnr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lbElSerieRandom
		'
		Me.lbElSerieRandom.Location = New System.Drawing.Point(272, 76)
		Me.lbElSerieRandom.Name = "lbElSerieRandom"
		Me.lbElSerieRandom.Size = New System.Drawing.Size(75, 23)
		Me.lbElSerieRandom.TabIndex = 11
		Me.lbElSerieRandom.Text = "Random"
		'
		'fmElSerie3
		'
		Me.fmElSerie3.Location = New System.Drawing.Point(140, 108)
		Me.fmElSerie3.Name = "fmElSerie3"
		Me.fmElSerie3.Size = New System.Drawing.Size(60, 20)
		Me.fmElSerie3.TabIndex = 6
		'
		'fmElSerie4
		'
		Me.fmElSerie4.Location = New System.Drawing.Point(206, 108)
		Me.fmElSerie4.Name = "fmElSerie4"
		Me.fmElSerie4.Size = New System.Drawing.Size(60, 20)
		Me.fmElSerie4.TabIndex = 7
		'
		'fmElSerie1
		'
		Me.fmElSerie1.Location = New System.Drawing.Point(140, 78)
		Me.fmElSerie1.Name = "fmElSerie1"
		Me.fmElSerie1.Size = New System.Drawing.Size(60, 20)
		Me.fmElSerie1.TabIndex = 4
		'
		'lbElSerie
		'
		Me.lbElSerie.Location = New System.Drawing.Point(15, 75)
		Me.lbElSerie.Name = "lbElSerie"
		Me.lbElSerie.Size = New System.Drawing.Size(120, 25)
		Me.lbElSerie.TabIndex = 163
		Me.lbElSerie.Text = "ElSerie"
		Me.lbElSerie.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'fmElSerie2
		'
		Me.fmElSerie2.Location = New System.Drawing.Point(206, 78)
		Me.fmElSerie2.Name = "fmElSerie2"
		Me.fmElSerie2.Size = New System.Drawing.Size(60, 20)
		Me.fmElSerie2.TabIndex = 5
		'
		'lbElCodeRandom
		'
		Me.lbElCodeRandom.Location = New System.Drawing.Point(272, 136)
		Me.lbElCodeRandom.Name = "lbElCodeRandom"
		Me.lbElCodeRandom.Size = New System.Drawing.Size(75, 23)
		Me.lbElCodeRandom.TabIndex = 12
		Me.lbElCodeRandom.Text = "Random"
		'
		'fmElCodeH
		'
		Me.fmElCodeH.Location = New System.Drawing.Point(140, 138)
		Me.fmElCodeH.Name = "fmElCodeH"
		Me.fmElCodeH.Size = New System.Drawing.Size(60, 20)
		Me.fmElCodeH.TabIndex = 8
		'
		'fmElFabNrH
		'
		Me.fmElFabNrH.Location = New System.Drawing.Point(140, 48)
		Me.fmElFabNrH.Name = "fmElFabNrH"
		Me.fmElFabNrH.Size = New System.Drawing.Size(60, 20)
		Me.fmElFabNrH.TabIndex = 2
		'
		'fmFabNrH
		'
		Me.fmFabNrH.Location = New System.Drawing.Point(140, 18)
		Me.fmFabNrH.Name = "fmFabNrH"
		Me.fmFabNrH.Size = New System.Drawing.Size(60, 20)
		Me.fmFabNrH.TabIndex = 0
		'
		'lbElCode
		'
		Me.lbElCode.Location = New System.Drawing.Point(15, 135)
		Me.lbElCode.Name = "lbElCode"
		Me.lbElCode.Size = New System.Drawing.Size(120, 25)
		Me.lbElCode.TabIndex = 158
		Me.lbElCode.Text = "FabNr - Code"
		Me.lbElCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lbElFabNr
		'
		Me.lbElFabNr.Location = New System.Drawing.Point(15, 45)
		Me.lbElFabNr.Name = "lbElFabNr"
		Me.lbElFabNr.Size = New System.Drawing.Size(120, 25)
		Me.lbElFabNr.TabIndex = 155
		Me.lbElFabNr.Text = "FabNr - SMARTCON"
		Me.lbElFabNr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lbFabNr
		'
		Me.lbFabNr.Location = New System.Drawing.Point(15, 15)
		Me.lbFabNr.Name = "lbFabNr"
		Me.lbFabNr.Size = New System.Drawing.Size(120, 25)
		Me.lbFabNr.TabIndex = 152
		Me.lbFabNr.Text = "FabNr - Antrieb"
		Me.lbFabNr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'fmElCodeL
		'
		Me.fmElCodeL.Location = New System.Drawing.Point(206, 138)
		Me.fmElCodeL.Name = "fmElCodeL"
		Me.fmElCodeL.Size = New System.Drawing.Size(60, 20)
		Me.fmElCodeL.TabIndex = 9
		'
		'fmElFabNrL
		'
		Me.fmElFabNrL.Location = New System.Drawing.Point(206, 48)
		Me.fmElFabNrL.Name = "fmElFabNrL"
		Me.fmElFabNrL.Size = New System.Drawing.Size(60, 20)
		Me.fmElFabNrL.TabIndex = 3
		'
		'fmFabNrL
		'
		Me.fmFabNrL.Location = New System.Drawing.Point(206, 18)
		Me.fmFabNrL.Name = "fmFabNrL"
		Me.fmFabNrL.Size = New System.Drawing.Size(60, 20)
		Me.fmFabNrL.TabIndex = 1
		'
		'TabPageSystem3
		'
		Me.TabPageSystem3.Controls.Add(Me.PanelSystem3)
		Me.TabPageSystem3.Controls.Add(Me.fmHWConf)
		Me.TabPageSystem3.Controls.Add(Me.lbHWConf)
		Me.TabPageSystem3.Controls.Add(Me.fmBasisConf)
		Me.TabPageSystem3.Controls.Add(Me.lbBasisConf)
		Me.TabPageSystem3.Controls.Add(Me.fmFSUnitVerz)
		Me.TabPageSystem3.Controls.Add(Me.lbFSUnitVerz)
		Me.TabPageSystem3.Controls.Add(Me.fmfFSLimit)
		Me.TabPageSystem3.Controls.Add(Me.lbfFSLimit)
		Me.TabPageSystem3.Controls.Add(Me.fmScaleNm)
		Me.TabPageSystem3.Controls.Add(Me.lbScaleNm)
		Me.TabPageSystem3.Controls.Add(Me.fmfZuLimit)
		Me.TabPageSystem3.Controls.Add(Me.fmfAufLimit)
		Me.TabPageSystem3.Controls.Add(Me.lbfZuLimitE)
		Me.TabPageSystem3.Controls.Add(Me.lbfAufLimitE)
		Me.TabPageSystem3.Controls.Add(Me.lbfZuLimit)
		Me.TabPageSystem3.Controls.Add(Me.lbfAufLimit)
		Me.TabPageSystem3.Controls.Add(Me.fmDisplayInfo)
		Me.TabPageSystem3.Controls.Add(Me.lbDisplayInfo)
		Me.TabPageSystem3.Controls.Add(Me.fmPosDisplay)
		Me.TabPageSystem3.Controls.Add(Me.lbPosDisplay)
		Me.TabPageSystem3.Controls.Add(Me.fmPosMode)
		Me.TabPageSystem3.Controls.Add(Me.lbPosMode)
		Me.TabPageSystem3.Controls.Add(Me.fmWEL)
		Me.TabPageSystem3.Controls.Add(Me.lbWEL)
		Me.TabPageSystem3.Controls.Add(Me.fmWER)
		Me.TabPageSystem3.Controls.Add(Me.lbWER)
		Me.TabPageSystem3.Controls.Add(Me.fmDEL)
		Me.TabPageSystem3.Controls.Add(Me.lbDEL)
		Me.TabPageSystem3.Controls.Add(Me.fmDER)
		Me.TabPageSystem3.Controls.Add(Me.lbDER)
		Me.TabPageSystem3.Location = New System.Drawing.Point(4, 58)
		Me.TabPageSystem3.Name = "TabPageSystem3"
		Me.TabPageSystem3.Size = New System.Drawing.Size(552, 308)
		Me.TabPageSystem3.TabIndex = 24
		Me.TabPageSystem3.Text = "System parameter 3"
		Me.TabPageSystem3.UseVisualStyleBackColor = True
		'
		'fmHWConf
		'
		Me.fmHWConf.Location = New System.Drawing.Point(405, 173)
		Me.fmHWConf.Maximum = New Decimal(New Integer() {65536, 0, 0, 0})
		Me.fmHWConf.Name = "fmHWConf"
		Me.fmHWConf.Size = New System.Drawing.Size(100, 20)
		Me.fmHWConf.TabIndex = 123
		Me.fmHWConf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lbHWConf
		'
		Me.lbHWConf.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbHWConf.Location = New System.Drawing.Point(280, 169)
		Me.lbHWConf.Name = "lbHWConf"
		Me.lbHWConf.Size = New System.Drawing.Size(120, 25)
		Me.lbHWConf.TabIndex = 122
		Me.lbHWConf.Text = "HWConf"
		Me.lbHWConf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'fmBasisConf
		'
		Me.fmBasisConf.Location = New System.Drawing.Point(405, 143)
		Me.fmBasisConf.Maximum = New Decimal(New Integer() {65536, 0, 0, 0})
		Me.fmBasisConf.Name = "fmBasisConf"
		Me.fmBasisConf.Size = New System.Drawing.Size(100, 20)
		Me.fmBasisConf.TabIndex = 121
		Me.fmBasisConf.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lbBasisConf
		'
		Me.lbBasisConf.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbBasisConf.Location = New System.Drawing.Point(280, 139)
		Me.lbBasisConf.Name = "lbBasisConf"
		Me.lbBasisConf.Size = New System.Drawing.Size(120, 25)
		Me.lbBasisConf.TabIndex = 120
		Me.lbBasisConf.Text = "BasisConf"
		Me.lbBasisConf.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'fmFSUnitVerz
		'
		Me.fmFSUnitVerz.Location = New System.Drawing.Point(140, 230)
		Me.fmFSUnitVerz.Maximum = New Decimal(New Integer() {65536, 0, 0, 0})
		Me.fmFSUnitVerz.Name = "fmFSUnitVerz"
		Me.fmFSUnitVerz.Size = New System.Drawing.Size(100, 20)
		Me.fmFSUnitVerz.TabIndex = 119
		Me.fmFSUnitVerz.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lbFSUnitVerz
		'
		Me.lbFSUnitVerz.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbFSUnitVerz.Location = New System.Drawing.Point(15, 226)
		Me.lbFSUnitVerz.Name = "lbFSUnitVerz"
		Me.lbFSUnitVerz.Size = New System.Drawing.Size(120, 25)
		Me.lbFSUnitVerz.TabIndex = 118
		Me.lbFSUnitVerz.Text = "FSUnitVerz"
		Me.lbFSUnitVerz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'fmfFSLimit
		'
		Me.fmfFSLimit.Location = New System.Drawing.Point(140, 200)
		Me.fmfFSLimit.Maximum = New Decimal(New Integer() {65536, 0, 0, 0})
		Me.fmfFSLimit.Name = "fmfFSLimit"
		Me.fmfFSLimit.Size = New System.Drawing.Size(100, 20)
		Me.fmfFSLimit.TabIndex = 117
		Me.fmfFSLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lbfFSLimit
		'
		Me.lbfFSLimit.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbfFSLimit.Location = New System.Drawing.Point(15, 196)
		Me.lbfFSLimit.Name = "lbfFSLimit"
		Me.lbfFSLimit.Size = New System.Drawing.Size(120, 25)
		Me.lbfFSLimit.TabIndex = 116
		Me.lbfFSLimit.Text = "fFSLimit"
		Me.lbfFSLimit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'fmScaleNm
		'
		Me.fmScaleNm.Location = New System.Drawing.Point(405, 110)
		Me.fmScaleNm.Maximum = New Decimal(New Integer() {65536, 0, 0, 0})
		Me.fmScaleNm.Name = "fmScaleNm"
		Me.fmScaleNm.Size = New System.Drawing.Size(100, 20)
		Me.fmScaleNm.TabIndex = 115
		Me.fmScaleNm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lbScaleNm
		'
		Me.lbScaleNm.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbScaleNm.Location = New System.Drawing.Point(280, 106)
		Me.lbScaleNm.Name = "lbScaleNm"
		Me.lbScaleNm.Size = New System.Drawing.Size(120, 25)
		Me.lbScaleNm.TabIndex = 114
		Me.lbScaleNm.Text = "ScaleNm"
		Me.lbScaleNm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'fmfZuLimit
		'
		Me.fmfZuLimit.DecimalPlaces = 2
		Me.fmfZuLimit.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
		Me.fmfZuLimit.Location = New System.Drawing.Point(140, 169)
		Me.fmfZuLimit.Name = "fmfZuLimit"
		Me.fmfZuLimit.Size = New System.Drawing.Size(100, 20)
		Me.fmfZuLimit.TabIndex = 113
		Me.fmfZuLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.fmfZuLimit.Value = New Decimal(New Integer() {100, 0, 0, 0})
		'
		'fmfAufLimit
		'
		Me.fmfAufLimit.DecimalPlaces = 2
		Me.fmfAufLimit.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
		Me.fmfAufLimit.Location = New System.Drawing.Point(139, 139)
		Me.fmfAufLimit.Name = "fmfAufLimit"
		Me.fmfAufLimit.Size = New System.Drawing.Size(100, 20)
		Me.fmfAufLimit.TabIndex = 112
		Me.fmfAufLimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.fmfAufLimit.Value = New Decimal(New Integer() {100, 0, 0, 0})
		'
		'lbfZuLimitE
		'
		Me.lbfZuLimitE.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbfZuLimitE.Location = New System.Drawing.Point(244, 169)
		Me.lbfZuLimitE.Name = "lbfZuLimitE"
		Me.lbfZuLimitE.Size = New System.Drawing.Size(40, 25)
		Me.lbfZuLimitE.TabIndex = 111
		Me.lbfZuLimitE.Text = "%"
		Me.lbfZuLimitE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lbfAufLimitE
		'
		Me.lbfAufLimitE.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbfAufLimitE.Location = New System.Drawing.Point(244, 139)
		Me.lbfAufLimitE.Name = "lbfAufLimitE"
		Me.lbfAufLimitE.Size = New System.Drawing.Size(40, 25)
		Me.lbfAufLimitE.TabIndex = 110
		Me.lbfAufLimitE.Text = "%"
		Me.lbfAufLimitE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lbfZuLimit
		'
		Me.lbfZuLimit.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbfZuLimit.Location = New System.Drawing.Point(14, 165)
		Me.lbfZuLimit.Name = "lbfZuLimit"
		Me.lbfZuLimit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbfZuLimit.Size = New System.Drawing.Size(120, 25)
		Me.lbfZuLimit.TabIndex = 109
		Me.lbfZuLimit.Text = "fZuLimit"
		Me.lbfZuLimit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'lbfAufLimit
		'
		Me.lbfAufLimit.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbfAufLimit.Location = New System.Drawing.Point(14, 135)
		Me.lbfAufLimit.Name = "lbfAufLimit"
		Me.lbfAufLimit.Size = New System.Drawing.Size(120, 25)
		Me.lbfAufLimit.TabIndex = 108
		Me.lbfAufLimit.Text = "fAufLimit"
		Me.lbfAufLimit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'fmDisplayInfo
		'
		Me.fmDisplayInfo.Location = New System.Drawing.Point(405, 80)
		Me.fmDisplayInfo.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.fmDisplayInfo.Name = "fmDisplayInfo"
		Me.fmDisplayInfo.Size = New System.Drawing.Size(100, 20)
		Me.fmDisplayInfo.TabIndex = 107
		Me.fmDisplayInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lbDisplayInfo
		'
		Me.lbDisplayInfo.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbDisplayInfo.Location = New System.Drawing.Point(280, 76)
		Me.lbDisplayInfo.Name = "lbDisplayInfo"
		Me.lbDisplayInfo.Size = New System.Drawing.Size(120, 25)
		Me.lbDisplayInfo.TabIndex = 106
		Me.lbDisplayInfo.Text = "Displayinfo"
		Me.lbDisplayInfo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'PanelSystem3
		'
		Me.PanelSystem3.Location = New System.Drawing.Point(8, 8)
		Me.PanelSystem3.Name = "PanelSystem3"
		Me.PanelSystem3.Size = New System.Drawing.Size(11, 11)
		Me.PanelSystem3.TabIndex = 93
		'
		'fmPosDisplay
		'
		Me.fmPosDisplay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.fmPosDisplay.ItemHeight = 13
		Me.fmPosDisplay.Location = New System.Drawing.Point(405, 48)
		Me.fmPosDisplay.Name = "fmPosDisplay"
		Me.fmPosDisplay.Size = New System.Drawing.Size(100, 21)
		Me.fmPosDisplay.TabIndex = 105
		'
		'lbPosDisplay
		'
		Me.lbPosDisplay.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbPosDisplay.Location = New System.Drawing.Point(280, 45)
		Me.lbPosDisplay.Name = "lbPosDisplay"
		Me.lbPosDisplay.Size = New System.Drawing.Size(120, 25)
		Me.lbPosDisplay.TabIndex = 104
		Me.lbPosDisplay.Text = "PosDisplay"
		Me.lbPosDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'fmPosMode
		'
		Me.fmPosMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.fmPosMode.ItemHeight = 13
		Me.fmPosMode.Location = New System.Drawing.Point(405, 18)
		Me.fmPosMode.Name = "fmPosMode"
		Me.fmPosMode.Size = New System.Drawing.Size(100, 21)
		Me.fmPosMode.TabIndex = 103
		'
		'lbPosMode
		'
		Me.lbPosMode.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbPosMode.Location = New System.Drawing.Point(280, 15)
		Me.lbPosMode.Name = "lbPosMode"
		Me.lbPosMode.Size = New System.Drawing.Size(120, 25)
		Me.lbPosMode.TabIndex = 102
		Me.lbPosMode.Text = "PosMode"
		Me.lbPosMode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'fmWEL
		'
		Me.fmWEL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.fmWEL.ItemHeight = 13
		Me.fmWEL.Location = New System.Drawing.Point(140, 108)
		Me.fmWEL.Name = "fmWEL"
		Me.fmWEL.Size = New System.Drawing.Size(100, 21)
		Me.fmWEL.TabIndex = 101
		'
		'lbWEL
		'
		Me.lbWEL.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbWEL.Location = New System.Drawing.Point(15, 105)
		Me.lbWEL.Name = "lbWEL"
		Me.lbWEL.Size = New System.Drawing.Size(120, 25)
		Me.lbWEL.TabIndex = 100
		Me.lbWEL.Text = "WEL"
		Me.lbWEL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'fmWER
		'
		Me.fmWER.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.fmWER.ItemHeight = 13
		Me.fmWER.Location = New System.Drawing.Point(140, 78)
		Me.fmWER.Name = "fmWER"
		Me.fmWER.Size = New System.Drawing.Size(100, 21)
		Me.fmWER.TabIndex = 99
		'
		'lbWER
		'
		Me.lbWER.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbWER.Location = New System.Drawing.Point(15, 75)
		Me.lbWER.Name = "lbWER"
		Me.lbWER.Size = New System.Drawing.Size(120, 25)
		Me.lbWER.TabIndex = 98
		Me.lbWER.Text = "WER"
		Me.lbWER.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'fmDEL
		'
		Me.fmDEL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.fmDEL.ItemHeight = 13
		Me.fmDEL.Location = New System.Drawing.Point(140, 48)
		Me.fmDEL.Name = "fmDEL"
		Me.fmDEL.Size = New System.Drawing.Size(100, 21)
		Me.fmDEL.TabIndex = 97
		'
		'lbDEL
		'
		Me.lbDEL.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbDEL.Location = New System.Drawing.Point(15, 45)
		Me.lbDEL.Name = "lbDEL"
		Me.lbDEL.Size = New System.Drawing.Size(120, 25)
		Me.lbDEL.TabIndex = 96
		Me.lbDEL.Text = "DEL"
		Me.lbDEL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'fmDER
		'
		Me.fmDER.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.fmDER.ItemHeight = 13
		Me.fmDER.Location = New System.Drawing.Point(140, 18)
		Me.fmDER.Name = "fmDER"
		Me.fmDER.Size = New System.Drawing.Size(100, 21)
		Me.fmDER.TabIndex = 95
		'
		'lbDER
		'
		Me.lbDER.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.lbDER.Location = New System.Drawing.Point(15, 15)
		Me.lbDER.Name = "lbDER"
		Me.lbDER.Size = New System.Drawing.Size(120, 25)
		Me.lbDER.TabIndex = 94
		Me.lbDER.Text = "DER"
		Me.lbDER.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'TabPageSystem4
		'
		Me.TabPageSystem4.Controls.Add(Me.PanelSystem4)
		Me.TabPageSystem4.Controls.Add(Me.fmSerialSMART)
		Me.TabPageSystem4.Controls.Add(Me.lbSerialSMART)
		Me.TabPageSystem4.Controls.Add(Me.fmBFirmware)
		Me.TabPageSystem4.Controls.Add(Me.lbBFirmware)
		Me.TabPageSystem4.Controls.Add(Me.fmFirmware)
		Me.TabPageSystem4.Controls.Add(Me.lbFirmware)
		Me.TabPageSystem4.Controls.Add(Me.fmTable1)
		Me.TabPageSystem4.Location = New System.Drawing.Point(4, 58)
		Me.TabPageSystem4.Name = "TabPageSystem4"
		Me.TabPageSystem4.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPageSystem4.Size = New System.Drawing.Size(552, 308)
		Me.TabPageSystem4.TabIndex = 27
		Me.TabPageSystem4.Text = "System parameter 4"
		Me.TabPageSystem4.UseVisualStyleBackColor = True
		'
		'fmSerialSMART
		'
		Me.fmSerialSMART.Location = New System.Drawing.Point(8, 160)
		Me.fmSerialSMART.Name = "fmSerialSMART"
		Me.fmSerialSMART.Size = New System.Drawing.Size(100, 20)
		Me.fmSerialSMART.TabIndex = 101
		'
		'lbSerialSMART
		'
		Me.lbSerialSMART.AutoSize = True
		Me.lbSerialSMART.Location = New System.Drawing.Point(5, 144)
		Me.lbSerialSMART.Name = "lbSerialSMART"
		Me.lbSerialSMART.Size = New System.Drawing.Size(98, 13)
		Me.lbSerialSMART.TabIndex = 100
		Me.lbSerialSMART.Text = "Seriennummer CSC"
		'
		'fmBFirmware
		'
		Me.fmBFirmware.Location = New System.Drawing.Point(8, 104)
		Me.fmBFirmware.Name = "fmBFirmware"
		Me.fmBFirmware.Size = New System.Drawing.Size(100, 20)
		Me.fmBFirmware.TabIndex = 99
		'
		'lbBFirmware
		'
		Me.lbBFirmware.AutoSize = True
		Me.lbBFirmware.Location = New System.Drawing.Point(5, 88)
		Me.lbBFirmware.Name = "lbBFirmware"
		Me.lbBFirmware.Size = New System.Drawing.Size(77, 13)
		Me.lbBFirmware.TabIndex = 98
		Me.lbBFirmware.Text = "Basis-Firmware"
		'
		'fmFirmware
		'
		Me.fmFirmware.Location = New System.Drawing.Point(8, 54)
		Me.fmFirmware.Name = "fmFirmware"
		Me.fmFirmware.Size = New System.Drawing.Size(100, 20)
		Me.fmFirmware.TabIndex = 97
		'
		'lbFirmware
		'
		Me.lbFirmware.AutoSize = True
		Me.lbFirmware.Location = New System.Drawing.Point(5, 38)
		Me.lbFirmware.Name = "lbFirmware"
		Me.lbFirmware.Size = New System.Drawing.Size(49, 13)
		Me.lbFirmware.TabIndex = 96
		Me.lbFirmware.Text = "Firmware"
		'
		'PanelSystem4
		'
		Me.PanelSystem4.Location = New System.Drawing.Point(8, 8)
		Me.PanelSystem4.Name = "PanelSystem4"
		Me.PanelSystem4.Size = New System.Drawing.Size(11, 11)
		Me.PanelSystem4.TabIndex = 94
		'
		'fmTable1
		'
		Me.fmTable1.AutoScroll = True
		Me.fmTable1.BackColor = System.Drawing.Color.LightGray
		Me.fmTable1.ColumnCount = 2
	End Sub

#End Region

End Class
End Namespace
