Namespace Smart_VB_Main
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CheckComm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents fmCOM As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Parameter As System.Windows.Forms.DomainUpDown
    Friend WithEvents Value As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.fmCOM = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Parameter = New System.Windows.Forms.DomainUpDown()
        Me.Value = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'fmCOM
        '
        Me.fmCOM.Location = New System.Drawing.Point(16, 16)
        Me.fmCOM.Name = "fmCOM"
        Me.fmCOM.TabIndex = 0
        Me.fmCOM.Text = "COM5"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(120, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(144, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Open COM Port"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(120, 48)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(144, 23)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Close COM Port"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(120, 80)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(144, 23)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "Read Parameter"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(120, 112)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(144, 23)
        Me.Button4.TabIndex = 4
        Me.Button4.Text = "Write Parameter"
        '
        'Parameter
        '
        Me.Parameter.Location = New System.Drawing.Point(40, 80)
        Me.Parameter.Name = "Parameter"
        Me.Parameter.Size = New System.Drawing.Size(72, 20)
        Me.Parameter.TabIndex = 5
        Me.Parameter.Text = "DomainUpDown1"
        '
        'Value
        '
        Me.Value.Location = New System.Drawing.Point(272, 80)
        Me.Value.Name = "Value"
        Me.Value.Size = New System.Drawing.Size(64, 20)
        Me.Value.TabIndex = 6
        Me.Value.Text = "TextBox1"
        '
        'CheckComm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(424, 271)
        Me.Controls.Add(Me.Value)
        Me.Controls.Add(Me.Parameter)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.fmCOM)
        Me.Name = "CheckComm"
        Me.Text = "CheckComm"
        Me.ResumeLayout(False)
    End Sub
End Class
End Namespace
