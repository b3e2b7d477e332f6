' Runs a tabbed customer wizard on TabControl1. The start page offers choices, and Next moves to
' page 2.1, 2.2, 4 or 6. It also writes a state string into fmTimerStatus, and a variant code into
' fmArt, to steer the work paced by CustomerWizzardTimer1, which Load enables and Closing
' disables. Parameters live in the integer array pL. SaveParameterToDisk writes entries 0 to 300
' as "index : value" lines plus firmware lines, and LoadParameterFromDisk reads that format back
' and restores the previous array if reading throws. Each page's New button clears that page's
' tick marks and text and returns to Start.
Imports System.IO.Ports
Imports System.Threading
Imports System.Timers
Imports System.ComponentModel

Namespace Smart_VB_Main
Partial Public Class CustomerWizzard
    Inherits System.Windows.Forms.Form

#Region " Vom Komponenten-Designer generierter Code "

#End Region

#Region " Button S1 "


    ''' <summary>
    ''' Fills every caption from the resources of the Dictionary type. Many controls reuse another
    ''' page's key (the TW21 texts appear on pages 2.1, 2.2, 4 and 6), so editing one resource
    ''' string changes several pages. The timer is switched on before any caption is set.
    ''' </summary>
    Private Sub CustomerWizzard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rm As Resources.ResourceManager = New Resources.ResourceManager(GetType(Dictionary))

        CustomerWizzardTimer1.Enabled = True

        Me.Text = rm.GetString("mCustomerWizzard")

        fmCWWillkommen.Text = rm.GetString("fmCWWillkommen")
        fmCWwasTun.Text = rm.GetString("fmCWwasTun")
        fmCW1Button1.Text = rm.GetString("fmCW1Button1")
        fmCW1Button2.Text = rm.GetString("fmCW1Button2")
        fmCW1Button3.Text = rm.GetString("fmCW1Button3")
        fmCW1Button4.Text = rm.GetString("fmCW1Button4")
        fmCW1Button5.Text = rm.GetString("fmCW1Button5")
        fmCW1Button6.Text = rm.GetString("fmCW1Button6")
        fmCW1Button7.Text = rm.GetString("fmCW1Button7")
        fmCW1Button8.Text = rm.GetString("fmCW1Button8")
        fmCW1Button9.Text = rm.GetString("fmCW1Button9")
        fmCW1Button10.Text = rm.GetString("fmCW1Button10")
        fmCWShowOnStart.Text = rm.GetString("fmCWShowOnStart")

        bCW1Exit.Text = rm.GetString("bCW1Exit")
        bCW1Next.Text = rm.GetString("lbNext")

        fmCCWT21.Text = rm.GetString("fmCW1Button1")
        lbCW21Text2.Text = rm.GetString("lbTW21Text2")
        lbCW21Text3.Text = rm.GetString("lbTW21Text3")
        lbCW21Text4.Text = rm.GetString("lbTW21Text4")
        lbCW21Text5.Text = rm.GetString("lbTW21Text5")
        lbCW21Text7.Text = rm.GetString("lbTW21Text7")
        lbCW21File.Text = rm.GetString("mFile")

        bCW21Abort.Text = rm.GetString("lbCancel")
        bCW21Back.Text = rm.GetString("lbBack")
        bCW21Save.Text = rm.GetString("lbSave")

        lbCW22File.Text = rm.GetString("mFile")
        lbCW22Text3.Text = rm.GetString("lbTW21Text2")
        lbCW22Text4.Text = rm.GetString("lbTW21Text3")
        lbCW22Text5.Text = rm.GetString("lbTW21Text4")
        lbCW22Text6.Text = rm.GetString("lbTW21Text5")
        lbCW22Text8.Text = rm.GetString("lbTW22Text8")
        lbCW22Text9.Text = rm.GetString("lbTW22Text91")
        fmCW22CB1.Text = rm.GetString("fmCW22CB1")

        bCW22Abort.Text = rm.GetString("lbCancel")
        bCW22Save.Text = rm.GetString("lbTW22Save")
        bCW22Abort.Text = rm.GetString("lbCancel")
        bCW22Back.Text = rm.GetString("lbBack")

        fmCCWT31.Text = rm.GetString("fmCCWT31")
        lbCW31Text1.Text = rm.GetString("lbCW31Text1")
        bCW31Exit.Text = rm.GetString("bCW1Exit")
        bCW31New.Text = rm.GetString("mNew")

        fmCCWT32.Text = rm.GetString("fmCCWT31")
        lbCW32Text1.Text = rm.GetString("lbCW32Text1")
        lbCW32Text2.Text = rm.GetString("lbCW32Text2")
        bCW32Exit.Text = rm.GetString("bCW1Exit")
        bCW32New.Text = rm.GetString("mNew")
        fmCW32Error.Text = ""

        fmCCWT4.Text = rm.GetString("fmCW1Button7")
        lbCW4Text1.Text = rm.GetString("lbTW21Text2")
        lbCW4Text2.Text = rm.GetString("lbTW21Text3")
        lbCW4Text3.Text = rm.GetString("lbTW21Text4")
        lbCW4Text4.Text = rm.GetString("lbTW21Text5")
        lbCW4Text6.Text = rm.GetString("lbTW21Text7")
        ' The "0,000" format pads to at least four digits with a culture-dependent group
        ' separator, so 5 shows as 0,005 and 1234 as 1,234 under a comma-grouping culture.
        lbCW4Text7.Text = rm.GetString("lbCW4Text7") & Format(Main.Firmware_Smartcodes, "0,000")
        lbCW4Text8.Text = rm.GetString("lbCW4Text8")
        bCW4Save.Text = rm.GetString("lbSave")
        bCW4Back.Text = rm.GetString("lbBack")


        fmCCWT5.Text = rm.GetString("fmCCWT31")
        lbCW5Text1.Text = rm.GetString("lbCW31Text1")
        bCW5Exit.Text = rm.GetString("bCW1Exit")
        bCW5New.Text = rm.GetString("mNew")



        fmCCWT6.Text = rm.GetString("fmCW1Button7")
        lbCW6Text1.Text = rm.GetString("lbTW21Text2")
        lbCW6Text2.Text = rm.GetString("lbTW21Text3")
        lbCW6Text3.Text = rm.GetString("lbTW21Text4")
        lbCW6Text4.Text = rm.GetString("lbTW21Text5")
        lbCW6Text6.Text = rm.GetString("lbTW21Text6")
        ' The firmware line on page 6 starts hidden.
        lbCW6Text6.Visible = False
        bCW6Save.Text = rm.GetString("bCW6Save")
        bCW6Back.Text = rm.GetString("lbBack")

        SetaP()

    End Sub

    ''' <summary>
    ''' Tests each choice in turn, and each match overwrites the tab, state and fmArt, so if several
    ''' were checked the last one tested wins. Choices 2 to 6 and 9 all land on TP22 with state
    ''' "2.2-openFile" and differ only in fmArt and the page title: choice 9 gives fmArt "2.7".
    ''' Choice 8 is not tested, so selecting it leaves the page unchanged.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCW1Next.Click
        Dim rm As Resources.ResourceManager = New Resources.ResourceManager(GetType(Dictionary))

        ' Clears any error text left on page 3.2 from an earlier run.
        fmCW32Error.Text = ""
        If fmCW1Button1.Checked Then
            TabControl1.SelectedTab = TP21
            fmTimerStatus.Text = "2.1-openPort"
        End If

        If fmCW1Button2.Checked Then
            TabControl1.SelectedTab = TP22
            fmTimerStatus.Text = "2.2-openFile"
            fmArt.Text = "2.2"
            fmCCWT22.Text = rm.GetString("fmCW1Button2")
        End If
        If fmCW1Button3.Checked Then
            TabControl1.SelectedTab = TP22
            fmTimerStatus.Text = "2.2-openFile"
            fmArt.Text = "2.3"
            fmCCWT22.Text = rm.GetString("fmCW1Button3")
        End If
        If fmCW1Button4.Checked Then
            TabControl1.SelectedTab = TP22
            fmTimerStatus.Text = "2.2-openFile"
            fmArt.Text = "2.4"
            fmCCWT22.Text = rm.GetString("fmCW1Button4")
        End If
        If fmCW1Button5.Checked Then
            TabControl1.SelectedTab = TP22
            fmTimerStatus.Text = "2.2-openFile"
            fmArt.Text = "2.5"
            fmCCWT22.Text = rm.GetString("fmCW1Button5")
        End If
        If fmCW1Button6.Checked Then
            TabControl1.SelectedTab = TP22
            fmTimerStatus.Text = "2.2-openFile"
            fmArt.Text = "2.6"
            fmCCWT22.Text = rm.GetString("fmCW1Button6")
            ' Choice 2.6 unchecks and hides fmCW22CB1; bCW32New_Click shows and ticks it again.
            fmCW22CB1.Checked = False
            fmCW22CB1.Visible = False
        End If
        If fmCW1Button7.Checked Then
            TabControl1.SelectedTab = TP4
            fmTimerStatus.Text = "4-openPort"
            fmArt.Text = "4"
            fmCCWT4.Text = rm.GetString("fmCW1Button7")
        End If
        If fmCW1Button9.Checked Then
            TabControl1.SelectedTab = TP22
            fmTimerStatus.Text = "2.2-openFile"
            fmArt.Text = "2.7"
            fmCCWT22.Text = rm.GetString("fmCW1Button9")
        End If
        If fmCW1Button10.Checked Then
            TabControl1.SelectedTab = TP6
            fmTimerStatus.Text = "6-openPort"
            fmArt.Text = "6"
            fmCCWT6.Text = rm.GetString("fmCW1Button10")
        End If
    End Sub

    ' Assistent beenden (Seiten Start, 3.1, 3.2 und 5); CustomerWizzard_Closing räumt auf.
    Private Sub bCW1Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCW1Exit.Click, bCW31Exit.Click, bCW32Exit.Click, bCW5Exit.Click
        Me.Close()
    End Sub

