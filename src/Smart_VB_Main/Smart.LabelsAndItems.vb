' Localizes the main form and fills its option lists from the string resources tied to the
' Dictionary type. Beschriftung sets each settings tab page caption and the text of the labels on
' that page, looking up every text by key through a ResourceManager, and gives each tab page a
' TabIndex. FillItems then fills the drop-down controls. Each builder shown here creates a new
' ArrayList of Parameter items, each pairing a resource string with a small integer code, and
' binds it to the ComboBox passed in. The control then shows the text while SelectedValue yields
' the code. Every lookup uses the UI culture current at the moment of the call, so running these
' methods again after the UI culture changes loads that culture's texts.
Imports System.Resources


Namespace Smart_VB_Main
Partial Public Class Smart
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every assignment reads one key through the single manager created below. The keys are
    ''' grouped by tab page, with the page caption first and then the labels on that page. When a
    ''' key is missing from the resources, GetString returns Nothing and the control's Text becomes
    ''' empty instead of raising an error. A mistyped key therefore shows up only as a blank caption
    ''' at run time.
    ''' </summary>
    Public Sub Beschriftung()
        ' ResourceManager finds the resources through the type's full name and assembly. The
        ' GetString calls that follow use the thread's CurrentUICulture and fall back to the
        ' neutral resources when a culture lacks a key.
        Dim mgr As New ResourceManager(GetType(Dictionary))

        TabPageEndLimit.Text = mgr.GetString("lbEndLimit")
        ' TabIndex only sets the keyboard focus order among sibling controls. The order in which
        ' pages appear in the tab strip comes from the TabControl's TabPages collection, so these
        ' numbers do not move pages around.
        TabPageEndLimit.TabIndex = 2
        lbPosAuf.Text = mgr.GetString("lbPosAuf")
        lbPosZu.Text = mgr.GetString("lbPosZu")
        lbDichtAuf.Text = mgr.GetString("lbDichtAuf")
        lbDichtZu.Text = mgr.GetString("lbDichtZu")
        lbBoolLiArm.Text = mgr.GetString("lbBoolLiArm")
        ' lbPotiSinn2 reads the same key, lbPotiSinn, as the label of that name on the first
        ' system parameter page. Both labels therefore always show the same text, and editing or
        ' renaming that key affects both.
        lbPotiSinn2.Text = mgr.GetString("lbPotiSinn")
        lbLEDfunct.Text = mgr.GetString("lbLEDfunct")
        ' lbPosHyst reads lbEndLimitHyst. This is one of several places where the resource key
        ' differs from the control name, so search by key when changing a text.
        lbPosHyst.Text = mgr.GetString("lbEndLimitHyst")

        TabPageTorque.Text = mgr.GetString("lbTorque")
        TabPageTorque.TabIndex = 3
        lbMaxMAuf.Text = mgr.GetString("lbMaxMAuf")
        lbMaxMZu.Text = mgr.GetString("lbMaxMZu")
        lbLimitM.Text = mgr.GetString("lbLimitM")
        lbBoolNSH.Text = mgr.GetString("lbBoolNSH")
        lbBoostAUF.Text = mgr.GetString("lbBoostAUF")
        lbBoostZU.Text = mgr.GetString("lbBoostZU")
        lbHystereseM.Text = mgr.GetString("lbHystereseM")

        TabPageSpeed.Text = mgr.GetString("lbSpeed")
        TabPageSpeed.TabIndex = 4
        lbfAufOrt.Text = mgr.GetString("lbfAufOrt")
        lbfZuOrt.Text = mgr.GetString("lbfZuOrt")
        lbfAufFern.Text = mgr.GetString("lbfAufFern")
        lbfZuFern.Text = mgr.GetString("lbfZuFern")
        lbfAufNot.Text = mgr.GetString("lbfAufNot")
        lbfZuNot.Text = mgr.GetString("lbfZuNot")
        lbfDicht.Text = mgr.GetString("lbfDicht")
        lbfMin.Text = mgr.GetString("lbfMin")

        TabPageRamp.Text = mgr.GetString("lbRamp")
        TabPageRamp.TabIndex = 5
        lbRampOrt.Text = mgr.GetString("lbRampOrt")
        lbRampFern.Text = mgr.GetString("lbRampFern")
        lbRampNot.Text = mgr.GetString("lbRampNot")

        TabPagePassword.Text = mgr.GetString("lbPassword")
        TabPagePassword.TabIndex = 8
        lblPasswort.Text = mgr.GetString("lblPasswort")
        lbsPasswort.Text = mgr.GetString("lbsPasswort")
        chPWDl.Text = mgr.GetString("chPWDl")
        chPWDs.Text = mgr.GetString("chPWDs")

        TabPagePosition.Text = mgr.GetString("lbPosition")
        TabPagePosition.TabIndex = 9
        lbPosZwi1.Text = mgr.GetString("lbPosZwi1")
        lbPosZwi2.Text = mgr.GetString("lbPosZwi2")
        lbPosZwi3.Text = mgr.GetString("lbPosZwi3")
        lbPosZwi4.Text = mgr.GetString("lbPosZwi4")
        lbSRGPosNot1.Text = mgr.GetString("lbSRGPosNot1")
        lbPosZwiHyst.Text = mgr.GetString("lbPosZwiHyst")

        TabPageInput.Text = mgr.GetString("lbBinaryInput")
        TabPageInput.TabIndex = 10
        lbFernInput1.Text = mgr.GetString("lbFernInput1")
        lbFernInput2.Text = mgr.GetString("lbFernInput2")
        lbFernInput3.Text = mgr.GetString("lbFernInput3")
        lbFernInput4.Text = mgr.GetString("lbFernInput4")
        lbFernInput5.Text = mgr.GetString("lbFernInput5")
        lbFernInput6.Text = mgr.GetString("lbFernInput6")
        lbFernInput7.Text = mgr.GetString("lbFernInput7")
        lbFernInput8.Text = mgr.GetString("lbFernInput8")

        TabPageOutput.Text = mgr.GetString("lbBinaryOutput")
        TabPageOutput.TabIndex = 11
        lbRel10MaskSelect.Text = mgr.GetString("lbRel10MaskSelect")
        lbRel11MaskSelect.Text = mgr.GetString("lbRel11MaskSelect")
        lbRel12MaskSelect.Text = mgr.GetString("lbRel12MaskSelect")
        lbRel13MaskSelect.Text = mgr.GetString("lbRel13MaskSelect")
        lbRel14MaskSelect.Text = mgr.GetString("lbRel14MaskSelect")
        lbRel15MaskSelect.Text = mgr.GetString("lbRel15MaskSelect")
        lbRel16MaskSelect.Text = mgr.GetString("lbRel16MaskSelect")
        lbRel17MaskSelect.Text = mgr.GetString("lbRel17MaskSelect")
        lbReal10ConfSelect.Text = mgr.GetString("lbReal10ConfSelect")
        lbReal11ConfSelect.Text = mgr.GetString("lbReal11ConfSelect")
        lbReal12ConfSelect.Text = mgr.GetString("lbReal12ConfSelect")
        lbReal13ConfSelect.Text = mgr.GetString("lbReal13ConfSelect")
        lbReal14ConfSelect.Text = mgr.GetString("lbReal14ConfSelect")
        lbReal15ConfSelect.Text = mgr.GetString("lbReal15ConfSelect")
        lbReal16ConfSelect.Text = mgr.GetString("lbReal16ConfSelect")
        lbReal17ConfSelect.Text = mgr.GetString("lbReal17ConfSelect")

        TabPageOutput2.Text = mgr.GetString("lbRlaiOutput")
        TabPageOutput2.TabIndex = 11
        lbRelOut1Mask.Text = mgr.GetString("lbRelOut1Mask")
        lbRelOut2Mask.Text = mgr.GetString("lbRelOut2Mask")
        lbRelOut3Mask.Text = mgr.GetString("lbRelOut3Mask")
        lbRelOut4Mask.Text = mgr.GetString("lbRelOut4Mask")
        lbRelOut5Mask.Text = mgr.GetString("lbRelOut5Mask")
        lbRelOut6Mask.Text = mgr.GetString("lbRelOut6Mask")
        lbRelOut1Conf.Text = mgr.GetString("lbRelOut1Conf")
        lbRelOut2Conf.Text = mgr.GetString("lbRelOut2Conf")
        lbRelOut3Conf.Text = mgr.GetString("lbRelOut3Conf")
        lbRelOut4Conf.Text = mgr.GetString("lbRelOut4Conf")
        lbRelOut5Conf.Text = mgr.GetString("lbRelOut5Conf")
        lbRelOut6Conf.Text = mgr.GetString("lbRelOut6Conf")

        TabPagePositionSignal.Text = mgr.GetString("lbPositionSignal")
        TabPagePositionSignal.TabIndex = 12
        ' This control and the other fm-prefixed controls that get a Text in this method show
        ' their caption themselves, not through a neighbouring lb label.
        fmBoolOut20mA.Text = mgr.GetString("lbBoolOut20mA")
        lbOut20mAAnf.Text = mgr.GetString("lbOut20mAAnf")
        lbOut20mAEnd.Text = mgr.GetString("lbOut20mAEnd")
        lbOut20mAKorr.Text = mgr.GetString("lbOut20mAKorr")

        TabPageStepMode.Text = mgr.GetString("lbStepMode")
        TabPageStepMode.TabIndex = 13
        lbTaktfunktion.Text = mgr.GetString("lbTaktfunktion")
        lbTakeTimeBase.Text = mgr.GetString("lbTakeTimeBase")
        lbTaktBeginnAuf.Text = mgr.GetString("lbTaktBeginnAuf")
        lbTaktBeginnZu.Text = mgr.GetString("lbTaktBeginnZu")
        lbTaktEndeAuf.Text = mgr.GetString("lbTaktEndeAuf")
        lbTaktEndeZu.Text = mgr.GetString("lbTaktEndeZu")
        lbTaktLaufAuf.Text = mgr.GetString("lbTaktLaufAuf")
        lbTaktLaufZu.Text = mgr.GetString("lbTaktLaufZu")
        lbTaktPauseAuf.Text = mgr.GetString("lbTaktPauseAuf")
        lbTaktPauseZu.Text = mgr.GetString("lbTaktPauseZu")

        TabPagePositioner.Text = mgr.GetString("lbPositioner")
        TabPagePositioner.TabIndex = 14
        fmBoolSRG.Text = mgr.GetString("fmBoolSRG")
        lbSRG20mAAnf.Text = mgr.GetString("lbSRG20mAAnf")
        lbSRG20mAEnd.Text = mgr.GetString("lbSRG20mAEnd")
        lbSRG20mAKorr.Text = mgr.GetString("lbSRG20mAKorr")
        lbSRGPosNot3.Text = mgr.GetString("lbSRGPosNot3")
        lbSRGSteig.Text = mgr.GetString("lbSRGSteig")
        lbSRGTot.Text = mgr.GetString("lbSRGTot")
        lbPIDMinImp1.Text = mgr.GetString("lbPIDMinImp1")
        lbPIDPer1.Text = mgr.GetString("lbPIDPer1")
        lbBoolSRGUeber.Text = mgr.GetString("lbBoolSRGUeber")
        lbSRGPosProzAnf.Text = mgr.GetString("lbSRGPosProzAnf")
        lbSRGPosProzEnd.Text = mgr.GetString("lbSRGPosProzEnd")
        lbSRGSollProzAnf.Text = mgr.GetString("lbSRGSollProzAnf")
        lbSRGSollProzEnd.Text = mgr.GetString("lbSRGSollProzEnd")

        TabPagePID.Text = mgr.GetString("lbPIDcontroller")
        TabPagePID.TabIndex = 15
        lbBoolPID.Text = mgr.GetString("lbBoolPID")
        lbBoolPIDUeber.Text = mgr.GetString("lbBoolPIDUeber")
        lbPID20mAAnf.Text = mgr.GetString("lbPID20mAAnf")
        lbPID20mAEnd.Text = mgr.GetString("lbPID20mAEnd")
        lbPID20mAKorr.Text = mgr.GetString("lbPID20mAKorr")
        lbPIDD.Text = mgr.GetString("lbPIDD")
        lbPIDI.Text = mgr.GetString("lbPIDI")
        lbPIDMinImp2.Text = mgr.GetString("lbPIDMinImp2")
        lbPIDP.Text = mgr.GetString("lbPIDP")
        lbPIDPer2.Text = mgr.GetString("lbPIDPer2")
        lbPIDS.Text = mgr.GetString("lbPIDS")
        lbPIDSollFix.Text = mgr.GetString("lbPIDSollFix")
        fmBoolPIDSollExt.Text = mgr.GetString("fmBoolPIDSollExt")
        lbPIDExtIstAnf.Text = mgr.GetString("lbPIDExtIstAnf")
        lbPIDExtIstEnd.Text = mgr.GetString("lbPIDExtIstEnd")

        TabPageProfibus.Text = mgr.GetString("lbProfibus")
        TabPageProfibus.TabIndex = 16
        lbBoolProfibus.Text = mgr.GetString("lbBoolProfibus")
        lbProfibusAdr1.Text = mgr.GetString("lbProfibusAdr1")
        lbProfibusAdr2.Text = mgr.GetString("lbProfibusAdr2")
        lbProfibusWDT.Text = mgr.GetString("lbProfibusWDT")
        lbSetpointSource.Text = mgr.GetString("lbSetpointSource")
        lbProfibusInfo2.Text = mgr.GetString("lbProfibusInfo2")
        lbProfibusInfo3.Text = mgr.GetString("lbProfibusInfo3")
        lbProfibusInfo4.Text = mgr.GetString("lbProfibusInfo4")

        TabPageIdentification.Text = mgr.GetString("lbIdentification")
        TabPageIdentification.TabIndex = 19
        lbKKS.Text = mgr.GetString("lbKKS")

        TabPageSystem1.Text = mgr.GetString("lbSystemParameter1")
        TabPageSystem1.TabIndex = 20
        lbDrehmoKalibLinks.Text = mgr.GetString("lbDrehmoKalibLinks")
        lbDrehmoKalibRechts.Text = mgr.GetString("lbDrehmoKalibRechts")
        lbDrehmoOffsetLinks.Text = mgr.GetString("lbDrehmoOffsetLinks")
        lbDrehmoOffsetRechts.Text = mgr.GetString("lbDrehmoOffsetRechts")
        lbOut20mAKorr2.Text = mgr.GetString("lbOut20mAKorr2")
        lbSRG20mAKorr2.Text = mgr.GetString("lbSRG20mAKorr2")
        lbPID20mAKorr2.Text = mgr.GetString("lbPID20mAKorr2")
        lbFUnr.Text = mgr.GetString("lbFUnr")
        lbAntriebsnr.Text = mgr.GetString("lbAntriebsnr")
        lbPotiSinn.Text = mgr.GetString("lbPotiSinn")
        lbLCDKontrast.Text = mgr.GetString("lbLCDKontrast")
        lbSmartcode.Text = mgr.GetString("lbSmartcode")
        lbSmartcodeLow.Text = mgr.GetString("lbSmartcodeLow")
        lbSmartcodeHigh.Text = mgr.GetString("lbSmartcodeHigh")
        lbCodes.Text = mgr.GetString("lbCodes")

        TabPageSystem2.Text = mgr.GetString("lbSystemParameter2")
        TabPageSystem2.TabIndex = 21
        lbFabNr.Text = mgr.GetString("lbFabNr")
        lbElFabNr.Text = mgr.GetString("lbElFabNr")
        lbElSerie.Text = mgr.GetString("lbElSerie")
        lbElSerieRandom.Text = mgr.GetString("lbElCodeRandom")
        lbElCode.Text = mgr.GetString("lbElCode")
        lbElCodeRandom.Text = mgr.GetString("lbElCodeRandom")

        TabPageSystem3.Text = mgr.GetString("lbSystemParameter3")
        TabPageSystem3.TabIndex = 22
        lbDER.Text = mgr.GetString("lbDER")
        lbDEL.Text = mgr.GetString("lbDEL")
        lbWER.Text = mgr.GetString("lbWER")
        lbWEL.Text = mgr.GetString("lbWEL")
        lbPosMode.Text = mgr.GetString("lbPosMode")
        lbPosDisplay.Text = mgr.GetString("lbPosDisplay")
        lbDisplayInfo.Text = mgr.GetString("lbDisplayInfo")
        ' These two keys lack the lb prefix that their control names carry, so keys and control
        ' names cannot be assumed to match when searching or renaming resources.
        lbfAufLimit.Text = mgr.GetString("fAufLimit")
        lbfZuLimit.Text = mgr.GetString("fZuLimit")
        lbScaleNm.Text = mgr.GetString("lbScaleNm")
        lbfFSLimit.Text = mgr.GetString("lbfFSLimit")

        ' The control name and its key are spelled differently here, so each has to be searched
        ' for on its own.
        TabPageMiscanellanous.Text = mgr.GetString("lbMiscellaneous")
        TabPageMiscanellanous.TabIndex = 23
        lbSprache.Text = mgr.GetString("lbSprache")
        fmLCDMirror.Text = mgr.GetString("fmLCDMirror")
        fmLCDInvers.Text = mgr.GetString("fmLCDInvers")
        lbInfozeile.Text = mgr.GetString("lbInfozeile")
        lbLUXOperation.Text = mgr.GetString("lbLUXOperation")
        lbLUXIdle.Text = mgr.GetString("lbLUXIdle")

        TabPageCharacteristics.Text = mgr.GetString("lbCharacteristics")
        ' This page gets 17 even though its assignment comes after pages numbered up to 23. Only
        ' the value matters, not the position of the assignment in this method.
        TabPageCharacteristics.TabIndex = 17
        lbDrehmoKennAuf.Text = mgr.GetString("lbDrehmoKennAuf")
        lbDrehmoKennZu.Text = mgr.GetString("lbDrehmoKennZu")
        lbEditCharacteristics.Text = mgr.GetString("lbEditCharacteristics")

        TabPageMotor.Text = mgr.GetString("lbMotor")
        TabPageMotor.TabIndex = 24
        lbPhaseDetection.Text = mgr.GetString("lbPhaseDetection")
        lbBereitVerz.Text = mgr.GetString("lbBereitVerz")
        lbFailSafe.Text = mgr.GetString("lbFailSafe")
        lbFailSafeUnit.Text = mgr.GetString("lbFailSafeUnit")
        lbUser24VOut.Text = mgr.GetString("lbUser24VOut")

    End Sub

    ''' <summary>
    ''' Binds each option drop-down to its item list. Run it before any code reads SelectedValue
    ''' from these controls, because a ComboBox without a bound list returns Nothing there. Controls
    ''' of the same kind are filled by one builder called once per control.
    ''' </summary>
    Public Sub FillItems()

        ' fmDichtAuf and fmDichtZu share one builder, but each call creates a new list. The two
        ' controls therefore get separate data sources and separate current positions. Binding two
        ' ComboBoxes to the same list object under one BindingContext would make a selection in
        ' one change the other.
        FillItemsDicht(fmDichtAuf)
        FillItemsDicht(fmDichtZu)
        FillItemsBoolLiArm(fmBoolLiArm)
        FillItemsLEDfunction(fmLEDfunct)
        FillItemsBoolNSH(fmBoolNSH)
        FillItemsHystereseM(fmHystereseM)
        ' fmFernInput1 to fmFernInput8 each receive the same 41-entry list, with codes 0 to 40.
        FillItemsFernInput(fmFernInput1)
        FillItemsFernInput(fmFernInput2)
        FillItemsFernInput(fmFernInput3)
        FillItemsFernInput(fmFernInput4)
        FillItemsFernInput(fmFernInput5)
        FillItemsFernInput(fmFernInput6)
        FillItemsFernInput(fmFernInput7)
        FillItemsFernInput(fmFernInput8)
        ' FillItemsFernOutput serves both this fmRel1xMaskSelect group and the fmRelOutNMask group
        ' below, 14 controls in all. Any change to that list changes both groups.
        FillItemsFernOutput(fmRel10MaskSelect)
        FillItemsFernOutput(fmRel11MaskSelect)
        FillItemsFernOutput(fmRel12MaskSelect)
        FillItemsFernOutput(fmRel13MaskSelect)
        FillItemsFernOutput(fmRel14MaskSelect)
        FillItemsFernOutput(fmRel15MaskSelect)
        FillItemsFernOutput(fmRel16MaskSelect)
        FillItemsFernOutput(fmRel17MaskSelect)
        ' The Conf selectors of both groups, 14 controls, take the four-entry list from
        ' FillItemsFernOutputMask, with codes 0 to 3.
        FillItemsFernOutputMask(fmReal10ConfSelect)
        FillItemsFernOutputMask(fmReal11ConfSelect)
        FillItemsFernOutputMask(fmReal12ConfSelect)
        FillItemsFernOutputMask(fmReal13ConfSelect)
        FillItemsFernOutputMask(fmReal14ConfSelect)
        FillItemsFernOutputMask(fmReal15ConfSelect)
        FillItemsFernOutputMask(fmReal16ConfSelect)
        FillItemsFernOutputMask(fmReal17ConfSelect)
        FillItemsFernOutput(fmRelOut1Mask)
        FillItemsFernOutput(fmRelOut2Mask)
        FillItemsFernOutput(fmRelOut3Mask)
        FillItemsFernOutput(fmRelOut4Mask)
        FillItemsFernOutput(fmRelOut5Mask)
        FillItemsFernOutput(fmRelOut6Mask)
        FillItemsFernOutputMask(fmRelOut1Conf)
        FillItemsFernOutputMask(fmRelOut2Conf)
        FillItemsFernOutputMask(fmRelOut3Conf)
        FillItemsFernOutputMask(fmRelOut4Conf)
        FillItemsFernOutputMask(fmRelOut5Conf)
        FillItemsFernOutputMask(fmRelOut6Conf)
        FillItemsTaktfunktion(fmTaktfunktion)
        FillItemsTakeTimeBase(fmTakeTimeBase)
        ' fmBoolSRGUeber and fmBoolPIDUeber share the five SollConfig entries, with codes 0 to 4.
        FillItemsSollConfig(fmBoolSRGUeber)
        FillItemsSollConfig(fmBoolPIDUeber)
        FillItemsPIDConfig(fmBoolPID)
        FillItemsProfiConfig(fmBoolProfibus)
        FillItemsSetpointSource(fmSetpointSource)
        FillItemsLanguage(fmSprache)
        FillItemsCharacteristics(fmDrehmoKennAuf)
        FillItemsCharacteristics(fmDrehmoKennZu)
        FillitemsPhaseDetection(fmPhaseDetection)
        FillItemsFailSafeUnit(fmFailSafeUnit)
        FillItemsLUXOperation(fmLUXOperation)
        FillItemsLUXIdle(fmLUXIdle)
        FillItemsInput(fmDER)
        FillItemsInput(fmDEL)
        FillItemsInput(fmWER)
        FillItemsInput(fmWEL)
        FillItemsPosMode(fmPosMode)
        FillItemsPosDisplay(fmPosDisplay)
        FillItemsFabNrCode(fmFabNrCode)
        FillItemsFabNrCode(fmElFabNrCode)
    End Sub

    ''' <summary>
    ''' Binds the two SwitchOff entries, codes 0 and 1. Every builder below follows the same
    ''' pattern: a new list of Parameter items, one resource lookup per entry, then binding. In
    ''' these lists each item's code equals its position, so SelectedIndex and SelectedValue agree.
    ''' Inserting an entry out of numeric order would break that agreement for any code that relies
    ''' on the index.
    ''' </summary>
    Private Sub FillItemsDicht(ByVal cmb As ComboBox)

        ' A new list per call matters because the list becomes the control's data source. Sharing
        ' one list between controls would link their selections.
        Dim m_ItemList As New ArrayList
        ' A new manager for each call. Its lookups use the current UI culture, so the entry texts
        ' match the language of Beschriftung's labels when both run under the same culture.
        Dim mgr As New ResourceManager(GetType(Dictionary))

        ' The text comes from the key and the code is the literal second argument. The SwitchOff0
        ' text stands for code 0.
        m_ItemList.Add(New Parameter(mgr.GetString("SwitchOff0"), 0))
        m_ItemList.Add(New Parameter(mgr.GetString("SwitchOff1"), 1))

        ' Assigning DataSource selects the first entry, so the control starts on code 0. The
        ' selection-changed events can fire during this assignment, before DisplayMember and
        ' ValueMember are set.
        cmb.DataSource = m_ItemList
        ' Name and Value are bound by property name on the Parameter items. With ValueMember set,
        ' SelectedValue returns the item's code: choosing the SwitchOff1 entry gives 1, and
        ' setting SelectedValue to 1 selects that entry.
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"

    End Sub

    ''' <summary>
    ''' Two BoolLiArm entries, codes 0 and 1, bound to fmBoolLiArm in the same way.
    ''' </summary>
    Private Sub FillItemsBoolLiArm(ByVal cmb As ComboBox)

        Dim m_ItemList As New ArrayList
        Dim mgr As New ResourceManager(GetType(Dictionary))

        m_ItemList.Add(New Parameter(mgr.GetString("BoolLiArm0"), 0))
        m_ItemList.Add(New Parameter(mgr.GetString("BoolLiArm1"), 1))

        cmb.DataSource = m_ItemList
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"

    End Sub

    ''' <summary>
    ''' Two LEDfunction entries, codes 0 and 1, bound to fmLEDfunct.
    ''' </summary>
    Private Sub FillItemsLEDfunction(ByVal cmb As ComboBox)

        Dim m_ItemList As New ArrayList
        Dim mgr As New ResourceManager(GetType(Dictionary))

        m_ItemList.Add(New Parameter(mgr.GetString("LEDfunction0"), 0))
        m_ItemList.Add(New Parameter(mgr.GetString("LEDfunction1"), 1))

        cmb.DataSource = m_ItemList
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"

    End Sub

    ''' <summary>
    ''' Six HystereseM entries with codes 0 to 5 for fmHystereseM. Choosing the fourth entry gives a
    ''' SelectedValue of 3.
    ''' </summary>
    Private Sub FillItemsHystereseM(ByVal cmb As ComboBox)

        Dim m_ItemList As New ArrayList
        Dim mgr As New ResourceManager(GetType(Dictionary))

        m_ItemList.Add(New Parameter(mgr.GetString("HystereseM0"), 0))
        m_ItemList.Add(New Parameter(mgr.GetString("HystereseM1"), 1))
        m_ItemList.Add(New Parameter(mgr.GetString("HystereseM2"), 2))
        m_ItemList.Add(New Parameter(mgr.GetString("HystereseM3"), 3))
        m_ItemList.Add(New Parameter(mgr.GetString("HystereseM4"), 4))
        m_ItemList.Add(New Parameter(mgr.GetString("HystereseM5"), 5))

        cmb.DataSource = m_ItemList
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"

    End Sub

    ''' <summary>
    ''' Forty-one FernInput entries with codes 0 to 40, one resource key per code. The list is built
    ''' again for each of its eight callers. That costs 41 lookups per control but keeps the
    ''' selections independent.
    ''' </summary>
    Private Sub FillItemsFernInput(ByVal cmb As ComboBox)

        Dim m_ItemList As New ArrayList
        Dim mgr As New ResourceManager(GetType(Dictionary))

        ' In this list the key suffix always matches the code: FernInput17 carries code 17. A code
        ' read from SelectedValue therefore names the key of its own text.
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput0"), 0))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput1"), 1))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput2"), 2))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput3"), 3))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput4"), 4))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput5"), 5))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput6"), 6))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput7"), 7))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput8"), 8))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput9"), 9))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput10"), 10))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput11"), 11))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput12"), 12))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput13"), 13))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput14"), 14))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput15"), 15))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput16"), 16))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput17"), 17))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput18"), 18))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput19"), 19))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput20"), 20))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput21"), 21))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput22"), 22))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput23"), 23))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput24"), 24))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput25"), 25))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput26"), 26))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput27"), 27))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput28"), 28))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput29"), 29))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput30"), 30))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput31"), 31))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput32"), 32))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput33"), 33))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput34"), 34))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput35"), 35))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput36"), 36))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput37"), 37))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput38"), 38))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput39"), 39))
        m_ItemList.Add(New Parameter(mgr.GetString("FernInput40"), 40))

        cmb.DataSource = m_ItemList
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"

    End Sub

    ''' <summary>
    ''' Fifty-one FernOutput entries with codes 0 to 50, used by 14 selectors in FillItems. A code
    ''' outside 0 to 50 assigned to SelectedValue matches no entry.
    ''' </summary>
    Private Sub FillItemsFernOutput(ByVal cmb As ComboBox)

        Dim m_ItemList As New ArrayList
        Dim mgr As New ResourceManager(GetType(Dictionary))

        ' Key suffix and code match here as well, so FernOutput42 carries 42.
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput0"), 0))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput1"), 1))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput2"), 2))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput3"), 3))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput4"), 4))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput5"), 5))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput6"), 6))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput7"), 7))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput8"), 8))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput9"), 9))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput10"), 10))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput11"), 11))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput12"), 12))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput13"), 13))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput14"), 14))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput15"), 15))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput16"), 16))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput17"), 17))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput18"), 18))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput19"), 19))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput20"), 20))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput21"), 21))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput22"), 22))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput23"), 23))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput24"), 24))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput25"), 25))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput26"), 26))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput27"), 27))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput28"), 28))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput29"), 29))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput30"), 30))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput31"), 31))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput32"), 32))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput33"), 33))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput34"), 34))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput35"), 35))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput36"), 36))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput37"), 37))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput38"), 38))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput39"), 39))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput40"), 40))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput41"), 41))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput42"), 42))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput43"), 43))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput44"), 44))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput45"), 45))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput46"), 46))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput47"), 47))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput48"), 48))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput49"), 49))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutput50"), 50))

        cmb.DataSource = m_ItemList
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"

    End Sub

    ''' <summary>
    ''' Four FernOutputMask entries with codes 0 to 3, bound to the 14 Conf selectors.
    ''' </summary>
    Private Sub FillItemsFernOutputMask(ByVal cmb As ComboBox)

        Dim m_ItemList As New ArrayList
        Dim mgr As New ResourceManager(GetType(Dictionary))

        ' Key suffix equals code, so FernOutputMask2 is the text for code 2.
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutputMask0"), 0))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutputMask1"), 1))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutputMask2"), 2))
        m_ItemList.Add(New Parameter(mgr.GetString("FernOutputMask3"), 3))

        cmb.DataSource = m_ItemList
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"

    End Sub

    ''' <summary>
    ''' Five Takten entries with codes 0 to 4 for fmTaktfunktion. The keys use Takten while the
    ''' method and control use Taktfunktion, so search by key when editing these texts.
    ''' </summary>
    Private Sub FillItemsTaktfunktion(ByVal cmb As ComboBox)

        Dim m_ItemList As New ArrayList
        Dim mgr As New ResourceManager(GetType(Dictionary))


        m_ItemList.Add(New Parameter(mgr.GetString("Takten0"), 0))
        m_ItemList.Add(New Parameter(mgr.GetString("Takten1"), 1))
        m_ItemList.Add(New Parameter(mgr.GetString("Takten2"), 2))
        m_ItemList.Add(New Parameter(mgr.GetString("Takten3"), 3))
        m_ItemList.Add(New Parameter(mgr.GetString("Takten4"), 4))

        cmb.DataSource = m_ItemList
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"

    End Sub

    ''' <summary>
    ''' Two TakeTimeBase entries, codes 0 and 1, for fmTakeTimeBase.
    ''' </summary>
    Private Sub FillItemsTakeTimeBase(ByVal cmb As ComboBox)

        Dim m_ItemList As New ArrayList
        Dim mgr As New ResourceManager(GetType(Dictionary))


        m_ItemList.Add(New Parameter(mgr.GetString("TakeTimeBase0"), 0))
        m_ItemList.Add(New Parameter(mgr.GetString("TakeTimeBase1"), 1))

        cmb.DataSource = m_ItemList
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"

    End Sub

    ''' <summary>
    ''' Five SollConfig entries with codes 0 to 4, shared by fmBoolSRGUeber and fmBoolPIDUeber. Each
    ''' caller gets its own list, so the two controls can hold different codes, and any entry added
    ''' here appears in both.
    ''' </summary>
    Private Sub FillItemsSollConfig(ByVal cmb As ComboBox)

        Dim m_ItemList As New ArrayList
        Dim mgr As New ResourceManager(GetType(Dictionary))

        m_ItemList.Add(New Parameter(mgr.GetString("SollConfig0"), 0))
        m_ItemList.Add(New Parameter(mgr.GetString("SollConfig1"), 1))
        m_ItemList.Add(New Parameter(mgr.GetString("SollConfig2"), 2))
        m_ItemList.Add(New Parameter(mgr.GetString("SollConfig3"), 3))
        m_ItemList.Add(New Parameter(mgr.GetString("SollConfig4"), 4))

        ' After binding, SelectedValue on either control returns the code of the chosen entry, for
        ' example 2 when the SollConfig2 text is selected.
        cmb.DataSource = m_ItemList
        cmb.DisplayMember = "Name"
        cmb.ValueMember = "Value"

    End Sub

End Class
End Namespace
