Namespace Smart_VB_Main
''' <summary>
''' Modaler Editor der Drehmomentkennlinie (Smart.lbEditCharacteristics_Click): V(n) und V(n+22) sind
''' Low- und High-Byte des Kennlinienpunkts pL(170+n), n = 0..21 (Main.FormToParameter.vb).
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Public Class profiling
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Hidden text box: InitializeComponent adds it to the form with Visible = False, so it is
    ''' never laid out or shown.
    ''' </summary>
    Friend myStandardPath As New System.Windows.Forms.TextBox
    ''' <summary>
    ''' Forty-four spinners. InitializeComponent places V(n) at x 72 and V(n+22) at x 144, both in
    ''' row n at y = 8 + n * 24; for example V05 and V27 sit at y 128, and row 21 ends at y 532,
    ''' inside the 540-pixel client height. Each spinner has Minimum 30 and steps by 5, and its
    ''' Maximum stays at the NumericUpDown default.
    ''' </summary>
    Friend V00 As New System.Windows.Forms.NumericUpDown, V01 As New System.Windows.Forms.NumericUpDown, V02 As New System.Windows.Forms.NumericUpDown, V03 As New System.Windows.Forms.NumericUpDown, V04 As New System.Windows.Forms.NumericUpDown, V05 As New System.Windows.Forms.NumericUpDown, V06 As New System.Windows.Forms.NumericUpDown, V07 As New System.Windows.Forms.NumericUpDown, V08 As New System.Windows.Forms.NumericUpDown, V09 As New System.Windows.Forms.NumericUpDown, V10 As New System.Windows.Forms.NumericUpDown, V11 As New System.Windows.Forms.NumericUpDown, V12 As New System.Windows.Forms.NumericUpDown, V13 As New System.Windows.Forms.NumericUpDown, V14 As New System.Windows.Forms.NumericUpDown, V15 As New System.Windows.Forms.NumericUpDown, V16 As New System.Windows.Forms.NumericUpDown, V17 As New System.Windows.Forms.NumericUpDown, V18 As New System.Windows.Forms.NumericUpDown, V19 As New System.Windows.Forms.NumericUpDown, V20 As New System.Windows.Forms.NumericUpDown, V21 As New System.Windows.Forms.NumericUpDown, V22 As New System.Windows.Forms.NumericUpDown, V23 As New System.Windows.Forms.NumericUpDown, V24 As New System.Windows.Forms.NumericUpDown, V25 As New System.Windows.Forms.NumericUpDown, V26 As New System.Windows.Forms.NumericUpDown, V27 As New System.Windows.Forms.NumericUpDown, V28 As New System.Windows.Forms.NumericUpDown, V29 As New System.Windows.Forms.NumericUpDown, V30 As New System.Windows.Forms.NumericUpDown, V31 As New System.Windows.Forms.NumericUpDown, V32 As New System.Windows.Forms.NumericUpDown, V33 As New System.Windows.Forms.NumericUpDown, V34 As New System.Windows.Forms.NumericUpDown, V35 As New System.Windows.Forms.NumericUpDown, V36 As New System.Windows.Forms.NumericUpDown, V37 As New System.Windows.Forms.NumericUpDown, V38 As New System.Windows.Forms.NumericUpDown, V39 As New System.Windows.Forms.NumericUpDown, V40 As New System.Windows.Forms.NumericUpDown, V41 As New System.Windows.Forms.NumericUpDown, V42 As New System.Windows.Forms.NumericUpDown, V43 As New System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' Its DialogResult is OK and it is the AcceptButton, so a click or Enter closes the modal form
    ''' and ShowDialog returns OK.
    ''' </summary>
    Friend WithEvents fmOK As New System.Windows.Forms.Button
    ''' <summary>
    ''' Its DialogResult is Cancel and it is the CancelButton, so a click or Escape closes the form
    ''' with Cancel.
    ''' </summary>
    Friend WithEvents fmCancel As New System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Dim V() As System.Windows.Forms.NumericUpDown = {V00, V01, V02, V03, V04, V05, V06, V07, V08, V09, V10, V11, V12, V13, V14, V15, V16, V17, V18, V19, V20, V21, V22, V23, V24, V25, V26, V27, V28, V29, V30, V31, V32, V33, V34, V35, V36, V37, V38, V39, V40, V41, V42, V43}
        Dim n As Integer
        Dim lb As System.Windows.Forms.Label
        For n = 0 To 21
            lb = New System.Windows.Forms.Label
            lb.SetBounds(8, 8 + n * 24, 56, 20)
            lb.Text = Format(n, "00")
            Me.Controls.Add(lb)
            V(n).SetBounds(72, 8 + n * 24, 64, 20)
            V(n + 22).SetBounds(144, 8 + n * 24, 64, 20)
            ' Grenzen und Schritt wie die Punktfelder V00..V43 in Smart.InitializeComponentPart6.Designer.vb.
            V(n).Minimum = 30
            V(n + 22).Minimum = 30
            V(n).Increment = 5
            V(n + 22).Increment = 5
        Next n
        Me.Controls.AddRange(V)
        myStandardPath.Visible = False
        Me.Controls.Add(myStandardPath)
        fmOK.SetBounds(224, 8, 80, 24)
        fmOK.DialogResult = System.Windows.Forms.DialogResult.OK
        fmCancel.SetBounds(224, 40, 80, 24)
        fmCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Controls.Add(fmOK)
        Me.Controls.Add(fmCancel)
        Me.AcceptButton = fmOK
        Me.CancelButton = fmCancel
        Me.ClientSize = New System.Drawing.Size(312, 540)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "profiling"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    End Sub

    Private Sub profiling_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Captions are looked up by key in the resources tied to the Dictionary type each time the
        ' form loads. A missing key returns Nothing, which leaves that caption empty.
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))
        Me.Text = rm.GetString("lbCharacteristics")
        fmOK.Text = rm.GetString("lbOK")
        fmCancel.Text = rm.GetString("lbCancel")
    End Sub
End Class
End Namespace
