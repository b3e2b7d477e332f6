Namespace Smart_VB_Main
''' <summary>
''' Modaler Smartcode-Dialog (Smart.lbCodes_Click): die beiden Codeworte und die Identität
''' (ElCode, ElSerie); SmartcodeValuechange listet die Funktionen, deren Bits fmSmartcodeLow hält.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Public Class Smartcode_generate
    Inherits System.Windows.Forms.Form

    Friend lbSmartcodeLow As New System.Windows.Forms.Label
    ''' <summary>
    ''' WithEvents lets the ValueChanged handler below rebuild fmFeatures. InitializeComponent caps
    ''' this field at 65535, so its bits fit in positions 0..15.
    ''' </summary>
    Friend WithEvents fmSmartcodeLow As New System.Windows.Forms.NumericUpDown
    Friend lbSmartcodeHigh As New System.Windows.Forms.Label
    Friend WithEvents fmSmartcodeHigh As New System.Windows.Forms.NumericUpDown
    Friend lbElCode As New System.Windows.Forms.Label
    Friend fmElCodeL As New System.Windows.Forms.TextBox, fmElCodeH As New System.Windows.Forms.TextBox
    Friend lbElSerie As New System.Windows.Forms.Label
    Friend fmElSerie1 As New System.Windows.Forms.TextBox, fmElSerie2 As New System.Windows.Forms.TextBox
    Friend fmElSerie3 As New System.Windows.Forms.TextBox, fmElSerie4 As New System.Windows.Forms.TextBox
    Friend fmFeatures As New System.Windows.Forms.ListBox
    ''' <summary>
    ''' This button's DialogResult of OK closes the dialog, and the caller copies both smartcodes
    ''' back only in that case.
    ''' </summary>
    Friend WithEvents fmOK As New System.Windows.Forms.Button
    Friend WithEvents fmCancel As New System.Windows.Forms.Button

    Private Sub InitializeComponent()
        lbSmartcodeLow.SetBounds(8, 8, 120, 20)
        fmSmartcodeLow.SetBounds(136, 8, 80, 20)
        fmSmartcodeLow.Maximum = 65535
        lbSmartcodeHigh.SetBounds(8, 34, 120, 20)
        fmSmartcodeHigh.SetBounds(136, 34, 80, 20)
        fmSmartcodeHigh.Maximum = 65535
        lbElCode.SetBounds(8, 60, 120, 20)
        fmElCodeL.SetBounds(136, 60, 60, 20)
        fmElCodeH.SetBounds(200, 60, 60, 20)
        lbElSerie.SetBounds(8, 86, 120, 20)
        fmElSerie1.SetBounds(136, 86, 60, 20)
        fmElSerie2.SetBounds(200, 86, 60, 20)
        fmElSerie3.SetBounds(264, 86, 60, 20)
        fmElSerie4.SetBounds(328, 86, 60, 20)
        fmFeatures.SetBounds(8, 114, 380, 120)
        fmOK.SetBounds(216, 242, 80, 24)
        fmOK.DialogResult = System.Windows.Forms.DialogResult.OK
        fmCancel.SetBounds(304, 242, 80, 24)
        fmCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Controls.AddRange(New System.Windows.Forms.Control() {lbSmartcodeLow, fmSmartcodeLow, lbSmartcodeHigh, fmSmartcodeHigh, lbElCode, fmElCodeL, fmElCodeH, lbElSerie, fmElSerie1, fmElSerie2, fmElSerie3, fmElSerie4, fmFeatures, fmOK, fmCancel})
        Me.AcceptButton = fmOK
        Me.CancelButton = fmCancel
        Me.ClientSize = New System.Drawing.Size(396, 274)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Smartcode_generate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    End Sub

    ''' <summary>
    ''' Captions come from the Dictionary resources when the form loads, after the caller has
    ''' already filled in the fields.
    ''' </summary>
    Private Sub Smartcode_generate_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))
        Me.Text = rm.GetString("lbSmartcode")
        lbSmartcodeLow.Text = rm.GetString("lbSmartcodeLow")
        lbSmartcodeHigh.Text = rm.GetString("lbSmartcodeHigh")
        lbElCode.Text = rm.GetString("lbElCode")
        lbElSerie.Text = rm.GetString("lbElSerie")
        fmOK.Text = rm.GetString("lbOK")
        fmCancel.Text = rm.GetString("lbCancel")
    End Sub

    ''' <summary>
    ''' Clears the list, then adds one resource string for each set bit. Example: Value 5 sets bits
    ''' 0 and 2, so Hex gives "1" and "4", padded to the keys "Smartcode0x0001" and
    ''' "Smartcode0x0004".
    ''' </summary>
    Public Sub SmartcodeValuechange()
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))
        Dim i As Integer
        fmFeatures.Items.Clear()
        For i = 0 To 15
            If (CInt(fmSmartcodeLow.Value) And (1 << i)) <> 0 Then fmFeatures.Items.Add(rm.GetString("Smartcode0x" & Hex(1 << i).PadLeft(4, "0"c)))
        Next i
    End Sub

    ''' <summary>
    ''' Setting Value to the value it already holds raises no event, so callers also invoke
    ''' SmartcodeValuechange directly.
    ''' </summary>
    Private Sub fmSmartcodeLow_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmSmartcodeLow.ValueChanged
        SmartcodeValuechange()
    End Sub
End Class
End Namespace
