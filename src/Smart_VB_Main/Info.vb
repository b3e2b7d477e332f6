' A Windows Forms info dialog that reads identification data from a device over IRDA and shows it
' as localized multi-line text. Clicking the update button opens the port through Main, then reads
' parameters in a fixed chain: fabrication numbers, serial parts, firmware, smartcode words and a
' 16-bit feature mask. The text is built up in InfoText as each read succeeds. The first read that
' fails ends at the FAILED label, which shows an ErrorBox. Both the success path and the failure
' path close the port.
Namespace Smart_VB_Main
Public Class Info

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Initialisieren Sie Komponenten nach dem InitializeComponent()-Aufruf hinzufügen.

    End Sub

    ''' <summary>
    ''' Passed to Main.ComPortOpen on each update; nothing else in this class assigns them.
    ''' </summary>
    Private LongId As Integer
    Private ShortId As Integer

    ''' <summary>
    ''' Status code that Main's open and read calls return on success; the update treats any other
    ''' value as a failure.
    ''' </summary>
    Private Shared IRDAOK As Byte = 1
    Private Shared IRDAFailed As Byte = 0

    Public Sub Beschriftung()
        ' Looks up localized captions in the resources tied to the Dictionary type.
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))
        Me.Text = rm.GetString("lbInfo")
        fmUpdate.Text = rm.GetString("lbUpdate")
    End Sub
    ''' <summary>
    ''' Captions are set on load, so a change of resource language shows up the next time the form
    ''' opens.
    ''' </summary>
    Private Sub Info_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Beschriftung()
    End Sub

    ''' <summary>
    ''' Each read runs only if every earlier read succeeded. If any read does not return IRDAOK,
    ''' control leaves the nested Ifs and falls through to FAILED. InfoText is overwritten at the
    ''' first successful step, so text from an earlier update does not pile up.
    ''' </summary>
    Public Sub Infoupdate()
        Dim errbox As ErrorBox
        Dim rmStringTable As New Resources.ResourceManager(GetType(Dictionary))
        Dim restmp, restmp2, restmp3, firmware, ser1, ser2, ser3, ser4, fabnr, elfabnr As Integer
        If (Main.ComPortOpen(fmComPort.Text, ShortId, LongId) = IRDAOK) Then
            If (Main.IRDAReadParameter(20, fabnr) = IRDAOK) Then
                If (Main.IRDAReadParameter(21, elfabnr) = IRDAOK) Then
                    ' Parameter 21 is shown before parameter 20, each padded to five digits; for
                    ' example, 42 becomes "00042".
                    InfoText.Text = rmStringTable.GetString("lbFabNr") & ": " & Format(elfabnr, "00000")
                    InfoText.Text = InfoText.Text & " " & Format(fabnr, "00000")
                    If (Main.IRDAReadParameter(27, fabnr) = IRDAOK) Then
                        If (Main.IRDAReadParameter(28, elfabnr) = IRDAOK) Then
                            ' fabnr and elfabnr are reused here for parameters 27 and 28 and shown
                            ' in the same order as above.
                            InfoText.Text = InfoText.Text & vbCrLf & rmStringTable.GetString("lbElFabNr") & ": " & Format(elfabnr, "00000")
                            InfoText.Text = InfoText.Text & " " & Format(fabnr, "00000")
                            If (Main.IRDAReadParameter(48, ser1) = IRDAOK) Then
                                If (Main.IRDAReadParameter(49, ser2) = IRDAOK) Then
                                    If (Main.IRDAReadParameter(58, ser3) = IRDAOK) Then
                                        If (Main.IRDAReadParameter(59, ser4) = IRDAOK) Then
                                            ' The serial line appears only when all four parts are
                                            ' nonzero. When it is skipped, the update still goes
                                            ' on to the firmware read.
                                            If ((ser1 <> 0) And (ser2 <> 0) And (ser3 <> 0) And (ser4 <> 0)) Then
                                                InfoText.Text = InfoText.Text & vbCrLf & rmStringTable.GetString("lbElSerie") & ": " & Hex(ser1) & "-" & Hex(ser2) & "-" & Hex(ser3) & "-" & Hex(ser4)
                                            End If
                                            If (Main.IRDAReadValue(24, firmware) = IRDAOK) Then
                                                InfoText.Text = InfoText.Text & vbCrLf & "Firmware: " & Main.FirmwareToString(firmware)
                                                If (firmware >= Main.Firmware_Smartcodes) Then
                                                    If (Main.IRDAReadParameter(97, restmp2) = IRDAOK) Then
                                                        If (Main.IRDAReadParameter(98, restmp) = IRDAOK) Then
                                                            If (Main.IRDAReadParameter(99, restmp3) = IRDAOK) Then
                                                                InfoText.Text = InfoText.Text & vbCrLf & "SMARTCODE: " & Hex(restmp2) & " " & Hex(restmp) & " " & Hex(restmp3)
                                                            Else : GoTo FAILED
                                                            End If
                                                        Else : GoTo FAILED
                                                        End If
                                                    Else : GoTo FAILED
                                                    End If
                                                End If
                                                ' Older firmware stores the feature mask in two
                                                ' byte-sized parameters, low byte in 98 and high
                                                ' byte in 99. For example, 52 and 18 give 52 +
                                                ' 18*256 = 4660, which is 0x1234.
                                                If (firmware < Main.Firmware_Smartcodes) Then
                                                    If (Main.IRDAReadParameter(98, fabnr) = IRDAOK) Then
                                                        If (Main.IRDAReadParameter(99, elfabnr) = IRDAOK) Then
                                                            fabnr = CInt(fabnr + (elfabnr * 256.0))
                                                        Else : GoTo FAILED
                                                        End If
                                                    Else : GoTo FAILED
                                                    End If
                                                Else
                                                    ' Newer firmware supplies the mask as value 25.
                                                    ' Value 26 is read into elfabnr, and only fabnr is
                                                    ' decoded below.
                                                    If (Main.IRDAReadValue(25, fabnr) <> IRDAOK) Then GoTo FAILED
                                                    If (Main.IRDAReadValue(26, elfabnr) <> IRDAOK) Then GoTo FAILED
                                                End If
                                                InfoText.Text = InfoText.Text & vbCrLf & rmStringTable.GetString("SmartcodeFeatures") & ":"
                                                ' Each line tests one character of the binary string
                                                ' of fabnr. Character 16 maps to key Smartcode0x0001
                                                ' and character 1 to Smartcode0x8000, so the checks
                                                ' assume a 16-character string with the most
                                                ' significant bit first. For 0x1234, characters 12,
                                                ' 11, 14, 8 and 4 are "1". These give the keys
                                                ' 0x0010, 0x0020, 0x0004, 0x0200 and 0x1000.
                                                If (Mid(Main.ConvertDecimalToBinaryDouble(fabnr), 16, 1)) = 1 Then InfoText.Text = InfoText.Text & vbCrLf & "   " & rmStringTable.GetString("Smartcode0x0001")
                                                If (Mid(Main.ConvertDecimalToBinaryDouble(fabnr), 15, 1)) = 1 Then InfoText.Text = InfoText.Text & vbCrLf & "   " & rmStringTable.GetString("Smartcode0x0002")
                                                If (Mid(Main.ConvertDecimalToBinaryDouble(fabnr), 14, 1)) = 1 Then InfoText.Text = InfoText.Text & vbCrLf & "   " & rmStringTable.GetString("Smartcode0x0004")
                                                If (Mid(Main.ConvertDecimalToBinaryDouble(fabnr), 13, 1)) = 1 Then InfoText.Text = InfoText.Text & vbCrLf & "   " & rmStringTable.GetString("Smartcode0x0008")
                                                If (Mid(Main.ConvertDecimalToBinaryDouble(fabnr), 12, 1)) = 1 Then InfoText.Text = InfoText.Text & vbCrLf & "   " & rmStringTable.GetString("Smartcode0x0010")
                                                If (Mid(Main.ConvertDecimalToBinaryDouble(fabnr), 11, 1)) = 1 Then InfoText.Text = InfoText.Text & vbCrLf & "   " & rmStringTable.GetString("Smartcode0x0020")
                                                If (Mid(Main.ConvertDecimalToBinaryDouble(fabnr), 10, 1)) = 1 Then InfoText.Text = InfoText.Text & vbCrLf & "   " & rmStringTable.GetString("Smartcode0x0040")
                                                If (Mid(Main.ConvertDecimalToBinaryDouble(fabnr), 9, 1)) = 1 Then InfoText.Text = InfoText.Text & vbCrLf & "   " & rmStringTable.GetString("Smartcode0x0080")
                                                If (Mid(Main.ConvertDecimalToBinaryDouble(fabnr), 8, 1)) = 1 Then InfoText.Text = InfoText.Text & vbCrLf & "   " & rmStringTable.GetString("Smartcode0x0100")
                                                If (Mid(Main.ConvertDecimalToBinaryDouble(fabnr), 7, 1)) = 1 Then InfoText.Text = InfoText.Text & vbCrLf & "   " & rmStringTable.GetString("Smartcode0x0200")
                                                If (Mid(Main.ConvertDecimalToBinaryDouble(fabnr), 6, 1)) = 1 Then InfoText.Text = InfoText.Text & vbCrLf & "   " & rmStringTable.GetString("Smartcode0x0400")
                                                If (Mid(Main.ConvertDecimalToBinaryDouble(fabnr), 5, 1)) = 1 Then InfoText.Text = InfoText.Text & vbCrLf & "   " & rmStringTable.GetString("Smartcode0x0800")
                                                If (Mid(Main.ConvertDecimalToBinaryDouble(fabnr), 4, 1)) = 1 Then InfoText.Text = InfoText.Text & vbCrLf & "   " & rmStringTable.GetString("Smartcode0x1000")
                                                If (Mid(Main.ConvertDecimalToBinaryDouble(fabnr), 3, 1)) = 1 Then InfoText.Text = InfoText.Text & vbCrLf & "   " & rmStringTable.GetString("Smartcode0x2000")
                                                If (Mid(Main.ConvertDecimalToBinaryDouble(fabnr), 2, 1)) = 1 Then InfoText.Text = InfoText.Text & vbCrLf & "   " & rmStringTable.GetString("Smartcode0x4000")
                                                If (Mid(Main.ConvertDecimalToBinaryDouble(fabnr), 1, 1)) = 1 Then InfoText.Text = InfoText.Text & vbCrLf & "   " & rmStringTable.GetString("Smartcode0x8000")
                                                ' The success path closes the port and returns
                                                ' before the FAILED label.
                                                Call Main.IRDAComPortClose()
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
' Reached by an explicit GoTo or by falling out of any failed nested read, including a failed port
' open. The text shown up to that point stays in InfoText.
FAILED:
        errbox = New ErrorBox
        errbox.Show()
        ' Called on every failure, even when the port open itself did not succeed.
        Call Main.IRDAComPortClose()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Each click runs a complete new read sequence.
    ''' </summary>
    Private Sub fmUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmUpdate.Click
        Call Infoupdate()
    End Sub
End Class
End Namespace
