' Holds helper routines of the main form: three-character codes packed into integers (base 37 for
' the KKS form, base 36 for passwords) and unpacked again, binary-string formatting, and decoding
' of compressed history times and history error texts. A registration path reads the motherboard
' serial number over WMI and folds it into eight bytes. From those bytes GetSecretCode and
' GetSerialNo build the same 64-bit key, so a serial number and a user code convert into each
' other only on the same board. mRegister_Click feeds the entered serial through GetSecretCode
' into myUserCode before calling SecuritySettings. The remaining handlers open the wizard dialogs,
' and SetCommSpeed and the IRDA helpers wrap the comm object.
Imports System.Resources

Namespace Smart_VB_Main
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Packs up to three characters into one base-37 number, with the first character most
    ''' significant: space is 0, '0'..'9' are 1..10 and 'A'..'Z' are 11..36. Example "A1 ":
    ''' 11*37=407, then (407+2)*37=15133, then plus 0 gives 15133. ConvKKSParamToForm reverses it.
    ''' </summary>
    Public Function ConvKKSFormToParam(ByVal KKSString As String) As Integer
        Dim KKSstr As String
        Dim WorkChar As Integer
        Dim ReturnValue As Integer
        Dim WorkString As String

        KKSstr = KKSString

        ReturnValue = 0

        '=== get first char ===

        If Len(KKSstr) > 0 Then
            WorkString = Mid$(KKSstr, 1, 1)
        Else
            ' A position beyond the end of the string counts as a space, so short input is padded
            ' on the right with zero digits.
            WorkString = " "
        End If

        ' The digit range starts at 47, so '/' yields 0 like a space. A character that matches no
        ' branch leaves WorkChar unchanged, which here is its initial 0.
        If Asc(WorkString) = 32 Then
            WorkChar = 0
        ElseIf Asc(WorkString) >= 47 And Asc(WorkString) <= 57 Then
            WorkChar = Asc(WorkString) - 47
        ElseIf Asc(WorkString) >= 65 And Asc(WorkString) <= 90 Then
            WorkChar = Asc(WorkString) - 54
        End If

        ReturnValue = WorkChar * 37

        '=== get second char ===

        If Len(KKSstr) > 1 Then
            WorkString = Mid$(KKSstr, 2, 1)
        Else
            WorkString = " "
        End If

        If Asc(WorkString) = 32 Then
            WorkChar = 0
        ElseIf Asc(WorkString) >= 47 And Asc(WorkString) <= 57 Then
            WorkChar = Asc(WorkString) - 47
        ElseIf Asc(WorkString) >= 65 And Asc(WorkString) <= 90 Then
            WorkChar = Asc(WorkString) - 54
        End If

        ReturnValue = (ReturnValue + WorkChar) * 37

        '=== get third char ===

        If Len(KKSstr) > 2 Then
            WorkString = Mid$(KKSstr, 3, 1)
        Else
            WorkString = " "
        End If

        If Asc(WorkString) = 32 Then
            WorkChar = 0
        ElseIf Asc(WorkString) >= 47 And Asc(WorkString) <= 57 Then
            WorkChar = Asc(WorkString) - 47
        ElseIf Asc(WorkString) >= 65 And Asc(WorkString) <= 90 Then
            WorkChar = Asc(WorkString) - 54
        End If

        ReturnValue = ReturnValue + WorkChar

        ConvKKSFormToParam = ReturnValue
    End Function

    ''' <summary>
    ''' Unpacks a ConvKKSFormToParam value by repeated Mod 37, taking the least significant digit
    ''' first, so the characters are joined in reverse order at the end. Example 15133: 15133 Mod
    ''' 37=0 gives " ", 409 Mod 37=2 gives "1", and (409-2)/37=11 gives "A", so the result is "A1 ".
    ''' </summary>
    Public Function ConvKKSParamToForm(ByVal KKSVal As Integer) As String
        Dim WorkValue As Integer
        Dim WorkChar As Integer

        Dim FirstChar As String = ""
        Dim SecondChar As String = ""
        Dim ThirdChar As String = ""

        '=== get first char ===
        WorkValue = KKSVal Mod 37
        ' Subtracting the remainder before dividing makes the quotient exact, so the Double result
        ' of / converts to Integer without rounding.
        WorkChar = (KKSVal - WorkValue) / 37

        If WorkValue = 0 Then FirstChar = " "
        ' Digits 1..10 map back to '0'..'9' by adding 47, and 11 and above map to 'A' onward by
        ' adding 54.
        If WorkValue >= 1 And WorkValue <= 10 Then FirstChar = Chr(WorkValue + 47)
        If WorkValue >= 11 Then FirstChar = Chr(WorkValue + 54)

        '=== get second char ===
        WorkValue = WorkChar Mod 37
        If WorkValue = 0 Then SecondChar = " "
        If WorkValue >= 1 And WorkValue <= 10 Then SecondChar = Chr(WorkValue + 47)
        If WorkValue >= 11 Then SecondChar = Chr(WorkValue + 54)

        '=== get third char ===
        WorkValue = (WorkChar - WorkValue) / 37
        ' The top digit is not reduced Mod 37, so only values from 0 to 50652 map back to the
        ' character set used by ConvKKSFormToParam.
        If WorkValue = 0 Then ThirdChar = " "
        If WorkValue >= 1 And WorkValue <= 10 Then ThirdChar = Chr(WorkValue + 47)
        If WorkValue >= 11 Then ThirdChar = Chr(WorkValue + 54)

        ConvKKSParamToForm = ThirdChar & SecondChar & FirstChar
    End Function

    ''' <summary>
    ''' Base-36 code in which '0'..'9' give 0..9 and 'A'..'Z' give 10..35. Example "1A2": 1*36=36,
    ''' then (36+10)*36=1656, then plus 2 gives 1658. There is no space digit: a missing position
    ''' becomes " ", which matches neither test, so WorkChar keeps the previous position's value (0
    ''' for the first position).
    ''' </summary>
    Public Shared Function ConvPasswordFormToParam(ByVal PWString As String) As Integer
        Dim WorkValue As Integer
        Dim WorkChar As Integer
        Dim WorkString As String = ""

        WorkValue = 0
        '=== get first char ===

        If Len(PWString) > 0 Then
            WorkString = Mid$(PWString, 1, 1)
        Else
            WorkString = " "
        End If

        If Asc(WorkString) >= 47 And Asc(WorkString) <= 57 Then WorkChar = Asc(WorkString) - 48
        If Asc(WorkString) >= 65 And Asc(WorkString) <= 90 Then WorkChar = Asc(WorkString) - 55

        WorkValue = WorkChar * 36

        '=== get second char ===

        If Len(PWString) > 1 Then
            WorkString = Mid$(PWString, 2, 1)
        Else
            WorkString = " "
        End If

        If Asc(WorkString) >= 47 And Asc(WorkString) <= 57 Then WorkChar = Asc(WorkString) - 48
        If Asc(WorkString) >= 65 And Asc(WorkString) <= 90 Then WorkChar = Asc(WorkString) - 55

        WorkValue = (WorkValue + WorkChar) * 36

        '=== get third char ===

        If Len(PWString) > 2 Then
            WorkString = Mid$(PWString, 3, 1)
        Else
            WorkString = " "
        End If

        If Asc(WorkString) >= 47 And Asc(WorkString) <= 57 Then WorkChar = Asc(WorkString) - 48
        If Asc(WorkString) >= 65 And Asc(WorkString) <= 90 Then WorkChar = Asc(WorkString) - 55

        WorkValue = WorkValue + WorkChar
        ConvPasswordFormToParam = WorkValue
    End Function

    ''' <summary>
    ''' Inverse of ConvPasswordFormToParam by repeated Mod 36. Example 1658: Mod 36=2 gives "2", 46
    ''' Mod 36=10 gives "A", and (46-10)/36=1 gives "1", so the result is "1A2". Every digit from 0
    ''' to 35 has a character, so no position becomes a space.
    ''' </summary>
    Public Shared Function ConvPasswordParamToForm(ByVal PWVal As Integer) As String
        Dim WorkValue As Integer
        Dim WorkChar As Integer

        Dim FirstChar As String = ""
        Dim SecondChar As String = ""
        Dim ThirdChar As String = ""

        '=== get first char ===
        WorkValue = PWVal Mod 36
        WorkChar = (PWVal - WorkValue) / 36

        If WorkValue >= 0 And WorkValue <= 9 Then FirstChar = Chr(WorkValue + 48)
        If WorkValue >= 10 Then FirstChar = Chr(WorkValue + 55)

        '=== get second char ===
        WorkValue = WorkChar Mod 36
        If WorkValue >= 0 And WorkValue <= 9 Then SecondChar = Chr(WorkValue + 48)
        If WorkValue >= 10 Then SecondChar = Chr(WorkValue + 55)

        '=== get third char ===
        WorkValue = (WorkChar - WorkValue) / 36
        If WorkValue >= 0 And WorkValue <= 9 Then ThirdChar = Chr(WorkValue + 48)
        If WorkValue >= 10 Then ThirdChar = Chr(WorkValue + 55)

        ConvPasswordParamToForm = ThirdChar & SecondChar & FirstChar
    End Function

    ''' <summary>
    ''' Opens the wizard modally with its COM field filled from myCOM.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mWizzard.Click
        Dim WizzardForm As Wizzard
        WizzardForm = New Wizzard
        WizzardForm.fmMyCom.Text = myCOM
        WizzardForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Tests whether val/2 is whole (even gives "0"), halves val with Int and prepends each bit.
    ''' The Do loop runs at least once, so 0 gives "0". Example 5 gives "101", which is padded to
    ''' "00000101".
    ''' </summary>
    Function ConvertDecimalToBinary(ByVal val As Byte) As String
        Dim vali As Integer
        Dim res As String = ""

        Do
            res = IIf((val / 2) = Int(val / 2), "0", "1") & res
            val = Int(val / 2)
        Loop Until val = 0

        ' This loop only pads; eight passes are always enough because a Byte never needs more than
        ' eight bits.
        For vali = 1 To 8
            If (Len(res) < 8) Then res = "0" & res
        Next vali

        ConvertDecimalToBinary = res
    End Function

    ''' <summary>
    ''' Same halving method for non-negative values, padded to at least 16 digits; a value of 65536
    ''' or more comes out longer than 16 characters.
    ''' </summary>
    Function ConvertDecimalToBinaryDouble(ByVal val As Int32) As String
        Dim vali As Integer
        Dim res As String = ""

        Do
            res = IIf((val / 2) = Int(val / 2), "0", "1") & res
            val = Int(val / 2)
        Loop Until val = 0

        For vali = 1 To 16
            If (Len(res) < 16) Then res = "0" & res
        Next vali

        ConvertDecimalToBinaryDouble = res
    End Function

    ''' <summary>
    ''' Same halving method, padded to 32 digits, which covers every non-negative Int32.
    ''' </summary>
    Function ConvertDecimalToBinaryInt32(ByVal val As Int32) As String
        Dim vali As Integer
        Dim res As String = ""

        Do
            res = IIf((val / 2) = Int(val / 2), "0", "1") & res
            val = Int(val / 2)
        Loop Until val = 0

        For vali = 1 To 32
            If (Len(res) < 32) Then res = "0" & res
        Next vali

        ConvertDecimalToBinaryInt32 = res
    End Function

    ''' <summary>
    ''' Reads the low bit with And 1, and shifts right with the sign bit masked off, which acts as
    ''' an unsigned shift. Negative values therefore also reach 0 and print as their 64-bit
    ''' two's-complement pattern; for example, -1 gives 64 ones.
    ''' </summary>
    Function ConvertDecimalToBinaryInt64(ByVal val As Int64) As String
        Dim vali As Integer
        Dim res As String = ""

        Do
            res = IIf((val And 1L) = 0, "0", "1") & res
            val = (val >> 1) And &H7FFFFFFFFFFFFFFFL
        Loop Until val = 0

        For vali = 1 To 64
            If (Len(res) < 64) Then res = "0" & res
        Next vali

        ConvertDecimalToBinaryInt64 = res
    End Function

    ''' <summary>
    ''' Reads the resource string whose key is "HistoryError" followed by the code, for example
    ''' "HistoryError12", from the resources tied to the Dictionary type. ResourceManager returns
    ''' Nothing when the key is absent.
    ''' </summary>
    Public Function TranslateHistory(ByVal Val As Integer) As String
        Dim reader As New ResourceManager(GetType(Dictionary))
        Return reader.GetString("HistoryError" & Format(Val, "0"))
    End Function

    ''' <summary>
    ''' Decodes a compressed duration whose step grows with the value: below 600 the step is 1 s; up
    ''' to 899 it is 10 s from 600 s; up to 2279 it is 1 min from 1 h; up to 3575 it is 10 min from
    ''' 1 day; up to 5735 it is 1 h from 10 days; up to 9999 it is 12 h from 100 days. Each range
    ''' starts where the previous one ends. Values of 10000 and above give "".
    ''' </summary>
    Public Function TranslateHistoryTime(ByVal Val As Integer) As String
        Dim Days As Integer
        Dim Hrs As Integer
        Dim Mins As Integer
        Dim Secs As Integer
        Dim WorkTime As Long

        If Val < 600 Then
            WorkTime = Val
            ' Larger units are subtracted in turn; here days and hours are always 0, so 125 gives
            ' "02m 05s".
            Days = Int((WorkTime) / 3600 / 24)
            Hrs = Int((WorkTime - Days * 3600 * 24) / 3600)
            Mins = Int((WorkTime - Days * 3600 * 24 - Hrs * 3600) / 60)
            Secs = (WorkTime - Days * 3600 * 24 - Hrs * 3600 - Mins * 60) Mod (60)
            Return Format(Mins, "00") & "m " & Format(Secs, "00") & "s"
        ElseIf Val < 900 Then
            ' Example 750: 600+10*150 = 2100 s, which gives "35m 00s"; 899 gives 3590 s, which is
            ' "59m 50s".
            WorkTime = 600 + 10 * (Val - 600)
            Days = Int((WorkTime) / 3600 / 24)
            Hrs = Int((WorkTime - Days * 3600 * 24) / 3600)
            Mins = Int((WorkTime - Days * 3600 * 24 - Hrs * 3600) / 60)
            Secs = (WorkTime - Days * 3600 * 24 - Hrs * 3600 - Mins * 60) Mod (60)
            Return Format(Mins, "00") & "m " & Format(Secs, "00") & "s"
        ElseIf Val < 2280 Then
            ' Example 1000: 3600+60*100 = 9600 s, which gives "02h 40m"; 2279 gives 86340 s, which
            ' is "23h 59m".
            WorkTime = 3600 + 60 * (Val - 900)
            Days = Int((WorkTime) / 3600 / 24)
            Hrs = Int((WorkTime - Days * 3600 * 24) / 3600)
            Mins = Int((WorkTime - Days * 3600 * 24 - Hrs * 3600) / 60)
            Secs = (WorkTime - Days * 3600 * 24 - Hrs * 3600 - Mins * 60) Mod (60)
            Return Format(Hrs, "00") & "h " & Format(Mins, "00") & "m"
        ElseIf Val < 3576 Then
            ' Example 3000: 86400+600*720 = 518400 s, exactly 6 days, which gives "06d 00h". From
            ' this range on, minutes are not shown.
            WorkTime = 86400 + 600 * (Val - 2280)
            Days = Int((WorkTime) / 3600 / 24)
            Hrs = Int((WorkTime - Days * 3600 * 24) / 3600)
            Mins = Int((WorkTime - Days * 3600 * 24 - Hrs * 3600) / 60)
            Secs = (WorkTime - Days * 3600 * 24 - Hrs * 3600 - Mins * 60) Mod (60)
            Return Format(Days, "00") & "d " & Format(Hrs, "00") & "h"
        ElseIf Val < 5736 Then
            ' Example 3576 gives 864000 s, which is "10d 00h".
            WorkTime = 864000 + 3600 * (Val - 3576)
            Days = Int((WorkTime) / 3600 / 24)
            Hrs = Int((WorkTime - Days * 3600 * 24) / 3600)
            Mins = Int((WorkTime - Days * 3600 * 24 - Hrs * 3600) / 60)
            Secs = (WorkTime - Days * 3600 * 24 - Hrs * 3600 - Mins * 60) Mod (60)
            Return Format(Days, "00") & "d " & Format(Hrs, "00") & "h"
        ElseIf Val < 10000 Then
            System.Diagnostics.Debug.WriteLine(Val)
            ' Example 9999: 8640000+43200*4263 = 192801600 s, which gives "2231d 12h". The "00"
            ' format sets only a minimum width, so longer day counts print in full.
            WorkTime = 8640000 + 43200 * (Val - 5736)
            Days = Int((WorkTime) / 3600 / 24)
            Hrs = Int((WorkTime - Days * 3600 * 24) / 3600)
            Mins = Int((WorkTime - Days * 3600 * 24 - Hrs * 3600) / 60)
            Secs = (WorkTime - Days * 3600 * 24 - Hrs * 3600 - Mins * 60) Mod (60)
            Return Format(Days, "00") & "d " & Format(Hrs, "00") & "h"
        Else
            WorkTime = 0
            Return ""

        End If

    End Function

    ''' <summary>
    ''' Always closes the IRDA port first, then sets timeouts for myCommSpeed 1, 2 or 3, with larger
    ''' values for higher settings. Any other value leaves the port closed and sets no timeouts.
    ''' </summary>
    Public Sub SetCommSpeed()
        IRDAComPortClose()
        If myCommSpeed = 1 Then
            IRDASet_Timeouts(10, 12, 0, 0, 0)
        End If
        If myCommSpeed = 2 Then
            IRDASet_Timeouts(15, 20, 0, 0, 0)
        End If
        If myCommSpeed = 3 Then
            IRDASet_Timeouts(30, 30, 0, 0, 0)
        End If

    End Sub

    ''' <summary>
    ''' Acts only on OK. CLng throws if the entered text is not a number. mySerialNo and myUserCode
    ''' are both set before SecuritySettings runs.
    ''' </summary>
    Private Sub mRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mRegister.Click
        Dim RegisterForm As Register
        RegisterForm = New Register
        RegisterForm.ShowDialog()
        If RegisterForm.DialogResult = Windows.Forms.DialogResult.OK Then
            mySerialNo = CLng(RegisterForm.fmSerialNo.Text)
            myUserCode = GetSecretCode(CLng(RegisterForm.fmSerialNo.Text))
            SecuritySettings()
        End If
    End Sub

    ''' <summary>
    ''' Returns the folded board identifier as colon-separated hex and also passes the eight bytes
    ''' back through the ByRef arguments. The arguments are zeroed first so the XOR fold starts from
    ''' 0.
    ''' </summary>
    Function GetMainBoardID(ByRef val1 As Byte, ByRef val2 As Byte, ByRef val3 As Byte, ByRef val4 As Byte, ByRef val5 As Byte, ByRef val6 As Byte, ByRef val7 As Byte, ByRef val8 As Byte) As String
        Dim SerialNo As String
        Dim i As Integer

        SerialNo = ""

        val1 = 0
        val2 = 0
        val3 = 0
        val4 = 0
        val5 = 0
        val6 = 0
        val7 = 0
        val8 = 0

        ' Queries Win32_BaseBoard through late-bound WMI; if several instances are listed, the
        ' last SerialNumber wins.
        Dim wmi As Object = GetObject("WinMgmts:")
        Dim classInstance As Object

        Dim moc As Object = wmi.InstancesOf("Win32_BaseBoard")

        For Each classInstance In moc
            SerialNo = classInstance.SerialNumber
        Next

        ' An empty serial is replaced by a fixed text, so the fold below always has input.
        If SerialNo = "" Then SerialNo = "Contoso Motion Ltd"

        ' Pads with "0" to a multiple of eight characters, so each pass of the next loop reads one
        ' full block.
        If Len(SerialNo) Mod 8 <> 0 Then
            For i = 1 To 8 - (Len(SerialNo) Mod 8)
                SerialNo = SerialNo & "0"
            Next i
        End If

        ' Each byte is the XOR of one column across all 8-character blocks. Example "AB" is padded
        ' to "AB000000" and gives "41:42:30:30:30:30:30:30". Hex adds no leading zero, so a byte
        ' below 16 prints as one digit.
        For i = 1 To Int(Len(SerialNo) / 8)
            val1 = val1 Xor Asc(Mid$(SerialNo, i * 8 - 7, 1))
            val2 = val2 Xor Asc(Mid$(SerialNo, i * 8 - 6, 1))
            val3 = val3 Xor Asc(Mid$(SerialNo, i * 8 - 5, 1))
            val4 = val4 Xor Asc(Mid$(SerialNo, i * 8 - 4, 1))
            val5 = val5 Xor Asc(Mid$(SerialNo, i * 8 - 3, 1))
            val6 = val6 Xor Asc(Mid$(SerialNo, i * 8 - 2, 1))
            val7 = val7 Xor Asc(Mid$(SerialNo, i * 8 - 1, 1))
            val8 = val8 Xor Asc(Mid$(SerialNo, i * 8, 1))
        Next i

        GetMainBoardID = Hex(val1) & ":" & Hex(val2) & ":" & Hex(val3) & ":" & Hex(val4) & ":" & Hex(val5) & ":" & Hex(val6) & ":" & Hex(val7) & ":" & Hex(val8)
    End Function

    ''' <summary>
    ''' Builds a 64-bit key from the board bytes and XORs it with the serial. If the result is an
    ''' exact multiple of Base, the quotient is the code; otherwise the code is 0. GetSerialNo
    ''' derives the key in the same way, so the two derivations must stay identical.
    ''' </summary>
    Function GetSecretCode(ByVal SerialNo As Long) As Long
        Dim val1 As Byte
        Dim val2 As Byte
        Dim val3 As Byte
        Dim val4 As Byte
        Dim val5 As Byte
        Dim val6 As Byte
        Dim val7 As Byte
        Dim val8 As Byte
        Dim Base As Long
        Dim SecretKey As Long
        Dim SecretCode As Long

        Dim xval1, xval2, xval3, xval4, xval5, xval6, xval7, xval8 As Integer

        GetMainBoardID(val1, val2, val3, val4, val5, val6, val7, val8)

        Base = Int(1831127671.0042691)
        ' Where a board byte would be a Mod divisor of 0, a fixed divisor or another value is used
        ' instead, which avoids a division by zero.
        If val2 <> 0 Then xval1 = val1 Mod val2 Else xval1 = val1 Mod 3
        xval2 = val1 Xor val2
        xval3 = val4 Xor val3
        If val3 <> 0 Then xval4 = val4 Mod val3 Else xval3 = val4 Mod 5
        xval5 = val6 Xor val5
        If val6 <> 0 Then xval6 = val5 Mod val6 Else xval6 = xval5 Mod 7
        If val8 <> 0 Then xval7 = val7 Mod val8 Else xval7 = xval6 Mod 9
        xval8 = val7 Xor val8

        ' The powers of two are Double, so the sum is computed in floating point and then stored
        ' in the Long.
        SecretKey = xval1 * 2 ^ 55 + _
                   xval8 * 2 ^ 48 + _
                   xval5 * 2 ^ 40 + _
                   xval2 * 2 ^ 32 + _
                   xval6 * 2 ^ 24 + _
                   xval4 * 2 ^ 16 + _
                   xval7 * 2 ^ 8 + _
                   xval3

        ' Example: with key K, the serial K Xor (5*Base) makes the XOR equal to 5*Base, so the
        ' code is 5.
        If ((SerialNo Xor SecretKey) Mod Base) <> 0 Then
            SecretCode = 0
        Else
            SecretCode = (SerialNo Xor SecretKey) / Base
        End If

        GetSecretCode = SecretCode
    End Function

    ''' <summary>
    ''' Rebuilds the key from this board and returns SecretCode*Base Xor key, which is a serial that
    ''' GetSecretCode on the same machine finds divisible by Base.
    ''' </summary>
    Function GetSerialNo(ByVal SecretCode As Integer) As Long
        Dim val1 As Byte
        Dim val2 As Byte
        Dim val3 As Byte
        Dim val4 As Byte
        Dim val5 As Byte
        Dim val6 As Byte
        Dim val7 As Byte
        Dim val8 As Byte
        Dim Base As Long
        Dim SecretKey As Long
        Dim RealSerialNo As Long
        Dim xval1, xval2, xval3, xval4, xval5, xval6, xval7, xval8 As Integer

        GetMainBoardID(val1, val2, val3, val4, val5, val6, val7, val8)

        Base = Int(1831127671.0042691)
        If val2 <> 0 Then xval1 = val1 Mod val2 Else xval1 = val1 Mod 3
        xval2 = val1 Xor val2
        xval3 = val4 Xor val3
        If val3 <> 0 Then xval4 = val4 Mod val3 Else xval3 = val4 Mod 5
        xval5 = val6 Xor val5
        If val6 <> 0 Then xval6 = val5 Mod val6 Else xval6 = xval5 Mod 7
        If val8 <> 0 Then xval7 = val7 Mod val8 Else xval7 = xval6 Mod 9
        xval8 = val7 Xor val8

        SecretKey = xval1 * 2 ^ 55 + _
                    xval8 * 2 ^ 48 + _
                    xval5 * 2 ^ 40 + _
                    xval2 * 2 ^ 32 + _
                    xval6 * 2 ^ 24 + _
                    xval4 * 2 ^ 16 + _
                    xval7 * 2 ^ 8 + _
                    xval3

        ' The multiplication binds tighter than Xor, so the code is scaled by Base before the key
        ' is applied.
        RealSerialNo = SecretCode * Base Xor SecretKey

        GetSerialNo = RealSerialNo
    End Function

    ''' <summary>
    ''' Passes through the comm object's last error number.
    ''' </summary>
    Function IRDAErrorNumber() As Integer
        IRDAErrorNumber = comm.GetErrorNumber()
    End Function

    ''' <summary>
    ''' Returns only IRDAOK or IRDAFailed, not the version, and logs either outcome; a failure log
    ''' line includes IRDAErrorNumber.
    ''' </summary>
    Function IRDADLLVersion() As Integer
        Dim ret As Integer

        ret = comm.GetDllVersion()
        If (ret <> IRDAOK) Then
            LogfileWrite("DLLVersion - Error:" & Format(IRDAErrorNumber(), "0"))
            IRDADLLVersion = IRDAFailed
            Exit Function
        End If

        LogfileWrite("DLLVersion - OK")
        IRDADLLVersion = IRDAOK
    End Function

    Private Sub mCustomerWizzard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mCustomerWizzard.Click
        OpenCustomerWizzard()
    End Sub

    ''' <summary>
    ''' After the modal dialog closes, the "show on start" checkbox is written back to showWizzard
    ''' as 1 or 0.
    ''' </summary>
    Public Sub OpenCustomerWizzard()
        Dim CustomerWizzardform As CustomerWizzard
        CustomerWizzardform = New CustomerWizzard
        CustomerWizzardform.fmsPath.Text = myStandardPath
        CustomerWizzardform.fmMyCom.Text = myCOM
        ' The right-hand side contains True Or, so it is always True: when showWizzard is 1 the
        ' box is checked, and otherwise it keeps its default.
        If showWizzard = 1 Then CustomerWizzardform.fmCWShowOnStart.Checked = True Or (Not CustomerWizzardform.fmCWShowOnStart.Checked)
        ' The button is shown only when myCustomerWizzardTransferAllParameter is set.
        If myCustomerWizzardTransferAllParameter Then CustomerWizzardform.fmCW1Button9.Visible = True Else CustomerWizzardform.fmCW1Button9.Visible = False
        CustomerWizzardform.ShowDialog()
        If CustomerWizzardform.fmCWShowOnStart.Checked Then showWizzard = 1 Else showWizzard = 0
    End Sub

    Private Sub MainTimer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainTimer3.Tick
        ' Disabling the timer first makes it fire once. ShowDialog keeps processing messages, so
        ' an enabled timer could tick again and open a second wizard.
        MainTimer3.Enabled = False
        If showWizzard = 1 Then
            OpenCustomerWizzard()
        End If
    End Sub

End Class
End Namespace
