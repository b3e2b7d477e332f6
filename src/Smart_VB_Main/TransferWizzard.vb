Option Strict Off
Option Explicit On 
Namespace Smart_VB_Main
	''' <summary>
	''' Two-page dialog: TP21 imports, TP22 exports. TabControl1 sits at y -24, so its tab buttons
	''' lie above the client area and pages are switched only from code.
	''' </summary>
	Public Class TransferWizzard
		Public Sub New()
			MyBase.New()
			
			'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
			InitializeComponent()
			
		End Sub
		
		'-------------------------------------------------------------------------------
		'Verlassen der Form
		'-------------------------------------------------------------------------------
		Private Sub bCW21Abort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCW21Abort.Click
			'Anzeige rücksetzen
			bCW21Abort.Enabled = False
		End Sub
		
		''' <summary>
		''' Load never sets lbCW22Text10 and the designer gives it no text, so the box shows
		''' whatever the label holds at click time.
		''' </summary>
		Private Sub fmCW22Info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmCW22Info.Click
			'Fehleranzeige falscher Smart
			MsgBox(lbCW22Text10.Text, MsgBoxStyle.OkOnly, Nothing)
		End Sub
		
		Private Sub bCW22Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCW22Save.Click
			'Buttonabbrechen einblenden
			bCW22Abort.Visible = True
			' The designer creates this button hidden and disabled, so both flags must be set
			' here.
			bCW22Abort.Enabled = True
			'Statusanzeige ein
			fmCW22Progress.Visible = True
			' fmTimerStatus is a hidden text box. This handler only writes the marker and starts
			' nothing itself.
			fmTimerStatus.Text = "2.2-Save"
		End Sub
		
		''' <summary>
		''' Only the button is disabled. The progress bar and Save stay as they are.
		''' </summary>
		Private Sub bCW22Abort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCW22Abort.Click
			'Anzeige rücksetzen
			bCW22Abort.Enabled = False
		End Sub
		
		'-------------------------------------------------------------------------------
		'Start der Form Treansfer
		'-------------------------------------------------------------------------------
		Private Sub TransferWizzard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
			' Sprache einstellen
			Dim languageSelect As New System.Resources.ResourceManager(GetType(Dictionary))
			'lbTW
			Me.Text = languageSelect.GetString("lbTW")
			'lbTWT21
			fmCCWT21.Text = languageSelect.GetString("fmTWT21")
			'lbTW21Text2-3
			lbCW21Text2.Text = languageSelect.GetString("lbTW21Text2")
			'lbTW21Text3
			lbCW21Text3.Text = languageSelect.GetString("lbTW21Text3")
			'lbTW21Text4
			lbCW21Text4.Text = languageSelect.GetString("lbTW21Text4")
			'lbTW21Text5
			lbCW21Text5.Text = languageSelect.GetString("lbTW21Text5")
			'lbTW21Text7
			lbCW21Text7.Text = languageSelect.GetString("lbTW21Text7")
			'lbCancel
			bCW21Abort.Text = languageSelect.GetString("lbCancel")
			
			'Text
			'lbTWT22
			fmCCWT22.Text = languageSelect.GetString("fmTWT22")
			' Label
			'lbTW21Text2-5
			lbCW22Text3.Text = languageSelect.GetString("lbTW21Text2")
			' The export page reuses the import page's keys, shifted one label down. Changing a
			' lbTW21 text therefore changes both pages.
			lbCW22Text4.Text = languageSelect.GetString("lbTW21Text3")
			lbCW22Text5.Text = languageSelect.GetString("lbTW21Text4")
			lbCW22Text6.Text = languageSelect.GetString("lbTW21Text5")
			'lbTW22Text8
			lbCW22Text8.Text = languageSelect.GetString("lbTW22Text8")
			'lbTW22Text91
			lbCW22Text9.Text = languageSelect.GetString("lbTW22Text91")
			'fmCW22CB1
			fmCW22CB1.Text = languageSelect.GetString("fmCW22CB1")
			'lbCancel
			bCW22Abort.Text = languageSelect.GetString("lbCancel")
			
			'Button
			'lbTW22Save
			bCW22Save.Text = languageSelect.GetString("lbTW22Save")
			' Clears the designer default "TextBox1" so no error text is present at start.
			fmIrdaError.Text = ""
		End Sub
		
		''' <summary>
		''' Main zeigt denselben Assistenten mehrmals und wählt die Seite vor ShowDialog. Mono blendet
		''' dabei die vorige Seite nicht aus, daher bleibt beim Anzeigen nur die gewählte sichtbar.
		''' </summary>
		Private Sub TransferWizzard_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
			For Each Page As TabPage In TabControl1.TabPages
				CType(Page, Control).Visible = Page Is TabControl1.SelectedTab
			Next
		End Sub
	End Class
End Namespace
