''' <summary>
''' Regeln des Parameterformulars, Passwortwechsel, Seitenansicht und Drucken. Seitenansicht und
''' Drucken brauchen den Drucker-Stand-in (stubs/printer/start.sh: CUPS mit dem PDF-Drucker).
''' </summary>
Public Class SmartFormTests
    ''' <summary>Beantwortet Monos Dateidialog mit FileName und die Übertragung mit Speichern.</summary>
    Private Shared Sub Answer(ByVal f As Form, ByVal FileName As String)
        ' A file dialog is recognised by its editable combo box and answered with FileName through
        ' its AcceptButton; a TransferWizzard showing its save button is saved; any other dialog
        ' is left alone.
        Dim box As ComboBox = f.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
        If box IsNot Nothing Then
            box.Text = FileName
            CType(f.AcceptButton, Button).PerformClick()
        ElseIf TypeOf f Is TransferWizzard AndAlso CType(f, TransferWizzard).bCW22Save.Visible Then
            CType(f, TransferWizzard).bCW22Save.PerformClick()
        End If
    End Sub

    ''' <summary>Öffnet eine Parameterdatei (Zeilen 0..300) mit Smartcode 5: Stellungsausgang frei.</summary>
    Private Shared Function Open(ByVal m As Main) As Smart
        Dim file As String = Path.GetTempFileName()
        System.IO.File.WriteAllLines(file, Enumerable.Range(0, 301).Select(Function(i) " " & i & " : " & If(i = 98, 5, 0)))
        ' The handler stays set after Open returns, so later dialogs in the test are answered the
        ' same way.
        OnDialog = Sub(f) Answer(f, file)
        m.mOpenfromDisk.PerformClick()
        Return Child(Of Smart)(m)
    End Function

    <Fact>
    Public Sub LeavingTheCorrectionCopiesItAndUntickingThePositionOutputDisablesItsFields()
        Dim m As Main = StartMain("showWizzard=0")
        Try
            Dim s As Smart = Open(m)
            s.Panel.SelectedTab = s.TabPagePositionSignal
            ' Moving ActiveControl away from fmOut20mAKorr makes it lose focus, and the copy in
            ' fmOut20mAKorr2 appears formatted to two decimals: "3" becomes "3.00".
            s.ActiveControl = s.fmOut20mAKorr
            s.fmOut20mAKorr.Text = "3"
            s.ActiveControl = s.fmBoolOut20mA
            Assert.Equal("3.00", s.fmOut20mAKorr2.Text)
            ' Ticking the position output enables its fields, and unticking disables them again.
            s.fmBoolOut20mA.Checked = True
            Assert.True(s.fmOut20mAAnf.Enabled)
            s.fmBoolOut20mA.Checked = False
            Assert.False(s.fmOut20mAAnf.Enabled)
        Finally
            StopMain()
        End Try
    End Sub

    ''' <summary>Altes Passwort ABC (13368) in 17 und 18; das neue 7XY ist (7 * 36 + 33) * 36 + 34.</summary>
    <Theory>
    <InlineData(True, 18)>
    <InlineData(False, 17)>
    Public Sub AChangedPasswordIsSavedToTheFileAndTheActuator(ByVal LongPassword As Boolean, ByVal Number As Integer)
        ' LongPassword uses the chPWDl button and parameter 18, otherwise chPWDs and 17; both
        ' start with the same old value.
        Using act As New Actuator("ID=7,135732", " 17 : 13368", " 18 : 13368", "V19=&H300", "V24=1300")
            Dim m As Main = StartMain("COM=" & act.Port, "showWizzard=0")
            Try
                ' Loads the parameters from the actuator first, so the form holds the old password
                ' the dialog checks against.
                m.mLoadParameter.PerformClick()
                Dim s As Smart = Child(Of Smart)(m)
                s.Panel.SelectedTab = s.TabPagePassword
                Dim file As String = Path.GetTempFileName() & ".dat"
                OnDialog = Sub(f)
                               Dim dlg As changePWD = TryCast(f, changePWD)
                               ' Every dialog other than changePWD, such as the save dialog, goes
                               ' to Answer with the temporary file.
                               If dlg Is Nothing Then Answer(f, file) : Return
                               dlg.fmoldPWD.Text = "ABC"
                               dlg.fmnewPWD1.Text = "7XY"
                               dlg.fmnewPWD2.Text = "7XY"
                               dlg.fmOK.PerformClick()
                           End Sub
                If LongPassword Then s.chPWDl.PerformClick() Else s.chPWDs.PerformClick()
                Assert.Equal("7XY", If(LongPassword, s.fmlPasswort, s.fmsPasswort).Text)
                m.mSaveToDiskAs.PerformClick()
                ' 10294 is the new password's number: (7 * 36 + 33) * 36 + 34 = 285 * 36 + 34.
                Assert.Contains(" " & Number & " : 10294", System.IO.File.ReadAllLines(file))
                ' mSafeParameter sends the parameters to the actuator, where the same number must
                ' arrive.
                m.mSafeParameter.PerformClick()
                Assert.Equal(10294, act.Parameter(Number))
                Assert.Empty(Messages)
            Finally
                StopMain()
            End Try
        End Using
    End Sub

    <Theory>
    <InlineData("XYZ", "111", "changePWDoldError")>
    <InlineData("ABC", "112", "changePWDnewError")>
    Public Sub AWrongOldOrUnequalNewPasswordIsRefused(ByVal Old As String, ByVal New2 As String, ByVal Key As String)
        ' The first case fails on the old password XYZ; the second has the right old one but 111
        ' against 112.
        Dim m As Main = StartMain("showWizzard=0")
        Try
            Dim s As Smart = Child(Of Smart)(m)
            s.Panel.SelectedTab = s.TabPagePassword
            s.fmlPasswort.Text = "ABC"
            Dim shown As Integer = 0
            OnDialog = Sub(f)
                           Dim dlg As changePWD = CType(f, changePWD)
                           shown += 1
                           ' The dialog may open again after the refusal; the second showing is
                           ' cancelled so the button click returns.
                           If shown > 1 Then dlg.fmCancel.PerformClick() : Return
                           dlg.fmoldPWD.Text = Old
                           dlg.fmnewPWD1.Text = "111"
                           dlg.fmnewPWD2.Text = New2
                           dlg.fmOK.PerformClick()
                       End Sub
            s.chPWDl.PerformClick()
            Assert.Equal({New Resources.ResourceManager(GetType(Dictionary)).GetString(Key)}, Messages)
            ' The refused change leaves the form's password at ABC.
            Assert.Equal("ABC", s.fmlPasswort.Text)
        Finally
            StopMain()
        End Try
    End Sub

    <Fact>
    Public Sub ThePreviewDrawsThePageFromTheFormValues()
        Dim m As Main = StartMain("showWizzard=0")
        Try
            ' Sets the password, opens the preview at a fixed 900 x 1000 size and returns a bitmap
            ' of the preview control; the fixed size gives both shots the same dimensions for the
            ' pixel comparison.
            Dim Page = Function(Password As String) As Drawing.Bitmap
                           Child(Of Smart)(m).fmlPasswort.Text = Password
                           Dim shot As Drawing.Bitmap = Nothing
                           OnDialog = Sub(f)
                                          Dim p As PrintPreviewDialog = CType(f, PrintPreviewDialog)
                                          p.Size = New Drawing.Size(900, 1000)
                                          shot = New Drawing.Bitmap(p.PrintPreviewControl.Width, p.PrintPreviewControl.Height)
                                          p.PrintPreviewControl.DrawToBitmap(shot, New Drawing.Rectangle(Drawing.Point.Empty, shot.Size))
                                          p.Close()
                                      End Sub
                           m.mPreview.PerformClick()
                           Return shot
                       End Function
            Dim a As Drawing.Bitmap = Page("000")
            Dim b As Drawing.Bitmap = Page("7XY")
            Assert.Empty(Messages)
            ' Index i maps to pixel (i Mod Width, i \ Width); one differing pixel is enough to
            ' show that the page follows the password field.
            Assert.Contains(Enumerable.Range(0, a.Width * a.Height), Function(i) a.GetPixel(i Mod a.Width, i \ a.Width) <> b.GetPixel(i Mod a.Width, i \ a.Width))
        Finally
            StopMain()
        End Try
    End Sub

    <Fact>
    Public Sub PrintingAfterThePreviewWritesThePageToThePdfPrinter()
        Dim m As Main = StartMain("showWizzard=0")
        Try
            Child(Of Smart)(m).fmlPasswort.Text = "7XY"
            ' since excludes PDF files written before this test.
            Dim since As DateTime = DateTime.Now
            ' cups-pdf legt jeden Auftrag in ~/PDF ab; andere Aufträge dort zählen nicht.
            Dim dir As DirectoryInfo = Directory.CreateDirectory(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF"))
            ' A file counts only if it is new enough and the text pdftotext extracts contains the
            ' password 7XY.
            Dim Printed = Function() dir.GetFiles("*.pdf").Any(
                              Function(p) p.LastWriteTime >= since AndAlso Process.Start(New ProcessStartInfo("pdftotext", """" & p.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}).StandardOutput.ReadToEnd().Contains("7XY"))
            OnDialog = Sub(f)
                           ' The preview is drawn and closed; any other dialog, here the print
                           ' dialog, is accepted through its AcceptButton.
                           If TypeOf f Is PrintPreviewDialog Then f.Refresh() : f.Close() Else CType(f.AcceptButton, Button).PerformClick()
                       End Sub
            m.mPreview.PerformClick()
            m.mPrint.PerformClick()
            ' Polls for the printed file; Printed() is asserted again afterwards so a timeout
            ' fails the test.
            Wait(30000, Printed)
            Assert.Empty(Messages)
            Assert.True(Printed())
        Finally
            StopMain()
        End Try
    End Sub

    <Fact>
    Public Sub TheCharacteristicsEditorKeepsThePointLimitsAndOkCopiesItsPointsIntoTheForm()
        Dim m As Main = StartMain("showWizzard=0")
        Try
            Dim s As Smart = Child(Of Smart)(m)
            s.Panel.SelectedTab = s.TabPageCharacteristics
            OnDialog = Sub(f)
                           Dim p As profiling = CType(f, profiling)
                           ' Two up steps from 95 must end at 100, and two down steps from 35 at
                           ' 30, the values copied into the form on OK.
                           p.V03.Value = 45
                           p.V04.Value = 95
                           p.V04.UpButton()
                           p.V04.UpButton()
                           p.V30.Value = 35
                           p.V30.DownButton()
                           p.V30.DownButton()
                           p.fmOK.PerformClick()
                       End Sub
            s.lbEditCharacteristics.PerformClick()
            Assert.Equal({"45", "100", "30"}, {s.V03.Text, s.V04.Text, s.V30.Text})
        Finally
            StopMain()
        End Try
    End Sub

    <Fact>
    Public Sub TheCodesDialogListsTheFeaturesOfTheValueChosenWithItsSpinButton()
        Dim m As Main = StartMain("showWizzard=0")
        Try
            Dim rm As New Resources.ResourceManager(GetType(Dictionary))
            Dim s As Smart = Child(Of Smart)(m)
            ' Die Seite gibt erst die Lizenz frei (Main.SecuritySettings); der Test beginnt dahinter.
            s.TabPageSystem1.Enabled = True
            s.Panel.SelectedTab = s.TabPageSystem1
            ' 16 is &H10, listed as feature Smartcode0x0010; after one up step the dialog is
            ' expected to list 0x0001 and 0x0010 together, as 17 = &H10 + &H01.
            s.fmSmartcodeLow.Value = 16
            Dim listed As New List(Of String())
            OnDialog = Sub(f)
                           Dim d As Smartcode_generate = CType(f, Smartcode_generate)
                           listed.Add(d.fmFeatures.Items.Cast(Of String)().ToArray())
                           d.fmSmartcodeLow.UpButton()
                           listed.Add(d.fmFeatures.Items.Cast(Of String)().ToArray())
                           ' Cancel closes the dialog so the lbCodes click returns.
                           d.fmCancel.PerformClick()
                       End Sub
            s.lbCodes.PerformClick()
            Assert.Equal({rm.GetString("Smartcode0x0010")}, listed(0))
            Assert.Equal({rm.GetString("Smartcode0x0001"), rm.GetString("Smartcode0x0010")}, listed(1))
        Finally
            StopMain()
        End Try
    End Sub
End Class
