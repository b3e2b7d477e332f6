' Builds the Wizzard form, frees its designer components on disposal, and declares shared status
' bytes plus per-form integer and string arrays.
Imports Microsoft.VisualBasic.DateAndTime
Imports System
Imports System.IO.Ports


Namespace Smart_VB_Main
Partial Public Class Wizzard
    Inherits System.Windows.Forms.Form

    Shared IRDAOK As Byte = 1
    Shared IRDAFailed As Byte = 0


   
    Public TimerType As Integer = 1
    Public TimerCount As Integer = 0
    Dim pL(300) As Integer
    Dim SmartCodeUpdate As Integer = 0
    ''' <summary>
    ''' VB bounds are inclusive upper limits, so this holds 51×51×51×3 = 397,953 integers.
    ''' </summary>
    Dim PP(50, 50, 50, 2) As Integer
    Dim PN(50, 50) As String

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, not from the finalizer path.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
End Namespace
