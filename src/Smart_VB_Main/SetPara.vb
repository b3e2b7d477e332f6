' Drives a device over an IrDA link through Main's IRDA routines and shows its progress on this
' form. The SP_Timer_State tick runs a connection state machine kept in fmSPTimerStatus.Text:
' empty (open the port), "checkKomm" (fetch IDs and identification data), "checkSwitch" (wait for
' the switch), then "OK" (keep polling). When TimerType is 1 or 2, each tick instead reads one
' parameter into pL. After the last read, pL is either saved to a .dat file or copied into Main's
' print document. SP_Timer_Work fades the colours of "State" controls, and closing or deactivating
' the form stops both timers.
Imports System.Resources
Imports System.runtime.InteropServices.Marshal
Imports System.IO

Namespace Smart_VB_Main
Public Class SetPara
    ''' <summary>
    ''' Chooses the branch the state tick runs. 1 and 2 both run the parameter read loop, then save
    ''' or print. ExitWithError sets it back to 0.
    ''' </summary>
    Dim TimerType As Byte = 0 ' 0 = Normaler Timer    1 = Mit Abbruch Möglkeit
    ''' <summary>
    ''' Counts ticks of the read loop and also serves as the parameter number read on that tick. The
    ''' value 300 ends the loop.
    ''' </summary>
    Dim TimerCount As Integer = 0
    ''' <summary>
    ''' Holds indices 0 to 300. The read loop increments before reading and finishes at 300, so it
    ''' fills 1 to 299.
    ''' </summary>
    Dim pL(300) As Integer
    Dim ShortID As Integer
    Dim LongID As Integer
    Dim myFileName As String
    ''' <summary>
    ''' Read from value 24 once the read loop reaches 300. It is written as the last line of the
    ''' saved file.
    ''' </summary>
    Dim FirmwareVersion As Integer
    Dim SmartCodeUpdate As Byte = 0

    Dim FabNoL As Integer
    Dim FabNoH As Integer
    Dim ElFabNoL As Integer
    Dim ElFabNoH As Integer
    Dim ElSerie1 As Integer
    Dim ElSerie2 As Integer
    Dim ElSerie3 As Integer
    Dim ElSerie4 As Integer

    ''' <summary>
    ''' Zeroed on load and copied from ElSerie1..4 in ReadParameter.
    ''' </summary>
    Dim ElSerieAkt1 As Integer
    Dim ElSerieAkt2 As Integer
    Dim ElSerieAkt3 As Integer
    Dim ElSerieAkt4 As Integer
    ''' <summary>
    ''' Return codes compared against the results of Main's IRDA calls.
    ''' </summary>
    Shared IRDAOK As Byte = 1
    Shared IRDAFailed As Byte = 0


    ''' <summary>
    ''' Any result other than IRDAOK is reported as IRDAFailed.
    ''' </summary>
    Private Function SetOneParameter(ByVal ParameterNo As Integer, ByVal ParameterValue As Integer) As Integer
        If Main.IRDASetParameter(ParameterNo, ParameterValue) = IRDAOK Then
            Return IRDAOK
        Else
            Return IRDAFailed
        End If
    End Function

    ''' <summary>
    ''' Reads device value ValueNo and writes it to parameter ParameterNo. A failed read skips the
    ''' write. ValueValue is ByRef, so the caller receives the read value even when the write fails.
    ''' </summary>
    Private Function SetOneValue(ByVal ValueNo As Integer, ByVal ParameterNo As Integer, ByRef ValueValue As Integer) As Integer
        If Main.IRDAReadValue(ValueNo, ValueValue) = IRDAOK Then
            If Main.IRDASetParameter(ParameterNo, ValueValue) = IRDAOK Then
                Return IRDAOK
            Else
                Return IRDAFailed
            End If
        Else
            Return IRDAFailed
        End If
    End Function

    ''' <summary>
    ''' On closing, closes the port and stops both timers so no later tick works on the closed link.
    ''' </summary>
    Private Sub MaxautoWizzard_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closing
        Main.IRDAComPortClose()
        SP_Timer_State.Enabled = False
        SP_Timer_Work.Enabled = False
    End Sub

    ''' <summary>
    ''' Resets the ElSerieAkt copies before starting both timers.
    ''' </summary>
    Private Sub Wizzard_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Sprache As New ResourceManager(GetType(Dictionary))

        Beschriftung()

        ElSerieAkt1 = 0
        ElSerieAkt2 = 0
        ElSerieAkt3 = 0
        ElSerieAkt4 = 0

        SP_Timer_State.Enabled = True
        SP_Timer_Work.Enabled = True
    End Sub

    Private Sub lbAbort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbAbort.Click
        lbAbort.Enabled = False ' Abbrechen durch Benutzer
    End Sub

    ''' <summary>
    ''' Builds the default name from pL(21) and pL(20) padded to four digits. For example, 12 and
    ''' 345 give "0012 0345.dat". If the user cancels, nothing is saved.
    ''' </summary>
    Private Sub SaveToDiskAsDialog()
        Dim dlgSave As New SaveFileDialog()

        dlgSave.DefaultExt = "dat"
        dlgSave.Filter = "SMART Dat File (*.dat)|*.dat"
        dlgSave.InitialDirectory = mySPStandardPath.Text
        dlgSave.FileName = Format(pL(21), "0000") & " " & Format(pL(20), "0000") & ".dat"
        If dlgSave.ShowDialog() = DialogResult.OK Then
            myFileName = dlgSave.FileName
            SaveParameterToDisk()
        End If
    End Sub

    ''' <summary>
    ''' Writes one line per index from 0 to 300. Str puts a leading space before non-negative
    ''' numbers, so index 5 holding 17 becomes " 5 :  17". With a Maximum of 100, the progress at i
    ''' = 150 is 100/300*150 = 50. An empty myFileName writes nothing. Finally closes the writer
    ''' even after an error.
    ''' </summary>
    Private Sub SaveParameterToDisk()
        Dim objWriter As StreamWriter = Nothing
        Dim i As Integer
        Dim Sprache As New ResourceManager(GetType(Dictionary))

        Try
            If myFileName <> "" Then
                objWriter = File.CreateText(myFileName)
                fmSaveStatus.Value = 0
                For i = 0 To 300
                    objWriter.WriteLine(Str(i) & " : " & Str(pL(i)))
                    fmSaveStatus.Value = CInt(fmSaveStatus.Maximum / 300 * i)
                Next
                ' The version line comes after all 301 parameter lines.
                objWriter.WriteLine(" Ver : " & Main.FirmwareToString(FirmwareVersion))

                objWriter.Flush()
            End If

        Catch ex As Exception
            MsgBox(Sprache.GetString("SafeParameterError") & vbCrLf & vbCrLf & ex.Message)
        Finally
            If Not objWriter Is Nothing Then
                objWriter.Close()
            End If
        End Try
    End Sub

    Private Sub lbSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbSave.Click

    End Sub


    Private Sub Timer_State_Tick(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub lbParameterList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbParameterList.Click

    End Sub

    ''' <summary>
    ''' Uses a new Main instance only as the holder of the print document. pL(0..299) is copied into
    ''' column 1 of its two-dimensional pL, and only when the user confirms the print dialog.
    ''' </summary>
    Private Sub PrintParameterList()
        Try

            Dim Smart_VB_Main As New Main()

            Dim oPrevDialog As New PrintDialog()
            Dim result As DialogResult
            Dim i As Integer

            oPrevDialog.Document = Smart_VB_Main.PrintDocument1
            result = oPrevDialog.ShowDialog()
            If result = DialogResult.OK Then
                For i = 0 To 299
                    Smart_VB_Main.pL(i, 1) = pL(i)
                Next
                Smart_VB_Main.PrintDocument1.Print()
            End If
        Catch ep As Exception
            MessageBox.Show("An error occurred printing the file - " + ep.Message)
        End Try
    End Sub

    ''' <summary>
    ''' For each control whose name starts with "State", while green is below 240: a control with
    ''' full red gets green and blue raised by 10, and one with full blue gets red and green raised.
    ''' This fades it toward white. Starting from pure red, it takes 24 ticks to reach green 240,
    ''' where it stops.
    ''' </summary>
    Private Sub SP_Timer_Work_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SP_Timer_Work.Tick
        Dim ctrl As Control

        For Each ctrl In Me.Controls
            If Mid(ctrl.Name, 1, 5) = "State" Then
                If ctrl.ForeColor.G < 240 Then
                    If ctrl.ForeColor.R = 255 Then ctrl.ForeColor = Color.FromArgb(0, 255, ctrl.ForeColor.G + 10, ctrl.ForeColor.B + 10)
                    If ctrl.ForeColor.B = 255 Then ctrl.ForeColor = Color.FromArgb(0, ctrl.ForeColor.R + 10, ctrl.ForeColor.G + 10, 255)
                End If
            End If
        Next
    End Sub

    Private Sub Beschriftung()
        Dim Sprache As New ResourceManager(GetType(Dictionary))

        ' Text ohne Zuordnung Verlust von Text aber kein Absturz möglich
        lbMaxautoWizzardText1.Text = Sprache.GetString("lbTW21Text2")
        lbMaxautoWizzardText2.Text = Sprache.GetString("lbTW21Text3")
        lbMaxautoWizzardText3.Text = Sprache.GetString("lbTW21Text4")
        lbMaxautoWizzardText4.Text = Sprache.GetString("lbTW21Text5")
        lbMaxautoWizzardText5.Text = ""
        lbMaxautoWizzardText6.Text = Sprache.GetString("lbTW22Text8")
        lbSave.Text = Sprache.GetString("lbSave")
        lbAbort.Text = Sprache.GetString("lbCancel")
        lbParameterList.Text = Sprache.GetString("lbParameterlist")
    End Sub

    ''' <summary>
    ''' Pauses the work timer while stepping the progress bar from 1 to 100. It then takes the last
    ''' serial parts read by the state tick as the current ones.
    ''' </summary>
    Private Sub ReadParameter()
        Dim z As Double
        fmReadParameterStatus.Visible = True
        fmReadParameterStatus.Value = 0

        SP_Timer_Work.Enabled = False
        For z = 1 To 100
            fmReadParameterStatus.Value = CInt(z)
        Next
        fmReadParameterStatus.Value = 0
        fmReadParameterStatus.Visible = False
        SP_Timer_Work.Enabled = True

        ElSerieAkt1 = ElSerie1
        ElSerieAkt2 = ElSerie2
        ElSerieAkt3 = ElSerie3
        ElSerieAkt4 = ElSerie4

    End Sub

    ''' <summary>
    ''' Clearing the status text makes the next state tick start again with opening the port.
    ''' </summary>
    Private Sub SetPara_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        fmSPTimerStatus.Text = ""
        SP_Timer_State.Enabled = False
        SP_Timer_Work.Enabled = False
    End Sub

    ''' <summary>
    ''' The status checks run one after another in the same tick. A tick that reaches "checkSwitch"
    ''' therefore also polls the switch at once. Any failed read below jumps to ExitWithError and
    ''' leaves the status where it was, so the next tick retries.
    ''' </summary>
    Private Sub SP_Timer_State_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles SP_Timer_State.Tick
        Dim Sprache As New ResourceManager(GetType(Dictionary))
        Dim Firmware As Integer
        Dim Key As Integer

        If TimerType = 0 Then 'Normaler Timer
            ' Error number and DLL version are refreshed on every normal tick, whatever the state.
            fmSPIrdaError.Text = Format(Main.IRDAErrorNumber(), "0")
            fmSPDLLVersion.Text = Main.IRDADLLVersion()

            ' Only a successful open moves the status to "checkKomm", with the first two OK marks
            ' shown.
            If fmSPTimerStatus.Text = "" Then
                If Main.ComPortOpen(fmSPmyCom.Text, ShortID, LongID) <> IRDAOK Then
                    If Main.IRDAErrorNumber() = "10011" Then
                        fmSPOK1.Visible = True
                        fmSPOK2.Visible = False
                        fmSPOK3.Visible = False
                        fmSPOK4.Visible = False
                        lbMaxautoWizzardText5.Text = ""
                    ElseIf Main.IRDAErrorNumber() = "10011" Then
                        fmSPOK1.Visible = True
                        fmSPOK2.Visible = True
                        fmSPOK3.Visible = False
                        fmSPOK4.Visible = False
                        lbMaxautoWizzardText5.Text = ""
                    Else
                        fmSPOK1.Visible = False
                        fmSPOK2.Visible = False
                        fmSPOK3.Visible = False
                        fmSPOK4.Visible = False
                        lbMaxautoWizzardText5.Text = ""
                    End If
                Else
                    fmSPTimerStatus.Text = "checkKomm"
                    fmSPOK1.Visible = True
                    fmSPOK2.Visible = True
                    fmSPOK3.Visible = False
                    fmSPOK4.Visible = False
                    lbMaxautoWizzardText5.Text = ""
                End If
            End If


            ' If fetching the ID fails, the port is closed and reopened and the status stays
            ' "checkKomm" for the next tick.
            If fmSPTimerStatus.Text = "checkKomm" Then
                'Kommunikation testen und ID holen
                If Main.IRDAGetFullID(ShortID, LongID) <> IRDAOK Then
                    fmSPOK3.Visible = False
                    lbMaxautoWizzardText5.Text = ""
                    Main.IRDAComPortClose()
                    Main.IRDAOpenPort(fmSPmyCom.Text)
                Else
                    If Main.IRDASetID(ShortID) <> IRDAOK Then
                        fmSPOK3.Visible = False
                        lbMaxautoWizzardText5.Text = ""
                    Else
                        ' Parameters 20, 21, 27 and 28 are shown as two five-digit halves, high
                        ' half first. The four serial parts are shown in hex only when all are
                        ' nonzero.
                        If Main.IRDAReadParameter(20, FabNoL) <> IRDAOK Then GoTo ExitWithError
                        If Main.IRDAReadParameter(21, FabNoH) <> IRDAOK Then GoTo ExitWithError
                        lbMaxautoWizzardText5.Text = Sprache.GetString("lbFabNr") & ": " & Format(FabNoH, "00000")
                        lbMaxautoWizzardText5.Text = lbMaxautoWizzardText5.Text & " " & Format(FabNoL, "00000")

                        If Main.IRDAReadParameter(27, ElFabNoL) <> IRDAOK Then GoTo ExitWithError
                        If Main.IRDAReadParameter(28, ElFabNoH) <> IRDAOK Then GoTo ExitWithError
                        lbMaxautoWizzardText5.Text = lbMaxautoWizzardText5.Text & vbCrLf & Sprache.GetString("lbElFabNr") & ": " & Format(ElFabNoH, "00000")
                        lbMaxautoWizzardText5.Text = lbMaxautoWizzardText5.Text & " " & Format(ElFabNoL, "00000")

                        If Main.IRDAReadParameter(48, ElSerie1) <> IRDAOK Then GoTo ExitWithError
                        If Main.IRDAReadParameter(49, ElSerie2) <> IRDAOK Then GoTo ExitWithError
                        If Main.IRDAReadParameter(58, ElSerie3) <> IRDAOK Then GoTo ExitWithError
                        If Main.IRDAReadParameter(59, ElSerie4) <> IRDAOK Then GoTo ExitWithError
                        If (ElSerie1 <> 0) And (ElSerie2 <> 0) And (ElSerie3 <> 0) And (ElSerie4 <> 0) Then
                            lbMaxautoWizzardText5.Text = lbMaxautoWizzardText5.Text & vbCrLf & Sprache.GetString("lbElSerie") & ": " & Hex(ElSerie1) & "-" & Hex(ElSerie2) & "-" & Hex(ElSerie3) & "-" & Hex(ElSerie4)
                        End If

                        If Main.IRDAReadValue(24, Firmware) <> IRDAOK Then GoTo ExitWithError
                        lbMaxautoWizzardText5.Text = lbMaxautoWizzardText5.Text & vbCrLf & "Firmware: " & Main.FirmwareToString(Firmware)

                        ' Only once every read has succeeded does the status advance.
                        fmSPTimerStatus.Text = "checkSwitch"
                        fmSPOK3.Visible = True
                    End If
                End If
            End If

            ' ID gesetzt, Programm auf Schalterstellung untersuchen
            If fmSPTimerStatus.Text = "checkSwitch" Then
                ' A failed read of value 19 falls back to "checkKomm".
                If Main.IRDAReadValue(19, Key) <> IRDAOK Then
                    fmSPTimerStatus.Text = "checkKomm"
                    fmSPOK4.Visible = False
                Else
                    ' Tests the upper byte of Key. For example, 800/256 = 3.125 gives 3 and moves
                    ' to "OK", while 1024 gives 4 and keeps waiting.
                    If Int(Key / 256) = 3 Then
                        fmSPTimerStatus.Text = "OK"
                        fmSPOK4.Visible = True
                    Else
                        fmSPOK4.Visible = False
                    End If
                End If
            End If

            ' Alles OK, Schalter prüfen
            If fmSPTimerStatus.Text = "OK" Then
                ' In "OK", the same test runs each tick. The status drops back to "checkSwitch"
                ' once the upper byte is no longer 3, or to "checkKomm" when the read fails.
                If Main.IRDAReadValue(19, Key) <> IRDAOK Then
                    fmSPTimerStatus.Text = "checkKomm"
                    fmSPOK4.Visible = False
                Else
                    If Int(Key / 256) <> 3 Then
                        fmSPTimerStatus.Text = "checkSwitch"
                        fmSPOK4.Visible = False
                    End If
                End If
            End If
        End If


        ' Clicking Abort disables lbAbort, so the next tick leaves the loop through ExitWithError.
        ' Progress is TimerCount/3, so parameter 150 shows 50.
        If TimerType = 1 Or TimerType = 2 Then 'Timer mit Abbruch Möglichkeit
            If lbAbort.Enabled = True Then
                TimerCount = TimerCount + 1
                If TimerCount = 300 Then
                    FirmwareVersion = 0
                    If Main.IRDAReadValue(24, FirmwareVersion) <> IRDAOK Then GoTo ExitWithError
                    ' TimerType is reset before the save or print dialog opens. Ticks that arrive
                    ' while the modal dialog is shown then run the normal branch instead of
                    ' finishing again.
                    Dim x As Integer = TimerType
                    TimerType = 0
                    lbAbort.Visible = False
                    fmSaveStatus.Value = 0
                    If x = 1 Then SaveToDiskAsDialog()
                    If x = 2 Then PrintParameterList()
                Else
                    ' Reads parameter TimerCount directly into pL(TimerCount). A failure shows a
                    ' message and ends the loop.
                    If Main.IRDAReadParameter(TimerCount, pL(TimerCount)) <> IRDAOK Then
                        MsgBox("Communication Error")
                        GoTo ExitWithError
                    Else
                        fmSaveStatus.Value = CInt(TimerCount / 3)
                    End If
                End If
            Else
                GoTo ExitWithError
            End If
        End If
        Exit Sub

' Shared exit for failures in both branches. It returns to the normal timer, clears progress,
' hides Abort and beeps.
ExitWithError:
        TimerType = 0
        fmSaveStatus.Value = 0
        lbAbort.Visible = False
        Beep()

    End Sub

End Class
End Namespace
