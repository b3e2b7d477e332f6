Namespace Smart_VB_Main
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Register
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents fmCancel As System.Windows.Forms.Button
    Friend WithEvents fmOK As System.Windows.Forms.Button
    Friend WithEvents fmSoftwareCode As System.Windows.Forms.TextBox
    Friend WithEvents fmSerialNo As System.Windows.Forms.TextBox
    Friend WithEvents lbSoftwareCode As System.Windows.Forms.Label
    Friend WithEvents lbSerialNo As System.Windows.Forms.Label
    Friend WithEvents lbGetSerialNo As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lbSoftwareCode = New System.Windows.Forms.Label
        Me.fmSoftwareCode = New System.Windows.Forms.TextBox
        Me.fmCancel = New System.Windows.Forms.Button
        Me.fmOK = New System.Windows.Forms.Button
        Me.lbSerialNo = New System.Windows.Forms.Label
        Me.fmSerialNo = New System.Windows.Forms.TextBox
        Me.lbGetSerialNo = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lbSoftwareCode
        '
        Me.lbSoftwareCode.Location = New System.Drawing.Point(8, 16)
        Me.lbSoftwareCode.Name = "lbSoftwareCode"
        Me.lbSoftwareCode.Size = New System.Drawing.Size(136, 23)
        Me.lbSoftwareCode.TabIndex = 16
        Me.lbSoftwareCode.Text = "Software Code:"
        Me.lbSoftwareCode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmSoftwareCode
        '
        Me.fmSoftwareCode.Location = New System.Drawing.Point(152, 16)
        Me.fmSoftwareCode.Name = "fmSoftwareCode"
        Me.fmSoftwareCode.ReadOnly = True
        Me.fmSoftwareCode.Size = New System.Drawing.Size(152, 20)
        Me.fmSoftwareCode.TabIndex = 4
        Me.fmSoftwareCode.TabStop = False
        Me.fmSoftwareCode.Text = "TextBox1"
        '
        'fmCancel
        '
        Me.fmCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.fmCancel.Location = New System.Drawing.Point(168, 128)
        Me.fmCancel.Name = "fmCancel"
        Me.fmCancel.TabIndex = 3
        Me.fmCancel.Text = "Cancel"
        '
        'fmOK
        '
        Me.fmOK.Location = New System.Drawing.Point(80, 128)
        Me.fmOK.Name = "fmOK"
        Me.fmOK.TabIndex = 2
        Me.fmOK.Text = "OK"
        '
        'lbSerialNo
        '
        Me.lbSerialNo.Location = New System.Drawing.Point(8, 48)
        Me.lbSerialNo.Name = "lbSerialNo"
        Me.lbSerialNo.Size = New System.Drawing.Size(136, 23)
        Me.lbSerialNo.TabIndex = 21
        Me.lbSerialNo.Text = "Serial No.:"
        Me.lbSerialNo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'fmSerialNo
        '
        Me.fmSerialNo.Location = New System.Drawing.Point(152, 48)
        Me.fmSerialNo.Name = "fmSerialNo"
        Me.fmSerialNo.Size = New System.Drawing.Size(152, 20)
        Me.fmSerialNo.TabIndex = 1
        Me.fmSerialNo.Text = ""
        '
        'lbGetSerialNo
        '
        Me.lbGetSerialNo.Location = New System.Drawing.Point(8, 80)
        Me.lbGetSerialNo.Name = "lbGetSerialNo"
        Me.lbGetSerialNo.Size = New System.Drawing.Size(296, 40)
        Me.lbGetSerialNo.TabIndex = 22
        Me.lbGetSerialNo.Text = "Please send an E-Mail with the Software Code  to info@vendor.example to get a Serial" & _
            " No."
        Me.lbGetSerialNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Register
        '
        Me.AcceptButton = Me.fmOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.fmCancel
        Me.ClientSize = New System.Drawing.Size(314, 157)
        Me.Controls.Add(Me.lbGetSerialNo)
        Me.Controls.Add(Me.lbSerialNo)
        Me.Controls.Add(Me.fmSerialNo)
        Me.Controls.Add(Me.lbSoftwareCode)
        Me.Controls.Add(Me.fmSoftwareCode)
        Me.Controls.Add(Me.fmCancel)
        Me.Controls.Add(Me.fmOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Register"
        Me.ShowInTaskbar = False
        Me.Text = "Register"
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
