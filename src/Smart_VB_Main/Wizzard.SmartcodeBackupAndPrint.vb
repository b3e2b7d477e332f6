Namespace Smart_VB_Main
Partial Public Class Wizzard
    Inherits System.Windows.Forms.Form

#Region " Set - Buttons "

    ''' <summary>
    ''' Sends the fmPotiSinn text as parameter 11 through SetOneParameter and compares the result
    ''' with IRDAOK. Success shows blue "OK"; failure shows red "Error" and beeps. These exact texts
    ''' and colours matter: Button28 checks for "OK", and WizzardTimer2 fades labels whose red or
    ''' blue channel is 255. The handlers below follow the same pattern with other parameter
    ''' numbers.
    ''' </summary>
    Private Sub SetRot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetRot.Click
        If SetOneParameter(11, fmPotiSinn.Text) = IRDAOK Then
            StatePotiSinn.Text = "OK"
            StatePotiSinn.ForeColor = Color.Blue
        Else
            StatePotiSinn.Text = "Error"
            StatePotiSinn.ForeColor = Color.Red
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as SetRot_Click, but for parameter 296 from fmLCDKontrast, shown on
    ''' StateLCDKontrast.
    ''' </summary>
    Private Sub SetLCD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetLCD.Click
        If SetOneParameter(296, fmLCDKontrast.Text) = IRDAOK Then
            StateLCDKontrast.Text = "OK"
            StateLCDKontrast.ForeColor = Color.Blue
        Else
            StateLCDKontrast.Text = "Error"
            StateLCDKontrast.ForeColor = Color.Red
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern with parameter 298 from fmLCDGain.
    ''' </summary>
    Private Sub SetLCDGain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetLCDGain.Click
        If SetOneParameter(298, fmLCDGain.Text) = IRDAOK Then
            StateLCDGain.Text = "OK"
            StateLCDGain.ForeColor = Color.Blue
        Else
            StateLCDGain.Text = "Error"
            StateLCDGain.ForeColor = Color.Red
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern with parameter 47 from fmGMRType.
    ''' </summary>
    Private Sub SetGMRType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetGMRType.Click
        If SetOneParameter(47, fmGMRType.Text) = IRDAOK Then
            StateGMRType.Text = "OK"
            StateGMRType.ForeColor = Color.Blue
        Else
            StateGMRType.Text = "Error"
            StateGMRType.ForeColor = Color.Red
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern with parameter 136 from fmFUnr.
    ''' </summary>
    Private Sub SetFUnr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetFUnr.Click
        If SetOneParameter(136, fmFUnr.Text) = IRDAOK Then
            StateFUnr.Text = "OK"
            StateFUnr.ForeColor = Color.Blue
        Else
            StateFUnr.Text = "Error"
            StateFUnr.ForeColor = Color.Red
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern with parameter 297 from fmAntriebsnr.
    ''' </summary>
    Private Sub SetAntriebsnr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetAntriebsnr.Click
        If SetOneParameter(297, fmAntriebsnr.Text) = IRDAOK Then
            StateAntriebsnr.Text = "OK"
            StateAntriebsnr.ForeColor = Color.Blue
        Else
            StateAntriebsnr.Text = "Error"
            StateAntriebsnr.ForeColor = Color.Red
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Projekt nach 87, Unterprojekt nach 88 (wie Button27 sie zurückliest); 88 nur nach 87.
    ''' </summary>
    Private Sub SetProjekt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetProjekt.Click
        ' Both values come from SelectedValue rather than Text. If either write fails, control
        ' falls through to the error lines; only full success leaves through Exit Sub.
        If SetOneParameter(87, fmProjekt.SelectedValue) = IRDAOK Then
            If SetOneParameter(88, fmProjektSub.SelectedValue) = IRDAOK Then
                StateProjekt.Text = "OK"
                StateProjekt.ForeColor = Color.Blue
                Exit Sub
            End If
        End If
        StateProjekt.Text = "Error"
        StateProjekt.ForeColor = Color.Red
        Beep()
    End Sub

    ''' <summary>
    ''' Wie MaxautoWizzard.SetFabNo_Click; 198/199 aber aus fmFabNrCode/fmElFabNrCode. Nach 27 und
    ''' nach 28 wird die ID neu gelesen.
    ''' </summary>
    Private Sub SetFabNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetFabNo.Click
        ' ShortID and LongID are form-level fields, also refreshed by Button28, so the ID is read
        ' and selected again here before any write.
        If Main.IRDAGetFullID(ShortID, LongID) <> IRDAOK Then GoTo ERRHDL
        If Main.IRDASetID(ShortID) <> IRDAOK Then GoTo ERRHDL
        ' All four fields are checked before the first write, so one non-integer field means
        ' nothing is sent. And does not short-circuit in VB, so every field is tested.
        If Not (Main.ConvertsToInt(fmFabNrL.Text) And Main.ConvertsToInt(fmFabNrH.Text) And Main.ConvertsToInt(fmElFabNrL.Text) And Main.ConvertsToInt(fmElFabNrH.Text)) Then GoTo ERRHDL
        ' Any failing step jumps to ERRHDL, but parameters already written before that step stay
        ' written on the device.
        If Main.IRDASetParameter(20, CInt(fmFabNrL.Text)) <> IRDAOK Then GoTo ERRHDL
        If Main.IRDASetParameter(21, CInt(fmFabNrH.Text)) <> IRDAOK Then GoTo ERRHDL
        If Main.IRDASetParameter(27, CInt(fmElFabNrL.Text)) <> IRDAOK Then GoTo ERRHDL
        If Main.IRDAGetFullID(ShortID, LongID) <> IRDAOK Then GoTo ERRHDL
        If Main.IRDASetID(ShortID) <> IRDAOK Then GoTo ERRHDL
        If Main.IRDASetParameter(28, CInt(fmElFabNrH.Text)) <> IRDAOK Then GoTo ERRHDL
        If Main.IRDAGetFullID(ShortID, LongID) <> IRDAOK Then GoTo ERRHDL
        If Main.IRDASetID(ShortID) <> IRDAOK Then GoTo ERRHDL
        ' The two code parameters take SelectedValue from the combo boxes and are sent
        ' unconverted.
        If Main.IRDASetParameter(198, fmFabNrCode.SelectedValue) <> IRDAOK Then GoTo ERRHDL
        If Main.IRDASetParameter(199, fmElFabNrCode.SelectedValue) <> IRDAOK Then GoTo ERRHDL
        StateFabNo.Text = "OK"
        StateFabNo.ForeColor = Color.Blue
        Exit Sub
