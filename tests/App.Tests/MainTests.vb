''' <summary>
''' Exercises Main through its menu items: child windows placed from the settings, the Options,
''' About and Register dialogs, and the exit question. Dialogs are answered in OnDialog handlers,
''' message texts are checked in Messages, and MessageAnswer supplies the reply. StopMain ends every
''' test.
''' </summary>
Public Class MainTests
    <Fact>
    Public Sub MainStartsWithItsWindowsFromTheSettingsFile()
        Dim m As Main = StartMain("sPath=" & Path.GetTempPath(), "COM=/tmp/ttyTEST", "Language=en", "xSmart=7", "ySmart=9", "showWizzard=0")
        Try
            Dim titles As New List(Of String)
            For Each f As Form In m.MdiChildren
                titles.Add(f.GetType().Name)
            Next
            Assert.Contains("Smart", titles)
            Assert.Contains("Info", titles)
            Assert.Contains("History", titles)
            ' The Smart window's Left equals the xSmart value 7 from the settings lines.
            Assert.Equal("7", CStr(m.MdiChildren(Array.FindIndex(m.MdiChildren, Function(f) TypeOf f Is Smart)).Left))
            Assert.False(String.IsNullOrEmpty(m.mExtra.Text))
        Finally
            StopMain()
        End Try
    End Sub

    <Fact>
    Public Sub OptionsOkPutsTheNewComIntoTheInfoAndHistoryWindows()
        Dim m As Main = StartMain("COM=/tmp/ttyOLD", "showWizzard=0")
        Try
            ' The handler is not cleared; it expects every dialog opened here to be the Options
            ' form.
            OnDialog = Sub(f)
                           Dim d As Options = CType(f, Options)
                           d.fmCOM.Text = "/tmp/ttyNEW"
                           d.fmOK.PerformClick()
                       End Sub
            m.mOptions.PerformClick()
            Assert.Equal("/tmp/ttyNEW", Child(Of Info)(m).fmComPort.Text)
            Assert.Equal("/tmp/ttyNEW", Child(Of History)(m).fmComPort.Text)
        Finally
            StopMain()
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersionNumber()
        Dim m As Main = StartMain("showWizzard=0")
        Try
            Dim shown As String = Nothing
            OnDialog = Sub(f)
                           shown = CType(f, About).lbVersion.Text
                           f.Close()
                       End Sub
            m.mAbout.PerformClick()
            Assert.Matches("^SMARTTOOL\r\nVersion \d+(\.\d+)+$", shown)
        Finally
            StopMain()
        End Try
    End Sub

    <Fact>
    Public Sub RegisterRefusesAWrongSerialNumberAndTheLicensedItemsStayHidden()
        Dim m As Main = StartMain("showWizzard=0")
        Try
            OnDialog = Sub(f)
                           Dim r As Register = CType(f, Register)
                           ' The handler may run more than once. Once a message has been recorded,
                           ' the dialog is closed so the menu click returns, and Tag marks the
                           ' first run so the serial is typed only once.
                           If Messages.Count > 0 Then r.Close() : Return
                           If r.Tag IsNot Nothing Then Return
                           r.Tag = "typed"
                           r.fmSerialNo.Text = "12345"
                           ' BeginInvoke defers the OK click until the handler has returned and
                           ' the dialog's loop is running.
                           r.BeginInvoke(New MethodInvoker(AddressOf r.fmOK.PerformClick))
                       End Sub
            m.mRegister.PerformClick()
            ' Exactly one message, the refusal, and the licensed menu items stay hidden.
            Assert.Equal({"Die Eingegeben Seriennummer ist nicht korrekt"}, Messages)
            Assert.False(m.mMaxauto.Visible)
            Assert.False(m.mParameterList.Visible)
        Finally
            StopMain()
        End Try
    End Sub

    <Fact>
    Public Sub ExitAsksAndNoKeepsTheProgramRunning()
        Dim m As Main = StartMain("showWizzard=0")
        Try
            ' No answers the quit question, so Main remains visible.
            MessageAnswer = DialogResult.No
            m.mExit.PerformClick()
            Assert.Equal({New Resources.ResourceManager(GetType(Dictionary)).GetString("lbQuit")}, Messages)
            Assert.True(m.Visible)
        Finally
            StopMain()
        End Try
    End Sub
End Class
