' Keeps the parameter form's input limits, unit labels and mirrored fields in step with the
' selected actuator and the data arrays held in Main. Changing the actuator number triggers
' ActuatorTypeChange, which reloads step sizes, ranges and unit texts from Main's per-actuator
' tables. Click handlers open the profiling and Smartcode_generate dialogs, fill them from this
' form and copy results back only when the dialog returns OK. FillItemsTable1 builds controls at
' run time from Main's Ver arrays, and verChange later writes values into those same controls by
' name, so FillItemsTable1 must run first.
Option Strict Off
Option Explicit On
Namespace Smart_VB_Main
Partial Public Class Smart
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every limit comes from Main's tables at index Antriebsnummer, so the actuator number must be
    ''' a valid index into them. Torque fields share the Abschaltmoment limits, speed fields share
    ''' the Drehzahl limits, and positions and ramps each use their own set. For each input,
    ''' Increment is set first, then Maximum, then Minimum.
    ''' </summary>
    Public Sub ActuatorTypeChange(ByVal Antriebsnummer As Integer)
        fmMaxMAuf.Increment = Main.A_Sprung_Abschaltmoment(Antriebsnummer)
        fmMaxMAuf.Maximum = Main.A_Max_Abschaltmoment(Antriebsnummer)
        fmMaxMAuf.Minimum = Main.A_Min_Abschaltmoment(Antriebsnummer)
        fmMaxMZu.Increment = Main.A_Sprung_Abschaltmoment(Antriebsnummer)
        fmMaxMZu.Maximum = Main.A_Max_Abschaltmoment(Antriebsnummer)
        fmMaxMZu.Minimum = Main.A_Min_Abschaltmoment(Antriebsnummer)
        fmLimitM.Increment = Main.A_Sprung_Abschaltmoment(Antriebsnummer)
        fmLimitM.Maximum = Main.A_Max_Abschaltmoment(Antriebsnummer)
        fmLimitM.Minimum = Main.A_Min_Abschaltmoment(Antriebsnummer)
        fmfAufOrt.Increment = Main.A_Sprung_Drehzahl(Antriebsnummer)
        fmfAufOrt.Maximum = Main.A_Max_Drehzahl(Antriebsnummer)
        fmfAufOrt.Minimum = Main.A_Min_Drehzahl(Antriebsnummer)
        fmfZuOrt.Increment = Main.A_Sprung_Drehzahl(Antriebsnummer)
        fmfZuOrt.Maximum = Main.A_Max_Drehzahl(Antriebsnummer)
        fmfZuOrt.Minimum = Main.A_Min_Drehzahl(Antriebsnummer)
        fmfAufFern.Increment = Main.A_Sprung_Drehzahl(Antriebsnummer)
        fmfAufFern.Maximum = Main.A_Max_Drehzahl(Antriebsnummer)
        fmfAufFern.Minimum = Main.A_Min_Drehzahl(Antriebsnummer)
        fmfZuFern.Increment = Main.A_Sprung_Drehzahl(Antriebsnummer)
        fmfZuFern.Maximum = Main.A_Max_Drehzahl(Antriebsnummer)
        fmfZuFern.Minimum = Main.A_Min_Drehzahl(Antriebsnummer)
        fmfAufNot.Increment = Main.A_Sprung_Drehzahl(Antriebsnummer)
        fmfAufNot.Maximum = Main.A_Max_Drehzahl(Antriebsnummer)
        fmfAufNot.Minimum = Main.A_Min_Drehzahl(Antriebsnummer)
        fmfZuNot.Increment = Main.A_Sprung_Drehzahl(Antriebsnummer)
        fmfZuNot.Maximum = Main.A_Max_Drehzahl(Antriebsnummer)
        fmfZuNot.Minimum = Main.A_Min_Drehzahl(Antriebsnummer)
        fmfDicht.Increment = Main.A_Sprung_Drehzahl(Antriebsnummer)
        fmfDicht.Maximum = Main.A_Max_Drehzahl(Antriebsnummer)
        fmfDicht.Minimum = Main.A_Min_Drehzahl(Antriebsnummer)
        fmfMin.Increment = Main.A_Sprung_Drehzahl(Antriebsnummer)
        fmfMin.Maximum = Main.A_Max_Drehzahl(Antriebsnummer)
        fmfMin.Minimum = Main.A_Min_Drehzahl(Antriebsnummer)
        ' Each label ending in E shows the unit text for the input beside it. Because Option
        ' Strict is Off, the table entries are converted implicitly to the label's string Text.
        lbMaxMAufE.Text = Main.A_EH_Abschaltmoment(Antriebsnummer)
        lbMaxMZuE.Text = Main.A_EH_Abschaltmoment(Antriebsnummer)
        lbLimitME.Text = Main.A_EH_Abschaltmoment(Antriebsnummer)
        lbfAufOrtE.Text = Main.A_EH_Drehzahl(Antriebsnummer)
        lbfZuOrtE.Text = Main.A_EH_Drehzahl(Antriebsnummer)
        lbfAufFernE.Text = Main.A_EH_Drehzahl(Antriebsnummer)
        lbfZuFernE.Text = Main.A_EH_Drehzahl(Antriebsnummer)
        lbfAufNotE.Text = Main.A_EH_Drehzahl(Antriebsnummer)
        lbfZuNotE.Text = Main.A_EH_Drehzahl(Antriebsnummer)
        lbfDichtE.Text = Main.A_EH_Drehzahl(Antriebsnummer)
        lbfMinE.Text = Main.A_EH_Drehzahl(Antriebsnummer)
        ' The end-position and ramp groups set each label right after its input, instead of in a
        ' separate block.
        fmPosAuf.Increment = Main.A_Sprung_Endlage(Antriebsnummer)
        fmPosAuf.Maximum = Main.A_Max_Endlage(Antriebsnummer)
        fmPosAuf.Minimum = Main.A_Min_Endlage(Antriebsnummer)
        lbPosAufE.Text = Main.A_EH_Endlage(Antriebsnummer)
        fmPosZu.Increment = Main.A_Sprung_Endlage(Antriebsnummer)
        fmPosZu.Maximum = Main.A_Max_Endlage(Antriebsnummer)
        fmPosZu.Minimum = Main.A_Min_Endlage(Antriebsnummer)
        lbPosZuE.Text = Main.A_EH_Endlage(Antriebsnummer)
        fmRampOrt.Increment = Main.A_Sprung_Rampe(Antriebsnummer)
        fmRampOrt.Maximum = Main.A_Max_Rampe(Antriebsnummer)
        fmRampOrt.Minimum = Main.A_Min_Rampe(Antriebsnummer)
        lbRampOrtE.Text = Main.A_EH_Rampe(Antriebsnummer)
        fmRampFern.Increment = Main.A_Sprung_Rampe(Antriebsnummer)
        fmRampFern.Maximum = Main.A_Max_Rampe(Antriebsnummer)
        fmRampFern.Minimum = Main.A_Min_Rampe(Antriebsnummer)
        lbRampFernE.Text = Main.A_EH_Rampe(Antriebsnummer)
        fmRampNot.Increment = Main.A_Sprung_Rampe(Antriebsnummer)
        fmRampNot.Maximum = Main.A_Max_Rampe(Antriebsnummer)
        fmRampNot.Minimum = Main.A_Min_Rampe(Antriebsnummer)
        lbRampNotE.Text = Main.A_EH_Rampe(Antriebsnummer)
        ' The two limit-speed inputs reuse the same Drehzahl range and step as the other speed
        ' fields.
        fmfAufLimit.Increment = Main.A_Sprung_Drehzahl(Antriebsnummer)
        fmfAufLimit.Maximum = Main.A_Max_Drehzahl(Antriebsnummer)
        fmfAufLimit.Minimum = Main.A_Min_Drehzahl(Antriebsnummer)
        lbfAufLimitE.Text = Main.A_EH_Drehzahl(Antriebsnummer)
        fmfZuLimit.Increment = Main.A_Sprung_Drehzahl(Antriebsnummer)
        fmfZuLimit.Maximum = Main.A_Max_Drehzahl(Antriebsnummer)
        fmfZuLimit.Minimum = Main.A_Min_Drehzahl(Antriebsnummer)
        lbfZuLimitE.Text = Main.A_EH_Drehzahl(Antriebsnummer)
    End Sub

