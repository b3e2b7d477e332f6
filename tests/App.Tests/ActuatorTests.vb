Public Class ActuatorTests
    ''' <summary>
    ''' Short id 7 and full id 135732. The parameter lines keep the leading space that Str gives, as
    ''' in a .dat file. V24=1300 puts the firmware below 1400, and parameters 98 = 5 and 99 = 2 give
    ''' the smartcode checked as 5 + 2 * 256. Parameter 11 starts at 0, so a saved direction of 1
    ''' can be seen.
    ''' </summary>
    Private Shared ReadOnly State() As String = {"ID=7,135732", " 2 : 60", " 11 : 0", " 20 : 12345", " 21 : 42", " 27 : 2222", " 28 : 11", " 86 : 50", " 98 : 5", " 99 : 2", "V19=&H300", "V24=1300", "V25=&H11", "H=12,125", "H=3,1000", "H=3,6000"}

    ''' <summary>
    ''' The port and showWizzard=0 come first, then any extra arguments such as BluetoothEnabled or
    ''' Logfile.
    ''' </summary>
    Private Shared Function Start(ByVal act As Actuator, ByVal ParamArray More() As String) As Main
        Return StartMain(New String() {"COM=" & act.Port, "showWizzard=0"}.Concat(More).ToArray())
    End Function

    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    Public Sub LoadFromActuatorFillsTheParametersAndWritesANewElectronicSerial(ByVal Bluetooth As Integer)
        Using act As New Actuator(State)
            Dim m As Main = Start(act, "BluetoothEnabled=" & Bluetooth)
            Try
                m.mLoadParameter.PerformClick()
                Assert.Equal(12345, m.pL(20, 1))
                Assert.Equal(60, m.pL(2, 1))
                ' Firmware unter 1400: Smartcode als eine Zahl 5 + 2 * 256.
                Assert.Equal(5 + 2 * 256, m.pL(98, 1))
                Assert.InRange(act.Parameter(48), 65281, 65534)
                Assert.Equal(m.pL(48, 1), act.Parameter(48))
            Finally
                StopMain()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub SaveToActuatorWritesTheChangedFormValue()
        Using act As New Actuator(State)
            Dim m As Main = Start(act)
            Try
                m.mLoadParameter.PerformClick()
                ' Die Drehrichtung im zweiten Feld eingeben und es verlassen.
                Dim s As Smart = Child(Of Smart)(m)
                s.Panel.SelectedTab = s.TabPageEndLimit
                s.ActiveControl = s.fmPotiSinn2
                s.fmPotiSinn2.Value = 1
                s.ActiveControl = s.fmPosHyst
                Dim pagesShown As Integer
                ' Called for each dialog the program shows. It counts the visible wizard pages,
                ' then presses bCW22Save when that button is visible, so the save runs without a
                ' user.
                OnDialog = Sub(f)
                               Dim tw As TransferWizzard = TryCast(f, TransferWizzard)
                               pagesShown = tw.TabControl1.TabPages.Cast(Of Control)().Count(Function(p) p.Visible)
                               If tw.bCW22Save.Visible Then tw.bCW22Save.PerformClick()
                           End Sub
                m.mSafeParameter.PerformClick()
                Assert.Equal(1, act.Parameter(11))
                ' Unberührt bleibt Parameter 86 (in Zehnteln angezeigt) beim Zurückschreiben gleich.
                Assert.Equal(50, act.Parameter(86))
                ' Nach dem Laden zeigt derselbe Assistent nur noch die Seite zum Übertragen.
                Assert.Equal(1, pagesShown)
                Assert.Empty(Messages)
            Finally
                StopMain()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub LoadAndSaveOnlyTheCurrentTab()
        Using act As New Actuator(State)
            Dim m As Main = Start(act)
            Try
                Dim s As Smart = Child(Of Smart)(m)
                s.Panel.SelectedTab = s.TabPageTorque
                m.mLoadParameterSingle.PerformClick()
                Assert.Equal(60, m.pL(2, 1))
                Assert.Equal(0, m.pL(20, 1) - 12345)
                s.fmPotiSinn.Value = 1
                s.fmMaxMAuf.Value = s.fmMaxMAuf.Value + 1
                m.mSaveParameterSingle.PerformClick()
                ' The test expects the raised fmMaxMAuf to change stored parameter 2 away from its
                ' original 60.
                Assert.NotEqual(60, act.Parameter(2))
                ' Parameter 11 liegt nicht auf der Drehmomentseite.
                Assert.Equal(0, act.Parameter(11))
            Finally
                StopMain()
            End Try
        End Using
    End Sub

    <Theory>
    <InlineData(1300, "Positioner")>
    <InlineData(1400, "PID controller")>
    Public Sub InfoShowsIdentityFirmwareAndFeatures(ByVal Firmware As Integer, ByVal Feature As String)
        ' These lines come after State, and LoadState overwrites Vals(24) and Par, so the inline
        ' firmware takes effect. Parameters 48, 49, 58 and 59 then read 1, 2, 3 and 4, which shows
        ' as "1-2-3-4".
        Using act As New Actuator(State.Concat({"V24=" & Firmware, " 48 : 1", " 49 : 2", " 58 : 3", " 59 : 4"}).ToArray())
            Dim m As Main = Start(act)
            Try
                Dim info As Info = Child(Of Info)(m)
                info.Infoupdate()
                Assert.Contains("12345", info.InfoText.Text)
                Assert.Contains("1-2-3-4", info.InfoText.Text)
                Assert.Contains(Feature, info.InfoText.Text)
                ' SMARTCODE must appear only when the firmware is 1400 or higher.
                Assert.Equal(Firmware >= 1400, info.InfoText.Text.Contains("SMARTCODE"))
            Finally
                StopMain()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub HistoryListsEntriesAndShowsErrorBoxWhenTheActuatorFallsSilent()
        Dim m As Main
        Using act As New Actuator(State)
            m = Start(act)
            Dim h As History = Child(Of History)(m)
            h.Historyupdate()
            ' Each row shows a 1-based index, the event number and the formatted time code;
            ' H=12,125 appears as "01  12  02m 05s".
            Assert.Equal("01  12  02m 05s", h.HistoryText.Items(0))
            Assert.Equal("02  3  02h 40m", h.HistoryText.Items(1))
            ' Zeitcodes ab 5736 zählen in halben Tagen, ohne Meldung.
            Assert.Equal("03  3  232d 00h", h.HistoryText.Items(2))
            Assert.Empty(Messages)
        End Using
        Try
            Child(Of History)(m).Historyupdate()
            Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is ErrorBox)
        Finally
            StopMain()
        End Try
    End Sub

    <Fact>
    Public Sub ParameterListShowsAllParametersReadFromTheActuator()
        Using act As New Actuator(State)
            Dim m As Main = Start(act)
            Try
                m.mParameterList.PerformClick()
                m.mParameterList.PerformClick()
                Dim list As ParameterList = Application.OpenForms.OfType(Of ParameterList)().First()
                ' One row for each parameter 0..299; row 20 holds 12345 from State.
                Assert.Equal(300, list.fmParameterList.Items.Count)
                Assert.Equal("12345", list.fmParameterList.Items(20).SubItems(1).Text)
            Finally
                StopMain()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub LogfileRecordsTheExchanges()
        Using act As New Actuator(State)
            Dim m As Main = Start(act, "Logfile=1")
            Try
                Child(Of Info)(m).Infoupdate()
                ' The log is closed before it is read, so the "Logfile Closed" line is already in
                ' the file.
                m.LogfileClose()
                Dim log As String = File.ReadAllText(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SMARTTOOL.log")
                Assert.Contains("PortOpen - Port:" & act.Port & " - OK", log)
                Assert.Contains("Logfile Closed", log)
            Finally
                StopMain()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub AWrongComPathShowsTheErrorBox()
        Dim m As Main = StartMain("COM=/tmp/no-such-port", "showWizzard=0")
        Try
            Child(Of Info)(m).Infoupdate()
            Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is ErrorBox)
        Finally
            StopMain()
        End Try
    End Sub
End Class
