<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Legt für jeden Test ein eigenes LocalApplicationData (XDG_DATA_HOME) mit smart.ini an und
''' macht Main so, wie das Programm es tut: über die Standardinstanz My.Forms.Main. Ein Timer
''' beantwortet modale Meldungen (MsgBox) und reicht andere modale Fenster an OnDialog weiter.
''' </summary>
Public Module TestHelpers
    ''' <summary>
    ''' Text of each message box the timer closes, in order. StartMain clears it after Main is
    ''' shown, so it holds only messages raised later.
    ''' </summary>
    Public Messages As New List(Of String)
    ''' <summary>
    ''' Result the timer gives each message box. StartMain resets it to OK, and StopMain sets Yes
    ''' for boxes raised while forms are torn down.
    ''' </summary>
    Public MessageAnswer As DialogResult = DialogResult.OK
    ''' <summary>
    ''' Receives the first modal form whenever no message box is open. Nothing leaves other modal
    ''' windows alone.
    ''' </summary>
    Public OnDialog As Action(Of Form)
    Private WithEvents Watch As Timer

    ''' <summary>
    ''' The folder is resolved on each call, so the path points into the current test's directory
    ''' only after StartMain has set XDG_DATA_HOME.
    ''' </summary>
    Public Function SettingsFile() As String
        Return Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\smart.ini"
    End Function

    Public Function StartMain(ByVal ParamArray IniLines() As String) As Main
        ' A unique temp directory per start keeps one test's settings out of the next.
        Dim dir As String = Path.Combine(Path.GetTempPath(), "apptest-" & Guid.NewGuid().ToString("N"), "data")
        Directory.CreateDirectory(dir)
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", dir)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", dir & "-config")
        ' Written before Main is created, so Main finds these settings when it loads.
        File.WriteAllLines(SettingsFile(), IniLines)
        Messages.Clear()
        MessageAnswer = DialogResult.OK
        OnDialog = Nothing
        ' A new timer per start. It ticks every 100 ms whenever the UI thread pumps messages,
        ' including inside modal loops.
        Watch = New Timer With {.Interval = 100}
        Watch.Start()
        ' Clearing the default instance discards the previous Main, so the next read creates a new
        ' one that loads the new settings.
        My.MyProject.Forms.Main = Nothing
        Dim m As Main = My.MyProject.Forms.Main
        m.Show()
        ' Processes pending messages so Main's Load can run before the form is returned.
        Application.DoEvents()
        ' Unter dem Testhost hält Command() dessen Argumente: Main_Load meldet sie als Datei.
        Messages.Clear()
        Return m
    End Function

    ''' <summary>
    ''' Returns the first MDI child of type T, or Nothing if none is open.
    ''' </summary>
    Public Function Child(Of T As Form)(ByVal m As Main) As T
        Return CType(Array.Find(m.MdiChildren, Function(f) TypeOf f Is T), T)
    End Function

    Public Sub StopMain()
        MessageAnswer = DialogResult.Yes
        My.MyProject.Forms.Main = Nothing
        ' OpenForms is copied first, because disposing forms changes the collection while it is
        ' being enumerated.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Dispose()
        Next
        Watch.Stop()
    End Sub

    ''' <summary>
    ''' Pumps messages until the time is up or Until returns True. The condition is checked before
    ''' each pass, so one already true returns at once. Wait(10000, cond) polls about every 10 ms
    ''' for at most ten seconds.
    ''' </summary>
    Public Sub Wait(ByVal Milliseconds As Integer, Optional ByVal Until As Func(Of Boolean) = Nothing)
        Dim t As DateTime = DateTime.Now.AddMilliseconds(Milliseconds)
        Do While DateTime.Now < t AndAlso (Until Is Nothing OrElse Not Until())
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Private Sub Watch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watch.Tick
        Dim forms() As Form = Application.OpenForms.Cast(Of Form)().ToArray()
        ' Eine Meldung zuerst, auch wenn sie über einem anderen modalen Fenster steht.
        Dim box As Form = forms.FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
        If box IsNot Nothing Then
            ' Reads the box's private msgbox_text field by reflection. Setting DialogResult then
            ' closes the box with MessageAnswer.
            Messages.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
            box.DialogResult = MessageAnswer
        ElseIf OnDialog IsNot Nothing AndAlso forms.Any(Function(f) f.Modal) Then
            OnDialog(forms.First(Function(f) f.Modal))
        End If
    End Sub
End Module

''' <summary>
''' Startet den Stand-in-Antrieb (stubs/actuator/start.sh) auf einem eigenen pty mit dem
''' gegebenen Startzustand; OutFile hält danach seinen Zustand nach jeder Änderung.
''' </summary>
Public Class Actuator
    Implements IDisposable
    Public ReadOnly Port As String
    Public ReadOnly OutFile As String
    Private ReadOnly Proc As Process

    ''' <summary>
    ''' Writes StateLines to in.state as the starting state. It then runs start.sh with the port,
    ''' input and output paths, in that order.
    ''' </summary>
    Public Sub New(ByVal ParamArray StateLines() As String)
        Dim dir As String = Path.Combine(Path.GetTempPath(), "act-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Port = dir & "/tty"
        OutFile = dir & "/out.state"
        File.WriteAllLines(dir & "/in.state", StateLines)
        Dim root As String = AppDomain.CurrentDomain.BaseDirectory
        ' Walks up from the test binary directory until a folder containing stubs is found.
        Do Until Directory.Exists(Path.Combine(root, "stubs"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        Loop
        Proc = Process.Start(New ProcessStartInfo("bash", String.Join(" ", Path.Combine(root, "stubs/actuator/start.sh"), Port, dir & "/in.state", OutFile)) With {.UseShellExecute = False})
        ' Waits up to 60 seconds for both the device link and the output file. The constructor
        ' returns after that time whether or not they appeared.
        Wait(60000, Function() File.Exists(Port) AndAlso File.Exists(OutFile))
    End Sub

    ''' <summary>
    ''' Scans OutFile for lines of exactly one colon, compares the trimmed key and parses the value
    ''' with Val. A missing number gives 0. " 20 : 12345" splits into " 20 " and " 12345", so
    ''' Parameter(20) returns 12345.
    ''' </summary>
    Public Function Parameter(ByVal Number As Integer) As Integer
        For Each line As String In File.ReadAllLines(OutFile)
            Dim p() As String = line.Split(":"c)
            If p.Length = 2 AndAlso p(0).Trim() = CStr(Number) Then Return CInt(Val(p(1)))
        Next
        Return 0
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Kills the script only if it still runs, then waits until the process has ended.
        If Not Proc.HasExited Then Proc.Kill()
        Proc.WaitForExit()
    End Sub
End Class
