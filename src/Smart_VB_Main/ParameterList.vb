Namespace Smart_VB_Main
''' <summary>
''' Liste aller Parameter (Nummer, Wert), von Main.MenuItem1_Click gefüllt. Schließen versteckt
''' das Fenster nur, da Main dieselbe Instanz wieder zeigt.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Public Class ParameterList
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the form in details view with columns Nr and Value; this form adds no rows itself.
    ''' </summary>
    Friend WithEvents fmParameterList As System.Windows.Forms.ListView

    Private Sub InitializeComponent()
        Me.fmParameterList = New System.Windows.Forms.ListView
        Me.fmParameterList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fmParameterList.View = System.Windows.Forms.View.Details
        Me.fmParameterList.FullRowSelect = True
        Me.fmParameterList.Columns.Add("Nr", 60)
        Me.fmParameterList.Columns.Add("Value", 100)
        Me.ClientSize = New System.Drawing.Size(200, 400)
        Me.Controls.Add(Me.fmParameterList)
        Me.Name = "ParameterList"
        Me.ShowInTaskbar = False
    End Sub

    Private Sub ParameterList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))
        Me.Text = rm.GetString("lbParameterlist")
    End Sub

    Private Sub ParameterList_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Cancelling the close keeps the form and its rows alive, so the same instance can be
        ' shown again after Hide.
        e.Cancel = True
        Me.Hide()
    End Sub
End Class
End Namespace
