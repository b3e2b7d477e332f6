' Actuator.vb - Stand-in for the actuator (Stellantrieb), for testing the program without hardware.
' It is not a model of the device: it keeps plain state (parameters, identity, current values,
' history, command-13 jobs) and answers serialclass.vb's requests from that state.
'
' Usage:  mono Actuator.exe <statefile> [<outfile>]
'   Requests come in on stdin, replies go out on stdout (binary, flushed after each reply);
'   start.sh joins both to a pseudo-terminal with socat. With <outfile>, the whole state is
'   written there (same form as the state file) at start and after every change.
'   ACTUATOR_LOG=1 in the environment logs every frame to stderr.
'
' Framing (as serialclass.vb SingleProtocol builds it, all 16-bit fields high byte first):
'   IrDA       8 bytes: command, idH, idL, numberH, numberL, valueH, valueL, sum of bytes 0..6 mod 256
'   Bluetooth 11 bytes: 2, 128, the same 7 bytes, CRC-16 over bytes 0..8 (serialclass Crc16), high first
' The reply uses the framing of the request: command Xor 192, the own short id, number, value.
' Bytes that start no valid frame are dropped one at a time (the IrDA open sends a lone 0x00,
' and a lone 0x06 after a failed test, before its frames). Exactly one reply per request: a
' second frame would make TestConnection switch the program into echo mode.
'
' State file, one item a line; blank lines and lines starting with # or ; are skipped:
'    20 : 12345      parameter 20 (0..299): the line form of the program's .dat files,
'                    Str(n) & " : " & value, so a saved .dat file can be used directly
'    Ver : 1.400     .dat firmware line: its digits give value 24 (" BVer :" gives value 25);
'                    other "name : x" lines of a .dat (SerCSC, P00042 version lines) are ignored
'   ID=7,305419896   short id (0..65535), full id (at most &H7FFFFFFF, or the program's
'                    IRDAGetFullID overflows when it stores it in an Integer)
'   V24=1400         current value 24 (command 6); unset values read 0
'   H=12,125         history entry: event number, time code; numbered 0, 1, 2... in file order
'   MENU=4  CALIBRATED=0  BACKUPS=0   command-13 results (written to <outfile>, read back too)
' Numbers go through Val, so &H1F00 works; negatives are kept as 16-bit (-1 is 65535).
Option Strict Off
Option Explicit On

Imports System
Imports System.Collections.Generic
Imports System.IO