ERRHDL:
        StateFabNo.Text = "Error"
        StateFabNo.ForeColor = Color.Red
        Beep()
    End Sub

    ''' <summary>
    ''' Random über ElCode bzw. ElSerie, wie Smart.lbElCodeRandom_Click / lbElSerieRandom_Click.
    ''' </summary>
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        Randomize()
        ' Rnd returns values in [0, 1), so Int(&HFFFE * Rnd()) lies between 0 and 65533; adding 1
        ' gives 1 to 65534. Both 0 and 65535 are never produced.
        fmElCodeL.Text = Int(&HFFFE * Rnd()) + 1
        fmElCodeH.Text = Int(&HFFFE * Rnd()) + 1
    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        Randomize()
        ' The first serie word is 65280 plus a value from 1 to 254, giving 65281 to 65534. The
        ' other three words use the same 1 to 65534 range as Button29.
        fmElSerie1.Text = &HFF00 + Int(&HFE * Rnd()) + 1
        fmElSerie2.Text = Int(&HFFFE * Rnd()) + 1
        fmElSerie3.Text = Int(&HFFFE * Rnd()) + 1
        fmElSerie4.Text = Int(&HFFFE * Rnd()) + 1
    End Sub

#End Region

#Region " Drehmoment / 20mA "

    ''' <summary>
    ''' Begrenzt auf 0.25 bis 4 wie MaxautoWizzard, damit TrackBar1/2 (25..400) den Wert annimmt.
    ''' </summary>
    Private Sub fmDrehmoKalibLinks_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmDrehmoKalibLinks.Leave
        ' Text is compared and assigned as a number through implicit conversion. Clamping happens
        ' before the trackbar is set, so a value of 5 becomes 4 and sets TrackBar1 to 400.
        If fmDrehmoKalibLinks.Text > 4 Then fmDrehmoKalibLinks.Text = 4
        If fmDrehmoKalibLinks.Text < 0.25 Then fmDrehmoKalibLinks.Text = 0.25

        ' For example, 1.5 becomes 150 after scaling by 100.
        TrackBar1.Value = CType(fmDrehmoKalibLinks.Text * 100, Integer)
    End Sub

    Private Sub fmDrehmoKalibRechts_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmDrehmoKalibRechts.Leave
        ' Same clamp and scaling as the left side, for TrackBar2.
        If fmDrehmoKalibRechts.Text > 4 Then fmDrehmoKalibRechts.Text = 4
        If fmDrehmoKalibRechts.Text < 0.25 Then fmDrehmoKalibRechts.Text = 0.25

        TrackBar2.Value = CType(fmDrehmoKalibRechts.Text * 100, Integer)
    End Sub

    ''' <summary>
    ''' TrackBar3 (-1000..1000) in Hundertsteln zu fmOut20mAKorr2 (-10..10), wie TrackBar1.
    ''' </summary>
    Private Sub TrackBar3_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll
        ' For example, a trackbar value of -250 becomes -2.5. Writing Text raises
        ' fmOut20mAKorr2.ValueChanged, which sets TrackBar3 back to -250. Setting TrackBar.Value
        ' from code does not raise Scroll, so the two handlers do not loop.
        fmOut20mAKorr2.Text = TrackBar3.Value / 100.0
    End Sub

    Private Sub fmOut20mAKorr2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmOut20mAKorr2.ValueChanged
        ' Math.Round removes floating-point remainders, so 2.5 * 100 lands on exactly 250.
        TrackBar3.Value = Math.Round(fmOut20mAKorr2.Value * 100)
    End Sub

    Private Sub fmOut20mAKorr2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmOut20mAKorr2.Leave
        ' The clamp to -10..10 keeps the scaled value within TrackBar3's -1000..1000. Leaving the
        ' field with 12 stores 10 and moves the trackbar to 1000.
        If fmOut20mAKorr2.Text > 10 Then fmOut20mAKorr2.Text = 10
        If fmOut20mAKorr2.Text < -10 Then fmOut20mAKorr2.Text = -10

        TrackBar3.Value = Math.Round(fmOut20mAKorr2.Text * 100)
    End Sub

#End Region

#Region " Smartcode "

    Private Sub fmSmartcodeLow_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmSmartcodeLow.Leave
        ' Leaving either Smartcode field calls SmartcodeValuechange, so a typed value only takes
        ' effect once focus moves.
        SmartcodeValuechange()
    End Sub

    Private Sub fmSmartcodeHigh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmSmartcodeHigh.Leave
        SmartcodeValuechange()
    End Sub

    ''' <summary>
    ''' Wie fmHWConfcb01_CheckedChanged: übersprungen, solange SmartcodeValuechange die Boxen setzt.
    ''' </summary>
    Private Sub fmcb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmcb01.CheckedChanged, fmcb02.CheckedChanged, fmcb03.CheckedChanged, fmcb04.CheckedChanged, fmcb05.CheckedChanged, fmcb06.CheckedChanged, fmcb07.CheckedChanged, fmcb08.CheckedChanged, fmcb09.CheckedChanged, fmcb10.CheckedChanged, fmcb11.CheckedChanged, fmcb12.CheckedChanged, fmcb13.CheckedChanged, fmcb14.CheckedChanged, fmcb15.CheckedChanged, fmcb16.CheckedChanged
        ' SmartCodeUpdate is form-level state. While it is non-zero, box changes made by code do
        ' not rebuild the value one box at a time.
        If SmartCodeUpdate = 0 Then SmartcodeCBchange()
    End Sub

    ''' <summary>
    ''' Summe der angehakten Bits (fmcb01 = 0x0001 ... fmcb16 = 0x8000) nach fmSmartcodeLow, wie
    ''' HWConfigCBchange für fmHWConfig.
    ''' </summary>
    Private Sub SmartcodeCBchange()
        ' The array order fixes the bit mapping: index i, starting at 0, corresponds to bit 1 <<
        ' i.
        Dim cb() As CheckBox = {fmcb01, fmcb02, fmcb03, fmcb04, fmcb05, fmcb06, fmcb07, fmcb08, fmcb09, fmcb10, fmcb11, fmcb12, fmcb13, fmcb14, fmcb15, fmcb16}
        Dim retval As Integer = 0
        Dim i As Integer
        For i = 0 To 15
            ' For example, with fmcb01 and fmcb03 checked the result is 1 + 4 = 5. With all
            ' sixteen checked it is 65535.
            If cb(i).Checked Then retval = retval + (1 << i)
        Next i
        ' Only the low field is written; fmSmartcodeHigh is not touched here.
        fmSmartcodeLow.Value = retval
    End Sub

    Private Sub lbselectall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbselectall.Click
        SmartcodeSelect(True)
    End Sub

    Private Sub lbselectnone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbselectnone.Click
        SmartcodeSelect(False)
    End Sub

    ''' <summary>
    ''' Hakt alle sechzehn Boxen an bzw. ab und setzt den Wert danach einmal.
    ''' </summary>
    Private Sub SmartcodeSelect(ByVal Checked As Boolean)
        Dim cb() As CheckBox = {fmcb01, fmcb02, fmcb03, fmcb04, fmcb05, fmcb06, fmcb07, fmcb08, fmcb09, fmcb10, fmcb11, fmcb12, fmcb13, fmcb14, fmcb15, fmcb16}
        Dim i As Integer
        ' The flag suppresses fmcb_CheckedChanged for each box in the loop. A box already in the
        ' requested state raises no event at all.
        SmartCodeUpdate = 1
        For i = 0 To 15
            cb(i).Checked = Checked
        Next i
        ' The flag must be cleared before the recount, or later manual clicks would stay ignored.
        SmartCodeUpdate = 0
        ' One recount after the loop gives 65535 for select all and 0 for select none.
        SmartcodeCBchange()
    End Sub

#End Region

#Region " Backup / Reset "

    ''' <summary>
    ''' Wie MaxautoWizzard.fmBackup_Click: Befehl (0,20), dann bis zu zehn Abfragen.
    ''' </summary>
    Private Sub fmBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmBackup.Click
        Dim i As Integer = 0
        Dim EndFound As Integer = 0

        StateBackup.Text = "Wait"
        StateBackup.ForeColor = Color.Red

        ' The return value of the start command is not checked; only the polling decides the
        ' result.
        Main.IRDACommandSetSplitted(0, 20)
        ' Each poll passes the previous return value back as the second argument. The loop ends on
        ' a return of 1 or after ten polls.
        Do While EndFound <> 1 And i <> 10
            EndFound = Main.IRDACommandSetSplitted(1, EndFound)
            i += 1
        Loop

        ' Success is judged by the counter. For example, an end after three polls leaves i at 3
        ' and shows OK, while ten polls without a 1 leave i at 10 and show Error.
        If (i = 10) Then
            StateBackup.Text = "Error"
            StateBackup.ForeColor = Color.Red
            Beep()
        Else
            StateBackup.Text = "OK"
            StateBackup.ForeColor = Color.Blue
        End If
    End Sub

    ''' <summary>
    ''' Logik - Reset. ANNAHME: der Code nennt keinen Reset-Befehl; gesendet wird Befehl 13 mit
    ''' (0, 99) wie die anderen Gerätebefehle (GMR-Kalib. (0,0), Backup (0,20)). Danach muss die
    ''' Logik neu gebootet werden (Label20), daher keine Abfrage auf Ende.
    ''' </summary>
    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        ' Any answer other than Yes returns before anything is sent.
        If MsgBox("Logik - Reset?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
        ' A single command is sent. Its IRDAOK result is the only thing that separates the two
        ' message boxes.
        If Main.IRDACommandSetSplitted(0, 99) = IRDAOK Then
            MsgBox("Logik - Reset OK")
        Else
            Beep()
            MsgBox("Logik - Reset Error")
        End If
    End Sub

#End Region

#Region " Parameter speichern / drucken "

    ''' <summary>
    ''' Gegenstück zu Button27 (Parameter laden): schreibt die Formularwerte mit den vorhandenen
    ''' Set-Handlern in Button27s Reihenfolge zurück. Jeder setzt sein State-Label; beim ersten
    ''' Fehler wird abgebrochen.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        ' Writer and State must stay index-aligned, 23 entries each. Writer(i) is expected to
        ' write State(i), and the loop judges success only by that label.
        Dim Writer() As EventHandler = {AddressOf SetT_Click, AddressOf SetDELOffset_Click, AddressOf SetDEROffset_Click, _
            AddressOf SetDELCal_Click, AddressOf SetDERCal_Click, AddressOf SetIstCall_Click, AddressOf SetSollCall_Click, _
            AddressOf SetEISTCall_Click, AddressOf SetLanguage_Click, AddressOf SetInfoZeile_Click, AddressOf SetRot_Click, _
            AddressOf SetLCD_Click, AddressOf SetFabNo_Click, AddressOf SetElCode_Click, AddressOf SetElSerie_Click, _
            AddressOf SetSmartcode_Click, AddressOf SetConfigCode_Click, AddressOf SetLCDGain_Click, AddressOf SetGMRType_Click, _
            AddressOf SetFUnr_Click, AddressOf SetAntriebsnr_Click, AddressOf SetProjekt_Click, AddressOf SetKKS_Click}
        Dim State() As Label = {StateTorque, StateDrehmoOffsetLinks, StateDrehmoOffsetRechts, _
            StateDrehmoKalibLinks, StateDrehmoKalibRechts, StateOut20mAKorr2, StateSRG20mAKorr2, _
            StatePID20mAKorr2, StateSprache, StateInfozeile, StatePotiSinn, _
            StateLCDKontrast, StateFabNo, StateElCode, StateElSerie, _
            StateSmartcode, StateConfigCode, StateLCDGain, StateGMRType, _
            StateFUnr, StateAntriebsnr, StateProjekt, StateKKS}
        Dim W As Double
        Dim i As Integer

        ' Panel6 grows inside Panel5 as a progress bar. With Panel5 460 wide, W is 20, so after
        ' five successful writes Panel6 is 100 wide.
        Panel6.Width = 0
        W = Panel5.Width / Writer.Length
        ' This also stops any read Button32 started. The timer is not re-enabled when the writes
        ' finish.
        WizzardTimer1.Enabled = False
        If Main.IRDAGetFullID(ShortID, LongID) <> IRDAOK Then GoTo Err
        If Main.IRDASetID(ShortID) <> IRDAOK Then GoTo Err
        ' Each handler gets Button28's sender and e. Because handlers such as SetFabNo_Click
        ' select the ID again themselves, the order of the array is the order of device writes.
        For i = 0 To Writer.Length - 1
            Writer(i)(sender, e)
            ' The first label not reading "OK" stops the run. Later parameters are not written,
            ' and earlier ones remain on the device.
            If State(i).Text <> "OK" Then GoTo Err
            Panel6.Width = Panel6.Width + W
        Next i
        ' The bar is cleared on success as well as on error.
        Panel6.Width = 0
        Exit Sub
Err:
        Panel6.Width = 0
        MsgBox("Error nich alle Parameter wurden gesetzt")
    End Sub

    ''' <summary>
    ''' Parameterliste Drucken: liest wie Button1 alle Parameter über WizzardTimer1 (TimerType 4)
    ''' und druckt sie dann mit PrintParameterList.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        ' Only sets up state and starts WizzardTimer1; nothing is read here. The button returns at
        ' once, with lbAbort shown and enabled.
        TimerType = 4
        TimerCount = -1
        Panel4.Width = 0
        WizzardTimer1.Enabled = True
        lbAbort.Visible = True
        lbAbort.Enabled = True
    End Sub

    ''' <summary>
    ''' Wie MaxautoWizzard.PrintParameterList: pL(0..299) in Spalte 1 eines neuen Main, gedruckt mit
    ''' dessen PrintDocument1.
    ''' </summary>
    Private Sub PrintParameterList()
        Dim i As Integer

        Try
            ' A new Main instance supplies PrintDocument1 and its own two-column pL array. The
            ' form itself is never shown.
            Dim pd As New Main()
            Dim pDialog As New PrintDialog()
            pDialog.Document = pd.PrintDocument1
            Dim result As DialogResult = pDialog.ShowDialog()

            ' Cancelling the dialog prints nothing and copies nothing.
            If (result = DialogResult.OK) Then
                ' Exactly 300 values, indices 0 to 299, go into column 1, so this form's pL needs
                ' at least that many entries.
                For i = 0 To 299
                    pd.pL(i, 1) = pL(i)
                Next
                pd.PrintDocument1.Print()
            End If
        Catch ex As Exception
            ' Exceptions from creating the form, showing the dialog or printing all end here as a
            ' message box.
            MessageBox.Show("An error occurred printing the file - " + ex.Message)
        End Try
    End Sub

