' Declares the per-instance state and the controls of a Windows Forms wizard form: integer fields
' for device and electronics identifiers and firmware, shared byte flags and a shared byte buffer,
' a timer, and the tab pages, buttons, labels, picture boxes and progress bars it shows. The
' constructor runs the base Form constructor and then InitializeComponent, and Dispose releases
' the component container before the base form. The controls are declared WithEvents so that
' Handles clauses in the class can attach to their events. The shared array and flags are common
' to every instance of the form.
Namespace Smart_VB_Main
Partial Public Class CustomerWizzard
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Upper bound 301, so the array holds 302 integers, indices 0 through 301; unlike ap it
    ''' belongs to each form instance.
    ''' </summary>
    Dim pL(301) As Integer
    Dim ShortID As Integer
    Dim LongID As Integer             ' beinhaltet den Geraetetyp, zwei Bits fuer die ausfuehrbaren Programme

    ''' <summary>
    ''' WithEvents lets a Handles clause bind to its Tick event; as a Windows Forms timer, its ticks
    ''' run on the UI thread, so handlers can touch the controls directly.
    ''' </summary>
    Friend WithEvents CustomerWizzardTimer1 As System.Windows.Forms.Timer

    ''' <summary>
    ''' Set explicitly to zero for each new instance of the form.
    ''' </summary>
    Dim TimerCount As Integer = 0

    Dim FabNoL As Integer                 ' Seriennummer des Geraetes
    Dim FabNoH As Integer                 ' Nummer des Mikrocontrollers, untere und obere Haelfte
    Dim ElFabNoL As Integer               ' die gleichen Daten in der Elektronikberechnung untere und obere Haelfte
    Dim ElFabNoH As Integer
    Dim ElSerie1 As Integer
    Dim ElSerie2 As Integer
    Dim ElSerie3 As Integer
    Dim ElSerie4 As Integer
    Dim ElCodeL As Integer
    Dim ElCodeH As Integer
    ''' <summary>
    ''' Example: a value of 312 splits as 312 \ 100 = 3 for the version and 312 Mod 100 = 12 for the
    ''' rank; the split only holds while the rank stays below 100.
    ''' </summary>
    Dim Firmware As Integer               ' Programmversion Nn * 100 + Rang
    Dim BFirmware As Double
    ''' <summary>
    ''' Shared, so every instance of the form and any code in the assembly see the same 301 bytes,
    ''' indices 0 to 300, and the contents outlive a closed form.
    ''' </summary>
    Friend Shared ap(300) As Byte
    ''' <summary>
    ''' These five values are distinct powers of two, one bit each, so they can be combined in a
    ''' single byte with Or and tested with And: newAc Or newEl gives 10, and 10 And newSt is 0.
    ''' They are shared and not constant, so changing one changes it for all instances.
    ''' </summary>
    Shared oldAc As Byte = 1
    Shared newAc As Byte = 2
    Shared newSt As Byte = 4
    Shared newEl As Byte = 8
    Shared cuPar As Byte = 16
    Dim SaveOk As Byte
    Dim AlleParameterOK As Byte
    ''' <summary>
    ''' Plain status codes rather than bit flags: masking with IRDAFailed yields 0 for any value, so
    ''' only an equality test tells the two apart.
    ''' </summary>
    Shared IRDAOK As Byte = 1
    Shared IRDAFailed As Byte = 0

    ''' <summary>
    ''' Holds the components created for the form; it can stay Nothing, which is why Dispose checks
    ''' it before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Order matters: the base Form must be constructed before InitializeComponent creates and
    ''' places the controls declared below.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' disposing is True on an explicit Dispose call and False during finalization; the container
    ''' is released only in the first case, since other managed objects may already be finalized in
    ''' the second. The base call comes last, so the form's window and child controls are torn down
    ''' after the components.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Friend makes each control reachable from other code in the same assembly, and WithEvents
    ''' lets handler methods bind with Handles; assigning a new control to one of these fields moves
    ''' those bindings to the new instance.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents fmCWWillkommen As System.Windows.Forms.Label
    Friend WithEvents fmCW1Button1 As System.Windows.Forms.RadioButton
    Friend WithEvents fmCW1Button2 As System.Windows.Forms.RadioButton
    Friend WithEvents fmCW1Button3 As System.Windows.Forms.RadioButton
    Friend WithEvents fmCW1Button4 As System.Windows.Forms.RadioButton
    Friend WithEvents fmCCWT21 As System.Windows.Forms.Label
    Friend WithEvents fmCWShowOnStart As System.Windows.Forms.CheckBox
    Friend WithEvents fmCWwasTun As System.Windows.Forms.Label
    Friend WithEvents fmTimerStatus As System.Windows.Forms.TextBox
    Friend WithEvents fmMyCom As System.Windows.Forms.TextBox
    Friend WithEvents fmIrdaError As System.Windows.Forms.TextBox
    Friend WithEvents fmCW21OK1 As System.Windows.Forms.PictureBox
    Friend WithEvents fmCW21OK2 As System.Windows.Forms.PictureBox
    Friend WithEvents fmsPath As System.Windows.Forms.TextBox
    Friend WithEvents lbCW21FileOpen As System.Windows.Forms.PictureBox
    Friend WithEvents lbCW21File As System.Windows.Forms.Label
    Friend WithEvents fmCW21File As System.Windows.Forms.TextBox
    Friend WithEvents bCW21Back As System.Windows.Forms.Button
    Friend WithEvents bCW21Save As System.Windows.Forms.Button
    Friend WithEvents fmCW21Progress As System.Windows.Forms.ProgressBar
    Friend WithEvents bCW21Abort As System.Windows.Forms.Button
    ''' <summary>
    ''' The other controls' names carry the same numbers as these tab pages (21, 22, 31, 32 and 4),
    ''' which is the only link between them visible in these declarations.
    ''' </summary>
    Friend WithEvents Start As System.Windows.Forms.TabPage
    Friend WithEvents TP21 As System.Windows.Forms.TabPage
    Friend WithEvents TP22 As System.Windows.Forms.TabPage
    Friend WithEvents TP31 As System.Windows.Forms.TabPage
    Friend WithEvents fmCCWT31 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents lbCW22FileOpen As System.Windows.Forms.PictureBox
    Friend WithEvents lbCW22File As System.Windows.Forms.Label
    Friend WithEvents fmCW22File As System.Windows.Forms.TextBox
    Friend WithEvents lbCW21Text3 As System.Windows.Forms.Label
    Friend WithEvents lbCW21Text4 As System.Windows.Forms.Label
    Friend WithEvents lbCW21Text2 As System.Windows.Forms.Label
    Friend WithEvents fmCW22OK2 As System.Windows.Forms.PictureBox
    Friend WithEvents fmCW22OK3 As System.Windows.Forms.PictureBox
    Friend WithEvents fmCW22OK1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbCW22Text4 As System.Windows.Forms.Label
    Friend WithEvents lbCW22Text5 As System.Windows.Forms.Label
    Friend WithEvents lbCW22Text3 As System.Windows.Forms.Label
    Friend WithEvents lbCW22Text2 As System.Windows.Forms.Label
    Friend WithEvents fmCW22Error1 As System.Windows.Forms.PictureBox
    Friend WithEvents bCW22Abort As System.Windows.Forms.Button
    Friend WithEvents bCW22Back As System.Windows.Forms.Button
    Friend WithEvents bCW22Save As System.Windows.Forms.Button
    Friend WithEvents fmCW22Progress As System.Windows.Forms.ProgressBar
    Friend WithEvents fmCW22CB1 As System.Windows.Forms.CheckBox
    Friend WithEvents fmCW1Button6 As System.Windows.Forms.RadioButton
    Friend WithEvents fmCW1Button8 As System.Windows.Forms.RadioButton
    Friend WithEvents fmCW1Button7 As System.Windows.Forms.RadioButton
    Friend WithEvents fmCW1Button5 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents TP32 As System.Windows.Forms.TabPage
    Friend WithEvents fmArt As System.Windows.Forms.TextBox
    Friend WithEvents lbCW22Text9 As System.Windows.Forms.Label
    Friend WithEvents fmCW22OK5 As System.Windows.Forms.PictureBox
    Friend WithEvents fmCW22OK6 As System.Windows.Forms.PictureBox
    Friend WithEvents fmCW22OK4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents fmCW21OK5 As System.Windows.Forms.PictureBox
    Friend WithEvents fmCW21OK4 As System.Windows.Forms.PictureBox
    Friend WithEvents fmCW21OK3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents lbCW21Text5 As System.Windows.Forms.Label
    Friend WithEvents lbCW21Text6 As System.Windows.Forms.Label
    Friend WithEvents lbCW21Text7 As System.Windows.Forms.Label
    Friend WithEvents lbCW22Text7 As System.Windows.Forms.Label
    Friend WithEvents lbCW22Text6 As System.Windows.Forms.Label
    Friend WithEvents lbCW22Text8 As System.Windows.Forms.Label
    Friend WithEvents fmCCWT22 As System.Windows.Forms.Label
    Friend WithEvents bCW1Next As System.Windows.Forms.Button
    Friend WithEvents bCW1Exit As System.Windows.Forms.Button
    Friend WithEvents lbCW31Text1 As System.Windows.Forms.Label
    Friend WithEvents bCW31Exit As System.Windows.Forms.Button
    Friend WithEvents bCW31New As System.Windows.Forms.Button
    Friend WithEvents lbCW32Text2 As System.Windows.Forms.Label
    Friend WithEvents bCW32Exit As System.Windows.Forms.Button
    Friend WithEvents bCW32New As System.Windows.Forms.Button
    Friend WithEvents lbCW32Text1 As System.Windows.Forms.Label
    Friend WithEvents fmCCWT32 As System.Windows.Forms.Label
    Friend WithEvents fmCCWT4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents bCW4Back As System.Windows.Forms.Button
    Friend WithEvents bCW4Save As System.Windows.Forms.Button
    Friend WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox24 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents fmCW4Error1 As System.Windows.Forms.PictureBox
    Friend WithEvents fmCW4OK5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents TP4 As System.Windows.Forms.TabPage
    Friend WithEvents lbCW4Text6 As System.Windows.Forms.Label
    Friend WithEvents lbCW4Text5 As System.Windows.Forms.Label
    Friend WithEvents lbCW4Text7 As System.Windows.Forms.Label
    Friend WithEvents lbCW4Text1 As System.Windows.Forms.Label
    Friend WithEvents fmCW4OK6 As System.Windows.Forms.PictureBox
    Friend WithEvents lbCW4Text4 As System.Windows.Forms.Label
    Friend WithEvents lbCW4Text2 As System.Windows.Forms.Label
    Friend WithEvents lbCW4Text8 As System.Windows.Forms.Label
    Friend WithEvents lbCW4Text3 As System.Windows.Forms.Label
    Friend WithEvents fmCW4OK1 As System.Windows.Forms.PictureBox
    Friend WithEvents fmCW4OK2 As System.Windows.Forms.PictureBox
    Friend WithEvents fmCW4OK3 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Last of the step-4 picture boxes; fmCW4OK1 through fmCW4OK6 and fmCW4Error1 follow the same
    ''' naming pattern as fmCW21OK1 to OK5 and fmCW22OK1 to OK6 with fmCW22Error1.
    ''' </summary>
    Friend WithEvents fmCW4OK4 As System.Windows.Forms.PictureBox
End Class
End Namespace
