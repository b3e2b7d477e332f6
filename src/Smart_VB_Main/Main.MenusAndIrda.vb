' Handles the main window's menu commands, parameter files, startup and shutdown, plus a set of
' thin wrappers around the comm object that log every device call. Parameters live in the
' two-dimensional pL array, indexed by parameter number and a column (Spalte): files, the form and
' the device each read or write one column. Files are plain text with one "n : value" line per
' parameter 0 to 300, then version, serial and " P" variant lines, and loading relies on that line
' order. Device transfers run inside the modal fmTranferWizzard while MainTimer1 is enabled, and
' the port is closed after the dialog returns. Long operations report progress through
' intProgress, which the status bar's owner-drawn ST2 panel paints.
Imports System.IO.File
Imports Microsoft.Win32
Imports System.Resources
Imports System.Threading

Namespace Smart_VB_Main
Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Opens a chosen .dat file into column 1 and, via LoadParameterFromDisk, onto the form; a
    ''' cancelled dialog leaves myFileName and the data unchanged.
    ''' </summary>
    Private Sub mOpenfromDisk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mOpenfromDisk.Click
        Dim FileOpenDialog1 As OpenFileDialog = New OpenFileDialog()

        FileOpenDialog1.DefaultExt = "dat"
        FileOpenDialog1.Filter = "SMART Dat File (*.dat)|*.dat"
        FileOpenDialog1.InitialDirectory = myStandardPath
        FileOpenDialog1.Multiselect = False
        If FileOpenDialog1.ShowDialog() = DialogResult.OK Then
            myFileName = FileOpenDialog1.FileName
            LoadParameterFromDisk(1)
        End If
    End Sub

    ''' <summary>
    ''' Saves to the current file, asking for a name only when none is set yet. If that dialog is
    ''' cancelled, myFileName stays empty and SaveParameterToDisk writes nothing, because it checks
    ''' the name first.
    ''' </summary>
    Private Sub mSaveToDisk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mSaveToDisk.Click
        Dim FileSaveDialog1 As SaveFileDialog = New SaveFileDialog()

        If myFileName = "" Then
            FileSaveDialog1.DefaultExt = "dat"
            FileSaveDialog1.Filter = "SMART Dat File (*.dat)|*.dat"
            FileSaveDialog1.InitialDirectory = myStandardPath

            If FileSaveDialog1.ShowDialog() = DialogResult.OK Then
                myFileName = FileSaveDialog1.FileName
            End If
        End If

        SaveParameterToDisk(1)
    End Sub

    ''' <summary>
    ''' Always asks for a name, pre-filled with the current file, and saves only on OK; the new name
    ''' becomes the current file for later plain saves.
    ''' </summary>
    Private Sub mSaveToDiskAs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mSaveToDiskAs.Click
        Dim FileSaveDialog1 As SaveFileDialog = New SaveFileDialog()

        If myFileName <> "" Then
            FileSaveDialog1.FileName = myFileName
        End If
        FileSaveDialog1.DefaultExt = "dat"
        FileSaveDialog1.Filter = "SMART Dat File (*.dat)|*.dat"
        ' Unlike open and save, Save As starts in the fixed root folder rather than
        ' myStandardPath.
        FileSaveDialog1.InitialDirectory = "C:\"

        If FileSaveDialog1.ShowDialog() = DialogResult.OK Then
            myFileName = FileSaveDialog1.FileName
            SaveParameterToDisk(1)
        End If

    End Sub

    ''' <summary>
    ''' Reads a parameter file into column Spalte and then shows that column on the form. VerVal,
    ''' Firmware and BFirmware are reset first, so values from an earlier file do not survive a file
    ''' that lacks those lines.
    ''' </summary>
    Private Sub LoadParameterFromDisk(ByVal Spalte As Integer)

        Dim Filestream As System.IO.StreamReader = Nothing
        Dim FileLine As String
        Dim i As Integer
        Dim p As Integer = 0
        Dim RM As New ResourceManager(GetType(Dictionary))

        Try
            For i = 1 To 100 Step 1
                VerVal(i) = ""
            Next i
            Firmware = 0
            BFirmware = 0
            Filestream = System.IO.File.OpenText(myFileName)

            ST1.Text = "Open"

            FileLine = Filestream.ReadLine
            i = 1
            While FileLine IsNot Nothing
                ' A value is taken only when the number before the colon equals the zero-based
                ' line index p, so parameter lines must appear in order from 0. For example, line
                ' index 5 reading " 5 : 120" stores " 120" in pL(5, Spalte), while a line whose
                ' number does not match p is skipped. A line without a colon gives Mid a length of
                ' -1, which throws and ends the read through the Catch below.
                If p = Val(Mid(FileLine, 1, InStr(FileLine, ":") - 1)) Then
                    pL(p, Spalte) = Mid(FileLine, InStr(1, FileLine, ":") + 1, Len(FileLine) - InStr(1, FileLine, ":"))
                End If
                ' Version lines come after the 301 numbered lines; Val of their text before the
                ' colon is 0 and p is past 0 by then, so the index test above ignores them.
                If Mid(FileLine, 1, 6) = " Ver :" Then
                    pL(301, Spalte) = FirmwareToInteger(Mid(FileLine, InStr(1, FileLine, ":") + 1, Len(FileLine) - InStr(1, FileLine, ":")))
                    Firmware = pL(301, Spalte)
                End If
                If Mid(FileLine, 1, 7) = " BVer :" Then
                    BFirmware = FirmwareToInteger(Mid(FileLine, InStr(1, FileLine, ":") + 1, Len(FileLine) - InStr(1, FileLine, ":")))
                End If
                If Mid(FileLine, 1, 9) = " SerCSC :" Then
                    ' The offset is one character further than for the version lines, which skips
                    ' the blank after the colon.
                    SerialSMART = FirmwareToInteger(Mid(FileLine, InStr(1, FileLine, ":") + 2, Len(FileLine) - InStr(1, FileLine, ":") - 1))
                End If

                ' Numbered lines begin with a blank and a digit, so only variant lines match here.
                ' Their values fill VerVal(1), VerVal(2) and so on in file order, not by the
                ' number in the " P" text.
                If Strings.Left(FileLine, 2) = " P" Then
                    VerVal(i) = Trim(Mid(FileLine, InStr(1, FileLine, ":") + 2, Len(FileLine) - InStr(1, FileLine, ":") - 1))
                    i = i + 1
                End If

                p = p + 1
                FileLine = Filestream.ReadLine
                ' Progress is measured against 300 lines, so p = 150 gives 50; the bar is
                ' repainted on every line.
                intProgress = (Int(p / 300 * 100))
                StatusBar1.Refresh()
            End While
        Catch ex As Exception
            MsgBox(RM.GetString("LoadParameterError") & vbCrLf & vbCrLf & ex.Message())
        Finally
            ' Runs on success and after an error, so the reader is closed even when a bad line
            ' stops the loop.
            If Not Filestream Is Nothing Then Filestream.Close()
        End Try

        ST1.Text = ""
        intProgress = 0
        StatusBar1.Refresh()

        ' Serviceparameter abarbeiten
        For i = 170 To 191 Step 1
            ' Any service parameter from 170 to 191 that is still 0 after loading, whether absent
            ' from the file or written as 0, is set to 25700 before the form is filled.
            If pL(i, Spalte) = 0 Then
                pL(i, Spalte) = 25700
            End If
        Next i

        ParameterToForm(Spalte)
    End Sub

    ''' <summary>
    ''' Writes column 1 to myFileName in the layout LoadParameterFromDisk expects: 301 numbered
    ''' lines, then Ver, BVer and SerCSC, then the " P" variant lines. The Spalte argument is not
    ''' used; the form is first copied into column 1 and that column is written.
    ''' </summary>
    Private Sub SaveParameterToDisk(ByVal Spalte As Integer)

        Dim Filestream As System.IO.StreamWriter = Nothing
        Dim i As Integer
        Dim RM As New ResourceManager(GetType(Dictionary))

        If myFileName <> "" Then
            FormToParameter(1)

            Filestream = System.IO.File.CreateText(myFileName)

            ST1.Text = "Save"

            For i = 0 To 300 Step 1
                ' A stored 131072 is written as 0, so such an entry reloads as 0 rather than as
                ' 131072.
                If pL(i, 1) = 131072 Then
                Filestream.WriteLine(Str(i) & " : " & 0)
                Else
                ' Str gives a leading blank for non-negative numbers, producing lines such as " 5
                ' : 120" that match the index test in LoadParameterFromDisk.
                Filestream.WriteLine(Str(i) & " : " & Format(pL(i, 1), 0))
                End If

                intProgress = (Int(i / 300 * 100))
                StatusBar1.Refresh()
            Next

            Filestream.WriteLine(" Ver : " & FirmwareToString(Firmware))
            Filestream.WriteLine(" BVer : " & FirmwareToString(BFirmware))
            Filestream.WriteLine(" SerCSC : " & SerialSMART)

            Dim sn As String
            ' The current tab is remembered by name, TabPageSystem4 is selected, and then the
            ' remembered tab is selected again, so the user sees the same tab after saving.
            sn = fmSmart.Panel.SelectedTab.Name
            fmSmart.Panel.SelectedTab = fmSmart.TabPageSystem4
            fmSmart.Panel.SelectedTab = CType(fmSmart.Panel.Controls(sn), TabPage)

            For i = 1 To 100 Step 1
                ' Entries with VerID 0 are skipped. Type 0 writes the control's text as it stands,
                ' and type 1 writes the 5-digit ID of the list entry whose label matches that
                ' text, e.g. " P00012 : 00003".
                If VerID(i) <> 0 Then
                    If VerType(i) = 0 Then
                        Filestream.WriteLine(" P" & Format(VerID(i), "00000") & " : " & fmSmart.fmTable1.Controls("fmVerP" & VerID(i).ToString).Text)
                    End If
                    If VerType(i) = 1 Then
                        Dim itemp As Integer
                        For itemp = 1 To 100
                            ' Every one of the 100 labels is compared, so a label that occurs
                            ' twice produces two lines, and a text that matches no label produces
                            ' none.
                            If VerValBez(i, itemp) = fmSmart.fmTable1.Controls("fmVerP" & VerID(i).ToString).Text Then
                                Filestream.WriteLine(" P" & Format(VerID(i), "00000") & " : " & Format(VerValID(i, itemp), "00000"))
                            End If
                        Next
                    End If
                End If
            Next i

            Filestream.Flush()
        End If

        ' The writer exists only if a file name was set, so the status reset happens only when
        ' something was written.
        If Not Filestream Is Nothing Then
            Filestream.Close()
            ST1.Text = ""
            intProgress = 0
            StatusBar1.Refresh()
        End If

    End Sub

    ''' <summary>
    ''' Copies the current settings into the Options dialog and, on OK, copies them back and applies
    ''' them. The communication speed is stored as 1 for fast, 2 for normal and 3 for slow.
    ''' </summary>
    Private Sub mOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mOptions.Click
        Dim dialog As Options = New Options
        dialog.fmsPath.Text = myStandardPath
        dialog.fmCOM.Text = myCOM

        dialog.fmLogfile.Checked = myLogfile
        dialog.bluetooth.Checked = comm.BTActive

        Select Case myCommSpeed
            Case 1
                dialog.lbCommSpeedFast.Checked = True
            Case 2
                dialog.lbCommSpeedNormal.Checked = True
            Case 3
                dialog.lbCommSpeedSlow.Checked = True
        End Select

        ' The Bluetooth checkbox is made visible and enabled here only when myWizzardVisible is 1.
        If myWizzardVisible = 1 Then
            dialog.bluetooth.Enabled = True
            dialog.bluetooth.Visible = True
        End If

        dialog.ShowDialog()

        If dialog.DialogResult = DialogResult.OK Then

            ' An empty path field keeps the previous standard path.
            If dialog.fmsPath.Text <> "" Then
                myStandardPath = dialog.fmsPath.Text
            End If
            myCOM = dialog.fmCOM.Text
            ' CheckState is converted to a byte, so an unchecked box gives 0 and a checked box
            ' gives 1.
            myLogfile = CByte(dialog.fmLogfile.CheckState)
            comm.BTActive = dialog.bluetooth.Checked

            ' The checks run in order fast, normal, slow, so if more than one button were checked
            ' the last one checked would win.
            If dialog.lbCommSpeedFast.Checked = True Then
                myCommSpeed = 1
            End If
            If dialog.lbCommSpeedNormal.Checked = True Then
                myCommSpeed = 2
            End If
            If dialog.lbCommSpeedSlow.Checked = True Then
                myCommSpeed = 3
            End If
            SetCommSpeed()

            ' Logging is started or stopped at once to match the new setting.
            If myLogfile <> 0 Then
                LogfileOpen()
            Else
                LogfileClose()
            End If

            ' The chosen port and path are also copied into the history, info and parameter
            ' windows, which keep their own copies of these values.
            fmHistory.fmComPort.Text = dialog.fmCOM.Text
            fmInfo.fmComPort.Text = dialog.fmCOM.Text
            fmSmart.myStandardPath.Text = myStandardPath
        End If
    End Sub

    Private Sub mAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mAbout.Click
        Dim dialog As About = New About
        dialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Only the ST2 panel is painted: a navy bar whose width is intProgress percent of the panel.
    ''' For example, a 200-pixel panel at 50 gets a 100-pixel bar.
    ''' </summary>
    Private Sub StatusBar1_DrawItem(ByVal sender As Object, ByVal sbdevent As System.Windows.Forms.StatusBarDrawItemEventArgs) Handles StatusBar1.DrawItem
        Dim g As Graphics = CType(sbdevent.Graphics, Graphics)

        Dim r As Rectangle
        With sbdevent
            If .Panel Is ST2 Then
                r = .Bounds

                g.FillRectangle(Brushes.Navy, r.X, r.Y, CInt(r.Width * intProgress / 100), r.Height)
            End If
        End With
    End Sub

    ''' <summary>
    ''' The settings file is written before the exit question, so it is saved even when the user
    ''' answers No and the window stays open.
    ''' </summary>
    Private Sub Main_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim RM As New ResourceManager(GetType(Dictionary))

        CreateIniFile()

        If MsgBox(RM.GetString("lbQuit"), MsgBoxStyle.YesNo, "Confirm Exit") = MsgBoxResult.No Then
            e.Cancel = True
        Else
            LogfileClose()
        End If
    End Sub

    ''' <summary>
    ''' Sets up the MDI child windows at their saved positions, starts MainTimer3, and loads a
    ''' parameter file if one was passed on the command line.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strArgument As String

        SetVer()

        fmStatus.MdiParent = Me
        fmStatus.Show()
        ' The status window is shown once as a child and then hidden; it keeps its position for
        ' when it is made visible later.
        fmStatus.Visible = False
        fmStatus.Left = xStatus
        fmStatus.Top = yStatus

        fmSmart.MdiParent = Me
        fmSmart.Show()
        fmSmart.Left = xSmart
        fmSmart.Top = ySmart
        fmSmart.myStandardPath.Text = myStandardPath
        fmSmart.FillItemsTable1()

        fmHistory.MdiParent = Me
        fmHistory.fmComPort.Text = myCOM
        fmHistory.fmmyHistoryFullVisible.Checked = myHistoryFullVisible
        fmHistory.Show()
        fmHistory.Left = xHistory
        fmHistory.Top = yHistory

        ' The parameter list window is not given an MDI parent and starts hidden.
        fmParameterList.Show()
        fmParameterList.Visible = False

        fmInfo.MdiParent = Me
        fmInfo.fmComPort.Text = myCOM
        fmInfo.Show()
        fmInfo.Left = xInfo
        fmInfo.Top = yInfo

        fmSmart.resetvalue()

        MainTimer3.Enabled = True    ' TimerStart

        ' Command returns the whole argument text. One leading and one trailing double quote are
        ' removed separately, so "C:\a b.dat" in quotes becomes C:\a b.dat, and the result is
        ' loaded into column 1.
        strArgument = Command()

        If strArgument <> "" Then
            If Mid(strArgument, 1, 1) = """" Then
                strArgument = Mid(strArgument, 2, Len(strArgument) - 1)
            End If
            If Mid(strArgument, Len(strArgument), 1) = """" Then
                strArgument = Mid(strArgument, 1, Len(strArgument) - 1)
            End If
            myFileName = strArgument
            LoadParameterFromDisk(1)
        End If
    End Sub

    ''' <summary>
    ''' Opens the customer wizard with the current path and port. After it closes, the wizard's
    ''' show-on-start checkbox is stored in showWizzard, however the dialog was closed.
    ''' </summary>
    Private Sub mSmartcode_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mSmartcode.Click
        Dim dialog As CustomerWizzard = New CustomerWizzard
        dialog.fmsPath.Text = myStandardPath
        dialog.fmMyCom.Text = myCOM

        If showWizzard = 1 Then
            ' The expression is nonzero whether or not the box was checked before, so when
            ' showWizzard is 1 the box always ends up checked.
            dialog.fmCWShowOnStart.Checked = Not dialog.fmCWShowOnStart.Checked Or 1
        End If
        dialog.fmCW1Button7.Checked = True

        ' The button that transfers all parameters is visible only when
        ' myCustomerWizzardTransferAllParameter is nonzero.
        If myCustomerWizzardTransferAllParameter <> 0 Then
            dialog.fmCW1Button9.Visible = True
        Else
            dialog.fmCW1Button9.Visible = False
        End If

        dialog.ShowDialog()

        If dialog.fmCWShowOnStart.Checked = True Then
            showWizzard = 1
        Else
            showWizzard = 0
        End If
    End Sub

    ''' <summary>
    ''' Closing goes through Main_Closing, so the exit question and settings save apply here too.
    ''' </summary>
    Private Sub mExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mExit.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Reads every parameter from the device into column 1 and shows it on the form.
    ''' </summary>
    Private Sub mLoadParameter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mLoadParameter.Click
        ActuatorToParameter(1, "1")        ' parameter vom radiator holen
        ParameterToForm(1)   ' an parameter form übergeben.
    End Sub

    ''' <summary>
    ''' Reads device parameters into column Spalte through the transfer wizard. MainTimer1 is
    ''' enabled before the modal ShowDialog, so its ticks run while the dialog is open. Once the
    ''' dialog closes, the port is closed and the wizard's status, markers and texts are cleared so
    ''' the next transfer starts from a blank state.
    ''' </summary>
    Public Sub ActuatorToParameter(ByVal Spalte As Integer, ByVal transferAll As String)
        fmTranferWizzard.fmMyCom.Text = myCOM
        fmTranferWizzard.fmTimerStatus.Text = "2.1-openPort"
        ' Page index 2 with status "2.1-openPort" selects the reading path; ParameterToActuator
        ' uses page 1 and "2.2-openFile" instead.
        fmTranferWizzard.TabControl1.SelectedIndex = 2
        fmTranferWizzard.transferAll.Text = transferAll
        fmTranferWizzard.fmSpalte.Text = Spalte
        MainTimer1.Enabled = True

        fmTranferWizzard.ShowDialog()

        IRDAComPortClose()

        fmTranferWizzard.fmTimerStatus.Text = ""
        fmTranferWizzard.fmCW21OK1.Visible = False
        fmTranferWizzard.fmCW21OK2.Visible = False
        fmTranferWizzard.fmCW21OK3.Visible = False
        fmTranferWizzard.fmCW21OK4.Visible = False
        fmTranferWizzard.fmCW21Progress.Visible = False
        ' The timer interval is set back to 150 ms so the next transfer starts at that rate.
        MainTimer1.Interval = 150
        fmTranferWizzard.lbCW21Text6.Text = ""
        MainTimer1.Enabled = False
        fmTranferWizzard.fmMyCom.Text = ""
        fmTranferWizzard.fmTimerStatus.Text = ""

    End Sub

    ''' <summary>
    ''' Writes column Spalte to the device through the same wizard, after SetaP has run. Once the
    ''' dialog closes, the port is closed and the write page's markers and texts are reset.
    ''' </summary>
    Public Sub ParameterToActuator(ByVal Spalte As Integer, ByVal transferAll As String)
        SetaP()
        fmTranferWizzard.fmMyCom.Text = myCOM
        fmTranferWizzard.fmTimerStatus.Text = "2.2-openFile"
        fmTranferWizzard.TabControl1.SelectedIndex = 1
        fmTranferWizzard.transferAll.Text = transferAll
        fmTranferWizzard.fmSpalte.Text = Spalte
        MainTimer1.Enabled = True
        fmTranferWizzard.ShowDialog()

        IRDAComPortClose()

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
        MainTimer1.Enabled = False
        fmTranferWizzard.fmMyCom.Text = ""
        fmTranferWizzard.fmTimerStatus.Text = ""
    End Sub

    ''' <summary>
    ''' Reads the device into column 3, which keeps it apart from the column 1 shown on the form,
    ''' then lists parameters 0 to 299 from that column. Entry 300 is not listed.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mParameterList.Click
        Dim Anz As Short

        ActuatorToParameter(3, 1)
        fmParameterList.Visible = True
        fmParameterList.fmParameterList.Items.Clear()
        For Anz = 0 To 299
            Dim lvi As New ListViewItem(New String() {Anz, pL(Anz, 3)})
            fmParameterList.fmParameterList.Items.AddRange(New ListViewItem() {lvi})
        Next


    End Sub

    ''' <summary>
    ''' Maps a signed form value to its unsigned 16-bit form by adding 65536 to negatives: -1
    ''' becomes 65535 and -32768 becomes 32768. Non-negative values pass through unchanged, with no
    ''' upper bound.
    ''' </summary>
    Public Function ConvFormToParam(ByVal Value As Integer) As Integer
        Dim ValueNeu As Integer
        If Value < 0 Then
         ValueNeu = 65536 + (Value)
        Else
         ValueNeu = Value
        End If
        Return ValueNeu
    End Function

    ''' <summary>
    ''' True when CInt converts the text; an empty text, letters or a number outside Integer give
    ''' False.
    ''' </summary>
    Public Shared Function ConvertsToInt(ByVal text As String) As Boolean
        Try
            ' CInt also accepts decimal text and rounds it, so "2.5" returns True; n is never
            ' read.
            Dim n As Integer = CInt(text)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The reverse of ConvFormToParam for values above 32768: 65535 becomes -1. 32768 itself stays
    ''' 32768, so a -32768 sent through both functions comes back as 32768.
    ''' </summary>
    Public Function ConvParamToForm(ByVal Value As Integer) As Integer
        Dim ValueNeu As Integer

        If Value > 32768 Then
            ValueNeu = Value - 65536
        Else
            ValueNeu = Value
        End If
        Return ValueNeu
    End Function

    ''' <summary>
    ''' Copies the form into column 1, then writes that column to the device.
    ''' </summary>
    Private Sub mSafeParameter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mSafeParameter.Click
        FormToParameter(1)
        ParameterToActuator(1, 1)
    End Sub

    ''' <summary>
    ''' Opens the port through comm and logs the outcome, with IRDAErrorNumber on failure. The raw
    ''' comm result is returned in both cases.
    ''' </summary>
    Public Function IRDAOpenPort(ByVal Port As String) As Integer
        Dim i As Integer = comm.OpenPort(Port)
        If i <> IRDAOK Then
            LogfileWrite("PortOpen - Port:" & Port & " - Error:" & Format(IRDAErrorNumber(), "0"))
            Return i
        Else
            LogfileWrite("PortOpen - Port:" & Port & " - OK:")
            Return i
        End If
    End Function

    ''' <summary>
    ''' Makes at most two attempts to open the port, read the device's short and long IDs into the
    ''' ByRef arguments, and set the short ID. Any failed step closes the port before the next try.
    ''' For example, a GetFullID failure on both tries stops the loop when i1 reaches 2 and returns
    ''' that failure code.
    ''' </summary>
    Public Function ComPortOpen(ByVal Port As String, ByRef ShortID As Integer, ByRef LongId As Integer) As Integer
        Dim i1 As Integer = 0
        Dim i2 As Integer = IRDAFailed

        While i1 <> 2 And i2 <> IRDAOK
            i2 = IRDAOpenPort(Port)
            If i2 = IRDAOK Then
                i2 = IRDAGetFullID(ShortID, LongId)
                If i2 = IRDAOK Then
                    i2 = IRDASetID(ShortID)
                    If i2 = IRDAOK Then LogfileWrite("ComPortOpen - " & Port & " - OK")
                End If
            End If
            If i2 <> IRDAOK Then IRDAComPortClose()
            i1 = i1 + 1
        End While
        Return i2
    End Function

    ''' <summary>
    ''' Fills ShortID and LongId from the device and returns comm's raw code, logging both IDs on
    ''' success.
    ''' </summary>
    Public Function IRDAGetFullID(ByRef ShortID As Integer, ByRef LongId As Integer) As Integer
        Dim i As Integer = comm.FullIdRead(ShortID, LongId)

        If i <> IRDAOK Then
            LogfileWrite("GetFullID - Error:" & Format(IRDAErrorNumber(), "0"))
        Else
            LogfileWrite("GetFullID - ShortID:" & Format(ShortID, "0") & " - LongID:" & Format(LongId, "0") & " - OK")
        End If

        Return i
    End Function


   
    ''' <summary>
    ''' Returns comm's raw code and logs the short ID when setting it fails.
    ''' </summary>
    Public Function IRDASetID(ByVal ShortID As Integer) As Integer
        Dim i As Integer = comm.SetId(ShortID)

        If i <> IRDAOK Then
            LogfileWrite("SetID - ShortID:" & Format(ShortID, "0") & " - Error:" & Format(IRDAErrorNumber(), "0"))
        Else
            LogfileWrite("SetID - OK")
        End If

        Return i
    End Function


   
    ''' <summary>
    ''' Returns IRDAOK even when closing fails, so callers can learn of a failure only from the log
    ''' file.
    ''' </summary>
    Public Function IRDAComPortClose() As Integer
        Dim i As Integer = comm.ClosePort

        If i <> IRDAOK Then
            LogfileWrite("ComPortClose - Error:" & Format(IRDAErrorNumber(), "0"))
        Else
            LogfileWrite("ComPortClose - OK")
        End If

        Return IRDAOK
    End Function

    ''' <summary>
    ''' Each call opens a new, non-modal ErrorBox.
    ''' </summary>
    Public Sub IrdaError()
        Dim fmErrorBox As ErrorBox = New ErrorBox
        fmErrorBox.Show()
    End Sub

    ''' <summary>
    ''' Unlike the open, ID and command wrappers, this returns IRDAOK or IRDAFailed rather than
    ''' comm's own code. The error log line includes ParmValue as it stands after the failed read.
    ''' </summary>
    Public Function IRDAReadParameter(ByVal ParmNo As Integer, ByRef ParmValue As Integer) As Integer
        Dim i As Integer = comm.ParameterRead(ParmNo, ParmValue)
        If i <> IRDAOK Then
            LogfileWrite("ReadParameter - ParmNo:" & Format(ParmNo, "0") & " - ParmValue:" & Format(ParmValue, "0") & " - Error:" & Format(IRDAErrorNumber(), "0"))
            Return IRDAFailed
        Else
            LogfileWrite("ReadParameter - ParmNo:" & Format(ParmNo, "0") & " - OK")
            Return IRDAOK
        End If
    End Function

    ''' <summary>
    ''' Returns only IRDAOK or IRDAFailed, and the value being written appears in the log only when
    ''' the write fails.
    ''' </summary>
    Public Function IRDASetParameter(ByVal ParmNo As Integer, ByVal ParmValue As Integer) As Integer
        Dim i As Integer = comm.ParameterWrite(ParmNo, ParmValue)

        If i <> IRDAOK Then
            LogfileWrite("IRDASetParameter - ParmNo:" & Format(ParmNo, "0") & " - ParmValue:" & Format(ParmValue, "0") & " - Error:" & Format(IRDAErrorNumber(), "0"))
            Return IRDAFailed
        Else
            LogfileWrite("IRDASetParameter - ParmNo:" & Format(ParmNo, "0") & " - OK")
            Return IRDAOK
        End If
    End Function
    ''' <summary>
    ''' Reads current value ValNo into the ByRef Value and, like the parameter read, returns IRDAOK
    ''' or IRDAFailed rather than comm's own code.
    ''' </summary>
    Public Function IRDAReadValue(ByVal ValNo As Integer, ByRef Value As Integer) As Integer
        Dim i As Integer = comm.CurrentValueRead(ValNo, Value)
        If i <> IRDAOK Then
            LogfileWrite("ReadValue - ValNo:" & Format(ValNo, "0") & " - Value:" & Format(Value, "0") & " - Error:" & Format(IRDAErrorNumber(), "0"))
            Return IRDAFailed
        Else
            LogfileWrite("ReadValue - ValNo:" & Format(ValNo, "0") & " - OK")
            Return IRDAOK
        End If
    End Function

    ''' <summary>
    ''' Passes the five timeouts to comm and logs all of them on success and on failure.
    ''' </summary>
    Public Function IRDASet_Timeouts(ByVal ReadInterval As Integer, ByVal ReadNull As Integer, ByVal ReadTotal As Integer, ByVal WriteNull As Integer, ByVal WriteTotal As Integer) As Integer
        Dim i As Integer = comm.SetTimeouts(ReadInterval, ReadNull, ReadTotal, WriteNull, WriteTotal)

        If i <> IRDAOK Then
            LogfileWrite("IRDASet_Timeouts - ReadInterval:" & Format(ReadInterval, "0") & " - ReadNull:" & Format(ReadNull, "0") & " - ReadTotal:" & Format(ReadTotal, "0") & " - WriteNull:" & Format(WriteNull, "0") & " - WriteTotal:" & Format(WriteTotal, "0") & " - Error:" & Format(IRDAErrorNumber(), "0"))
            Return IRDAFailed
        Else
            LogfileWrite("IRDASet_Timeouts - ReadInterval:" & Format(ReadInterval, "0") & " - ReadNull:" & Format(ReadNull, "0") & " - ReadTotal:" & Format(ReadTotal, "0") & " - WriteNull:" & Format(WriteNull, "0") & " - WriteTotal:" & Format(WriteTotal, "0") & " - OK")
            Return IRDAOK
        End If
    End Function

    ''' <summary>
    ''' Fills HistoryValue and HistoryTime for entry HistoryNo. The failure log includes the value
    ''' but not the time.
    ''' </summary>
    Public Function IRDAReadHistory(ByVal HistoryNo As Integer, ByRef HistoryValue As Integer, ByRef HistoryTime As Integer) As Integer
        Dim i As Integer = comm.HistoryRead(HistoryNo, HistoryValue, HistoryTime)

        If i <> IRDAOK Then
            LogfileWrite("ReadHistory - HistoryNo:" & Format(HistoryNo, "0") & " - HistoryValue:" & Format(HistoryValue, "0") & " - Error:" & Format(IRDAErrorNumber(), "0"))
            Return IRDAFailed
        Else
            LogfileWrite("ReadHistory - OK")
            Return IRDAOK
        End If
    End Function

    ''' <summary>
    ''' Nr and Value are passed ByRef to comm.CommandSet, and its raw result is returned.
    ''' </summary>
    Public Function IRDACommandSet(ByRef Nr As Integer, ByRef Value As Integer) As Integer
        Dim i As Integer = comm.CommandSet(Nr, Value)

        If i <> IRDAOK Then
            LogfileWrite("CommandSet - Nr:" & Format(Nr, "0") & " - Value:" & Format(Value, "0") & " - Error:" & Format(IRDAErrorNumber(), "0"))
        Else
            LogfileWrite("CommandSet - OK")

        End If
        Return i
    End Function

    ''' <summary>
    ''' Works like IRDACommandSet but calls comm.CommandSetSplitted, with Nr and Value passed ByRef
    ''' and the raw result returned.
    ''' </summary>
    Public Function IRDACommandSetSplitted(ByRef Nr As Integer, ByRef Value As Integer) As Integer
        Dim i As Integer = comm.CommandSetSplitted(Nr, Value)

        If i <> IRDAOK Then
            LogfileWrite("CommandSetSplitted - Nr:" & Format(Nr, "0") & " - Value:" & Format(Value, "0") & " - Error:" & Format(IRDAErrorNumber(), "0"))
        Else
            LogfileWrite("CommandSetSplitted - OK")

        End If
        Return i
    End Function

End Class
End Namespace
