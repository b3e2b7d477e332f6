' Talks to the connected unit through Main's IRDA read and set calls and shows the results on the
' wizard form. One timer handler runs one of three jobs chosen by TimerType, and each button
' handler reads, computes or writes single parameters and reports the result in a paired OK/Error
' label. For the full read, Button1 arms the timer and each tick fills one pL slot while Panel4
' grows. The Abort label can stop it; otherwise, after the last slot, the firmware versions are
' read and the list is printed or saved through SaveToDiskAsDialog and SaveParameterToDisk.
' Button27 loads a fixed set of parameters into the form fields in one pass, and TimerType,
' TimerCount, FirmwareVersion and myFileName are form state shared by these methods.
Imports System.IO

Namespace Smart_VB_Main
Partial Public Class Wizzard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once per WizzardTimer1 tick, and TimerType picks the job. Every failed call jumps to
    ''' Err, which stops the timer, so a job runs until it finishes or fails.
    ''' </summary>
    Private Sub WizzardTimer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WizzardTimer1.Tick
        Dim Erg As Integer
        Dim BufPara As Integer
        Dim BufVal As Integer

        If TimerType = 1 Then
            'Fabrikeinstellungen
            '*******************
            If Main.IRDAReadValue(16, BufVal) <> IRDAOK Then GoTo Err
            ' Shows the read value as a fraction of 32767, e.g. 16384 gives about 0.5. This
            ' repeats on every tick until the timer is stopped elsewhere.
            lbSollVal.Text = BufVal / 32767
            Exit Sub
        End If
        If TimerType = 2 Then
            'SRG 20 mA Korr
            '**************
            If TimerCount = 30 Then Exit Sub
            ' Once TimerCount reaches 30, later ticks return at once, so the correction is applied
            ' at most 30 times per run.
            If Main.IRDAReadParameter(277, BufPara) <> IRDAOK Then GoTo Err
            If Main.IRDAReadValue(16, BufVal) <> IRDAOK Then GoTo Err
            ' Moves the stored correction toward the reading. Take a stored form value of 2000
            ' (20.00) and a reading of 96% of 32767: then (100 - 96) / 4 = 1, the result is 20.00
            ' - 1 = 19.00, and 1900 goes back through ConvFormToParam.
            Erg = Main.ConvFormToParam((Main.ConvParamToForm(BufPara) / 100 - (100 - (BufVal / 32767 * 100)) / 4) * 100)
            If Main.IRDASetParameter(277, Erg) <> IRDAOK Then GoTo Err
            TimerCount = TimerCount + 1
            fmSRG20mAKorr2.Text = Main.ConvParamToForm(Erg) / 100
            lbSollVal.Text = Format(BufVal / 32767 * 20, "0.00") & "mA"
            ' Panel2 grows by one thirtieth of Panel1 per pass, so 30 passes fill it.
            Panel2.Width = Panel2.Width + Panel1.Width / 30
            StateSRG20mAKorr2.Text = "OK"
            StateSRG20mAKorr2.ForeColor = Color.Blue
            Exit Sub
        End If
        If TimerType = 3 Or TimerType = 4 Then
            'Lesen aller Parameter
            '*********************
            If lbAbort.Enabled = False Then GoTo Err
            ' Button1 starts TimerCount at -1, so the first tick works on index 0.
            TimerCount = TimerCount + 1
            ' Indices 0 to 299 are read on earlier ticks, and the 300th increment ends the job.
            If TimerCount = 300 Then
                FirmwareVersion = 0
                If Main.IRDAReadValue(24, FirmwareVersion) <> IRDAOK Then GoTo Err
                BFirmwareVersion = 0
                ' A failed read of value 25 only zeroes BFirmwareVersion, while a failed value 24
                ' aborts the whole run.
                If Main.IRDAReadValue(25, BFirmwareVersion) <> IRDAOK Then BFirmwareVersion = 0
                ' The timer is stopped before the dialog or print opens, because a modal dialog
                ' keeps the message loop running and further ticks would re-enter this code.
                WizzardTimer1.Enabled = False
                lbAbort.Visible = False
                Panel4.Width = 0
                If TimerType = 4 Then PrintParameterList() Else SaveToDiskAsDialog()
                Exit Sub
            End If
            ' The index and the pL slot advance together, so slot n holds what was read for index
            ' n.
            If Main.IRDAReadParameter(TimerCount, pL(TimerCount)) <> IRDAOK Then
                MsgBox("Communication Error")
                GoTo Err
            End If
            ' This is the progress bar: with Panel3 600 wide and TimerCount 150, Panel4 becomes
            ' 300 wide.
            Panel4.Width = Panel3.Width / 300 * TimerCount
            Exit Sub
        End If
        Exit Sub