Module Actuator
    Const BusyMs As Integer = 200             ' command-13 jobs take this long (poll 1,x answers 0 until then)

    Dim Par(299) As Integer                   ' Parameter 0..299
    Dim Vals As New Dictionary(Of Integer, Integer)  ' aktuelle Werte (Befehl 6)
    Dim Hist As New List(Of Integer())        ' History: {Ereignis, Zeitcode}
    Dim ShortId As Integer = 1
    Dim FullId As Long = 0
    Dim PendNo As Integer = -1, PendVal As Integer  ' Befehl 3 merkt vor, Befehl 4 übernimmt
    Dim MenuArmed As Boolean                  ' 13: (2,2) gesehen, (3,n) springt ins Menü Sn
    Dim Menu, Calibrated, Backups As Integer
    Dim BusyUntil As DateTime = DateTime.MinValue
    Dim OutFile As String = Nothing
    Dim Bt As Boolean                         ' Rahmung des letzten gültigen Rahmens
    Dim LogOn As Boolean = Environment.GetEnvironmentVariable("ACTUATOR_LOG") <> ""

    Function Main(ByVal args() As String) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: mono Actuator.exe <statefile> [<outfile>]")
            Return 2
        End If
        LoadState(args(0))
        If args.Length > 1 Then OutFile = args(1) : SaveState()
        Dim inp As Stream = Console.OpenStandardInput()
        Dim outp As Stream = Console.OpenStandardOutput()
        ' Warm up the JIT (one link test into nowhere) so the first real reply is quick.
        Dim wasLog As Boolean = LogOn : LogOn = False
        TakeFrame(New List(Of Byte)(New Byte(7) {}), Stream.Null) : Crc16(New Byte(8) {}, 9)
        LogOn = wasLog
        Dim buf As New List(Of Byte)
        Dim chunk(255) As Byte
        Do
            Dim n As Integer = inp.Read(chunk, 0, chunk.Length)
            If n <= 0 Then Return 0                 ' socat closed the link
            For i As Integer = 0 To n - 1 : buf.Add(chunk(i)) : Next
            While TakeFrame(buf, outp) : End While
        Loop
    End Function

    ' Looks at the start of buf: answers one frame, or drops one byte. False: wait for more bytes.
    ' A buffer starting 2,128 waits for 11 bytes (Bluetooth) unless the last frame was IrDA and
    ' its 8 bytes check: an IrDA frame 2,128,... (command 2, id &H80xx) after Bluetooth waits for
    ' the program's retry, then goes through as IrDA.
    Function TakeFrame(ByVal buf As List(Of Byte), ByVal outp As Stream) As Boolean
        Dim btHead As Boolean = buf.Count >= 2 AndAlso buf(0) = 2 AndAlso buf(1) = 128
        If btHead AndAlso (Bt OrElse Not IrdaOk(buf)) Then
            If buf.Count < 11 Then Return False
            If Crc16(buf.ToArray(), 9) = buf(9) * 256 + buf(10) Then
                Bt = True
                Reply(buf.GetRange(2, 7).ToArray(), outp)
                buf.RemoveRange(0, 11)
                Return True
            End If
        End If
        If buf.Count < 8 Then Return False
        If IrdaOk(buf) Then
            Bt = False
            Reply(buf.GetRange(0, 7).ToArray(), outp)
            buf.RemoveRange(0, 8)
            Return True
        End If
        If btHead AndAlso buf.Count < 11 Then Return False
        Log("drop " & buf(0).ToString("X2"))
        buf.RemoveAt(0)
        Return True
    End Function

    Function IrdaOk(ByVal b As List(Of Byte)) As Boolean
        If b.Count < 8 Then Return False
        Dim s As Integer = 0
        For i As Integer = 0 To 6 : s += b(i) : Next
        Return (s And 255) = b(7)
    End Function

    ' Same steps as serialclass.vb Crc16 (start 0, no table).
    Function Crc16(ByVal data() As Byte, ByVal len As Integer) As Integer
        Dim crc As UShort = 0
        For i As Integer = 0 To len - 1
            crc = CUShort((crc >> 8) Or (crc << 8))
            crc = CUShort(crc Xor data(i))
            crc = CUShort(crc Xor ((crc And 255) >> 4))
            crc = CUShort(crc Xor ((crc << 8) << 4))
            crc = CUShort(crc Xor (((crc And 255) << 4) << 1))
        Next
        Return crc
    End Function

    ' req: the 7 request bytes. Writes the reply in the current framing, or nothing.
    Sub Reply(ByVal req() As Byte, ByVal outp As Stream)
        Dim a() As Integer = Answer(req)
        Log(If(Bt, "BT ", "IR ") & "<- " & BitConverter.ToString(req) & If(a Is Nothing, "  (no reply)", ""))
        If a Is Nothing Then Return
        Dim r(6) As Byte
        r(0) = CByte(a(0) And 255)
        For k As Integer = 1 To 3
            r(2 * k - 1) = CByte((a(k) >> 8) And 255) : r(2 * k) = CByte(a(k) And 255)
        Next
        Dim f As New List(Of Byte)
        If Bt Then
            f.Add(2) : f.Add(128) : f.AddRange(r)
            Dim crc As Integer = Crc16(f.ToArray(), 9)
            f.Add(CByte(crc >> 8)) : f.Add(CByte(crc And 255))
        Else
            Dim s As Integer = 0
            For Each x As Byte In r : s += x : Next
            f.AddRange(r) : f.Add(CByte(s And 255))
        End If
        outp.Write(f.ToArray(), 0, f.Count)
        outp.Flush()
        Log("   -> " & BitConverter.ToString(f.ToArray()))
    End Sub

    ' Returns {command, id, number, value} of the reply, or Nothing for no reply.
    Function Answer(ByVal q() As Byte) As Integer()
        Dim c As Integer = q(0), id As Integer = q(1) * 256 + q(2)
        Dim n As Integer = q(3) * 256 + q(4), v As Integer = q(5) * 256 + q(6)
        ' Only 0 (link test) and 5 (identity, sent with id 0) are answered for any id. Other
        ' requests for another id stay unanswered, like a device that is not addressed: the
        ' program then sees NoAnswer (SetId is always called after FullIdRead before them).
        If c <> 0 AndAlso c <> 5 AndAlso id <> ShortId Then Return Nothing
        Dim rn As Integer = n, rv As Integer = v   ' default: echo number and value
        Select Case c
            Case 1, 2                                ' read, verify: the stored value
                rv = GetPar(n)
            Case 3                                   ' write: noted, not yet taken
                PendNo = n : PendVal = v
            Case 4                                   ' confirm: takes the noted write if it matches
                If n = PendNo AndAlso v = PendVal AndAlso n >= 0 AndAlso n <= 299 Then
                    Par(n) = v : PendNo = -1 : SaveState()
                End If
                rv = GetPar(n)
            Case 5                                   ' identity: short id, full id high, low
                rn = CInt((FullId >> 16) And &HFFFF) : rv = CInt(FullId And &HFFFF)
            Case 6                                   ' current value
                rv = If(Vals.ContainsKey(n), Vals(n), 0)
            Case 7                                   ' history: value 0 = event, 1 = time code
                rv = 0
                If n < Hist.Count AndAlso (v = 0 OrElse v = 1) Then rv = Hist(n)(v)
            Case 13
                Command13(n, v, rv)
            Case Else
                ' 0 (link test), 12 (CommandSet) and unknown commands: echoed as acknowledged.
                ' The program only checks the reply command (request Xor 192) and the checksum,
                ' so an echo is what surprises it least; silence would cost it 3 x 100 ms.
        End Select
        Return New Integer() {c Xor 192, ShortId, rn, rv}
    End Function

    ' 13: (0,0) calibrate GMR switch, (0,20) backup, (2,2) then (3,n) go to menu Sn,
    ' (1,x) poll: value 1 when the last job is done, 0 while it runs. Others: acknowledged only.
    Sub Command13(ByVal n As Integer, ByVal v As Integer, ByRef rv As Integer)
        Dim job As Boolean = True
        If n = 1 Then
            rv = If(DateTime.Now >= BusyUntil, 1, 0) : Return
        ElseIf n = 0 AndAlso v = 0 Then
            Calibrated += 1
        ElseIf n = 0 AndAlso v = 20 Then
            Backups += 1
        ElseIf n = 2 AndAlso v = 2 Then
            MenuArmed = True
        ElseIf n = 3 AndAlso MenuArmed Then
            Menu = v : MenuArmed = False
        Else
            job = False
        End If
        If job Then BusyUntil = DateTime.Now.AddMilliseconds(BusyMs) : SaveState()
    End Sub

    Function GetPar(ByVal n As Integer) As Integer
        If n >= 0 AndAlso n <= 299 Then Return Par(n)
        Return 0                                     ' beyond 299: reads 0, writes are dropped
    End Function

    Function Num(ByVal s As String) As Long
        Return CLng(Val(s.Trim()))
    End Function

    Sub LoadState(ByVal path As String)
        For Each raw As String In File.ReadAllLines(path)
            Dim line As String = raw.Trim()
            If line = "" OrElse line.StartsWith("#") OrElse line.StartsWith(";") Then Continue For
            Dim eq As Integer = line.IndexOf("="c), co As Integer = line.IndexOf(":"c)
            If eq > 0 Then
                Dim key As String = line.Substring(0, eq).Trim().ToUpperInvariant()
                Dim f() As String = line.Substring(eq + 1).Split(","c)
                If key = "ID" Then
                    ShortId = CInt(Num(f(0)) And &HFFFF)
                    If f.Length > 1 Then FullId = Num(f(1)) And &HFFFFFFFFL
                ElseIf key = "H" Then
                    Hist.Add(New Integer() {CInt(Num(f(0)) And &HFFFF), CInt(Num(f(f.Length - 1)) And &HFFFF)})
                ElseIf key.StartsWith("V") AndAlso IsNumeric(key.Substring(1)) Then
                    Vals(CInt(key.Substring(1))) = CInt(Num(f(0)) And &HFFFF)
                ElseIf key = "MENU" Then
                    Menu = CInt(Num(f(0)))
                ElseIf key = "CALIBRATED" Then
                    Calibrated = CInt(Num(f(0)))
                ElseIf key = "BACKUPS" Then
                    Backups = CInt(Num(f(0)))
                Else
                    Console.Error.WriteLine("actuator: ignored line: " & raw)
                End If
            ElseIf co > 0 Then
                Dim key As String = line.Substring(0, co).Trim()
                Dim value As String = line.Substring(co + 1).Trim()
                If IsNumeric(key) Then
                    Dim n As Integer = CInt(key)
                    If n >= 0 AndAlso n <= 299 Then Par(n) = CInt(Num(value) And &HFFFF)
                ElseIf key = "Ver" OrElse key = "BVer" Then
                    Dim digits As String = ""          ' "1.400" -> 1400, like FirmwareToInteger
                    For Each ch As Char In value
                        If Char.IsDigit(ch) Then digits &= ch
                    Next
                    Vals(If(key = "Ver", 24, 25)) = CInt(Num("0" & digits) And &HFFFF)
                End If
            Else
                Console.Error.WriteLine("actuator: ignored line: " & raw)
            End If
        Next
    End Sub

    ' Writes the whole state to OutFile (if given), via a temporary file so readers never see half.
    Sub SaveState()
        If OutFile Is Nothing Then Return
        Dim w As New List(Of String)
        w.Add("# actuator stand-in state, rewritten after every change (same form as the state file)")
        w.Add("ID=" & ShortId & "," & FullId)
        Dim keys As New List(Of Integer)(Vals.Keys)
        keys.Sort()
        For Each k As Integer In keys : w.Add("V" & k & "=" & Vals(k)) : Next
        For Each h As Integer() In Hist : w.Add("H=" & h(0) & "," & h(1)) : Next
        w.Add("MENU=" & Menu) : w.Add("CALIBRATED=" & Calibrated) : w.Add("BACKUPS=" & Backups)
        For i As Integer = 0 To 299 : w.Add(Str(i) & " : " & Par(i)) : Next
        File.WriteAllLines(OutFile & ".tmp", w.ToArray())
        If File.Exists(OutFile) Then File.Replace(OutFile & ".tmp", OutFile, Nothing) Else File.Move(OutFile & ".tmp", OutFile)
    End Sub

    Sub Log(ByVal s As String)
        If LogOn Then Console.Error.WriteLine("actuator: " & s)
    End Sub
End Module
