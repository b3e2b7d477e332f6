Namespace Smart_VB_Main
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class changePWD
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents fmoldPWD As System.Windows.Forms.TextBox
    Friend WithEvents fmnewPWD1 As System.Windows.Forms.TextBox
    Friend WithEvents fmnewPWD2 As System.Windows.Forms.TextBox
    Friend WithEvents lboldPWD As System.Windows.Forms.Label
    Friend WithEvents lbnewPWD1 As System.Windows.Forms.Label
    Friend WithEvents lbnewPWD2 As System.Windows.Forms.Label
    Friend WithEvents fmCancel As System.Windows.Forms.Button
    Friend WithEvents fmOK As System.Windows.Forms.Button
    Friend WithEvents fmDeletePW As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.fmoldPWD = New System.Windows.Forms.TextBox
        Me.fmnewPWD1 = New System.Windows.Forms.TextBox
        Me.fmnewPWD2 = New System.Windows.Forms.TextBox
        Me.lboldPWD = New System.Windows.Forms.Label
        Me.lbnewPWD1 = New System.Windows.Forms.Label
        Me.lbnewPWD2 = New System.Windows.Forms.Label
        Me.fmCancel = New System.Windows.Forms.Button
        Me.fmOK = New System.Windows.Forms.Button
        Me.fmDeletePW = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'fmoldPWD
        '
        Me.fmoldPWD.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.fmoldPWD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fmoldPWD.Location = New System.Drawing.Point(176, 24)
        Me.fmoldPWD.Name = "fmoldPWD"
        Me.fmoldPWD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.fmoldPWD.TabIndex = 0
        Me.fmoldPWD.Text = ""
        '
        'fmnewPWD1
        '
        Me.fmnewPWD1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.fmnewPWD1.Location = New System.Drawing.Point(176, 72)
        Me.fmnewPWD1.Name = "fmnewPWD1"
        Me.fmnewPWD1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.fmnewPWD1.TabIndex = 1
        Me.fmnewPWD1.Text = ""
        '
        'fmnewPWD2
        '
        Me.fmnewPWD2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.fmnewPWD2.Location = New System.Drawing.Point(176, 96)
        Me.fmnewPWD2.Name = "fmnewPWD2"
        Me.fmnewPWD2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.fmnewPWD2.TabIndex = 2
        Me.fmnewPWD2.Text = ""
        '
        'lboldPWD
        '
        Me.lboldPWD.Location = New System.Drawing.Point(16, 24)
        Me.lboldPWD.Name = "lboldPWD"
        Me.lboldPWD.Size = New System.Drawing.Size(160, 23)
        Me.lboldPWD.TabIndex = 3
        Me.lboldPWD.Text = "Label1"
        Me.lboldPWD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbnewPWD1
        '
        Me.lbnewPWD1.Location = New System.Drawing.Point(16, 72)
        Me.lbnewPWD1.Name = "lbnewPWD1"
        Me.lbnewPWD1.Size = New System.Drawing.Size(160, 23)
        Me.lbnewPWD1.TabIndex = 4
        Me.lbnewPWD1.Text = "Label2"
        Me.lbnewPWD1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbnewPWD2
        '
        Me.lbnewPWD2.Location = New System.Drawing.Point(16, 96)
        Me.lbnewPWD2.Name = "lbnewPWD2"
        Me.lbnewPWD2.Size = New System.Drawing.Size(160, 23)
        Me.lbnewPWD2.TabIndex = 5
        Me.lbnewPWD2.Text = "Label3"
        Me.lbnewPWD2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmCancel
        '
        Me.fmCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.fmCancel.Location = New System.Drawing.Point(160, 144)
        Me.fmCancel.Name = "fmCancel"
        Me.fmCancel.Size = New System.Drawing.Size(80, 23)
        Me.fmCancel.TabIndex = 7
        Me.fmCancel.Text = "Cancel"
        '
        'fmOK
        '
        Me.fmOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.fmOK.Location = New System.Drawing.Point(64, 144)
        Me.fmOK.Name = "fmOK"
        Me.fmOK.Size = New System.Drawing.Size(80, 23)
        Me.fmOK.TabIndex = 6
        Me.fmOK.Text = "OK"
        '
        'fmDeletePW
        '
        Me.fmDeletePW.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.fmDeletePW.Location = New System.Drawing.Point(64, 176)
        Me.fmDeletePW.Name = "fmDeletePW"
        Me.fmDeletePW.Size = New System.Drawing.Size(176, 23)
        Me.fmDeletePW.TabIndex = 8
        Me.fmDeletePW.Text = "Delete Password"
        '
        'changePWD
        '
        Me.AcceptButton = Me.fmOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.fmCancel
        Me.ClientSize = New System.Drawing.Size(290, 213)
        Me.Controls.Add(Me.fmDeletePW)
        Me.Controls.Add(Me.fmCancel)
        Me.Controls.Add(Me.fmOK)
        Me.Controls.Add(Me.lbnewPWD2)
        Me.Controls.Add(Me.lbnewPWD1)
        Me.Controls.Add(Me.lboldPWD)
        Me.Controls.Add(Me.fmnewPWD2)
        Me.Controls.Add(Me.fmnewPWD1)
        Me.Controls.Add(Me.fmoldPWD)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "changePWD"
        Me.Text = "changePWD"
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
