''' <summary>
''' Die Varianten aus der Firmenablage (stubs/share): jeder Test arbeitet in einem eigenen
''' Arbeitsverzeichnis mit einer Kopie der Beispielablage, deren link.sh dort die UNC-Namen des
''' Codes anlegt (ohne Ablage nur das leere Verzeichnis).
''' </summary>
Public Class ShareTests
    Implements IDisposable
    ''' <summary>
    ''' Read when xUnit creates the instance, which it does for each test, so Dispose restores the
    ''' directory that UseShare changed.
    ''' </summary>
    Private ReadOnly OldDir As String = Environment.CurrentDirectory

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.CurrentDirectory = OldDir
    End Sub

    Private Shared Function UseShare(ByVal WithShare As Boolean) As String
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        ' Climbs from the test binary's folder until one contains stubs; TrimEnd drops the
        ' trailing slash so GetDirectoryName yields the parent rather than the same folder.
        Do Until Directory.Exists(Path.Combine(root, "stubs"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        Loop
        ' A new GUID-named directory per call keeps each test's copy of the share apart.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "share-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        ' WaitForExit makes the copy and link.sh finish before Main starts; without WithShare the
        ' directory stays empty.
        If WithShare Then Process.Start(New ProcessStartInfo("bash", "-c 'cp -a " & root & "/stubs/share share && bash share/link.sh'") With {.UseShellExecute = False, .WorkingDirectory = dir}).WaitForExit()
        ' Set last, so the Main started afterwards works relative to this directory; Dispose puts
        ' the old one back.
        Environment.CurrentDirectory = dir
        Return dir
    End Function

    Private Shared Function PLines(ByVal FileName As String) As String()
        ' Keeps only lines beginning with " P", so assertions compare the variant entries and
        ' ignore the rest of the file.
        Return File.ReadAllLines(FileName).Where(Function(l) l.StartsWith(" P")).ToArray()
    End Function

    ''' <summary>Beantwortet den Datei-Dialog von Mono: Dateiname eintragen, Speichern/Öffnen.</summary>
    Private Shared Sub AnswerFileDialog(ByVal f As Form, ByVal FileName As String)
        ' The editable combo box is the file name field; Nothing leaves the proposed name. Then
        ' whichever of Save or Open the dialog has is pressed.
        If FileName IsNot Nothing Then f.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
        f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
    End Sub

    ''' <summary>
    ''' Öffnet den Werks-Wizzard wie Main.MenuItem3_Click und gibt die Seriennummer ein wie der
    ''' Benutzer (Feld anklicken leert es, tippen, Enter setzt den Fokus weiter). Das läuft außerhalb
    ''' des Timer-Ticks, damit dessen Meldungen beantwortet werden; mit ReadAndSave danach
    ''' "Speichern" (liest alle Parameter, dann der Speichern-Dialog). Ist nichts mehr offen oder
    ''' aktiv, schließt der Wizzard. Mit MoveAsideAndSaveAgain wird die gespeicherte Datei danach
    ''' nach "<Name>.first" verschoben und ein zweites Speichern im Dialog abgebrochen. Gibt die Zahl
    ''' der Speichern-Dialoge.
    ''' </summary>
    Private Shared Function ShowWizzard(ByVal Com As String, ByVal Serial As String, ByVal ReadAndSave As Boolean, Optional ByVal MoveAsideAndSaveAgain As String = Nothing) As Integer
        ' Everything after this runs in callbacks while ShowDialog blocks; saves counts the Save
        ' As dialogs met.
        Dim w As New Wizzard
        w.fmMyCom.Text = Com
        Dim saves As Integer = 0
        Dim Answer As Action(Of Form) = Sub(f)
                                            ' Looks up the Save As dialog among the open forms by
                                            ' caption instead of using the form passed in.
                                            Dim dlg As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(d) d.Text = "Save As")
                                            If dlg IsNot Nothing Then
                                                saves += 1
                                                ' The first Save As is accepted with its proposed
                                                ' name, and every later one is cancelled.
                                                If saves = 1 Then AnswerFileDialog(dlg, Nothing) Else dlg.Controls.OfType(Of Button)().First(Function(b) b.Text = "Cancel").PerformClick()
                                            ElseIf Not w.WizzardTimer1.Enabled AndAlso MoveAsideAndSaveAgain IsNot Nothing AndAlso saves = 1 AndAlso File.Exists(MoveAsideAndSaveAgain) Then
                                                File.Move(MoveAsideAndSaveAgain, MoveAsideAndSaveAgain & ".first")
                                                w.Button1.PerformClick()
                                            ElseIf Not w.WizzardTimer1.Enabled Then
                                                ' Setting DialogResult on the modal wizard closes it
                                                ' and lets ShowDialog return.
                                                w.DialogResult = DialogResult.Cancel
                                            End If
                                        End Sub
        OnDialog = Sub(f)
                       OnDialog = Nothing
                       ' BeginInvoke runs the entry after this handler returns, on the wizard's
                       ' own message loop.
                       w.BeginInvoke(New MethodInvoker(Sub()
                                                           w.TabControl1.SelectedTab = w.TabPage2
                                                           ' Focusing the serial field, setting its text and
                                                           ' then focusing fmFabNrH makes the field lose focus
                                                           ' as after a typed entry.
                                                           w.fmSerialSMARTStart.Focus()
                                                           w.fmSerialSMARTStart.Text = Serial
                                                           w.fmFabNrH.Focus()
                                                           If ReadAndSave Then
                                                               w.TabControl1.SelectedTab = w.TabPage14
                                                               w.Button1.PerformClick()
                                                           End If
                                                           ' Answer takes over only now, so it handles the
                                                           ' dialogs that follow the entry and the save.
                                                           OnDialog = Answer
                                                       End Sub))
                   End Sub
        w.ShowDialog()
        Return saves
    End Function

    <Fact>
    Public Sub AtStartTheVariantTabListsTheShareVariantsWithTheirStandardValues()
        UseShare(True)
        Dim m As Main = StartMain("showWizzard=0")
        Try
            Dim t As TableLayoutPanel = Child(Of Smart)(m).fmTable1
            Assert.Equal("Housing", t.Controls("lbVerP1").Text.Trim())
            Dim housing As ComboBox = Assert.IsType(Of ComboBox)(t.Controls("fmVerP1"))
            Assert.Equal(3, housing.Items.Count)
            Assert.Equal("Cast iron", housing.Text)
            Assert.Equal("", Assert.IsType(Of TextBox)(t.Controls("fmVerP2")).Text)
            Assert.Equal("230 V AC", Assert.IsType(Of ComboBox)(t.Controls("fmVerP3")).Text)
            Assert.Equal(8, t.Controls.Count)
        Finally
            StopMain()
        End Try
    End Sub

    <Fact>
    Public Sub ASavedParameterFileCarriesTheVariantsAndReopeningSetsThemBack()
        Dim dir As String = UseShare(True)
        Dim m As Main = StartMain("showWizzard=0", "sPath=" & dir)
        Try
            Dim t As TableLayoutPanel = Child(Of Smart)(m).fmTable1
            ' SelectedValue 3 is saved as " P00001 : 00003" and later read back as Stainless
            ' steel; numbers are padded to five digits (230 becomes 00230), while text such as
            ' AB-4711 is written as typed.
            CType(t.Controls("fmVerP1"), ComboBox).SelectedValue = 3
            t.Controls("fmVerP2").Text = "AB-4711"
            t.Controls("fmVerP4").Text = "2021"
            OnDialog = Sub(f) AnswerFileDialog(f, dir & "/variants.dat")
            m.mSaveToDiskAs.PerformClick()
            Assert.Equal({" P00001 : 00003", " P00002 : AB-4711", " P00003 : 00230", " P00004 : 2021"}, PLines(dir & "/variants.dat"))

            ' Values are changed after saving so that a reload is visible: P1 back to 1 and P2
            ' emptied.
            CType(t.Controls("fmVerP1"), ComboBox).SelectedValue = 1
            t.Controls("fmVerP2").Text = ""
            ' Abbrechen lädt die Datei nicht neu, die Änderung bleibt.
            OnDialog = Sub(f) f.Controls.OfType(Of Button)().First(Function(b) b.Text = "Cancel").PerformClick()
            m.mOpenfromDisk.PerformClick()
            Assert.Equal("", t.Controls("fmVerP2").Text)
            OnDialog = Sub(f) AnswerFileDialog(f, dir & "/variants.dat")
            ' Opening the saved file overrides both changes again.
            m.mOpenfromDisk.PerformClick()
            Assert.Equal("Stainless steel", t.Controls("fmVerP1").Text)
            Assert.Equal("AB-4711", t.Controls("fmVerP2").Text)
            Assert.Equal("230 V AC", t.Controls("fmVerP3").Text)
            Assert.Empty(Messages)
        Finally
            StopMain()
        End Try
    End Sub

    <Fact>
    Public Sub FactoryWizardLoadsTheSerialsVariantsAndSavesInTheShareDataFolder()
        Dim dir As String = UseShare(True)
        Using act As New Actuator("ID=7,135732", " 20 : 12345", " 21 : 42", "V24=1300")
            StartMain("COM=" & act.Port, "showWizzard=0")
            Try
                ' The expected file name matches the actuator's values 42 and 12345, with 42
                ' padded to four digits.
                Dim saved As String = dir & "/share/share/data/0042 12345.dat"
                ' Two Save As dialogs: the first saves serial 10001's data, and the second, after
                ' the file was moved aside, is cancelled.
                Assert.Equal(2, ShowWizzard(act.Port, "10001", True, saved))
                Assert.Equal({" P00001 : 00003", " P00002 : 4711", " P00003 : 00024", " P00004 : 2021"}, PLines(saved & ".first"))
                ' Das zweite Speichern wurde im Dialog abgebrochen und schreibt nichts.
                Assert.False(File.Exists(saved))
                Assert.Empty(Messages)
            Finally
                StopMain()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub WithoutTheShareTheTableStaysEmptyAndTheSerialLookupReportsTheLoadError()
        UseShare(False)
        Using act As New Actuator("ID=7,135732")
            Dim m As Main = StartMain("COM=" & act.Port, "showWizzard=0")
            Try
                ' Without the share no variant controls are created.
                Assert.Equal(0, Child(Of Smart)(m).fmTable1.Controls.Count)
                ShowWizzard(act.Port, "10001", False)
                ' Looking up serial 10001 without the share raises exactly one message, naming
                ' 10001.dat.
                Assert.Equal(1, Messages.Count)
                Assert.StartsWith("Error while loading the parameters.", Messages(0))
                Assert.Contains("10001.dat", Messages(0))
            Finally
                StopMain()
            End Try
        End Using
    End Sub
End Class
