' Derives the user's access rights from the serial number and applies them to the main menu and
' the fmSmart controls. GetSecretCode turns mySerialNo into myUserCode, whose binary string is
' read one character per flag; each flag switches a group of controls between a shown and a hidden
' or locked state. An out-of-range comm speed is also repaired and saved. mySerialNo and
' myCommSpeed must be loaded and fmSmart created first; rerunning is possible because each branch
' sets its properties explicitly.
Imports System.Math

Namespace Smart_VB_Main
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Sub SecuritySettings()
        ' CInt throws if the value returned does not fit an Integer, and then no flag is read.
        myUserCode = CInt(GetSecretCode(mySerialNo))

        'VISIBILITY OF CODES
        'Get visibility codes from MyUserCode
        mySmartcodeVisible = CByte(Mid(ConvertDecimalToBinaryInt32(myUserCode), 31, 1))
        ' Each flag is the single character at a fixed 1-based position of the binary string, for
        ' example position 28 here, and CByte turns "0" or "1" into 0 or 1. Positions are out of
        ' order and several are unused, so a new flag needs a free position. If the string is
        ' shorter than a position, Mid returns an empty string and CByte throws.
        mySystemParameter1Visible = CByte(Mid(ConvertDecimalToBinaryInt32(myUserCode), 28, 1))
        mySystemParameter3Visible = CByte(Mid(ConvertDecimalToBinaryInt32(myUserCode), 29, 1))
        mySystemParameter4Visible = CByte(Mid(ConvertDecimalToBinaryInt32(myUserCode), 27, 1))
        myHistoryFullVisible = CByte(Mid(ConvertDecimalToBinaryInt32(myUserCode), 4, 1))
        myParameterListVisible = CByte(Mid(ConvertDecimalToBinaryInt32(myUserCode), 8, 1))
        myWizzardVisible = CByte(Mid(ConvertDecimalToBinaryInt32(myUserCode), 7, 1))
        myFabNoVisible = CByte(Mid(ConvertDecimalToBinaryInt32(myUserCode), 11, 1))
        myElFabNoVisible = CByte(Mid(ConvertDecimalToBinaryInt32(myUserCode), 13, 1))
        myElSerieVisible = CByte(Mid(ConvertDecimalToBinaryInt32(myUserCode), 14, 1))
        myElCodeVisible = CByte(Mid(ConvertDecimalToBinaryInt32(myUserCode), 16, 1))
        myCustomerWizzardTransferAllParameter = CByte(Mid(ConvertDecimalToBinaryInt32(myUserCode), 17, 1))
        mySmartCodeGenerateVisible = CByte(Mid(ConvertDecimalToBinaryInt32(myUserCode), 30, 1))

        myMaxautoWizzardVisible = CByte(Mid(ConvertDecimalToBinaryInt32(myUserCode), 24, 1))
        ' Comm speed is kept within 1 to 3; anything else, say 0 or 5, becomes 2, and
        ' CreateIniFile rewrites smart.ini at once so CommSpeed=2 is stored.
        If myCommSpeed < 1 Or myCommSpeed > 3 Then
            myCommSpeed = 2
            CreateIniFile()
        End If

        ' For each system setup flag, the tab page is enabled or disabled, and its panel stays
        ' Visible in both branches: only its size changes, 554 by 252 when the flag is 0 and 1 by
        ' 1 when it is 1.
        If mySystemParameter1Visible = CByte(0) Then
            'Setup not visible
            fmSmart.TabPageSystem1.Enabled = False
            fmSmart.PanelSystem.Visible = True
            fmSmart.PanelSystem.Height = 252
            fmSmart.PanelSystem.Width = 554
            ' Besides the panel, flag 1 also hides the Antriebsnr and Projekt fields and labels;
            ' flags 3 and 4 change only their tab and panel.
            fmSmart.fmAntriebsnr.Visible = False
            fmSmart.lbAntriebsnr.Visible = False
            fmSmart.fmProjekt.Visible = False
            fmSmart.fmProjektSub.Visible = False
            fmSmart.lbProjekt.Visible = False
        Else
            'Setup visible
            fmSmart.TabPageSystem1.Enabled = True
            fmSmart.PanelSystem.Visible = True
            fmSmart.PanelSystem.Height = 1
            fmSmart.PanelSystem.Width = 1
            fmSmart.fmAntriebsnr.Visible = True
            fmSmart.lbAntriebsnr.Visible = True
            fmSmart.fmProjekt.Visible = True
            fmSmart.fmProjektSub.Visible = True
            fmSmart.lbProjekt.Visible = True
        End If

        If mySystemParameter3Visible = CByte(0) Then
            'Setup3 not enabled
            fmSmart.TabPageSystem3.Enabled = False
            fmSmart.PanelSystem3.Visible = True
            ' The same 554 by 252 and 1 by 1 sizes are repeated for PanelSystem, PanelSystem3 and
            ' PanelSystem4, so a size change has to be made in all three places.
            fmSmart.PanelSystem3.Height = 252
            fmSmart.PanelSystem3.Width = 554
        Else
            'Setup3 visible
            fmSmart.TabPageSystem3.Enabled = True
            fmSmart.PanelSystem3.Visible = True
            fmSmart.PanelSystem3.Height = 1
            fmSmart.PanelSystem3.Width = 1
        End If

        If mySystemParameter4Visible = CByte(0) Then
            'Setup4 not enabled
            fmSmart.TabPageSystem4.Enabled = False
            fmSmart.PanelSystem4.Visible = True
            fmSmart.PanelSystem4.Height = 252
            fmSmart.PanelSystem4.Width = 554
        Else
            'Setup4 visible
            fmSmart.TabPageSystem4.Enabled = True
            fmSmart.PanelSystem4.Visible = True
            fmSmart.PanelSystem4.Height = 1
            fmSmart.PanelSystem4.Width = 1
        End If

        ' The remaining flags only toggle Visible, on main menu items here and on groups of
        ' fmSmart fields and labels further down; any value other than 0 counts as enabled.
        If myParameterListVisible = CByte(0) Then
            mParameterList.Visible = False
        Else
            mParameterList.Visible = True
        End If

        If myWizzardVisible = CByte(0) Then
            mWizzard.Visible = False
        Else
            mWizzard.Visible = True
        End If

        If mySmartcodeVisible = CByte(0) Then
            'Smartcode disabled
            fmSmart.fmSmartcodeLow.Visible = False
            fmSmart.fmSmartcodeHigh.Visible = False
            fmSmart.lbSmartcodeLow.Visible = False
            fmSmart.lbSmartcodeHigh.Visible = False
        Else
            'Smartcode enabled
            fmSmart.fmSmartcodeLow.Visible = True
            fmSmart.fmSmartcodeHigh.Visible = True
            fmSmart.lbSmartcodeLow.Visible = True
            fmSmart.lbSmartcodeHigh.Visible = True
        End If

        If myFabNoVisible = CByte(0) Then
            'Fabnr disabled
            fmSmart.fmFabNrL.Visible = False
            fmSmart.fmFabNrH.Visible = False
            fmSmart.lbFabNr.Visible = False
            fmSmart.fmFabNrCode.Visible = False
        Else
            'Fabnr enabled
            fmSmart.fmFabNrL.Visible = True
            fmSmart.fmFabNrH.Visible = True
            fmSmart.lbFabNr.Visible = True
            fmSmart.fmFabNrCode.Visible = True
        End If

        If myElFabNoVisible = CByte(0) Then
            'ElFabnr disabled
            fmSmart.fmElFabNrL.Visible = False
            fmSmart.fmElFabNrH.Visible = False
            fmSmart.lbElFabNr.Visible = False
            fmSmart.fmElFabNrCode.Visible = False
        Else
            'ElFabnr enabled
            fmSmart.fmElFabNrL.Visible = True
            fmSmart.fmElFabNrH.Visible = True
            fmSmart.lbElFabNr.Visible = True
            fmSmart.fmElFabNrCode.Visible = True
        End If

        If myElCodeVisible = CByte(0) Then
            'ElCode disabled
            fmSmart.fmElCodeL.Visible = False
            fmSmart.fmElCodeH.Visible = False
            fmSmart.lbElCode.Visible = False
            fmSmart.lbElCodeRandom.Visible = False
        Else
            'ElCode enabled
            fmSmart.fmElCodeL.Visible = True
            fmSmart.fmElCodeH.Visible = True
            fmSmart.lbElCode.Visible = True
            fmSmart.lbElCodeRandom.Visible = True
        End If

        If myElSerieVisible = CByte(0) Then
            'ElSerie disabled
            fmSmart.fmElSerie1.Visible = False
            fmSmart.fmElSerie2.Visible = False
            fmSmart.fmElSerie3.Visible = False
            fmSmart.fmElSerie4.Visible = False
            fmSmart.lbElSerie.Visible = False
            fmSmart.lbElSerieRandom.Visible = False
        Else
            'ElSerie enabled
            fmSmart.fmElSerie1.Visible = True
            fmSmart.fmElSerie2.Visible = True
            fmSmart.fmElSerie3.Visible = True
            fmSmart.fmElSerie4.Visible = True
            fmSmart.lbElSerie.Visible = True
            fmSmart.lbElSerieRandom.Visible = True
        End If

        ' mMaxauto is the last item driven by a flag; after it, mNew is hidden whatever the user
        ' code holds.
        If myMaxautoWizzardVisible = CByte(0) Then
            'Maxauto disabled
            mMaxauto.Visible = False
        Else
            'Maxauto enabled
            mMaxauto.Visible = True
        End If

        'Wizzard disabled for now
        mNew.Visible = False

    End Sub
End Class
End Namespace
