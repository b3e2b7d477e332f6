' Drives a tabbed setup wizard that talks to a drive through the IRDA functions on `Main`, reading
' and writing numbered device parameters and showing each result on a matching "State" label.
' `Timer_Work_Tick` runs a state machine stored in `fmTimerStatus.Text`. It first opens the port,
' then checks the device ID and serial data, then watches value 19 until its high byte is 3.
' Whenever the serial data differs from the last set loaded, it calls `ReadParameter` to fill the
' form. Setting `TimerType` to 1 or 2 switches the same tick to reading parameters 0 to 299 into
' `pL`, one per tick, then saving them to a file or printing them. `Timer_State_Tick` fades the
' red or blue text of every "State" label toward white after each result.
Imports System.IO
Imports System.Resources

Namespace Smart_VB_Main
Public Class MaxautoWizzard

    ''' <summary>
    ''' Result codes compared against the return values of the `Main` IRDA calls; only an exact 1
    ''' counts as success.
    ''' </summary>
    Private Shared IRDAOK As Byte = 1
    Private Shared IRDAFailed As Byte = 0

    ''' <summary>
    ''' Writes one parameter and reduces the device call's result to `IRDAOK` or `IRDAFailed`, so
    ''' any return other than 1 reports as failed.
    ''' </summary>
    Private Function SetOneParameter(ByVal ParameterNo As Integer, ByVal ParameterValue As Integer) As Integer

        If Main.IRDASetParameter(ParameterNo, ParameterValue) = IRDAOK Then
            SetOneParameter = IRDAOK
        Else
            SetOneParameter = IRDAFailed
        End If
    End Function

    ''' <summary>
    ''' Reads device value `ValueNo` into `ValueValue` (passed `ByRef`, so the caller sees it) and
    ''' writes that same number to parameter `ParameterNo`. It returns OK only when both the read
    ''' and the write succeed; if the read fails, the write is not attempted.
    ''' </summary>
    Private Function SetOneValue(ByVal ValueNo As Integer, ByVal ParameterNo As Integer, ByRef ValueValue As Integer) As Integer

        If Main.IRDAReadValue(ValueNo, ValueValue) = IRDAOK Then
            If Main.IRDASetParameter(ParameterNo, ValueValue) = IRDAOK Then
                SetOneValue = IRDAOK
            Else
                SetOneValue = IRDAFailed
            End If
        Else
            SetOneValue = IRDAFailed
        End If

    End Function

    ''' <summary>
    ''' The track bar holds the calibration factor times 100, so a bar position of 150 shows as 1.5
    ''' in the field.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        fmDrehmoKalibLinks.Text = CType(TrackBar1.Value / 100, String)
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        fmDrehmoKalibRechts.Text = CType(TrackBar2.Value / 100, String)
    End Sub

    ''' <summary>
    ''' Mirrors the field back onto the track bar, e.g. 1.25 becomes position 125; together with the
    ''' scroll handler this keeps both controls in step.
    ''' </summary>
    Private Sub fmDrehmoKalibLinks_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmDrehmoKalibLinks.ValueChanged
        TrackBar1.Value = CType(fmDrehmoKalibLinks.Value * 100, Integer)
    End Sub

    ''' <summary>
    ''' Sends the left calibration factor as an integer hundredth to parameter 138, e.g. field text
    ''' 1.25 is sent as 125. `ReadParameter` divides by 100 again when it loads the field.
    ''' </summary>
    Private Sub SetDELCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetDELCal.Click

        If SetOneParameter(138, CType(fmDrehmoKalibLinks.Text * 100, Integer)) = IRDAOK Then
            StateDrehmoKalibLinks.Text = "OK"
            StateDrehmoKalibLinks.ForeColor = Color.Blue
        Else
            StateDrehmoKalibLinks.Text = "Error"
            StateDrehmoKalibLinks.ForeColor = Color.Red
            Beep()
        End If

    End Sub

    ''' <summary>
    ''' Same as the left side, but for parameter 139.
    ''' </summary>
    Private Sub SetDERCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetDERCal.Click

        If SetOneParameter(139, CType(fmDrehmoKalibRechts.Text * 100, Integer)) = IRDAOK Then
            StateDrehmoKalibRechts.Text = "OK"
            StateDrehmoKalibRechts.ForeColor = Color.Blue
        Else
            StateDrehmoKalibRechts.Text = "Error"
            StateDrehmoKalibRechts.ForeColor = Color.Red
            Beep()
        End If

    End Sub

    ''' <summary>
    ''' Writes parameter 15 first, then 2, then 3. `AndAlso` stops at the first failure, so earlier
    ''' writes stay on the device while later ones are skipped and the label shows Error.
    ''' </summary>
    Private Sub SetT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetT.Click

        If (SetOneParameter(15, CType(fmLimitM.Text, Integer)) = IRDAOK) AndAlso (SetOneParameter(2, CType(fmMaxMAuf.Text, Integer)) = IRDAOK) _
            AndAlso (SetOneParameter(3, CType(fmMaxMZu.Text, Integer)) = IRDAOK) Then
            StateTorque.Text = "OK"
            StateTorque.ForeColor = Color.Blue
        Else
            StateTorque.Text = "Error"
            StateTorque.ForeColor = Color.Red
            Beep()
        End If

    End Sub

    ''' <summary>
    ''' Runs on every tab change, including changes made by the Back and Forward buttons. Only tabs
    ''' 3 and 8 trigger any action.
    ''' </summary>
    Private Sub TabControl1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbTabPage.SelectedIndexChanged
        Select Case lbTabPage.SelectedTab.Name
            Case "TabPage1"
            Case "TabPage2"
            Case "TabPage3"
                ' Entering tab 3 immediately sends the command sequence in `IRDAGotoMenu` and
                ' reports on `StateS4Set`.
                Call IRDAGotoMenu("S4")
            Case "TabPage4"
            Case "TabPage5"
            Case "TabPage6"
            Case "TabPage7"
            Case "TabPage8"
                ' Entering tab 8 clears the progress bar and hides the abort button.
                fmSaveStatus.Value = 0
                lbAbort.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Sends split command (0, 0) and ignores its result; no label is updated.
    ''' </summary>
    Private Sub lbCalibGMR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbCalibGMR.Click
        Main.IRDACommandSetSplitted(0, 0)
    End Sub

    ''' <summary>
    ''' Fills a combo box with four localized language names whose bound values 0 to 3 are the
    ''' numbers later written to parameter 19.
    ''' </summary>
    Private Sub FillItemsLanguage(ByVal cmb As System.Windows.Forms.ComboBox)
        Dim Resman As ResourceManager = New ResourceManager(GetType(Dictionary))
        Dim newList As New ArrayList()

        newList.Add(New Parameter(Resman.GetString("Language0"), 0))
        newList.Add(New Parameter(Resman.GetString("Language1"), 1))
        newList.Add(New Parameter(Resman.GetString("Language2"), 2))
        newList.Add(New Parameter(Resman.GetString("Language3"), 3))

        ' The list items must expose `Name` and `Value` properties, because `DisplayMember` and
        ' `ValueMember` bind to them by name.
        cmb.DataSource = newList
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"
    End Sub

    ''' <summary>
    ''' Runs when the form is closing: it closes the port and stops both timers so that no tick
    ''' tries to use the device afterwards.
    ''' </summary>
    Private Sub MaxautoWizzard_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closing
        Main.IRDAComPortClose()
        Timer_State.Enabled = False
        Timer_Work.Enabled = False
    End Sub

    ''' <summary>
    ''' Sets the localized texts and default control values first, and starts the timers last, so
    ''' the first tick sees a prepared form.
    ''' </summary>
    Private Sub Wizzard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Resman As ResourceManager = New ResourceManager(GetType(Dictionary))

        Call Beschriftung()

        'fmSprache
        Call FillItemsLanguage(fmSprache)
        ' Preselects the list entry whose value is 1.
        fmSprache.SelectedValue = 1

        'fmDrehmoKalibLinks
        TrackBar1.Value = 100
        'fmDrehmoKalibRechts
        TrackBar2.Value = 100

        ' Zeroing the remembered serial data means the first connected device whose serial words
        ' differ from zero triggers a full `ReadParameter`.
        ElSerieAkt1 = 0
        ElSerieAkt2 = 0
        ElSerieAkt3 = 0
        ElSerieAkt4 = 0

        Timer_State.Enabled = True
        Timer_Work.Enabled = True

    End Sub

    ''' <summary>
    ''' Writes the selected combo value, 0 to 3, to parameter 19.
    ''' </summary>
    Private Sub SetLanguage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetLanguage.Click
        If SetOneParameter(19, CType(fmSprache.SelectedValue, Integer)) = IRDAOK Then
            StateSprache.Text = "OK"
            StateSprache.ForeColor = Color.Blue
        Else
            StateSprache.Text = "Error"
            StateSprache.ForeColor = Color.Red
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Reads device value 7, stores it as parameter 133, and shows it in the offset field only when
    ''' both steps succeed.
    ''' </summary>
    Private Sub AutoDELOffset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoDELOffset.Click
        Dim OffsetValue As Integer

        If SetOneValue(7, 133, OffsetValue) = IRDAOK Then
            fmDrehmoOffsetLinks.Text = OffsetValue
            StateDrehmoOffsetLinks.Text = "OK"
            StateDrehmoOffsetLinks.ForeColor = Color.Blue
        Else
            StateDrehmoOffsetLinks.Text = "Error"
            StateDrehmoOffsetLinks.ForeColor = Color.Red
            Beep()
        End If

    End Sub

    ''' <summary>
    ''' Writes whatever integer is in the left offset field to parameter 133; text that does not
    ''' convert raises a conversion error instead of showing Error.
    ''' </summary>
    Private Sub SetDELOffset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetDELOffset.Click
        If SetOneParameter(133, CType(fmDrehmoOffsetLinks.Text, Integer)) = IRDAOK Then
            StateDrehmoOffsetLinks.Text = "OK"
            StateDrehmoOffsetLinks.ForeColor = Color.Blue
        Else
            StateDrehmoOffsetLinks.Text = "Error"
            StateDrehmoOffsetLinks.ForeColor = Color.Red
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Same as the left side, but the value read from 7 is stored in parameter 134.
    ''' </summary>
    Private Sub AutoDEROffset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoDEROffset.Click
        Dim OffsetValue As Integer

        If SetOneValue(7, 134, OffsetValue) = IRDAOK Then
            fmDrehmoOffsetRechts.Text = OffsetValue
            StateDrehmoOffsetRechts.Text = "OK"
            StateDrehmoOffsetRechts.ForeColor = Color.Blue
        Else
            StateDrehmoOffsetRechts.Text = "Error"
            StateDrehmoOffsetRechts.ForeColor = Color.Red
            Beep()
        End If
    End Sub

    Private Sub SetDEROffset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetDEROffset.Click
        If SetOneParameter(134, CType(fmDrehmoOffsetRechts.Text, Integer)) = IRDAOK Then
            StateDrehmoOffsetRechts.Text = "OK"
            StateDrehmoOffsetRechts.ForeColor = Color.Blue
        Else
            StateDrehmoOffsetRechts.Text = "Error"
            StateDrehmoOffsetRechts.ForeColor = Color.Red
            Beep()
        End If

    End Sub

    ''' <summary>
    ''' Only disables the button. `Timer_Work_Tick` sees the disabled state on its next tick and
    ''' ends the read through its error path.
    ''' </summary>
    Private Sub lbAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbAbort.Click
        lbAbort.Enabled = False

    End Sub

    ''' <summary>
    ''' Cancelling the dialog keeps the previous myFileName and writes nothing; SaveParameterToDisk
    ''' runs only after OK. Before any choice myFileName is Nothing, which VB compares
    ''' equal to "", so nothing is written.
    ''' </summary>
    Private Sub SaveToDiskAsDialog()
        Dim dlgSave As New SaveFileDialog
        dlgSave.DefaultExt = "dat"
        dlgSave.Filter = "SMART Dat File (*.dat)|*.dat"
        dlgSave.InitialDirectory = myStandardPath.Text
        ' The default name joins `pL(21)` and `pL(20)` padded to four digits, e.g. 12 and 345 give
        ' "0012 0345.dat".
        dlgSave.FileName = Format(pL(21), "0000") & " " & Format(pL(20), "0000") & ".dat"

        If dlgSave.ShowDialog() = DialogResult.OK Then
            myFileName = dlgSave.FileName
            Call SaveParameterToDisk()
        End If

    End Sub


    ''' <summary>
    ''' Writes `pL(0)` to `pL(300)` as text, one line each, followed by a firmware line. Errors show
    ''' a localized message box and are not rethrown.
    ''' </summary>
    Private Sub SaveParameterToDisk()
        Dim objWriter As StreamWriter = Nothing
        Dim i As Integer

        Dim Resman As ResourceManager = New ResourceManager(GetType(Dictionary))

        Try

            If myFileName <> "" Then

                ' `File.CreateText` replaces an existing file of the same name.
                objWriter = File.CreateText(myFileName)

                fmSaveStatus.Value = 0
                For i = 0 To 300
                    ' `Str` puts a leading space before non-negative numbers, so index 5 with
                    ' value 120 gives " 5 :  120".
                    objWriter.WriteLine(Str(i) & " : " & Str(pL(i)))
                    ' Scales progress over 300 steps, e.g. with a Maximum of 100, i = 150 gives
                    ' 50.
                    fmSaveStatus.Value = fmSaveStatus.Maximum / 300 * i
                Next
                objWriter.WriteLine(" Ver : " & Main.FirmwareToString(FirmwareVersion))

                objWriter.Flush()

            End If
        Catch ex As Exception
            MsgBox(Resman.GetString("SafeParameterError") & vbCrLf & vbCrLf & ex.Message)
        Finally
            ' Runs after success and after an exception alike, so the file handle is released in
            ' both cases.
            If Not objWriter Is Nothing Then
                objWriter.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Starts a background read for saving. `TimerCount` starts at -1 because the tick increments
    ''' it before use, so the first parameter read is index 0.
    ''' </summary>
    Private Sub lbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbSave.Click
        TimerType = 1
        TimerCount = -1
        lbAbort.Visible = True
        lbAbort.Enabled = True

    End Sub

    ''' <summary>
    ''' Caps both maximum-torque fields at the current limit, so they cannot be set above it.
    ''' </summary>
    Private Sub fmLimitM_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmLimitM.ValueChanged
        fmMaxMAuf.Maximum = fmLimitM.Value
        fmMaxMZu.Maximum = fmLimitM.Value
    End Sub

    Private Sub fmDrehmoKalibRechts_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmDrehmoKalibRechts.ValueChanged
        TrackBar2.Value = CType(fmDrehmoKalibRechts.Value * 100, Integer)
    End Sub

    Private Sub SetRot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetRot.Click
        If SetOneParameter(11, CType(fmPotiSinn.Text, Integer)) = IRDAOK Then
            StatePotiSinn.Text = "OK"
            StatePotiSinn.ForeColor = Color.Blue
        Else
            StatePotiSinn.Text = "Error"
            StatePotiSinn.ForeColor = Color.Red
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Clamps the factor to 0.25 to 4 when focus leaves the field; the string is compared
    ''' numerically. This keeps the track bar within positions 25 to 400.
    ''' </summary>
    Private Sub fmDrehmoKalibLinks_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmDrehmoKalibLinks.Leave
        If fmDrehmoKalibLinks.Text > 4 Then fmDrehmoKalibLinks.Text = 4
        If fmDrehmoKalibLinks.Text < 0.25 Then fmDrehmoKalibLinks.Text = 0.25

        ' Example: typing 5 is clamped to 4, so the bar moves to 400.
        TrackBar1.Value = CType(fmDrehmoKalibLinks.Text * 100, Integer)


    End Sub

    ''' <summary>
    ''' Same clamping for the right factor and `TrackBar2`.
    ''' </summary>
    Private Sub fmDrehmoKalibRechts_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmDrehmoKalibRechts.Leave
        If fmDrehmoKalibRechts.Text > 4 Then fmDrehmoKalibRechts.Text = 4
        If fmDrehmoKalibRechts.Text < 0.25 Then fmDrehmoKalibRechts.Text = 0.25

        TrackBar2.Value = CType(fmDrehmoKalibRechts.Text * 100, Integer)
    End Sub

#Region "Timer"

    ''' <summary>
    ''' Searches two levels deep (tab pages, then their children) for controls whose names start
    ''' with "State", and brightens their colors a little on each tick.
    ''' </summary>
    Private Sub Timer_State_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_State.Tick
        Dim ctrl As Control
        Dim ctrl2 As Control

        For Each ctrl In lbTabPage.Controls
            For Each ctrl2 In ctrl.Controls
                ' Only the first five characters of the name are compared, so any child named
                ' "State…" is faded.
                If (Mid(ctrl2.Name, 1, 5) = "State") Then
                    If (ctrl2.ForeColor.G < 240) Then
                        If (ctrl2.ForeColor.R = 255) Then
                            ' Red text (255, 0, 0) gains 10 in green and blue per tick, reaching
                            ' (255, 240, 240) after 24 ticks, where the `G < 240` test stops it.
                            ' Blue text fades the same way in red and green. Black text matches
                            ' neither branch and is left alone.
                            ctrl2.ForeColor = Color.FromArgb(0, 255, ctrl2.ForeColor.G + 10, ctrl2.ForeColor.B + 10)
                        End If
                        If (ctrl2.ForeColor.B = 255) Then
                            ctrl2.ForeColor = Color.FromArgb(0, ctrl2.ForeColor.R + 10, ctrl2.ForeColor.G + 10, 255)
                        End If
                    End If
                End If
            Next
        Next

    End Sub

#End Region

#Region "TabPage1 - FabNr"

    Private Sub SetFabNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetFabNo.Click

        ' The full ID is read and selected before the first write, and again after parameters 27
        ' and 28. Every step must succeed for OK. Any failure falls through to Error, with earlier
        ' writes already on the device. An empty or unconvertible field skips all writes.
        If (Main.IRDAGetFullID(ShortID, LongID) = IRDAOK) Then
            If (Main.IRDASetID(ShortID) = IRDAOK) Then
                If Main.ConvertsToInt(fmFabNrL.Text) Then
                    If Main.ConvertsToInt(fmFabNrH.Text) Then
                        If Main.ConvertsToInt(fmElFabNrL.Text) Then
                            If Main.ConvertsToInt(fmElFabNrH.Text) Then
                                If (Main.IRDASetParameter(20, CType(fmFabNrL.Text, Integer)) = IRDAOK) Then
                                    If (Main.IRDASetParameter(21, CType(fmFabNrH.Text, Integer)) = IRDAOK) Then
                                        If (Main.IRDASetParameter(27, CType(fmElFabNrL.Text, Integer)) = IRDAOK) Then
                                            'SmartCode schreiben ini Cube hoch
                                            If Main.IRDAGetFullID(ShortID, LongID) = IRDAOK Then
                                                If Main.IRDASetID(ShortID) = IRDAOK Then
                                                    If (Main.IRDASetParameter(28, CType(fmElFabNrH.Text, Integer)) = IRDAOK) Then
                                                        'SmartCode schreiben ini Cube hoch
                                                        If Main.IRDAGetFullID(ShortID, LongID) = IRDAOK Then
                                                            If Main.IRDASetID(ShortID) = IRDAOK Then
                                                                'SmartCodeUpdate Parameter ini Antrieb schreiben
                                                                If (Main.IRDASetParameter(198, 77) = IRDAOK) Then
                                                                    If (Main.IRDASetParameter(199, 77) = IRDAOK) Then
                                                                        StateFabNo.Text = "OK"
                                                                        StateFabNo.ForeColor = Color.Blue
                                                                        ' Leaving here skips the shared Error block below;
                                                                        ' every failed step reaches that block.
                                                                        Exit Sub
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If

                            End If
                        End If
                    End If
                End If
            End If
        End If

        'Fehler
        StateFabNo.Text = "Error"
        StateFabNo.ForeColor = Color.Red
        Beep()

    End Sub

#End Region

#Region "TabPage3 - Menue S4"

    ''' <summary>
    ''' Only "S4" is handled; any other menu string does nothing. It sends split command (2, 2) and
    ''' polls until the device returns 1, then sends (3, 4) and polls again. Success is shown only
    ''' after both phases.
    ''' </summary>
    Private Sub IRDAGotoMenu(ByVal Menu As String)
        Dim i As Integer = 0
        Dim EndFound As Integer = 0

        If (Menu = "S4") Then
            Main.IRDACommandSetSplitted(2, 2)

            i = 0
            EndFound = 0
            ' Each poll passes the previous result back in, and polling stops after 5 tries.
            ' Example: if the third poll returns 1, the loop ends with i = 3 and the sequence goes
            ' on.
            Do While EndFound <> 1 And i <> 5
                EndFound = Main.IRDACommandSetSplitted(1, EndFound)
                i += 1
            Loop

            If (EndFound <> 1) Then
                StateS4Set.Text = "Error"
                StateS4Set.ForeColor = Color.Red
                Beep()
            Else
                ' Reached only when the first phase ended with 1; a failed first phase never sends
                ' the second command.
                Main.IRDACommandSetSplitted(3, 4)

                i = 0
                EndFound = 0
                Do While EndFound <> 1 And i <> 5
                    EndFound = Main.IRDACommandSetSplitted(1, EndFound)
                    i += 1
                Loop

                If (EndFound <> 1) Then
                    StateS4Set.Text = "Error"
                    StateS4Set.ForeColor = Color.Red
                    Beep()
                Else
                    StateS4Set.Text = "In das Menü S4 gesprungen OK"
                    StateS4Set.ForeColor = Color.Blue
                End If
            End If
        End If

    End Sub

