' Fills the form's combo boxes with lists of Parameter items and keeps dependent controls in step
' with the settings that govern them. Each FillItems method builds a fresh ArrayList, takes its
' display text from the Dictionary resource strings, and binds the list with Name shown and Value
' returned, so SelectedValue reads and writes the stored integer codes. Checkbox and combo
' handlers enable or disable groups of input fields. Leave handlers copy or check values as focus
' moves on. resetvalue restores default selections, SmartcodeChange enables tab pages from
' characters of a combined code, and two password handlers loop a change dialog until it is
' accepted or cancelled.
Namespace Smart_VB_Main
Partial Public Class Smart
    Inherits System.Windows.Forms.Form
#Region "Functions and subs"


    ''' <summary>
    ''' Display text comes from the keys PIDConfig0 to PIDConfig2, and the stored value equals the
    ''' key suffix. DisplayMember and ValueMember name Parameter's Name and Value members, so
    ''' SelectedValue yields the integer code rather than the item itself. The fill methods below
    ''' all follow this pattern.
    ''' </summary>
    Private Sub FillItemsPIDConfig(ByVal cmb As ComboBox)
        Dim cbItems As New ArrayList()
        ' A new ResourceManager over the Dictionary type is created on each call. GetString looks
        ' text up for the current UI culture, so the lists appear in the active language when they
        ' are filled.
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))

        cbItems.Add(New Parameter(rm.GetString("PIDConfig0"), 0))
        cbItems.Add(New Parameter(rm.GetString("PIDConfig1"), 1))
        cbItems.Add(New Parameter(rm.GetString("PIDConfig2"), 2))

        cmb.DataSource = cbItems
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"
    End Sub
    Private Sub FillItemsProfiConfig(ByVal cmb As ComboBox)
        Dim cbItems As New ArrayList()
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))

        cbItems.Add(New Parameter(rm.GetString("ProfiConfig0"), 0))
        cbItems.Add(New Parameter(rm.GetString("ProfiConfig1"), 1))
        cbItems.Add(New Parameter(rm.GetString("ProfiConfig2"), 2))
        cbItems.Add(New Parameter(rm.GetString("ProfiConfig3"), 3))

        cmb.DataSource = cbItems
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"
    End Sub
    'Sollwertquelle
    Private Sub FillItemsSetpointSource(ByVal cmb As ComboBox)
        Dim cbItems As New ArrayList()
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))

        cbItems.Add(New Parameter(rm.GetString("SetpointSource0"), 0))
        cbItems.Add(New Parameter(rm.GetString("SetpointSource1"), 1))
        cbItems.Add(New Parameter(rm.GetString("SetpointSource2"), 2))

        cmb.DataSource = cbItems
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"
    End Sub
    'Sprache
    Private Sub FillItemsLanguage(ByVal cmb As ComboBox)
        Dim cbItems As New ArrayList()
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))

        cbItems.Add(New Parameter(rm.GetString("Language0"), 0))
        cbItems.Add(New Parameter(rm.GetString("Language1"), 1))
        cbItems.Add(New Parameter(rm.GetString("Language2"), 2))
        cbItems.Add(New Parameter(rm.GetString("Language3"), 3))
        cbItems.Add(New Parameter(rm.GetString("Language4"), 4))
        cbItems.Add(New Parameter(rm.GetString("Language5"), 5))
        cbItems.Add(New Parameter(rm.GetString("Language6"), 6))
        cbItems.Add(New Parameter(rm.GetString("Language7"), 7))
        cbItems.Add(New Parameter(rm.GetString("Language8"), 8))

        cmb.DataSource = cbItems
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"
    End Sub
    'Charakteristiken
    Private Sub FillItemsCharacteristics(ByVal cmb As ComboBox)
        Dim cbItems As New ArrayList()
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))

        cbItems.Add(New Parameter(rm.GetString( _
        "Takten0"), 0))
        cbItems.Add(New Parameter(rm.GetString( _
        "Takten1"), 1))
        ' The key Takten4 is paired with value 2, so for this last entry the key suffix and the
        ' stored code differ.
        cbItems.Add(New Parameter(rm.GetString( _
        "Takten4"), 2))

        cmb.DataSource = cbItems
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"
    End Sub
    ' Phase Detection
    Private Sub FillitemsPhaseDetection(ByVal cmb As ComboBox)
        Dim cbItems As New ArrayList()
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))
        ' Values 0, 1 and 2 map to the Aus, Ein and lbAuto strings. resetvalue later selects value
        ' 1 on fmPhaseDetection.
        cbItems.Add(New Parameter(rm.GetString("Aus"), 0))
        cbItems.Add(New Parameter(rm.GetString("Ein"), 1))
        cbItems.Add(New Parameter(rm.GetString("lbAuto"), 2))

        cmb.DataSource = cbItems
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"
    End Sub

    ''' <summary>
    ''' Plain off/on list: Aus gives 0 and Ein gives 1.
    ''' </summary>
    Private Sub FillItemsBoolNSH(ByVal cmb As ComboBox)
        Dim cbItems As New ArrayList()
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))

        cbItems.Add(New Parameter(rm.GetString( _
        "Aus"), 0))
        cbItems.Add(New Parameter(rm.GetString( _
        "Ein"), 1))

        cmb.DataSource = cbItems
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"
    End Sub
    'LUX Operation
    Private Sub FillItemsLUXOperation(ByVal cmb As ComboBox)
        Dim cbItems As New ArrayList()
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))

        ' The keys run from LUXOperation100 down to LUXOperation0 while the values count up from 0
        ' to 4. Value 0 therefore pairs with the 100 key and value 4 with the 0 key.
        cbItems.Add(New Parameter(rm.GetString("LUXOperation100"), 0))
        cbItems.Add(New Parameter(rm.GetString("LUXOperation75"), 1))
        cbItems.Add(New Parameter(rm.GetString("LUXOperation50"), 2))
        cbItems.Add(New Parameter(rm.GetString("LUXOperation25"), 3))
        cbItems.Add(New Parameter(rm.GetString("LUXOperation0"), 4))

        cmb.DataSource = cbItems
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"
    End Sub
    'LUX Idle
    Private Sub FillItemsLUXIdle(ByVal cmb As ComboBox)
        Dim cbItems As New ArrayList()
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))

        ' The same inverted pairing as the operation list: value 0 is LUXIdle100 and value 4 is
        ' LUXIdle0.
        cbItems.Add(New Parameter(rm.GetString("LUXIdle100"), 0))
        cbItems.Add(New Parameter(rm.GetString("LUXIdle75"), 1))
        cbItems.Add(New Parameter(rm.GetString("LUXIdle50"), 2))
        cbItems.Add(New Parameter(rm.GetString("LUXIdle25"), 3))
        cbItems.Add(New Parameter(rm.GetString("LUXIdle0"), 4))

        cmb.DataSource = cbItems
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"
    End Sub
    'Fernsteuerungseingänge
    Private Sub FillItemsInput(ByVal cmb As ComboBox)
        Dim cbItems As New ArrayList()
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))

        cbItems.Add(New Parameter(rm.GetString( _
        "Aus"), 0))
        cbItems.Add(New Parameter(rm.GetString( _
        "lbFernInput1"), 1))
        cbItems.Add(New Parameter(rm.GetString( _
        "lbFernInput2"), 2))
        ' After 0 the values are 1, 2, 4 and 8, each a distinct single bit rather than a running
        ' index. The third and fourth inputs therefore store 4 and 8, not 3 and 4.
        cbItems.Add(New Parameter(rm.GetString( _
        "lbFernInput3"), 4))
        cbItems.Add(New Parameter(rm.GetString( _
        "lbFernInput4"), 8))

        cmb.DataSource = cbItems
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"
    End Sub
    'Positionier mode
    Private Sub FillItemsPosMode(ByVal cmb As ComboBox)
        Dim cbItems As New ArrayList()
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))

        cbItems.Add(New Parameter(rm.GetString("lbStdSmartcon"), 0))
        cbItems.Add(New Parameter(rm.GetString("lbESM"), 1))
        cbItems.Add(New Parameter(rm.GetString("lbQuest"), 2))

        cmb.DataSource = cbItems
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"
    End Sub
    'Positionsdisplay
    Private Sub FillItemsPosDisplay(ByVal cmb As ComboBox)
        Dim cbItems As New ArrayList()
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))

        cbItems.Add(New Parameter(rm.GetString("lbProzent"), 0))
        cbItems.Add(New Parameter(rm.GetString("lbKlappe"), 1))

        cmb.DataSource = cbItems
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"
    End Sub
    'Fabriknummer codie
    Public Sub FillItemsFabNrCode(ByVal cmb As ComboBox)
        ' Each item's value is the character code itself, so SelectedValue gives the code to
        ' store. The list holds 53 entries in this order: 65 to 90 for A to Z, then 32 for Blank,
        ' then 97 to 122 for a to z.
        Dim cbItems As New ArrayList()
        Dim i As Integer
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))

        'Groß und klein Buchstaben
        i = 65
        ' Chr(i) turns each code into its one-letter display text; for example, i = 65 shows A.
        Do While i <= 90
            cbItems.Add(New Parameter(Chr(i), i))
            i = i + 1
        Loop

        ' The space is listed under the word Blank rather than a literal space, placed between the
        ' upper and lower case runs.
        cbItems.Add(New Parameter("Blank", 32))

        i = 97
        Do While i <= 122
            cbItems.Add(New Parameter(Chr(i), i))
            i = i + 1
        Loop

        cmb.DataSource = cbItems
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"
    End Sub
    'Störung
    Private Sub FillItemsFailSafeUnit(ByVal cmb As ComboBox)
        ' Seven entries with values 0 to 6, each matching its key suffix.
        Dim cbItems As New ArrayList()
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))

        cbItems.Add(New Parameter(rm.GetString("FailSafeUnit0"), 0))
        cbItems.Add(New Parameter(rm.GetString("FailSafeUnit1"), 1))
        cbItems.Add(New Parameter(rm.GetString("FailSafeUnit2"), 2))
        cbItems.Add(New Parameter(rm.GetString("FailSafeUnit3"), 3))
        cbItems.Add(New Parameter(rm.GetString("FailSafeUnit4"), 4))
        cbItems.Add(New Parameter(rm.GetString("FailSafeUnit5"), 5))
        cbItems.Add(New Parameter(rm.GetString("FailSafeUnit6"), 6))

        cmb.DataSource = cbItems
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"
    End Sub
    ' Auf Default Werte setzen und Boolschen Werte ausschalten
    Public Sub resetvalue()
        ' The remote inputs default to 1, 2, 3, 6 and 7, and none of them is set to 0.
        fmFernInput1.SelectedValue = 1
        fmFernInput2.SelectedValue = 2
        fmFernInput3.SelectedValue = 3
        fmFernInput4.SelectedValue = 6
        fmFernInput5.SelectedValue = 7

        fmRel10MaskSelect.SelectedValue = 1
        fmRel11MaskSelect.SelectedValue = 3
        fmRel12MaskSelect.SelectedValue = 4
        fmRel13MaskSelect.SelectedValue = 5
        fmRel14MaskSelect.SelectedValue = 6
        fmRel15MaskSelect.SelectedValue = 10
        fmRel16MaskSelect.SelectedValue = 21
        fmRel17MaskSelect.SelectedValue = 22

        fmReal10ConfSelect.SelectedValue = 0
        fmReal11ConfSelect.SelectedValue = 0
        fmReal12ConfSelect.SelectedValue = 0
        fmReal13ConfSelect.SelectedValue = 0
        fmReal14ConfSelect.SelectedValue = 0
        fmReal15ConfSelect.SelectedValue = 0
        fmReal16ConfSelect.SelectedValue = 0
        fmReal17ConfSelect.SelectedValue = 0

        fmTaktfunktion.SelectedValue = 0
        fmBoolSRGUeber.SelectedValue = 0
        fmBoolPIDUeber.SelectedValue = 0
        ' Setting SelectedValue on a bound combo raises SelectedIndexChanged when the index moves.
        ' fmBoolPID and fmBoolProfibus therefore update their dependent fields through their
        ' handlers below.
        fmBoolPID.SelectedValue = 0
        fmBoolProfibus.SelectedValue = 0
        fmSprache.SelectedValue = 1

        fmLUXOperation.SelectedValue = 0
        fmLUXIdle.SelectedValue = 0

        ' Assigning False raises CheckedChanged only if the box was checked. Calling the handler
        ' directly makes sure the output fields end up disabled even when the box was already
        ' unchecked.
        fmBoolOut20mA.Checked = False
        fmBoolOut20mA_CheckedChanged(fmBoolOut20mA, EventArgs.Empty)

        ' Same reasoning as above: the direct call disables the fmBoolSRG field group regardless
        ' of its previous state.
        fmBoolSRG.Checked = False
        fmBoolSRG_CheckedChanged(fmBoolSRG, EventArgs.Empty)

        fmPhaseDetection.SelectedValue = 1

        fmDER.SelectedValue = 0
        fmDEL.SelectedValue = 0
        fmWER.SelectedValue = 0
        fmWEL.SelectedValue = 0
    End Sub
    'Max Anazahl Impulse abhänding machen von LIMITM
    Private Sub fmLimitM_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles fmLimitM.Leave
        ' CType converts the text to Decimal, so empty or non-numeric text raises
        ' InvalidCastException here. Both maximum fields receive the same limit.
        fmMaxMAuf.Maximum = CType(fmLimitM.Text, Decimal)
        fmMaxMZu.Maximum = CType(fmLimitM.Text, Decimal)
    End Sub
    'Der Wert von fmOut20mAKorr muss übergeben in fmOut20mAKorr2
    Private Sub fmOut20mAKorr_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles fmOut20mAKorr.Leave
        ' fmOut20mAKorr2_Leave copies in the opposite direction. The two boxes therefore end up
        ' holding whichever one was edited last.
        fmOut20mAKorr2.Text = fmOut20mAKorr.Text
    End Sub

    ''' <summary>
    ''' Enabled states simply follow Checked. resetvalue also calls this handler directly after
    ''' clearing the box.
    ''' </summary>
    Private Sub fmBoolOut20mA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmBoolOut20mA.CheckedChanged
        If fmBoolOut20mA.Checked = True Then
            fmOut20mAAnf.Enabled = True
            fmOut20mAEnd.Enabled = True
            fmOut20mAKorr.Enabled = True
        Else
            fmOut20mAAnf.Enabled = False
            fmOut20mAEnd.Enabled = False
            fmOut20mAKorr.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Besides the fmSRG fields, this handler also switches fmPIDMinImp1 and fmPIDPer1, which
    ''' follow this checkbox rather than fmBoolPID.
    ''' </summary>
    Private Sub fmBoolSRG_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fmBoolSRG.CheckedChanged
        If fmBoolSRG.Checked = True Then
            fmSRG20mAAnf.Enabled = True
            fmSRG20mAEnd.Enabled = True
            fmSRG20mAKorr.Enabled = True
            fmSRGPosNot3.Enabled = True
            fmSRGSteig.Enabled = True
            fmSRGTot.Enabled = True
            fmBoolSRGUeber.Enabled = True
            fmPIDMinImp1.Enabled = True
            fmPIDPer1.Enabled = True
        Else
            fmSRG20mAAnf.Enabled = False
            fmSRG20mAEnd.Enabled = False
            fmSRG20mAKorr.Enabled = False
            fmSRGPosNot3.Enabled = False
            fmSRGSteig.Enabled = False
            fmSRGTot.Enabled = False
            fmBoolSRGUeber.Enabled = False
            fmPIDMinImp1.Enabled = False
            fmPIDPer1.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' One-way copy: fmSRGPosNot1 mirrors fmSRGPosNot3 when focus leaves, and no handler here
    ''' copies back.
    ''' </summary>
    Private Sub fmSRGPosNot3_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles fmSRGPosNot3.Leave
        fmSRGPosNot1.Text = fmSRGPosNot3.Text
    End Sub
    'Der Wert von fmPID20mAKorr muss übergeben in fmPID20mAKorr2
    Private Sub fmPID20mAKorr_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles fmPID20mAKorr.Leave
        ' Pairs with fmPID20mAKorr2_Leave, which copies back, so both boxes keep the last edited
        ' value.
        fmPID20mAKorr2.Text = fmPID20mAKorr.Text
    End Sub
    'TabPagePid soll disable wenn Index=0
    Private Sub fmBoolPID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmBoolPID.SelectedIndexChanged
        ' Index 0, the first bound entry, disables the whole group. Any other index enables it,
        ' including -1 when nothing is selected.
        If fmBoolPID.SelectedIndex = 0 Then
            fmBoolPIDUeber.Enabled = False
            fmPID20mAAnf.Enabled = False
            fmPID20mAEnd.Enabled = False
            fmPID20mAKorr.Enabled = False
            fmPIDD.Enabled = False
            fmPIDI.Enabled = False
            fmPIDMinImp2.Enabled = False
            fmPIDP.Enabled = False
            fmPIDPer2.Enabled = False
            fmPIDS.Enabled = False
            fmPIDSollFix.Enabled = False
            fmBoolPIDSollExt.Enabled = False
        Else
            fmBoolPIDUeber.Enabled = True
            fmPID20mAAnf.Enabled = True
            fmPID20mAEnd.Enabled = True
            fmPID20mAKorr.Enabled = True
            fmPIDD.Enabled = True
            fmPIDI.Enabled = True
            fmPIDMinImp2.Enabled = True
            fmPIDP.Enabled = True
            fmPIDPer2.Enabled = True
            fmPIDS.Enabled = True
            fmPIDSollFix.Enabled = True
            fmBoolPIDSollExt.Enabled = True
        End If
    End Sub
    'Profibusadresse enable or disable
    Private Sub fmBoolProfibus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmBoolProfibus.SelectedIndexChanged
        ' Same rule as fmBoolPID: index 0 disables both address fields, and any other index
        ' enables them.
        If fmBoolProfibus.SelectedIndex = 0 Then
            fmProfibusAdr1.Enabled = False
            fmProfibusAdr2.Enabled = False
        Else
            fmProfibusAdr1.Enabled = True
            fmProfibusAdr2.Enabled = True
        End If
    End Sub
    'Passwort ändern
    Private Sub chPWDl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chPWDl.Click
        ' The same dialog instance is shown again on each pass, so its text boxes keep what was
        ' typed before. It is disposed only after the loop ends.
        Dim chPWDDialog As New changePWD
        Dim i As Integer
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))

        ' i holds the loop state: 0 means keep asking, 1 means accepted and 2 means cancelled.
        i = 0
        While i = 0
            chPWDDialog.ShowDialog()
            If chPWDDialog.DialogResult = DialogResult.OK Then
                ' Entering 000 in all three boxes is accepted without checking the current
                ' password, which sets the password to 000.
                If chPWDDialog.fmoldPWD.Text = "000" And chPWDDialog.fmnewPWD1.Text = "000" And chPWDDialog.fmnewPWD2.Text = "000" Then
                    i = 1
                ElseIf (chPWDDialog.fmoldPWD.Text = fmlPasswort.Text) Or (fmlPasswort.Text = "000") Then
                    ' Both new entries must match exactly. A mismatch shows changePWDnewError and
                    ' the dialog opens again.
                    If chPWDDialog.fmnewPWD1.Text = chPWDDialog.fmnewPWD2.Text Then
                        i = 1
                    Else
                        MsgBox(rm.GetString("changePWDnewError"))
                    End If
                Else
                    MsgBox(rm.GetString("changePWDoldError"))
                End If
            Else
                ' Any result other than OK, such as closing the dialog, counts as cancel and ends
                ' the loop.
                i = 2
            End If
        End While

        ' Only an accepted change writes the new password. Cancelling leaves fmlPasswort
        ' untouched.
        If i = 1 Then
            fmlPasswort.Text = chPWDDialog.fmnewPWD1.Text
        End If
        chPWDDialog.Dispose()
    End Sub

    'Passwort ändern
    Private Sub chPWDs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chPWDs.Click
        ' Same flow as chPWDl_Click, but it checks against and updates fmsPasswort.
        Dim chPWDDialog As New changePWD
        Dim i As Integer
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))

        i = 0
        While i = 0
            chPWDDialog.ShowDialog()
            If chPWDDialog.DialogResult = DialogResult.OK Then
                If chPWDDialog.fmoldPWD.Text = "000" And chPWDDialog.fmnewPWD1.Text = "000" And chPWDDialog.fmnewPWD2.Text = "000" Then
                    i = 1
                ElseIf (chPWDDialog.fmoldPWD.Text = fmsPasswort.Text) Or (fmsPasswort.Text = "000") Then
                    If chPWDDialog.fmnewPWD1.Text = chPWDDialog.fmnewPWD2.Text Then
                        i = 1
                    Else
                        MsgBox(rm.GetString("changePWDnewError"))
                    End If
                Else
                    MsgBox(rm.GetString("changePWDoldError"))
                End If
            Else
                i = 2
            End If
        End While

        If i = 1 Then
            fmsPasswort.Text = chPWDDialog.fmnewPWD1.Text
        End If
        chPWDDialog.Dispose()
    End Sub
    'Der Wert von fmOut20mAKorr2 muss übergeben in fmOut20mAKorr
    Private Sub fmOut20mAKorr2_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles fmOut20mAKorr2.Leave
        fmOut20mAKorr.Text = fmOut20mAKorr2.Text
    End Sub
    'Der Wert von fmSRG20mAKorr2 muss übergeben in fmSRG20mAKorr
    Private Sub fmSRG20mAKorr2_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles fmSRG20mAKorr2.Leave
        ' One-way copy into fmSRG20mAKorr. No handler here copies from fmSRG20mAKorr to
        ' fmSRG20mAKorr2.
        fmSRG20mAKorr.Text = fmSRG20mAKorr2.Text
    End Sub
    'Der Wert von fmPID20mAKorr2 muss übergeben in fmPID20mAKorr
    Private Sub fmPID20mAKorr2_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles fmPID20mAKorr2.Leave
        fmPID20mAKorr.Text = fmPID20mAKorr2.Text
    End Sub
    'Der Wert von KKS prüfen
    Private Sub fmKKS_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles fmKKS.Leave
        ' Trailing spaces are trimmed back into the box first, so the length limit counts only up
        ' to the last non-space character. Leading spaces remain.
        fmKKS.Text = RTrim(fmKKS.Text)
        Dim i, z As Integer
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))
        ' More than 15 characters shows changeKKSError and skips the character check. The text
        ' stays as typed, since nothing here changes it afterwards.
        If Len(fmKKS.Text) > 15 Then
            MsgBox(rm.GetString("changeKKSError"))
        Else
            z = 1
            ' Scans positions 1 to 15 and skips those beyond the text length, so empty text
            ' produces no message.
            Do While z <= 15
                If Len(fmKKS.Text) >= z Then
                    i = Asc(Mid(fmKKS.Text, z, 1))
                    ' Allowed codes are 32 (space), 47 to 57 (slash and digits) and 65 to 90
                    ' (upper case A to Z). For example, AB 12 passes. A lower case a (97) fails,
                    ' shows one message and ends the scan.
                    If ((i <> 32) And ((i < 47) Or (i > 57)) And ((i < 65) Or (i > 90))) Then
                        MsgBox(rm.GetString("changeKKSError"))
                        Exit Do
                    End If
                End If
                z = z + 1
            Loop
        End If
    End Sub

    'Smartcode change
    Public Sub SmartcodeChange(ByVal CodeLow As Integer, ByVal CodeHigh As Integer)
        ' Combines the two text boxes into one number, low + 256 * high; with low 5 and high 2
        ' that is 517. Because one operand is numeric, VB converts the texts to numbers and + adds
        ' rather than joins. Character 16 of the converted result, compared with 1, decides
        ' whether the position signal tab is enabled.
        If Mid(Main.ConvertDecimalToBinaryDouble(CInt(Me.fmSmartcodeLow.Text + 256 * Me.fmSmartcodeHigh.Text)), 16, 1) = 1 Then
            Me.TabPagePositionSignal.Enabled = True
        Else
            Me.TabPagePositionSignal.Enabled = False
        End If
        ' The same number is converted again, and character 14 decides whether the positioner tab
        ' is enabled.
        If Mid(Main.ConvertDecimalToBinaryDouble(CInt(Me.fmSmartcodeLow.Text + 256 * Me.fmSmartcodeHigh.Text)), 14, 1) = 1 Then
            Me.TabPagePositioner.Enabled = True
        Else
            Me.TabPagePositioner.Enabled = False
        End If
        ' Character 12 decides whether TabPagePID is enabled, independently of the fmBoolPID
        ' selection.
        If Mid(Main.ConvertDecimalToBinaryDouble(CInt(Me.fmSmartcodeLow.Text + 256 * Me.fmSmartcodeHigh.Text)), 12, 1) = 1 Then
            Me.TabPagePID.Enabled = True
        Else
            Me.TabPagePID.Enabled = False
        End If
    End Sub
#End Region
End Class
End Namespace
