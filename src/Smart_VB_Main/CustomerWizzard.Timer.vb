' Runs the wizard's infrared device dialogue from a timer: each tick walks a chain of separate If
' blocks keyed on the status string in fmTimerStatus, so one tick can pass through several states
' in a row. Four flows use the same ladder of states, openPort, checkDongle, checkKomm, an
' optional checkSwitch, OK and Save. Flow 2.1 reads device parameters into pL and writes them to a
' file, 2.2 loads a file and writes pL back to the device, 4 writes a 12-digit smartcode and lists
' the features it unlocks, and 6 only connects and enables its save button. The flows share
' ShortID/LongID, the identity fields read in checkKomm, Firmware, TimerCount and AlleParameterOK,
' and a failed device call inside a step jumps to that flow's label, which drops back to checkKomm
' and ends the tick.
Imports System.Math
Imports System.IO.Ports

Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Text

Namespace Smart_VB_Main
Partial Public Class CustomerWizzard
    Inherits System.Windows.Forms.Form

#Region " Event "

    ''' <summary>
    ''' Because the blocks below are plain Ifs rather than ElseIf, a block that changes
    ''' fmTimerStatus lets the following blocks see the new state in the same tick. Moving a block
    ''' above the state it leads from changes the timing to one step per tick.
    ''' </summary>
    Private Sub CustomerWizzardTimer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerWizzardTimer1.Tick
        ' Scratch locals: M and N receive single device values, I, L and K receive smartcode
        ' results or the saved old code in flow 4, and J is the swap temporary for pL(0) and
        ' pL(1).
        Dim I As Integer, J As Integer, K As Integer, L As Integer, M As Integer, N As Integer
        ' Built on every tick and used only to look up localized label texts by key.
        Dim rm As Resources.ResourceManager = New Resources.ResourceManager(GetType(Dictionary))

        If fmTimerStatus.Text = "2.1-openPort" Then
            ' On failure the status stays at 2.1-openPort, so the open is simply retried on the
            ' next tick. Both branches append the same diagnostic line (short ID, long ID, error
            ' number) to fmIrdaError.
            If Main.ComPortOpen(fmMyCom.Text, ShortID, LongID) <> IRDAOK Then
                fmIrdaError.Text = fmIrdaError.Text & vbCrLf & "openPort " & Format(ShortID, "0") & " \ " & Format(LongID, "0") & " \ " & Format(Main.IRDAErrorNumber(), "0")
            Else
                fmIrdaError.Text = fmIrdaError.Text & vbCrLf & "openPort " & Format(ShortID, "0") & " \ " & Format(LongID, "0") & " \ " & Format(Main.IRDAErrorNumber(), "0")
                ' Setting the next state here means the checkDongle and checkKomm blocks below run
                ' in this same tick.
                fmTimerStatus.Text = "2.1-checkDongle"
                fmCW21OK1.Visible = True
            End If
        End If

        ' Does no device work; it only advances the state and shows the second check mark, so it
        ' passes straight into checkKomm.
        If fmTimerStatus.Text = "2.1-checkDongle" Then
            fmTimerStatus.Text = "2.1-checkKomm"
            fmCW21OK2.Visible = True
        End If

        If fmTimerStatus.Text = "2.1-checkKomm" Then
            ' Fetches the device IDs. On failure the port is closed and reopened and the state
            ' stays at checkKomm, so the whole identity read is tried again on the next tick.
            If Main.IRDAGetFullID(ShortID, LongID) <> IRDAOK Then
                fmCW21OK3.Visible = False
                lbCW21Text6.Text = ""

                fmIrdaError.Text = fmIrdaError.Text & vbCrLf & "checkKomm - GetID " & Format(ShortID, "0") & " \ " & Format(LongID, "0") & " \ " & Format(Main.IRDAErrorNumber(), "0")
                Main.IRDAComPortClose()
                Main.IRDAOpenPort(fmMyCom.Text)
            Else
                ' A failed SetID keeps the state at checkKomm without reopening the port, so only
                ' the ID step is retried next tick.
                If Main.IRDASetID(ShortID) <> IRDAOK Then
                    fmIrdaError.Text = fmIrdaError.Text & vbCrLf & "SetID " & Format(ShortID, "0") & " \ " & Format(LongID, "0") & " \ " & Format(Main.IRDAErrorNumber(), "0")
                    fmCW21OK3.Visible = False
                    lbCW21Text6.Text = ""
                Else
                    ' Each read that fails jumps to ProblemKomm21, which abandons the rest of this
                    ' tick and keeps the flow at checkKomm. Any text already built in lbCW21Text6
                    ' is cleared there.
                    If Main.IRDAReadParameter(20, FabNoL) <> IRDAOK Then GoTo ProblemKomm21
                    If Main.IRDAReadParameter(21, FabNoH) <> IRDAOK Then GoTo ProblemKomm21
                    ' High word first, each padded to five digits: FabNoH = 12 and FabNoL = 345
                    ' show as "00012 00345".
                    lbCW21Text6.Text = rm.GetString("lbFabNr") & ": " & Format(FabNoH, "00000")
                    lbCW21Text6.Text = lbCW21Text6.Text & " " & Format(FabNoL, "00000")

                    If Main.IRDAReadParameter(27, ElFabNoL) <> IRDAOK Then GoTo ProblemKomm21
                    If Main.IRDAReadParameter(28, ElFabNoH) <> IRDAOK Then GoTo ProblemKomm21
                    lbCW21Text6.Text = lbCW21Text6.Text & vbCrLf & rm.GetString("lbElFabNr") & ": " & Format(ElFabNoH, "00000")
                    lbCW21Text6.Text = lbCW21Text6.Text & " " & Format(ElFabNoL, "00000")

                    If Main.IRDAReadParameter(48, ElSerie1) <> IRDAOK Then GoTo ProblemKomm21
                    If Main.IRDAReadParameter(49, ElSerie2) <> IRDAOK Then GoTo ProblemKomm21
                    If Main.IRDAReadParameter(58, ElSerie3) <> IRDAOK Then GoTo ProblemKomm21
                    If Main.IRDAReadParameter(59, ElSerie4) <> IRDAOK Then GoTo ProblemKomm21

                    ' The serial line is shown only when all four words are nonzero. A device with
                    ' all four at zero shows no serial, which the Save step of this flow and the
                    ' 2.2-OK comparisons treat specially.
                    If ElSerie1 <> 0 And ElSerie2 <> 0 And ElSerie3 <> 0 And ElSerie4 <> 0 Then
                        lbCW21Text6.Text = lbCW21Text6.Text & vbCrLf & rm.GetString("lbElSerie") & ": " & Hex(ElSerie1) & "-" & Hex(ElSerie2) & "-" & Hex(ElSerie3) & "-" & Hex(ElSerie4)
                    End If

                    ' Reads the firmware into the local M only. The form-level Firmware is not set
                    ' by this flow until the Save step.
                    If Main.IRDAReadValue(24, M) <> IRDAOK Then GoTo ProblemKomm21
                    lbCW21Text6.Text = lbCW21Text6.Text & vbCrLf & "Firmware: " & Main.FirmwareToString(M)

                    fmTimerStatus.Text = "2.1-checkSwitch"
                    fmCW21OK3.Visible = True
                End If
            End If
        End If

        ' Value 19 counts as ready when its high byte is 3, that is M from 768 to 1023. For
        ' example 800 / 256 = 3.125 passes, while 1024 gives 4 and the state stays here and is
        ' polled again next tick. A failed read returns to checkKomm.
        If fmTimerStatus.Text = "2.1-checkSwitch" Then
            If Main.IRDAReadValue(19, M) <> IRDAOK Then
                fmIrdaError.Text = Main.IRDAErrorNumber()
                fmTimerStatus.Text = "2.1-checkKomm"
                fmCW21OK4.Visible = False
            Else
                fmIrdaError.Text = Format(M, "0")
                If Int(M / 256) = 3 Then
                    fmTimerStatus.Text = "2.1-OK"
                    fmCW21OK4.Visible = True
                Else
                    fmCW21OK4.Visible = False
                End If
            End If
        End If

        ' Keeps polling value 19 while the page is open. Losing the link drops back to checkKomm
        ' and locks the file controls, and a high byte other than 3 drops back to checkSwitch.
        ' Either way the file controls have to be earned again.
        If fmTimerStatus.Text = "2.1-OK" Then
            If Main.IRDAReadValue(19, M) <> IRDAOK Then
                fmIrdaError.Text = Main.IRDAErrorNumber()
                fmTimerStatus.Text = "2.1-checkKomm"
                fmCW21OK4.Visible = False
                fmCW21OK5.Visible = False
                fmCW21File.Enabled = False
                lbCW21FileOpen.Enabled = False
                bCW21Save.Enabled = False
            Else
                fmIrdaError.Text = Format(M, "0")
                If Int(M / 256) <> 3 Then
                    fmTimerStatus.Text = "2.1-checkSwitch"
                    fmCW21OK5.Visible = False
                    lbCW21FileOpen.Enabled = False
                    bCW21Save.Enabled = False
                    fmCW21File.Enabled = False
                Else
                    fmCW21OK5.Visible = True
                    lbCW21FileOpen.Enabled = True
                    fmCW21File.Enabled = True
                    ' Save is offered only once a file name has been entered, even when the device
                    ' is ready.
                    If fmCW21File.Text = "" Then
                        fmCW21OK5.Visible = False
                        bCW21Save.Enabled = False
                    Else
                        fmCW21OK5.Visible = True
                        bCW21Save.Enabled = True
                    End If
                End If
            End If
        End If

        ' The read loop fetches one parameter per tick, numbered by TimerCount, and moves the
        ' progress bar along with it. It stops when TimerCount reaches 300, when the abort button
        ' becomes disabled, or on the first failed read.
        If fmTimerStatus.Text = "2.1-Save" Then
            If bCW21Abort.Enabled = True Then
                ' Incremented before use, so each tick reads the next number. When the count
                ' reaches 300 the completion branch runs instead of a read, which makes 299 the
                ' highest parameter read here.
                TimerCount = TimerCount + 1
                If TimerCount = 300 Then
                    fmCW21Progress.Value = 0
                    bCW21Abort.Visible = False
                    fmCW21Progress.Visible = False
                    ' The state and the 100 ms interval are restored before the final device
                    ' calls. A failure in them jumps to ProblemKomm21 and overrides this with
                    ' checkKomm.
                    fmTimerStatus.Text = "2.1-OK"
                    CustomerWizzardTimer1.Interval = 100

                    ' Reloads the firmware value into the form-level Firmware.
                    If Main.IRDAReadValue(24, Firmware) <> IRDAOK Then GoTo ProblemKomm21

                    BFirmware = 0
                    ' Value 25 is optional here: a failed read leaves BFirmware at 0 instead of
                    ' aborting the save.
                    If Main.IRDAReadValue(25, BFirmware) <> IRDAOK Then
                        BFirmware = 0
                    End If

                    ' If the serial words 48, 49, 58 and 59 read from the device are all zero, a
                    ' random serial is created, written to the device and kept in pL so that it
                    ' also goes into the file.
                    If pL(48) = 0 And pL(49) = 0 And pL(58) = 0 And pL(59) = 0 Then
                        Randomize()
                        ' Int(254 * Rnd()) is 0 to 253, so this word lands in 65281 to 65534.
                        pL(48) = 65280 + Int(254 * Rnd()) + 1 'Für Softkey  Version 2.0 wird der Bereich von (65280 - 65534 ) verwendet
                        ' Int(65534 * Rnd()) + 1 gives 1 to 65534, so these words are never zero
                        ' and the all-zero test above cannot match them again.
                        pL(49) = Int(65534 * Rnd()) + 1
                        pL(58) = Int(65534 * Rnd()) + 1
                        pL(59) = Int(65534 * Rnd()) + 1
                        If Main.IRDASetParameter(48, pL(48)) <> IRDAOK Then GoTo ProblemKomm21
                        If Main.IRDASetParameter(49, pL(49)) <> IRDAOK Then GoTo ProblemKomm21
                        If Main.IRDASetParameter(58, pL(58)) <> IRDAOK Then GoTo ProblemKomm21
                        If Main.IRDASetParameter(59, pL(59)) <> IRDAOK Then GoTo ProblemKomm21
                    End If

                    ' Success is judged only by SaveOk after the call. Clearing it first stops a 1
                    ' left over from an earlier save from counting as success.
                    SaveOk = 0

                    SaveParameterToDisk(fmCW21File.Text)

                    If SaveOk = 1 Then

                        Main.IRDAComPortClose()

                        ' An empty status matches none of the blocks, so the timer keeps ticking
                        ' without doing any device work until another page sets a state.
                        fmTimerStatus.Text = ""
                        fmCW21OK1.Visible = False
                        fmCW21OK2.Visible = False
                        fmCW21OK3.Visible = False
                        fmCW21OK4.Visible = False
                        fmCW21OK5.Visible = False
                        lbCW21Text6.Text = ""

                        bCW21Back.Enabled = True
                        bCW21Save.Enabled = True
                        TabControl1.SelectedTab = TP31

                    Else
                        ' A failed save returns to the ready state with the collected values still
                        ' in pL, so the user can retry.
                        TimerCount = 0
                        fmTimerStatus.Text = "2.1-OK"
                        fmCW21Progress.Value = 0
                        bCW21Abort.Visible = False
                        fmCW21Progress.Visible = False
                        CustomerWizzardTimer1.Interval = 100
                        bCW21Back.Enabled = True
                        bCW21Save.Enabled = True
                    End If
                Else
                    ' On a failed read the loop resets, returns to 2.1-OK and tells the user. The
                    ' progress bar is then set to the reset count of 0 on the next line.
                    If Main.IRDAReadParameter(TimerCount, pL(TimerCount)) <> IRDAOK Then
                        TimerCount = 0
                        fmTimerStatus.Text = "2.1-OK"
                        fmCW21Progress.Value = 0
                        bCW21Abort.Visible = False
                        fmCW21Progress.Visible = False
                        CustomerWizzardTimer1.Interval = 100
                        bCW21Back.Enabled = True
                        bCW21Save.Enabled = True
                        MsgBox("Communication Error")
                    End If
                    fmCW21Progress.Value = TimerCount
                End If
            Else
                ' Abort path: the abort button is disabled from outside this handler, and the next
                ' tick sees it here and returns to 2.1-OK with the buttons re-enabled.
                fmCW21Progress.Value = 0
                bCW21Abort.Visible = False
                fmCW21Progress.Visible = False
                fmTimerStatus.Text = "2.1-OK"
                CustomerWizzardTimer1.Interval = 100

                bCW21Back.Enabled = True
                bCW21Save.Enabled = True
            End If
        End If

        'Datei geöffnet Füllen der Seite mit den entsprechenden Eigenschaften

        If fmTimerStatus.Text = "2.2-openFile" AndAlso fmCW22File.Text <> "" Then
            ' Nothing here changes the status, so the load repeats on every tick for as long as
            ' the status stays 2.2-openFile and a file name is set.
            LoadParameterFromDisk(fmCW22File.Text)
        End If

        If fmTimerStatus.Text = "2.2-openPort" Then
            ' Uses IRDAOpenPort, whereas flow 2.1 opens with ComPortOpen. On failure only the
            ' error number is shown and the open is retried on the next tick.
            If Main.IRDAOpenPort(fmMyCom.Text) <> IRDAOK Then
                fmIrdaError.Text = Main.IRDAErrorNumber()
            Else
                fmTimerStatus.Text = "2.2-checkDongle"
                fmCW22OK2.Visible = True
            End If
        End If

        ' A pass-through state, like checkDongle in flow 2.1.
        If fmTimerStatus.Text = "2.2-checkDongle" Then
            fmTimerStatus.Text = "2.2-checkKomm"
            fmCW22OK3.Visible = True
        End If

        If fmTimerStatus.Text = "2.2-checkKomm" Then
            If Main.IRDAGetFullID(ShortID, LongID) <> IRDAOK Then
                fmIrdaError.Text = Main.IRDAErrorNumber()
                fmCW22OK4.Visible = False
                lbCW22Text7.Text = ""

                ' Closing and reopening the port before the next attempt keeps a stale connection
                ' from blocking the retry on the next tick.
                Main.IRDAComPortClose()
                Main.IRDAOpenPort(fmMyCom.Text)
            Else
                If Main.IRDASetID(ShortID) <> IRDAOK Then
                    fmIrdaError.Text = Main.IRDAErrorNumber()
                    fmCW22OK4.Visible = False
                    lbCW22Text7.Text = ""
                Else

                    If Main.IRDAReadParameter(20, FabNoL) <> IRDAOK Then GoTo ProblemKomm22
                    If Main.IRDAReadParameter(21, FabNoH) <> IRDAOK Then GoTo ProblemKomm22
                    lbCW22Text7.Text = rm.GetString("lbFabNr") & ": " & Format(FabNoH, "00000")
                    lbCW22Text7.Text = lbCW22Text7.Text & " " & Format(FabNoL, "00000")

                    If Main.IRDAReadParameter(27, ElFabNoL) <> IRDAOK Then GoTo ProblemKomm22
                    If Main.IRDAReadParameter(28, ElFabNoH) <> IRDAOK Then GoTo ProblemKomm22
                    lbCW22Text7.Text = lbCW22Text7.Text & vbCrLf & rm.GetString("lbElFabNr") & ": " & Format(ElFabNoH, "00000")
                    lbCW22Text7.Text = lbCW22Text7.Text & " " & Format(ElFabNoL, "00000")

                    If Main.IRDAReadParameter(48, ElSerie1) <> IRDAOK Then GoTo ProblemKomm22
                    If Main.IRDAReadParameter(49, ElSerie2) <> IRDAOK Then GoTo ProblemKomm22
                    If Main.IRDAReadParameter(58, ElSerie3) <> IRDAOK Then GoTo ProblemKomm22
                    If Main.IRDAReadParameter(59, ElSerie4) <> IRDAOK Then GoTo ProblemKomm22

                    If ElSerie1 <> 0 And ElSerie2 <> 0 And ElSerie3 <> 0 And ElSerie4 <> 0 Then
                        lbCW22Text7.Text = lbCW22Text7.Text & vbCrLf & rm.GetString("lbElSerie") & ": " & Hex(ElSerie1) & "-" & Hex(ElSerie2) & "-" & Hex(ElSerie3) & "-" & Hex(ElSerie4)
                    End If

                    ' Reads 29 and 30 into ElCodeL and ElCodeH without using them in this block.
                    If Main.IRDAReadParameter(29, ElCodeL) <> IRDAOK Then GoTo ProblemKomm22
                    If Main.IRDAReadParameter(30, ElCodeH) <> IRDAOK Then GoTo ProblemKomm22


                    If Main.IRDAReadValue(24, Firmware) <> IRDAOK Then GoTo ProblemKomm22
                    lbCW22Text7.Text = lbCW22Text7.Text & vbCrLf & "Firmware: " & Main.FirmwareToString(Firmware)

                    ' Firmware 1130 or later enables the checkbox that decides, during Save,
                    ' whether parameters 0 and 1 are written at all.
                    If Firmware >= 1130 Then
                        fmCW22CB1.Enabled = True
                    Else
                        fmCW22CB1.Enabled = False
                    End If

                    fmTimerStatus.Text = "2.2-checkSwitch"
                    fmCW22OK4.Visible = True

                    ' Adapts the smartcode from the file to the connected firmware. pL(97) = 0
                    ' marks the older layout, because the old-format branch always leaves 97 at 0
                    ' and the new-format branch runs only when 97 is 0.
                    If pL(97) = 0 Then
                        If Firmware >= Main.Firmware_Smartcodes Then
                            ' Words 98 and 99 are combined as low + high * 256; for example 0x34
                            ' and 0x12 give 0x1234. The result comes back in I, L and K and
                            ' replaces words 97 to 99.
                            Main.SmartcodeNew(pL(98) + pL(99) * 256, 0, pL(29), pL(30), pL(48), pL(49), pL(58), pL(59), I, L, K)
                            pL(97) = I
                            pL(98) = L
                            pL(99) = K
                        End If
                    Else
                        ' A new-format code meeting firmware older than Main.Firmware_Smartcodes
                        ' is turned back into the old layout, with 97 cleared.
                        If Firmware < Main.Firmware_Smartcodes Then
                            Main.SmartcodeOld(pL(97), pL(98), pL(99), pL(29), pL(30), pL(48), pL(49), pL(58), pL(59), L, K)
                            pL(97) = 0 : pL(98) = L : pL(99) = K
                        End If
                    End If

                    lbCW22Text7.Text = lbCW22Text7.Text & vbCrLf & "SMARTCODE: " & Hex(pL(97)) & " " & Hex(pL(98)) & " " & Hex(pL(99))

                    ' Makes the order of pL(0) and pL(1) match pL(14): nonzero pL(14) leaves pL(0)
                    ' >= pL(1), and zero leaves pL(0) <= pL(1). For example 10 and 50 with pL(14)
                    ' = 1 become 50 and 10. Running it again on a later successful checkKomm
                    ' changes nothing.
                    If pL(0) < pL(1) Then
                        If pL(14) <> 0 Then
                            J = pL(1) : pL(1) = pL(0) : pL(0) = J
                        End If
                    Else
                        If pL(14) = 0 Then
                            J = pL(1) : pL(1) = pL(0) : pL(0) = J
                        End If
                    End If

                End If
            End If
        End If

        ' Same high-byte-equals-3 test as flow 2.1. Unlike 2.1, this block does not write M to
        ' fmIrdaError.
        If fmTimerStatus.Text = "2.2-checkSwitch" Then
            If Main.IRDAReadValue(19, M) <> IRDAOK Then
                fmIrdaError.Text = Main.IRDAErrorNumber()
                fmTimerStatus.Text = "2.2-checkKomm"
                fmCW22OK5.Visible = False
            Else
                If Int(M / 256) = 3 Then

                    fmTimerStatus.Text = "2.2-OK"
                    fmCW22OK5.Visible = True
                Else
                    fmCW22OK5.Visible = False
                End If
            End If
        End If

        ' While ready, each tick checks the link and the switch value again and decides whether
        ' the loaded file may be written to this device. Lost contact or a wrong switch value
        ' resets the verdict label and disables Save.
        If fmTimerStatus.Text = "2.2-OK" Then
            If Main.IRDAReadValue(19, M) <> IRDAOK Then
                fmIrdaError.Text = Main.IRDAErrorNumber()
                fmTimerStatus.Text = "2.2-checkKomm"
                fmCW22OK4.Visible = False
                fmCW22OK5.Visible = False
                fmCW22OK6.Visible = False
                fmCW22Error1.Visible = False
                lbCW22Text9.Text = rm.GetString("lbTW22Text91")
                lbCW22Text9.ForeColor = System.Drawing.Color.Black
                bCW22Save.Enabled = False
            Else
                If Int(M / 256) <> 3 Then
                    fmTimerStatus.Text = "2.2-checkSwitch"
                    fmCW22OK5.Visible = False
                    fmCW22OK6.Visible = False
                    fmCW22Error1.Visible = False
                    lbCW22Text9.Text = rm.GetString("lbTW22Text91")
                    lbCW22Text9.ForeColor = System.Drawing.Color.Black
                    bCW22Save.Enabled = False
                Else
                    ' Mode 2.2 needs the same device: both factory-number pairs must equal the
                    ' file's, and the device serial must either be unset (all zero) or match all
                    ' four serial words in the file.
                    If fmArt.Text = "2.2" Then
                        ' Uses the identity values cached at checkKomm, not values reread on this
                        ' tick.
                        If FabNoL = pL(20) And FabNoH = pL(21) And _
                            ElFabNoL = pL(27) And _
                            ElFabNoH = pL(28) And _
                            ((ElSerie1 = 0 And ElSerie2 = 0 And ElSerie3 = 0 And ElSerie4 = 0) Or (ElSerie1 = pL(48) And ElSerie2 = pL(49) And _
                            ElSerie3 = pL(58) And _
                            ElSerie4 = pL(59))) Then
                            fmCW22OK6.Visible = True
                            fmCW22Error1.Visible = False
                            lbCW22Text9.Text = rm.GetString("lbTW22Text95")
                            lbCW22Text9.ForeColor = System.Drawing.Color.Black
                            bCW22Save.Enabled = True
                        Else
                            fmCW22OK6.Visible = False
                            fmCW22Error1.Visible = True
                            lbCW22Text9.Text = rm.GetString("lbTW22Text94")
                            lbCW22Text9.ForeColor = System.Drawing.Color.Red
                            bCW22Save.Enabled = False
                        End If
                    End If

                    ' Modes 2.3 to 2.5 need a different device. At least one word of each number
                    ' pair must differ, and the serial must be unset or differ in every one of the
                    ' four words. For example file FabNo 100/3 against device 100/2 passes the
                    ' first clause because the high words differ.
                    If fmArt.Text = "2.3" Or fmArt.Text = "2.4" Or fmArt.Text = "2.5" Then
                        If (FabNoL <> pL(20) Or FabNoH <> pL(21)) And _
                            (ElFabNoL <> pL(27) Or ElFabNoH <> pL(28)) And _
                            ((ElSerie1 = 0 And ElSerie2 = 0 And ElSerie3 = 0 And ElSerie4 = 0) Or (ElSerie1 <> pL(48) And ElSerie2 <> pL(49) And _
                            ElSerie3 <> pL(58) And _
                            ElSerie4 <> pL(59))) Then
                            fmCW22OK6.Visible = True
                            fmCW22Error1.Visible = False
                            lbCW22Text9.Text = rm.GetString("lbTW22Text94")
                            lbCW22Text9.ForeColor = System.Drawing.Color.Black
                            bCW22Save.Enabled = True
                        Else
                            fmCW22OK6.Visible = False
                            fmCW22Error1.Visible = True
                            ' Here the two message keys are swapped compared with mode 2.2: text
                            ' 94 means success and the red text 95 plus "!!" means refusal.
                            lbCW22Text9.Text = rm.GetString("lbTW22Text95") & " !!"
                            lbCW22Text9.ForeColor = System.Drawing.Color.Red
                            bCW22Save.Enabled = False
                        End If
                    End If

                    ' Modes 2.6 and 2.7 skip the identity check entirely. Any other fmArt value
                    ' leaves the verdict controls unchanged.
                    If fmArt.Text = "2.6" Then
                        fmCW22OK6.Visible = True
                        fmCW22Error1.Visible = False
                        lbCW22Text9.Text = rm.GetString("lbTW22Text96")
                        lbCW22Text9.ForeColor = System.Drawing.Color.Black
                        bCW22Save.Enabled = True
                    End If

                    If fmArt.Text = "2.7" Then
                        fmCW22OK6.Visible = True
                        fmCW22Error1.Visible = False
                        lbCW22Text9.Text = rm.GetString("lbTW22Text96")
                        lbCW22Text9.ForeColor = System.Drawing.Color.Black
                        bCW22Save.Enabled = True
                    End If
                End If
            End If
        End If

        ' Write loop: one parameter per tick, driven by TimerCount, until the count reaches 300 or
        ' the abort button is disabled.
        If fmTimerStatus.Text = "2.2-Save" Then
            If bCW22Abort.Enabled = True Then
                TimerCount = TimerCount + 1
                ' Completion: the port is closed, the status cleared and the result page TP32
                ' opened. Its look depends on AlleParameterOK, which this loop sets to 0 on any
                ' write that failed twice.
                If TimerCount = 300 Then
                    fmCW22Progress.Value = 0
                    bCW22Abort.Visible = False
                    fmCW22Progress.Visible = False
                    fmTimerStatus.Text = "2.2-OK"
                    CustomerWizzardTimer1.Interval = 100

                    Main.IRDAComPortClose()

                    ' Overrides the 2.2-OK set a few lines above, so the timer goes idle after the
                    ' page switch.
                    fmTimerStatus.Text = ""
                    fmCW22OK1.Visible = False
                    fmCW22OK2.Visible = False
                    fmCW22OK3.Visible = False
                    fmCW22OK4.Visible = False
                    fmCW22OK5.Visible = False
                    fmCW22OK6.Visible = False
                    lbCW22Text7.Text = ""
                    lbCW22Text2.Text = ""

                    TabControl1.SelectedTab = TP32

                    bCW22Back.Enabled = True
                    bCW22Save.Enabled = True

                    If AlleParameterOK = 0 Then
                        lbCW32Smiley.Visible = False
                        lbCW32Text1.Visible = False
                        fmCW32Error.Visible = True
                    Else
                        lbCW32Smiley.Visible = True
                        lbCW32Text1.Visible = True
                        fmCW32Error.Visible = False
                    End If

                Else

                    ' A parameter is written only if the mode's character in the binary text of
                    ' ap(TimerCount) is "1": position 8 for 2.2, down to position 4 for 2.6. Mode
                    ' 2.7 writes regardless of ap. Parameters 0 and 1 are also gated by the
                    ' firmware-enabled checkbox, while higher numbers always pass that second
                    ' test.
                    If ((fmArt.Text = "2.2" And Mid(Main.ConvertDecimalToBinary(ap(TimerCount)), 8, 1) = "1") Or _
                        (fmArt.Text = "2.3" And Mid(Main.ConvertDecimalToBinary(ap(TimerCount)), 7, 1) = "1") Or _
                        (fmArt.Text = "2.4" And Mid(Main.ConvertDecimalToBinary(ap(TimerCount)), 6, 1) = "1") Or _
                        (fmArt.Text = "2.5" And Mid(Main.ConvertDecimalToBinary(ap(TimerCount)), 5, 1) = "1") Or _
                        (fmArt.Text = "2.6" And Mid(Main.ConvertDecimalToBinary(ap(TimerCount)), 4, 1) = "1") Or _
                        fmArt.Text = "2.7") AndAlso _
                        ((TimerCount = 0 And fmCW22CB1.Enabled = True And fmCW22CB1.Checked = True) Or (TimerCount = 1 And fmCW22CB1.Enabled = True And fmCW22CB1.Checked = True) Or (TimerCount > 1)) Then

                        ' A failed write renews the device ID and retries once. If renewing the ID
                        ' fails, ProblemKomm22 ends the save and returns to checkKomm.
                        If Main.IRDASetParameter(TimerCount, pL(TimerCount)) <> IRDAOK Then
                            If Main.IRDAGetFullID(ShortID, LongID) <> IRDAOK Then GoTo ProblemKomm22
                            If Main.IRDASetID(ShortID) <> IRDAOK Then GoTo ProblemKomm22

                            ' A second failure does not stop the loop: it records the parameter
                            ' number and value and marks the run as not fully successful.
                            If Main.IRDASetParameter(TimerCount, pL(TimerCount)) <> IRDAOK Then
                                fmIrdaError.Text = fmIrdaError.Text & Format(TimerCount, "0") & ":" & Format(pL(TimerCount), "0") & vbCrLf

                                AlleParameterOK = 0
                                fmCW32Error.Text = fmCW32Error.Text & vbCrLf & "Parameter " & Format(TimerCount, "0") & " konte nicht auf " & Format(pL(TimerCount), "0") & " gesetzt werden"

                            End If
                        End If
                    End If

                    fmCW22Progress.Value = TimerCount
                End If
            Else
                ' Abort path: same reset as flow 2.1, back to 2.2-OK with the buttons re-enabled.
                fmCW22Progress.Value = 0
                bCW22Abort.Visible = False
                fmCW22Progress.Visible = False
                fmTimerStatus.Text = "2.2-OK"
                CustomerWizzardTimer1.Interval = 100

                bCW22Back.Enabled = True
                bCW22Save.Enabled = True
            End If
        End If

        ' Flow 4 begins with the same open, pass-through and identity steps as flow 2.2, without
        ' the file handling.
        If fmTimerStatus.Text = "4-openPort" Then
            If Main.IRDAOpenPort(fmMyCom.Text) <> IRDAOK Then
                fmIrdaError.Text = Main.IRDAErrorNumber()
            Else
                fmTimerStatus.Text = "4-checkDongle"
                fmCW4OK1.Visible = True
            End If
        End If

        If fmTimerStatus.Text = "4-checkDongle" Then
            fmTimerStatus.Text = "4-checkKomm"
            fmCW4OK2.Visible = True
        End If

        If fmTimerStatus.Text = "4-checkKomm" Then
            If Main.IRDAGetFullID(ShortID, LongID) <> IRDAOK Then
                fmIrdaError.Text = Main.IRDAErrorNumber()
                fmCW4OK3.Visible = False
                lbCW4Text5.Text = ""

                Main.IRDAComPortClose()
                Main.IRDAOpenPort(fmMyCom.Text)

            Else
                If Main.IRDASetID(ShortID) <> IRDAOK Then
                    fmIrdaError.Text = Main.IRDAErrorNumber()
                    fmCW4OK3.Visible = False
                    lbCW4Text5.Text = ""
                Else

                    If Main.IRDAReadParameter(20, FabNoL) <> IRDAOK Then GoTo ProblemKomm4
                    If Main.IRDAReadParameter(21, FabNoH) <> IRDAOK Then GoTo ProblemKomm4
                    lbCW4Text5.Text = rm.GetString("lbFabNr") & ": " & Format(FabNoH, "00000")
                    lbCW4Text5.Text = lbCW4Text5.Text & " " & Format(FabNoL, "00000")

                    If Main.IRDAReadParameter(27, ElFabNoL) <> IRDAOK Then GoTo ProblemKomm4
                    If Main.IRDAReadParameter(28, ElFabNoH) <> IRDAOK Then GoTo ProblemKomm4
                    lbCW4Text5.Text = lbCW4Text5.Text & vbCrLf & rm.GetString("lbElFabNr") & ": " & Format(ElFabNoH, "00000")
                    lbCW4Text5.Text = lbCW4Text5.Text & " " & Format(ElFabNoL, "00000")

                    If Main.IRDAReadParameter(48, ElSerie1) <> IRDAOK Then GoTo ProblemKomm4
                    If Main.IRDAReadParameter(49, ElSerie2) <> IRDAOK Then GoTo ProblemKomm4
                    If Main.IRDAReadParameter(58, ElSerie3) <> IRDAOK Then GoTo ProblemKomm4
                    If Main.IRDAReadParameter(59, ElSerie4) <> IRDAOK Then GoTo ProblemKomm4

                    If ElSerie1 <> 0 And ElSerie2 <> 0 And ElSerie3 <> 0 And ElSerie4 <> 0 Then
                        lbCW4Text5.Text = lbCW4Text5.Text & vbCrLf & rm.GetString("lbElSerie") & ": " & Hex(ElSerie1) & "-" & Hex(ElSerie2) & "-" & Hex(ElSerie3) & "-" & Hex(ElSerie4)
                    End If

                    ' Reads 29 and 30 as in flow 2.2.
                    If Main.IRDAReadParameter(29, ElCodeL) <> IRDAOK Then GoTo ProblemKomm4
                    If Main.IRDAReadParameter(30, ElCodeH) <> IRDAOK Then GoTo ProblemKomm4

                    If Main.IRDAReadValue(24, Firmware) <> IRDAOK Then GoTo ProblemKomm4
                    lbCW4Text5.Text = lbCW4Text5.Text & vbCrLf & "Firmware: " & Main.FirmwareToString(Firmware)


                    fmTimerStatus.Text = "4-checkSwitch"
                    fmCW4OK3.Visible = True
                End If
            End If
        End If

        ' Same switch test as flow 2.1, and M is echoed to fmIrdaError.
        If fmTimerStatus.Text = "4-checkSwitch" Then
            If Main.IRDAReadValue(19, M) <> IRDAOK Then
                fmIrdaError.Text = Main.IRDAErrorNumber()
                fmTimerStatus.Text = "4-checkKomm"
                fmCW4OK4.Visible = False
            Else
                fmIrdaError.Text = Format(M, "0")
                If Int(M / 256) = 3 Then
                    fmTimerStatus.Text = "4-OK"
                    fmCW4OK4.Visible = True
                Else
                    fmCW4OK4.Visible = False
                End If
            End If
        End If

        ' While ready, smartcode entry is offered only to firmware at or above
        ' Main.Firmware_Smartcodes. Older firmware shows fmCW4Error1 instead.
        If fmTimerStatus.Text = "4-OK" Then
            If Main.IRDAReadValue(19, M) <> IRDAOK Then
                fmIrdaError.Text = Main.IRDAErrorNumber()
                fmTimerStatus.Text = "4-checkKomm"
                fmCW4OK3.Visible = False
                fmCW4OK4.Visible = False
                fmCW4OK5.Visible = False
                fmCW4OK6.Visible = False
                fmCW4Error1.Visible = False
                bCW4Save.Enabled = False
                fmCW4Smartcode.Enabled = False
                bCW4Save.Enabled = False
            Else
                fmIrdaError.Text = Format(M, "0")
                If Int(M / 256) <> 3 Then
                    fmTimerStatus.Text = "4-checkSwitch"
                    fmCW4OK4.Visible = False
                    fmCW4OK5.Visible = False
                    fmCW4OK6.Visible = False
                    fmCW4Error1.Visible = False
                    bCW4Save.Enabled = False
                    fmCW4Smartcode.Enabled = False
                    bCW4Save.Enabled = False
                Else
                    If Firmware >= Main.Firmware_Smartcodes Then
                        fmCW4OK5.Visible = True
                        fmCW4Error1.Visible = False
                        fmCW4Smartcode.Enabled = True
                        ' Exactly 12 characters are required because Save splits the text into
                        ' three groups of four hex digits.
                        If Len(fmCW4Smartcode.Text) = 12 Then
                            bCW4Save.Enabled = True
                            fmCW4OK6.Visible = True
                        Else
                            bCW4Save.Enabled = False
                            fmCW4OK6.Visible = False
                        End If
                    Else
                        fmCW4OK5.Visible = False
                        fmCW4Error1.Visible = True
                        fmCW4Smartcode.Enabled = False
                        bCW4Save.Enabled = False
                    End If
                End If
            End If
        End If

        ' Runs once per tick in this state and always leaves it, either to TP5, back to 4-OK, or
        ' through ProblemKomm4 to checkKomm.
        If fmTimerStatus.Text = "4-Save" Then
            If Main.IRDAGetFullID(ShortID, LongID) <> IRDAOK Then GoTo ProblemKomm4
            If Main.IRDASetID(ShortID) <> IRDAOK Then GoTo ProblemKomm4
            ' The current code words 97 to 99 are kept in I, L and K so they can be put back if
            ' the device rejects the new code.
            If Main.IRDAReadParameter(97, I) <> IRDAOK Then GoTo ProblemKomm4
            If Main.IRDAReadParameter(98, L) <> IRDAOK Then GoTo ProblemKomm4
            If Main.IRDAReadParameter(99, K) <> IRDAOK Then GoTo ProblemKomm4
            ' Each 4-digit group is read as hex and masked to the low 16 bits. For example
            ' "1A2B3C4D5E6F" writes 0x1A2B = 6699, 0x3C4D = 15437 and 0x5E6F = 24175.
            If Main.IRDASetParameter(97, Val("&H" & Mid(fmCW4Smartcode.Text, 1, 4)) And &HFFFFL) <> IRDAOK Then GoTo ProblemKomm4
            If Main.IRDASetParameter(98, Val("&H" & Mid(fmCW4Smartcode.Text, 5, 4)) And &HFFFFL) <> IRDAOK Then GoTo ProblemKomm4
            If Main.IRDASetParameter(99, Val("&H" & Mid(fmCW4Smartcode.Text, 9, 4)) And &HFFFFL) <> IRDAOK Then GoTo ProblemKomm4

            ' After the new code is written, values 25 and 26 are read back. Both being zero is
            ' taken as rejection of the code.
            If Main.IRDAReadValue(25, M) <> IRDAOK Then GoTo ProblemKomm4
            If Main.IRDAReadValue(26, N) <> IRDAOK Then GoTo ProblemKomm4

            ' Only M is broken down into features: each of its 16 binary positions adds one
            ' localized line. Position 16 pairs with key Smartcode0x0001 and position 1 with
            ' Smartcode0x8000.
            If M <> 0 Or N <> 0 Then

                lbCW5Text2.Text = rm.GetString("SmartcodeFeatures") & ":"

                ' Compares a one-character string with the number 1, relying on the implicit
                ' conversion VB performs.
                If Mid$(Main.ConvertDecimalToBinaryDouble(M), 16, 1) = 1 Then
                    lbCW5Text2.Text = lbCW5Text2.Text & vbCrLf & "   " & rm.GetString("Smartcode0x0001")
                End If
                If Mid$(Main.ConvertDecimalToBinaryDouble(M), 15, 1) = 1 Then
                    lbCW5Text2.Text = lbCW5Text2.Text & vbCrLf & "   " & rm.GetString("Smartcode0x0002")
                End If
                If Mid$(Main.ConvertDecimalToBinaryDouble(M), 14, 1) = 1 Then
                    lbCW5Text2.Text = lbCW5Text2.Text & vbCrLf & "   " & rm.GetString("Smartcode0x0004")
                End If
                If Mid$(Main.ConvertDecimalToBinaryDouble(M), 13, 1) = 1 Then
                    lbCW5Text2.Text = lbCW5Text2.Text & vbCrLf & "   " & rm.GetString("Smartcode0x0008")
                End If

                If Mid$(Main.ConvertDecimalToBinaryDouble(M), 12, 1) = 1 Then
                    lbCW5Text2.Text = lbCW5Text2.Text & vbCrLf & "   " & rm.GetString("Smartcode0x0010")
                End If
                If Mid$(Main.ConvertDecimalToBinaryDouble(M), 11, 1) = 1 Then
                    lbCW5Text2.Text = lbCW5Text2.Text & vbCrLf & "   " & rm.GetString("Smartcode0x0020")
                End If
                If Mid$(Main.ConvertDecimalToBinaryDouble(M), 10, 1) = 1 Then
                    lbCW5Text2.Text = lbCW5Text2.Text & vbCrLf & "   " & rm.GetString("Smartcode0x0040")
                End If
                If Mid$(Main.ConvertDecimalToBinaryDouble(M), 9, 1) = 1 Then
                    lbCW5Text2.Text = lbCW5Text2.Text & vbCrLf & "   " & rm.GetString("Smartcode0x0080")
                End If

                If Mid$(Main.ConvertDecimalToBinaryDouble(M), 8, 1) = 1 Then
                    lbCW5Text2.Text = lbCW5Text2.Text & vbCrLf & "   " & rm.GetString("Smartcode0x0100")
                End If
                If Mid$(Main.ConvertDecimalToBinaryDouble(M), 7, 1) = 1 Then
                    lbCW5Text2.Text = lbCW5Text2.Text & vbCrLf & "   " & rm.GetString("Smartcode0x0200")
                End If
                If Mid$(Main.ConvertDecimalToBinaryDouble(M), 6, 1) = 1 Then
                    lbCW5Text2.Text = lbCW5Text2.Text & vbCrLf & "   " & rm.GetString("Smartcode0x0400")
                End If
                If Mid$(Main.ConvertDecimalToBinaryDouble(M), 5, 1) = 1 Then
                    lbCW5Text2.Text = lbCW5Text2.Text & vbCrLf & "   " & rm.GetString("Smartcode0x0800")
                End If

                If Mid$(Main.ConvertDecimalToBinaryDouble(M), 4, 1) = 1 Then
                    lbCW5Text2.Text = lbCW5Text2.Text & vbCrLf & "   " & rm.GetString("Smartcode0x1000")
                End If
                If Mid$(Main.ConvertDecimalToBinaryDouble(M), 3, 1) = 1 Then
                    lbCW5Text2.Text = lbCW5Text2.Text & vbCrLf & "   " & rm.GetString("Smartcode0x2000")
                End If
                If Mid$(Main.ConvertDecimalToBinaryDouble(M), 2, 1) = 1 Then
                    lbCW5Text2.Text = lbCW5Text2.Text & vbCrLf & "   " & rm.GetString("Smartcode0x4000")
                End If
                If Mid$(Main.ConvertDecimalToBinaryDouble(M), 1, 1) = 1 Then
                    lbCW5Text2.Text = lbCW5Text2.Text & vbCrLf & "   " & rm.GetString("Smartcode0x8000")
                End If

                ' Success: the timer goes idle, the port is closed, the check marks are cleared
                ' and the feature list page TP5 is shown.
                fmTimerStatus.Text = ""
                CustomerWizzardTimer1.Interval = 100

                Main.IRDAComPortClose()

                fmTimerStatus.Text = ""
                fmCW4OK1.Visible = False
                fmCW4OK2.Visible = False
                fmCW4OK3.Visible = False
                fmCW4OK4.Visible = False
                fmCW4OK5.Visible = False
                fmCW4OK6.Visible = False
                fmCW4Error1.Visible = False
                lbCW4Text5.Text = ""


                TabControl1.SelectedTab = TP5

                bCW4Back.Enabled = True
                bCW4Save.Enabled = False
                fmCW4Smartcode.Enabled = False

            Else
                ' Rejection: the saved old code is written back and the flow returns to 4-OK with
                ' an explanatory message, so another code can be entered.
                If Main.IRDASetParameter(97, I) <> IRDAOK Then GoTo ProblemKomm4
                If Main.IRDASetParameter(98, L) <> IRDAOK Then GoTo ProblemKomm4
                If Main.IRDASetParameter(99, K) <> IRDAOK Then GoTo ProblemKomm4

                fmTimerStatus.Text = "4-OK"
                lbCW4Text9.Text = rm.GetString("lbCW4Text9")


                bCW4Back.Enabled = False
                bCW4Save.Enabled = True
            End If
        End If

        ' Unlike the other flows, a failed open closes the port before showing the error. The open
        ' is then retried on the next tick.
        If fmTimerStatus.Text = "6-openPort" Then
            If Main.IRDAOpenPort(fmMyCom.Text) <> IRDAOK Then
                Main.IRDAComPortClose()
                fmIrdaError.Text = Main.IRDAErrorNumber()
            Else
                fmTimerStatus.Text = "6-checkDongle"
                fmCW6OK1.Visible = True
            End If
        End If

        If fmTimerStatus.Text = "6-checkDongle" Then
            fmTimerStatus.Text = "6-checkKomm"
            fmCW6OK2.Visible = True
        End If

        ' A failed ID read here sends the flow back to 6-openPort and hides its check marks,
        ' rather than reopening the port in place.
        If fmTimerStatus.Text = "6-checkKomm" Then
            If Main.IRDAGetFullID(ShortID, LongID) <> IRDAOK Then
                fmIrdaError.Text = Main.IRDAErrorNumber()
                fmCW6OK1.Visible = False
                fmCW6OK2.Visible = False
                fmCW6OK3.Visible = False
                lbCW6Text5.Text = ""
                fmTimerStatus.Text = "6-openPort"
            Else
                If Main.IRDASetID(ShortID) <> IRDAOK Then
                    fmIrdaError.Text = Main.IRDAErrorNumber()
                    fmCW6OK3.Visible = False
                    lbCW6Text5.Text = ""
                    lbCW6Text6.Visible = False
                Else
                    If Main.IRDAReadParameter(20, FabNoL) <> IRDAOK Then GoTo ProblemKomm6
                    If Main.IRDAReadParameter(21, FabNoH) <> IRDAOK Then GoTo ProblemKomm6
                    lbCW6Text5.Text = rm.GetString("lbFabNr") & ": " & Format(FabNoH, "00000")
                    lbCW6Text5.Text = lbCW6Text5.Text & " " & Format(FabNoL, "00000")

                    If Main.IRDAReadParameter(27, ElFabNoL) <> IRDAOK Then GoTo ProblemKomm6
                    If Main.IRDAReadParameter(28, ElFabNoH) <> IRDAOK Then GoTo ProblemKomm6
                    lbCW6Text5.Text = lbCW6Text5.Text & vbCrLf & rm.GetString("lbElFabNr") & ": " & Format(ElFabNoH, "00000")
                    lbCW6Text5.Text = lbCW6Text5.Text & " " & Format(ElFabNoL, "00000")

                    If Main.IRDAReadParameter(48, ElSerie1) <> IRDAOK Then GoTo ProblemKomm6
                    If Main.IRDAReadParameter(49, ElSerie2) <> IRDAOK Then GoTo ProblemKomm6
                    If Main.IRDAReadParameter(58, ElSerie3) <> IRDAOK Then GoTo ProblemKomm6
                    If Main.IRDAReadParameter(59, ElSerie4) <> IRDAOK Then GoTo ProblemKomm6

                    If ElSerie1 <> 0 And ElSerie2 <> 0 And ElSerie3 <> 0 And ElSerie4 <> 0 Then
                        lbCW6Text5.Text = lbCW6Text5.Text & vbCrLf & rm.GetString("lbElSerie") & ": " & Hex(ElSerie1) & "-" & Hex(ElSerie2) & "-" & Hex(ElSerie3) & "-" & Hex(ElSerie4)
                    End If

                    If Main.IRDAReadParameter(29, ElCodeL) <> IRDAOK Then GoTo ProblemKomm6
                    If Main.IRDAReadParameter(30, ElCodeH) <> IRDAOK Then GoTo ProblemKomm6

                    If Main.IRDAReadValue(24, Firmware) <> IRDAOK Then GoTo ProblemKomm6

                    lbCW6Text5.Text = lbCW6Text5.Text & vbCrLf & "Firmware: " & Main.FirmwareToString(Firmware)

                    ' Flow 6 has no switch check and goes straight from identity to OK.
                    fmTimerStatus.Text = "6-OK"
                    fmCW6OK3.Visible = True
                End If
            End If
        End If

        ' Only the link is checked here: the switch value in M is ignored, and Save stays enabled
        ' as long as value 19 can be read.
        If fmTimerStatus.Text = "6-OK" Then
            If Main.IRDAReadValue(19, M) <> IRDAOK Then
                fmIrdaError.Text = Main.IRDAErrorNumber()
                fmTimerStatus.Text = "6-checkKomm"
                fmCW6OK3.Visible = False
                bCW6Save.Enabled = False
                lbCW6Text6.Visible = False
            Else
                bCW6Save.Enabled = True
            End If
        End If

        ' Ends the normal path so the error labels below run only when reached by GoTo.
        Exit Sub

' Each label puts its flow back at checkKomm, so the identity read restarts on the next tick, and
' clears the partly built info text. Exit Sub skips every block after the one that failed.
ProblemKomm21:
        fmTimerStatus.Text = "2.1-checkKomm"
        lbCW21Text6.Text = ""
        Exit Sub

ProblemKomm22:
        fmTimerStatus.Text = "2.2-checkKomm"
        lbCW22Text7.Text = ""
        Exit Sub

ProblemKomm4:
        fmTimerStatus.Text = "4-checkKomm"
        lbCW4Text5.Text = ""
        Exit Sub

' Also hides lbCW6Text6, matching the failed-SetID case of flow 6.
ProblemKomm6:
        fmTimerStatus.Text = "6-checkKomm"
        lbCW6Text5.Text = ""
        lbCW6Text6.Visible = False
        Exit Sub

    End Sub

#End Region


End Class
End Namespace
