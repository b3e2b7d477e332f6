Namespace Smart_VB_Main
''' <summary>
''' Historie des Antriebs (MDI-Kind). Aktualisieren öffnet fmComPort, liest die Einträge mit
''' Main.IRDAReadHistory und listet Ereignis und Zeit; ein Lesefehler zeigt ErrorBox wie
''' Info.Infoupdate. Die reduzierte Ansicht (fmmyHistoryFullVisible nicht gesetzt) liest die
''' ersten 10 Einträge, die volle Ansicht 100.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Public Class History
    Inherits System.Windows.Forms.Form

    Friend WithEvents fmUpdate As System.Windows.Forms.Button
    Friend WithEvents fmComPort As System.Windows.Forms.TextBox
    Friend WithEvents fmmyHistoryFullVisible As System.Windows.Forms.CheckBox
    Friend WithEvents HistoryText As System.Windows.Forms.ListBox

    ''' <summary>
    ''' Main.ComPortOpen and Main.IRDAReadHistory return this value on success. Any other value
    ''' counts as a failure.
    ''' </summary>
    Private Shared IRDAOK As Byte = 1

    Private Sub InitializeComponent()
        Me.fmUpdate = New System.Windows.Forms.Button
        Me.fmComPort = New System.Windows.Forms.TextBox
        Me.fmmyHistoryFullVisible = New System.Windows.Forms.CheckBox
        Me.HistoryText = New System.Windows.Forms.ListBox
        Me.fmUpdate.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.fmUpdate.Location = New System.Drawing.Point(80, 152)
        Me.fmUpdate.Size = New System.Drawing.Size(88, 24)
        Me.fmComPort.Visible = False
        Me.fmmyHistoryFullVisible.Visible = False
        Me.HistoryText.Anchor = CType(15, System.Windows.Forms.AnchorStyles)
        Me.HistoryText.Location = New System.Drawing.Point(8, 8)
        Me.HistoryText.Size = New System.Drawing.Size(232, 136)
        Me.ClientSize = New System.Drawing.Size(248, 179)
        Me.ControlBox = False
        Me.Controls.Add(Me.HistoryText)
        Me.Controls.Add(Me.fmComPort)
        Me.Controls.Add(Me.fmmyHistoryFullVisible)
        Me.Controls.Add(Me.fmUpdate)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "History"
        Me.ShowInTaskbar = False
    End Sub

    ''' <summary>
    ''' Sets the window caption and the update button text from the Dictionary resources. It is
    ''' Public, so callers can run it again outside Load.
    ''' </summary>
    Public Sub Beschriftung()
        Dim rm As New Resources.ResourceManager(GetType(Dictionary))
        Me.Text = rm.GetString("lbHistory")
        fmUpdate.Text = rm.GetString("lbUpdate")
    End Sub
    Private Sub History_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Beschriftung()
    End Sub

    ''' <summary>
    ''' Opens the port named in the hidden fmComPort box, then reads the history entry by entry.
    ''' Each entry becomes one list row, so index 4 shows as "05  event  time".
    ''' </summary>
    Public Sub Historyupdate()
        Dim ShortId, LongId, HistoryValue, HistoryTime, i As Integer
        Dim Text As String
        HistoryText.Items.Clear()
        If (Main.ComPortOpen(fmComPort.Text, ShortId, LongId) = IRDAOK) Then
            ' Unchecked reads indices 0 to 9, which is 10 entries. Checked reads 0 to 99, which is
            ' 100 entries.
            For i = 0 To IIf(fmmyHistoryFullVisible.Checked, 99, 9)
                ' The first failed read jumps to FAILED. Rows added before it stay in the list.
                If (Main.IRDAReadHistory(i, HistoryValue, HistoryTime) <> IRDAOK) Then GoTo FAILED
                ' Ohne Text für das Ereignis steht seine Nummer da.
                Text = Main.TranslateHistory(HistoryValue)
                If Text Is Nothing Then Text = Format(HistoryValue, "0")
                HistoryText.Items.Add(Format(i + 1, "00") & "  " & Text & "  " & Main.TranslateHistoryTime(HistoryTime))
            Next i
            Call Main.IRDAComPortClose()
            Exit Sub
        End If
' Reached when opening the port fails or a read fails. The error form is shown non-modally and the
' port is closed here as well.
FAILED:
        Dim errbox As New ErrorBox
        errbox.Show()
        Call Main.IRDAComPortClose()
    End Sub

    Private Sub fmUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmUpdate.Click
        Call Historyupdate()
    End Sub
End Class
End Namespace
