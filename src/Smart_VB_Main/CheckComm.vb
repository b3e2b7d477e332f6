' Clicking the button passes fmCOM's text and the two ID fields to Main.ComPortOpen.
Namespace Smart_VB_Main
Public Class CheckComm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing in this form assigns these, so they start at zero when first passed.
    ''' </summary>
    Dim ShortID As Integer
    Dim LongID As Integer

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call Main.ComPortOpen(fmCOM.Text, ShortID, LongID)
    End Sub
End Class
End Namespace