' This is the shared error exit for all three jobs. It clears both progress bars and marks
' StateSRG20mAKorr2 red even when the failure came from the full read.
Err:
        WizzardTimer1.Enabled = False
        Panel2.Width = 0
        Panel4.Width = 0
        lbAbort.Visible = False
        StateSRG20mAKorr2.Text = "Error"
        StateSRG20mAKorr2.ForeColor = Color.Red
        Beep()
    End Sub

    Private Sub AutoDELOffset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoDELOffset.Click
        Dim P As Integer

        ' The field and the status are updated only when the call returns IRDAOK, and on failure
        ' the field keeps its old text.
        If SetOneValue(7, 133, P) = IRDAOK Then
            fmDrehmoOffsetLinks.Text = P
            StateDrehmoOffsetLinks.Text = "OK"
            StateDrehmoOffsetLinks.ForeColor = Color.Blue
        Else
            StateDrehmoOffsetLinks.Text = "Error"
            StateDrehmoOffsetLinks.ForeColor = Color.Red
            Beep()
        End If
    End Sub

    Private Sub SetDELOffset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetDELOffset.Click
        ' The text of the field is handed over as it is, with no scaling, unlike the 20 mA fields
        ' below.
        If SetOneParameter(133, fmDrehmoOffsetLinks.Text) = IRDAOK Then
            StateDrehmoOffsetLinks.Text = "OK"
            StateDrehmoOffsetLinks.ForeColor = Color.Blue
        Else
            StateDrehmoOffsetLinks.Text = "Error"
            StateDrehmoOffsetLinks.ForeColor = Color.Red
            Beep()
        End If
    End Sub

    Private Sub AutoDEROffset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoDEROffset.Click
        Dim P As Integer

        ' This mirrors AutoDELOffset_Click, using 134 and the right-hand fields.
        If SetOneValue(7, 134, P) = IRDAOK Then
            fmDrehmoOffsetRechts.Text = P
            StateDrehmoOffsetRechts.Text = "OK"
            StateDrehmoOffsetRechts.ForeColor = Color.Blue
        Else
            StateDrehmoOffsetRechts.Text = "Error"
            StateDrehmoOffsetRechts.ForeColor = Color.Red
            Beep()
        End If
    End Sub

    Private Sub SetDEROffset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetDEROffset.Click
        If SetOneParameter(134, fmDrehmoOffsetRechts.Text) = IRDAOK Then
            StateDrehmoOffsetRechts.Text = "OK"
            StateDrehmoOffsetRechts.ForeColor = Color.Blue
        Else
            StateDrehmoOffsetRechts.Text = "Error"
            StateDrehmoOffsetRechts.ForeColor = Color.Red
            Beep()
        End If
    End Sub

    Private Sub SetIstCall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetIstCall.Click
        ' The field value is multiplied by 100 before conversion, e.g. "19.5" becomes 1950. This
        ' is the reverse of Button27, which divides ConvParamToForm of 163 by 100.
        If SetOneParameter(163, Main.ConvFormToParam(fmOut20mAKorr2.Text * 100)) = IRDAOK Then
            StateOut20mAKorr2.Text = "OK"
            StateOut20mAKorr2.ForeColor = Color.Blue
        Else
            StateOut20mAKorr2.Text = "Error"
            StateOut20mAKorr2.ForeColor = Color.Red
            Beep()
        End If
    End Sub


    Private Sub lbAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbAbort.Click
        ' Nothing else happens here: the next read tick sees the disabled label, jumps to Err and
        ' stops the timer.
        lbAbort.Enabled = False
    End Sub


    Private Sub SaveToDiskAsDialog()
        Dim DlgSave As SaveFileDialog = New SaveFileDialog
        DlgSave.DefaultExt = "dat"
        DlgSave.Filter = "SMART Dat File (*.dat)|*.dat"
        DlgSave.InitialDirectory = "\\fileserver.example\share\data\"
        ' The suggested name comes from the first two pL slots formatted to four digits, e.g. 12
        ' and 345 give "0012 0345.dat".
        DlgSave.FileName = Format(pL(21), "0000") & " " & Format(pL(20), "0000") & ".dat"
        If DlgSave.ShowDialog() = DialogResult.OK Then
            myFileName = DlgSave.FileName
            SaveParameterToDisk()
        End If
        ' On cancel, myFileName keeps its earlier value and nothing is written.
    End Sub

    ''' <summary>
    ''' Writes one line per pL slot from 0 to 300, then the two firmware versions and the serial
    ''' text. It then writes one line per VerID entry, taken from the matching fmVerP control in
    ''' fmTable1.
    ''' </summary>
    Private Sub SaveParameterToDisk()
        Dim objWriter As StreamWriter = Nothing
        Dim k As Integer
        Dim x As Integer
        Dim Rm As New System.Resources.ResourceManager(GetType(Dictionary))

        Try
            ' An Exit Sub inside the Try still runs Finally, where objWriter is Nothing, so no
            ' panel changes.
            If myFileName = "" Then Exit Sub
            objWriter = System.IO.File.CreateText(myFileName)
            Panel1.Visible = True
            Panel2.Visible = True
            Panel2.Width = 0
            k = 0
            Do While k <= 300
                ' Str puts a leading space before non-negative numbers, so index 5 with value 100
                ' gives " 5 :  100".
                objWriter.WriteLine(Str(k) & " : " & Str(pL(k)))
                ' Panel2 fills in step with k and reaches the full width of Panel1 at k = 300.
                Panel2.Width = Panel1.Width / 300 * k
                k = k + 1
            Loop
            objWriter.WriteLine(" Ver : " & Main.FirmwareToString(FirmwareVersion))
            objWriter.WriteLine(" BVer : " & Main.FirmwareToString(BFirmwareVersion))
            objWriter.WriteLine(" SerCSC : " & fmSerialSMART.Text)
            ' Entries with VerID 0 are skipped. Type 0 writes the control's text as it stands, and
            ' type 1 writes the ID of every label in VerValBez that equals that text, so several
            ' matches give several lines.
            For k = 1 To 100
                If Main.VerID(k) <> 0 Then
                    If Main.VerType(k) = 0 Then
                        ' The control is found by its name, so a VerID with no fmVerP control
                        ' makes the lookup fail with an exception, which the Catch reports.
                        objWriter.WriteLine(" P" & Format(Main.VerID(k), "00000") & " : " & _
                                fmTable1.Controls("fmVerP" & Main.VerID(k).ToString).Text)
                    End If
                    If Main.VerType(k) = 1 Then
                        For x = 1 To 100
                            If Main.VerValBez(k, x) = fmTable1.Controls("fmVerP" & Main.VerID(k).ToString).Text Then
                                objWriter.WriteLine(" P" & Format(Main.VerID(k), "00000") & " : " & _
                                        Format(Main.VerValID(k, x), "00000"))
                            End If
                        Next
                    End If
                End If
            Next
            objWriter.Flush()
        Catch exp As Exception
            ' The message text comes from the Dictionary resources, and the exception's message is
            ' appended after a blank line.
            MsgBox(Rm.GetString("SafeParameterError") & vbCrLf & vbCrLf & exp.Message)
        Finally
            ' The panels are shown only after CreateText succeeds, so they need hiding only when a
            ' writer exists.
            If Not objWriter Is Nothing Then
                objWriter.Close()
                Panel1.Visible = False
                Panel2.Visible = False
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Arms the full read with TimerType 3 and re-enables lbAbort, so the abort check in the tick
    ''' handler passes until the label is clicked.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        TimerType = 3
        TimerCount = -1
        Panel4.Width = 0
        WizzardTimer1.Enabled = True
        lbAbort.Visible = True
        lbAbort.Enabled = True
    End Sub


    Private Sub fmLimitM_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmLimitM.ValueChanged
        ' This keeps both torque limits capped at the current LimitM value whenever it changes.
        fmMaxMAuf.Maximum = fmLimitM.Value
        fmMaxMZu.Maximum = fmLimitM.Value
    End Sub
    ''' <summary>
    ''' Reads a fixed list of parameters and values one by one into the form fields. The first
    ''' failure stops the load, so earlier fields keep the new values and later fields keep the old
    ''' ones.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        Dim P As Integer
        Dim W As Double
        Dim SBw As Integer
        Dim SBB As Integer

        Panel6.Width = 0
        ' Each of the 40 steps widens Panel6 by one fortieth of Panel5.
        W = Panel5.Width / 40
        ' The timer is stopped so that tick jobs do not send requests in between these reads.
        WizzardTimer1.Enabled = False
        ' The unit's ID has to be fetched and selected before any parameter read is addressed to
        ' it.
        If Main.IRDAGetFullID(ShortID, LongID) <> IRDAOK Then GoTo Err
        If Main.IRDASetID(ShortID) <> IRDAOK Then GoTo Err
        If Main.IRDAReadParameter(15, P) <> IRDAOK Then GoTo Err
        fmLimitM.Text = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(2, P) <> IRDAOK Then GoTo Err
        fmMaxMAuf.Text = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(3, P) <> IRDAOK Then GoTo Err
        fmMaxMZu.Text = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(133, P) <> IRDAOK Then GoTo Err
        fmDrehmoOffsetLinks.Text = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(134, P) <> IRDAOK Then GoTo Err
        fmDrehmoOffsetRechts.Text = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(138, P) <> IRDAOK Then GoTo Err
        ' Calibration parameters are stored times 100, so P = 150 shows as 1.5.
        fmDrehmoKalibLinks.Text = P / 100
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(139, P) <> IRDAOK Then GoTo Err
        fmDrehmoKalibRechts.Text = P / 100
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(163, P) <> IRDAOK Then GoTo Err
        fmOut20mAKorr2.Text = Main.ConvParamToForm(P) / 100
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(277, P) <> IRDAOK Then GoTo Err
        fmSRG20mAKorr2.Text = Main.ConvParamToForm(P) / 100
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(289, P) <> IRDAOK Then GoTo Err
        fmPID20mAKorr2.Text = Main.ConvParamToForm(P) / 100
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(19, P) <> IRDAOK Then GoTo Err
        fmSprache.SelectedValue = P
        Panel6.Width = Panel6.Width + W


        If Main.IRDAReadParameter(135, P) <> IRDAOK Then GoTo Err
        fmInfozeile.Text = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(11, P) <> IRDAOK Then GoTo Err
        fmPotiSinn.Text = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(296, P) <> IRDAOK Then GoTo Err
        fmLCDKontrast.Text = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(20, P) <> IRDAOK Then GoTo Err
        fmFabNrL.Text = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(21, P) <> IRDAOK Then GoTo Err
        fmFabNrH.Text = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(198, P) <> IRDAOK Then GoTo Err
        fmFabNrCode.SelectedValue = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(27, P) <> IRDAOK Then GoTo Err
        fmElFabNrL.Text = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(28, P) <> IRDAOK Then GoTo Err
        fmElFabNrH.Text = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(199, P) <> IRDAOK Then GoTo Err
        fmElFabNrCode.SelectedValue = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(29, P) <> IRDAOK Then GoTo Err
        fmElCodeL.Text = P
        Panel6.Width = Panel6.Width + W

        If Main.IRDAReadParameter(30, P) <> IRDAOK Then GoTo Err
        fmElCodeH.Text = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(48, P) <> IRDAOK Then GoTo Err
        fmElSerie1.Text = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(49, P) <> IRDAOK Then GoTo Err
        fmElSerie2.Text = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(58, P) <> IRDAOK Then GoTo Err
        fmElSerie3.Text = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(59, P) <> IRDAOK Then GoTo Err
        fmElSerie4.Text = P
        Panel6.Width = Panel6.Width + W
        ' FirmwareVersion is zeroed before the read, and the new value also feeds the save file
        ' and the branch below.
        FirmwareVersion = 0
        If Main.IRDAReadValue(24, FirmwareVersion) <> IRDAOK Then GoTo Err
        Panel6.Width = Panel6.Width + W
        'ACHTUNG bei PIC nur noch ein oder garkein Smartcodefeld mehr
        If Main.IRDAReadParameter(97, P) <> IRDAOK Then GoTo Err
        Dim SCRaakL As Integer = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(98, P) <> IRDAOK Then GoTo Err
        Dim SCRaakH As Integer = P

        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(99, P) <> IRDAOK Then GoTo Err
        Dim SCBatL2 As Integer = P
        Panel6.Width = Panel6.Width + W
        ' Older firmware takes the two smartcode fields from parameters 98 and 99. Newer firmware
        ' reads values 25 and 26 instead.
        If FirmwareVersion < Main.Firmware_Smartcodes Then
            fmSmartcodeLow.Text = SCRaakH
            fmSmartcodeHigh.Text = SCBatL2
        Else
            If Main.IRDAReadValue(25, P) <> IRDAOK Then GoTo Err
            SBw = P
            If Main.IRDAReadValue(26, P) <> IRDAOK Then GoTo Err
            SBB = P
            fmSmartcodeLow.Text = SBw
            fmSmartcodeHigh.Text = SBB
        End If
        If Main.IRDAReadParameter(131, P) <> IRDAOK Then GoTo Err
        fmHWConfig.Value = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(130, P) <> IRDAOK Then GoTo Err
        fmBasisConf.Value = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(298, P) <> IRDAOK Then GoTo Err
        fmLCDGain.Text = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(47, P) <> IRDAOK Then GoTo Err
        fmGMRType.Text = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(136, P) <> IRDAOK Then GoTo Err
        fmFUnr.Text = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(297, P) <> IRDAOK Then GoTo Err
        fmAntriebsnr.Text = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(87, P) <> IRDAOK Then GoTo Err
        fmProjekt.SelectedValue = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(88, P) <> IRDAOK Then GoTo Err
        fmProjektSub.SelectedValue = P
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(90, P) <> IRDAOK Then GoTo Err
        ' The KKS text is built by appending the converted parameters 90 to 95 in order.
        fmKKS.Text = Main.ConvKKSParamToForm(P)
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(91, P) <> IRDAOK Then GoTo Err
        fmKKS.Text = fmKKS.Text & Main.ConvKKSParamToForm(P)
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(92, P) <> IRDAOK Then GoTo Err
        fmKKS.Text = fmKKS.Text & Main.ConvKKSParamToForm(P)
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(93, P) <> IRDAOK Then GoTo Err
        fmKKS.Text = fmKKS.Text & Main.ConvKKSParamToForm(P)
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(94, P) <> IRDAOK Then GoTo Err
        fmKKS.Text = fmKKS.Text & Main.ConvKKSParamToForm(P)
        Panel6.Width = Panel6.Width + W
        If Main.IRDAReadParameter(95, P) <> IRDAOK Then GoTo Err
        fmKKS.Text = fmKKS.Text & Main.ConvKKSParamToForm(P)
        Panel6.Width = Panel6.Width + W
        Panel6.Width = 0
        ' This runs only after every field has been loaded successfully.
        SmartcodeValuechange()


        Exit Sub
