' Shows one stored parameter set on the fmSmart screen. ParameterToForm first copies the chosen
' column of the pL table into column 4. It then tells fmSmart the actuator type held in entry 297.
' Most entries go to their controls through SetParameterToForm, after being scaled, split or
' converted as needed. The firmware and serial fields come from separate variables, and the
' Smartcode and version refreshes run last because they depend on what was already written.
Namespace Smart_VB_Main
Partial Public Class Main
    Inherits System.Windows.Forms.Form


#Region " Parameter aktuellen Werte an Form-screen übergeben "

    ''' <summary>
    ''' Spalte picks the column of pL to show. Every read below uses pL(index, Spalte), so Spalte
    ''' must be a valid column index. Entries not named below (for example 16, 32, 33, 35, 36) are
    ''' still copied into column 4 by the loop but never reach the form.
    ''' </summary>
    Private Sub ParameterToForm(ByVal Spalte As Integer)
        Dim a As Integer
        ' The loop runs 0 To 300 inclusive, so it copies 301 rows and pL needs at least that many.
        ' When Spalte is 4, each assignment writes a value back onto itself and changes nothing.
        For a = 0 To 300
            ' After this step column 4 holds the same values as the selected column. The rest of
            ' the method still reads from Spalte, so both columns give the same result here.
            pL(a, 4) = pL(a, Spalte)
        Next

        ' Entry 297 is the actuator number. It goes to fmSmart before any value is written, and
        ' every A_Faktor_* lookup below takes the same entry. A wrong value in entry 297 therefore
        ' changes both the form setup and the scaling of every factored field. Entry 297 is also
        ' shown unscaled in fmAntriebsnr near the end.
        fmSmart.ActuatorTypeChange(pL(297, Spalte))
        ' The raw end position is divided by a factor chosen for this actuator type. For example,
        ' if A_Faktor_Endlage returned 10 for the type, a stored 500 would show as 50. VB's "/"
        ' always divides in floating point, so fractional results are kept and not truncated.
        SetParameterToForm(fmSmart.fmPosZu, Me.pL(0, Spalte) / A_Faktor_Endlage(Me.pL(297, Spalte)))        'Endlage ZU in %
        SetParameterToForm(fmSmart.fmPosAuf, Me.pL(1, Spalte) / A_Faktor_Endlage(Me.pL(297, Spalte)))        'Endlage AUF in %
        ' Both torque limits (2 and 3) and the torque limit at 15 use A_Faktor_Abschaltmoment.
        ' Changing that factor changes all three displayed values together.
        SetParameterToForm(fmSmart.fmMaxMAuf, Me.pL(2, Spalte) / A_Faktor_Abschaltmoment(Me.pL(297, Spalte)))    'max.Abschaltmoment in AUF in % "% * 255" in NmV
        SetParameterToForm(fmSmart.fmMaxMZu, Me.pL(3, Spalte) / A_Faktor_Abschaltmoment(Me.pL(297, Spalte)))    'max.Abschaltmoment in ZU in % "% * 255" in NmV
        ' Speed entries 4 to 10, 31, 112 and 113 all share A_Faktor_Drehzahl. Entry 116
        ' (fmfFSLimit) is shown raw, with no factor.
        SetParameterToForm(fmSmart.fmfAufOrt, Me.pL(4, Spalte) / A_Faktor_Drehzahl(Me.pL(297, Spalte)))        'Drehzahl (zum Freifahren etc.) nach AUF in % * Maximaldrehzahl
        SetParameterToForm(fmSmart.fmfZuOrt, Me.pL(5, Spalte) / A_Faktor_Drehzahl(Me.pL(297, Spalte)))
        SetParameterToForm(fmSmart.fmfAufFern, Me.pL(6, Spalte) / A_Faktor_Drehzahl(Me.pL(297, Spalte)))        'Drehzahl (zum Fahren im) nach AUF % * Maximaldrehzahl
        SetParameterToForm(fmSmart.fmfZuFern, Me.pL(7, Spalte) / A_Faktor_Drehzahl(Me.pL(297, Spalte)))
        SetParameterToForm(fmSmart.fmfAufNot, Me.pL(8, Spalte) / A_Faktor_Drehzahl(Me.pL(297, Spalte)))
        SetParameterToForm(fmSmart.fmfZuNot, Me.pL(9, Spalte) / A_Faktor_Drehzahl(Me.pL(297, Spalte)))
        SetParameterToForm(fmSmart.fmfDicht, Me.pL(10, Spalte) / A_Faktor_Drehzahl(Me.pL(297, Spalte)))
        ' The same raw entry 11 goes to two controls, fmPotiSinn and fmPotiSinn2. Any change to
        ' how entry 11 is shown must be made in both places.
        SetParameterToForm(fmSmart.fmPotiSinn, Me.pL(11, Spalte))                 'Richtung des max. Potiwertes in % * Maximaldrehzahl
        SetParameterToForm(fmSmart.fmPotiSinn2, Me.pL(11, Spalte))                'Richtung des max. Potiwertes in %
        SetParameterToForm(fmSmart.fmDichtZu, Me.pL(12, Spalte))                  'Richtung für das Vorpressen beim Dichtschließen
        SetParameterToForm(fmSmart.fmDichtAuf, Me.pL(13, Spalte))                 'Richtung für das Vorpressen beim Dichtöffnen
        SetParameterToForm(fmSmart.fmBoolLiArm, Me.pL(14, Spalte))                'Signalisiere Kontakte im Lieferzustand "Armaturenschonmodus"
        SetParameterToForm(fmSmart.fmLimitM, Me.pL(15, Spalte) / A_Faktor_Abschaltmoment(Me.pL(297, Spalte)))        'Maximum, das der Antrieb im eingestellten Bereich ansteigen kann.

        'Passwörter
        SetParameterToForm(fmSmart.fmsPasswort, ConvPasswordParamToForm(Me.pL(17, Spalte)))
        ' Both password entries pass through ConvPasswordParamToForm rather than going to the form
        ' raw. The form receives the converted value, not the stored number.
        SetParameterToForm(fmSmart.fmlPasswort, ConvPasswordParamToForm(Me.pL(18, Spalte)))

        SetParameterToForm(fmSmart.fmSprache, Me.pL(19, Spalte))                  'eingestellte Sprache

        ' The factory number is kept as two entries, 20 (low) and 21 (high). They go to two
        ' separate controls and are not combined here. The electronics factory number (27/28) and
        ' the connection code (29/30) are handled the same way.
        SetParameterToForm(fmSmart.fmFabNrL, Me.pL(20, Spalte))                   'Fabriknummer
        SetParameterToForm(fmSmart.fmFabNrH, Me.pL(21, Spalte))

        SetParameterToForm(fmSmart.fmLCDMirror, Me.pL(22, Spalte))                'LCD spiegeln
        SetParameterToForm(fmSmart.fmLCDInvers, Me.pL(23, Spalte))                'Bildschirm invers

        ' The three ramp entries 24 to 26 are divided by the type-dependent A_Faktor_Rampe.
        SetParameterToForm(fmSmart.fmRampOrt, Me.pL(24, Spalte) / A_Faktor_Rampe(Me.pL(297, Spalte)))            'Beschleunigungsrampe[Umdrehungen/s²]/10
        SetParameterToForm(fmSmart.fmRampFern, Me.pL(25, Spalte) / A_Faktor_Rampe(Me.pL(297, Spalte)))
        SetParameterToForm(fmSmart.fmRampNot, Me.pL(26, Spalte) / A_Faktor_Rampe(Me.pL(297, Spalte)))

        SetParameterToForm(fmSmart.fmElFabNrL, Me.pL(27, Spalte))                 'Elektronikfabriknummer
        SetParameterToForm(fmSmart.fmElFabNrH, Me.pL(28, Spalte))                 'Elektronikfabriknummer
        SetParameterToForm(fmSmart.fmElCodeL, Me.pL(29, Spalte))                  'elektr.Anschluß code/0
        SetParameterToForm(fmSmart.fmElCodeH, Me.pL(30, Spalte))                  'elektr.Anschluß code % 256 *256

        SetParameterToForm(fmSmart.fmfMin, Me.pL(31, Spalte) / A_Faktor_Drehzahl(Me.pL(297, Spalte)))            'Drehzahl in % = Umdrehungen max. > Regelhäufigkeit

        SetParameterToForm(fmSmart.fmBoolNSH, Me.pL(34, Spalte))                  'Nothalt für Verriegelung (0=Öffner/1=Schließer)

        ' The remote input numbers do not follow the entry numbers. Inputs 1 to 5 come from
        ' entries 37, 38, 41, 42 and 46, and inputs 6 to 8 come from 117 to 119.
        SetParameterToForm(fmSmart.fmFernInput1, Me.pL(37, Spalte))               'Ferneingang 1
        SetParameterToForm(fmSmart.fmFernInput2, Me.pL(38, Spalte))               'Ferneingang 2
        SetParameterToForm(fmSmart.fmFernInput3, Me.pL(41, Spalte))               'Ferneingang 3
        SetParameterToForm(fmSmart.fmFernInput4, Me.pL(42, Spalte))               'Ferneingang 4
        SetParameterToForm(fmSmart.fmFernInput5, Me.pL(46, Spalte))               'Ferneingang 5

        SetParameterToForm(fmSmart.fmGMRType, Me.pL(47, Spalte))                  'GMR Type

        SetParameterToForm(fmSmart.fmElSerie1, Me.pL(48, Spalte))                 'Serialnr. elektrischer Anschluß
        SetParameterToForm(fmSmart.fmElSerie2, Me.pL(49, Spalte))

        ' Relay mask selections 10 to 17 map one-to-one onto entries 50 to 57. The matching
        ' configuration selections further down use entries 70 to 77.
        SetParameterToForm(fmSmart.fmRel10MaskSelect, Me.pL(50, Spalte))
        SetParameterToForm(fmSmart.fmRel11MaskSelect, Me.pL(51, Spalte))
        SetParameterToForm(fmSmart.fmRel12MaskSelect, Me.pL(52, Spalte))
        SetParameterToForm(fmSmart.fmRel13MaskSelect, Me.pL(53, Spalte))
        SetParameterToForm(fmSmart.fmRel14MaskSelect, Me.pL(54, Spalte))
        SetParameterToForm(fmSmart.fmRel15MaskSelect, Me.pL(55, Spalte))
        SetParameterToForm(fmSmart.fmRel16MaskSelect, Me.pL(56, Spalte))
        SetParameterToForm(fmSmart.fmRel17MaskSelect, Me.pL(57, Spalte))


        SetParameterToForm(fmSmart.fmElSerie3, Me.pL(58, Spalte))
        SetParameterToForm(fmSmart.fmElSerie4, Me.pL(59, Spalte))

        SetParameterToForm(fmSmart.fmTaktfunktion, Me.pL(60, Spalte))
        ' Cycle timing entries 61 to 68 are stored in tenths. A stored 125 shows as 12.5, because
        ' "/" returns a floating result.
        SetParameterToForm(fmSmart.fmTaktBeginnAuf, Me.pL(61, Spalte) / 10)
        SetParameterToForm(fmSmart.fmTaktEndeAuf, Me.pL(62, Spalte) / 10)
        SetParameterToForm(fmSmart.fmTaktLaufAuf, Me.pL(63, Spalte) / 10)
        SetParameterToForm(fmSmart.fmTaktPauseAuf, Me.pL(64, Spalte) / 10)
        SetParameterToForm(fmSmart.fmTaktBeginnZu, Me.pL(65, Spalte) / 10)
        SetParameterToForm(fmSmart.fmTaktEndeZu, Me.pL(66, Spalte) / 10)
        SetParameterToForm(fmSmart.fmTaktLaufZu, Me.pL(67, Spalte) / 10)
        SetParameterToForm(fmSmart.fmTaktPauseZu, Me.pL(68, Spalte) / 10)

        SetParameterToForm(fmSmart.fmLEDfunct, Me.pL(69, Spalte))                 'Funktion der Anzeige LED

        SetParameterToForm(fmSmart.fmReal10ConfSelect, Me.pL(70, Spalte))
        SetParameterToForm(fmSmart.fmReal11ConfSelect, Me.pL(71, Spalte))
        SetParameterToForm(fmSmart.fmReal12ConfSelect, Me.pL(72, Spalte))
        SetParameterToForm(fmSmart.fmReal13ConfSelect, Me.pL(73, Spalte))
        SetParameterToForm(fmSmart.fmReal14ConfSelect, Me.pL(74, Spalte))
        SetParameterToForm(fmSmart.fmReal15ConfSelect, Me.pL(75, Spalte))
        SetParameterToForm(fmSmart.fmReal16ConfSelect, Me.pL(76, Spalte))
        SetParameterToForm(fmSmart.fmReal17ConfSelect, Me.pL(77, Spalte))

        SetParameterToForm(fmSmart.fmPhaseDetection, Me.pL(78, Spalte))

        SetParameterToForm(fmSmart.fmPosDisplay, Me.pL(79, Spalte))

        SetParameterToForm(fmSmart.fmDER, Me.pL(80, Spalte))
        SetParameterToForm(fmSmart.fmDEL, Me.pL(81, Spalte))
        SetParameterToForm(fmSmart.fmWER, Me.pL(82, Spalte))
        SetParameterToForm(fmSmart.fmWEL, Me.pL(83, Spalte))

        SetParameterToForm(fmSmart.fmPosMode, Me.pL(84, Spalte))                  'Sollposition wird als 1=Absolutposition(%-Angabe) oder 0=Relationsposition(+-Angabe) übergeben

        ' Entry 85 packs two 4-bit values. The low nibble goes to fmLUXOperation and the high part
        ' to fmLUXIdle. For example, 53 gives 53 Mod 16 = 5 and 53 \ 16 = 3. The integer-division
        ' operator "\" drops the remainder, whereas "/" would give 3.3125.
        SetParameterToForm(fmSmart.fmLUXOperation, Me.pL(85, Spalte) Mod 16)                'Warten / UND
        SetParameterToForm(fmSmart.fmLUXIdle, Me.pL(85, Spalte) \ 16)               'Warten / UND-Halt

        ' Entry 86 is stored in tenths, so 25 shows as 2.5.
        SetParameterToForm(fmSmart.fmBereitVerz, Me.pL(86, Spalte) / 10)          'Bereitmeldung verzögern

        SetParameterToForm(fmSmart.fmProjekt, Me.pL(87, Spalte))                  'Projektnummer
        SetParameterToForm(fmSmart.fmProjektSub, Me.pL(88, Spalte))               'Projekt Unternr.

        SetParameterToForm(fmSmart.fmFailSafeUnit, Me.pL(89, Spalte))             'Fail-SaveUnit

        ' Five consecutive entries, 90 to 94, are each converted by ConvKKSParamToForm. The
        ' results are joined in index order into one string for a single control. Reordering the
        ' calls would reorder the text.
        SetParameterToForm(fmSmart.fmKKS, ConvKKSParamToForm(Me.pL(90, Spalte)) & _
                                        ConvKKSParamToForm(Me.pL(91, Spalte)) & _
                                        ConvKKSParamToForm(Me.pL(92, Spalte)) & _
                                        ConvKKSParamToForm(Me.pL(93, Spalte)) & _
                                        ConvKKSParamToForm(Me.pL(94, Spalte)))

        SetParameterToForm(fmSmart.fmHystereseM, Me.pL(95, Spalte))                 'Momentenabschaltung 0=klein 1=groß

        SetParameterToForm(fmSmart.fmBoostAUF, Me.pL(96, Spalte))                  'Boost für durchdrehenden Motor beim Anlauf AUF Wert=Zielwert+dieser Wert (abh. von Ein-Modus)
        SetParameterToForm(fmSmart.fmBoostZU, Me.pL(97, Spalte))                   'Boost für durchdrehenden Motor beim Anlauf ZU

        ' Smartcode low and high are set here first, before SmartcodeChange runs after all the
        ' parameters. Entry 149 also has its own fmSmartcode control.
        SetParameterToForm(fmSmart.fmSmartcodeLow, Me.pL(98, Spalte))                  'Smartcode/0
        SetParameterToForm(fmSmart.fmSmartcodeHigh, Me.pL(99, Spalte))                 'Smartcode

        ' Relay output masks 1 to 6 come from entries 100 to 105. Their configurations come from
        ' 106 to 111, in the same order.
        SetParameterToForm(fmSmart.fmRelOut1Mask, Me.pL(100, Spalte))
        SetParameterToForm(fmSmart.fmRelOut2Mask, Me.pL(101, Spalte))
        SetParameterToForm(fmSmart.fmRelOut3Mask, Me.pL(102, Spalte))
        SetParameterToForm(fmSmart.fmRelOut4Mask, Me.pL(103, Spalte))
        SetParameterToForm(fmSmart.fmRelOut5Mask, Me.pL(104, Spalte))
        SetParameterToForm(fmSmart.fmRelOut6Mask, Me.pL(105, Spalte))

        SetParameterToForm(fmSmart.fmRelOut1Conf, Me.pL(106, Spalte))
        SetParameterToForm(fmSmart.fmRelOut2Conf, Me.pL(107, Spalte))
        SetParameterToForm(fmSmart.fmRelOut3Conf, Me.pL(108, Spalte))
        SetParameterToForm(fmSmart.fmRelOut4Conf, Me.pL(109, Spalte))
        SetParameterToForm(fmSmart.fmRelOut5Conf, Me.pL(110, Spalte))
        SetParameterToForm(fmSmart.fmRelOut6Conf, Me.pL(111, Spalte))

        ' These AUF/ZU limits use the same speed factor as the other speeds, so all of them scale
        ' the same way for a given actuator type.
        SetParameterToForm(fmSmart.fmfAufLimit, Me.pL(112, Spalte) / A_Faktor_Drehzahl(Me.pL(297, Spalte)))            'Begrenzung für Drehzahl nach AUF (für Fern- u. Ortbetrieb)
        SetParameterToForm(fmSmart.fmfZuLimit, Me.pL(113, Spalte) / A_Faktor_Drehzahl(Me.pL(297, Spalte)))            'Begrenzung für Drehzahl nach ZU (für Fern- u. Ortbetrieb)

        SetParameterToForm(fmSmart.fmUser24VOut, pL(114, Spalte))
        SetParameterToForm(fmSmart.fmScaleNm, pL(115, Spalte))

        SetParameterToForm(fmSmart.fmfFSLimit, Me.pL(116, Spalte))

        SetParameterToForm(fmSmart.fmFernInput6, Me.pL(117, Spalte))
        SetParameterToForm(fmSmart.fmFernInput7, Me.pL(118, Spalte))
        SetParameterToForm(fmSmart.fmFernInput8, Me.pL(119, Spalte))

        SetParameterToForm(fmSmart.fmFSUnitVerz, Me.pL(125, Spalte))

        SetParameterToForm(fmSmart.fmBasisConf, Me.pL(130, Spalte))
        SetParameterToForm(fmSmart.fmHWConf, Me.pL(131, Spalte))

        SetParameterToForm(fmSmart.fmDrehmoOffsetLinks, Me.pL(133, Spalte))
        SetParameterToForm(fmSmart.fmDrehmoOffsetRechts, Me.pL(134, Spalte))
        SetParameterToForm(fmSmart.fmInfozeile, Me.pL(135, Spalte))                'Infozeile-
        SetParameterToForm(fmSmart.fmFUnr, Me.pL(136, Spalte))                    'Familie Unt.Nr.

        ' The torque calibration values are stored in hundredths, so 250 shows as 2.5. The offsets
        ' at 133 and 134 just above are shown unscaled.
        SetParameterToForm(fmSmart.fmDrehmoKalibLinks, Me.pL(138, Spalte) / 100)
        SetParameterToForm(fmSmart.fmDrehmoKalibRechts, Me.pL(139, Spalte) / 100)

        SetParameterToForm(fmSmart.fmBoolProfibus, Me.pL(140, Spalte))            'Boolescher Wert für Profibus
        SetParameterToForm(fmSmart.fmProfibusAdr1, Me.pL(141, Spalte))
        SetParameterToForm(fmSmart.fmProfibusAdr2, Me.pL(142, Spalte))
        ' The Profibus watchdog entry 143 is stored in tenths. The two address entries just before
        ' it are shown raw.
        SetParameterToForm(fmSmart.fmProfibusWDT, Me.pL(143, Spalte) / 10)

        SetParameterToForm(fmSmart.fmSetpointSource, Me.pL(148, Spalte))          'Sollposition als 4-20mA oder Profibus

        SetParameterToForm(fmSmart.fmSmartcode, Me.pL(149, Spalte))               'smartcode

        ' The four intermediate positions 150 to 153 are stored in tenths, so 505 shows as 50.5.
        SetParameterToForm(fmSmart.fmPosZwi1, Me.pL(150, Spalte) / 10)
        SetParameterToForm(fmSmart.fmPosZwi2, Me.pL(151, Spalte) / 10)
        SetParameterToForm(fmSmart.fmPosZwi3, Me.pL(152, Spalte) / 10)
        SetParameterToForm(fmSmart.fmPosZwi4, Me.pL(153, Spalte) / 10)

        SetParameterToForm(fmSmart.fmDisplayInfo, Me.pL(155, Spalte))

        SetParameterToForm(fmSmart.fmProfibusInfo2, Me.pL(156, Spalte))
        SetParameterToForm(fmSmart.fmProfibusInfo3, Me.pL(157, Spalte))
        SetParameterToForm(fmSmart.fmProfibusInfo4, Me.pL(158, Spalte))

        ' The current start and end values are stored in hundredths, so 400 shows as 4.
        SetParameterToForm(fmSmart.fmOut20mAAnf, Me.pL(160, Spalte) / 100)        'StromAnfang
        SetParameterToForm(fmSmart.fmOut20mAEnd, Me.pL(161, Spalte) / 100)
        SetParameterToForm(fmSmart.fmBoolOut20mA, Me.pL(162, Spalte))
        ' Entry 163 first passes through ConvParamToForm and is divided by 100 only after that. It
        ' is written to two controls, which must stay in step. The same conversion-then-scale
        ' pattern is used for entries 267, 268, 277, 282 and 289.
        SetParameterToForm(fmSmart.fmOut20mAKorr, ConvParamToForm(Me.pL(163, Spalte)) / 100)
        SetParameterToForm(fmSmart.fmOut20mAKorr2, ConvParamToForm(Me.pL(163, Spalte)) / 100)

        SetParameterToForm(fmSmart.fmFailSafe, Me.pL(164, Spalte))

        ' Both hysteresis entries are stored in tenths.
        SetParameterToForm(fmSmart.fmPosZwiHyst, Me.pL(165, Spalte) / 10)
        SetParameterToForm(fmSmart.fmPosHyst, Me.pL(166, Spalte) / 10)

        SetParameterToForm(fmSmart.fmTakeTimeBase, Me.pL(167, Spalte))

        SetParameterToForm(fmSmart.fmDrehmoKennAuf, Me.pL(168, Spalte))           'Drehmoment-Kennlinien
        SetParameterToForm(fmSmart.fmDrehmoKennZu, Me.pL(169, Spalte))

        ' Each of the 22 entries 170 to 191 holds two byte-sized values. The low byte (Mod 256)
        ' goes to V00 to V21 here. The high byte goes to V22 to V43 below, from the same entries
        ' in the same order.
        SetParameterToForm(fmSmart.V00, Me.pL(170, Spalte) Mod 256)               'Drehmoment-Vorgaben
        SetParameterToForm(fmSmart.V01, Me.pL(171, Spalte) Mod 256)
        SetParameterToForm(fmSmart.V02, Me.pL(172, Spalte) Mod 256)
        SetParameterToForm(fmSmart.V03, Me.pL(173, Spalte) Mod 256)
        SetParameterToForm(fmSmart.V04, Me.pL(174, Spalte) Mod 256)
        SetParameterToForm(fmSmart.V05, Me.pL(175, Spalte) Mod 256)
        SetParameterToForm(fmSmart.V06, Me.pL(176, Spalte) Mod 256)
        SetParameterToForm(fmSmart.V07, Me.pL(177, Spalte) Mod 256)
        SetParameterToForm(fmSmart.V08, Me.pL(178, Spalte) Mod 256)
        SetParameterToForm(fmSmart.V09, Me.pL(179, Spalte) Mod 256)
        SetParameterToForm(fmSmart.V10, Me.pL(180, Spalte) Mod 256)
        SetParameterToForm(fmSmart.V11, Me.pL(181, Spalte) Mod 256)
        SetParameterToForm(fmSmart.V12, Me.pL(182, Spalte) Mod 256)
        SetParameterToForm(fmSmart.V13, Me.pL(183, Spalte) Mod 256)
        SetParameterToForm(fmSmart.V14, Me.pL(184, Spalte) Mod 256)
        SetParameterToForm(fmSmart.V15, Me.pL(185, Spalte) Mod 256)
        SetParameterToForm(fmSmart.V16, Me.pL(186, Spalte) Mod 256)
        SetParameterToForm(fmSmart.V17, Me.pL(187, Spalte) Mod 256)
        SetParameterToForm(fmSmart.V18, Me.pL(188, Spalte) Mod 256)
        SetParameterToForm(fmSmart.V19, Me.pL(189, Spalte) Mod 256)
        SetParameterToForm(fmSmart.V20, Me.pL(190, Spalte) Mod 256)
        SetParameterToForm(fmSmart.V21, Me.pL(191, Spalte) Mod 256)
        ' Int(x / 256) takes the high byte. For a stored 1000, V00 gets 1000 Mod 256 = 232 and V22
        ' gets Int(3.90625) = 3, and 3 * 256 + 232 rebuilds 1000. Int rounds toward negative
        ' infinity, which matches "\" for non-negative values.
        SetParameterToForm(fmSmart.V22, Int(Me.pL(170, Spalte) / 256))
        SetParameterToForm(fmSmart.V23, Int(Me.pL(171, Spalte) / 256))
        SetParameterToForm(fmSmart.V24, Int(Me.pL(172, Spalte) / 256))
        SetParameterToForm(fmSmart.V25, Int(Me.pL(173, Spalte) / 256))
        SetParameterToForm(fmSmart.V26, Int(Me.pL(174, Spalte) / 256))
        SetParameterToForm(fmSmart.V27, Int(Me.pL(175, Spalte) / 256))
        SetParameterToForm(fmSmart.V28, Int(Me.pL(176, Spalte) / 256))
        SetParameterToForm(fmSmart.V29, Int(Me.pL(177, Spalte) / 256))
        SetParameterToForm(fmSmart.V30, Int(Me.pL(178, Spalte) / 256))
        SetParameterToForm(fmSmart.V31, Int(Me.pL(179, Spalte) / 256))
        SetParameterToForm(fmSmart.V32, Int(Me.pL(180, Spalte) / 256))
        SetParameterToForm(fmSmart.V33, Int(Me.pL(181, Spalte) / 256))
        SetParameterToForm(fmSmart.V34, Int(Me.pL(182, Spalte) / 256))
        SetParameterToForm(fmSmart.V35, Int(Me.pL(183, Spalte) / 256))
        SetParameterToForm(fmSmart.V36, Int(Me.pL(184, Spalte) / 256))
        SetParameterToForm(fmSmart.V37, Int(Me.pL(185, Spalte) / 256))
        SetParameterToForm(fmSmart.V38, Int(Me.pL(186, Spalte) / 256))
        SetParameterToForm(fmSmart.V39, Int(Me.pL(187, Spalte) / 256))
        SetParameterToForm(fmSmart.V40, Int(Me.pL(188, Spalte) / 256))
        SetParameterToForm(fmSmart.V41, Int(Me.pL(189, Spalte) / 256))
        SetParameterToForm(fmSmart.V42, Int(Me.pL(190, Spalte) / 256))
        SetParameterToForm(fmSmart.V43, Int(Me.pL(191, Spalte) / 256))

        SetParameterToForm(fmSmart.fmFabNrCode, Me.pL(198, Spalte))
        SetParameterToForm(fmSmart.fmElFabNrCode, Me.pL(199, Spalte))

        ' The SRG percentage start and end entries 261 to 264 are stored in tenths.
        SetParameterToForm(fmSmart.fmSRGPosProzAnf, Me.pL(261, Spalte) / 10)
        SetParameterToForm(fmSmart.fmSRGPosProzEnd, Me.pL(262, Spalte) / 10)
        SetParameterToForm(fmSmart.fmSRGSollProzAnf, Me.pL(263, Spalte) / 10)
        SetParameterToForm(fmSmart.fmSRGSollProzEnd, Me.pL(264, Spalte) / 10)

        ' The external PID actual-value range passes through ConvParamToForm before the divide by
        ' 10.
        SetParameterToForm(fmSmart.fmPIDExtIstAnf, ConvParamToForm(Me.pL(267, Spalte)) / 10)
        SetParameterToForm(fmSmart.fmPIDExtIstEnd, ConvParamToForm(Me.pL(268, Spalte)) / 10)
        ' Entry 269 is shown twice, in fmPIDMinImp1 and fmPIDMinImp2. Entries 275, 277, 278 and
        ' 289 are each shown twice in the same way.
        SetParameterToForm(fmSmart.fmPIDMinImp1, Me.pL(269, Spalte) / 10)
        SetParameterToForm(fmSmart.fmPIDMinImp2, Me.pL(269, Spalte) / 10)
        ' The SRG current range is stored in hundredths. The deadband just after it is stored in
        ' tenths.
        SetParameterToForm(fmSmart.fmSRG20mAAnf, Me.pL(270, Spalte) / 100)
        SetParameterToForm(fmSmart.fmSRG20mAEnd, Me.pL(271, Spalte) / 100)
        SetParameterToForm(fmSmart.fmSRGTot, Me.pL(272, Spalte) / 10)
        SetParameterToForm(fmSmart.fmSRGSteig, Me.pL(273, Spalte))
        SetParameterToForm(fmSmart.fmBoolSRGUeber, Me.pL(274, Spalte))
        ' Entry 275 feeds both fmSRGPosNot1 and fmSRGPosNot3. No Not2 control is set here.
        SetParameterToForm(fmSmart.fmSRGPosNot1, Me.pL(275, Spalte) / 10)
        SetParameterToForm(fmSmart.fmSRGPosNot3, Me.pL(275, Spalte) / 10)
        SetParameterToForm(fmSmart.fmBoolSRG, Me.pL(276, Spalte))
        SetParameterToForm(fmSmart.fmSRG20mAKorr, ConvParamToForm(Me.pL(277, Spalte)) / 100)
        SetParameterToForm(fmSmart.fmSRG20mAKorr2, ConvParamToForm(Me.pL(277, Spalte)) / 100)

        ' The PID period is stored in tenths and is shown in two controls.
        SetParameterToForm(fmSmart.fmPIDPer1, Me.pL(278, Spalte) / 10)
        SetParameterToForm(fmSmart.fmPIDPer2, Me.pL(278, Spalte) / 10)
        SetParameterToForm(fmSmart.fmPIDS, Me.pL(279, Spalte) / 10)
        SetParameterToForm(fmSmart.fmPID20mAAnf, Me.pL(280, Spalte) / 100)
        SetParameterToForm(fmSmart.fmPID20mAEnd, Me.pL(281, Spalte) / 100)
        SetParameterToForm(fmSmart.fmPIDP, ConvParamToForm(Me.pL(282, Spalte)) / 100)
        SetParameterToForm(fmSmart.fmPIDI, Me.pL(283, Spalte) / 10)
        SetParameterToForm(fmSmart.fmPIDD, Me.pL(284, Spalte) / 10)
        SetParameterToForm(fmSmart.fmBoolPIDSollExt, Me.pL(285, Spalte))
        SetParameterToForm(fmSmart.fmBoolPIDUeber, Me.pL(286, Spalte))
        SetParameterToForm(fmSmart.fmBoolPID, Me.pL(287, Spalte))
        SetParameterToForm(fmSmart.fmPIDSollFix, Me.pL(288, Spalte) / 10)
        SetParameterToForm(fmSmart.fmPID20mAKorr, ConvParamToForm(Me.pL(289, Spalte)) / 100)
        SetParameterToForm(fmSmart.fmPID20mAKorr2, ConvParamToForm(Me.pL(289, Spalte)) / 100)

        ' The LCD contrast, actuator number and LCD gain are shown as their raw stored values.
        SetParameterToForm(fmSmart.fmLCDKontrast, Me.pL(296, Spalte))             'lCdKontrast
        SetParameterToForm(fmSmart.fmAntriebsnr, Me.pL(297, Spalte))              'Antriebsnummer
        SetParameterToForm(fmSmart.fmLCDGain, Me.pL(298, Spalte))                  'LCD Helligkeit

        ' These three fields are not taken from pL. They come from separate variables, so choosing
        ' a different Spalte leaves them unchanged.
        fmSmart.fmFirmware.Text = Firmware
        fmSmart.fmBFirmware.Text = BFirmware
        fmSmart.fmSerialSMART.Text = SerialSMART

        ' This call reads the Text of fmSmartcodeLow and fmSmartcodeHigh. It comes after those
        ' controls were given entries 98 and 99, so it works from this column's values. Moving it
        ' earlier would make it read what the controls held before this call.
        fmSmart.SmartcodeChange(Me.fmSmart.fmSmartcodeLow.Text, Me.fmSmart.fmSmartcodeHigh.Text)

        'Versionenformular in Form
        If VerVal(3) <> "" Then fmSmart.verChange()

    End Sub

#End Region



End Class
End Namespace