#Region "Smart V1 commands with multiple values - menuecodes"
	'#############################################################################################################
	'Smartcodes
	'#############################################################################################################

	Private Sub fmSmartcodeLow_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmSmartcodeLow.Leave
        ' Both halves are always passed together, so leaving either field re-evaluates the full
        ' code pair.
        SmartcodeChange(fmSmartcodeLow.Text, fmSmartcodeHigh.Text)
    End Sub
	Private Sub fmSmartcodeHigh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmSmartcodeHigh.Leave
        SmartcodeChange(fmSmartcodeLow.Text, fmSmartcodeHigh.Text)
	End Sub
#End Region

#Region "Form Handling"
	''' <summary>
	''' Left empty; the form's load event does no work here.
	''' </summary>
	Private Sub Smart_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
	End Sub
	''' <summary>
	''' Passes the standard path and the 44 characteristic values V00 through V43 into the profiling
	''' dialog. The values are copied back only when the dialog closes with OK. The path is sent one
	''' way only and never read back.
	''' </summary>
	Private Sub lbEditCharacteristics_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbEditCharacteristics.Click
		Dim dlg = New profiling
		dlg.myStandardPath.Text = myStandardPath.Text
		dlg.V00.Text = V00.Text
		dlg.V01.Text = V01.Text
		dlg.V02.Text = V02.Text
		dlg.V03.Text = V03.Text
		dlg.V04.Text = V04.Text
		dlg.V05.Text = V05.Text
		dlg.V06.Text = V06.Text
		dlg.V07.Text = V07.Text
		dlg.V08.Text = V08.Text
		dlg.V09.Text = V09.Text
		dlg.V10.Text = V10.Text
		dlg.V11.Text = V11.Text
		dlg.V12.Text = V12.Text
		dlg.V13.Text = V13.Text
		dlg.V14.Text = V14.Text
		dlg.V15.Text = V15.Text
		dlg.V16.Text = V16.Text
		dlg.V17.Text = V17.Text
		dlg.V18.Text = V18.Text
		dlg.V19.Text = V19.Text
		dlg.V20.Text = V20.Text
		dlg.V21.Text = V21.Text
		dlg.V22.Text = V22.Text
		dlg.V23.Text = V23.Text
		dlg.V24.Text = V24.Text
		dlg.V25.Text = V25.Text
		dlg.V26.Text = V26.Text
		dlg.V27.Text = V27.Text
		dlg.V28.Text = V28.Text
		dlg.V29.Text = V29.Text
		dlg.V30.Text = V30.Text
		dlg.V31.Text = V31.Text
		dlg.V32.Text = V32.Text
		dlg.V33.Text = V33.Text
		dlg.V34.Text = V34.Text
		dlg.V35.Text = V35.Text
		dlg.V36.Text = V36.Text
		dlg.V37.Text = V37.Text
		dlg.V38.Text = V38.Text
		dlg.V39.Text = V39.Text
		dlg.V40.Text = V40.Text
		dlg.V41.Text = V41.Text
		dlg.V42.Text = V42.Text
		dlg.V43.Text = V43.Text
		' ShowDialog blocks until the dialog closes, so the DialogResult checked next is final.
		dlg.ShowDialog()
		If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
			V00.Text = dlg.V00.Text
			V01.Text = dlg.V01.Text
			V02.Text = dlg.V02.Text
			V03.Text = dlg.V03.Text
			V04.Text = dlg.V04.Text
			V05.Text = dlg.V05.Text
			V06.Text = dlg.V06.Text
			V07.Text = dlg.V07.Text
			V08.Text = dlg.V08.Text
			V09.Text = dlg.V09.Text
			V10.Text = dlg.V10.Text
			V11.Text = dlg.V11.Text
			V12.Text = dlg.V12.Text
			V13.Text = dlg.V13.Text
			V14.Text = dlg.V14.Text
			V15.Text = dlg.V15.Text
			V16.Text = dlg.V16.Text
			V17.Text = dlg.V17.Text
			V18.Text = dlg.V18.Text
			V19.Text = dlg.V19.Text
			V20.Text = dlg.V20.Text
			V21.Text = dlg.V21.Text
			V22.Text = dlg.V22.Text
			V23.Text = dlg.V23.Text
			V24.Text = dlg.V24.Text
			V25.Text = dlg.V25.Text
			V26.Text = dlg.V26.Text
			V27.Text = dlg.V27.Text
			V28.Text = dlg.V28.Text
			V29.Text = dlg.V29.Text
			V30.Text = dlg.V30.Text
			V31.Text = dlg.V31.Text
			V32.Text = dlg.V32.Text
			V33.Text = dlg.V33.Text
			V34.Text = dlg.V34.Text
			V35.Text = dlg.V35.Text
			V36.Text = dlg.V36.Text
			V37.Text = dlg.V37.Text
			V38.Text = dlg.V38.Text
			V39.Text = dlg.V39.Text
			V40.Text = dlg.V40.Text
			V41.Text = dlg.V41.Text
			V42.Text = dlg.V42.Text
			V43.Text = dlg.V43.Text
        End If
        ' The dialog is disposed on both paths, because no reference to it is kept after this
        ' method.
        dlg.Dispose()
    End Sub