#End Region

#Region " 2.1 Eingaben Ablegen "
    ''' <summary>
    ''' The save dialog opens in the folder from fmsPath with the current name preselected. On
    ''' Cancel nothing changes; on OK the new name also fires fmCW21File_TextChanged, which repeats
    ''' the same enable logic.
    ''' </summary>
    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbCW21FileOpen.Click
        Dim mySaveFileDialog As SaveFileDialog = New SaveFileDialog()
        mySaveFileDialog.DefaultExt = "dat"
        mySaveFileDialog.Filter = "SMART Dat File (*.dat)|*.dat"
        mySaveFileDialog.InitialDirectory = fmsPath.Text
        mySaveFileDialog.FileName = fmCW21File.Text
        If mySaveFileDialog.ShowDialog() = DialogResult.OK Then
            fmCW21File.Text = mySaveFileDialog.FileName
            If mySaveFileDialog.FileName <> "" Then
                bCW21Save.Enabled = True
                fmCW21OK5.Visible = True
            Else
                bCW21Save.Enabled = False
                fmCW21OK5.Visible = False
            End If
        End If
    End Sub


    ''' <summary>
    ''' Closes the IRDA port used by the "2.1-openPort" state and clears the state string, so no
    ''' step stays pending after leaving page 2.1.
    ''' </summary>
    Private Sub bCW21Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCW21Back.Click
        Main.IRDAComPortClose()
        fmTimerStatus.Text = ""
        fmCW21OK1.Visible = False
        fmCW21OK2.Visible = False
        fmCW21OK3.Visible = False
        fmCW21OK4.Visible = False
        fmCW21OK5.Visible = False
        TabControl1.SelectedTab = Start
        lbCW21Text6.Text = ""
    End Sub

    ''' <summary>
    ''' Resets TimerCount to -1 and sets the timer interval to 1 ms so the "2.1-Save" state is
    ''' picked up at once. Back and Save are disabled so the page cannot be left or the save
    ''' restarted while it runs.
    ''' </summary>
    Private Sub bCW21Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCW21Save.Click
        TimerCount = -1
        fmCW21Progress.Visible = True
        bCW21Abort.Visible = True
        fmTimerStatus.Text = "2.1-Save"
        bCW21Abort.Enabled = True
        CustomerWizzardTimer1.Interval = 1
        bCW21Back.Enabled = False
        bCW21Save.Enabled = False
    End Sub

    ''' <summary>
    ''' Only disables its own button; nothing else is stopped in this handler.
    ''' </summary>
    Private Sub bCW21Abort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCW21Abort.Click
        bCW21Abort.Enabled = False
    End Sub

#End Region

#Region " Save Parameters to IRDA "


    ''' <summary>
    ''' Writes 301 lines "i : value" for pL(0) to pL(300), then " Ver : " and " BVer : " lines. Str
    ''' puts a leading space before non-negative numbers, so i=5 with pL(5)=25700 gives " 5 :
    ''' 25700". That leading space is what LoadParameterFromDisk matches with " Ver :". SaveOk
    ''' becomes 1 on success and 0 on an exception. An empty name creates no file and leaves SaveOk
    ''' unchanged.
    ''' </summary>
    Private Sub SaveParameterToDisk(ByVal myFileName As String)

        Dim myFileWriter As System.IO.StreamWriter = Nothing
        Dim i As Integer
        Dim rm As Resources.ResourceManager = New Resources.ResourceManager(GetType(Dictionary))

        Try
            If myFileName <> "" Then
                ' CreateText replaces any existing file of that name.
                myFileWriter = IO.File.CreateText(myFileName)
                i = 0
                While i <= 300
                    myFileWriter.WriteLine(Str(i) + " : " + Str(pL(i)))
                    i = i + 1
                End While
                myFileWriter.WriteLine(" Ver : " & Main.FirmwareToString(Firmware))
                myFileWriter.WriteLine(" BVer : " & Main.FirmwareToString(BFirmware))

                myFileWriter.Flush()
                SaveOk = 1
            End If
        Catch ex As Exception
            MsgBox(rm.GetString("SafeParameterError") & vbCrLf & vbCrLf & ex.Message)
            SaveOk = 0
        Finally
            ' The writer is closed whether or not writing failed, so the file handle is released
            ' even after the error message.
            If (Not (myFileWriter) Is Nothing) Then
                myFileWriter.Close()
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Resets page 2.1 for a new run. Clearing fmCW21File fires its TextChanged handler, which
    ''' disables Save again.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCW31New.Click
        fmTimerStatus.Text = ""
        fmCW21OK1.Visible = False
        fmCW21OK2.Visible = False
        fmCW21OK3.Visible = False
        fmCW21OK4.Visible = False
        fmCW21OK5.Visible = False
        fmCW21File.Text = ""
        TabControl1.SelectedTab = Start
    End Sub

    ''' <summary>
    ''' Resets every tick mark, error marker and text on page 2.2 so the next pass starts empty.
    ''' </summary>
    Private Sub bCW32New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCW32New.Click
        fmTimerStatus.Text = ""
        fmCW22OK1.Visible = False
        fmCW22OK2.Visible = False
        fmCW22OK3.Visible = False
        fmCW22OK4.Visible = False
        fmCW22OK5.Visible = False
        fmCW22OK6.Visible = False
        fmCW22Error1.Visible = False
        lbCW22Text2.Text = ""
        lbCW22Text7.Text = ""
        fmCW22File.Text = ""
        fmCW22CB1.Visible = True
        fmCW22CB1.Checked = True
        TabControl1.SelectedTab = Start
    End Sub

    ''' <summary>
    ''' Resets page 4's tick marks, messages and the entered smartcode, plus page 5's result text,
    ''' before returning to Start.
    ''' </summary>
    Private Sub bCW5New_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCW5New.Click
        fmTimerStatus.Text = ""
        fmCW4OK1.Visible = False
        fmCW4OK2.Visible = False
        fmCW4OK3.Visible = False
        fmCW4OK4.Visible = False
        fmCW4OK5.Visible = False
        fmCW4OK6.Visible = False
        fmCW4Error1.Visible = False
        lbCW4Text5.Text = ""
        lbCW4Text9.Text = ""
        lbCW5Text2.Text = ""
        fmCW4Smartcode.Text = ""
        TabControl1.SelectedTab = Start
    End Sub

