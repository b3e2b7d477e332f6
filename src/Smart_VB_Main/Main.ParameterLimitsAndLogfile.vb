' Handles the main form's print, preview and per-tab parameter load/save menu items, holds
' per-drive limit tables, and keeps an optional log file. The load and save handlers choose a list
' of three-digit parameter codes from the tab selected on fmSmart. They pass that list with set 1
' to ActuatorToParameter or ParameterToActuator, around the FormToParameter and ParameterToForm
' copies. The A_ functions are Choose tables indexed by a zero-based drive number 0 to 7, and some
' of them divide by a factor from a sibling table. The log routines share LogfileStreamWriter and
' the myLogfile flag, and expect LogfileOpen to run before LogfileWrite and LogfileClose.
Imports System.ComponentModel
Imports System.Text
Imports System.Resources
Namespace Smart_VB_Main
Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region " Windows Form-Designer-Deklarationen "

#Region "drucken GUI"

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mPrint.Click
        Try
            Dim printDlg As New PrintDialog
            ' Binding PrintDocument1 to the dialog makes the printer and settings chosen there
            ' apply to the document that Print then sends.
            printDlg.Document = PrintDocument1
            ' öffnet den Druck - Dialog und überprüft, ob der Benutzer auf "Drucken" geklickt hat
            Dim dr As DialogResult = printDlg.ShowDialog
            If (dr = DialogResult.OK) Then
                ' The form is copied into set 1 only after OK, so cancelling leaves set 1 as it
                ' was.
                FormToParameter(1)
                PrintDocument1.Print()
            End If
        Catch ex As Exception
            ' Failures from the dialog, the copy or the print all end here, and only the exception
            ' text is shown.
            MessageBox.Show("An error occurred printing the file - " & ex.Message)
        End Try
    End Sub

    Private Sub mPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mPreview.Click
        Try
            ' Wie beim Drucken: erst das Formular in Satz 1, dann die Seitenansicht von PrintDocument1
            FormToParameter(1)
            ' The controller is read before the preview opens, because the value to restore must
            ' come from before the preview ran.
            Dim Controller As Printing.PrintController = PrintDocument1.PrintController
            ' ShowDialog blocks until the preview closes, so the restore below runs afterwards; if
            ' ShowDialog throws, the restore is skipped.
            PrintPreviewDialog1.ShowDialog()
            ' Mono lässt den Controller der Vorschau im Dokument stehen, danach würde Drucken nichts drucken
            PrintDocument1.PrintController = Controller
        Catch ex As Exception
            MessageBox.Show("An error occurred printing the file - " & ex.Message)
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' Reads one tab's parameters from the actuator into set 1 and shows them, with the form state
    ''' saved into set 1 first.
    ''' </summary>
    Private Sub mLoadParameterSingle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mLoadParameterSingle.Click
        FormToParameter(1)
        ' Each tab is tested by its own If on the Name string. If no name matches, no read happens
        ' and the handler only copies the form to set 1 and back.
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageEndLimit.Name Then
            ' Each list holds three-digit codes, each ending in a semicolon. Every list starts
            ' with the same block 020 to 099 plus 297, so those codes are reread whichever tab is
            ' selected.
            ActuatorToParameter(1, "020;021;024;025;026;027;028;029;030;048;049;058;059;097;098;099;297;000;001;011;012;013;014;069;166;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageTorque.Name Then
            ActuatorToParameter(1, "020;021;024;025;026;027;028;029;030;048;049;058;059;097;098;099;297;002;003;015;034;095;096;097;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPagePassword.Name Then
            ActuatorToParameter(1, "020;021;024;025;026;027;028;029;030;048;049;058;059;097;098;099;297;016;017;018;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPagePosition.Name Then
            ActuatorToParameter(1, "020;021;024;025;026;027;028;029;030;048;049;058;059;097;098;099;297;039;040;150;151;152;153;154;275;165;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageInput.Name Then
            ActuatorToParameter(1, "020;021;024;025;026;027;028;029;030;048;049;058;059;097;098;099;297;037;038;041;042;046;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageOutput.Name Then
            ActuatorToParameter(1, "020;021;024;025;026;027;028;029;030;048;049;058;059;097;098;099;297;050;051;052;053;054;055;056;057;070;071;072;073;074;075;076;077;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPagePositionSignal.Name Then
            ActuatorToParameter(1, "020;021;024;025;026;027;028;029;030;048;049;058;059;097;098;099;297;160;161;162;163;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageStepMode.Name Then
            ActuatorToParameter(1, "020;021;024;025;026;027;028;029;030;048;049;058;059;097;098;099;297;060;061;062;063;064;065;066;067;068;167;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPagePositioner.Name Then
            ActuatorToParameter(1, "020;021;024;025;026;027;028;029;030;048;049;058;059;097;098;099;297;269;270;271;272;273;274;275;276;277;278;261;262;263;264;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPagePID.Name Then
            ActuatorToParameter(1, "020;021;024;025;026;027;028;029;030;048;049;058;059;097;098;099;297;267;268;269;278;279;280;281;282;283;284;285;286;287;288;289;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageProfibus.Name Then
            ActuatorToParameter(1, "020;021;024;025;026;027;028;029;030;048;049;058;059;097;098;099;297;140;141;142;143;148;156;157;158;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageCharacteristics.Name Then
            ActuatorToParameter(1, "020;021;024;025;026;027;028;029;030;048;049;058;059;097;098;099;297;168;169;170;171;172;173;174;175;176;177;178;179;180;181;182;183;184;185;186;187;188;189;190;191;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageIdentification.Name Then
            ActuatorToParameter(1, "020;021;024;025;026;027;028;029;030;048;049;058;059;097;098;099;297;090;091;092;093;094;095;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageSystem1.Name Then
            ' The System1 list breaks the common block after 059 and places 097, 098, 099 and 297
            ' among its own codes.
            ActuatorToParameter(1, "020;021;024;025;026;027;028;029;030;048;049;058;059;138;139;133;134;163;277;289;136;297;011;296;097;098;099;298;047;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageSystem2.Name Then
            ActuatorToParameter(1, "020;021;024;025;026;027;028;029;030;048;049;058;059;097;098;099;198;199;297;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageSystem3.Name Then
            ActuatorToParameter(1, "020;021;024;025;026;027;028;029;030;048;049;058;059;097;098;099;297;079;080;081;082;083;084;155;112;113;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageMiscanellanous.Name Then
            ActuatorToParameter(1, "020;021;024;025;026;027;028;029;030;048;049;058;059;097;098;099;297;085;019;022;023;135;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageMotor.Name Then
            ActuatorToParameter(1, "020;021;024;025;026;027;028;029;030;048;049;058;059;097;098;099;297;078;086;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageSpeed.Name Then
            ActuatorToParameter(1, "020;021;024;025;026;027;028;029;030;048;049;058;059;097;098;099;297;004;005;006;007;008;009;010;031;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageRamp.Name Then
            ActuatorToParameter(1, "020;021;024;025;026;027;028;029;030;048;049;058;059;097;098;099;297;024;025;026;")
        End If
        ' Repaints the form from set 1 after the read. This also runs when no tab matched.
        ParameterToForm(1)
    End Sub

    ''' <summary>
    ''' Writes only the selected tab's codes from set 1 to the actuator, after the form has been
    ''' copied into set 1 so that unsaved edits are included.
    ''' </summary>
    Private Sub mSaveParameterSingle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mSaveParameterSingle.Click
        FormToParameter(1)
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageEndLimit.Name Then
            ParameterToActuator(1, "000;001;011;012;013;014;069;166;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageTorque.Name Then
            ParameterToActuator(1, "002;003;015;034;095;096;097;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPagePassword.Name Then
            ParameterToActuator(1, "016;017;018;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPagePosition.Name Then
            ParameterToActuator(1, "039;040;150;151;152;153;154;275;165;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageInput.Name Then
            ParameterToActuator(1, "037;038;041;042;046;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageOutput.Name Then
            ParameterToActuator(1, "050;051;052;053;054;055;056;057;070;071;072;073;074;075;076;077;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPagePositionSignal.Name Then
            ParameterToActuator(1, "160;161;162;163;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageStepMode.Name Then
            ParameterToActuator(1, "060;061;062;063;064;065;066;067;068;167;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPagePositioner.Name Then
            ParameterToActuator(1, "269;270;271;272;273;274;275;276;277;278;261;262;263;264;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPagePID.Name Then
            ParameterToActuator(1, "267;268;269;278;279;280;281;282;283;284;285;286;287;288;289;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageProfibus.Name Then
            ParameterToActuator(1, "140;141;142;143;148;156;157;158;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageCharacteristics.Name Then
            ParameterToActuator(1, "168;169;170;171;172;173;174;175;176;177;178;179;180;181;182;183;184;185;186;187;188;189;190;191;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageIdentification.Name Then
            ParameterToActuator(1, "090;091;092;093;094;095;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageSystem1.Name Then
            ParameterToActuator(1, "138;139;133;134;163;277;289;136;011;296;097;098;099;047;298;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageSystem2.Name Then
            ' System2 is the one save list that also contains the common block, so saving this tab
            ' writes codes 020 to 099 as well.
            ParameterToActuator(1, "020;021;024;025;026;027;028;029;030;048;049;058;059;097;098;099;198;199;297;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageSystem3.Name Then
            ParameterToActuator(1, "079;080;081;082;083;084;155;112;113;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageMiscanellanous.Name Then
            ParameterToActuator(1, "019;022;023;085;135;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageMotor.Name Then
            ParameterToActuator(1, "078;086;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageSpeed.Name Then
            ParameterToActuator(1, "004;005;006;007;008;009;010;031;")
        End If
        If fmSmart.Panel.SelectedTab.Name = fmSmart.TabPageRamp.Name Then
            ' Codes 024, 025 and 026 also belong to the common block that every load rereads.
            ParameterToActuator(1, "024;025;026;")
        End If
    End Sub

#Region "Drehzahl"

    ''' <summary>
    ''' Choose is 1-based, hence the +1: drive 0 gives "CQ50" and drive 7 gives "CM mit Multiturn".
    ''' A number outside 0 to 7 returns Nothing.
    ''' </summary>
    Function A_Name(ByVal Antriebsnummer As Integer) As String
        A_Name = Choose(Antriebsnummer + 1, "CQ50", "CQS50", "CL16", "CLS16", "SMARTCON", "SMARTCON FU", "CM mit Poti", "CM mit Multiturn")
    End Function

    Function A_EH_Drehzahl(ByVal Antriebsnummer As Integer) As String
        Dim myResources As New ResourceManager(GetType(Dictionary))
        ' Choose is an ordinary function, so all eight GetString calls run on every call, and a
        ' new ResourceManager is built each time.
        A_EH_Drehzahl = Choose(Antriebsnummer + 1, myResources.GetString("EH_GPS"), myResources.GetString("EH_GPS"), myResources.GetString("EH_MMPS"), myResources.GetString("EH_MMPS"), myResources.GetString("EH_NONE"), myResources.GetString("EH_PROZENT"), myResources.GetString("EH_GPS"), myResources.GetString("EH_GPS"))
    End Function

    Function A_Min_Drehzahl(ByVal Antriebsnummer As Integer) As Double
        ' The minimum is a constant divided by the drive's factor. Drive 0 gives 300 / 367.11 ≈
        ' 0.82, drive 4 gives 2000 / 40 = 50 and drive 5 gives 200 / 40 = 5. All eight divisions
        ' are evaluated, so A_Faktor_Drehzahl runs eight times. For a drive outside 0 to 7, Choose
        ' returns Nothing, which becomes 0.
        A_Min_Drehzahl = Choose(Antriebsnummer + 1, 300 / A_Faktor_Drehzahl(Antriebsnummer), 300 / A_Faktor_Drehzahl(Antriebsnummer), 300 / A_Faktor_Drehzahl(Antriebsnummer), 300 / A_Faktor_Drehzahl(Antriebsnummer), 2000 / A_Faktor_Drehzahl(Antriebsnummer), 200 / A_Faktor_Drehzahl(Antriebsnummer), 300 / A_Faktor_Drehzahl(Antriebsnummer), 300 / A_Faktor_Drehzahl(Antriebsnummer))
    End Function

    Function A_Max_Drehzahl(ByVal Antriebsnummer As Integer) As Double
        ' Drive 0 gives 5000 / 367.11 ≈ 13.62, and drive 5 gives 4000 / 40 = 100. For drive 4 the
        ' result is 2000 / 40 = 50, the same as its minimum, so that drive's range is a single
        ' value.
        A_Max_Drehzahl = Choose(Antriebsnummer + 1, 5000 / A_Faktor_Drehzahl(Antriebsnummer), 5000 / A_Faktor_Drehzahl(Antriebsnummer), 5000 / A_Faktor_Drehzahl(Antriebsnummer), 5000 / A_Faktor_Drehzahl(Antriebsnummer), 2000 / A_Faktor_Drehzahl(Antriebsnummer), 4000 / A_Faktor_Drehzahl(Antriebsnummer), 5000 / A_Faktor_Drehzahl(Antriebsnummer), 5000 / A_Faktor_Drehzahl(Antriebsnummer))
    End Function

    Function A_Faktor_Drehzahl(ByVal Antriebsnummer As Integer) As Double
        ' This is the shared divisor of A_Min_Drehzahl and A_Max_Drehzahl, so changing an entry
        ' here rescales both limits of that drive.
        A_Faktor_Drehzahl = Choose(Antriebsnummer + 1, 367.11, 238, 590, 382.5, 40, 40, 98.33, 98.33)
    End Function

    Function A_Sprung_Drehzahl(ByVal Antriebsnummer As Integer) As Double
        ' Drive 4's step of 50 equals its only allowed value, 50, while drive 5 steps by 0.1
        ' between 5 and 100.
        A_Sprung_Drehzahl = Choose(Antriebsnummer + 1, 0.01, 0.01, 0.01, 0.01, 50, 0.1, 0.01, 0.01)
    End Function

#End Region

#Region "Rampe"

    Function A_EH_Rampe(ByVal Antriebsnummer As Integer) As String
        Dim myResources As New ResourceManager(GetType(Dictionary))
        ' Every drive gets the same EH_PROZENT unit text.
        A_EH_Rampe = Choose(Antriebsnummer + 1, myResources.GetString("EH_PROZENT"), myResources.GetString("EH_PROZENT"), myResources.GetString("EH_PROZENT"), myResources.GetString("EH_PROZENT"), myResources.GetString("EH_PROZENT"), myResources.GetString("EH_PROZENT"), myResources.GetString("EH_PROZENT"), myResources.GetString("EH_PROZENT"))
    End Function

    Function A_Min_Rampe(ByVal Antriebsnummer As Integer) As Integer
        ' The lower limit is 10 for every drive.
        A_Min_Rampe = Choose(Antriebsnummer + 1, 10, 10, 10, 10, 10, 10, 10, 10)
    End Function

    Function A_Max_Rampe(ByVal Antriebsnummer As Integer) As Integer
        ' With a minimum of 10, a maximum of 100 and a step of 5 from A_Sprung_Rampe, the range
        ' has (100 − 10) / 5 + 1 = 19 settings.
        A_Max_Rampe = Choose(Antriebsnummer + 1, 100, 100, 100, 100, 100, 100, 100, 100)
    End Function

    Function A_Faktor_Rampe(ByVal Antriebsnummer As Integer) As Integer
        A_Faktor_Rampe = Choose(Antriebsnummer + 1, 10, 10, 10, 10, 10, 10, 27.2, 27.2)
    End Function

    Function A_Sprung_Rampe(ByVal Antriebsnummer As Integer) As Integer
        ' The step is 5 for all eight drives.
        A_Sprung_Rampe = Choose(Antriebsnummer + 1, 5, 5, 5, 5, 5, 5, 5, 5)
    End Function

#End Region

#Region "Abschaltmoment"

    Function A_EH_Abschaltmoment(ByVal Antriebsnummer As Integer) As String
        Dim myResources As New ResourceManager(GetType(Dictionary))
        ' Drives 2 and 3 use EH_KN, drives 4 and 5 use EH_PROZENT, and the rest use EH_NM.
        A_EH_Abschaltmoment = Choose(Antriebsnummer + 1, myResources.GetString("EH_NM"), myResources.GetString("EH_NM"), myResources.GetString("EH_KN"), myResources.GetString("EH_KN"), myResources.GetString("EH_PROZENT"), myResources.GetString("EH_PROZENT"), myResources.GetString("EH_NM"), myResources.GetString("EH_NM"))
    End Function

    Function A_Min_Abschaltmoment(ByVal Antriebsnummer As Integer) As Integer
        ' These are plain table values with no factor division, unlike the Drehzahl minimum. Drive
        ' 0 starts at 100 and drive 3 at 2.
        A_Min_Abschaltmoment = Choose(Antriebsnummer + 1, 100, 20, 2, 2, 30, 30, 4, 4)
    End Function

    Function A_Max_Abschaltmoment(ByVal Antriebsnummer As Integer) As Integer
        ' Drive 0 spans 100 to 500 in steps of 10, giving 41 settings. Drive 3 spans 2 to 8 in
        ' steps of 1, giving 7.
        A_Max_Abschaltmoment = Choose(Antriebsnummer + 1, 500, 200, 16, 8, 100, 100, 32, 32)
    End Function

    Function A_Faktor_Abschaltmoment(ByVal Antriebsnummer As Integer) As Double
        ' Only drives 2 and 3 have a factor of 10; the others have 1.
        A_Faktor_Abschaltmoment = Choose(Antriebsnummer + 1, 1, 1, 10, 10, 1, 1, 1, 1)
    End Function

    Function A_Sprung_Abschaltmoment(ByVal Antriebsnummer As Integer) As Double
        A_Sprung_Abschaltmoment = Choose(Antriebsnummer + 1, 10, 10, 1, 1, 5, 5, 1, 1)
    End Function

#End Region

#Region "Endlage"

    Function A_EH_Endlage(ByVal Antriebsnummer As Integer) As String
        Dim myResources As New ResourceManager(GetType(Dictionary))
        A_EH_Endlage = Choose(Antriebsnummer + 1, myResources.GetString("EH_GRAD"), myResources.GetString("EH_GRAD"), myResources.GetString("EH_MM"), myResources.GetString("EH_MM"), myResources.GetString("EH_PROZENT"), myResources.GetString("EH_PROZENT"), myResources.GetString("EH_U"), myResources.GetString("EH_U"))
    End Function

    Function A_Min_Endlage(ByVal Antriebsnummer As Integer) As Double
        ' The lower limit is 0 for every drive, so the range of each drive is set only by
        ' A_Max_Endlage.
        A_Min_Endlage = Choose(Antriebsnummer + 1, 0, 0, 0, 0, 0, 0, 0, 0)
    End Function

    Function A_Max_Endlage(ByVal Antriebsnummer As Integer) As Double
        ' The factor below is derived from these maxima, so changing a maximum also changes that
        ' drive's factor.
        A_Max_Endlage = Choose(Antriebsnummer + 1, 105.35, 105.35, 65.24, 65.24, 100, 100, 7.13, 108)
    End Function

    Function A_Faktor_Endlage(ByVal Antriebsnummer As Integer) As Double
        ' The factor is 32736 divided by the drive's maximum, so maximum × factor always equals
        ' 32736. Drive 0 gives 32736 / 105.35 ≈ 310.74, drive 4 gives 327.36 and drive 6 gives
        ' 32736 / 7.13 ≈ 4591.3. A_Max_Endlage is evaluated eight times per call.
        A_Faktor_Endlage = Choose(Antriebsnummer + 1, 32736 / A_Max_Endlage(Antriebsnummer), 32736 / A_Max_Endlage(Antriebsnummer), 32736 / A_Max_Endlage(Antriebsnummer), 32736 / A_Max_Endlage(Antriebsnummer), 32736 / A_Max_Endlage(Antriebsnummer), 32736 / A_Max_Endlage(Antriebsnummer), 32736 / A_Max_Endlage(Antriebsnummer), 32736 / A_Max_Endlage(Antriebsnummer))
    End Function

    Function A_Sprung_Endlage(ByVal Antriebsnummer As Integer) As Double
        ' Drives 4 and 5 step by 0.1; the others step by 0.01.
        A_Sprung_Endlage = Choose(Antriebsnummer + 1, 0.01, 0.01, 0.01, 0.01, 0.1, 0.1, 0.01, 0.01)
    End Function

#End Region

#Region "Logfile"

    Public Sub LogfileOpen()
        Dim myResources As New ResourceManager(GetType(Dictionary))
        ' All three log routines do nothing unless myLogfile is set. When it is not set, no file
        ' is created and the writer is left untouched.
        If myLogfile Then
            Try
                ' CreateText replaces an existing file, so each open starts a fresh SMARTTOOL.log
                ' in the user's application-data folder.
                LogfileStreamWriter = System.IO.File.CreateText(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SMARTTOOL.log")
                LogfileStreamWriter.WriteLine(Format(Now, "yyyy.MM.dd HH:mm:ss") & " : Logfile Created")
                ' Flushing after every line puts each entry in the file right away instead of
                ' waiting for the close.
                LogfileStreamWriter.Flush()
            Catch
                ' If creation fails, the user sees the CreateIniFileError resource text and the
                ' writer may remain Nothing, so later writes fail inside their Try blocks.
                MsgBox(myResources.GetString("CreateIniFileError"))
            End Try
        End If
    End Sub

    Public Sub LogfileWrite(ByVal Info As String)
        Dim myResources As New ResourceManager(GetType(Dictionary))
        If myLogfile Then
            ' The empty Catch swallows any failure, such as a writer that is Nothing or already
            ' closed, so logging never interrupts the caller.
            Try
                LogfileStreamWriter.WriteLine(Format(Now, "yyyy.MM.dd HH:mm:ss") & " : " & Info)
                LogfileStreamWriter.Flush()
            Catch
            End Try
        End If
    End Sub

    Public Sub LogfileClose()
        Dim myResources As New ResourceManager(GetType(Dictionary))
        If myLogfile Then
            Try
                LogfileStreamWriter.WriteLine(Format(Now, "yyyy.MM.dd HH:mm:ss") & " : Logfile Closed")
                LogfileStreamWriter.Flush()
            Catch
            Finally
                ' The Finally closes the writer even when the closing line could not be written,
                ' and the Nothing check covers an open that failed.
                If Not LogfileStreamWriter Is Nothing Then
                    LogfileStreamWriter.Close()
                End If
            End Try
        End If
    End Sub

#End Region

#Region "Abgleich"

    ''' <summary>
    ''' Each click builds a new wizard, passes myCOM and myStandardPath through its text fields
    ''' before showing it modally, and returns only when it closes.
    ''' </summary>
    Private Sub mMaxauto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mMaxauto.Click
        Dim MaxautoWizzardForm As New MaxautoWizzard
        MaxautoWizzardForm.fmmyCom.Text = myCOM
        MaxautoWizzardForm.myStandardPath.Text = myStandardPath
        MaxautoWizzardForm.ShowDialog()
    End Sub
#End Region


    ''' <summary>
    ''' Copies myCOM and myStandardPath into the SetPara dialog's text fields and then shows it
    ''' modally, so it opens with the current port and path.
    ''' </summary>
    Private Sub mCheckCom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim SetParaForm As New SetPara
        SetPara.fmSPmyCom.Text = myCOM
        SetPara.mySPStandardPath.Text = myStandardPath
        SetPara.ShowDialog()
    End Sub

#End Region

End Class
End Namespace
