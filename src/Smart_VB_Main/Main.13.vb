Imports System.IO

Namespace Smart_VB_Main
    Partial Public Class Main
        Inherits System.Windows.Forms.Form

        Public Sub SetVer()
            Dim ModellDatei As StreamReader
            Dim x As Integer = 0
            Dim s As String
            Dim bCurrentVersion As Integer
            'Initialisieren

            For x = 0 To 100
                VerID(x) = 0
                x += 1
            Next


            Try
                ModellDatei = File.OpenText("\\fileserver.example\IRDA\SMARTCON_Ver\Ver.dat")
                s = ModellDatei.ReadLine
                x = 0
                bCurrentVersion = 1
                Do While Not s Is Nothing
                    If Microsoft.VisualBasic.Left(s, 1) = "P" Then
                        x = x + 1
                        VerID(x) = Val(Mid(s, 2, 5))
                        ' Line layout: "P", a 5-digit ID in columns 2-6, the name from column 8,
                        ' then 7 trailing columns whose first holds the type and whose last 5 hold
                        ' the standard value. For a 30-character line the name is columns 8-22.
                        VerBez(x) = Mid(s, 8, Len(s) - 15)
                        VerType(x) = Val(Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(s, 7), 1))
                        VerStd(x) = Val(Microsoft.VisualBasic.Right(s, 5))
                        bCurrentVersion = 1
                    End If
                    If Microsoft.VisualBasic.Left(s, 1) = "W" Then
                        ' Versions-Value ID Liste laden
                        VerValID(x, bCurrentVersion) = Val(Mid(s, 8, 5))
                        VerValBez(x, bCurrentVersion) = Mid(s, 14, Len(s))
                        bCurrentVersion += 1
                    End If
                    s = ModellDatei.ReadLine
                Loop
            Catch e As Exception
                ' Any open or parse failure leaves the first entries at 0.
                VerID(0) = 0
                VerID(1) = 0
            Finally
                ' This runs in Finally so the file is closed even when parsing throws.
                If Not ModellDatei Is Nothing Then ModellDatei.Close()
            End Try

        End Sub

        Public Function FirmwareToString(ByVal Firmware As Long) As String

            Dim FirmwareStr As String
            FirmwareStr = Format$(Firmware, "0")
            ' Only values with more than 3 digits get a dot, so 12345 gives "12.345" and 999 stays
            ' "999".
            If Len(FirmwareStr) > 3 Then FirmwareStr = Mid$(FirmwareStr, 1, Len(FirmwareStr) - 3) & "." & Mid$(FirmwareStr, Len(FirmwareStr) - 2, 3)
            Return FirmwareStr

        End Function
        Public Function FirmwareToInteger(ByVal FirmwareString As String) As Long

            Dim x As Integer
            Dim FirmwareStr As String
            Dim TempStr As String
            If FirmwareString = "" Then Return 0
            FirmwareStr = FirmwareString
            If IsNumeric(FirmwareStr) Then
                If (Val(FirmwareStr) = Int(Val(FirmwareStr))) Then
                    Return Val(FirmwareStr)
                Else
                    ' A decimal string counts as major.minor, so "12.345" gives 12345.
                    Return Val(FirmwareStr) * 1000
                End If
            End If
            TempStr = ""
            ' Other text keeps only its digits, so "V12.345" gives 12345.
            For x = 1 To Len(FirmwareStr)
                If IsNumeric(Mid$(FirmwareStr, x, 1)) Then TempStr = TempStr & Mid$(FirmwareStr, x, 1)
            Next
            Return Val(TempStr)

        End Function

        Public Function SetParameterToForm(ByVal Feld As System.Windows.Forms.Control, ByRef SetToValue) As Object
            'Läd einen Integerwert Parameter in ein Formularfeld

            Dim TempArr As New ArrayList
            Dim TempCheck As System.Windows.Forms.CheckBox
            Dim TempCombo As System.Windows.Forms.ComboBox

            If TypeOf Feld Is System.Windows.Forms.CheckBox Then
                TempCheck = CType(Feld, System.Windows.Forms.CheckBox)
                TempCheck.Checked = CBool(SetToValue)
            End If
            Dim TempNum As System.Windows.Forms.NumericUpDown
            If TypeOf Feld Is System.Windows.Forms.NumericUpDown Then
                TempNum = CType(Feld, System.Windows.Forms.NumericUpDown)
                ' Value outside Minimum..Maximum throws, so the range is widened before assigning.
                If TempNum.Maximum < SetToValue Then TempNum.Maximum = SetToValue
                If TempNum.Minimum > SetToValue Then TempNum.Minimum = SetToValue
                TempNum.Value = SetToValue
            End If
            Dim TempText As System.Windows.Forms.TextBox
            If TypeOf Feld Is System.Windows.Forms.ComboBox Then
                TempCombo = CType(Feld, System.Windows.Forms.ComboBox)
                TempCombo.SelectedValue = Int(SetToValue)
                ' The value is not among the items, so the list is rebuilt with an extra "???"
                ' entry holding it. Every item must be a Parameter for the copy to work.
                If TempCombo.SelectedValue <> SetToValue Then
                    Dim TempPara As Parameter = TempCombo.SelectedItem
                    For x As Integer = 0 To TempCombo.Items.Count - 1
                        TempPara = TempCombo.Items.Item(x)
                        TempArr.Add(New Parameter(TempPara.Name, TempPara.Value))
                    Next
                    TempArr.Add(New Parameter("???", SetToValue))
                    TempCombo.DataSource = TempArr
                    ' These strings must match the Parameter property names.
                    TempCombo.DisplayMember = "Name"
                    TempCombo.ValueMember = "Value"
                    TempCombo.SelectedValue = Int(SetToValue)
                End If
            End If
            If TypeOf Feld Is System.Windows.Forms.TextBox Then
                TempText = CType(Feld, System.Windows.Forms.TextBox)
                TempText.Text = SetToValue
            End If
            ' Always returns 0.
            Return 0

        End Function

    End Class

    Public Class Parameter
        Private myName As String
        Private myValue As Integer


        Public Sub New(ByVal strName As String, ByVal Value As Integer)
            myName = strName
            myValue = Value
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return (myName)
            End Get
        End Property

        Public ReadOnly Property Value() As Integer
            Get
                Return (myValue)
            End Get
        End Property
    End Class


End Namespace
