''' <summary>
''' Drives the customer wizard against an Actuator built from the State lines, and checks what the
''' wizard shows, what it writes to files and what reaches the actuator's parameters. Each test
''' starts Main on the actuator's port and opens the wizard from a menu item. It hands its steps to
''' RunWizard, which runs them inside the dialog callback while the modal form is open. WaitFor
''' waits for timer-driven changes, Choose picks start-page options, and StopMain in every Finally
''' shuts Main down before the Actuator is disposed.
''' </summary>
Public Class CustomerWizzardTests
    Private Shared ReadOnly State() As String = {"ID=7,135732", " 20 : 12345", " 21 : 42", " 27 : 2222", " 28 : 11", "V19=&H300", "V24=1400", "V25=&H11"}

    ''' <summary>
    ''' showWizzard=0 keeps Main from opening the wizard by itself at startup, so the wizard seen by
    ''' RunWizard is the one opened by the menu click.
    ''' </summary>
    Private Shared Function Start(ByVal act As Actuator) As Main
        Return StartMain("COM=" & act.Port, "showWizzard=0")
    End Function

    ''' <summary>Öffnet den Assistenten über Open (modal, wie Main) und führt darin Steps aus.</summary>
    Private Shared Sub RunWizard(ByVal Open As Action, ByVal Steps As Action(Of CustomerWizzard))
        ' Holds a failure from the steps; ExceptionDispatchInfo keeps the original stack trace
        ' when it is rethrown after Open returns.
        Dim err As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        OnDialog = Sub(f)
                       ' Cleared first so the steps run only for the first dialog shown, not again
                       ' for dialogs the steps themselves open.
                       OnDialog = Nothing
                       Try
                           Steps(CType(f, CustomerWizzard))
                       Catch ex As Exception
                           err = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                           ' Closing the wizard on failure lets the modal Open call return instead
                           ' of leaving the test waiting on an open dialog.
                           f.Close()
                       End Try
                   End Sub
        Open()
        ' Rethrown on the test's own call path, so the failing assertion is what the test reports.
        If err IsNot Nothing Then err.Throw()
    End Sub

    Private Shared Sub WaitFor(ByVal Until As Func(Of Boolean))
        Wait(20000, Until)
        ' Wait's result is ignored; asserting the condition again turns a timeout into a test
        ' failure instead of letting the steps run on.
        Assert.True(Until())
    End Sub

    Private Shared Sub Choose(ByVal w As CustomerWizzard, ByVal Choice As Integer)
        ' Options are radio buttons named fmCW1Button plus the number, so Choice 10 checks
        ' fmCW1Button10; an unknown number finds no control, the cast gives Nothing and setting
        ' Checked fails.
        CType(w.Start.Controls("fmCW1Button" & Choice), RadioButton).Checked = True
        w.bCW1Next.PerformClick()
    End Sub

    <Fact>
    Public Sub ReadTheActuatorIntoAFile()
        Dim dat As String = Path.GetTempFileName()
        Using act As New Actuator(State)
            Dim m As Main = Start(act)
            Try
                RunWizard(AddressOf m.mCustomerWizzard.PerformClick,
                          Sub(w)
                              Choose(w, 1)
                              ' Option 1 reads the actuator first; the file name is entered only
                              ' after the status reports 2.1-OK.
                              WaitFor(Function() w.fmTimerStatus.Text = "2.1-OK")
                              w.fmCW21File.Text = dat
                              w.bCW21Save.PerformClick()
                              WaitFor(Function() w.TabControl1.SelectedTab Is w.TP31)
                              w.bCW31Exit.PerformClick()
                          End Sub)
                Dim lines() As String = File.ReadAllLines(dat)
                ' Each line is Str(index) & " : " & Str(value); Str puts a space before
                ' non-negative numbers, so parameter 20 = 12345 reads " 20 :  12345" with two
                ' spaces after the colon.
                Assert.Equal(" 20 :  12345", lines(20))
                Assert.Equal(Str(48) & " : " & Str(act.Parameter(48)), lines(48))
                ' Index 301 lies past the parameter lines and carries the version text.
                Assert.Equal(" Ver : 1.400", lines(301))
            Finally
                StopMain()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Every option writes the file: option 2 gets the 12345 and 2222 that match the State lines,
    ''' options 3 and 6 get 999 for both, and all three must still deliver parameter 4 = 77.
    ''' </summary>
    <Theory>
    <InlineData(2, 12345, 2222)>
    <InlineData(3, 999, 999)>
    <InlineData(6, 999, 999)>
    Public Sub WriteAFileIntoTheActuator(ByVal Choice As Integer, ByVal FabNo As Integer, ByVal ElFabNo As Integer)
        ' Indices not listed here are written as 0; 97 = &H1A2B with 98 and 99 at 0 is what shows
        ' as SMARTCODE: 1A2B 0 0.
        Dim values As New Dictionary(Of Integer, Integer) From {{4, 77}, {97, &H1A2B}, {20, FabNo}, {21, 42}, {27, ElFabNo}, {28, 11}}
        Dim dat As String = Path.GetTempFileName()
        File.WriteAllLines(dat, Enumerable.Range(0, 300).Select(Function(i) Str(i) & " : " & If(values.ContainsKey(i), values(i), 0)))
        Using act As New Actuator(State)
            Dim m As Main = Start(act)
            Try
                RunWizard(AddressOf m.mCustomerWizzard.PerformClick,
                          Sub(w)
                              Choose(w, Choice)
                              w.fmCW22File.Text = dat
                              ' Save is enabled only some time after the file name is set, and
                              ' PerformClick does nothing on a disabled button, so the test waits
                              ' first.
                              WaitFor(Function() w.bCW22Save.Enabled)
                              ' Die Datei hat schon die Form der Firmware 1.400: ihr Smartcode wird gezeigt.
                              Assert.EndsWith("SMARTCODE: 1A2B 0 0", w.lbCW22Text7.Text)
                              w.bCW22Save.PerformClick()
                              WaitFor(Function() w.TabControl1.SelectedTab Is w.TP32)
                              Assert.True(w.lbCW32Smiley.Visible)
                              w.bCW32New.PerformClick()
                              Assert.Same(w.Start, w.TabControl1.SelectedTab)
                              ' Concatenating both texts and comparing with "" asserts that New
                              ' cleared the file name and the status together.
                              Assert.Equal("", w.fmCW22File.Text & w.fmTimerStatus.Text)
                              ' Nach "Neu" steht "Endlagen übernehmen" wieder wie im frischen Assistenten.
                              Choose(w, 3)
                              Assert.True(w.fmCW22CB1.Visible And w.fmCW22CB1.Checked)
                              w.Close()
                          End Sub)
                Assert.Equal(77, act.Parameter(4))
            Finally
                StopMain()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub AbortStopsTheWriteAndBackLeavesThePage()
        Dim dat As String = Path.GetTempFileName()
        ' Only index 4 is non-zero, so a completed write would show as parameter 4 = 77.
        File.WriteAllLines(dat, Enumerable.Range(0, 300).Select(Function(i) Str(i) & " : " & If(i = 4, 77, 0)))
        Using act As New Actuator(State)
            Dim m As Main = Start(act)
            Try
                RunWizard(AddressOf m.mCustomerWizzard.PerformClick,
                          Sub(w)
                              Choose(w, 6)
                              w.fmCW22File.Text = dat
                              WaitFor(Function() w.bCW22Save.Enabled)
                              w.bCW22Save.PerformClick()
                              ' Abort follows Save at once; the final assertion expects parameter
                              ' 4 still at 0, so the write must not complete.
                              w.bCW22Abort.PerformClick()
                              WaitFor(Function() w.bCW22Back.Enabled)
                              Assert.Equal("2.2-OK", w.fmTimerStatus.Text)
                              w.bCW22Back.PerformClick()
                              w.bCW1Exit.PerformClick()
                          End Sub)
                Assert.Equal(0, act.Parameter(4))
            Finally
                StopMain()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub EnterASmartcode()
        Using act As New Actuator(State)
            Dim m As Main = Start(act)
            Try
                RunWizard(AddressOf m.mSmartcode.PerformClick,
                          Sub(w)
                              ' Opened from the smartcode menu, Next leads straight to the code
                              ' entry without choosing an option.
                              w.bCW1Next.PerformClick()
                              WaitFor(Function() w.fmCW4Smartcode.Enabled)
                              ' Twelve hex digits are sent as three 4-digit words: 1A2B to
                              ' parameter 97, 3C4D to 98 and 5E6F to 99.
                              w.fmCW4Smartcode.Text = "1A2B3C4D5E6F"
                              WaitFor(Function() w.bCW4Save.Enabled)
                              w.bCW4Save.PerformClick()
                              WaitFor(Function() w.TabControl1.SelectedTab Is w.TP5)
                              ' Wert 25 = &H11: zwei Merkmale unter der Überschrift.
                              Assert.Equal(3, w.lbCW5Text2.Text.Split(CChar(vbLf)).Length)
                              w.bCW5New.PerformClick()
                              Assert.Same(w.Start, w.TabControl1.SelectedTab)
                              Assert.Equal("", w.fmCW4Smartcode.Text & w.lbCW5Text2.Text)
                              w.bCW1Exit.PerformClick()
                          End Sub)
                Assert.Equal({&H1A2B, &H3C4D, &H5E6F}, {act.Parameter(97), act.Parameter(98), act.Parameter(99)})
            Finally
                StopMain()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ASmartcodeOfWrongLengthIsNotSent()
        Using act As New Actuator(State)
            Dim m As Main = Start(act)
            Try
                RunWizard(AddressOf m.mSmartcode.PerformClick,
                          Sub(w)
                              w.bCW1Next.PerformClick()
                              WaitFor(Function() w.fmCW4Smartcode.Enabled)
                              w.fmCW4Smartcode.Text = "1A2B3C4D5E6"
                              ' A fixed pause instead of WaitFor, since the expected outcome is
                              ' that nothing changes.
                              Wait(500)
                              ' Or fails the test if either the Save button became enabled or
                              ' fmCW4OK6 appeared.
                              Assert.False(w.bCW4Save.Enabled Or w.fmCW4OK6.Visible)
                              w.bCW4Back.PerformClick()
                              Assert.Same(w.Start, w.TabControl1.SelectedTab)
                              w.bCW1Exit.PerformClick()
                          End Sub)
                ' State sets none of 97 to 99, and a sum of 0 shows that no part of the short code
                ' was written.
                Assert.Equal(0, act.Parameter(97) + act.Parameter(98) + act.Parameter(99))
            Finally
                StopMain()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub CalibrateTheGmrSwitch()
        Using act As New Actuator(State)
            Dim m As Main = Start(act)
            Try
                RunWizard(AddressOf m.mCustomerWizzard.PerformClick,
                          Sub(w)
                              Choose(w, 10)
                              WaitFor(Function() w.bCW6Save.Enabled)
                              w.bCW6Save.PerformClick()
                              Assert.True(w.lbCW6Text6.Visible)
                              ' Option 10 opens the calibration page; after Save the label appears
                              ' and the actuator's output file records CALIBRATED=1.
                              Assert.Contains("CALIBRATED=1", File.ReadAllText(act.OutFile))
                              w.bCW6Back.PerformClick()
                              Assert.False(w.lbCW6Text6.Visible)
                              w.bCW1Exit.PerformClick()
                          End Sub)
            Finally
                StopMain()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub CalibrateWithASilentActuatorGoesBackToTheConnectionCheck()
        Using act As New Actuator(State)
            ' Angehalten (SIGSTOP) bleibt der Stand-in stumm, der Port aber offen.
            Dim pid As Integer = CType(GetType(Actuator).GetField("Proc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(act), Process).Id
            Dim m As Main = Start(act)
            Try
                RunWizard(AddressOf m.mCustomerWizzard.PerformClick,
                          Sub(w)
                              Choose(w, 10)
                              WaitFor(Function() w.bCW6Save.Enabled)
                              ' Suspended only after Save is enabled, so the wizard reaches the
                              ' calibration page while the actuator still answers, and the Save
                              ' click meets silence.
                              Process.Start("kill", "-STOP " & pid).WaitForExit()
                              w.bCW6Save.PerformClick()
                              ' Without an answer the wizard drops to the status 6-checkKomm,
                              ' disables Save and never shows the success label.
                              Assert.Equal("6-checkKomm", w.fmTimerStatus.Text)
                              Assert.False(w.bCW6Save.Enabled Or w.lbCW6Text6.Visible)
                              w.bCW6Back.PerformClick()
                              w.bCW1Exit.PerformClick()
                          End Sub)
                Assert.Contains("CALIBRATED=0", File.ReadAllText(act.OutFile))
            Finally
                StopMain()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub TheWizardShowsAtStartAndMainStoresItsShowAtStartBox()
        ' showWizzard=1 makes Main open the wizard at startup, so no menu click is involved; Wait
        ' polls until the handler has run.
        Dim m As Main = StartMain("showWizzard=1")
        Try
            Dim shown As Boolean
            OnDialog = Sub(f)
                           OnDialog = Nothing
                           Dim w As CustomerWizzard = CType(f, CustomerWizzard)
                           shown = w.fmCWShowOnStart.Checked
                           ' Unticking the show-at-start box before exiting is what Main must
                           ' store: the settings file is expected to hold showWizzard=0
                           ' afterwards.
                           w.fmCWShowOnStart.Checked = False
                           w.bCW1Exit.PerformClick()
                       End Sub
            Wait(10000, Function() shown)
            Assert.True(shown)
            ' No answers the question Main raises on closing.
            MessageAnswer = DialogResult.No
            m.Close()
            Assert.Contains("showWizzard=0", File.ReadAllLines(SettingsFile()))
        Finally
            StopMain()
        End Try
    End Sub
End Class
