' Loads a version table from a line-based file into shared arrays, converts firmware numbers to
' and from dotted text, and pushes a parameter value into a form control of any of four control
' types. It also splits a smartcode into divisor, remainder and page count using a divisor built
' from identity words, and joins them back into two bytes. The Parameter class supplies the
' name/value items that the combo box path binds to.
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
                ' Only VerID is cleared, for indices 0 to 100; VerBez, VerType, VerStd and the
                ' value arrays keep whatever they held before.
                VerID(x) = 0
            Next


            Try
                ModellDatei = File.OpenText("\\fileserver.example\IRDA\SMARTCON_Ver\Ver.dat")
                s = ModellDatei.ReadLine
                x = 0
                ' This counter is the column index in VerValID and VerValBez for "W" lines. Each
                ' "P" line sets it back to 1, so a version's values fill columns 1, 2, 3 and so
                ' on.
                bCurrentVersion = 1
                Do While Not s Is Nothing
                    ' On a "P" line, characters 2–6 give the ID, and the name starts at character
                    ' 8 and drops the last 15 characters. The 7th character from the end gives the
                    ' type, and the last five characters give the standard value. Each "P" line
                    ' moves the row index x to the next slot, starting at 1.
                    If Microsoft.VisualBasic.Left(s, 1) = "P" Then
                        x = x + 1
                        VerID(x) = Val(Mid(s, 2, 5))
                        VerBez(x) = Mid(s, 8, Len(s) - 15)
                        VerType(x) = Val(Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Right(s, 7), 1))
                        VerStd(x) = Val(Microsoft.VisualBasic.Right(s, 5))
                        bCurrentVersion = 1
                    End If
                    ' A "W" line is stored under the row of the latest "P" line. A "W" line that
                    ' comes before any "P" line lands in row 0.
                    If Microsoft.VisualBasic.Left(s, 1) = "W" Then
                        ' Versions-Value ID Liste laden
                        VerValID(x, bCurrentVersion) = Val(Mid(s, 8, 5))
                        VerValBez(x, bCurrentVersion) = Mid(s, 14, Len(s))
                        bCurrentVersion += 1
                    End If
                    s = ModellDatei.ReadLine
                Loop
            Catch e As Exception
                ' If reading fails, entries 0 and 1 are zeroed so that the table reads as empty.
                VerID(0) = 0
                VerID(1) = 0
            Finally
                If Not ModellDatei Is Nothing Then ModellDatei.Close()
            End Try

        End Sub

        Public Function FirmwareToString(ByVal Firmware As Long) As String

            Dim FirmwareStr As String
            FirmwareStr = Format$(Firmware, "0")
            ' Inserts a point before the last three digits, so 12345 becomes "12.345". Values with
            ' three or fewer digits, such as 345, stay as they are.
            If Len(FirmwareStr) > 3 Then FirmwareStr = Mid$(FirmwareStr, 1, Len(FirmwareStr) - 3) & "." & Mid$(FirmwareStr, Len(FirmwareStr) - 2, 3)
            Return FirmwareStr

        End Function
        Public Function FirmwareToInteger(ByVal FirmwareString As String) As Long

            Dim x As Integer
            Dim FirmwareStr As String
            Dim TempStr As String
            If FirmwareString = "" Then Return 0
            FirmwareStr = FirmwareString
            ' For numeric text, "12345" is returned as is, while "12.345" is scaled by 1000 to
            ' 12345 and "12.3" to 12300.
            If IsNumeric(FirmwareStr) Then
                If (Val(FirmwareStr) = Int(Val(FirmwareStr))) Then
                    Return Val(FirmwareStr)
                Else
                    Return Val(FirmwareStr) * 1000
                End If
            End If
            TempStr = ""
            ' Text that is not numeric keeps only its digits, so "1.2.3" becomes 123 and "V1.2a"
            ' becomes 12.
            For x = 1 To Len(FirmwareStr)
                If IsNumeric(Mid$(FirmwareStr, x, 1)) Then TempStr = TempStr & Mid$(FirmwareStr, x, 1)
            Next
            Return Val(TempStr)

        End Function

        Public Function SetParameterToForm(ByVal Feld As System.Windows.Forms.Control, ByRef SetToValue As Object) As Object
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
                ' The range is widened first because setting Value outside Minimum..Maximum
                ' throws.
                If TempNum.Maximum < SetToValue Then TempNum.Maximum = SetToValue
                If TempNum.Minimum > SetToValue Then TempNum.Minimum = SetToValue
                TempNum.Value = SetToValue
            End If
            Dim TempText As System.Windows.Forms.TextBox
            If TypeOf Feld Is System.Windows.Forms.ComboBox Then
                TempCombo = CType(Feld, System.Windows.Forms.ComboBox)
                TempCombo.SelectedValue = Int(SetToValue)
                ' If the value is not among the list items, the list is rebuilt as copies of the
                ' existing items plus a "???" entry carrying the value. This lets the value still
                ' be shown and selected. The rebuild expects every item to be a Parameter.
                If TempCombo.SelectedValue <> SetToValue Then
                    Dim TempPara As Parameter = TempCombo.SelectedItem
                    For x As Integer = 0 To TempCombo.Items.Count - 1
                        TempPara = TempCombo.Items.Item(x)
                        TempArr.Add(New Parameter(TempPara.Name, TempPara.Value))
                    Next
                    TempArr.Add(New Parameter("???", SetToValue))
                    TempCombo.DataSource = TempArr
                    TempCombo.DisplayMember = "Name"
                    TempCombo.ValueMember = "Value"
                    TempCombo.SelectedValue = Int(SetToValue)
                End If
            End If
            If TypeOf Feld Is System.Windows.Forms.TextBox Then
                TempText = CType(Feld, System.Windows.Forms.TextBox)
                TempText.Text = SetToValue
            End If
            ' The return value is always 0, whatever the control type.
            Return 0

        End Function

        ''' <summary>
        ''' Die Zugriffsmasken ap() stehen einmal in CustomerWizzard.SetaP (gleiche oldAc..cuPar);
        ''' Main übernimmt sie von dort.
        ''' </summary>
        Public Sub SetaP()
            CustomerWizzard.SetaP()
            ' Copies into Main's own ap starting at index 0, so ap must be at least as long as the
            ' source array.
            CustomerWizzard.ap.CopyTo(ap, 0)
        End Sub

        ''' <summary>
        ''' Smartcode ab Firmware_Smartcodes: drei Worte p97/p98/p99, an die Identität gebunden.
        ''' Die Ableitung des Geräts steht nicht im Code; angenommen ist, was die Namen sagen:
        ''' Code = PageCount * Divisor + Rest, der Divisor (1..65535) aus der Identität
        ''' (ElCode 29/30, ElSerie 48/49/58/59) gebildet. SmartcodeOld macht das rückgängig.
        ''' </summary>
        Public Sub SmartcodeNew(ByVal CodeLow As Integer, ByVal CodeHigh As Integer, ByVal ElCodeL As Integer, ByVal ElCodeH As Integer, ByVal ElSerie1 As Integer, ByVal ElSerie2 As Integer, ByVal ElSerie3 As Integer, ByVal ElSerie4 As Integer, ByRef Divisor As Integer, ByRef Rest As Integer, ByRef PageCount As Integer)
            ' The two 16-bit words form one code. For example, CodeLow 5 and CodeHigh 1 give
            ' 65541.
            Dim Code As Long = CLng(CodeLow) + CLng(CodeHigh) * 65536
            Divisor = SmartcodeDivisor(ElCodeL, ElCodeH, ElSerie1, ElSerie2, ElSerie3, ElSerie4)
            ' With a divisor of 4661, a code of 65541 gives Rest 287 and PageCount 14.
            Rest = CInt(Code Mod Divisor)
            PageCount = CInt(Code \ Divisor)
        End Sub

        ''' <summary>
        ''' Gibt den Smartcode in der alten Form zurück: Low-Byte (p98) und High-Byte (p99).
        ''' </summary>
        Public Sub SmartcodeOld(ByVal Divisor As Integer, ByVal Rest As Integer, ByVal PageCount As Integer, ByVal ElCodeL As Integer, ByVal ElCodeH As Integer, ByVal ElSerie1 As Integer, ByVal ElSerie2 As Integer, ByVal ElSerie3 As Integer, ByVal ElSerie4 As Integer, ByRef CodeLowByte As Integer, ByRef CodeHighByte As Integer)
            Dim Code As Long = CLng(PageCount) * Divisor + Rest
            ' Only bits 0–15 of the rebuilt code are returned, split into a low byte and a high
            ' byte. The identity parameters are not read here.
            CodeLowByte = CInt(Code Mod 256)
            CodeHighByte = CInt((Code \ 256) Mod 256)
        End Sub

        Private Function SmartcodeDivisor(ByVal ElCodeL As Integer, ByVal ElCodeH As Integer, ByVal ElSerie1 As Integer, ByVal ElSerie2 As Integer, ByVal ElSerie3 As Integer, ByVal ElSerie4 As Integer) As Integer
            ' All six words are XORed together and masked to 16 bits, then reduced mod 65535 and
            ' increased by 1, so the result is always in 1..65535 and never zero. For example,
            ' 0x1234 (4660) gives 4661, and both 0 and 0xFFFF give 1.
            Return ((ElCodeL Xor ElCodeH Xor ElSerie1 Xor ElSerie2 Xor ElSerie3 Xor ElSerie4) And &HFFFF) Mod 65535 + 1
        End Function

    End Class

    ''' <summary>
    ''' This is the name/value item used as a combo box data source. DisplayMember "Name" and
    ''' ValueMember "Value" bind to its two read-only properties.
    ''' </summary>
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
