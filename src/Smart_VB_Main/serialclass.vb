' Drives a device over a single serial port using a fixed-size request/reply frame. OpenPort picks
' one of two opening routines according to BTActive, and each routine verifies the link with a
' zero test frame. The public read, write and command methods fill a protocol structure and pass
' it to FullProtocol. FullProtocol retries SingleProtocol until the reply command matches the
' request. SingleProtocol encodes either an 8-byte frame with an additive checksum or an 11-byte
' frame with a Crc16 checksum, again according to BTActive. The port must be opened first, because
' SingleProtocol returns Err on a closed port, and SetId supplies the device id that most requests
' carry.
Namespace Smart_VB_Main
Public Class serialClass
    ''' <summary>
    ''' Each opening routine captures the port's timeouts here just before overwriting them, and
    ''' ClosePort writes them back after closing.
    ''' </summary>
    Private oldReadTimeout As Integer
    Private oldWriteTimeout As Integer
    ''' <summary>
    ''' Set to 1 by TestConnection when the device sends a second 8-byte frame after the first.
    ''' SingleProtocol then reads and drops one extra frame before the real reply. It only changes
    ''' in the 8-byte path.
    ''' </summary>
    Private iecho As Integer = 0
    Private _msg As String = String.Empty
    ''' <summary>
    ''' One port instance is shared by every method, so opening, timeouts and buffer discards affect
    ''' all later requests.
    ''' </summary>
    Private ComPort As New System.IO.Ports.SerialPort()
    ''' <summary>
    ''' Device id copied into each request except FullIdRead and the test frames. It stays 0 until
    ''' SetId accepts a value in 0..65535.
    ''' </summary>
    Private iId As Integer


    ''' <summary>
    ''' With no explicit values, Err is 0 and OK is 1, so a default or Nothing errorCodes value
    ''' reads as Err.
    ''' </summary>
    Enum errorCodes As Integer
        Err '= 0
        OK 
        NoDongle
        NoHomePosition
        NoAnswer
        WrongAnswer
        ErrorOpenComPort
        ErrorCloseComPort
        WrongCommand
        ChecksumError
    End Enum

    ''' <summary>
    ''' The caller fills command, id, number and value. SingleProtocol overwrites readCommand,
    ''' readId, readNumber, readValue and checksum from the reply, so the request fields survive a
    ''' call and the structure can be reused.
    ''' </summary>
    Public Structure protocol
        Dim command, id, number, value, readCommand, readId, readNumber, readValue, checksum As Integer
    End Structure

    ''' <summary>
    ''' These values are in milliseconds and are applied to the port on every open. After a change,
    ''' they only take effect at the next OpenPort.
    ''' </summary>
    Public newReadTimeout As Integer = 100
    Public newWriteTimeout As Integer = 100
    ''' <summary>
    ''' Selects both the opening routine and the frame layout used by SingleProtocol, so it must be
    ''' set before OpenPort and kept unchanged while the port is in use.
    ''' </summary>
    Public BTActive As Boolean = False

    ''' <summary>
    ''' In BTActive mode, up to three opening attempts are made, and the loop stops early by forcing
    ''' i to 3 on OK. Otherwise a single attempt is made, and its code is returned as is.
    ''' </summary>
    Public Function OpenPort(ByVal port As String) As errorCodes
        Dim k As errorCodes = errorCodes.Err
        Dim i As Integer = 0
        If BTActive Then
            While i < 3
                k = OpenPortBT(port)
                If k = errorCodes.OK Then
                    i = 3
                Else
                    i += 1
                End If
            End While
        Else
            k = OpenPortIrda(port)
        End If

        Return k
    End Function
    ''' <summary>
    ''' Opens at 9600 baud and checks the CTS/DSR line states while toggling DTR and RTS. It then
    ''' tries to reach the device first at 115200 and then back at 9600, returning OK from whichever
    ''' TestConnection succeeds.
    ''' </summary>
    Private Function OpenPortIrda(ByVal port As String) As errorCodes
        Dim e As errorCodes

        If ComPort.IsOpen = True Then ComPort.Close()
        ComPort.BaudRate = 9600
        ComPort.DataBits = 8
        ComPort.StopBits = System.IO.Ports.StopBits.One
        ComPort.Parity = System.IO.Ports.Parity.None
        ComPort.PortName = port
        ComPort.Handshake = System.IO.Ports.Handshake.None
        ComPort.DtrEnable = True
        ComPort.RtsEnable = True

        ' The defaults are saved before the short timeouts are applied, so ClosePort can restore
        ' them.
        oldReadTimeout = ComPort.ReadTimeout
        oldWriteTimeout = ComPort.WriteTimeout
        ComPort.ReadTimeout = newReadTimeout
        ComPort.WriteTimeout = newWriteTimeout

        Try
            ComPort.Open()
        Catch ex As Exception
            Return errorCodes.ErrorOpenComPort
        End Try
        ' With DTR dropped, the expected state is CTS high and DSR low. After DTR is raised and
        ' RTS dropped, both lines must flip. Any other combination returns NoDongle with the port
        ' left open.
        ComPort.DtrEnable = False
        If ((ComPort.CtsHolding) = False) Or ((ComPort.DsrHolding) = True) Then
            Return errorCodes.NoDongle
        End If
        System.Threading.Thread.Sleep(10)
        ComPort.DtrEnable = True
        System.Threading.Thread.Sleep(10)
        ComPort.RtsEnable = False
        If ((ComPort.CtsHolding) = True) Or ((ComPort.DsrHolding) = False) Then
            Return errorCodes.NoDongle
        End If
        System.Threading.Thread.Sleep(10)
        ' A single byte 0 is sent at the old rate before switching the port to 115200. RTS stays
        ' low during the write and is raised afterwards.
        ComPort.Write(Chr(0))
        System.Threading.Thread.Sleep(10)
        ComPort.BaudRate = 115200
        ComPort.RtsEnable = True
        System.Threading.Thread.Sleep(10)
        e = TestConnection()
        If e = errorCodes.OK Then Return errorCodes.OK
        ' Fallback path: byte 6 is sent with RTS low, then the port returns to 9600 and is tested
        ' again. The 100 ms pause before returning OK happens only on this path.
        ComPort.RtsEnable = False
        System.Threading.Thread.Sleep(10)
        ComPort.Write(Chr(6))
        System.Threading.Thread.Sleep(10)
        ComPort.RtsEnable = True
        System.Threading.Thread.Sleep(10)
        ComPort.BaudRate = 9600
        e = TestConnection()
        If e = errorCodes.OK Then
            System.Threading.Thread.Sleep(100)
            Return errorCodes.OK
        End If
        Return errorCodes.Err

    End Function

    ''' <summary>
    ''' Opens at 115200 without touching the handshake lines and relies only on TestConnectionBT.
    ''' Any non-OK test result is collapsed to Err.
    ''' </summary>
    Private Function OpenPortBT(ByVal port As String) As errorCodes
        Dim e As errorCodes

        If ComPort.IsOpen = True Then ComPort.Close()
        ComPort.BaudRate = 115200
        ComPort.DataBits = 8
        ComPort.StopBits = System.IO.Ports.StopBits.One
        ComPort.Parity = System.IO.Ports.Parity.None
        ComPort.PortName = port

        oldReadTimeout = ComPort.ReadTimeout
        oldWriteTimeout = ComPort.WriteTimeout
        ComPort.ReadTimeout = newReadTimeout
        ComPort.WriteTimeout = newWriteTimeout

        Try
            ComPort.Open()
        Catch ex As Exception
            Return errorCodes.ErrorOpenComPort
        End Try

        e = TestConnectionBT()
        If e = errorCodes.OK Then Return errorCodes.OK
        Return errorCodes.Err

    End Function

    ''' <summary>
    ''' Only ReadTotal and WriteTotal are written, as the port's read and write timeouts in
    ''' milliseconds, and only while the port is open. The method returns OK in every case.
    ''' </summary>
    Public Function SetTimeouts(ByVal ReadInterval As Integer, ByVal ReadNull As Integer, ByVal ReadTotal As Integer, ByVal WriteNull As Integer, ByVal WriteTotal As Integer) As errorCodes

        If ComPort.IsOpen = True Then
            ComPort.ReadTimeout = ReadTotal
            ComPort.WriteTimeout = WriteTotal

        End If

        Return errorCodes.OK
    End Function

    ''' <summary>
    ''' Sends an 8-byte frame and reads one reply, then tries a second read to decide whether the
    ''' device echoes. Finally it confirms with a zero frame through FullProtocol. Up to three
    ''' rounds are made.
    ''' </summary>
    Private Function TestConnection() As errorCodes
        Dim m(50) As Byte
        Dim retTest(50), compM(50) As Byte
        Dim k As Integer = 0
        Dim j As Integer = 0
        Dim i As Integer = 0
        Dim l As errorCodes
        Dim frametest As New protocol

        m(0) = 0
        m(1) = 1
        m(2) = 2
        m(3) = 3
        m(4) = 4
        m(5) = 5
        m(6) = 6

        ' The checksum byte is the sum of bytes 0..6: 0+1+2+3+4+5+6 = 21, so m(7) = 21.
        For j = 0 To 6
            k += Val(m(j))
        Next
        m(7) = CByte(k)

        While i < 3
            ComPort.DiscardInBuffer()
            ComPort.Write(m, 0, 8)
            Try
                ' Read can return fewer bytes than asked, so the loop keeps reading at offset k
                ' until 8 have arrived. A timeout throws and jumps to the outer Catch.
                k = ComPort.Read(m, 0, 8)
                While k < 8
                    Threading.Thread.Sleep(10)
                    k += ComPort.Read(m, k, 8 - k)
                End While
                For j = 0 To 7
                    retTest(j) = m(j)
                Next
                'Test Ob Speedy 2 Echo aktiv eingestellt ist
                Try
                    ' A second full frame arriving before the timeout means the first was an echo
                    ' of the request, so iecho becomes 1. A timeout here sets iecho to 0.
                    k = ComPort.Read(m, 0, 8)
                    While k < 8
                        Threading.Thread.Sleep(10)
                        k += ComPort.Read(m, k, 8 - k)
                    End While
                    iecho = 1
                    For j = 0 To 7
                        compM(j) = m(j)
                    Next
                Catch exc As Exception
                    iecho = 0
                    For j = 0 To 7
                        compM(j) = retTest(j)
                    Next
                End Try
            Catch ex As Exception
                ComPort.DiscardInBuffer()
            End Try
            ' The all-zero request goes through the same path as real commands, so it succeeds
            ' only if the echo setting just chosen lets SingleProtocol find a reply with command 0
            ' Xor 192 = 192.
            frametest.command = 0
            frametest.id = 0
            frametest.number = 0
            frametest.value = 0
            frametest.readCommand = 0
            frametest.readId = 0
            frametest.readNumber = 0
            frametest.readValue = 0
            frametest.checksum = 0
            l = FullProtocol(frametest)
            If l = errorCodes.OK Then
                Return errorCodes.OK
            End If
            i += 1
        End While
        ' Nothing converts to errorCodes.Err (0), so three failed rounds report Err.
        Return Nothing
    End Function

    ''' <summary>
    ''' Sends the fixed 11-byte test frame once per round and waits for 11 bytes. It then confirms
    ''' with a zero frame through FullProtocol. A read timeout ends the loop at once with NoAnswer.
    ''' </summary>
    Private Function TestConnectionBT() As errorCodes
        Dim tmp_input(50) As Byte
        Dim test2(50) As Byte
        Dim command(50) As Byte
        Dim k As Integer = 0
        Dim j As Integer = 0
        Dim i As Integer = 0
        Dim l, retVal As errorCodes
        Dim frametest As New protocol
        Dim crc As UShort

        command(0) = 2
        command(1) = 128
        command(2) = 0
        command(3) = 1
        command(4) = 2
        command(5) = 3
        command(6) = 4
        command(7) = 5
        command(8) = 6

        ' The Crc16 of the first 9 bytes is appended high byte first, matching how SingleProtocol
        ' builds and checks 11-byte frames.
        crc = Crc16(command, 9)
        command(9) = CByte(crc >> 8)
        command(10) = CByte(crc And 255)

        While i < 3

            Try
                ComPort.DiscardInBuffer()
                ComPort.Write(command, 0, 11)
                k = ComPort.Read(tmp_input, 0, 11)
                While k < 11
                    k += ComPort.Read(tmp_input, k, 11 - k)
                End While

            Catch ex As Exception
                ComPort.DiscardInBuffer()
                ' If no exception occurs but FullProtocol fails three times, retVal keeps its
                ' default value of Err.
                retVal = errorCodes.NoAnswer
                Exit While
            End Try

            frametest.command = 0
            frametest.id = 0
            frametest.number = 0
            frametest.value = 0
            frametest.readCommand = 0
            frametest.readId = 0
            frametest.readNumber = 0
            frametest.readValue = 0
            frametest.checksum = 0

            l = FullProtocol(frametest)
            If l = errorCodes.OK Then
                Return errorCodes.OK
            End If
            i += 1
        End While
        Return retVal
    End Function

    ''' <summary>
    ''' Closing comes before restoring the saved timeouts. On a port that is already closed, nothing
    ''' changes, and OK is still returned.
    ''' </summary>
    Public Function ClosePort() As errorCodes
        'Die Funktion schließt die COM-Schnittstelle
        If ComPort.IsOpen = True Then
            ComPort.Close()
            ComPort.ReadTimeout = oldReadTimeout
            ComPort.WriteTimeout = oldWriteTimeout
        End If
        Return errorCodes.OK
    End Function

    ''' <summary>
    ''' Sends command 1 for the given parameter number and copies the 16-bit reply value into
    ''' parameterValue. Every failure is reported as NoAnswer, whatever code FullProtocol produced.
    ''' </summary>
    Public Function ParameterRead(ByVal parameterNo As Integer, ByRef parameterValue As Integer) As errorCodes
        'Die Funktion liest einen Parameter aus
        Dim frame As New protocol
        Dim returncode As errorCodes

        frame.command = 1
        frame.id = iId
        frame.number = parameterNo
        frame.value = 0
        returncode = FullProtocol(frame)
        If returncode = errorCodes.OK Then
            parameterValue = frame.readValue
        Else
            Return errorCodes.NoAnswer
        End If
        Return errorCodes.OK
    End Function

    ''' <summary>
    ''' Sends command 2 without sending parameterValue. The comparison happens locally against the
    ''' reply value, which is in 0..65535. Both a mismatch and a failed exchange give Err.
    ''' </summary>
    Public Function ParameterVerify(ByVal parameterNo As Integer, ByVal parameterValue As Integer) As errorCodes
        'Die Funktion verifiziert einen Parameter
        Dim frame As New protocol
        Dim returncode As errorCodes

        frame.command = 2
        frame.id = iId
        frame.number = parameterNo
        frame.value = 0
        returncode = FullProtocol(frame)
        If returncode = errorCodes.OK Then
            If frame.readValue <> parameterValue Then Return errorCodes.Err
        Else
            Return errorCodes.Err
        End If
        Return errorCodes.OK
    End Function

    ''' <summary>
    ''' The parameter is read first, and if it already equals parameterValue, OK is returned with
    ''' nothing sent. A failed read gives Err. Otherwise command 3 carries the value, and on success
    ''' command 4 is sent with the same frame. The code from the last exchange is returned.
    ''' </summary>
    Public Function ParameterWrite(ByVal parameterNo As Integer, ByVal parameterValue As Integer) As errorCodes
        'Die Funktion schreibt einen Parameter
        Dim frame As New protocol
        Dim returncode As errorCodes
        Dim tmpValue As Integer
        returncode = ParameterRead(parameterNo, tmpValue)
        If returncode = errorCodes.OK Then
            If tmpValue = parameterValue Then Return (errorCodes.OK)
        Else
            Return errorCodes.Err
        End If

        frame.command = 3
        frame.id = iId
        frame.number = parameterNo
        frame.value = parameterValue

        returncode = FullProtocol(frame)
        If returncode = errorCodes.OK Then
            ' Only the read fields were changed by the previous call, so the id, number and value
            ' in the frame are still the ones sent with command 3.
            frame.command = 4
            returncode = FullProtocol(frame)
            Return (returncode)
        Else
            Return (returncode)
        End If
    End Function

    ''' <summary>
    ''' Makes two command 7 requests for the same entry. The request value is 0 for the value and 1
    ''' for the time. If the second request fails, value has already been set but time is left
    ''' untouched, and the failing code is returned.
    ''' </summary>
    Public Function HistoryRead(ByVal number As Integer, ByRef value As Integer, ByRef time As Integer) As errorCodes
        'Die Funktion liest die Parameterhistory aus
        Dim frame As New protocol
        Dim cmd As errorCodes

        frame.command = 7
        frame.id = iId
        frame.number = number
        frame.value = 0
        cmd = FullProtocol(frame)
        If cmd = errorCodes.OK Then
            value = frame.readValue
            'Die Zeit bestimmen
            frame.command = 7
            frame.value = 1
            cmd = FullProtocol(frame)
            If cmd = errorCodes.OK Then
                time = frame.readValue
            End If
        End If
        Return (cmd)
    End Function

    ''' <summary>
    ''' Command 6 request. value is written only on OK and left unchanged otherwise.
    ''' </summary>
    Public Function CurrentValueRead(ByVal number As Integer, ByRef value As Integer) As errorCodes
        'Die Funktion liest einen aktuellen Wert aus
        Dim frame As New protocol
        Dim cmd As errorCodes

        frame.command = 6
        frame.id = iId
        frame.number = number
        frame.value = 0
        cmd = FullProtocol(frame)
        If cmd = errorCodes.OK Then
            value = frame.readValue
        End If
        Return (cmd)
    End Function

    ''' <summary>
    ''' Command 5 is sent with id 0, so it works before SetId. The reply id becomes shortId, and a
    ''' 32-bit id is formed from the reply number and value. Any failure is reported as NoAnswer.
    ''' </summary>
    Public Function FullIdRead(ByRef shortId As Integer, ByRef fullId As UInteger) As errorCodes
        'Die Funktion liest die vollständige Geräte-ID aus
        Dim frame As New protocol
        Dim returncode As errorCodes

        frame.command = 5
        frame.id = 0
        frame.number = 0
        frame.value = 0
        returncode = FullProtocol(frame)
        If returncode = errorCodes.OK Then
            'Die ID vom Datenfeld bilden
            shortId = frame.readId
            ' Example: readNumber 1 and readValue 2 give (1 << 16) + 2 = 65538.
            fullId = (CUInt(frame.readNumber) << 16) + CUInt(frame.readValue)
        Else
            Return errorCodes.NoAnswer
        End If
        Return errorCodes.OK
    End Function

    ''' <summary>
    ''' Command 12 with number and value passed through unchanged. The reply content is not used
    ''' beyond the command check in FullProtocol.
    ''' </summary>
    Public Function CommandSet(ByVal number As Integer, ByVal value As Integer) As errorCodes
        'Die Funktion setzt einen Steuerbefehl
        Dim frame As New protocol
        Dim cmd As errorCodes

        frame.command = 12
        frame.id = iId
        frame.number = number
        frame.value = value
        cmd = FullProtocol(frame)
        Return (cmd)
    End Function

    ''' <summary>
    ''' Command 13. Because number and value are ByRef, they are replaced by the reply's number and
    ''' value on OK and left as sent otherwise.
    ''' </summary>
    Public Function CommandSetSplitted(ByRef number As Integer, ByRef value As Integer) As errorCodes
        'Die Funktion setzt einen Steuerbefehl
        Dim frame As New protocol
        Dim cmd As errorCodes

        frame.command = 13
        frame.id = iId
        frame.number = number
        frame.value = value
        cmd = FullProtocol(frame)
        If cmd = errorCodes.OK Then
            number = frame.readNumber
            value = frame.readValue
        End If
        Return (cmd)
    End Function

    ''' <summary>
    ''' Same request as CommandSet, but the read timeout is raised to 2000 ms for this exchange and
    ''' then set back to its previous value.
    ''' </summary>
    Public Function CommandSetSlow(ByVal number As Integer, ByVal value As Integer) As errorCodes
        'Die Funktion setzt einen Steuerbefehl langsamer als üblich
        Dim frame As New protocol
        Dim cmd As errorCodes
        Dim oldRtout As Integer

        frame.command = 12
        frame.id = iId
        frame.number = number
        frame.value = value
        oldRtout = ComPort.ReadTimeout
        ComPort.ReadTimeout = 2000
        cmd = FullProtocol(frame)
        ComPort.ReadTimeout = oldRtout
        Return (cmd)
    End Function

    ''' <summary>
    ''' Ids outside 0..65535 are rejected with Err and the previous id is kept. The range matches
    ''' the two id bytes of a frame.
    ''' </summary>
    Public Function SetId(ByVal id As Integer) As errorCodes
        'Die Funktion setzt die Geräte-id
        If id >= 0 And id <= 65535 Then
            iId = id
        Else
            Return errorCodes.Err
        End If

        Return errorCodes.OK
    End Function

    ''' <summary>
    ''' Always returns 0.
    ''' </summary>
    Public Function GetErrorNumber() As Integer

        Return 0
    End Function

    ''' <summary>
    ''' Always returns 0.
    ''' </summary>
    Public Function GetDllVersion() As Integer

        Return 0
    End Function

    ''' <summary>
    ''' Always returns 0.
    ''' </summary>
    Public Function GetErrorCount() As Integer

        Return 0
    End Function

    ''' <summary>
    ''' Up to three SingleProtocol attempts are made. An attempt counts as OK only if the reply
    ''' command equals the request command with bits 64 and 128 flipped. The last attempt's code is
    ''' returned, and a command mismatch becomes Err.
    ''' </summary>
    Private Function FullProtocol(ByRef frame As protocol) As errorCodes
        Dim i, tCommand As Integer
        Dim r As errorCodes = errorCodes.Err
        While i < 3
            r = SingleProtocol(frame)
            If r = errorCodes.OK Then
                'Richtiges Command bekommen
                tCommand = frame.command Xor 64
                tCommand = tCommand Xor 128
                If tCommand = frame.readCommand Then
                    i = 3
                Else
                    i += 1
                    r = errorCodes.Err
                End If
            Else
                i += 1
            End If
        End While
        Return r

    End Function

    ''' <summary>
    ''' Performs one send-and-receive exchange. Stale input is discarded first, and commands outside
    ''' 0..255 are refused with WrongCommand. The frame layout depends on BTActive, and the reply is
    ''' decoded into the read fields before its checksum is checked.
    ''' </summary>
    Private Function SingleProtocol(ByRef frame As protocol) As errorCodes
        'Einen einzelnen Protokolldurchlauf machen
        Dim m(50), ret(50), commandstr(50) As Byte
        Dim count, k, i As Integer
        Dim crc As UShort

        ' The port must already be open. OpenPort has to succeed before any request can work.
        If Not ComPort.IsOpen Then Return errorCodes.Err
        ComPort.DiscardInBuffer()

        'Kommandogröße überprüfen
        If frame.command < 0 Or frame.command > 255 Then Return errorCodes.WrongCommand

        'Das commandstr Array bilden
        If BTActive = False Then
            ' Each 16-bit field is sent high byte first. Example: value 300 gives bytes 1 and 44.
            ' Only the low 16 bits of id, number and value are sent.
            commandstr(0) = CByte(frame.command And 255)
            commandstr(1) = CByte(((frame.id And 65280) >> 8))
            commandstr(2) = CByte(frame.id And 255)
            commandstr(3) = CByte((frame.number And 65280) >> 8)
            commandstr(4) = CByte(frame.number And 255)
            commandstr(5) = CByte((frame.value And 65280) >> 8)
            commandstr(6) = CByte(frame.value And 255)
            'Die Checksumme bilden
            count = 0
            For i = 0 To 6
                count += CInt(Val(commandstr(i)))
            Next
            ' The checksum is the low byte of the sum of bytes 0..6. Example: a sum of 300 gives
            ' 300 And 255 = 44.
            commandstr(7) = CByte(count And 255)
            'Die Daten senden

            ComPort.Write(commandstr, 0, 8)
            Threading.Thread.Sleep(10)

            ' When the device echoes, the first 8 bytes received are the request itself. They are
            ' read here so that the next read gets the actual reply.
            If iecho = 1 Then    'Mit skanwandler warscheinlich nur bei BT
                'Das Zeichen empfangen
                Try
                    k = ComPort.Read(m, 0, 8)
                    While k < 8
                        Threading.Thread.Sleep(10)
                        k += ComPort.Read(m, k, 8 - k)
                    End While
                    For i = 0 To 7
                        ret(i) = m(i)
                    Next
                Catch ex As Exception
                    Return errorCodes.NoAnswer
                End Try
            End If


            'Auf Antwort von Gerät warten

            Try
                ' A read timeout throws and yields NoAnswer, with partial data discarded by the
                ' next call's DiscardInBuffer.
                k = ComPort.Read(m, 0, 8)
                While k < 8
                    Threading.Thread.Sleep(10)
                    k += ComPort.Read(m, k, 8 - k)
                End While

                For i = 0 To 7
                    ret(i) = m(i)
                Next
            Catch ex As Exception
                Return errorCodes.NoAnswer
            End Try

            'Kommando auswerten
            frame.readCommand = ret(0)
            ' Reply fields are rebuilt high byte first. Example: bytes 1 and 44 give 256 * 1 + 44
            ' = 300, so read values are always 0..65535.
            frame.readId = 256 * ret(1) + ret(2)
            frame.readNumber = 256 * ret(3) + ret(4)
            frame.readValue = 256 * ret(5) + ret(6)
            frame.checksum = ret(7)

            'CRC überprüfen
            count = 0
            For i = 0 To 6
                count += CInt(Val(ret(i)))
            Next
            count = count And 255

            ' The same additive checksum is recomputed over the reply's first 7 bytes and compared
            ' with byte 7. On a mismatch the read fields are still filled in, but ChecksumError is
            ' returned.
            If count = ret(7) Then 'Bei allen alles ok
                Return errorCodes.OK
            Else    'Falscher CRC
                Return errorCodes.ChecksumError
            End If

        Else    'Zum Ausprobieren
            ' Builds the 11-byte layout: two fixed leading bytes, then the command, then the id,
            ' number and value high byte first, then a 16-bit Crc16 over the first 9 bytes.
            commandstr(0) = 2
            commandstr(1) = 128
            commandstr(2) = CByte(frame.command And 255)
            commandstr(3) = CByte(((frame.id And 65280) >> 8))
            commandstr(4) = CByte(frame.id And 255)
            commandstr(5) = CByte((frame.number And 65280) >> 8)
            commandstr(6) = CByte(frame.number And 255)
            commandstr(7) = CByte((frame.value And 65280) >> 8)
            commandstr(8) = CByte(frame.value And 255)

            ' The CRC is placed high byte first in bytes 9 and 10.
            crc = Crc16(commandstr, 9)
            commandstr(9) = CByte(crc >> 8)
            commandstr(10) = CByte(crc And 255)

            Try
                ComPort.Write(commandstr, 0, 11)
                k = ComPort.Read(ret, 0, 11)
                While k < 11
                    Threading.Thread.Sleep(10)
                    k += ComPort.Read(ret, k, 11 - k)
                End While

            Catch ex As Exception
                ComPort.DiscardInBuffer()
                Return errorCodes.NoAnswer
            End Try

            'Kommando auswerten
            frame.readCommand = ret(2)
            ' In the reply, the command sits at index 2 and every field is shifted two bytes to
            ' the right compared with the 8-byte layout. The checksum is the big-endian value of
            ' bytes 9 and 10.
            frame.readId = 256 * ret(3) + ret(4)
            frame.readNumber = 256 * ret(5) + ret(6)
            frame.readValue = 256 * ret(7) + ret(8)
            frame.checksum = 256 * ret(9) + ret(10)

            'CRC überprüfen
            crc = Crc16(ret, 9)
            ' The reply's first 9 bytes are run through Crc16 and compared with its transmitted
            ' CRC, so any corrupted byte ahead of the checksum gives ChecksumError.
            If frame.checksum = crc Then 'Bei allen alles ok
                Return errorCodes.OK
            Else    'Falscher CRC
                Return errorCodes.ChecksumError
            End If
        End If

    End Function

    ''' <summary>
    ''' A 16-bit CRC starting from 0 over the first dataLength bytes, with a length of 0 returning
    ''' 0. UShort shifts drop the bits that move out, so each step stays within 16 bits.
    ''' </summary>
    Private Function Crc16(ByRef data() As Byte, ByVal dataLength As Integer) As UShort
        Dim crc As UShort = 0
        Dim i As Integer

        For i = 0 To (dataLength - 1)
            ' Per byte, the two halves are swapped, the data byte is XORed in, and then three
            ' shift-and-XOR steps derived from the low byte and from shifts of 12 and 5 mix it
            ' through the register.
            crc = CUShort((crc >> 8) Or (crc << 8))
            crc = CUShort(crc Xor data(i))
            crc = CUShort(crc Xor ((crc And 255) >> 4))
            crc = CUShort(crc Xor ((crc << 8) << 4))
            crc = CUShort(crc Xor (((crc And 255) << 4) << 1))
        Next

        Return crc

    End Function

End Class
End Namespace
