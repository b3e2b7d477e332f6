Namespace Smart_VB_Main
Partial Public Class Info
    Inherits System.Windows.Forms.Form

    'Die Form überschreibt den Löschvorgang der Basisklasse, um Komponenten zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    Friend WithEvents fmUpdate As System.Windows.Forms.Button
    Friend WithEvents fmComPort As System.Windows.Forms.TextBox
    Friend WithEvents InfoText As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.fmUpdate = New System.Windows.Forms.Button
        Me.fmComPort = New System.Windows.Forms.TextBox
        Me.InfoText = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'fmUpdate
        '
        Me.fmUpdate.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.fmUpdate.Location = New System.Drawing.Point(72, 152)
        Me.fmUpdate.Name = "fmUpdate"
        Me.fmUpdate.Size = New System.Drawing.Size(88, 24)
        Me.fmUpdate.TabIndex = 2
        Me.fmUpdate.Text = "Button1"
        '
        'fmComPort
        '
        Me.fmComPort.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.fmComPort.Location = New System.Drawing.Point(20, 152)
        Me.fmComPort.Name = "fmComPort"
        Me.fmComPort.Size = New System.Drawing.Size(40, 20)
        Me.fmComPort.TabIndex = 4
        Me.fmComPort.Text = "TextBox1"
        Me.fmComPort.Visible = False
        '
        'InfoText
        '
        Me.InfoText.AcceptsReturn = True
        Me.InfoText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.InfoText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.InfoText.Location = New System.Drawing.Point(8, 8)
        Me.InfoText.Multiline = True
        Me.InfoText.Name = "InfoText"
        Me.InfoText.ReadOnly = True
        Me.InfoText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.InfoText.Size = New System.Drawing.Size(232, 136)
        Me.InfoText.TabIndex = 5
        Me.InfoText.Text = ""
        '
        'Info
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(248, 179)
        Me.ControlBox = False
        Me.Controls.Add(Me.InfoText)
        Me.Controls.Add(Me.fmComPort)
        Me.Controls.Add(Me.fmUpdate)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Info"
        Me.ShowInTaskbar = False
        Me.Text = "Info"
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
