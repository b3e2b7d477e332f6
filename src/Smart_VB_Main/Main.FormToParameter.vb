' Fills one column of the shared two-dimensional parameter table pL from the controls on the
' fmSmart form, turning each entry into an Integer. The column is first seeded from column 4, and
' then most rows from 0 to 298 are overwritten from form values. Rows left untouched therefore
' keep column 4's contents. Speed, torque, end-position and ramp entries are scaled by per-drive
' factor arrays indexed by the drive number on the form and then rounded. Times, positions and
' currents are stored as fixed-point integers in tenths or hundredths, and paired text fields are
' packed as a low value plus 256 times a high value. The firmware texts and the serial number are
' also copied into fields of the class, with empty firmware text first replaced by "0" on the form
' itself.
Imports System.Resources

Namespace Smart_VB_Main
Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region


#Region "FormToParameter(Spalte)"
    ' FormToParameter(Spalte) transfers the parameters inside the userform fmSmart to the table Pl
    ' _______________________________________________________________________

#Region "Declaration"
#End Region
    ''' <summary>
    ''' Spalte selects the destination column of pL, and nothing here checks it, so it must be a
    ''' valid column index. Many of the conversions below throw when a control holds text that
    ''' doesn't convert. There is no error handling, so rows already written before the failing line
    ''' stay changed.
    ''' </summary>
    Private Sub FormToParameter(ByVal Spalte As Integer)

        ' Seeding from column 4 means that rows this method never assigns carry column 4's values
        ' into Spalte. Examples are rows 16, 32, 33, 120 to 124, 192 to 197 and 200 to 260. The
        ' table needs at least 301 rows, and with Spalte = 4 the copy changes nothing.
        For i As Integer = 0 To 300
            pL(i, Spalte) = pL(i, 4)
        Next i

        'Position
        pL(0, Spalte) = CType(Int(fmSmart.fmPosZu.Value * A_Faktor_Endlage(CInt(fmSmart.fmAntriebsnr.Value)) + 0.5), Integer)
        ' Int(x * factor + 0.5) rounds half up for non-negative products. For example, a form
        ' value of 7.26 with a factor of 10 gives 72.6 + 0.5 = 73.1, which is stored as 73. The
        ' factor arrays are indexed by the drive number from fmAntriebsnr, so that number must lie
        ' within their bounds.
        pL(1, Spalte) = CType(Int(fmSmart.fmPosAuf.Value * A_Faktor_Endlage(CInt(fmSmart.fmAntriebsnr.Value)) + 0.5), Integer)
        ' Torque rows use A_Faktor_Abschaltmoment instead of the end-position factor. Row 2 takes
        ' the Auf value and row 3 the Zu value, which is the opposite order to rows 0 and 1.
        pL(2, Spalte) = CType(Int(fmSmart.fmMaxMAuf.Value * A_Faktor_Abschaltmoment(CInt(fmSmart.fmAntriebsnr.Value)) + 0.5), Integer)
        pL(3, Spalte) = CType(Int(fmSmart.fmMaxMZu.Value * A_Faktor_Abschaltmoment(CInt(fmSmart.fmAntriebsnr.Value)) + 0.5), Integer)
        ' Speed rows here, rows 6 to 10, row 31 and rows 112 and 113 all use A_Faktor_Drehzahl,
        ' and each pair puts Auf before Zu.
        pL(4, Spalte) = CType(Int(fmSmart.fmfAufOrt.Value * A_Faktor_Drehzahl(CInt(fmSmart.fmAntriebsnr.Value)) + 0.5), Integer)
        pL(5, Spalte) = CType(Int(fmSmart.fmfZuOrt.Value * A_Faktor_Drehzahl(CInt(fmSmart.fmAntriebsnr.Value)) + 0.5), Integer)

        'Laufzeit-Rampe
        pL(6, Spalte) = CType(Int(fmSmart.fmfAufFern.Value * A_Faktor_Drehzahl(CInt(fmSmart.fmAntriebsnr.Value)) + 0.5), Integer)
        pL(7, Spalte) = CType(Int(fmSmart.fmfZuFern.Value * A_Faktor_Drehzahl(CInt(fmSmart.fmAntriebsnr.Value)) + 0.5), Integer)
        pL(8, Spalte) = CType(Int(fmSmart.fmfAufNot.Value * A_Faktor_Drehzahl(CInt(fmSmart.fmAntriebsnr.Value)) + 0.5), Integer)
        pL(9, Spalte) = CType(Int(fmSmart.fmfZuNot.Value * A_Faktor_Drehzahl(CInt(fmSmart.fmAntriebsnr.Value)) + 0.5), Integer)

        'fdicht
        pL(10, Spalte) = CType(Int(fmSmart.fmfDicht.Value * A_Faktor_Drehzahl(CInt(fmSmart.fmAntriebsnr.Value)) + 0.5), Integer)

        'PotiSinn
        pL(11, Spalte) = CType(fmSmart.fmPotiSinn.Value, Integer)

        'DichtSchliessen
        pL(12, Spalte) = CType(fmSmart.fmDichtZu.SelectedValue, Integer)

        'Dicht_Aufsteuern
        pL(13, Spalte) = CType(fmSmart.fmDichtAuf.SelectedValue, Integer)

        'BoolLiArm
        pL(14, Spalte) = CType(fmSmart.fmBoolLiArm.SelectedValue, Integer)

        'LastMLauf
        pL(15, Spalte) = CType(Int(fmSmart.fmLimitM.Value * A_Faktor_Abschaltmoment(CInt(fmSmart.fmAntriebsnr.Value)) + 0.5), Integer)

        ' Both password texts go through ConvPasswordFormToParam rather than a numeric conversion,
        ' and its result is stored as returned.
        pL(17, Spalte) = Me.ConvPasswordFormToParam(fmSmart.fmsPasswort.Text)
        pL(18, Spalte) = Me.ConvPasswordFormToParam(fmSmart.fmlPasswort.Text)

        ' SelectedValue entries depend on each list having values bound to it. A list with no
        ' selection yields Nothing, which CType turns into 0.
        pL(19, Spalte) = CType(fmSmart.fmSprache.SelectedValue, Integer)

        ' Val reads only the leading number of the text, so "12ab" gives 12, and it yields 0 for
        ' empty or non-numeric input. These rows therefore don't throw on bad text. CType then
        ' rounds the Double and throws only when it exceeds the Integer range.
        pL(20, Spalte) = CType(Val(fmSmart.fmFabNrL.Text), Integer)
        pL(21, Spalte) = CType(Val(fmSmart.fmFabNrH.Text), Integer)

        ' A checked box converts to a negative number in Visual Basic, and Math.Abs turns it into
        ' 1, so checked is stored as 1 and unchecked as 0.
        pL(22, Spalte) = CType(Math.Abs(Val(fmSmart.fmLCDMirror.Checked)), Integer)
        pL(23, Spalte) = CType(Math.Abs(Val(fmSmart.fmLCDInvers.Checked)), Integer)

        ' Ramp rows scale with A_Faktor_Rampe, using the same half-up rounding as the speed rows.
        pL(24, Spalte) = CType(Int(fmSmart.fmRampOrt.Value * A_Faktor_Rampe(CInt(fmSmart.fmAntriebsnr.Value)) + 0.5), Integer)
        pL(25, Spalte) = CType(Int(fmSmart.fmRampFern.Value * A_Faktor_Rampe(CInt(fmSmart.fmAntriebsnr.Value)) + 0.5), Integer)
        pL(26, Spalte) = CType(Int(fmSmart.fmRampNot.Value * A_Faktor_Rampe(CInt(fmSmart.fmAntriebsnr.Value)) + 0.5), Integer)

        pL(27, Spalte) = CType(Val(fmSmart.fmElFabNrL.Text), Integer)
        pL(28, Spalte) = CType(Val(fmSmart.fmElFabNrH.Text), Integer)

        pL(29, Spalte) = CType(Val(fmSmart.fmElCodeL.Text), Integer)
        pL(30, Spalte) = CType(Val(fmSmart.fmElCodeH.Text), Integer)

        'Minimale  Tastenfahrgeschwindigkeit
        pL(31, Spalte) = CType(Int(fmSmart.fmfMin.Value * A_Faktor_Drehzahl(CInt(fmSmart.fmAntriebsnr.Value)) + 0.5), Integer)

        pL(34, Spalte) = CType(fmSmart.fmBoolNSH.SelectedValue, Integer)

        'fmFernInput1
        pL(37, Spalte) = CType(fmSmart.fmFernInput1.SelectedValue, Integer)

        'fmFernInput2
        pL(38, Spalte) = CType(fmSmart.fmFernInput2.SelectedValue, Integer)

        ' Rows 39, 40 and 43 to 45, which lie between these inputs, are not written and keep
        ' column 4's values.
        pL(41, Spalte) = CType(fmSmart.fmFernInput3.SelectedValue, Integer)

        pL(42, Spalte) = CType(fmSmart.fmFernInput4.SelectedValue, Integer)

        pL(46, Spalte) = CType(fmSmart.fmFernInput5.SelectedValue, Integer)

        'Messgeberumsetzer
        pL(47, Spalte) = CType(Val(fmSmart.fmGMRType.Text), Integer)
        pL(48, Spalte) = CType(Val(fmSmart.fmElSerie1.Text), Integer)
        pL(49, Spalte) = CType(Val(fmSmart.fmElSerie2.Text), Integer)

        ' The mask rows 50 to 57 and the config rows 70 to 77 follow the same order of controls,
        ' numbered 10 to 17.
        pL(50, Spalte) = CType(fmSmart.fmRel10MaskSelect.SelectedValue, Integer)
        pL(51, Spalte) = CType(fmSmart.fmRel11MaskSelect.SelectedValue, Integer)
        pL(52, Spalte) = CType(fmSmart.fmRel12MaskSelect.SelectedValue, Integer)
        pL(53, Spalte) = CType(fmSmart.fmRel13MaskSelect.SelectedValue, Integer)
        pL(54, Spalte) = CType(fmSmart.fmRel14MaskSelect.SelectedValue, Integer)
        pL(55, Spalte) = CType(fmSmart.fmRel15MaskSelect.SelectedValue, Integer)
        pL(56, Spalte) = CType(fmSmart.fmRel16MaskSelect.SelectedValue, Integer)
        pL(57, Spalte) = CType(fmSmart.fmRel17MaskSelect.SelectedValue, Integer)

        pL(58, Spalte) = CType(Val(fmSmart.fmElSerie3.Text), Integer)
        pL(59, Spalte) = CType(Val(fmSmart.fmElSerie4.Text), Integer)

        pL(60, Spalte) = CType(fmSmart.fmTaktfunktion.SelectedValue, Integer)
        ' These times are stored in tenths. CDbl parses with the current culture's decimal
        ' separator. CType then rounds to even, so 1.25 becomes 12.5 and is stored as 12.
        pL(61, Spalte) = CType(CDbl(fmSmart.fmTaktBeginnAuf.Text) * 10, Integer)
        pL(62, Spalte) = CType(CDbl(fmSmart.fmTaktEndeAuf.Text) * 10, Integer)
        pL(63, Spalte) = CType(CDbl(fmSmart.fmTaktLaufAuf.Text) * 10, Integer)
        pL(64, Spalte) = CType(CDbl(fmSmart.fmTaktPauseAuf.Text) * 10, Integer)
        pL(65, Spalte) = CType(CDbl(fmSmart.fmTaktBeginnZu.Text) * 10, Integer)
        pL(66, Spalte) = CType(CDbl(fmSmart.fmTaktEndeZu.Text) * 10, Integer)
        pL(67, Spalte) = CType(CDbl(fmSmart.fmTaktLaufZu.Text) * 10, Integer)
        pL(68, Spalte) = CType(CDbl(fmSmart.fmTaktPauseZu.Text) * 10, Integer)

        pL(69, Spalte) = CType(fmSmart.fmLEDfunct.SelectedValue, Integer)

        'Meldelais:
        pL(70, Spalte) = CType(fmSmart.fmReal10ConfSelect.SelectedValue, Integer)
        pL(71, Spalte) = CType(fmSmart.fmReal11ConfSelect.SelectedValue, Integer)
        pL(72, Spalte) = CType(fmSmart.fmReal12ConfSelect.SelectedValue, Integer)
        pL(73, Spalte) = CType(fmSmart.fmReal13ConfSelect.SelectedValue, Integer)
        pL(74, Spalte) = CType(fmSmart.fmReal14ConfSelect.SelectedValue, Integer)
        pL(75, Spalte) = CType(fmSmart.fmReal15ConfSelect.SelectedValue, Integer)
        pL(76, Spalte) = CType(fmSmart.fmReal16ConfSelect.SelectedValue, Integer)
        pL(77, Spalte) = CType(fmSmart.fmReal17ConfSelect.SelectedValue, Integer)
        pL(78, Spalte) = CType(fmSmart.fmPhaseDetection.SelectedValue, Integer)

        pL(79, Spalte) = CType(fmSmart.fmPosDisplay.SelectedValue, Integer)
        pL(80, Spalte) = CType(fmSmart.fmDER.SelectedValue, Integer)
        pL(81, Spalte) = CType(fmSmart.fmDEL.SelectedValue, Integer)
        pL(82, Spalte) = CType(fmSmart.fmWER.SelectedValue, Integer)
        pL(83, Spalte) = CType(fmSmart.fmWEL.SelectedValue, Integer)

        pL(84, Spalte) = CType(fmSmart.fmPosMode.SelectedValue, Integer)

        ' Two selections share one row: the operation value forms the low four bits and the idle
        ' value is multiplied by 16. For example, operation 3 with idle 2 gives 3 + 32 = 35. The
        ' idle value can only be separated again while the operation value stays below 16.
        pL(85, Spalte) = CType((Val(fmSmart.fmLUXOperation.SelectedValue) + Val(fmSmart.fmLUXIdle.SelectedValue) * 16), Integer)

        ' Stored in tenths, like the times above. CDbl throws for empty or non-numeric text.
        pL(86, Spalte) = CType(CDbl(fmSmart.fmBereitVerz.Text) * 10, Integer)

        ' Project numbers are converted from Value directly, with no drive factor and no added
        ' 0.5.
        pL(87, Spalte) = CType(fmSmart.fmProjekt.Value, Integer)
        pL(88, Spalte) = CType(fmSmart.fmProjektSub.Value, Integer)

        'Failsafe-Unit
        pL(89, Spalte) = CType(fmSmart.fmFailSafeUnit.SelectedValue, Integer)
        ' The KKS text is cut into five 3-character pieces starting at positions 1, 4, 7, 10 and
        ' 13. For a shorter text, Mid returns a shorter or empty piece instead of throwing, and
        ' each piece is passed to ConvKKSFormToParam.
        pL(90, Spalte) = ConvKKSFormToParam(Mid(fmSmart.fmKKS.Text, 1, 3))
        pL(91, Spalte) = ConvKKSFormToParam(Mid(fmSmart.fmKKS.Text, 4, 3))
        pL(92, Spalte) = ConvKKSFormToParam(Mid(fmSmart.fmKKS.Text, 7, 3))
        pL(93, Spalte) = ConvKKSFormToParam(Mid(fmSmart.fmKKS.Text, 10, 3))
        pL(94, Spalte) = ConvKKSFormToParam(Mid(fmSmart.fmKKS.Text, 13, 3))

        pL(95, Spalte) = CType(fmSmart.fmHystereseM.SelectedValue, Integer)

        ' CType on Text, unlike Val, throws for empty or non-numeric text. It accepts numbers with
        ' fractions and rounds them.
        pL(96, Spalte) = CType(fmSmart.fmBoostAUF.Text, Integer)
        pL(97, Spalte) = CType(fmSmart.fmBoostZU.Text, Integer)

        pL(98, Spalte) = CType(fmSmart.fmSmartcodeLow.Text, Integer)
        pL(99, Spalte) = CType(fmSmart.fmSmartcodeHigh.Text, Integer)

        pL(100, Spalte) = CType(fmSmart.fmRelOut1Mask.SelectedValue, Integer)
        pL(101, Spalte) = CType(fmSmart.fmRelOut2Mask.SelectedValue, Integer)
        pL(102, Spalte) = CType(fmSmart.fmRelOut3Mask.SelectedValue, Integer)
        pL(103, Spalte) = CType(fmSmart.fmRelOut4Mask.SelectedValue, Integer)
        pL(104, Spalte) = CType(fmSmart.fmRelOut5Mask.SelectedValue, Integer)
        pL(105, Spalte) = CType(fmSmart.fmRelOut6Mask.SelectedValue, Integer)

        pL(106, Spalte) = CType(fmSmart.fmRelOut1Conf.SelectedValue, Integer)
        pL(107, Spalte) = CType(fmSmart.fmRelOut2Conf.SelectedValue, Integer)
        pL(108, Spalte) = CType(fmSmart.fmRelOut3Conf.SelectedValue, Integer)
        pL(109, Spalte) = CType(fmSmart.fmRelOut4Conf.SelectedValue, Integer)
        pL(110, Spalte) = CType(fmSmart.fmRelOut5Conf.SelectedValue, Integer)
        pL(111, Spalte) = CType(fmSmart.fmRelOut6Conf.SelectedValue, Integer)

        pL(112, Spalte) = CType(Int(fmSmart.fmfAufLimit.Value * A_Faktor_Drehzahl(CInt(fmSmart.fmAntriebsnr.Value)) + 0.5), Integer)
        pL(113, Spalte) = CType(Int(fmSmart.fmfZuLimit.Value * A_Faktor_Drehzahl(CInt(fmSmart.fmAntriebsnr.Value)) + 0.5), Integer)

        pL(114, Spalte) = CType(fmSmart.fmUser24VOut.Value, Integer)

        pL(115, Spalte) = CType(fmSmart.fmScaleNm.Value, Integer)

        pL(116, Spalte) = CType(fmSmart.fmfFSLimit.Value, Integer)

        pL(117, Spalte) = CType(fmSmart.fmFernInput6.SelectedValue, Integer)
        pL(118, Spalte) = CType(fmSmart.fmFernInput7.SelectedValue, Integer)
        pL(119, Spalte) = CType(fmSmart.fmFernInput8.SelectedValue, Integer)

        ' pl(120) ... pl(124) = BatchConf

        pL(125, Spalte) = CType(fmSmart.fmFSUnitVerz.Value, Integer)

        ' pl(126) ... pl(129) = BasisUnit Frei

        pL(130, Spalte) = CType(fmSmart.fmBasisConf.Value, Integer)
        pL(131, Spalte) = CType(fmSmart.fmHWConf.Value, Integer)

        ' pl(132) BasisUnit frei

        pL(133, Spalte) = CType(fmSmart.fmDrehmoOffsetLinks.Text, Integer)
        pL(134, Spalte) = CType(fmSmart.fmDrehmoOffsetRechts.Text, Integer)
        pL(135, Spalte) = CType(fmSmart.fmInfozeile.Text, Integer)
        pL(136, Spalte) = CType(fmSmart.fmFUnr.Text, Integer)

        ' pl(137) frei

        pL(138, Spalte) = CType(CDbl(fmSmart.fmDrehmoKalibLinks.Text) * 100, Integer)
        ' Both torque calibration values are stored in hundredths, so 1.5 becomes 150.
        pL(139, Spalte) = CType(CDbl(fmSmart.fmDrehmoKalibRechts.Text) * 100, Integer)

        ' pl(140) to pl(143) = Profibusszeugs

        pL(140, Spalte) = CType(fmSmart.fmBoolProfibus.SelectedValue, Integer)
        pL(141, Spalte) = CType(fmSmart.fmProfibusAdr1.Text, Integer)
        pL(142, Spalte) = CType(fmSmart.fmProfibusAdr2.Text, Integer)
        ' Rows 144 to 147 and row 154 are not written and keep column 4's values.
        pL(143, Spalte) = CType(CDbl(fmSmart.fmProfibusWDT.Text) * 10, Integer)

        ' pl(144) to pl(147) = inputConf

        pL(148, Spalte) = CType(fmSmart.fmSetpointSource.SelectedValue, Integer)
        pL(149, Spalte) = CType(fmSmart.fmSmartcode.Text, Integer)
        pL(150, Spalte) = CType(CDbl(fmSmart.fmPosZwi1.Text) * 10, Integer)
        pL(151, Spalte) = CType(CDbl(fmSmart.fmPosZwi2.Text) * 10, Integer)
        pL(152, Spalte) = CType(CDbl(fmSmart.fmPosZwi3.Text) * 10, Integer)
        pL(153, Spalte) = CType(CDbl(fmSmart.fmPosZwi4.Text) * 10, Integer)

        ' pl(154) ... pl(159) = conf

        pL(155, Spalte) = CType(fmSmart.fmDisplayInfo.Text, Integer)
        pL(156, Spalte) = CType(fmSmart.fmProfibusInfo2.Text, Integer)
        pL(157, Spalte) = CType(fmSmart.fmProfibusInfo3.Text, Integer)
        pL(158, Spalte) = CType(fmSmart.fmProfibusInfo4.Text, Integer)

        'Out20mA
        pL(160, Spalte) = CType(fmSmart.fmOut20mAAnf.Text * 100, Integer)
        ' Multiplying Text by 100 converts the text to Double implicitly, so an empty field
        ' throws. A value of 4.5 is stored as 450.
        pL(161, Spalte) = CType(fmSmart.fmOut20mAEnd.Text * 100, Integer)
        pL(162, Spalte) = CType(Math.Abs(Val(fmSmart.fmBoolOut20mA.Checked)), Integer)
        ' Only the correction value, after scaling, is passed through ConvFormToParam; the start
        ' and end values are stored directly.
        pL(163, Spalte) = ConvFormToParam(CType(fmSmart.fmOut20mAKorr.Text * 100, Integer))

        pL(164, Spalte) = CType(fmSmart.fmFailSafe.Value, Integer)

        'PosZwiHyst = pl(165) and PosHyst = pl(166)

        pL(165, Spalte) = CType(fmSmart.fmPosZwiHyst.Text * 10, Integer)
        ' Both hysteresis values are stored in tenths, and row 167 comes from a list selection.
        pL(166, Spalte) = CType(fmSmart.fmPosHyst.Text * 10, Integer)
        pL(167, Spalte) = CType(fmSmart.fmTakeTimeBase.SelectedValue, Integer)

        pL(168, Spalte) = CType(fmSmart.fmDrehmoKennAuf.SelectedValue, Integer)
        pL(169, Spalte) = CType(fmSmart.fmDrehmoKennZu.SelectedValue, Integer)

        ' ... keine Ahnung warum sie es so gemacht haben ... eine extra Abfrage schreiben und neue Module rausgeben?
        ' Nene, ist schon ok so. Es wäre im Nachhinein natürlich schön ... aber so gehts ja auch!

        pL(170, Spalte) = CType(fmSmart.V00.Text + 256 * fmSmart.V22.Text, Integer)  'A,0
        ' Each of rows 170 to 191 packs two text fields as low + 256 * high. For example, V00 "5"
        ' with V22 "2" gives 5 + 512 = 517. Once the multiplication has made one operand numeric,
        ' + adds the strings as numbers instead of joining them. The pairs run V00 to V21 with V22
        ' to V43, and the implicit conversions compile only with Option Strict Off.
        pL(171, Spalte) = CType(fmSmart.V01.Text + 256 * fmSmart.V23.Text, Integer)  'A,1
        pL(172, Spalte) = CType(fmSmart.V02.Text + 256 * fmSmart.V24.Text, Integer)  'A,2
        pL(173, Spalte) = CType(fmSmart.V03.Text + 256 * fmSmart.V25.Text, Integer)  'A,3
        pL(174, Spalte) = CType(fmSmart.V04.Text + 256 * fmSmart.V26.Text, Integer)  'A,4

        pL(175, Spalte) = CType(fmSmart.V05.Text + 256 * fmSmart.V27.Text, Integer)  'A,5
        pL(176, Spalte) = CType(fmSmart.V06.Text + 256 * fmSmart.V28.Text, Integer)  'A,6
        pL(177, Spalte) = CType(fmSmart.V07.Text + 256 * fmSmart.V29.Text, Integer)  'A,7
        pL(178, Spalte) = CType(fmSmart.V08.Text + 256 * fmSmart.V30.Text, Integer)  'A,8
        pL(179, Spalte) = CType(fmSmart.V09.Text + 256 * fmSmart.V31.Text, Integer)  'A,9

        pL(180, Spalte) = CType(fmSmart.V10.Text + 256 * fmSmart.V32.Text, Integer)  'A,10
        pL(181, Spalte) = CType(fmSmart.V11.Text + 256 * fmSmart.V33.Text, Integer)  'A,11
        pL(182, Spalte) = CType(fmSmart.V12.Text + 256 * fmSmart.V34.Text, Integer)  'A,12
        pL(183, Spalte) = CType(fmSmart.V13.Text + 256 * fmSmart.V35.Text, Integer)  'A,13
        pL(184, Spalte) = CType(fmSmart.V14.Text + 256 * fmSmart.V36.Text, Integer)  'A,14

        pL(185, Spalte) = CType(fmSmart.V15.Text + 256 * fmSmart.V37.Text, Integer)  'A,15
        pL(186, Spalte) = CType(fmSmart.V16.Text + 256 * fmSmart.V38.Text, Integer)  'A,16
        pL(187, Spalte) = CType(fmSmart.V17.Text + 256 * fmSmart.V39.Text, Integer)  'A,17
        pL(188, Spalte) = CType(fmSmart.V18.Text + 256 * fmSmart.V40.Text, Integer)  'A,18
        pL(189, Spalte) = CType(fmSmart.V19.Text + 256 * fmSmart.V41.Text, Integer)  'A,19
        pL(190, Spalte) = CType(fmSmart.V20.Text + 256 * fmSmart.V42.Text, Integer)  'A,20

        pL(191, Spalte) = CType(fmSmart.V21.Text + 256 * fmSmart.V43.Text, Integer)  'A,21

        pL(198, Spalte) = CType(fmSmart.fmFabNrCode.SelectedValue, Integer)
        pL(199, Spalte) = CType(fmSmart.fmElFabNrCode.SelectedValue, Integer)

        ' Output-Conf-SRG

        pL(261, Spalte) = CType(fmSmart.fmSRGPosProzAnf.Text * 10, Integer)
        ' SRG positions and setpoints are stored in tenths, so 12.5 becomes 125. Rows 265 and 266
        ' are not written.
        pL(262, Spalte) = CType(fmSmart.fmSRGPosProzEnd.Text * 10, Integer)
        pL(263, Spalte) = CType(fmSmart.fmSRGSollProzAnf.Text * 10, Integer)
        pL(264, Spalte) = CType(fmSmart.fmSRGSollProzEnd.Text * 10, Integer)

        ' The external actual-value range is scaled to tenths and then passed through
        ' ConvFormToParam, while the minimum impulse below is stored in tenths directly.
        pL(267, Spalte) = ConvFormToParam(CType(fmSmart.fmPIDExtIstAnf.Text * 10, Integer))
        pL(268, Spalte) = ConvFormToParam(CType(fmSmart.fmPIDExtIstEnd.Text * 10, Integer))
        pL(269, Spalte) = CType(fmSmart.fmPIDMinImp1.Text * 10, Integer)

        ' Current values are in hundredths, so 4 and 20 are stored as 400 and 2000.
        pL(270, Spalte) = CType(fmSmart.fmSRG20mAAnf.Text * 100, Integer)
        pL(271, Spalte) = CType(fmSmart.fmSRG20mAEnd.Text * 100, Integer)
        pL(272, Spalte) = CType(fmSmart.fmSRGTot.Text * 10, Integer)
        ' Row 273 is the only text entry in this group stored without any scaling.
        pL(273, Spalte) = CType(fmSmart.fmSRGSteig.Text, Integer)
        pL(274, Spalte) = CType(fmSmart.fmBoolSRGUeber.SelectedValue, Integer)
        pL(275, Spalte) = CType(fmSmart.fmSRGPosNot3.Text * 10, Integer)

        pL(276, Spalte) = CType(Math.Abs(Val(fmSmart.fmBoolSRG.Checked)), Integer)
        pL(277, Spalte) = ConvFormToParam(CType(fmSmart.fmSRG20mAKorr.Text * 100, Integer))

        pL(278, Spalte) = CType(fmSmart.fmPIDPer1.Text * 10, Integer)
        pL(279, Spalte) = CType(fmSmart.fmPIDS.Text * 10, Integer)
        pL(280, Spalte) = CType(fmSmart.fmPID20mAAnf.Text * 100, Integer)
        pL(281, Spalte) = CType(fmSmart.fmPID20mAEnd.Text * 100, Integer)
        pL(282, Spalte) = ConvFormToParam(CType(fmSmart.fmPIDP.Text * 100, Integer))
        pL(283, Spalte) = CType(fmSmart.fmPIDI.Text * 10, Integer)
        pL(284, Spalte) = CType(fmSmart.fmPIDD.Text * 10, Integer)
        pL(285, Spalte) = CType(Math.Abs(Val(fmSmart.fmBoolPIDSollExt.Checked)), Integer)
        pL(286, Spalte) = CType(fmSmart.fmBoolPIDUeber.SelectedValue, Integer)
        pL(287, Spalte) = CType(fmSmart.fmBoolPID.SelectedValue, Integer)
        pL(288, Spalte) = CType(fmSmart.fmPIDSollFix.Text * 10, Integer)
        ' Rows 290 to 295 are not written and keep column 4's values.
        pL(289, Spalte) = ConvFormToParam(CType(fmSmart.fmPID20mAKorr.Text * 100, Integer))

        pL(296, Spalte) = CType(fmSmart.fmLCDKontrast.Text, Integer)
        ' The drive number is read here from Text, while the scale factors above use the same
        ' control's Value.
        pL(297, Spalte) = CType(fmSmart.fmAntriebsnr.Text, Integer)
        pL(298, Spalte) = CType(fmSmart.fmLCDGain.Text, Integer)

        '-----------------------------------------------------
        ' Das Folgende wäre da, wenn ein 38 Ger. eingelesen
        ' und ins File gespeichert wird (ohne Firmware und 
        ' übertragen)
        ' Oder aber wenn für eine 38er Unit im Setup eine
        ' Eingabe kommt ... ein Übertrag an eine Unit
        ' beim Update!!
        If fmSmart.fmFirmware.Text = "" Then
            ' Writing "0" back into the control makes an empty firmware field show 0 afterwards,
            ' so Firmware never receives an empty string from this method.
            fmSmart.fmFirmware.Text = "0"
        End If
        If fmSmart.fmBFirmware.Text = "" Then
            fmSmart.fmBFirmware.Text = "0"
        End If
        ' Firmware and BFirmware take the form text after that substitution. SerialSMART is copied
        ' next without any substitution, so it can be empty.
        Firmware = fmSmart.fmFirmware.Text
        BFirmware = fmSmart.fmBFirmware.Text
        '-----------------------------------------------------
        SerialSMART = fmSmart.fmSerialSMART.Text


    End Sub
#End Region


End Class
End Namespace
