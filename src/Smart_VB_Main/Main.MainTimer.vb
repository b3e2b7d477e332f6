' Drives a two-part infrared transfer wizard as a timer-polled state machine whose state is the
' text of fmTranferWizzard.fmTimerStatus. In the "2.1" sequence, the timer opens the port,
' identifies the device, waits for the switch state and then reads parameters into column i of pL.
' In the "2.2" sequence, it shows the file values from that column, identifies the device and
' compares its identity with them, then writes the selected parameters back. The state blocks are
' separate Ifs, not ElseIf, so a block that advances the state lets the blocks below it run in the
' same tick. The interval is 5 during a transfer, so one parameter moves per tick, and 150
' otherwise.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic
Imports VB = Microsoft.VisualBasic
Imports System.Resources

Namespace Smart_VB_Main
Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Shared Event Handlers"

	Private Sub MainTimer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles MainTimer1.Tick

        ' StatusDaten receives raw values from IRDAReadValue. Divisor, Rest and PageCount carry
        ' the results of the reads and Smartcode calls that are stored into pL(97..99).
        Dim i, StatusDaten As Integer

        Dim Divisor, Rest, PageCount As Integer
        Dim rm As New ResourceManager(GetType(Dictionary))


		' Selects which column of pL is shown, read into or written from. With Option Strict Off
		' the text of fmSpalte is converted implicitly, so text that is not numeric throws here
		' before any state is handled.
		i = fmTranferWizzard.fmSpalte.Text

		'CW21
		If fmTranferWizzard.fmTimerStatus.Text = "2.1-openPort" Then
			' On failure the state stays "2.1-openPort" and the error is shown, so the next tick
			' simply tries to open the port again.
			If Not IRDAOpenPort(fmTranferWizzard.fmMyCom.Text) = IRDAOK Then
                fmTranferWizzard.fmIrdaError.Text = IRDAErrorNumber
            Else
                fmTranferWizzard.fmTimerStatus.Text = "2.1-checkDongle"
                fmTranferWizzard.fmCW21OK1.Visible = True
			End If
		End If
		' Nothing is checked in this step. It only ticks the second indicator and passes straight
		' on, so checkKomm runs in the same tick.
		If fmTranferWizzard.fmTimerStatus.Text = "2.1-checkDongle" Then
			fmTranferWizzard.fmTimerStatus.Text = "2.1-checkKomm"
			fmTranferWizzard.fmCW21OK2.Visible = True
		End If
		If fmTranferWizzard.fmTimerStatus.Text = "2.1-checkKomm" Then
			' If the ID query fails, the port is closed and reopened and the state stays
			' checkKomm, so each later tick retries. If IRDASetID fails, the step is retried
			' without reopening the port.
			If Not IRDAGetFullID(ShortId, LongId) = IRDAOK Then
                fmTranferWizzard.fmCW21OK3.Visible = False
                fmTranferWizzard.lbCW21Text6.Text = ""
                fmTranferWizzard.fmIrdaError.Text = IRDAErrorNumber
                Call IRDAComPortClose()
                Call IRDAOpenPort(fmTranferWizzard.fmMyCom.Text)
			ElseIf Not IRDASetID(ShortId) = IRDAOK Then
				fmTranferWizzard.fmIrdaError.Text = IRDAErrorNumber
                fmTranferWizzard.fmCW21OK3.Visible = False
                fmTranferWizzard.lbCW21Text6.Text = ""
			Else
				' The identity values read here (FabNoL/H, ElFabNoL/H, ElSerie1..4) sit in shared
				' fields. Any failed read jumps to an error label, which resets the state and
				' leaves the method.
				If Not IRDAReadParameter(20, FabNoL) = IRDAOK Then GoTo ERROR2_2_LOAD_PANEL
				If Not IRDAReadParameter(21, FabNoH) = IRDAOK Then GoTo ERROR2_2_LOAD_PANEL
                ' The high part is printed before the low part, each padded to five digits. For
                ' example, FabNoH=12 and FabNoL=345 show as "00012 00345".
                fmTranferWizzard.lbCW21Text6.Text = rm.GetString("lbFabNr") & ": " & Format(FabNoH, "00000")
                fmTranferWizzard.lbCW21Text6.Text = fmTranferWizzard.lbCW21Text6.Text & " " & Format(FabNoL, "00000")
				If Not IRDAReadParameter(27, ElFabNoL) = IRDAOK Then GoTo ERROR2_2_LOAD_PANEL
				If Not IRDAReadParameter(28, ElFabNoH) = IRDAOK Then GoTo ERROR2_2_LOAD_PANEL
                fmTranferWizzard.lbCW21Text6.Text = fmTranferWizzard.lbCW21Text6.Text & vbCrLf & rm.GetString("lbElFabNr") & ": " & Format(ElFabNoH, "00000")
                fmTranferWizzard.lbCW21Text6.Text = fmTranferWizzard.lbCW21Text6.Text & " " & Format(ElFabNoL, "00000")
                If Not IRDAReadParameter(48, ElSerie1) = IRDAOK Then GoTo ERROR2_1_LOAD_SCHALT
                If Not IRDAReadParameter(49, ElSerie2) = IRDAOK Then GoTo ERROR2_1_LOAD_SCHALT
                If Not IRDAReadParameter(58, ElSerie3) = IRDAOK Then GoTo ERROR2_1_LOAD_SCHALT
                If Not IRDAReadParameter(59, ElSerie4) = IRDAOK Then GoTo ERROR2_1_LOAD_SCHALT
                ' The serial line is shown only when all four parts are non-zero. A device with
                ' any zero part gets no serial line.
                If ElSerie1 <> 0 And ElSerie2 <> 0 And ElSerie3 <> 0 And ElSerie4 <> 0 Then
                    fmTranferWizzard.lbCW21Text6.Text = fmTranferWizzard.lbCW21Text6.Text & vbCrLf & rm.GetString("lbElSerie") & ": " & Hex(ElSerie1) & "-" & Hex(ElSerie2) & "-" & Hex(ElSerie3) & "-" & Hex(ElSerie4)
                End If

                If Not IRDAReadValue(24, StatusDaten) = IRDAOK Then GoTo ERROR2_1_LOAD_SCHALT
                fmTranferWizzard.lbCW21Text6.Text = fmTranferWizzard.lbCW21Text6.Text & vbCrLf & "Firmware: " & FirmwareToString(StatusDaten)
				Firmware = StatusDaten
                ' A failed read of value 25 does not abort the step. The display falls back to 0,
                ' and BFirmware is stored as 0.
                If Not IRDAReadValue(25, StatusDaten) = IRDAOK Then StatusDaten = 0
                fmTranferWizzard.lbCW21Text6.Text = fmTranferWizzard.lbCW21Text6.Text & vbCrLf & "BFirmware: " & FirmwareToString(StatusDaten)
				BFirmware = StatusDaten
				fmTranferWizzard.fmTimerStatus.Text = "2.1-checkSwitch"
                fmTranferWizzard.fmCW21OK3.Visible = True
            End If
		End If
		If fmTranferWizzard.fmTimerStatus.Text = "2.1-checkSwitch" Then
			' A failed status read sends the state back to checkKomm. That block sits above this
			' one, so it runs again only on the next tick.
			If Not IRDAReadValue(19, StatusDaten) = IRDAOK Then
                fmTranferWizzard.fmIrdaError.Text = IRDAErrorNumber
                fmTranferWizzard.fmTimerStatus.Text = "2.1-checkKomm"
                fmTranferWizzard.fmCW21OK4.Visible = False
            Else
                ' Only the high byte of value 19 is tested, and it must equal 3. For example,
                ' 800/256 = 3.125 gives Int 3 and passes, while 1100/256 = 4.29 gives 4 and keeps
                ' waiting. Any value from 768 to 1023 passes.
                If Int(StatusDaten / 256) <> 3 Then
                    fmTranferWizzard.fmCW21OK4.Visible = False
				Else
                    fmTranferWizzard.fmTimerStatus.Text = "2.1-OK"
                    fmTranferWizzard.fmCW21OK4.Visible = True
                End If
			End If
		End If
		' The switch is re-read here, so a device that leaves state 3 drops back to checkSwitch.
		' When checkSwitch has just passed, this block runs in the same tick and can start the
		' transfer at once.
		If fmTranferWizzard.fmTimerStatus.Text = "2.1-OK" Then
			If Not IRDAReadValue(19, StatusDaten) = IRDAOK Then
                fmTranferWizzard.fmIrdaError.Text = IRDAErrorNumber
                fmTranferWizzard.fmTimerStatus.Text = "2.1-checkKomm"
                fmTranferWizzard.fmCW21OK4.Visible = False
            Else
                If Int(StatusDaten / 256) <> 3 Then
                    fmTranferWizzard.fmTimerStatus.Text = "2.1-checkSwitch"
                Else
                    fmTranferWizzard.fmCW21Progress.Value = 0
                    fmTranferWizzard.bCW21Abort.Visible = True
                    fmTranferWizzard.bCW21Abort.Enabled = True
                    fmTranferWizzard.fmCW21Progress.Visible = True
                    ' A 5 ms interval makes the Save block step through parameters quickly.
                    ' TransferCount starts at -1 so that the first increment reads parameter 0,
                    ' and TransferQuick is the 1-based scan position in transferAll.
                    MainTimer1.Interval = 5
                    TransferCount = -1
                    TransferQuick = 1
                    fmTranferWizzard.fmTimerStatus.Text = "2.1-Save"
                End If
			End If
		End If
        ' One parameter is handled per tick. Disabling bCW21Abort makes the next tick take the
        ' teardown branch instead.
        If fmTranferWizzard.fmTimerStatus.Text = "2.1-Save" Then
            If fmTranferWizzard.bCW21Abort.Enabled = True Then
                '***Transfer-Anzeige "schneller"!!!
                If fmTranferWizzard.transferAll.Text <> "1" Then
                    ' Every value other than "1" is treated as a ";"-terminated list of parameter
                    ' numbers. For example, with "5;12;": position 1 finds ";" at 2, Mid takes
                    ' "5;1" and Val stops at ";" giving 5, and the position becomes 3. Next it
                    ' reads "12;" giving 12, and the position becomes 6. Then no ";" is found, so
                    ' 300 ends the transfer. Mid takes only three characters, so each entry can
                    ' have at most three digits.
                    If (InStr(TransferQuick, fmTranferWizzard.transferAll.Text, ";") <> 0) Then
                        TransferCount = Val(Mid(fmTranferWizzard.transferAll.Text, TransferQuick, 3))
                        TransferQuick = InStr(TransferQuick, fmTranferWizzard.transferAll.Text, ";") + 1
                    Else
                        'alle abgearbeitet
                        TransferCount = 300
                    End If
                Else
                    ' With "1", every parameter from 0 up to 299 is read in order, one per tick,
                    ' until the count reaches 300.
                    TransferCount += 1
                End If
                '***bis hier
                If TransferCount = 300 Then
                    fmTranferWizzard.fmCW21Progress.Value = 0
                    fmTranferWizzard.bCW21Abort.Visible = False
                    fmTranferWizzard.fmCW21Progress.Visible = False
                    fmTranferWizzard.fmTimerStatus.Text = "2.1-OK"
                    MainTimer1.Interval = 150
                    ' Firmware is read again at the end because the choice at the following step
                    ' depends on it.
                    If Not IRDAReadValue(24, Firmware) = IRDAOK Then
                        GoTo ERROR2_1_LOAD_SCHALT 
                    End If
                    ' A serial is generated only when the file column has no serial at all. It is
                    ' then written to the device so both sides match.
                    If pL(48, i) = 0 And pL(49, i) = 0 And pL(58, i) = 0 And pL(59, i) = 0 Then
                        Randomize()
                        ' Rnd() lies in [0,1), so Int(254*Rnd())+1 is 1..254 and this part is
                        ' 65281..65534. Each of the other three parts is 1..65534. None can be
                        ' zero, so the later all-non-zero check holds for a generated serial.
                        pL(48, i) = CInt(65280 + (Int(254 * Rnd()) + 1))
                        pL(49, i) = CInt((Int(&HFFFE * Rnd()) + 1))
                        pL(58, i) = CInt((Int(&HFFFE * Rnd()) + 1))
                        pL(59, i) = CInt((Int(&HFFFE * Rnd()) + 1))
                        If Not IRDASetParameter(48, pL(48, i)) = IRDAOK Then GoTo ERROR2_1_LOAD_SCHALT
                        If Not IRDASetParameter(49, pL(49, i)) = IRDAOK Then GoTo ERROR2_1_LOAD_SCHALT
                        If Not IRDASetParameter(58, pL(58, i)) = IRDAOK Then GoTo ERROR2_1_LOAD_SCHALT
                        If Not IRDASetParameter(59, pL(59, i)) = IRDAOK Then GoTo ERROR2_1_LOAD_SCHALT
                    End If
                    If Firmware < Firmware_Smartcodes Then
                        ' For older firmware, 98 and 99 are merged into one value. For example, 5
                        ' and 2 become 5+2*256 = 517, and 99 becomes 0. The 2.2 sequence splits
                        ' 517 back into 5 and 2 before writing.
                        pL(98, i) = pL(98, i) + (pL(99, i) * 256)
                        pL(99, i) = 0
                    Else
                        ' For newer firmware, values 25 and 26 from the device replace entries 98
                        ' and 99, and 97 is cleared.
                        If Not IRDAReadValue(25, Divisor) = IRDAOK Then GoTo ERROR2_1_LOAD_SCHALT
                        If Not IRDAReadValue(26, Rest) = IRDAOK Then GoTo ERROR2_1_LOAD_SCHALT
                        pL(97, i) = 0
                        pL(98, i) = Divisor
                        pL(99, i) = Rest
                    End If

                    ' Clearing the status leaves no state block for later ticks to match, so the
                    ' timer idles until the status is set again.
                    Call IRDAComPortClose()
                    fmTranferWizzard.fmTimerStatus.Text = ""
                    fmTranferWizzard.fmCW21OK1.Visible = False
                    fmTranferWizzard.fmCW21OK2.Visible = False
                    fmTranferWizzard.fmCW21OK3.Visible = False
                    fmTranferWizzard.fmCW21OK4.Visible = False
                    fmTranferWizzard.fmCW21Progress.Visible = False
                    MainTimer1.Interval = 150
                    fmTranferWizzard.lbCW21Text6.Text = ""
                    fmTranferWizzard.Close()

                Else
                    ' The read for parameter TransferCount targets pL(TransferCount, i). On
                    ' failure the transfer stops, the state returns to "2.1-OK" and the user is
                    ' told. Because "2.1-OK" restarts the transfer from -1 while the switch stays
                    ' in state 3, the transfer starts again on the next tick.
                    If Not IRDAReadParameter(TransferCount, pL(TransferCount, i)) = IRDAOK Then
                        TransferCount = 0
                        fmTranferWizzard.fmTimerStatus.Text = "2.1-OK"
                        fmTranferWizzard.fmCW21Progress.Value = 0
                        fmTranferWizzard.bCW21Abort.Visible = False
                        fmTranferWizzard.fmCW21Progress.Visible = False
                        MainTimer1.Interval = 150
                        MsgBox("Communication Error")
                    End If
                    fmTranferWizzard.fmCW21Progress.Value = TransferCount
                End If
            Else
                ' This branch is reached once the abort button is disabled. It tears down the same
                ' way as a completed transfer, but pL is not post-processed.
                Call IRDAComPortClose()
                fmTranferWizzard.fmTimerStatus.Text = ""
                fmTranferWizzard.fmCW21OK1.Visible = False
                fmTranferWizzard.fmCW21OK2.Visible = False
                fmTranferWizzard.fmCW21OK3.Visible = False
                fmTranferWizzard.fmCW21OK4.Visible = False
                fmTranferWizzard.fmCW21Progress.Visible = False
                MainTimer1.Interval = 150
                fmTranferWizzard.lbCW21Text6.Text = ""
                fmTranferWizzard.Close()
            End If
			
		End If
		
		'CW22
		If fmTranferWizzard.fmTimerStatus.Text = "2.2-openFile" Then
            ' The values from the file column are shown before the device is contacted, in the
            ' same high-then-low order as the device display, so the user can compare the two.
            fmTranferWizzard.lbCW22Text2.Text = rm.GetString("lbFabNr") & ": " & Format(pL(21, i), "00000")
            fmTranferWizzard.lbCW22Text2.Text = fmTranferWizzard.lbCW22Text2.Text & " " & Format(pL(20, i), "00000")
            fmTranferWizzard.lbCW22Text2.Text = fmTranferWizzard.lbCW22Text2.Text & vbCrLf & rm.GetString("lbElFabNr") & ": " & Format(pL(28, i), "00000")
            fmTranferWizzard.lbCW22Text2.Text = fmTranferWizzard.lbCW22Text2.Text & " " & Format(pL(27, i), "00000")
            If pL(48, i) <> 0 And pL(49, i) <> 0 And pL(58, i) <> 0 And pL(59, i) <> 0 Then
                fmTranferWizzard.lbCW22Text2.Text = fmTranferWizzard.lbCW22Text2.Text & vbCrLf & rm.GetString("lbElSerie") & ": " & Hex(pL(48, i)) & "-" & Hex(pL(49, i)) & "-" & Hex(pL(58, i)) & "-" & Hex(pL(59, i))
            End If
            ' Firmware is listed only when entry 301 of the column is non-zero.
            If pL(301, i) <> 0 Then
                fmTranferWizzard.lbCW22Text2.Text = fmTranferWizzard.lbCW22Text2.Text & vbCrLf & "Firmware: " & FirmwareToString(pL(301, i))
            End If
			fmTranferWizzard.fmTimerStatus.Text = "2.2-openPort"
		End If
		If fmTranferWizzard.fmTimerStatus.Text = "2.2-openPort" Then
			' Failure leaves the state unchanged, so the port is retried on every tick.
			If Not IRDAOpenPort(fmTranferWizzard.fmMyCom.Text) = IRDAOK Then
                fmTranferWizzard.fmIrdaError.Text = IRDAErrorNumber
            Else
                fmTranferWizzard.fmTimerStatus.Text = "2.2-checkDongle"
                fmTranferWizzard.fmCW22OK2.Visible = True
            End If
		End If
		If fmTranferWizzard.fmTimerStatus.Text = "2.2-checkDongle" Then
			fmTranferWizzard.fmTimerStatus.Text = "2.2-checkKomm"
			fmTranferWizzard.fmCW22OK3.Visible = True
		End If
		If fmTranferWizzard.fmTimerStatus.Text = "2.2-checkKomm" Then
			' This step follows the same retry pattern as the 2.1 sequence. An ID failure closes
			' and reopens the port, and a SetID failure retries on the next tick.
			If Not IRDAGetFullID(ShortId, LongId) = IRDAOK Then
                fmTranferWizzard.fmIrdaError.Text = IRDAErrorNumber
                fmTranferWizzard.fmCW22OK4.Visible = False
                fmTranferWizzard.lbCW22Text7.Text = ""
                Call IRDAComPortClose()
                Call IRDAOpenPort(fmTranferWizzard.fmMyCom.Text)
            ElseIf Not IRDASetID(ShortId) = IRDAOK Then
                fmTranferWizzard.fmIrdaError.Text = IRDAErrorNumber
                fmTranferWizzard.fmCW22OK4.Visible = False
                fmTranferWizzard.lbCW22Text7.Text = ""
            Else
                If Not IRDAReadParameter(20, FabNoL) = IRDAOK Then GoTo ERROR2_2_LOAD_PANEL
                If Not IRDAReadParameter(21, FabNoH) = IRDAOK Then GoTo ERROR2_2_LOAD_PANEL
                fmTranferWizzard.lbCW22Text7.Text = rm.GetString("lbFabNr") & ": " & Format(FabNoH, "00000")
                fmTranferWizzard.lbCW22Text7.Text = fmTranferWizzard.lbCW22Text7.Text & " " & Format(FabNoL, "00000")
                If Not IRDAReadParameter(27, ElFabNoL) = IRDAOK Then GoTo ERROR2_2_LOAD_PANEL
                If Not IRDAReadParameter(28, ElFabNoH) = IRDAOK Then GoTo ERROR2_2_LOAD_PANEL
                fmTranferWizzard.lbCW22Text7.Text = fmTranferWizzard.lbCW22Text7.Text & vbCrLf & rm.GetString("lbElFabNr") & ": " & Format(ElFabNoH, "00000")
                fmTranferWizzard.lbCW22Text7.Text = fmTranferWizzard.lbCW22Text7.Text & " " & Format(ElFabNoL, "00000")
                If Not IRDAReadParameter(48, ElSerie1) = IRDAOK Then GoTo ERROR2_1_LOAD_SCHALT
                If Not IRDAReadParameter(49, ElSerie2) = IRDAOK Then GoTo ERROR2_1_LOAD_SCHALT
                If Not IRDAReadParameter(58, ElSerie3) = IRDAOK Then GoTo ERROR2_1_LOAD_SCHALT
                If Not IRDAReadParameter(59, ElSerie4) = IRDAOK Then GoTo ERROR2_1_LOAD_SCHALT
                If ElSerie1 <> 0 And ElSerie2 <> 0 And ElSerie3 <> 0 And ElSerie4 <> 0 Then
                    fmTranferWizzard.lbCW22Text7.Text = fmTranferWizzard.lbCW22Text7.Text & vbCrLf & rm.GetString("lbElSerie") & ": " & Hex(ElSerie1) & "-" & Hex(ElSerie2) & "-" & Hex(ElSerie3) & "-" & Hex(ElSerie4)
                End If
                If Not IRDAReadParameter(29, ElCodeL) = IRDAOK Then
                    GoTo ERROR2_2_LOAD_PANEL
                End If
                If Not IRDAReadParameter(30, ElCodeH) = IRDAOK Then
                    GoTo ERROR2_2_LOAD_PANEL
                End If
                If Not IRDAReadValue(24, Firmware) = IRDAOK Then GoTo ERROR2_2_LOAD_PANEL
                fmTranferWizzard.lbCW22Text7.Text = fmTranferWizzard.lbCW22Text7.Text & vbCrLf & "Firmware: " & FirmwareToString(Firmware)
                ' The firmware number read from the device decides whether the fmCW22CB1 option is
                ' offered. That option gates writing parameters 0 and 1 in the Save step.
                If Firmware >= 1130 Then
                    fmTranferWizzard.fmCW22CB1.Enabled() = True
                Else
                    fmTranferWizzard.fmCW22CB1.Enabled() = False
                End If
                fmTranferWizzard.fmTimerStatus.Text = "2.2-checkSwitch"
                fmTranferWizzard.fmCW22OK4.Visible = True
                '***!!! Smartcode entweder neu gemacht oder schon alt gemacht
                If pL(97, i) = 0 Then
                    If Firmware < Firmware_Smartcodes Then
                        If pL(99, i) = 0 Then
                            pL(97, i) = 0
                            pL(99, i) = Int(pL(98, i) / 256)
                            pL(98, i) = pL(98, i) Mod 256
                        End If
                    Else
                        ' For newer firmware, the merged 98/99 value and the identity entries are
                        ' passed to SmartcodeNew, and the values left in Divisor, Rest and
                        ' PageCount replace 97..99.
                        Call SmartcodeNew(pL(98, i) + pL(99, i) * 256, 0, pL(29, i), pL(30, i), pL(48, i), pL(49, i), pL(58, i), pL(59, i), Divisor, Rest, PageCount)
                        pL(97, i) = Divisor
                        pL(98, i) = Rest
                        pL(99, i) = PageCount
                    End If
                Else
                    If Firmware < Firmware_Smartcodes Then
                        ' When 97 is already set and the firmware is older, SmartcodeOld converts
                        ' the three entries. Its Rest and PageCount results replace 98 and 99, and
                        ' 97 is cleared.
                        Call SmartcodeOld(pL(97, i), pL(98, i), pL(99, i), pL(29, i), pL(30, i), pL(48, i), pL(49, i), pL(58, i), pL(59, i), Rest, PageCount)
                        pL(97, i) = 0
                        pL(98, i) = Rest
                        pL(99, i) = PageCount
                    End If
                End If
                '***!!! bis hier
                fmTranferWizzard.lbCW22Text7.Text = fmTranferWizzard.lbCW22Text7.Text & vbCrLf & "SMARTCODE: " & Hex(pL(97, i)) & " " & Hex(pL(98, i)) & " " & Hex(pL(99, i))
                '***Datenmanipulation zur Flexibilit index1 oberen wert 0 und index2 useker 0
                If pL(0, i) < pL(1, i) Then
                    If pL(14, i) <> 0 Then
                        Dim Temp As Integer
                        Temp = pL(1, i)
                        pL(1, i) = pL(0, i)
                        pL(0, i) = Temp
                    End If
                Else
                    If pL(14, i) = 0 Then
                        Dim Temp As Integer
                        Temp = pL(1, i)
                        pL(1, i) = pL(0, i)
                        pL(0, i) = Temp
                    End If
                End If
                '***bis hier
            End If
        End If
		' The switch must report high byte 3, as in the 2.1 sequence, before the comparison below
		' runs.
		If fmTranferWizzard.fmTimerStatus.Text = "2.2-checkSwitch" Then
			If Not IRDAReadValue(19, StatusDaten) = IRDAOK Then
                fmTranferWizzard.fmIrdaError.Text = IRDAErrorNumber
                fmTranferWizzard.fmTimerStatus.Text = "2.2-checkKomm"
                fmTranferWizzard.fmCW22OK5.Visible = False
            Else
                If Int(StatusDaten / 256) <> 3 Then
                    fmTranferWizzard.fmCW22OK5.Visible = False
				Else
                    fmTranferWizzard.fmTimerStatus.Text = "2.2-OK"
                    fmTranferWizzard.fmCW22OK5.Visible = True
                End If
			End If
		End If
		' The status is polled on each tick. A lost connection or a switch change clears the
		' result indicators and steps back to the matching earlier state.
		If fmTranferWizzard.fmTimerStatus.Text = "2.2-OK" Then
			If Not IRDAReadValue(19, StatusDaten) = IRDAOK Then
                fmTranferWizzard.fmIrdaError.Text = IRDAErrorNumber
                fmTranferWizzard.fmTimerStatus.Text = "2.2-checkKomm"
                fmTranferWizzard.fmCW22OK4.Visible = False
                fmTranferWizzard.fmCW22OK5.Visible = False
                fmTranferWizzard.fmCW22OK6.Visible = False
                fmTranferWizzard.fmCW22Error1.Visible = False
                fmTranferWizzard.lbCW22Text9.Text = rm.GetString("lbTW22Text91")
                fmTranferWizzard.lbCW22Text9.ForeColor = System.Drawing.Color.Black
            Else
                If Int(StatusDaten / 256) <> 3 Then
                    fmTranferWizzard.fmTimerStatus.Text = "2.2-checkSwitch"
                    fmTranferWizzard.fmCW22OK5.Visible = False
                    fmTranferWizzard.fmCW22OK6.Visible = False
                    fmTranferWizzard.fmCW22Error1.Visible = False
                    fmTranferWizzard.lbCW22Text9.Text = rm.GetString("lbTW22Text91")
                    fmTranferWizzard.lbCW22Text9.ForeColor = System.Drawing.Color.Black
                    fmTranferWizzard.bCW22Save.Visible = False
                Else
                    '***Smartcode, FabNoH; FabNoL; ElFabNoH; ElFabNoL; ElSerie1; ElSerie2; ElSerie3; ElSerie4; ElCodeL; ElCodeH prüfen unabhängig von Flags
                    fmTranferWizzard.lbCW22Text10.Text = ""
                    ' Each flag set to 1 adds a note that its group will be written regardless of
                    ' the per-parameter selection. An empty note hides fmCW22Info.
                    If mySmartcodeVisible = 1 Then
                        fmTranferWizzard.lbCW22Text10.Text = fmTranferWizzard.lbCW22Text10.Text & rm.GetString("mySmartcodeVisibleText") & vbCrLf
                    End If
                    If myFabNoVisible = 1 Then
                        fmTranferWizzard.lbCW22Text10.Text = fmTranferWizzard.lbCW22Text10.Text & rm.GetString("myFabNoVisibleText") & vbCrLf
                    End If
                    If myElFabNoVisible = 1 Then
                        fmTranferWizzard.lbCW22Text10.Text = fmTranferWizzard.lbCW22Text10.Text & rm.GetString("myElFabNoVisibleText") & vbCrLf
                    End If
                    If myElCodeVisible = 1 Then
                        fmTranferWizzard.lbCW22Text10.Text = fmTranferWizzard.lbCW22Text10.Text & rm.GetString("myElCodeVisibleText") & vbCrLf
                    End If
                    If myElSerieVisible = 1 Then
                        fmTranferWizzard.lbCW22Text10.Text = fmTranferWizzard.lbCW22Text10.Text & rm.GetString("myElSerieVisibleText") & vbCrLf
                    End If
                    If fmTranferWizzard.lbCW22Text10.Text = "" Then
                        fmTranferWizzard.fmCW22Info.Visible = False
                    Else
                        fmTranferWizzard.fmCW22Info.Visible = True
                    End If
                    ' The device counts as the same unit when both numbers match the file and its
                    ' serial is either all zero or equal to the file's four parts. A match selects
                    ' mode "2.2", and any other result selects "2.6" with the fmCW22CB1 option
                    ' disabled.
                    If (FabNoL = pL(20, i)) And (FabNoH = pL(21, i)) And (ElFabNoL = pL(27, i)) And (ElFabNoH = pL(28, i)) And ((ElSerie1 = 0 And ElSerie2 = 0 And ElSerie3 = 0 And ElSerie4 = 0) Or (ElSerie1 = pL(48, i) And ElSerie2 = pL(49, i) And ElSerie3 = pL(58, i) And ElSerie4 = pL(59, i))) Then
                        fmTranferWizzard.fmCW22OK6.Visible = True
                        fmTranferWizzard.fmCW22Error1.Visible = False
                        fmTranferWizzard.lbCW22Text9.Text = rm.GetString("lbTW22Text92")
                        fmTranferWizzard.fmArt.Text = "2.2"
                        If Firmware >= 1130 Then
                            fmTranferWizzard.fmCW22CB1.Enabled() = True
                        Else
                            fmTranferWizzard.fmCW22CB1.Enabled() = False
                        End If
                        fmTranferWizzard.lbCW22Text9.ForeColor = System.Drawing.Color.Black
                    Else
                        fmTranferWizzard.fmCW22OK6.Visible = False
                        fmTranferWizzard.fmCW22Error1.Visible = True
                        If fmTranferWizzard.lbCW22Text10.Text = "" Then
                            fmTranferWizzard.lbCW22Text9.Text = rm.GetString("lbTW22Text93")
                        Else
                            fmTranferWizzard.lbCW22Text9.Text = rm.GetString("lbTW22Text94")
                        End If
                        fmTranferWizzard.lbCW22Text9.ForeColor = System.Drawing.Color.Red
                        fmTranferWizzard.fmArt.Text = "2.6"
                        fmTranferWizzard.fmCW22CB1.Enabled() = False
                    End If
                    fmTranferWizzard.bCW22Save.Visible = True
                    ' The counters are reset for a fresh Save pass. With transferAll equal to "1",
                    ' this block does not enter "2.2-Save" itself and only shows the Save button.
                    TransferCount = -1
                    TransferQuick = 1
                    If fmTranferWizzard.transferAll.Text <> "1" Then
                        fmTranferWizzard.bCW22Abort.Visible = True
                        fmTranferWizzard.bCW22Abort.Enabled = True
                        fmTranferWizzard.fmCW22Progress.Visible = True
                        fmTranferWizzard.fmTimerStatus.Text = "2.2-Save"
                        ' fmIrdaError is cleared here because the Save step appends the number of
                        ' each parameter that fails to write.
                        fmTranferWizzard.fmIrdaError.Text = ""
                    End If
                End If
			End If
		End If
		If fmTranferWizzard.fmTimerStatus.Text = "2.2-Save" Then
            If fmTranferWizzard.bCW22Abort.Enabled = True Then
                '***Transfer-Anzeige "schneller"!!!
                If fmTranferWizzard.transferAll.Text <> "1" Then
                    If (InStr(TransferQuick, fmTranferWizzard.transferAll.Text, ";") <> 0) Then
                        TransferCount = Val(Mid(fmTranferWizzard.transferAll.Text, TransferQuick, 3))
                        TransferQuick = InStr(TransferQuick, fmTranferWizzard.transferAll.Text, ";") + 1
                    Else
                        'alle abgearbeitet
                        TransferCount = 300
                    End If
                Else
                    TransferCount += 1
                End If
				'***bis hier
                If TransferCount = 300 Then
                    ' At 300 the Save step ends. The port is closed, all indicators and texts are
                    ' cleared, and any failed parameter numbers collected in fmIrdaError are
                    ' reported before the wizard closes.
                    fmTranferWizzard.fmCW22Progress.Value = 0
                    fmTranferWizzard.bCW22Abort.Visible = False
                    fmTranferWizzard.fmCW22Progress.Visible = False
                    fmTranferWizzard.bCW22Save.Visible = False
                    MainTimer1.Interval = 150
                    Call IRDAComPortClose()
                    fmTranferWizzard.fmTimerStatus.Text = ""
                    fmTranferWizzard.fmCW22OK2.Visible = False
                    fmTranferWizzard.fmCW22OK3.Visible = False
                    fmTranferWizzard.fmCW22OK4.Visible = False
                    fmTranferWizzard.fmCW22OK5.Visible = False
                    fmTranferWizzard.fmCW22OK6.Visible = False
                    fmTranferWizzard.fmCW22Error1.Visible = False
                    fmTranferWizzard.fmCW22Info.Visible = False
                    fmTranferWizzard.lbCW22Text7.Text = ""
                    fmTranferWizzard.lbCW22Text2.Text = ""
                    fmTranferWizzard.lbCW22Text10.Text = ""

                    If fmTranferWizzard.fmIrdaError.Text <> "" Then
                        MsgBox("Error: Parameter - " & fmTranferWizzard.fmIrdaError.Text & " - could not be set")
                    End If
                    fmTranferWizzard.Close()

                Else
                    MainTimer1.Interval = 5
                    ' A parameter is written when the ap bit string has "1" at position 8 in mode
                    ' "2.2" or at position 4 in mode "2.6", or when an active visibility flag
                    ' covers its group. Parameters 0 and 1 additionally need fmCW22CB1 to be
                    ' enabled and checked, and entries equal to 131072 are never written. And
                    ' binds tighter than Or, so each of the three count cases stands alone.
                    If ((fmTranferWizzard.fmArt.Text = "2.2" And Mid(ConvertDecimalToBinary(ap(TransferCount)), 8, 1) = "1") Or (fmTranferWizzard.fmArt.Text = "2.6" And Mid(ConvertDecimalToBinary(ap(TransferCount)), 4, 1) = "1") Or (mySmartcodeVisible = 1 And (TransferCount = 97 Or TransferCount = 98 Or TransferCount = 99)) Or (myFabNoVisible = 1 And (TransferCount = 20 Or TransferCount = 21)) Or (myElFabNoVisible = 1 And (TransferCount = 27 Or TransferCount = 28)) Or (myElCodeVisible = 1 And (TransferCount = 29 Or TransferCount = 30)) Or (myElSerieVisible = 1 And (TransferCount = 48 Or TransferCount = 49 Or TransferCount = 58 Or TransferCount = 59))) AndAlso (TransferCount = 0 And fmTranferWizzard.fmCW22CB1.Enabled() = True And fmTranferWizzard.fmCW22CB1.Checked = True Or TransferCount = 1 And fmTranferWizzard.fmCW22CB1.Enabled() = True And fmTranferWizzard.fmCW22CB1.Checked = True Or TransferCount > 1) AndAlso pL(TransferCount, i) <> 131072 Then
                        If Not IRDASetParameter(TransferCount, pL(TransferCount, i)) = IRDAOK Then
                            ' A failed write does not stop the loop. Its number is appended, e.g.
                            ' "12;40;", and reported at the end.
                            fmTranferWizzard.fmIrdaError.Text = fmTranferWizzard.fmIrdaError.Text & Format(TransferCount, "0") & ";"
                        End If
                    End If
                    ' The guard keeps the progress bar from receiving a negative count.
                    If TransferCount >= 0 Then
                        fmTranferWizzard.fmCW22Progress.Value = TransferCount
                    End If
                End If
            Else
                ' Aborting returns the state to "2.2-OK", stops the fast interval and closes the
                ' wizard.
                fmTranferWizzard.fmCW22Progress.Value = 0
                fmTranferWizzard.bCW22Abort.Visible = False
                fmTranferWizzard.bCW22Abort.Enabled = False
                fmTranferWizzard.fmCW22Progress.Visible = False
                fmTranferWizzard.fmTimerStatus.Text = "2.2-OK"
                MainTimer1.Interval = 150
                fmTranferWizzard.Close()
            End If

		End If
		' This exit keeps the normal flow from falling into the error labels below.
		Exit Sub
		
		'CW21 CW22
		'Maincase ERROR2_1_LOAD_SCHALT
ERROR2_1_LOAD_SCHALT: 
        ' A failed identity read restarts the 2.1 sequence at checkKomm on the next tick and
        ' clears the device text.
        fmTranferWizzard.fmTimerStatus.Text = "2.1-checkKomm"
        fmTranferWizzard.lbCW21Text6.Text = ""
        Exit Sub
		'Maincase ERROR2_2_LOAD_PANEL
ERROR2_2_LOAD_PANEL: 
        ' The 2.2 sequence restarts at checkKomm. TransferCount is recorded in fmIrdaError and
        ' then zeroed, and the progress display is stopped and the slow interval restored.
        fmTranferWizzard.fmTimerStatus.Text = "2.2-checkKomm"
        fmTranferWizzard.lbCW22Text7.Text = ""
        fmTranferWizzard.fmIrdaError.Text = Format(TransferCount, "0")
        TransferCount = 0
        fmTranferWizzard.fmCW22Progress.Value = 0
        fmTranferWizzard.bCW22Abort.Visible = False
        fmTranferWizzard.bCW22Abort.Enabled = False
        fmTranferWizzard.fmCW22Progress.Visible = False
        MainTimer1.Interval = 150

	End Sub
#End Region
End Class
End Namespace