' The message says not all parameters were read, and the fields already filled are left in place.
Err:
        Panel6.Width = 0
        MsgBox("Error nicht alle Parameter wurden gelesen")
    End Sub

    Private Sub SetSollCall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetSollCall.Click
        ' Same scaling as SetIstCall_Click, written to 277. This is the parameter that the
        ' TimerType 2 job adjusts on its own.
        If SetOneParameter(277, Main.ConvFormToParam(fmSRG20mAKorr2.Text * 100)) = IRDAOK Then
            StateSRG20mAKorr2.Text = "OK"
            StateSRG20mAKorr2.ForeColor = Color.Blue
        Else
            StateSRG20mAKorr2.Text = "Error"
            StateSRG20mAKorr2.ForeColor = Color.Red
            Beep()
        End If

    End Sub


    Private Sub SetEISTCall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetEISTCall.Click
        ' Same scaling, written to 289, which Button27 reads back into fmPID20mAKorr2.
        If SetOneParameter(289, Main.ConvFormToParam(fmPID20mAKorr2.Text * 100)) = IRDAOK Then

            StatePID20mAKorr2.Text = "OK"
            StatePID20mAKorr2.ForeColor = Color.Blue
        Else
            StatePID20mAKorr2.Text = "Error"
            StatePID20mAKorr2.ForeColor = Color.Red
            Beep()
        End If
    End Sub


    Private Sub fmDrehmoKalibRechts_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmDrehmoKalibRechts.ValueChanged
        ' Mirrors the value times 100 onto the track bar, e.g. 1.25 gives 125. The product must
        ' stay within the bar's Minimum and Maximum, because TrackBar.Value rejects anything
        ' outside that range.
        TrackBar2.Value = fmDrehmoKalibRechts.Value * 100
    End Sub
End Class
End Namespace
