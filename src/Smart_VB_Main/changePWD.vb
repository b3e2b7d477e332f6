' Password-change form that loads its captions from a resource table and checks each of three
' password boxes when focus leaves it. checkPW only shows a message on bad input and does not keep
' focus or clear the box.
Namespace Smart_VB_Main
Public Class changePWD

    Private Sub changePWD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DefText As New System.Resources.ResourceManager(GetType(Dictionary))

        Me.Text = DefText.GetString("lbchangePWD")
        lboldPWD.Text = DefText.GetString("lboldPWD")
        lbnewPWD1.Text = DefText.GetString("lbnewPWD1")
        lbnewPWD2.Text = DefText.GetString("lbnewPWD2")
        fmCancel.Text = DefText.GetString("lbCancel")
        fmOK.Text = DefText.GetString("lbOK")
        fmDeletePW.Text = DefText.GetString("lbDeletePW")
    End Sub

    Private Sub fmDeletePW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles fmDeletePW.Click
        ' Puts the same three-character value in all three boxes, which passes checkPW.
        fmoldPWD.Text = "000"
        fmnewPWD1.Text = "000"
        fmnewPWD2.Text = "000"
    End Sub

    Private Sub fmoldPWD_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmoldPWD.Leave
        checkPW(fmoldPWD.Text)
    End Sub
    Private Sub fmnewPWD1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmnewPWD1.Leave
        checkPW(fmnewPWD1.Text)
    End Sub
    Private Sub fmnewPWD2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles fmnewPWD2.Leave
        checkPW(fmnewPWD2.Text)
    End Sub

    Private Sub checkPW(ByVal PW As String)
        Dim i As Integer
        Dim j As Integer
        Dim DefText As New System.Resources.ResourceManager(GetType(Dictionary))

        ' Input longer than three characters is rejected at once; an empty box passes because
        ' every loop pass is skipped.
        If Len(PW) > 3 Then
            MsgBox(DefText.GetString("changePWDError"))
            Exit Sub
        Else
            For j = 1 To 3
                ' Guards shorter input: for "A1", j = 3 is skipped.
                If Len(PW) >= j Then
                    i = Asc(Mid(PW, j, 1))
                    ' Accepts codes 48–57 (digits) and 65–90 (A–Z); lowercase "a" (97) fails.
                    If ((i < 48) Or (i > 57)) And ((i < 65) Or (i > 90)) Then
                        MsgBox(DefText.GetString("changePWDError"))
                        ' Reports once per call even when several characters are invalid.
                        Exit For
                    End If
                End If
            Next
        End If
    End Sub


End Class
End Namespace