#End Region

    ''' <summary>
    ''' Clears the state first, then closes the port, then stops the timer, so no state string is
    ''' left pending when the form closes.
    ''' </summary>
    Private Sub CustomerWizzard_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        fmTimerStatus.Text = ""
        Main.IRDAComPortClose()
        CustomerWizzardTimer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Keeps Save in step with typed names as well as dialog picks: any non-empty text enables it,
    ''' an empty box disables it.
    ''' </summary>
    Private Sub fmCW21File_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmCW21File.TextChanged
        If fmCW21File.Text <> "" Then
            bCW21Save.Enabled = True
            fmCW21OK5.Visible = True
        Else
            bCW21Save.Enabled = False
            fmCW21OK5.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Ein neuer Dateiname verwirft die geladene Datei; auf Seite 2.2 lädt der Timer dann die neue
    ''' (2.2-openFile). Während des Überspielens (Zurück gesperrt) bleibt alles, wie es ist.
    ''' </summary>
    Private Sub fmCW22File_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmCW22File.TextChanged
        If bCW22Back.Enabled = True Then
            fmCW22OK1.Visible = False
            fmCW22OK6.Visible = False
            fmCW22Error1.Visible = False
            lbCW22Text2.Text = ""
            bCW22Save.Enabled = False
            If TabControl1.SelectedTab Is TP22 Then fmTimerStatus.Text = "2.2-openFile"
        End If
    End Sub

