' Registration dialog: on load it localizes its captions and shows the result of
' Main.GetMainBoardID as the software code. OK accepts the typed serial number only if it is
' numeric and non-negative, and Main.GetSecretCode returns non-zero for it.
Option Strict On
Option Explicit On 

Namespace Smart_VB_Main
Public Class Register
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie alle Initialisierungen nach dem Aufruf von InitializeComponent() hinzu.

    End Sub

    Public Sub Beschriftung()
        ' GetString returns Nothing for a missing key, which leaves that caption empty.
        Dim MyDictionary As New Resources.ResourceManager(GetType(Dictionary))
        Me.Text = MyDictionary.GetString("lbRegister")
        Me.lbSerialNo.Text = MyDictionary.GetString("lbSerialNo")
        Me.lbSoftwareCode.Text = MyDictionary.GetString("lbSoftwareCode")
        Me.lbGetSerialNo.Text = MyDictionary.GetString("lbGetSerialNo")
        Me.fmOK.Text = myDictionary.GetString("lbOK")
        Me.fmCancel.Text = myDictionary.GetString("lbCancel")
    End Sub
    Private Sub Register_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Beschriftung()
        Me.fmSoftwareCode.Text = Main.GetMainBoardID(0, 0, 0, 0, 0, 0, 0, 0)
    End Sub

    Private Sub fmOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fmOK.Click
        ' Or does not short-circuit, so all three tests run; "abc" gives Val 0 and fails only
        ' IsNumeric, while "-5" fails the first test.
        If Val(Me.fmSerialNo.Text) < 0 Or Val(Me.fmSerialNo.Text) > Long.MaxValue Or Not IsNumeric(Me.fmSerialNo.Text) Then
            MsgBox("Die Eingegeben Seriennummer ist nicht korrekt")
        ElseIf Me.fmSerialNo.Text <> "" And Not Main.GetSecretCode(CLng(Me.fmSerialNo.Text)) = 0 Then
            ' Setting DialogResult closes the modal form and returns OK to the caller.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            MsgBox("Die Eingegeben Seriennummer ist nicht korrekt")
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
       MsgBox(Main.GetSecretCode(CLng(Me.fmSerialNo.Text)))
    End Sub

   
End Class
End Namespace