#End Region

#Region " Timer / Closing "

    ''' <summary>
    ''' Blendet die State-Labels nach OK/Error aus, wie MaxautoWizzard.Timer_State_Tick.
    ''' </summary>
    Private Sub WizzardTimer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WizzardTimer2.Tick
        Dim ctrl As Control
        Dim ctrl2 As Control

        ' TabControl1.Controls holds the tab pages. Only their direct children are scanned, so a
        ' State label inside a nested container is never faded.
        For Each ctrl In TabControl1.Controls
            For Each ctrl2 In ctrl.Controls
                If (Mid(ctrl2.Name, 1, 5) = "State") Then
                    ' Fading stops once green reaches 240. From pure red or blue, adding 10 per
                    ' tick takes 24 ticks.
                    If (ctrl2.ForeColor.G < 240) Then
                        If (ctrl2.ForeColor.R = 255) Then
                            ' Red (255, 0, 0) steps to (255, 10, 10) and ends at (255, 240, 240).
                            ctrl2.ForeColor = Color.FromArgb(255, ctrl2.ForeColor.G + 10, ctrl2.ForeColor.B + 10)
                        End If
                        ' Blue (0, 0, 255) steps through (10, 10, 255) to (240, 240, 255). Labels
                        ' whose red and blue are both below 255 are never changed.
                        If (ctrl2.ForeColor.B = 255) Then
                            ctrl2.ForeColor = Color.FromArgb(ctrl2.ForeColor.R + 10, ctrl2.ForeColor.G + 10, 255)
                        End If
                    End If
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Wie CustomerWizzard_Closing: ein erzwungener 20mA-Ausgang wird zurückgesetzt, beide Timer
    ''' gestoppt und der Port geschlossen.
    ''' </summary>
    Private Sub Wizzard_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Set20mAOut is called only when AutoISTCall is checked.
        If AutoISTCall.Checked Then Set20mAOut()
        ' Both timers are stopped before the port is closed.
        WizzardTimer1.Enabled = False
        WizzardTimer2.Enabled = False
        Main.IRDAComPortClose()
    End Sub

#End Region

End Class
End Namespace
