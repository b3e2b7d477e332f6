' Runs the wizard form's tab navigation and the buttons that write parameters through
' Main.IRDASetParameter and read values through Main.IRDAReadValue, turning each result into an OK
' or Error status label. Most writes go through SetOneParameter, which reduces every reply to
' IRDAOK or IRDAFailed. A multi-parameter write stops at the first failure and leaves the earlier
' writes applied. Every tab change disables WizzardTimer1 and may toggle, through Set20mAOut,
' between a fixed 20 mA setup and the user's smartcode, with the current mode kept in
' AutoISTCall.Checked. Wizzard_Load fills the combo boxes in a set order, because the sub-project
' list reads the project selection, and then opens the COM port.
Imports System

Imports System.Threading
Imports System.Collections
Imports System.Threading.Thread
Imports System.IO.Ports

Imports System.Array
Imports System.Resources

Namespace Smart_VB_Main
Partial Public Class Wizzard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Normalises the reply of Main.IRDASetParameter: any code other than IRDAOK becomes
    ''' IRDAFailed, so callers only compare against IRDAOK. Callers often pass TextBox text or
    ''' "1"/"0" strings, which VB converts to Integer at the call. Non-numeric text throws
    ''' InvalidCastException before anything is sent.
    ''' </summary>
    Private Function SetOneParameter(ByVal ParameterNo As Integer, _
                          ByVal ParameterValue As Integer) As Integer

        If Main.IRDASetParameter(ParameterNo, ParameterValue) = IRDAOK Then
            Return IRDAOK
        Else
            Return IRDAFailed
        End If


    End Function
    ''' <summary>
    ''' Copies a read value into a parameter: it reads ValueNo into ValueValue, then writes that
    ''' same number to ParameterNo. ValueValue is ByRef, so the caller keeps the read number even if
    ''' the following write fails. A failed read returns IRDAFailed without writing anything.
    ''' </summary>
    Private Function SetOneValue(ByVal ValueNo As Integer, _
                             ByVal ParameterNo As Integer, _
                             ByRef ValueValue As Integer) As Integer

        ' Both branches run the same read-then-write sequence, so the result is identical whether
        ' or not WizzardTimer1 is running.
        If Not WizzardTimer1.Enabled Then  'TimerEngaged weil das abfragen von Mesagebox insTimer 1 verboten ist!

            If (Main.IRDAReadValue(ValueNo, ValueValue) = IRDAOK) Then


                If (Main.IRDASetParameter(ParameterNo, _
                                      ValueValue) = IRDAOK) Then
                    Return IRDAOK
                Else
                    Return IRDAFailed
                End If

            Else
                Return IRDAFailed

            End If
        Else
            If (Main.IRDAReadValue(ValueNo, ValueValue) = IRDAOK) Then


                If (Main.IRDASetParameter(ParameterNo, _
                                      ValueValue) = IRDAOK) Then
                    Return IRDAOK
                Else
                    Return IRDAFailed
                End If

            Else
                Return IRDAFailed

            End If
        End If
    End Function


    ''' <summary>
    ''' The slider position is the calibration factor in hundredths: position 125 shows as 1.25. The
    ''' / operator yields a Double, which VB converts to the text.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        fmDrehmoKalibLinks.Text = TrackBar1.Value / 100.0
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        fmDrehmoKalibRechts.Text = TrackBar2.Value / 100.0
    End Sub

    ''' <summary>
    ''' Inverse of TrackBar1_Scroll: 1.25 becomes 125. Assigning a number outside the TrackBar's
    ''' Minimum..Maximum throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub fmDrehmoKalibLinks_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmDrehmoKalibLinks.ValueChanged
        TrackBar1.Value = Math.Round(fmDrehmoKalibLinks.Value * 100)
    End Sub

    Private Sub SetDELCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetDELCal.Click
        ' Parameter 138 takes the factor in hundredths, the same scale as TrackBar1. Math.Round
        ' rounds halves to even, so "0.125" gives 12.5 and is sent as 12, not 13.
        If (SetOneParameter(138, Math.Round(fmDrehmoKalibLinks.Text * 100)) = IRDAOK) Then
            StateDrehmoKalibLinks.Text = "OK"
            StateDrehmoKalibLinks.ForeColor = Drawing.Color.Blue
        Else
            StateDrehmoKalibLinks.Text = "Error"
            StateDrehmoKalibLinks.ForeColor = Drawing.Color.Red
            Beep()
        End If
    End Sub

    Private Sub SetDERCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetDERCal.Click
        ' Same hundredths scaling as SetDELCal_Click, applied to the right-hand value and
        ' parameter 139.
        If (SetOneParameter(139, Math.Round(fmDrehmoKalibRechts.Text * 100)) = IRDAOK) Then
            StateDrehmoKalibRechts.Text = "OK"
            StateDrehmoKalibRechts.ForeColor = Drawing.Color.Blue
        Else
            StateDrehmoKalibRechts.Text = "Error"
            StateDrehmoKalibRechts.ForeColor = Drawing.Color.Red
            Beep()
        End If
    End Sub 
    Private Sub SetT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetT.Click
        ' Writes parameters 15, 2 and 3 in that order. The first failure skips the remaining
        ' writes and falls through to the Error status, while any earlier writes stay applied.
        If (SetOneParameter(15, fmLimitM.Text) = IRDAOK) Then
            If (SetOneParameter(2, fmMaxMAuf.Text)) = IRDAOK Then
                If (SetOneParameter(3, fmMaxMZu.Text)) = IRDAOK Then
                    StateTorque.Text = "OK"
                    StateTorque.ForeColor = Drawing.Color.Blue
                    Exit Sub
                End If
            End If
        End If


        ' Reached only when one of the three writes failed, since the success path leaves through
        ' Exit Sub.
        StateTorque.Text = "Error"
        StateTorque.ForeColor = Drawing.Color.Red
        Beep()
    End Sub

    ''' <summary>
    ''' Each Button*_Click only selects a tab. The work tied to arriving on a page runs in
    ''' TabControl1_Enter, which handles SelectedIndexChanged. Selecting the tab that is already
    ''' shown raises no event.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TabControl1.SelectedTab = TabPage2

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        TabControl1.SelectedTab = TabPage3

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        TabControl1.SelectedTab = TabPage1

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        TabControl1.SelectedTab = TabPage4

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        TabControl1.SelectedTab = TabPage2

    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        TabControl1.SelectedTab = TabPage5

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        TabControl1.SelectedTab = TabPage3

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        TabControl1.SelectedTab = TabPage6

    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        TabControl1.SelectedTab = TabPage4

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' TabPage15 has no Case in TabControl1_Enter, so arriving there only stops the timer and
        ' runs the AutoISTCall step.
        TabControl1.SelectedTab = TabPage15

    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        TabControl1.SelectedTab = TabPage5

    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        TabControl1.SelectedTab = TabPage8

    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        TabControl1.SelectedTab = TabPage15

    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        TabControl1.SelectedTab = TabPage9

    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        TabControl1.SelectedTab = TabPage7

    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        TabControl1.SelectedTab = TabPage10

    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        TabControl1.SelectedTab = TabPage8

    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        TabControl1.SelectedTab = TabPage11

    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        TabControl1.SelectedTab = TabPage9

    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        TabControl1.SelectedTab = TabPage12

    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        TabControl1.SelectedTab = TabPage10

    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        TabControl1.SelectedTab = TabPage14

    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        TabControl1.SelectedTab = TabPage12

    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        TabControl1.SelectedTab = TabPage1

    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        TabControl1.SelectedTab = TabPage13

    End Sub

    ''' <summary>
    ''' Despite its name, this handler runs on SelectedIndexChanged, after every tab switch,
    ''' including those made by the Button*_Click handlers.
    ''' </summary>
    Private Sub TabControl1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Dim i As Integer
        Dim j As Integer
        Dim CurrentTab As String
        ' Stops any timer-driven run, such as the one AutoSollCal_Click starts, whenever the page
        ' changes.
        WizzardTimer1.Enabled = False
        ' If the 20 mA mode is active, Set20mAOut restores the user's settings before the new page
        ' is handled. It clears AutoISTCall only if all its writes succeed.
        If (AutoISTCall.Checked = True) Then
            Set20mAOut()
        End If

        CurrentTab = TabControl1.SelectedTab.Name
        Select Case CurrentTab

            Case "TabPage1"

            Case "TabPage2"
                ' openWizzard makes this fill run once per form load; Wizzard_Load resets it to 0.
                ' TabPage12 shares the same flag, so whichever of the two pages is entered first
                ' fills fmTable1.
                If openWizzard = 0 Then
                    openWizzard = 1

                    For i = 1 To 100
                        If Main.VerID(i) <> 0 Then
                            For j = 1 To 100
                                ' For each entry i with a nonzero VerID, the caption comes from
                                ' the option j whose VerValID equals the numeric value of
                                ' VerStd(i). For example, VerID(i)=7 writes into the control named
                                ' fmVerP7. If several j match, the last one wins.
                                If (Main.VerValID(i, j) = Val(Main.VerStd(i))) Then
                                    fmTable1.Controls("fmVerP" & Main.VerID(i).ToString).Text = _
                                    Main.VerValBez(i, j)
                                End If
                            Next
                        End If
                    Next
                End If
            Case "TabPage3"

            Case "TabPage4"
                ' Calls IRDAGotoMenu with "S4" on arrival; TabPage5 uses "S2".
                IRDAGotoMenu("S4")
            Case "TabPage5"
                IRDAGotoMenu("S2")
            Case "TabPage6"

            Case "TabPage7"

            Case "TabPage8"
                ' If the top of this handler just left 20 mA mode, AutoISTCall is now unchecked,
                ' and this call switches it straight back on. Entering TabPage8 therefore ends
                ' with the 20 mA setup applied whenever the writes succeed.
                If Not AutoISTCall.Checked Then
                    Set20mAOut()
                End If

            Case "TabPage9"
                ' Resets Panel2 to zero width, the same start state AutoSollCal_Click sets before
                ' it enables the timer.
                Panel2.Width = 0

            Case "TabPage10"

            Case "TabPage11"

            Case "TabPage12"
                If openWizzard = 0 Then
                    openWizzard = 1

                    For i = 1 To 100
                        If Main.VerID(i) <> 0 Then
                            For j = 1 To 100
                                If (Main.VerValID(i, j) = Val(Main.VerStd(i))) Then
                                    fmTable1.Controls("fmVerP" & Main.VerID(i).ToString).Text = _
                                    Main.VerValBez(i, j)
                                End If
                            Next
                        End If
                    Next
                End If

            Case "TabPage13"

            Case "TabPage14"
                ' On arrival, Panel4 is reset to zero width and lbAbort is hidden.
                Panel4.Width = 0
                lbAbort.Visible = False


        End Select

    End Sub


    Private Sub lbCalibGMR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbCalibGMR.Click
        ' Sends IRDACommandSetSplitted(0, 0). Its return code is ignored, so no status is shown.
        Main.IRDACommandSetSplitted(0, 0)
    End Sub

    ''' <summary>
    ''' Writes the smartcode in the format the firmware expects, then three option flags. Value 24
    ''' is read as the firmware version. Below Main.Firmware_Smartcodes, the two text fields go
    ''' straight to parameters 98 and 99. Otherwise Main.SmartcodeNew combines them with the fmEl*
    ''' fields into three numbers, which are sent to 97, 98 and 99. Every failure, including a
    ''' failed version read, ends at SmarcodeError.
    ''' </summary>
    Private Sub SetSmartcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetSmartcode.Click
        Dim SmartcodeSend As Integer
        Dim SmartcodeLowSend As Integer
        Dim SmartcodeHighSend As Integer
        SmartcodeValuechange()

        ' Reset before the read, because IRDAReadValue fills it by reference.
        FirmwareVersion = 0
        If (Main.IRDAReadValue(24, FirmwareVersion) = IRDAOK) Then
            If FirmwareVersion < Main.Firmware_Smartcodes Then
                'Neue Smartcodeparamter z.b. wegen 20mA kornr. setzen
                If SetOneParameter(98, fmSmartcodeLow.Text) = IRDAOK Then
                    If SetOneParameter(99, fmSmartcodeHigh.Text) = IRDAOK Then
                        GoTo SmartcodeOK
                    End If
                End If
            Else
                'Neue Smartcodeberechnung
                Main.SmartcodeNew(fmSmartcodeLow.Text, _
                             fmSmartcodeHigh.Text, _
                             fmElCodeL.Text, _
                             fmElCodeH.Text, _
                             fmElSerie1.Text, _
                             fmElSerie2.Text, _
                             fmElSerie3.Text, _
                             fmElSerie4.Text, _
                             SmartcodeSend, _
                             SmartcodeHighSend, _
                             SmartcodeLowSend)
                ' Hex adds no padding, so 0x1A, 0x2 and 0xFF show as "1A 2 FF".
                fmSmartcode.Text = Hex(SmartcodeSend) & " " & Hex(SmartcodeHighSend) & " " & Hex(SmartcodeLowSend)
                If (SetOneParameter(97, SmartcodeSend) = IRDAOK) Then
                    If (SetOneParameter(98, SmartcodeHighSend) = IRDAOK) Then
                        If (SetOneParameter(99, SmartcodeLowSend)) = IRDAOK Then
                            GoTo SmartcodeOK

                        End If
                    End If
                End If
            End If
        End If

