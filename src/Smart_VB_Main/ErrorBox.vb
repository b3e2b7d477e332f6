Namespace Smart_VB_Main
''' <summary>
''' Nicht modale Meldung eines Kommunikationsfehlers (Main.IrdaError, Info.Infoupdate, History).
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Public Class ErrorBox
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbError As System.Windows.Forms.Label
    Friend WithEvents fmOK As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.lbError = New System.Windows.Forms.Label
        Me.fmOK = New System.Windows.Forms.Button
        Me.lbError.Location = New System.Drawing.Point(8, 8)
        Me.lbError.Size = New System.Drawing.Size(272, 48)
        Me.fmOK.Location = New System.Drawing.Point(104, 64)
        Me.fmOK.Size = New System.Drawing.Size(80, 24)
        Me.ClientSize = New System.Drawing.Size(288, 96)
        Me.Controls.Add(Me.lbError)
        Me.Controls.Add(Me.fmOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ErrorBox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Error"
    End Sub

    ''' <summary>
    ''' Captions come from the Dictionary resources when the form loads. Before Load the form shows
    ''' only the designer caption "Error". The label reads key lbCommError and the button reads
    ''' lbOK.
    ''' </summary>
    Private Sub ErrorBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))
        lbError.Text = rm.GetString("lbCommError")
        fmOK.Text = rm.GetString("lbOK")
    End Sub

    ''' <summary>
    ''' Close only dismisses this non-modal form.
    ''' </summary>
    Private Sub fmOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmOK.Click
        Me.Close()
    End Sub
End Class
End Namespace