#Region " Load File remote "
    ''' <summary>
    ''' Loads whatever fmCW22File holds after the dialog, even on Cancel, so cancelling with a name
    ''' already present reloads that file. Setting the name first fires fmCW22File_TextChanged. A
    ''' successful load then moves the state on to "2.2-openPort".
    ''' </summary>
    Private Sub lbCW22FileOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbCW22FileOpen.Click
        Dim myOpenFileDialog As OpenFileDialog = New OpenFileDialog()
        myOpenFileDialog.DefaultExt = "dat"
        myOpenFileDialog.Filter = "SMART Dat File (*.dat)|*.dat"
        myOpenFileDialog.InitialDirectory = fmsPath.Text
        myOpenFileDialog.Multiselect = False
        If myOpenFileDialog.ShowDialog() = DialogResult.OK Then
            fmCW22File.Text = myOpenFileDialog.FileName
        End If
        If fmCW22File.Text <> "" Then
            LoadParameterFromDisk(fmCW22File.Text)
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Clones pL before reading so a failed read can put every entry back.
    ''' </summary>
    Private Sub LoadParameterFromDisk(ByVal FileName As String)
        Dim myFileReader As System.IO.StreamReader = Nothing
        Dim myLine As String
        Dim i As Integer
        Dim myLineIndex As Integer = 0
        Dim rm As Resources.ResourceManager = New Resources.ResourceManager(GetType(Dictionary))
        Dim pLBackup() As Integer = pL.Clone()

        ' Slot 301 holds the file's firmware and stays 0 when the file has no " Ver :" line.
        pL(301) = 0
        lbCW22Text2.Text = ""

        Try
            myFileReader = IO.File.OpenText(FileName)
            myLine = myFileReader.ReadLine()
            While Not myLine Is Nothing
                ' A line is taken only when the number before its colon equals the line's
                ' position, so line k must read " k : value". For " 12 :  300", Val(" 12 ") is 12
                ' and the value part is "  300". The Ver and BVer lines at positions 301 and 302
                ' give Val 0 and are skipped here. A line with no colon makes Mid get length -1
                ' and throw, which sends control to Catch.
                If myLineIndex = Val(Mid(myLine, 1, InStr(myLine, ":") - 1)) Then
                    ' The text after the colon is converted implicitly to Integer. Non-numeric
                    ' text throws and restores the backup.
                    pL(myLineIndex) = Mid(myLine, InStr(1, myLine, ":") + 1, Len(myLine) - InStr(1, myLine, ":"))
                End If
                ' Only " Ver :" matches these six characters; the " BVer :" line is read but
                ' ignored.
                If Mid(myLine, 1, 6) = " Ver :" Then
                    pL(301) = Main.FirmwareToInteger(Mid(myLine, InStr(1, myLine, ":") + 1, Len(myLine) - InStr(1, myLine, ":")))
                    Firmware = pL(301)
                End If
                myLineIndex = myLineIndex + 1
                myLine = myFileReader.ReadLine()
            End While
            fmCW22OK1.Visible = True
            ' Serial numbers are padded to five digits, so pL(21)=12 shows as 00012.
            lbCW22Text2.Text = rm.GetString("lbFabNr") & ": " & Format(pL(21), "00000")
            lbCW22Text2.Text = lbCW22Text2.Text & " " & Format(pL(20), "00000")
            lbCW22Text2.Text = lbCW22Text2.Text & vbCrLf & rm.GetString("lbElFabNr") & ": " & Format(pL(28), "00000")
            lbCW22Text2.Text = lbCW22Text2.Text & " " & Format(pL(27), "00000")


            ' All four serial parts must be non-zero; Hex prints them in uppercase without
            ' padding.
            If pL(48) <> 0 And pL(49) <> 0 And pL(58) <> 0 And pL(59) <> 0 Then
                lbCW22Text2.Text = lbCW22Text2.Text & vbCrLf & rm.GetString("lbElSerie") & ": " & _
                Hex(pL(48)) & "-" & Hex(pL(49)) & "-" & Hex(pL(58)) & "-" & Hex(pL(59))
            End If

            If pL(301) <> 0 Then lbCW22Text2.Text = lbCW22Text2.Text & vbCrLf & "Firmware: " & Main.FirmwareToString((pL(301)))

            fmTimerStatus.Text = "2.2-openPort"
        Catch ex As Exception
            ' Fails silently, with no message: the tick is hidden and all of pL, including slot
            ' 301, is copied back from the clone.
            fmCW22OK1.Visible = False
            Array.Copy(pLBackup, pL, pLBackup.Length)
        Finally
            If (Not (myFileReader) Is Nothing) Then
                myFileReader.Close()
            End If
        End Try

        ' Runs after both success and failure: any zero in entries 170 to 191 becomes 25700, so a
        ' file lacking these lines still leaves them non-zero.
        For i = 170 To 191
            If (pL(i) = 0) Then
                pL(i) = 25700
            End If
        Next

    End Sub

End Class
End Namespace
