Namespace Smart_VB_Main
''' <summary>
''' Statusfenster (MDI-Kind); Main zeigt und versteckt es beim Start, seine Lage steht in smart.ini.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Public Class Status
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.ClientSize = New System.Drawing.Size(248, 80)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Status"
        Me.ShowInTaskbar = False
        Me.Text = "Status"
    End Sub

    Public Sub Beschriftung()
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))
        Me.Text = rm.GetString("lbStatus")
    End Sub
    Private Sub Status_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Beschriftung()
    End Sub
End Class
End Namespace
