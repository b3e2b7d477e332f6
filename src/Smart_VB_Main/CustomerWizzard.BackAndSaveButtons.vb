' Button handlers for pages 2.2, 4 and 6 of the customer wizard. Save buttons on pages 2.2 and 4
' do no transfer themselves. They write a state string into fmTimerStatus.Text, which the wizard's
' timer acts on, and page 2.2 also locks its buttons while that runs. Back buttons close the IrDA
' port, clear that state, hide the page's status marks and return to the Start tab. Page 6 instead
' sends its calibration command directly from the click.
Option Explicit On
Namespace Smart_VB_Main
Partial Public Class CustomerWizzard
  Inherits System.Windows.Forms.Form

  '*************************************************************************************************
  ' Private Variables
  '*************************************************************************************************

  '*************************************************************************************************
  ' Write Settings to Tachometer
  ' Procedure beschreibt alle möglichen Einstellungen in den Tachometer
  '*************************************************************************************************
  Private Sub bCW22Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCW22Save.Click

    ' Resets the shared counter before the timer enters the 2.2-Save state.
    TimerCount = -1
    fmCW22Progress.Visible = True
    bCW22Abort.Visible = True
    fmTimerStatus.Text() = "2.2-Save"
    ' Abort is enabled here because bCW22Abort_Click only disables it, and the timer reads that
    ' disabled state as the abort signal.
    bCW22Abort.Enabled = True
    ' An interval of 1 makes the timer fire almost at once after the click.
    CustomerWizzardTimer1.Interval = 1
    ' Back and Save stay locked so the page cannot be left or the save restarted while the timer
    ' runs.
    bCW22Back.Enabled = False
    bCW22Save.Enabled = False
    AlleParameterOK = 255

  End Sub

  '*************************************************************************************************
  ' Zurück-Button
  '*************************************************************************************************
  Private Sub bCW22Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCW22Back.Click

    ' The port is closed before leaving, so no open connection is carried over to the Start page.
    Main.IRDAComPortClose()
    ' An empty state gives the timer no page state to continue with.
    fmTimerStatus.Text = ""
    fmCW22OK1.Visible = False
    fmCW22OK2.Visible = False
    fmCW22OK3.Visible = False
    fmCW22OK4.Visible = False
    fmCW22OK5.Visible = False
    fmCW22OK6.Visible = False
    fmCW22Error1.Visible = False
    TabControl1.SelectedTab = Start
    lbCW22Text2.Text = ""
    lbCW22Text7.Text = ""

  End Sub

  Private Sub bCW22Abort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCW22Abort.Click
    ' Wie bCW21Abort: der Timer (2.2-Save) sieht den gesperrten Knopf und bricht ab.
    bCW22Abort.Enabled = False
  End Sub

  '*************************************************************************************************
  ' Smartcode (Seite 4)
  '*************************************************************************************************
  Private Sub bCW4Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCW4Back.Click
    ' Same reset pattern as bCW22Back_Click, using page 4's own marks and texts.
    Main.IRDAComPortClose()
    fmTimerStatus.Text = ""
    fmCW4OK1.Visible = False
    fmCW4OK2.Visible = False
    fmCW4OK3.Visible = False
    fmCW4OK4.Visible = False
    fmCW4OK5.Visible = False
    fmCW4OK6.Visible = False
    fmCW4Error1.Visible = False
    TabControl1.SelectedTab = Start
    lbCW4Text5.Text = ""
    lbCW4Text9.Text = ""
  End Sub

  Private Sub bCW4Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCW4Save.Click
    ' Das Überspielen selbst macht der Timer im Zustand 4-Save (Parameter 97-99, Merkmale lesen).
    lbCW4Text9.Text = ""
    fmTimerStatus.Text = "4-Save"
  End Sub

  '*************************************************************************************************
  ' Schalter (GMR) kalibrieren (Seite 6)
  '*************************************************************************************************
  Private Sub bCW6Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCW6Back.Click
    Main.IRDAComPortClose()
    fmTimerStatus.Text = ""
    fmCW6OK1.Visible = False
    fmCW6OK2.Visible = False
    fmCW6OK3.Visible = False
    TabControl1.SelectedTab = Start
    lbCW6Text5.Text = ""
    ' This hides the success text that bCW6Save_Click shows.
    lbCW6Text6.Visible = False
  End Sub

  Private Sub bCW6Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCW6Save.Click
    ' Befehl 13 mit 0,0 wie Wizzard.lbCalibGMR_Click; bei Fehler wie 6-OK zurück nach 6-checkKomm.
    If Main.IRDACommandSetSplitted(0, 0) <> IRDAOK Then
      ' The error number is shown before the state falls back to the communication check, and Save
      ' is locked until that check has run again.
      fmIrdaError.Text = Main.IRDAErrorNumber()
      fmTimerStatus.Text = "6-checkKomm"
      fmCW6OK3.Visible = False
      bCW6Save.Enabled = False
      lbCW6Text6.Visible = False
    Else
      ' Shown only when the command returned IRDAOK.
      lbCW6Text6.Visible = True
    End If
  End Sub


  '*************************************************************************************************
  ' Controls
  '*************************************************************************************************
End Class
End Namespace
