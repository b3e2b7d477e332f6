''' <summary>
''' Tests drive the Wizzard dialog against a scripted actuator process that serves a pty. Each test
''' starts a fresh Main whose settings name that pty as COM port. It opens the wizard modally and
''' runs its job inside the dialog's message loop. Afterwards it checks the actuator's output file
''' and the message texts caught by the timer in TestHelpers. Every actuator starts from the shared
''' State, so parameters that must stay unchanged, such as 20 = 12345, show that a write did not
''' happen.
''' </summary>
Public Class WizzardTests
    ''' <summary>
    ''' Each " n : v" line seeds parameter n with v. Actuator.Parameter reads them back the same
    ''' way. Parameters absent here, such as 11, 29, 48 and 199, read as 0 until something writes
    ''' them.
    ''' </summary>
    Private Shared ReadOnly State() As String = {"ID=7,135732", " 2 : 60", " 3 : 60", " 15 : 100", " 19 : 1", " 20 : 12345", " 21 : 42",
        " 27 : 2222", " 28 : 11", " 133 : 450", " 134 : 450", " 138 : 100", " 139 : 100", " 296 : 100", "V24=1400", "V25=0", "V26=0"}

    ''' <summary>
    ''' Öffnet den Wizzard wie Main.MenuItem3_Click (ShowDialog) und führt Job einmal darin aus.
    ''' </summary>
    Private Shared Function Run(ByVal Port As String, ByVal Job As Action(Of Wizzard)) As Wizzard
        StartMain("COM=" & Port, "showWizzard=0")
        Dim w As New Wizzard
        Dim failure As Exception = Nothing
        Try
            ' Sets the wizard's own port field as well, so the wizard uses Port no matter what it
            ' reads from the settings.
            w.fmMyCom.Text = Port
            OnDialog = Sub(f)
                           ' Watch beantwortet MsgBoxes hinter dem modalen Wizzard nicht: hier wie dort.
                           Dim box As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.GetType().Name = "MessageBoxForm")
                           If box IsNot Nothing Then
                               Messages.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                               box.DialogResult = MessageAnswer
                           End If
                           ' Tag marks the job as started. Later ticks, while w is still the modal
                           ' form, return here, so the job runs only once. Other modal forms are
                           ' ignored.
                           If f IsNot w OrElse w.Tag IsNot Nothing Then Return
                           w.Tag = "run"
                           ' Außerhalb des Watch-Ticks, damit Watch während des Jobs weiter tickt.
                           w.BeginInvoke(New MethodInvoker(Sub()
                                                               Try
                                                                   Job(w)
                                                               Catch ex As Exception
                                                                   ' The exception is kept rather than thrown inside
                                                                   ' the message loop. That way the dialog still
                                                                   ' closes, and the failure surfaces after StopMain.
                                                                   failure = ex
                                                               End Try
                                                               ' Closing ends ShowDialog whether or not Job failed.
                                                               w.Close()
                                                           End Sub))
                       End Sub
            ' Blocks while pumping messages. Watch keeps ticking, and the job is posted and run
            ' inside this loop.
            w.ShowDialog()
        Finally
            ' Runs even when ShowDialog throws. It disposes every open form, w included, and stops
            ' the timer.
            StopMain()
        End Try
        ' The job's exception becomes the inner exception, so the test fails with its original
        ' cause.
        If failure IsNot Nothing Then Throw New Exception("in the wizard", failure)
        Return w
    End Function

    ''' <summary>
    ''' Finds the button anywhere in the wizard by name; Find(...)(0) throws if no such control
    ''' exists. PerformClick only raises Click for a control that can be selected, so the button's
    ''' tab page is brought to front first when the button sits directly on one.
    ''' </summary>
    Private Shared Sub Click(ByVal w As Wizzard, ByVal Name As String)
        Dim b As Button = CType(w.Controls.Find(Name, True)(0), Button)
        If TypeOf b.Parent Is TabPage Then w.TabControl1.SelectedTab = CType(b.Parent, TabPage)
        b.PerformClick()
    End Sub

    ''' <summary>
    ''' SetRot should write fmPotiSinn = 1 to parameter 11, and SetFabNo should write 66 to
    ''' parameter 199. Both start at 0 in State, so a nonzero reading proves the write. The state
    ''' label beside each button must read OK.
    ''' </summary>
    <Theory>
    <InlineData("SetRot", 11, 1)>
    <InlineData("SetFabNo", 199, 66)>
    Public Sub SetButtonWritesItsFieldToTheActuator(ByVal Button As String, ByVal Parameter As Integer, ByVal Value As Integer)
        Using act As New Actuator(State)
            Dim w As Wizzard = Run(act.Port, Sub(wz)
                                                 wz.fmPotiSinn.Value = 1
                                                 wz.fmElFabNrCode.SelectedValue = 66
                                                 Click(wz, Button)
                                             End Sub)
            Assert.Equal(Value, act.Parameter(Parameter))
            ' The label to check is chosen from the button name: StatePotiSinn for SetRot,
            ' StateFabNo otherwise.
            Assert.Equal("OK", w.Controls.Find(If(Button = "SetRot", "StatePotiSinn", "StateFabNo"), True)(0).Text)
        End Using
    End Sub

    ''' <summary>
    ''' Each of three Set buttons gets one field containing a letter. All three labels must show
    ''' Error. Parameters 48 and 29 must stay 0, and 20 must keep its seeded 12345.
    ''' </summary>
    <Fact>
    Public Sub LettersInASerialFieldShowErrorAndWriteNothing()
        Using act As New Actuator(State)
            Dim w As Wizzard = Run(act.Port, Sub(wz)
                                                 wz.fmElSerie1.Text = "1"
                                                 wz.fmElSerie2.Text = "2"
                                                 wz.fmElSerie3.Text = "3"
                                                 wz.fmElSerie4.Text = "4X"
                                                 Click(wz, "SetElSerie")
                                                 wz.fmFabNrL.Text = "12A45"
                                                 Click(wz, "SetFabNo")
                                                 wz.fmElCodeL.Text = "7Z"
                                                 wz.fmElCodeH.Text = "1"
                                                 Click(wz, "SetElCode")
                                             End Sub)
            Assert.Equal({"Error", "Error", "Error"}, {w.StateElSerie.Text, w.StateFabNo.Text, w.StateElCode.Text})
            Assert.Equal({0, 12345, 0}, {act.Parameter(48), act.Parameter(20), act.Parameter(29)})
        End Using
    End Sub

    ''' <summary>
    ''' Checks both directions between the 16 check boxes and fmSmartcodeLow. Select all gives
    ''' &amp;HFFFF and select none gives 0. Boxes 1 and 16 give bit 0 plus bit 15, 1 + 32768 =
    ''' &amp;H8001.
    ''' </summary>
    <Fact>
    Public Sub SmartcodeBoxesAndValueStayInStep()
        Using act As New Actuator(State)
            Dim steps As New List(Of Integer)
            Run(act.Port, Sub(w)
                              Click(w, "lbselectall")
                              steps.Add(CInt(w.fmSmartcodeLow.Value))
                              Click(w, "lbselectnone")
                              steps.Add(CInt(w.fmSmartcodeLow.Value))
                              w.fmcb01.Checked = True
                              w.fmcb16.Checked = True
                              steps.Add(CInt(w.fmSmartcodeLow.Value))
                              ' The typed 5 is applied when focus moves to fmSmartcodeHigh. 5 is
                              ' binary 101, so boxes 1 and 3 must be checked and box 2 not. Any
                              ' other result records -1.
                              w.fmSmartcodeLow.Focus()
                              w.fmSmartcodeLow.Text = "5"
                              w.fmSmartcodeHigh.Focus()
                              steps.Add(If(w.fmcb01.Checked AndAlso w.fmcb03.Checked AndAlso Not w.fmcb02.Checked, 5, -1))
                          End Sub)
            Assert.Equal({&HFFFF, 0, &H8001, 5}, steps)
        End Using
    End Sub

    <Fact>
    Public Sub BackupRunsTheBackupJob()
        Using act As New Actuator(State)
            Dim w As Wizzard = Run(act.Port, Sub(wz) Click(wz, "fmBackup"))
            Assert.Equal("OK", w.StateBackup.Text)
            Assert.Contains("BACKUPS=1", File.ReadAllText(act.OutFile))
        End Using
    End Sub

    <Fact>
    Public Sub LogicResetAsksAndReportsOK()
        Using act As New Actuator(State)
            Run(act.Port, Sub(w)
                              ' Set inside the job because StartMain in Run resets MessageAnswer
                              ' to OK. Yes answers the question, so the expected messages are the
                              ' question followed by the confirmation.
                              MessageAnswer = DialogResult.Yes
                              Click(w, "Button31")
                          End Sub)
            Assert.Equal({"Logik - Reset?", "Logik - Reset OK"}, Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ParameterSpeichernWritesTheLoadedAndChangedValuesBack()
        Using act As New Actuator(State)
            Dim kks As Integer
            Run(act.Port, Sub(w)
                              Click(w, "Button27")
                              w.fmLCDGain.Value = 77
                              w.fmKKS.Text = "AB1"
                              ' The expected value comes from Main's own conversion, on the Main
                              ' instance that Run started.
                              kks = My.MyProject.Forms.Main.ConvKKSFormToParam("AB1")
                              Click(w, "Button28")
                          End Sub)
            Assert.Empty(Messages)
            Assert.Equal(12345, act.Parameter(20))
            Assert.Equal(77, act.Parameter(298))
            Assert.Equal(kks, act.Parameter(90))
        End Using
    End Sub

    ''' <summary>
    ''' Ein stummer Antrieb: ein pty, an dem niemand antwortet.
    ''' </summary>
    <Theory>
    <InlineData("SetLCDGain")>
    <InlineData("Button28")>
    Public Sub ASilentActuatorGivesError(ByVal Button As String)
        ' socat links a raw pty at this temp path and discards everything written to it, so the
        ' program never gets an answer.
        Dim port As String = Path.Combine(Path.GetTempPath(), "silent-" & Guid.NewGuid().ToString("N"))
        Dim socat As Process = Process.Start(New ProcessStartInfo("socat", "pty,raw,echo=0,link=" & port & " SYSTEM:""cat >/dev/null""") With {.UseShellExecute = False})
        Try
            ' Waits up to ten seconds for socat to create the link before the wizard opens it.
            Wait(10000, Function() File.Exists(port))
            Dim state As String = Nothing
            Run(port, Sub(w)
                          Click(w, Button)
                          state = w.StateLCDGain.Text
                      End Sub)
            Assert.Contains("Error opening IRDA", Messages)
            ' Both buttons must report the open error. Button28 must also report the unfinished
            ' write, and SetLCDGain must set its label to Error.
            If Button = "Button28" Then
                Assert.Contains("Error nich alle Parameter wurden gesetzt", Messages)
            Else
                Assert.Equal("Error", state)
            End If
        Finally
            ' Runs even when an assertion fails, so no socat process or link is left behind.
            socat.Kill()
            File.Delete(port)
        End Try
    End Sub
End Class