#End Region

#Region "TabPage7 - Backup"


    ''' <summary>
    ''' Sends split command (0, 20) and polls for a result of 1 up to 10 times, twice the limit used
    ''' in `IRDAGotoMenu`, then reports OK or Error.
    ''' </summary>
    Private Sub fmBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmBackup.Click
        Dim i As Integer = 0
        Dim EndFound As Integer = 0

        StateBackup.Text = "Wait"
        StateBackup.ForeColor = Color.Red

        Main.IRDACommandSetSplitted(0, 20)
        ' This loop runs on the event thread, so the form stays busy until the device answers or
        ' the 10 tries are used up.
        Do While EndFound <> 1 And i <> 10
            EndFound = Main.IRDACommandSetSplitted(1, EndFound)
            i += 1
        Loop

        If (EndFound <> 1) Then
            StateBackup.Text = "Error"
            StateBackup.ForeColor = Color.Red
            Beep()
        Else
            StateBackup.Text = "OK"
            StateBackup.ForeColor = Color.Blue
        End If

    End Sub

#End Region

#Region "TabPage8 - Save"

    ''' <summary>
    ''' Filled `ByRef` by `IRDAGetFullID`; `ShortID` is then passed to `IRDASetID` to select the
    ''' device before parameter access.
    ''' </summary>
    Private ShortID As Integer
    Private LongID As Integer

    ''' <summary>
    ''' Set only when the save dialog returns OK, and read by `SaveParameterToDisk`.
    ''' </summary>
    Private myFileName As String
    Private FirmwareVersion As Integer
    ''' <summary>
    ''' 0 runs the connection state machine; 1 and 2 run the background parameter read, followed by
    ''' save or print respectively.
    ''' </summary>
    Private TimerType As Byte = 0 '1 = Save / 2 = print
    Private SmartCodeUpdate As Byte = 0

    ''' <summary>
    ''' Index range 0 to 300. The timer read fills 0 to 299, the file writer outputs 0 to 300, and
    ''' printing copies 0 to 299.
    ''' </summary>
    Private pL(300) As Integer
    ''' <summary>
    ''' Index of the parameter read on the current tick during a save or print read; 300 marks
    ''' completion.
    ''' </summary>
    Private TimerCount As Integer = 0

    ''' <summary>
    ''' Serial number halves read in the `checkKomm` step and shown in the status text.
    ''' </summary>
    Private FabNoL As Integer
    Private FabNoH As Integer
    Private ElFabNoL As Integer
    Private ElFabNoH As Integer

    ''' <summary>
    ''' The four serial data words read from parameters 48, 49, 58 and 59 on each `checkKomm` pass.
    ''' </summary>
    Private ElSerie1 As Integer
    Private ElSerie2 As Integer
    Private ElSerie3 As Integer
    Private ElSerie4 As Integer

    ''' <summary>
    ''' Copy of the serial data taken after the last complete `ReadParameter`. A mismatch with
    ''' `ElSerie1`..4 is what triggers a fresh read.
    ''' </summary>
    Private ElSerieAkt1 As Integer
    Private ElSerieAkt2 As Integer
    Private ElSerieAkt3 As Integer
    Private ElSerieAkt4 As Integer


    ''' <summary>
    ''' Starts the same background read as Save, but ends by printing instead of saving.
    ''' </summary>
    Private Sub lbParameterList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbParameterList.Click
        TimerType = 2
        TimerCount = -1
        lbAbort.Visible = True
        lbAbort.Enabled = True

    End Sub

    ''' <summary>
    ''' Creates a new `Main` form instance only to use its `PrintDocument1`, and copies the values
    ''' into its 2-D `pL` before printing. Cancelling the dialog copies and prints nothing.
    ''' </summary>
    Private Sub PrintParameterList()
        Dim i As Integer

        Try
            ' Create an instance of the print document.

            Dim pd As New Main()
            ' Assign it to a print dialog.
            Dim pDialog As New PrintDialog()
            pDialog.Document = pd.PrintDocument1
            Dim result As DialogResult = pDialog.ShowDialog()

            If (result = DialogResult.OK) Then
                ' Copies only indexes 0 to 299 into column 1 of the print form's array.
                For i = 0 To 299
                    pd.pL(i, 1) = pL(i)
                Next
                pd.PrintDocument1.Print()
            End If
        Catch ex As Exception
            MessageBox.Show("An error occurred printing the file - " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each tick runs at most one mode: the connection state machine when `TimerType` is 0, or one
    ''' step of the parameter read when it is 1 or 2.
    ''' </summary>
    Private Sub Timer_Work_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Work.Tick
        Dim Resman As ResourceManager = New ResourceManager(GetType(Dictionary))
        Dim Switch As Integer
        Dim StopTimerType As Integer

        ' While a save or print read is running, this block is skipped, so no connection checks
        ' use the port at the same time.
        If TimerType = 0 Then

            fmIrdaError.Text = Format(Main.IRDAErrorNumber, "0")
            fmDLLVersion.Text = Main.IRDADLLVersion

            '---- Kommunikation Prüfen
            If (fmTimerStatus.Text = "") Then
                'Freigabe auf ComPort1 prüfen
                If (Main.ComPortOpen(fmmyCom.Text, ShortID, LongID) <> IRDAOK) Then

                    If (Main.IRDAErrorNumber = "10011") Then
                        fmMaxautoWizzardOK1.Visible = True
                        fmMaxautoWizzardOK2.Visible = False
                        fmMaxautoWizzardOK3.Visible = False
                        fmMaxautoWizzardOK4.Visible = False

                        lbMaxautoWizzardText5.Text = ""

                    ElseIf (Main.IRDAErrorNumber = "10011") Then
                        fmMaxautoWizzardOK1.Visible = True
                        fmMaxautoWizzardOK2.Visible = True
                        fmMaxautoWizzardOK3.Visible = False
                        fmMaxautoWizzardOK4.Visible = False

                        lbMaxautoWizzardText5.Text = ""
                    Else
                        fmMaxautoWizzardOK1.Visible = False
                        fmMaxautoWizzardOK2.Visible = False
                        fmMaxautoWizzardOK3.Visible = False
                        fmMaxautoWizzardOK4.Visible = False

                        lbMaxautoWizzardText5.Text = ""
                    End If

                Else
                    ' A successful port open moves to "checkKomm", which the next test below
                    ' handles in the same tick.
                    fmTimerStatus.Text = "checkKomm"
                    fmMaxautoWizzardOK1.Visible = True
                    fmMaxautoWizzardOK2.Visible = True
                    fmMaxautoWizzardOK3.Visible = False
                    fmMaxautoWizzardOK4.Visible = False

                    lbMaxautoWizzardText5.Text = ""

                End If

            End If

            ' On any failure here except an ID problem, the state stays "checkKomm", so the whole
            ' sequence is retried on the next tick.
            If fmTimerStatus.Text = "checkKomm" Then
                'Kommunikation prüfen
                If (Main.IRDAGetFullID(ShortID, LongID) <> IRDAOK) Then

                    fmMaxautoWizzardOK3.Visible = False
                    lbMaxautoWizzardText5.Text = ""

                    ' A failed ID read closes and reopens the port before the next attempt.
                    Main.IRDAComPortClose()
                    Main.IRDAOpenPort(fmmyCom.Text)

                Else

                    If Main.IRDASetID(ShortID) <> IRDAOK Then
                        fmMaxautoWizzardOK3.Visible = False
                        lbMaxautoWizzardText5.Text = ""
                    Else

                        ' Any failed read from here on jumps to `Fehler`. That clears `TimerType`
                        ' and beeps, but leaves the state at "checkKomm".
                        If (Main.IRDAReadParameter(20, FabNoL) <> IRDAOK) OrElse (Main.IRDAReadParameter(21, FabNoH) <> IRDAOK) Then
                            GoTo Fehler
                        Else
                            lbMaxautoWizzardText5.Text = Resman.GetString("lbFabNr") & ": " & Format(FabNoH, "00000")
                            lbMaxautoWizzardText5.Text = lbMaxautoWizzardText5.Text & " " & Format(FabNoL, "00000")

                            If (Main.IRDAReadParameter(27, ElFabNoL) <> IRDAOK) OrElse (Main.IRDAReadParameter(28, ElFabNoH) <> IRDAOK) Then
                                GoTo Fehler
                            Else
                                lbMaxautoWizzardText5.Text = lbMaxautoWizzardText5.Text & vbCrLf & Resman.GetString("lbElFabNr") & ": " & Format(ElFabNoH, "00000")
                                lbMaxautoWizzardText5.Text = lbMaxautoWizzardText5.Text & " " & Format(ElFabNoL, "00000")

                                If (Main.IRDAReadParameter(48, ElSerie1) <> IRDAOK) OrElse (Main.IRDAReadParameter(49, ElSerie2) <> IRDAOK) OrElse (Main.IRDAReadParameter(58, ElSerie3) <> IRDAOK) OrElse (Main.IRDAReadParameter(59, ElSerie4) <> IRDAOK) Then
                                    GoTo Fehler
                                Else
                                    ' The serial line is shown only when all four words differ
                                    ' from zero; the comparison below uses them in either case.
                                    If (ElSerie1 <> 0) And (ElSerie2 <> 0) And (ElSerie3 <> 0) And (ElSerie4 <> 0) Then
                                        lbMaxautoWizzardText5.Text = lbMaxautoWizzardText5.Text & vbCrLf & Resman.GetString("lbElSerie") & ": " & Hex(ElSerie1) & "-" & Hex(ElSerie2) & "-" & Hex(ElSerie3) & "-" & Hex(ElSerie4)
                                    End If

                                    If Main.IRDAReadValue(24, Switch) <> IRDAOK Then
                                        GoTo Fehler
                                    Else
                                        lbMaxautoWizzardText5.Text = lbMaxautoWizzardText5.Text & vbCrLf & "Firmware: " & Main.FirmwareToString(Switch)

                                        ' A full form reload happens only when the connected
                                        ' device's serial data differs from what was last loaded,
                                        ' e.g. after swapping devices.
                                        If (ElSerie1 <> ElSerieAkt1) Or (ElSerie2 <> ElSerieAkt2) Or (ElSerie3 <> ElSerieAkt3) Or (ElSerie4 <> ElSerieAkt4) Then
                                            Call ReadParameter()
                                        End If

                                        ' Setting "checkSwitch" here lets the next block check the
                                        ' switch in the same tick.
                                        fmTimerStatus.Text = "checkSwitch"
                                        fmMaxautoWizzardOK3.Visible = True
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            'Schalterstellung prüfen
            If fmTimerStatus.Text = "checkSwitch" Then
                ' The condition needs the high byte of value 19 to equal 3. For example, 773 gives
                ' Int(773 / 256) = 3 and passes, while 512 gives 2 and keeps waiting. A failed
                ' read drops back to "checkKomm".
                If Main.IRDAReadValue(19, Switch) <> IRDAOK Then
                    fmTimerStatus.Text = "checkKomm"
                    fmMaxautoWizzardOK4.Visible = False
                Else
                    If Int(Switch / 256) = 3 Then
                        fmTimerStatus.Text = "OK"
                        fmMaxautoWizzardOK4.Visible = True
                    Else
                        fmMaxautoWizzardOK4.Visible = False
                    End If
                End If
            End If

            ' In the OK state, value 19 is rechecked on every tick. A high byte other than 3
            ' returns to "checkSwitch", and a read failure returns to "checkKomm".
            If fmTimerStatus.Text = "OK" Then

                'auf switchoff prüfen
                If Main.IRDAReadValue(19, Switch) <> IRDAOK Then
                    fmTimerStatus.Text = "checkKomm"
                    fmMaxautoWizzardOK4.Visible = False
                Else
                    If Int(Switch / 256) <> 3 Then
                        fmTimerStatus.Text = "checkSwitch"
                        fmMaxautoWizzardOK4.Visible = False
                    End If
                End If

            End If

            ' The three labels sharing text key lbTW21Text7 turn red while the switch check is
            ' pending and black in all other states.
            If fmTimerStatus.Text = "checkSwitch" Then

                lbTabPage5Info2.ForeColor = Color.Red
                lbTabPage5Info4.ForeColor = Color.Red
                lbTabPage6Info2.ForeColor = Color.Red

            Else

                lbTabPage5Info2.ForeColor = Color.Black
                lbTabPage5Info4.ForeColor = Color.Black
                lbTabPage6Info2.ForeColor = Color.Black

            End If

        End If
        '************ Ende TimerType = 0 ***************

        If (TimerType = 1 Or TimerType = 2) Then

            ' A disabled abort button means the user cancelled the read, so it ends through the
            ' error path.
            If lbAbort.Enabled = False Then
                GoTo Fehler
            Else


                ' One parameter per tick keeps the form responsive; ticks 0 to 299 read, and tick
                ' 300 finishes.
                TimerCount = TimerCount + 1

                ' After the last parameter, the firmware value is read for the file's version
                ' line, before the dialog opens.
                If TimerCount = 300 Then
                    FirmwareVersion = 0 'Falls der Antrieb zwischendurch ausgeschaltet wurde
                    If Main.IRDAReadValue(24, FirmwareVersion) <> IRDAOK Then
                        GoTo Fehler
                    Else

                        ' `TimerType` is cleared before the dialog or print starts, so further
                        ' ticks go back to connection checking.
                        StopTimerType = TimerType
                        TimerType = 0
                        lbAbort.Visible = False
                        fmSaveStatus.Value = 0

                        'SaveParameterToFile 
                        If (StopTimerType = 1) Then
                            SaveToDiskAsDialog()

                        End If

                        If (StopTimerType = 2) Then
                            'Printing ParameterList
                            Call PrintParameterList()
                        End If
                    End If


                Else
                    ' Reads parameter number `TimerCount` straight into the same slot of `pL`.
                    ' Progress is `TimerCount` / 3, e.g. 150 gives 50.
                    If (Main.IRDAReadParameter(TimerCount, pL(TimerCount)) <> IRDAOK) Then
                        MsgBox("Communication Error")
                        GoTo Fehler
                    Else
                        'Save ProgressBar Update
                        fmSaveStatus.Value = TimerCount / 3
                    End If
                End If
            End If
        End If

        Exit Sub
' Common error exit for both modes: ends any running read, clears progress, hides abort and beeps.
' The state text is left as it is.
Fehler:
        TimerType = 0 'Error
        fmSaveStatus.Value = 0
        lbAbort.Visible = False
        Beep()


    End Sub
#End Region

#Region "KeyButtonPressAndLabelTextSet"

    ''' <summary>
    ''' Each Forward or Back button selects a neighbouring tab, which also fires the tab-change
    ''' handler above.
    ''' </summary>
    Private Sub lbTabPage1Forward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbTabPage1Forward.Click
        lbTabPage.SelectedTab = TabPage2
    End Sub

    Private Sub lbTabPage2Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbTabPage2Back.Click
        lbTabPage.SelectedTab = TabPage1
    End Sub

    Private Sub lbTabPage2Forward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbTabPage2Forward.Click
        lbTabPage.SelectedTab = TabPage3
    End Sub

    Private Sub lbTabPage3Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbTabPage3Back.Click
        lbTabPage.SelectedTab = TabPage2
    End Sub

    Private Sub lbTabPage3Forward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbTabPage3Forward.Click
        lbTabPage.SelectedTab = TabPage4
    End Sub

    Private Sub lbTabPage4Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbTabPage4Back.Click
        lbTabPage.SelectedTab = TabPage3
    End Sub

    Private Sub lbTabPage4Forward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbTabPage4Forward.Click
        lbTabPage.SelectedTab = TabPage5
    End Sub

    Private Sub lbTabPage5Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbTabPage5Back.Click
        lbTabPage.SelectedTab = TabPage4
    End Sub

    Private Sub lbTabPage5Forward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbTabPage5Forward.Click
        lbTabPage.SelectedTab = TabPage6
    End Sub

    Private Sub lbTabPage6Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbTabPage6Back.Click
        lbTabPage.SelectedTab = TabPage5
    End Sub

    Private Sub lbTabPage6Forward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbTabPage6Forward.Click
        lbTabPage.SelectedTab = TabPage7
    End Sub

    Private Sub lbTabPage7Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbTabPage7Back.Click
        lbTabPage.SelectedTab = TabPage6
    End Sub

    Private Sub lbTabPage7Forward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbTabPage7Forward.Click
        lbTabPage.SelectedTab = TabPage8
    End Sub

    Private Sub lbTabPage8Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbTabPage8Back.Click
        lbTabPage.SelectedTab = TabPage7
    End Sub

    Private Sub lbTabPage8Forward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbTabPage8Forward.Click
        ' Forward on the last tab wraps to the first tab.
        lbTabPage.SelectedTab = TabPage1
    End Sub

    ''' <summary>
    ''' Loads all captions from the localized `Dictionary` resources on each call.
    ''' </summary>
    Private Sub Beschriftung()
        Dim Resman As ResourceManager = New ResourceManager(GetType(Dictionary))

        'TabPage WizzardComPort (11)
        lbMaxautoWizzardText1.Text = Resman.GetString("lbTW21Text2")
        lbMaxautoWizzardText2.Text = Resman.GetString("lbTW21Text3")
        lbMaxautoWizzardText3.Text = Resman.GetString("lbTW21Text4")
        lbMaxautoWizzardText4.Text = Resman.GetString("lbTW21Text5")
        ' Left blank here; `Timer_Work_Tick` fills it with the device data once communication is
        ' confirmed.
        lbMaxautoWizzardText5.Text = ""
        lbMaxautoWizzardText6.Text = Resman.GetString("lbTW22Text8")


        'TabPage FabNr (1)
        TabPage1.Text = Resman.GetString("lbFabNrAllgem")
        'TabPage GMR (2)
        TabPage2.Text = Resman.GetString("lbGMR")
        'TabPage MenueS4 (3)
        TabPage3.Text = Resman.GetString("lbMenueS4")
        'TabPage Language (4)
        TabPage4.Text = Resman.GetString("lbSprache")
        'TabPage Offset (5)
        TabPage5.Text = Resman.GetString("lbOffset")
        'TabPage Torque (6)
        TabPage6.Text = Resman.GetString("lbTorque")
        'TabPage Backup (7)
        TabPage7.Text = Resman.GetString("lbBackup")
        'TabPage Save (8)
        TabPage8.Text = Resman.GetString("lbSave")

        'TabPage FabNr (1)
        lbFabNr.Text = Resman.GetString("lbFabNr")
        lbElFabNr.Text = Resman.GetString("lbElFabNr")
        fmRefresh.Text = Resman.GetString("fmRefresh")
        lbTabPage1Forward.Text = Resman.GetString("lbNext")

        'TabPage GMR (2)
        lbTabPage2Info1.Text = Resman.GetString("lbTabPage2Info1")
        lbCalibGMR.Text = Resman.GetString("bCW6Save")
        lbTabPage2Forward.Text = Resman.GetString("lbNext")
        lbTabPage2Back.Text = Resman.GetString("lbBack")

        'TabPage MenueS4 (3)
        lbTabPage3Info1.Text = Resman.GetString("lbTabPage3Info1")
        lbTabPage3Forward.Text = Resman.GetString("lbNext")
        lbTabPage3Back.Text = Resman.GetString("lbBack")

        'TabPage Language (4)
        lbSprache.Text = Resman.GetString("lbSprache")
        lbPotiSinn.Text = Resman.GetString("lbPotiSinn")
        lbTabPage4Forward.Text = Resman.GetString("lbNext")
        lbTabPage4Back.Text = Resman.GetString("lbBack")

        'TabPage Offset (5)
        lbTabPage5Info1.Text = Resman.GetString("lbTabPage5Info1")
        ' Three labels on tabs 5 and 6 share one text key; `Timer_Work_Tick` colors them according
        ' to the switch state.
        lbTabPage5Info2.Text = Resman.GetString("lbTW21Text7")
        lbDrehmoOffsetLinks.Text = Resman.GetString("lbDrehmoOffsetLinks")
        lbTabPage5Info3.Text = Resman.GetString("lbTabPage5Info3")
        lbTabPage5Info4.Text = Resman.GetString("lbTW21Text7")
        lbDrehmoOffsetRechts.Text = Resman.GetString("lbDrehmoOffsetRechts")
        lbTabPage5Forward.Text = Resman.GetString("lbNext")
        lbTabPage5Back.Text = Resman.GetString("lbBack")

        'TabPage Torque (6)
        lbTabPage6Info1.Text = Resman.GetString("lbTabPage6Info1")
        lbTabPage6Info2.Text = Resman.GetString("lbTW21Text7")
        lbTabPage6Info3.Text = Resman.GetString("lbTabPage6Info2")
        lbTabPage6Info4.Text = Resman.GetString("lbTabPage6Info2")
        lbTabPage6Info5.Text = Resman.GetString("lbTabPage6Info4")
        lbTabPage6Info6.Text = Resman.GetString("lbTabPage6Info4")
        lbDrehmoKalibLinks.Text = Resman.GetString("lbDrehmoKalibLinks")
        lbDrehmoKalibRechts.Text = Resman.GetString("lbDrehmoKalibRechts")
        lbMaxMAuf.Text = Resman.GetString("lbMaxMAuf")
        lbMaxMZu.Text = Resman.GetString("lbMaxMZu")
        lbLimitM.Text = Resman.GetString("lbLimitM")
        lbTabPage6Forward.Text = Resman.GetString("lbNext")
        lbTabPage6Back.Text = Resman.GetString("lbBack")

        'TabPage Backup (7)
        lbTabPage7Info1.Text = Resman.GetString("lbTabPage7Info1")
        fmBackup.Text = Resman.GetString("lbBackup")
        lbTabPage7Forward.Text = Resman.GetString("lbNext")
        lbTabPage7Back.Text = Resman.GetString("lbBack")

        'TabPage Save (8)
        lbTabPage8Info1.Text = Resman.GetString("lbTabPage8Info1")
        lbSave.Text = Resman.GetString("lbSave")
        lbAbort.Text = Resman.GetString("lbCancel")
        lbParameterList.Text = Resman.GetString("lbParameterlist")
        ' The last tab's Forward button uses the "mNew" text, because it wraps to the first tab.
        lbTabPage8Forward.Text = Resman.GetString("mNew")
        lbTabPage8Back.Text = Resman.GetString("lbBack")

    End Sub

    ''' <summary>
    ''' Loads 13 parameters into the form fields in a fixed order and stops at the first failed
    ''' read. Fields filled before the failure keep their new values.
    ''' </summary>
    Private Sub ReadParameter()
        Dim TempValue As Integer
        ' The progress step is 100 / 14, about 7.14; the integer `Value` property rounds each sum,
        ' so 13 steps end near 93 before the bar is reset.
        Dim Step_Renamed As Double = 100 / 14

        'Data Read
        fmReadParameterStatus.Visible = True
        fmReadParameterStatus.Value = 0

        ' The work timer is stopped so its ticks cannot use the port during the read; both exits
        ' turn it back on.
        Timer_Work.Enabled = False

        If (Main.IRDAGetFullID(ShortID, LongID) = IRDAOK AndAlso Main.IRDASetID(ShortID) = IRDAOK) Then
            'fmLimitM
            If (Main.IRDAReadParameter(15, TempValue) = IRDAOK) Then
                fmLimitM.Text = TempValue
                fmReadParameterStatus.Value = fmReadParameterStatus.Value + Step_Renamed

                'fmMaxMAuf
                If (Main.IRDAReadParameter(2, TempValue) = IRDAOK) Then
                    fmMaxMAuf.Text = TempValue
                    fmReadParameterStatus.Value = fmReadParameterStatus.Value + Step_Renamed

                    'fmMaxMZu
                    If (Main.IRDAReadParameter(3, TempValue) = IRDAOK) Then
                        fmMaxMZu.Text = TempValue
                        fmReadParameterStatus.Value = fmReadParameterStatus.Value + Step_Renamed

                        'fmDrehmoOffsetLinks
                        If (Main.IRDAReadParameter(133, TempValue) = IRDAOK) Then
                            fmDrehmoOffsetLinks.Text = TempValue
                            fmReadParameterStatus.Value = fmReadParameterStatus.Value + Step_Renamed

                            'fmDrehmoOffsetRechts 
                            If (Main.IRDAReadParameter(134, TempValue) = IRDAOK) Then
                                fmDrehmoOffsetRechts.Text = TempValue
                                fmReadParameterStatus.Value = fmReadParameterStatus.Value + Step_Renamed

                                'fmDrehmoKalibLinks 
                                If (Main.IRDAReadParameter(138, TempValue) = IRDAOK) Then
                                    ' Parameters 138 and 139 hold the factors times 100, so 125
                                    ' shows as 1.25, the inverse of `SetDELCal_Click`.
                                    fmDrehmoKalibLinks.Text = TempValue / 100
                                    fmReadParameterStatus.Value = fmReadParameterStatus.Value + Step_Renamed

                                    'fmDrehmoKalibRechts 
                                    If (Main.IRDAReadParameter(139, TempValue) = IRDAOK) Then
                                        fmDrehmoKalibRechts.Text = TempValue / 100
                                        fmReadParameterStatus.Value = fmReadParameterStatus.Value + Step_Renamed

                                        'fmSprache 
                                        If (Main.IRDAReadParameter(19, TempValue) = IRDAOK) Then
                                            fmSprache.SelectedValue = TempValue
                                            fmReadParameterStatus.Value = fmReadParameterStatus.Value + Step_Renamed

                                            'fmPotiSinn 
                                            If (Main.IRDAReadParameter(11, TempValue) = IRDAOK) Then
                                                fmPotiSinn.Text = TempValue
                                                fmReadParameterStatus.Value = fmReadParameterStatus.Value + Step_Renamed

                                                'fmFabNrL 
                                                If (Main.IRDAReadParameter(20, TempValue) = IRDAOK) Then
                                                    fmFabNrL.Text = TempValue
                                                    fmReadParameterStatus.Value = fmReadParameterStatus.Value + Step_Renamed

                                                    'fmFabNrH 
                                                    If (Main.IRDAReadParameter(21, TempValue) = IRDAOK) Then
                                                        fmFabNrH.Text = TempValue
                                                        fmReadParameterStatus.Value = fmReadParameterStatus.Value + Step_Renamed

                                                        'fmElFabNrL 
                                                        If (Main.IRDAReadParameter(27, TempValue) = IRDAOK) Then
                                                            fmElFabNrL.Text = TempValue
                                                            fmReadParameterStatus.Value = fmReadParameterStatus.Value + Step_Renamed

                                                            'fmElFabNrH 
                                                            If (Main.IRDAReadParameter(28, TempValue) = IRDAOK) Then
                                                                fmElFabNrH.Text = TempValue
                                                                fmReadParameterStatus.Value = fmReadParameterStatus.Value + Step_Renamed

                                                                ' Reached only after all 13 reads succeed.
                                                                fmReadParameterStatus.Value = 0
                                                                fmReadParameterStatus.Visible = False

                                                                Timer_Work.Enabled = True
                                                                ' Recording the serial data as loaded stops
                                                                ' `Timer_Work_Tick` from re-reading the same device.
                                                                ElSerieAkt1 = ElSerie1
                                                                ElSerieAkt2 = ElSerie2
                                                                ElSerieAkt3 = ElSerie3
                                                                ElSerieAkt4 = ElSerie4
                                                                Exit Sub

                                                            End If
                                                        End If
                                                    End If
                                                End If

                                            End If
                                        End If
                                    End If

                                End If

                            End If
                        End If
                    End If
                End If
            End If
        End If

        'Reading Parameter Error = Reactivate Timer
        fmReadParameterStatus.Visible = False
        ' On failure `ElSerieAkt` is unchanged, so the next time the `checkKomm` step completes, a
        ' full read is attempted again.
        MsgBox("Error nicht alle Parameter wurden gelesen")
        Timer_Work.Enabled = True

    End Sub

#End Region

    ''' <summary>
    ''' Manual reload of the form fields, regardless of whether the serial data has changed.
    ''' </summary>
    Private Sub fmRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmRefresh.Click
        Call ReadParameter()

    End Sub
End Class
End Namespace