' Placed before SmartcodeOK so that every branch that does not jump to SmartcodeOK falls into the
' error path. Exit Sub keeps it from running on into the success code.
SmarcodeError:

        StateSmartcode.Text = "Error"
        StateSmartcode.ForeColor = Drawing.Color.Red
        Beep()
        Exit Sub

SmartcodeOK:
        If fmcb01.Checked = True Then
            ' The flags take 1 or 0 from the checkboxes: 162 follows fmcb01 and 276 follows
            ' fmcb03. Parameter 140 becomes 2 if either fmcb10 or fmcb11 is checked, otherwise 0.
            ' The string literals are converted to Integer at the call.
            If SetOneParameter(162, "1") <> IRDAOK Then
                GoTo SmarcodeError
            End If
        Else
            If SetOneParameter(162, "0") <> IRDAOK Then
                GoTo SmarcodeError
            End If
        End If

        If fmcb03.Checked = True Then
            If SetOneParameter(276, "1") <> IRDAOK Then
                GoTo SmarcodeError
            End If
        Else
            If SetOneParameter(276, "0") <> IRDAOK Then
                GoTo SmarcodeError
            End If
        End If

        If fmcb10.Checked Or fmcb11.Checked Then
            If SetOneParameter(140, "2") <> IRDAOK Then
                GoTo SmarcodeError
            End If
        Else
            If SetOneParameter(140, "0") <> IRDAOK Then
                GoTo SmarcodeError
            End If
        End If
        StateSmartcode.Text = "OK"
        StateSmartcode.ForeColor = Drawing.Color.Blue

        ' SmartcodeValuechange runs a second time only after a fully successful write; the error
        ' path skips it.
        SmartcodeValuechange()

    End Sub

    ''' <summary>
    ''' Toggles between two setups and records the current one in AutoISTCall.Checked. When
    ''' unchecked, it writes a smartcode with low 3 and high 0, then 162=1, 160=2000 and 161=2000,
    ''' and checks AutoISTCall. When checked, it writes 162=1, 160=400 and 161=2000, re-sends the
    ''' user's smartcode and flags, and unchecks AutoISTCall. The flag changes only if every write
    ''' succeeded; otherwise Error and a message box are shown.
    ''' </summary>
    Private Sub Set20mAOut()
        Dim SmartcodeSend As Integer
        Dim SmartcodeLowSend As Integer
        Dim SmartcodeHighSend As Integer
        If (AutoISTCall.Checked = False) Then
            FirmwareVersion = 0
            If (Main.IRDAReadValue(24, FirmwareVersion) = IRDAOK) Then
                If FirmwareVersion < Main.Firmware_Smartcodes Then
                    'Neue Smartcodeparamter z.b. wegen 20mA kornr. setzen
                    If SetOneParameter(98, 3) = IRDAOK Then
                        ' Older firmware takes the raw low/high pair directly.
                        If SetOneParameter(99, 0) = IRDAOK Then GoTo SmartcodeOK
                    End If
                Else
                    'Neue Smartcodeberechnung
                    Main.SmartcodeNew(3, 0, _
                                 fmElCodeL.Text, _
                                 fmElCodeH.Text, _
                                 fmElSerie1.Text, _
                                 fmElSerie2.Text, _
                                 fmElSerie3.Text, _
                                 fmElSerie4.Text, _
                                 SmartcodeSend, _
                                 SmartcodeHighSend, _
                                 SmartcodeLowSend)
                    If (SetOneParameter(97, SmartcodeSend) = IRDAOK) Then
                        If (SetOneParameter(98, SmartcodeHighSend) = IRDAOK) Then
                            If (SetOneParameter(99, SmartcodeLowSend)) = IRDAOK Then
                                ' Unlike SetSmartcode_Click, the three hex parts are joined
                                ' without spaces, so 0x1A, 0x2 and 0xFF show as "1A2FF".
                                fmSmartcode.Text = Hex(SmartcodeSend) & Hex(SmartcodeHighSend) & Hex(SmartcodeLowSend)
                                GoTo SmartcodeOK
                            End If
                        End If
                    End If
                End If
            End If

            ' Every branch that did not reach SmartcodeOK ends here, including a failed version
            ' read.
            GoTo ParameterError
SmartcodeOK:
            If (SetOneParameter(162, "1") = IRDAOK) Then
                If (SetOneParameter(160, 2000) = IRDAOK) Then
                    If (SetOneParameter(161, 2000) = IRDAOK) Then
                        AutoISTCall.Checked = True
                    Else : GoTo ParameterError
                    End If
                Else : GoTo ParameterError

                End If
            Else : GoTo ParameterError

            End If
        Else
            ' Restore path: the user's smartcode is written only after 162, 160 and 161 have all
            ' succeeded.
            If (SetOneParameter(162, "1") = IRDAOK) Then
                If (SetOneParameter(160, 400) = IRDAOK) Then
                    If (SetOneParameter(161, 2000) = IRDAOK) Then
                        '** Start original old Smartcodesetting
                        SmartcodeValuechange()
                        '** End original old Smartcodesetting
                        ' New Smartcode setting start
                        FirmwareVersion = 0
                        If (Main.IRDAReadValue(24, FirmwareVersion) = IRDAOK) Then
                            If FirmwareVersion < Main.Firmware_Smartcodes Then
                                'Neue Smartcodeparamter z.b. wegen 20mA kornr. setzen
                                If SetOneParameter(98, fmSmartcodeLow.Text Mod 256) = IRDAOK Then
                                    If SetOneParameter(99, fmSmartcodeHigh.Text) = IRDAOK Then
                                        GoTo SmartcodeOK1
                                    End If
                                End If
                            Else
                                'Neue Smartcodeberechnung
                                Main.SmartcodeNew(fmSmartcodeLow.Text, _
                                             fmSmartcodeHigh.Text, _
                                             fmElCodeL.Text, _
                                             fmElCodeH.Text, _
                                             fmElSerie1.Text, _
                                             fmElSerie2.Text, _
                                             fmElSerie3.Text, _
                                             fmElSerie4.Text, _
                                             SmartcodeSend, _
                                             SmartcodeHighSend, _
                                             SmartcodeLowSend)
                                If (SetOneParameter(97, SmartcodeSend) = IRDAOK) Then
                                    If (SetOneParameter(98, SmartcodeHighSend) = IRDAOK) Then
                                        If (SetOneParameter(99, SmartcodeLowSend)) = IRDAOK Then
                                            fmSmartcode.Text = Hex(SmartcodeSend) & Hex(SmartcodeHighSend) & Hex(SmartcodeLowSend)
                                            GoTo SmartcodeOK1
                                        End If
                                    End If
                                End If
                            End If

                        End If

                        GoTo ParameterError
SmartcodeOK1:
                        ' End new Smartcode setting 

                        If fmcb01.Checked = True Then
                            ' Parameter 162 was already set to 1 above; here it ends at the fmcb01
                            ' choice, and 276 follows fmcb03. Parameter 140 is not rewritten on
                            ' this path.
                            If SetOneParameter(162, "1") <> IRDAOK Then
                                GoTo ParameterError
                            End If
                        Else
                            If SetOneParameter(162, "0") <> IRDAOK Then
                                GoTo ParameterError
                            End If
                        End If
                        If fmcb03.Checked = True Then
                            If SetOneParameter(276, "1") <> IRDAOK Then
                                GoTo ParameterError
                            End If
                        Else
                            If SetOneParameter(276, "0") <> IRDAOK Then
                                GoTo ParameterError
                            End If
                        End If
                        ' Marks the 20 mA setup as left; reached only when every write on this
                        ' path succeeded.
                        AutoISTCall.Checked = False
                    Else : GoTo ParameterError
                    End If
                Else : GoTo ParameterError

                End If
            Else : GoTo ParameterError

            End If
        End If
        ' The same success text is shown for both directions of the toggle.
        StateOut20mAKorr2Set.Text = "Output set to 20mA OK"
        StateOut20mAKorr2Set.ForeColor = Drawing.Color.Blue


        Exit Sub

ParameterError:
        StateOut20mAKorr2Set.Text = "Error"
        StateOut20mAKorr2Set.ForeColor = Drawing.Color.Red
        ' A modal message. Because TabControl1_Enter calls this method, a failure can pop up in
        ' the middle of a tab switch.
        MsgBox("Error nich alle Parameter wurden gesetzt")

    End Sub

    ''' <summary>
    ''' Binds four localized language names with values 0 to 3. Binding reads Name for display and
    ''' Value for SelectedValue, so Parameter must expose both as public properties.
    ''' </summary>
    Private Sub FillItemsLanguage(ByVal cmb As ComboBox)
        Dim items As New ArrayList()

        Dim rm As New ResourceManager(GetType(Dictionary))
        items.Add(New Parameter(rm.GetString("Language0"), 0))
        items.Add(New Parameter(rm.GetString("Language1"), 1))
        items.Add(New Parameter(rm.GetString("Language2"), 2))
        items.Add(New Parameter(rm.GetString("Language3"), 3))

        cmb.DataSource = items
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"
    End Sub

    Private Sub FillItemsProjekt(ByVal cmb As ComboBox)
        Dim items As New ArrayList()

        Dim rm As New ResourceManager(GetType(Dictionary))
        Dim i As Integer
        ' Takes project names from column 0 of PN, starting at row 0, until the first empty entry;
        ' each item's value is its row index. A Nothing entry also stops the loop, because VB's =
        ' treats Nothing like an empty string.
        While PN(i, 0) <> ""
            items.Add(New Parameter(PN(i, 0), i))
            i += 1
        End While
        cmb.DataSource = items
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"
    End Sub

    Private Sub FillItemsProjektSub(ByVal cmb As ComboBox)
        Dim items As New ArrayList()

        Dim rm As New ResourceManager(GetType(Dictionary))
        Dim i As Integer
        i = 1
        ' Reads the row selected in fmProjekt from column 1 onward, so values start at 1. This
        ' relies on fmProjekt already being filled and having a selection.
        While PN(fmProjekt.SelectedIndex, i) <> ""
            items.Add(New Parameter(PN(fmProjekt.SelectedIndex, i), i))
            i += 1
        End While
        cmb.DataSource = items
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"
    End Sub

    Private Sub FillItemsBasisConf(ByVal cmb As ComboBox)
        Dim items As New ArrayList()

        Dim rm As New ResourceManager(GetType(Dictionary))
        ' The values are 0x000, 0x100, 0x200 and 0x300, so they differ only in bits 8 and 9.
        items.Add(New Parameter(rm.GetString("BasisConf0x0000"), &H0))
        items.Add(New Parameter(rm.GetString("BasisConf0x0100"), &H100))
        items.Add(New Parameter(rm.GetString("BasisConf0x0200"), &H200))
        items.Add(New Parameter(rm.GetString("BasisConf0x0300"), &H300))

        cmb.DataSource = items
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"
    End Sub

    Private Sub Wizzard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rm As New ResourceManager(GetType(Dictionary))

        ' Cleared so that fmTable1 is filled again on the first entry to TabPage2 or TabPage12.
        openWizzard = 0

        SetPP()
        FillItemsLanguage(fmSprache)
        FillItemsProjekt(fmProjekt)
        ' Must follow FillItemsProjekt, because it indexes PN with fmProjekt.SelectedIndex.
        FillItemsProjektSub(fmProjektSub)
        FillItemsBasisConf(fmBasisConfdb)
        FillItemsTable1()
        Smart.FillItemsFabNrCode(fmFabNrCode)
        Smart.FillItemsFabNrCode(fmElFabNrCode)



        fmSprache.SelectedValue = 1
        fmBasisConfdb.SelectedValue = 0
        ' 100 on both sliders means a factor of 1.00. Setting Value from code does not raise
        ' Scroll, so the calibration text fields are not updated here.
        TrackBar1.Value = 100
        TrackBar2.Value = 100

        ' The checkbox captions come from resource keys named after the bit each box stands for,
        ' 0x0001 through 0x8000.
        fmcb01.Text = rm.GetString("Smartcode0x0001")
        fmcb02.Text = rm.GetString("Smartcode0x0002")
        fmcb03.Text = rm.GetString("Smartcode0x0004")
        fmcb04.Text = rm.GetString("Smartcode0x0008")
        fmcb05.Text = rm.GetString("Smartcode0x0010")
        fmcb06.Text = rm.GetString("Smartcode0x0020")
        fmcb07.Text = rm.GetString("Smartcode0x0040")
        fmcb08.Text = rm.GetString("Smartcode0x0080")
        fmcb09.Text = rm.GetString("Smartcode0x0100")
        fmcb10.Text = rm.GetString("Smartcode0x0200")
        fmcb11.Text = rm.GetString("Smartcode0x0400")
        fmcb12.Text = rm.GetString("Smartcode0x0800")
        fmcb13.Text = rm.GetString("Smartcode0x1000")
        fmcb14.Text = rm.GetString("Smartcode0x2000")
        fmcb15.Text = rm.GetString("Smartcode0x4000")
        fmcb16.Text = rm.GetString("Smartcode0x8000")

        fmHWConfcb01.Text = rm.GetString("HWConf0x0001")
        fmHWConfcb02.Text = rm.GetString("HWConf0x0002")
        fmHWConfcb03.Text = rm.GetString("HWConf0x0004")
        fmHWConfcb04.Text = rm.GetString("HWConf0x0008")
        fmHWConfcb05.Text = rm.GetString("HWConf0x0010")
        fmHWConfcb06.Text = rm.GetString("HWConf0x0020")
        fmHWConfcb07.Text = rm.GetString("HWConf0x0040")
        fmHWConfcb08.Text = rm.GetString("HWConf0x0080")
        fmHWConfcb09.Text = rm.GetString("HWConf0x0100")
        fmHWConfcb10.Text = rm.GetString("HWConf0x0200")
        fmHWConfcb11.Text = rm.GetString("HWConf0x0400")
        fmHWConfcb12.Text = rm.GetString("HWConf0x0800")
        fmHWConfcb13.Text = rm.GetString("HWConf0x1000")
        fmHWConfcb14.Text = rm.GetString("HWConf0x2000")
        fmHWConfcb15.Text = rm.GetString("HWConf0x4000")
        fmHWConfcb16.Text = rm.GetString("HWConf0x8000")

        fmBasisConfcb01.Text = rm.GetString("BasisConf0x0001")
        fmBasisConfcb02.Text = rm.GetString("BasisConf0x0002")
        fmBasisConfcb03.Text = rm.GetString("BasisConf0x0004")
        fmBasisConfcb04.Text = rm.GetString("BasisConf0x0008")
        fmBasisConfcb05.Text = rm.GetString("BasisConf0x0010")
        fmBasisConfcb06.Text = rm.GetString("BasisConf0x0020")
        fmBasisConfcb07.Text = rm.GetString("BasisConf0x0040")
        fmBasisConfcb08.Text = rm.GetString("BasisConf0x0080")

        fmBasisConfcb11.Text = rm.GetString("BasisConf0x0400")
        fmBasisConfcb12.Text = rm.GetString("BasisConf0x0800")
        fmBasisConfcb13.Text = rm.GetString("BasisConf0x1000")
        fmBasisConfcb14.Text = rm.GetString("BasisConf0x2000")
        fmBasisConfcb15.Text = rm.GetString("BasisConf0x4000")
        fmBasisConfcb16.Text = rm.GetString("BasisConf0x8000")

        ' Opens the port named in fmMyCom. On failure the form still opens and only a message is
        ' shown.
        If (Main.ComPortOpen(fmMyCom.Text, _
                      ShortID, _
                      LongID) <> IRDAOK) Then
            MsgBox("Error opening IRDA")
        End If
    End Sub
    Private Sub SetLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetLanguage.Click
        ' Parameter 19 receives the combo's value, 0 to 3 from FillItemsLanguage; Wizzard_Load
        ' preselects 1.
        If (SetOneParameter(19, fmSprache.SelectedValue) = IRDAOK) Then
            StateSprache.Text = "OK"
            StateSprache.ForeColor = Drawing.Color.Blue
        Else
            StateSprache.Text = "Error"
            StateSprache.ForeColor = Drawing.Color.Red
            Beep()
        End If
    End Sub
    Private Sub SetInfoZeile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetInfoZeile.Click

        ' Parameter 135 takes the info line as an Integer. Non-numeric text throws
        ' InvalidCastException during conversion instead of showing Error.
        If (SetOneParameter(135, fmInfozeile.Text) = IRDAOK) Then
            StateInfozeile.Text = "OK"
            StateInfozeile.ForeColor = Drawing.Color.Blue
        Else
            StateInfozeile.Text = "Error"
            StateInfozeile.ForeColor = Drawing.Color.Red
            Beep()
        End If


    End Sub

    Private Sub AutoSollCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoSollCal.Click
        ' Writes 277 = 1000 directly through Main instead of SetOneParameter, but checks for the
        ' same IRDAOK code.
        If Main.IRDASetParameter(277, 1000) = IRDAOK Then
            'Start Timer

            TimerType = 2
            ' TimerType and TimerCount are shared fields set before the timer starts. Any later
            ' tab change disables WizzardTimer1 in TabControl1_Enter.
            TimerCount = 0

            Panel1.Visible = True
            Panel2.Visible = True

            ' Panel2 starts at zero width; entering TabPage9 resets it the same way.
            Panel2.Width = 0

            WizzardTimer1.Enabled = True

            StateSRG20mAKorr2.Text = "OK"
            StateSRG20mAKorr2.ForeColor = Drawing.Color.Blue
        Else
            StateSRG20mAKorr2.Text = "Error"
            StateSRG20mAKorr2.ForeColor = Drawing.Color.Red
            Beep()
        End If
    End Sub
End Class
End Namespace