#End Region

    Private Sub lbElCodeRandom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lbElCodeRandom.Click
        ' Randomize reseeds Rnd from the system timer, so each click gives a new sequence.
        Randomize()
        ' Rnd returns a value in [0, 1), so Int(&HFFFE * Rnd()) lies in 0 to 65533, and adding 1
        ' gives 1 to 65534. The result is never 0 and never 65535. For example, Rnd() = 0.5 gives
        ' Int(32767) + 1 = 32768.
        fmElCodeL.Text = Int(&HFFFE * Rnd()) + 1
        fmElCodeH.Text = Int(&HFFFE * Rnd()) + 1
    End Sub

    ''' <summary>
    ''' Copies the current code pair, the two electronic code words and the four serial words into
    ''' the generator dialog. Only the two Smartcode fields come back on OK.
    ''' </summary>
    Private Sub lbCodes_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lbCodes.Click
        Dim dlg = New Smartcode_generate
        ' The low half is copied by Value while the other fields are copied as Text.
        dlg.fmSmartcodeLow.Value = fmSmartcodeLow.Value
        dlg.fmSmartcodeHigh.Text = fmSmartcodeHigh.Text
        dlg.fmElCodeL.Text = fmElCodeL.Text
        dlg.fmElCodeH.Text = fmElCodeH.Text
        dlg.fmElSerie1.Text = fmElSerie1.Text
        dlg.fmElSerie2.Text = fmElSerie2.Text
        dlg.fmElSerie3.Text = fmElSerie3.Text
        dlg.fmElSerie4.Text = fmElSerie4.Text
        ' Runs before ShowDialog, so the dialog can compute from the values just copied in.
        dlg.SmartcodeValuechange()
        dlg.ShowDialog()
        If dlg.DialogResult = Windows.Forms.DialogResult.OK Then
            fmSmartcodeLow.Text = dlg.fmSmartcodeLow.Text
            fmSmartcodeHigh.Text = dlg.fmSmartcodeHigh.Text
        End If
        dlg.Dispose()
    End Sub

    Private Sub lbElSerieRandom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lbElSerieRandom.Click
        Randomize()
        ' The first serial word is &HFF00 plus 1 to 254, so it ranges from 65281 to 65534 and its
        ' high byte is always FF. For example, Rnd() = 0 gives 65280 + 0 + 1 = 65281.
        fmElSerie1.Text = &HFF00 + Int(&HFE * Rnd()) + 1
        ' The other three serial words use the same 1 to 65534 range as the electronic code words.
        fmElSerie2.Text = Int(&HFFFE * Rnd()) + 1
        fmElSerie3.Text = Int(&HFFFE * Rnd()) + 1
        fmElSerie4.Text = Int(&HFFFE * Rnd()) + 1
    End Sub

	''' <summary>
	''' Leaving either of the two PotiSinn inputs copies its value into the other, so both views
	''' show the same setting.
	''' </summary>
	Private Sub fmPotiSinn_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles fmPotiSinn.Leave
		fmPotiSinn2.Value = fmPotiSinn.Value
	End Sub

	Private Sub fmPotiSinn2_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles fmPotiSinn2.Leave
		fmPotiSinn.Value = fmPotiSinn2.Value
	End Sub

	''' <summary>
	''' The PID period fields mirror each other as Text in both directions.
	''' </summary>
	Private Sub fmPIDPer1_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles fmPIDPer1.Leave
		fmPIDPer2.Text = fmPIDPer1.Text
	End Sub

	Private Sub fmPIDPer2_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles fmPIDPer2.Leave
		fmPIDPer1.Text = fmPIDPer2.Text
	End Sub

	''' <summary>
	''' The minimum-impulse fields are mirrored the same way as the period fields.
	''' </summary>
	Private Sub fmPIDMinImp1_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles fmPIDMinImp1.Leave
		fmPIDMinImp2.Text = fmPIDMinImp1.Text
	End Sub

	Private Sub fmPIDMinImp2_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles fmPIDMinImp2.Leave
        fmPIDMinImp1.Text = fmPIDMinImp2.Text
    End Sub

    ''' <summary>
    ''' This copy runs one way only; leaving fmSRG20mAKorr2 does not update fmSRG20mAKorr.
    ''' </summary>
    Private Sub fmSRG20mAKorr_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles fmSRG20mAKorr.Leave
        fmSRG20mAKorr2.Text = fmSRG20mAKorr.Text
    End Sub


    ''' <summary>
    ''' Reloads every range whenever the actuator number field loses focus. The Value is converted
    ''' implicitly to Integer under Option Strict Off.
    ''' </summary>
    Private Sub fmAntriebsnr_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles fmAntriebsnr.LostFocus
        ActuatorTypeChange(fmAntriebsnr.Value)
    End Sub


	''' <summary>
	''' Scans slots 1 to 100 of Main's Ver arrays, and a VerID of 0 marks an unused slot. Each used
	''' slot adds a label, plus a TextBox for type 0 or a ComboBox for type 1. Any other type adds
	''' only the label.
	''' </summary>
	Public Sub FillItemsTable1()
		Dim i As Int32
		For i = 1 To 100
            If Main.VerID(i) <> 0 Then
                Dim A_Label As New Label
                ' The ID in each name is the lookup key. verChange rebuilds the name "fmVerP" plus
                ' VerID to find the input control.
                A_Label.Name = "lbVerP" & Main.VerID(i).ToString
                A_Label.Text = Main.VerBez(i)
                A_Label.Width = 200

                ' One absolute 25-pixel row style is added for each used slot, before its controls
                ' are added.
                fmTable1.RowStyles.Add(New RowStyle(SizeType.Absolute, 25))
                Me.fmTable1.Controls.Add(A_Label)
                If Main.VerType(i) = 0 Then
                    Dim A_Textbox As New TextBox
                    A_Textbox.Name = "fmVerP" & Main.VerID(i).ToString
                    A_Textbox.Text = ""
                    A_Textbox.Width = 200
                    Me.fmTable1.Controls.Add(A_Textbox)
                End If
                If Main.VerType(i) = 1 Then
                    Dim A_DDM As New ComboBox
                    A_DDM.Name = "fmVerP" & Main.VerID(i).ToString
                    A_DDM.Width = 200
                    Dim A_DDMDropList As New ArrayList
                    Dim ResourceManager As New System.Resources.ResourceManager(GetType(Dictionary))
                    Dim i2 As Int32
                    For i2 = 1 To 100
                        ' Only value slots with a nonzero ID go into the list. Each entry pairs
                        ' the description with its numeric ID.
                        If Main.VerValID(i, i2) <> 0 Then
                            A_DDMDropList.Add(New Parameter(CStr(Main.VerValBez(i, i2)), Main.VerValID(i, i2)))
                        End If
                    Next

                    ' The ComboBox is placed in the table before it is bound, and is then bound
                    ' with DisplayMember Name and ValueMember Value. This means each Parameter
                    ' must expose Name and Value properties.
                    Me.fmTable1.Controls.Add(A_DDM)
                    A_DDM.DataSource = A_DDMDropList
                    A_DDM.DisplayMember = "Name"
                    A_DDM.ValueMember = "Value"

                    ' Selects the default by matching the numeric form of VerStd against each
                    ' value ID. Val reads only the leading number, so "3 mm" gives 3. If several
                    ' slots match, the last match wins.
                    For i2 = 1 To 100
                        If Main.VerValID(i, i2) = Val(Main.VerStd(i)) Then
                            ' The control is looked up by the name just assigned, so duplicate
                            ' VerIDs would make this lookup hit the first control with that name.
                            Me.fmTable1.Controls("fmVerP" & Main.VerID(i).ToString).Text = Main.VerValBez(i, i2)
                        End If
                    Next
                End If
            End If
        Next
	End Sub

	''' <summary>
	''' Writes the current VerVal values into the controls built by FillItemsTable1. If that method
	''' has not run, the Controls lookup returns Nothing and setting Text throws a
	''' NullReferenceException.
	''' </summary>
	Public Sub verChange()
		Dim i As Int32
		For i = 1 To 100
            If Main.VerID(i) <> 0 Then
                If Main.VerType(i) = 0 Then
                    ' Type 0 fields take the stored value as text, unchanged.
                    Me.fmTable1.Controls("fmVerP" & Main.VerID(i).ToString).Text = Main.VerVal(i)
                End If
                If Main.VerType(i) = 1 Then
                    Dim i2 As Int32
                    For i2 = 1 To 100
                        ' Type 1 fields show the description of the value ID that equals
                        ' Val(VerVal). When nothing matches, the ComboBox keeps its previous text.
                        If Main.VerValID(i, i2) = Val(Main.VerVal(i)) Then
                            Me.fmTable1.Controls("fmVerP" & Main.VerID(i).ToString).Text = Main.VerValBez(i, i2)
                        End If
                    Next
                End If
            End If
        Next
	End Sub
End Class
End Namespace
