Namespace Smart_VB_Main
''' <summary>
''' Modaler Dialog mit Programmname und Version (Main.mAbout_Click).
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Public Class About
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbVersion As System.Windows.Forms.Label
    ''' <summary>
    ''' Pressing this button or Enter closes the dialog with OK, since it sets DialogResult and is
    ''' the AcceptButton.
    ''' </summary>
    Friend WithEvents fmOK As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.lbVersion = New System.Windows.Forms.Label
        Me.fmOK = New System.Windows.Forms.Button
        Me.lbVersion.Location = New System.Drawing.Point(8, 8)
        Me.lbVersion.Size = New System.Drawing.Size(272, 40)
        Me.fmOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.fmOK.Location = New System.Drawing.Point(104, 56)
        Me.fmOK.Size = New System.Drawing.Size(80, 24)
        Me.AcceptButton = Me.fmOK
        Me.ClientSize = New System.Drawing.Size(288, 88)
        Me.Controls.Add(Me.lbVersion)
        Me.Controls.Add(Me.fmOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    End Sub

    Private Sub About_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Caption and button text are looked up by key in the resources tied to the Dictionary
        ' type.
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))
        Me.Text = rm.GetString("mAbout")
        fmOK.Text = rm.GetString("lbOK")
        ' vbCrLf puts the version on a second line of the label.
        lbVersion.Text = Application.ProductName & vbCrLf & "Version " & Application.ProductVersion
    End Sub
End Class
End Namespace
