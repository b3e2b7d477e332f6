' Event handlers for a setup wizard form. They write identification values from text boxes to a
' device through Main's IRDA calls and build a table of version parameters from Main's Ver*
' arrays. That table is then filled from a per-serial data file, and two 16-bit configuration
' numbers are kept in step with rows of checkboxes. Main's arrays and the fmVerP controls are the
' state these handlers share: FillItemsTable1 must create the controls before
' fmSerialSMARTStart_Validated can fill them. The SmartCodeUpdate flag stops checkbox handlers
' from writing back while a ValueChanged handler is setting the checkboxes.
Imports System.IO

Namespace Smart_VB_Main
Partial Public Class Wizzard
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Writes the fmKKS text as six 3-character groups to parameters 90 through 95. The status
	''' shows OK only when all six writes report IRDAOK.
	''' </summary>
	Private Sub SetKKS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetKKS.Click
        ' Acts as a success flag: -1 means no failure yet. Any failed write sets it to 0, and
        ' nothing sets it back, so later successes cannot hide an earlier failure.
        Dim ret As Integer = -1
        ' Groups start at characters 1, 4, 7, 10, 13 and 16. For an 18-character entry, each call
        ' gets three characters. For a 7-character entry, the third group is one character and
        ' groups four to six are empty strings, because Mid returns only what exists. All six
        ' writes run even after one fails.
        If SetOneParameter(90, Main.ConvKKSFormToParam(Mid(fmKKS.Text, 1, 3))) <> IRDAOK Then ret = 0
        If SetOneParameter(91, Main.ConvKKSFormToParam(Mid(fmKKS.Text, 4, 3))) <> IRDAOK Then ret = 0
        If SetOneParameter(92, Main.ConvKKSFormToParam(Mid(fmKKS.Text, 7, 3))) <> IRDAOK Then ret = 0
        If SetOneParameter(93, Main.ConvKKSFormToParam(Mid(fmKKS.Text, 10, 3))) <> IRDAOK Then ret = 0
        If SetOneParameter(94, Main.ConvKKSFormToParam(Mid(fmKKS.Text, 13, 3))) <> IRDAOK Then ret = 0
        If SetOneParameter(95, Main.ConvKKSFormToParam(Mid(fmKKS.Text, 16, 3))) <> IRDAOK Then ret = 0

        If ret = -1 Then
            StateKKS.Text = "OK"
            StateKKS.ForeColor = System.Drawing.Color.Blue
        Else
            StateKKS.Text = "Error"
            StateKKS.ForeColor = System.Drawing.Color.Red
            Beep()
        End If
	End Sub
	
	
	''' <summary>
	''' Refills the sub-project list each time a different project is picked.
	''' </summary>
	Private Sub fmProjekt_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmProjekt.SelectedIndexChanged
		FillItemsProjektSub(fmProjektSub)
	End Sub
	
	''' <summary>
	''' Writes four serial fields to parameters 48, 49, 58 and 59. Every failure path falls through
	''' to the Error display at ERRHDL.
	''' </summary>
	Private Sub SetElSerie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetElSerie.Click
		' The device ID read must succeed, and ShortID must then be accepted by IRDASetID, before
		' any field is checked or written.
		If Main.IRDAGetFullID(ShortID, LongID) = IRDAOK Then
			If Main.IRDASetID(ShortID) = IRDAOK Then
				' Each field must convert with CInt; an empty or unconvertible field shows Error.
				If Not Main.ConvertsToInt(fmElSerie1.Text) Then GoTo ERRHDL
				If Not Main.ConvertsToInt(fmElSerie2.Text) Then GoTo ERRHDL
				If Not Main.ConvertsToInt(fmElSerie3.Text) Then GoTo ERRHDL
				If Not Main.ConvertsToInt(fmElSerie4.Text) Then GoTo ERRHDL
				' The writes are nested, so the first failed write stops the rest. Writes that
				' already succeeded stay on the device even though the status shows Error.
				If Main.IRDASetParameter(48, CInt(fmElSerie1.Text)) = IRDAOK Then
					If Main.IRDASetParameter(49, CInt(fmElSerie2.Text)) = IRDAOK Then
						If Main.IRDASetParameter(58, CInt(fmElSerie3.Text)) = IRDAOK Then
							If Main.IRDASetParameter(59, CInt(fmElSerie4.Text)) = IRDAOK Then
								StateElSerie.Text = "OK"
								StateElSerie.ForeColor = System.Drawing.Color.Blue
								Exit Sub
							End If
						End If
					End If
				End If
			End If
		End If
' Reached by GoTo on a field that fails conversion, or by falling out of the nested Ifs when any
' IRDA call fails. The success path leaves earlier through Exit Sub.
ERRHDL: 
		StateElSerie.Text = "Error"
		StateElSerie.ForeColor = System.Drawing.Color.Red
		Beep()
	End Sub
	
	''' <summary>
	''' Same pattern as SetElSerie_Click, but for two fields: fmElCodeL goes to parameter 29 and
	''' fmElCodeH to parameter 30.
	''' </summary>
	Private Sub SetElCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetElCode.Click
		If Main.IRDAGetFullID(ShortID, LongID) = IRDAOK Then
			If Main.IRDASetID(ShortID) = IRDAOK Then

				' Both fields are checked before either is written, so a bad high field leaves
				' parameter 29 unchanged as well.
				If Not Main.ConvertsToInt(fmElCodeL.Text) Then GoTo ERRHDL
                If Not Main.ConvertsToInt(fmElCodeH.Text) Then GoTo ERRHDL
				If Main.IRDASetParameter(29, CInt(fmElCodeL.Text)) = IRDAOK Then
					If Main.IRDASetParameter(30, CInt(fmElCodeH.Text)) = IRDAOK Then
						StateElCode.Text = "OK"
						StateElCode.ForeColor = System.Drawing.Color.Blue
						Exit Sub
					End If
				End If
			End If
		End If
ERRHDL: 
		StateElCode.Text = "Error"
		StateElCode.ForeColor = System.Drawing.Color.Red
		Beep()
	End Sub
	
	
	''' <summary>
	''' Builds one row of controls in fmTable1 for each used slot in Main's version arrays (slots 1
	''' to 100). Each row is a label and an input named "fmVerP" plus the parameter ID.
	''' fmSerialSMARTStart_Validated later finds the inputs by that name.
	''' </summary>
	Private Sub FillItemsTable1()
		Dim VerParLab As Label
		Dim VerParTB As TextBox
		Dim VerParDB As ComboBox
		Dim Item As Parameter
		Dim i As Integer
		Dim j As Integer
        Dim ParTextDB As Resources.ResourceManager
		Dim ParList As ArrayList

		For i = 1 To 100
            ' A VerID of 0 marks an unused slot, so that slot gets no controls.
            If (Main.VerID(i) <> 0) Then
                VerParLab = New Label
                VerParLab.Name = "lbVerP" & Main.VerID(i).ToString
                VerParLab.Text = Main.VerBez(i)
                VerParLab.Width = 200
                fmTable1.Controls.Add(VerParLab)

                ' Type 0 gets a free-text box. Type 1 gets a drop-down. Any other type gets only
                ' its label.
                If Main.VerType(i) = 0 Then
                    VerParTB = New TextBox
                    VerParTB.Name = "fmVerP" & Main.VerID(i).ToString
                    VerParTB.Text = ""
                    VerParTB.Width = 200
                    fmTable1.Controls.Add(VerParTB)
                End If

                ' The drop-down lists the nonzero VerValID entries of this row, labelled by
                ' VerValBez.
                If Main.VerType(i) = 1 Then
                    VerParDB = New ComboBox
                    VerParDB.Name = "fmVerP" & Main.VerID(i).ToString
                    VerParDB.Width = 200
                    ParList = New ArrayList
                    ParTextDB = New Resources.ResourceManager(GetType(Dictionary))
                    ' Value slots with ID 0 are skipped, so a row with no defined values gets an
                    ' empty list.
                    For j = 1 To 100
                        If (Main.VerValID(i, j) <> 0) Then
                            ParList.Add(New Parameter(Main.VerValBez(i, j), Main.VerValID(i, j)))
                        End If
                    Next j
                    fmTable1.Controls.Add(VerParDB)
                    ' Binding shows each Parameter's Name and uses its Value (the VerValID) as the
                    ' selected value.
                    VerParDB.DataSource = ParList
                    VerParDB.DisplayMember = "Name"
                    VerParDB.ValueMember = "Value"
                End If
            End If
		Next i

	End Sub

    ''' <summary>
    ''' Moves the wizard to another tab. Button33, Button38 and Button39 below do the same for their
    ''' own tabs.
    ''' </summary>
    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        TabControl1.SelectedTab = TabPage11
    End Sub
	
	Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        ' Version einstellen
        TabControl1.SelectedTab = TabPage13
	End Sub
	
	''' <summary>
	''' Copies the serial to the start-page box, so both boxes show the same number.
	''' </summary>
	Private Sub fmSerialSMART_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmSerialSMART.Validated
		fmSerialSMARTStart.Text = fmSerialSMART.Text
	End Sub
	
	''' <summary>
	''' Entering the start box clears it, so the operator always types a fresh serial.
	''' </summary>
	Private Sub fmSerialSMARTStart_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmSerialSMARTStart.GotFocus
		fmSerialSMARTStart.Text = ""
	End Sub
	
	Private Sub fmSerialSMARTStart_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles fmSerialSMARTStart.KeyDown
		' Key code 13 is Enter. Moving focus away raises Validated on this box, and that handler
		' loads the data file.
		If e.KeyCode = 13 Then
			fmFabNrH.Focus()
		End If
	End Sub
	
	''' <summary>
	''' Loads the version values stored for the entered serial and shows them in the fmVerP
	''' controls. It mirrors the serial back into fmSerialSMART first.
	''' </summary>
	Private Sub fmSerialSMARTStart_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmSerialSMARTStart.Validated

        fmSerialSMART.Text = fmSerialSMARTStart.Text

        Dim OneLine As String
        Dim rs As StreamReader = Nothing
        Dim i As Integer
        Dim j As Integer
        Dim ErrText As String
        Dim ErrorCount As Integer = 0
        Dim ParTextDB As Resources.ResourceManager = New Resources.ResourceManager(GetType(Dictionary))

        ' An empty serial leaves the table and Main.VerVal untouched.
        If fmSerialSMART.Text = "" Then
            Exit Sub
        End If

        Try

            ' Clearing all 100 values first means that a shorter or unreadable file leaves blanks
            ' rather than the previous serial's values.
            For i = 1 To 100
                Main.VerVal(i) = ""
            Next

            ' The file name is the serial plus ".dat" in a fixed network folder. A missing file or
            ' unreachable folder throws here and is reported by the Catch.
            rs = File.OpenText("\\fileserver.example\irda\SMARTCON_Ver_Daten\" & fmSerialSMARTStart.Text & ".dat")

            OneLine = rs.ReadLine
            i = 1
            Do While Not OneLine Is Nothing                'Bis EOF lesen
                ' Only lines that start with a space and "P" are taken. They are stored in file
                ' order, not by any number in the line. For " P12: 345", the colon is at position
                ' 5, so Mid starts at 7 and takes 9-5-1=3 characters, giving "345". A matching
                ' line with no colon gives InStr 0, which keeps everything after the first
                ' character.
                If Microsoft.VisualBasic.Left(OneLine, 2) = " P" Then
                    Main.VerVal(i) = Mid(OneLine, InStr(1, OneLine, ":") + 2, Len(OneLine) - InStr(1, OneLine, ":") - 1)
                    i = i + 1
                End If
                ErrorCount = ErrorCount + 1
                OneLine = rs.ReadLine
            Loop

        Catch ex As Exception
            ' Shows the localized load-error text followed by the exception message. Values read
            ' before the failure stay in VerVal.
            MsgBox(ParTextDB.GetString("LoadParameterError") & vbNewLine & vbNewLine & ex.Message)
        Finally
            If Not rs Is Nothing Then
                rs.Close()
            End If
        End Try

        ' Runs even after a load error, filling the table with whatever VerVal holds. The fmVerP
        ' controls must already exist from FillItemsTable1, or the name lookup finds nothing.
        For i = 1 To 100
            If (Main.VerID(i) <> 0) Then
                If Main.VerType(i) = 0 Then
                    fmTable1.Controls("fmVerP" & Main.VerID(i).ToString).Text = Main.VerVal(i)
                End If
                If Main.VerType(i) = 1 Then
                    For j = 1 To 100
                        ' Val turns the stored text into a number and compares it with each
                        ' allowed ID. The drop-down text becomes the matching VerValBez, and a
                        ' later matching slot overwrites an earlier one.
                        If (Main.VerValID(i, j) = Val(Main.VerVal(i))) Then
                            fmTable1.Controls("fmVerP" & Main.VerID(i).ToString).Text = Main.VerValBez(i, j)
                        End If
                    Next j
                End If
            End If
        Next i

	End Sub
	
	''' <summary>
	''' Splits fmHWConfig's number into 16 binary digits and sets one checkbox per digit.
	''' </summary>
	Private Sub fmHWConfig_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmHWConfig.ValueChanged
		' Set to 1 so the CheckedChanged handlers skip HWConfigCBchange while these checkboxes
		' change. Without it, each change would rebuild and rewrite the value mid-update.
		SmartCodeUpdate = 1
		
		' Position 16 feeds cb01, which HWConfigCBchange counts as 1. Position 1 feeds cb16,
		' counted as 32768. The two methods round-trip only while the string puts the highest of
		' 16 digits first; for example, 5 checks cb01 and cb03.
		If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmHWConfig.Value)), 16, 1)) = 1 Then
			fmHWConfcb01.Checked = True
		Else
			fmHWConfcb01.Checked = False
		End If
		If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmHWConfig.Value)), 15, 1)) = 1 Then
			fmHWConfcb02.Checked = True
		Else
			fmHWConfcb02.Checked = False
		End If
		If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmHWConfig.Value)), 14, 1)) = 1 Then
			fmHWConfcb03.Checked = True
		Else
			fmHWConfcb03.Checked = False
		End If
		If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmHWConfig.Value)), 13, 1)) = 1 Then
			fmHWConfcb04.Checked = True
		Else
			fmHWConfcb04.Checked = False
		End If
		If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmHWConfig.Value)), 12, 1)) = 1 Then
			fmHWConfcb05.Checked = True
		Else
			fmHWConfcb05.Checked = False
		End If
		If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmHWConfig.Value)), 11, 1)) = 1 Then
			fmHWConfcb06.Checked = True
		Else
			fmHWConfcb06.Checked = False
		End If
		If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmHWConfig.Value)), 10, 1)) = 1 Then
			fmHWConfcb07.Checked = True
		Else
			fmHWConfcb07.Checked = False
		End If
		If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmHWConfig.Value)), 9, 1)) = 1 Then
			fmHWConfcb08.Checked = True
		Else
			fmHWConfcb08.Checked = False
		End If
		If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmHWConfig.Value)), 8, 1)) = 1 Then
			fmHWConfcb09.Checked = True
		Else
			fmHWConfcb09.Checked = False
		End If
		If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmHWConfig.Value)), 7, 1)) = 1 Then
			fmHWConfcb10.Checked = True
		Else
			fmHWConfcb10.Checked = False
		End If
		If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmHWConfig.Value)), 6, 1)) = 1 Then
			fmHWConfcb11.Checked = True
		Else
			fmHWConfcb11.Checked = False
		End If
		If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmHWConfig.Value)), 5, 1)) = 1 Then
			fmHWConfcb12.Checked = True
		Else
			fmHWConfcb12.Checked = False
		End If
		If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmHWConfig.Value)), 4, 1)) = 1 Then
			fmHWConfcb13.Checked = True
		Else
			fmHWConfcb13.Checked = False
		End If
		If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmHWConfig.Value)), 3, 1)) = 1 Then
			fmHWConfcb14.Checked = True
		Else
			fmHWConfcb14.Checked = False
		End If
		If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmHWConfig.Value)), 2, 1)) = 1 Then
			fmHWConfcb15.Checked = True
		Else
			fmHWConfcb15.Checked = False
		End If
		If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmHWConfig.Value)), 1, 1)) = 1 Then
			fmHWConfcb16.Checked = True
		Else
			fmHWConfcb16.Checked = False
		End If
		' Cleared only after all 16 checkboxes are set, so user clicks are handled again from here
		' on.
		SmartCodeUpdate = 0
	End Sub
	
	''' <summary>
	''' Rebuilds fmHWConfig's number from the checkboxes, with cbNN weighted 2^(NN-1). For example,
	''' cb01, cb03 and cb16 give 1+4+32768=32773.
	''' </summary>
	Private Sub HWConfigCBchange()
		Dim retval As Integer
		
		retval = 0
		If fmHWConfcb01.Checked = True Then
			retval = retval + 1
		End If
		If fmHWConfcb02.Checked = True Then
			retval = retval + 2
        End If
		If fmHWConfcb03.Checked = True Then
			retval = retval + 4
		End If
		If fmHWConfcb04.Checked = True Then
			retval = retval + 8
		End If
		If fmHWConfcb05.Checked = True Then
			retval = retval + 16
		End If
		If fmHWConfcb06.Checked = True Then
			retval = retval + 32
		End If
		If fmHWConfcb07.Checked = True Then
			retval = retval + 64
		End If
		If fmHWConfcb08.Checked = True Then
			retval = retval + 128
		End If
		If fmHWConfcb09.Checked = True Then
			retval = retval + 256
		End If
		If fmHWConfcb10.Checked = True Then
			retval = retval + 512
		End If
		If fmHWConfcb11.Checked = True Then
			retval = retval + 1024
		End If
		If fmHWConfcb12.Checked = True Then
			retval = retval + 2048
		End If
		If fmHWConfcb13.Checked = True Then
			retval = retval + 4096
		End If
		If fmHWConfcb14.Checked = True Then
			retval = retval + 8192
		End If
		If fmHWConfcb15.Checked = True Then
			retval = retval + 16384
		End If
		If fmHWConfcb16.Checked = True Then
			retval = retval + 32768
		End If
		' Setting Value raises fmHWConfig_ValueChanged when the number differs. That handler sets
		' the checkboxes under the SmartCodeUpdate guard, so the loop stops after one pass.
		fmHWConfig.Value = retval
	End Sub
	
	''' <summary>
	''' Same decoding as fmHWConfig_ValueChanged, but the digits at positions 8 and 7 are not
	''' checkboxes: they select an entry in fmBasisConfdb.
	''' </summary>
	Private Sub fmBasisConf_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmBasisConf.ValueChanged
		Dim retval As Integer
		
		SmartCodeUpdate = 1
        If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmBasisConf.Value)), 16, 1)) = 1 Then
            fmBasisConfcb01.Checked = True
        Else
			fmBasisConfcb01.Checked = False
		End If
        If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmBasisConf.Value)), 15, 1)) = 1 Then
            fmBasisConfcb02.Checked = True
        Else
            fmBasisConfcb02.Checked = False
        End If
        If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmBasisConf.Value)), 14, 1)) = 1 Then
            fmBasisConfcb03.Checked = True
        Else
            fmBasisConfcb03.Checked = False
        End If
        If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmBasisConf.Value)), 13, 1)) = 1 Then
            fmBasisConfcb04.Checked = True
        Else
            fmBasisConfcb04.Checked = False
        End If
        If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmBasisConf.Value)), 12, 1)) = 1 Then
            fmBasisConfcb05.Checked = True
        Else
            fmBasisConfcb05.Checked = False
        End If
        If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmBasisConf.Value)), 11, 1)) = 1 Then
            fmBasisConfcb06.Checked = True
        Else
            fmBasisConfcb06.Checked = False
        End If
        If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmBasisConf.Value)), 10, 1)) = 1 Then
            fmBasisConfcb07.Checked = True
        Else
            fmBasisConfcb07.Checked = False
        End If
        If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmBasisConf.Value)), 9, 1)) = 1 Then
            fmBasisConfcb08.Checked = True
        Else
            fmBasisConfcb08.Checked = False
        End If
        ' Combines weights 256 and 512 into one value: 0, 256, 512 or 768. For example, a number
        ' of 768 selects the entry whose value is 768.
        Dim relratio As Integer = 0
        If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmBasisConf.Value)), 8, 1)) = 1 Then
            relratio += 256
        End If
        If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmBasisConf.Value)), 7, 1)) = 1 Then
            relratio += 512
        End If
        ' Selection is by the list's value, so fmBasisConfdb needs items with these values for the
        ' choice to show.
        fmBasisConfdb.SelectedValue = relratio
        If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmBasisConf.Value)), 6, 1)) = 1 Then
            fmBasisConfcb11.Checked = True
        Else
            fmBasisConfcb11.Checked = False
        End If
        If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmBasisConf.Value)), 5, 1)) = 1 Then
            fmBasisConfcb12.Checked = True
        Else
            fmBasisConfcb12.Checked = False
        End If
        If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmBasisConf.Value)), 4, 1)) = 1 Then
            fmBasisConfcb13.Checked = True
        Else
            fmBasisConfcb13.Checked = False
        End If
        If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmBasisConf.Value)), 3, 1)) = 1 Then
            fmBasisConfcb14.Checked = True
        Else
            fmBasisConfcb14.Checked = False
        End If
        If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmBasisConf.Value)), 2, 1)) = 1 Then
            fmBasisConfcb15.Checked = True
        Else
            fmBasisConfcb15.Checked = False
        End If
        If CDbl(Mid(Main.ConvertDecimalToBinaryDouble(CInt(fmBasisConf.Value)), 1, 1)) = 1 Then
            fmBasisConfcb16.Checked = True
        Else
            fmBasisConfcb16.Checked = False
        End If
        SmartCodeUpdate = 0
	End Sub
	
	''' <summary>
	''' Rebuilds fmBasisConf's number. Checkboxes 01–08 and 11–16 give their 2^(NN-1) weights, and
	''' the drop-down supplies the 256/512 part.
	''' </summary>
	Private Sub BasisConfCBchange()
		Dim retval As Integer
		
		retval = 0
        If fmBasisConfcb01.Checked = True Then
			retval = retval + 1
		End If
        If fmBasisConfcb02.Checked = True Then
			retval = retval + 2
		End If
        If fmBasisConfcb03.Checked = True Then
			retval = retval + 4
		End If
        If fmBasisConfcb04.Checked = True Then
			retval = retval + 8
		End If
        If fmBasisConfcb05.Checked = True Then
			retval = retval + 16
		End If
        If fmBasisConfcb06.Checked = True Then
			retval = retval + 32
		End If
        If fmBasisConfcb07.Checked = True Then
			retval = retval + 64
		End If
        If fmBasisConfcb08.Checked = True Then
			retval = retval + 128
		End If
		' SelectedValue is added as already weighted (0, 256, 512 or 768). For example, cb01, a
		' selection of 512 and cb11 give 1+512+1024=1537.
		retval = retval + fmBasisConfdb.SelectedValue
        If fmBasisConfcb11.Checked = True Then
            retval = retval + 1024
        End If
        If fmBasisConfcb12.Checked = True Then
            retval = retval + 2048
        End If
        If fmBasisConfcb13.Checked = True Then
            retval = retval + 4096
        End If
        If fmBasisConfcb14.Checked = True Then
            retval = retval + 8192
        End If
        If fmBasisConfcb15.Checked = True Then
            retval = retval + 16384
        End If
        If fmBasisConfcb16.Checked = True Then
            retval = retval + 32768
        End If
        ' Like HWConfigCBchange, this raises fmBasisConf_ValueChanged, which resets the checkboxes
        ' and drop-down under the SmartCodeUpdate guard.
        fmBasisConf.Value = retval

	End Sub
    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        TabControl1.SelectedTab = TabPage7
	End Sub
	
	Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        TabControl1.SelectedTab = TabPage6
	End Sub
	
	''' <summary>
	''' Each fmHWConfcb handler recomputes fmHWConfig only for user changes. While
	''' fmHWConfig_ValueChanged is setting the boxes, SmartCodeUpdate is 1 and the change is
	''' ignored.
	''' </summary>
	Private Sub fmHWConfcb01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmHWConfcb01.CheckedChanged
		If SmartCodeUpdate = 0 Then
			HWConfigCBchange()
		End If
	End Sub
	
	Private Sub fmHWConfcb02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmHWConfcb02.CheckedChanged
		If SmartCodeUpdate = 0 Then
			HWConfigCBchange()
		End If
	End Sub
	
	Private Sub fmHWConfcb03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmHWConfcb03.CheckedChanged
		If SmartCodeUpdate = 0 Then
			HWConfigCBchange()
		End If
	End Sub
	
	Private Sub fmHWConfcb04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmHWConfcb04.CheckedChanged
		If SmartCodeUpdate = 0 Then
			HWConfigCBchange()
		End If
	End Sub
	
	Private Sub fmHWConfcb05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmHWConfcb05.CheckedChanged
		If SmartCodeUpdate = 0 Then
			HWConfigCBchange()
		End If
	End Sub
	
	Private Sub fmHWConfcb06_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmHWConfcb06.CheckedChanged
		If SmartCodeUpdate = 0 Then
			HWConfigCBchange()
		End If
	End Sub
	
	Private Sub fmHWConfcb07_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmHWConfcb07.CheckedChanged
		If SmartCodeUpdate = 0 Then
			HWConfigCBchange()
		End If
	End Sub
	
	Private Sub fmHWConfcb08_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmHWConfcb08.CheckedChanged
		If SmartCodeUpdate = 0 Then
			HWConfigCBchange()
		End If
	End Sub
	
	Private Sub fmHWConfcb09_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmHWConfcb09.CheckedChanged
		If SmartCodeUpdate = 0 Then
			HWConfigCBchange()
		End If
	End Sub
	
	Private Sub fmHWConfcb10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmHWConfcb10.CheckedChanged
		If SmartCodeUpdate = 0 Then
			HWConfigCBchange()
		End If
	End Sub
	
	Private Sub fmHWConfcb11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmHWConfcb11.CheckedChanged
		If SmartCodeUpdate = 0 Then
			HWConfigCBchange()
		End If
	End Sub
	
	Private Sub fmHWConfcb12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmHWConfcb12.CheckedChanged
		If SmartCodeUpdate = 0 Then
			HWConfigCBchange()
		End If
	End Sub
	
	Private Sub fmHWConfcb13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmHWConfcb13.CheckedChanged
		If SmartCodeUpdate = 0 Then
			HWConfigCBchange()
		End If
	End Sub
	
	''' <summary>
	''' Same guard as the other checkbox handlers: cb14 carries weight 8192 in HWConfigCBchange.
	''' </summary>
	Private Sub fmHWConfcb14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmHWConfcb14.CheckedChanged
		If SmartCodeUpdate = 0 Then
			HWConfigCBchange()
		End If
	End Sub
	
End Class
End Namespace
