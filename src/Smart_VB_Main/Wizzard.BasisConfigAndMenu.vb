' Wires the wizard's configuration checkboxes and combo box to recompute the hardware and basis
' configuration values. It also sends those values to the device as two parameters, steps the
' device into a menu over IRDA, and mirrors a smartcode number onto sixteen checkboxes. A shared
' SmartCodeUpdate flag ties these together: the change handlers recompute only while it is 0, and
' SmartcodeValuechange raises it to 1 while it sets checkboxes itself. Menu navigation sends a
' command through Main.IRDACommandSetSplitted, then polls with command 1 until the device answers
' 1 or the retry count runs out.
Namespace Smart_VB_Main
Partial Public Class Wizzard
    Inherits System.Windows.Forms.Form


#Region " Codes "

    ''' <summary>
    ''' Each checkbox handler below tests the flag so that a Checked change made while
    ''' SmartCodeUpdate is nonzero does not trigger a recompute.
    ''' </summary>
    Private Sub fmHWConfcb15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmHWConfcb15.CheckedChanged
        If SmartCodeUpdate = 0 Then HWConfigCBchange()
    End Sub

    Private Sub fmHWConfcb16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmHWConfcb16.CheckedChanged
        If SmartCodeUpdate = 0 Then HWConfigCBchange()
    End Sub

    ''' <summary>
    ''' The basis checkboxes feed BasisConfCBchange, unlike the two hardware boxes above.
    ''' </summary>
    Private Sub fmBasisConfcb01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmBasisConfcb01.CheckedChanged
        If SmartCodeUpdate = 0 Then BasisConfCBchange()
    End Sub

    Private Sub fmBasisConfcb02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmBasisConfcb02.CheckedChanged
        If SmartCodeUpdate = 0 Then BasisConfCBchange()
    End Sub

    Private Sub fmBasisConfcb03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmBasisConfcb03.CheckedChanged
        If SmartCodeUpdate = 0 Then BasisConfCBchange()
    End Sub

    Private Sub fmBasisConfcb04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmBasisConfcb04.CheckedChanged
        If SmartCodeUpdate = 0 Then BasisConfCBchange()
    End Sub

    Private Sub fmBasisConfcb05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmBasisConfcb05.CheckedChanged
        If SmartCodeUpdate = 0 Then BasisConfCBchange()
    End Sub

    Private Sub fmBasisConfcb06_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmBasisConfcb06.CheckedChanged
        If SmartCodeUpdate = 0 Then BasisConfCBchange()
    End Sub

    Private Sub fmBasisConfcb07_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmBasisConfcb07.CheckedChanged
        If SmartCodeUpdate = 0 Then BasisConfCBchange()
    End Sub

    Private Sub fmBasisConfcb08_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmBasisConfcb08.CheckedChanged
        If SmartCodeUpdate = 0 Then BasisConfCBchange()
    End Sub

    Private Sub fmBasisConfcb11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmBasisConfcb11.CheckedChanged
        If SmartCodeUpdate = 0 Then BasisConfCBchange()
    End Sub

    Private Sub fmBasisConfcb12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmBasisConfcb12.CheckedChanged
        If SmartCodeUpdate = 0 Then BasisConfCBchange()
    End Sub

    Private Sub fmBasisConfcb13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmBasisConfcb13.CheckedChanged
        If SmartCodeUpdate = 0 Then BasisConfCBchange()
    End Sub

    Private Sub fmBasisConfcb14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmBasisConfcb14.CheckedChanged
        If SmartCodeUpdate = 0 Then BasisConfCBchange()
    End Sub

    Private Sub fmBasisConfcb15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmBasisConfcb15.CheckedChanged
        If SmartCodeUpdate = 0 Then BasisConfCBchange()
    End Sub

    Private Sub fmBasisConfcb16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmBasisConfcb16.CheckedChanged
        If SmartCodeUpdate = 0 Then BasisConfCBchange()
    End Sub

    Private Sub SetConfigCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetConfigCode.Click
        ' Both values are recomputed first, so the parameters sent match the current checkboxes
        ' even if a change event was skipped while SmartCodeUpdate was set.
        HWConfigCBchange()
        BasisConfCBchange()
        ' AndAlso sends parameter 130 only after parameter 131 was accepted, so a failed 131
        ' leaves 130 unsent; a failure of either shows Error.
        If SetOneParameter(131, Convert.ToInt32(fmHWConfig.Value)) = IRDAOK AndAlso _
        SetOneParameter(130, Convert.ToInt32(fmBasisConf.Value)) = IRDAOK Then
            StateConfigCode.Text = "OK"
            StateConfigCode.ForeColor = Color.Blue
        Else
            StateConfigCode.Text = "Error"
            StateConfigCode.ForeColor = Color.Red
            Beep()
        End If
    End Sub
#End Region


#Region " SetSmartcode "
    ''' <summary>
    ''' The combo box feeds BasisConfCBchange both when its list closes and after each key release,
    ''' so picked and typed entries are both taken up.
    ''' </summary>
    Private Sub fmBasisConfdb_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmBasisConfdb.DropDownClosed
        If SmartCodeUpdate = 0 Then BasisConfCBchange()
    End Sub

    Private Sub fmBasisConfdb_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles fmBasisConfdb.KeyUp
        If SmartCodeUpdate = 0 Then BasisConfCBchange()
    End Sub
#End Region


#Region "Auto Generated Code"
#End Region

    ''' <summary>
    ''' Füllt die Projekttabelle PN für fmProjekt/fmProjektSub: PN(i, 0) das Projekt i, PN(i, j)
    ''' seine Untereinträge. Der Code nennt keine Projekte, daher nur Nummern (0..9, 1..9).
    ''' </summary>
    Private Sub SetPP()
        Dim i, j As Integer
        For i = 0 To 9
            ' For example, PN(3, 0) is "3" and PN(3, 5) is "5"; every row repeats the same entries
            ' 1 to 9.
            PN(i, 0) = CStr(i)
            For j = 1 To 9
                PN(i, j) = CStr(j)
            Next j
        Next i
    End Sub

    ''' <summary>
    ''' Springt wie MaxautoWizzard.IRDAGotoMenu in das Menü "S4" bzw. "S2": (2,2), Abfrage, (3,n),
    ''' Abfrage; Ergebnis in StateS4Set bzw. StateS2Set.
    ''' </summary>
    Private Sub IRDAGotoMenu(ByVal Menu As String)
        ' Any Menu other than "S4" reports to StateS2Set.
        Dim State As Label = IIf(Menu = "S4", StateS4Set, StateS2Set)
        ' Mid(Menu, 2) drops the leading letter, so "S4" gives the step IRDAMenuStep(3, 4);
        ' AndAlso skips that step when the first one fails.
        If IRDAMenuStep(2, 2) AndAlso IRDAMenuStep(3, CInt(Mid(Menu, 2))) Then
            State.Text = "In das Menü " & Menu & " gesprungen OK"
            State.ForeColor = Color.Blue
        Else
            State.Text = "Error"
            State.ForeColor = Color.Red
            Beep()
        End If
    End Sub

    ''' <summary>
    ''' Sends command Nr with Value, then polls with command 1 until the device answers 1 or five
    ''' polls have been made. Each poll passes the previous reply as its value, starting with 0.
    ''' </summary>
    Private Function IRDAMenuStep(ByVal Nr As Integer, ByVal Value As Integer) As Boolean
        Dim i As Integer = 0
        Dim EndFound As Integer = 0
        ' The reply to the initial command is not used; only the polls decide the result.
        Main.IRDACommandSetSplitted(Nr, Value)
        Do While EndFound <> 1 And i <> 5
            EndFound = Main.IRDACommandSetSplitted(1, EndFound)
            i += 1
        Loop
        ' Success means the loop stopped before the counter reached 5; for instance, a reply of 1
        ' on the second poll leaves i = 2 and returns True.
        Return i <> 5
    End Function

    ''' <summary>
    ''' Setzt fmcb01..fmcb16 aus den Bits von fmSmartcodeLow (fmcb01 = 0x0001 ... fmcb16 = 0x8000).
    ''' </summary>
    Public Sub SmartcodeValuechange()
        Dim cb() As CheckBox = {fmcb01, fmcb02, fmcb03, fmcb04, fmcb05, fmcb06, fmcb07, fmcb08, fmcb09, fmcb10, fmcb11, fmcb12, fmcb13, fmcb14, fmcb15, fmcb16}
        Dim i As Integer
        ' Raising the flag keeps handlers that test SmartCodeUpdate from recomputing while the
        ' boxes are set here.
        SmartCodeUpdate = 1
        For i = 0 To 15
            ' Val reads the leading number of the text, so empty or non-numeric text gives 0 and
            ' clears all boxes. With "5", bits 0 and 2 are set, which checks fmcb01 and fmcb03;
            ' bits above 15 are ignored.
            cb(i).Checked = (CInt(Val(fmSmartcodeLow.Text)) And (1 << i)) <> 0
        Next i
        ' Resetting the flag lets later user clicks recompute again.
        SmartCodeUpdate = 0
    End Sub


End Class
End Namespace
