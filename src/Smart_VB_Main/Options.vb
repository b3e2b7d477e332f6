Namespace Smart_VB_Main
''' <summary>
''' Modaler Einstellungsdialog (Main.mOptions_Click): Pfad, COM-Port, Logdatei, Bluetooth und
''' Übertragungsgeschwindigkeit.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Public Class Options
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbPath As System.Windows.Forms.Label
    Friend WithEvents fmsPath As System.Windows.Forms.TextBox
    Friend WithEvents lbCOM As System.Windows.Forms.Label
    Friend WithEvents fmCOM As System.Windows.Forms.TextBox
    Friend WithEvents fmLogfile As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Created disabled and hidden, so the user cannot change it here, although Options_Load still
    ''' sets its caption.
    ''' </summary>
    Friend WithEvents bluetooth As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The three speed buttons share the form as their container, so checking one clears the other
    ''' two.
    ''' </summary>
    Friend WithEvents lbCommSpeedFast As System.Windows.Forms.RadioButton
    Friend WithEvents lbCommSpeedNormal As System.Windows.Forms.RadioButton
    Friend WithEvents lbCommSpeedSlow As System.Windows.Forms.RadioButton
    ''' <summary>
    ''' Its DialogResult of OK, and AcceptButton for Enter, close the dialog without a click
    ''' handler; fmCancel does the same with Cancel and Escape.
    ''' </summary>
    Friend WithEvents fmOK As System.Windows.Forms.Button
    Friend WithEvents fmCancel As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.lbPath = New System.Windows.Forms.Label
        Me.fmsPath = New System.Windows.Forms.TextBox
        Me.lbCOM = New System.Windows.Forms.Label
        Me.fmCOM = New System.Windows.Forms.TextBox
        Me.fmLogfile = New System.Windows.Forms.CheckBox
        Me.bluetooth = New System.Windows.Forms.CheckBox
        Me.lbCommSpeedFast = New System.Windows.Forms.RadioButton
        Me.lbCommSpeedNormal = New System.Windows.Forms.RadioButton
        Me.lbCommSpeedSlow = New System.Windows.Forms.RadioButton
        Me.fmOK = New System.Windows.Forms.Button
        Me.fmCancel = New System.Windows.Forms.Button
        Me.lbPath.SetBounds(8, 8, 120, 20)
        Me.fmsPath.SetBounds(136, 8, 200, 20)
        Me.lbCOM.SetBounds(8, 36, 120, 20)
        Me.fmCOM.SetBounds(136, 36, 200, 20)
        Me.fmLogfile.SetBounds(8, 64, 160, 20)
        Me.bluetooth.SetBounds(176, 64, 160, 20)
        Me.bluetooth.Enabled = False
        Me.bluetooth.Visible = False
        Me.lbCommSpeedFast.SetBounds(8, 92, 104, 20)
        Me.lbCommSpeedNormal.SetBounds(120, 92, 104, 20)
        Me.lbCommSpeedSlow.SetBounds(232, 92, 104, 20)
        Me.fmOK.SetBounds(88, 124, 80, 24)
        Me.fmOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.fmCancel.SetBounds(176, 124, 80, 24)
        Me.fmCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.AcceptButton = Me.fmOK
        Me.CancelButton = Me.fmCancel
        Me.ClientSize = New System.Drawing.Size(344, 156)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lbPath, Me.fmsPath, Me.lbCOM, Me.fmCOM, Me.fmLogfile, Me.bluetooth, Me.lbCommSpeedFast, Me.lbCommSpeedNormal, Me.lbCommSpeedSlow, Me.fmOK, Me.fmCancel})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Options"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    End Sub

    Private Sub Options_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions come from the resources tied to the Dictionary type on every load. GetString
        ' returns Nothing for a missing key, which leaves that control without text.
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))
        Me.Text = rm.GetString("mOptions")
        lbPath.Text = rm.GetString("lbPath")
        lbCOM.Text = rm.GetString("lbCOM")
        fmLogfile.Text = rm.GetString("lbLogfile")
        bluetooth.Text = rm.GetString("lbBluetooth")
        lbCommSpeedFast.Text = rm.GetString("lbCommSpeedFast")
        lbCommSpeedNormal.Text = rm.GetString("lbCommSpeedNormal")
        lbCommSpeedSlow.Text = rm.GetString("lbCommSpeedSlow")
        fmOK.Text = rm.GetString("lbOK")
        fmCancel.Text = rm.GetString("lbCancel")
    End Sub
End Class
End Namespace
