' Stand-in for the controller device (the air-compressor / engine controller the parts 001..009 talk to).
'
' A Modbus RTU slave on a serial port: a 65536-word register table, 65536 coils and byte-addressed
' flash. It answers every slave address byte (the parts send ModAddr, 0 for writes, or a rolling code)
' and echoes that byte in the reply. Every reply is computed from what is stored. CRC-16/Modbus
' (poly A001, init FFFF), low byte first. One request at a time: bytes are read as they come, the frame
' length follows from the function code and its length field, and a frame whose CRC fails is dropped
' one byte at a time until a good frame starts (also after 200 ms of silence).
'
'   mono Controller.exe PORT PRESETFILE [-v]      (-v prints each request and reply in hex)
'
' Protocol (request -> reply; a = address byte as received, echoed):
'   01 read coils     a 01 S S N N crc      -> a 01 nb bits.. crc                   nb = ceil(N/8)
'   03/04 read regs   a 03 S S N N crc      -> a 03 (2N and FF) words(BE).. crc     (any N, e.g. 120/93/40)
'   05 write coil     a 05 C C FF|00 00 crc -> echo (8 bytes)                       coil on = FF00
'   06 write reg      a 06 R R V V crc      -> echo (8 bytes)
'   09 flash control  a 09 A3 A2 A1 A0 L L crc (10) -> reply9 bytes: a 09 A3 A2 A1 A0 [02 55 AA] crc
'                     L = 1 erases the 2 KiB page at A (FF); 0 and 2 change nothing
'                     (16-bit form a 09 A A L L crc (8) -> echo)
'   0A flash write    a 0A A3 A2 A1 A0 n data[n] crc  -> reply10 bytes, laid out as for 09
'                     A < &H10000: registers, 2 bytes per word, high byte first (see regs10)
'                     (16-bit form a 0A A A n data[n] crc -> echo)
'   0B flash read     a 0B A3 A2 A1 A0 n crc  -> a 0B A3 A2 A1 A0 n data[n] crc  (n+9 bytes, see reply11)
' The reply layout of 09/0A differs per part (the parts wait for an exact length): preset keys
'   reply9 N / reply10 N   reply length 8..11: bytes 0-5 echo the request, then as many of 02 55 AA
'                          as fit, then the CRC (default 8 / 8)
'   reply11 N              0B reply cut or padded to N bytes (N-9 data bytes); 0 = n+9 (default)
'   regs10 word|byte       0A to an address below &H10000 writes registers: word = the first frame's
'                          address is the register (default); byte = byte address, register
'                          20000 + (A - 20000) / 2. A frame that continues the previous one goes on
'                          where it ended.
'   layout NAME            sets reply9/reply10/reply11/regs10 for a model: ACC1700 11/11/0/byte;
'                          ACC4100, ACC4100A, ACC4100B 10/9/0/byte; ACC5100 8/8/0/word;
'                          ACC7100, ACC7100-4G 10/10/10/byte; ACC7201, ACC7201-ZB-ZJ 8/8/0/word
' Preset file lines (# starts a comment; numbers decimal, &Hxx or 0xxx; negative words allowed):
'   ADDRESS VALUE [VALUE ...]   words from ADDRESS on
'   coil N V                    coil N (V 0 or 1)
'   flash ADDRESS BYTE [BYTE ...]
'   layout / reply9 / reply10 / reply11 / regs10 as above
Imports System.Globalization
Imports System.IO
Imports System.IO.Ports
Imports System.Threading

Module Program
    ReadOnly Regs(65535) As UShort
    ReadOnly Coils(65535) As Boolean
    ReadOnly Flash As New Dictionary(Of UInteger, Byte())    ' 2 KiB pages, key = page start
    Const PageSize As UInteger = 2048

    Dim Reply9 As Integer = 8
    Dim Reply10 As Integer = 8
    Dim Reply11 As Integer = 0
    Dim Regs10Byte As Boolean = False
    Dim Verbose As Boolean = False
    Dim RunNextAddr As Long = -1     ' byte address right after the last 0A register write
    Dim RunNextReg As Integer

    Function Main(args As String()) As Integer
        Dim pos As New List(Of String)
        For Each a In args
            If a = "-v" Then Verbose = True Else pos.Add(a)
        Next
        If pos.Count <> 2 Then
            Console.Error.WriteLine("usage: mono Controller.exe PORT PRESETFILE [-v]")
            Return 2
        End If
        Try
            LoadPreset(pos(1))
        Catch ex As Exception
            Console.Error.WriteLine("preset: " & ex.Message)
            Return 2
        End Try
        Using port As New SerialPort(pos(0), 9600, Parity.None, 8, StopBits.One)
            port.Handshake = Handshake.None
            port.Open()
            Console.WriteLine("controller stand-in on " & pos(0) & " (reply9 " & Reply9 & ", reply10 " & Reply10 &
                              ", reply11 " & Reply11 & ", regs10 " & If(Regs10Byte, "byte", "word") & ")")
            Serve(port)
        End Using
        Return 0
    End Function

    Sub Serve(port As SerialPort)
        Dim buf As New List(Of Byte)
        Dim tmp(4095) As Byte
        Dim quiet As Stopwatch = Stopwatch.StartNew()
        Do
            Dim avail = port.BytesToRead
            If avail > 0 Then
                Dim n = port.Read(tmp, 0, Math.Min(avail, tmp.Length))
                For i = 0 To n - 1
                    buf.Add(tmp(i))
                Next
                quiet.Restart()
            ElseIf buf.Count > 0 AndAlso quiet.ElapsedMilliseconds > 200 Then
                Drop(buf)                       ' an incomplete frame that never completed
                quiet.Restart()
            Else
                Thread.Sleep(1)
                Continue Do
            End If
            Do While buf.Count >= 2
                Dim len = FrameLength(buf)
                If len = 0 Then Exit Do         ' wait for more bytes
                If len < 0 Then Drop(buf) : Continue Do
                Dim frame = buf.GetRange(0, len).ToArray()
                buf.RemoveRange(0, len)
                Dim reply = Answer(frame)
                If Verbose Then
                    Console.WriteLine("<- " & HexStr(frame))
                    Console.WriteLine("-> " & HexStr(reply))
                End If
                port.Write(reply, 0, reply.Length)
            Loop
        Loop
    End Sub

    Sub Drop(buf As List(Of Byte))
        If Verbose Then Console.WriteLine("   drop " & buf(0).ToString("X2"))
        buf.RemoveAt(0)
    End Sub

    ' Length of the frame at the start of buf: > 0 a frame with a good CRC, 0 need more bytes, -1 none.
    Function FrameLength(buf As List(Of Byte)) As Integer
        Dim cands As New List(Of Integer)
        Select Case buf(1)
            Case 1, 3, 4, 5, 6 : cands.Add(8)
            Case 9 : cands.Add(8) : cands.Add(10)
            Case 10
                If buf.Count < 7 Then Return 0
                cands.Add(buf(4) + 7)           ' 16-bit address form
                cands.Add(buf(6) + 9)
            Case 11 : cands.Add(9)
            Case Else : Return -1
        End Select
        Dim waitMore = False
        For Each L In cands
            If L > buf.Count Then
                waitMore = True
            ElseIf CrcOk(buf, L) Then
                Return L
            End If
        Next
        Return If(waitMore, 0, -1)
    End Function

    Function CrcOk(buf As List(Of Byte), len As Integer) As Boolean
        Dim c = Crc16(buf, len - 2)
        Return buf(len - 2) = (c And &HFF) AndAlso buf(len - 1) = (c >> 8)
    End Function

    Function Crc16(data As IList(Of Byte), count As Integer) As Integer
        Dim crc As Integer = &HFFFF
        For i = 0 To count - 1
            crc = crc Xor data(i)
            For b = 1 To 8
                If (crc And 1) <> 0 Then crc = (crc >> 1) Xor &HA001 Else crc >>= 1
            Next
        Next
        Return crc
    End Function

    ' Appends the CRC (low byte first) to body and returns the frame.
    Function WithCrc(body As List(Of Byte)) As Byte()
        Dim c = Crc16(body, body.Count)
        body.Add(CByte(c And &HFF))
        body.Add(CByte(c >> 8))
        Return body.ToArray()
    End Function

    Function Answer(f As Byte()) As Byte()
        Dim fn = f(1)
        If fn <> 10 Then RunNextAddr = -1
        Dim r As New List(Of Byte) From {f(0), fn}
        Select Case fn
            Case 1
                Dim start = W(f, 2), n = W(f, 4)
                Dim nb = (n + 7) \ 8
                r.Add(CByte(nb And &HFF))
                For i = 0 To nb - 1
                    Dim v = 0
                    For b = 0 To 7
                        Dim k = i * 8 + b
                        If k < n AndAlso Coils((start + k) And &HFFFF) Then v = v Or (1 << b)
                    Next
                    r.Add(CByte(v))
                Next
                Return WithCrc(r)
            Case 3, 4
                Dim start = W(f, 2), n = W(f, 4)
                r.Add(CByte((2 * n) And &HFF))
                For i = 0 To n - 1
                    Dim v = Regs((start + i) And &HFFFF)
                    r.Add(CByte(v >> 8))
                    r.Add(CByte(v And &HFF))
                Next
                Return WithCrc(r)
            Case 5
                Coils(W(f, 2)) = (f(4) = &HFF)
                Return CType(f.Clone(), Byte())
            Case 6
                Regs(W(f, 2)) = CUShort(W(f, 4))
                Return CType(f.Clone(), Byte())
            Case 9
                If f.Length = 8 Then
                    If W(f, 4) = 1 Then ErasePage(CUInt(W(f, 2)))
                    Return CType(f.Clone(), Byte())
                End If
                If W(f, 6) = 1 Then ErasePage(A32(f))
                Return FlashReply(f, Reply9)
            Case 10
                If f.Length = f(4) + 7 AndAlso f.Length <> f(6) + 9 Then     ' 16-bit address form
                    For i = 0 To f(4) - 1
                        PutFlash(CUInt(W(f, 2) + i), f(5 + i))
                    Next
                    Return CType(f.Clone(), Byte())
                End If
                Dim a = A32(f), n = CInt(f(6))
                If a < &H10000UI Then
                    WriteRegBytes(a, f, 7, n)
                Else
                    For i = 0 To n - 1
                        PutFlash(CUInt(a + i), f(7 + i))
                    Next
                End If
                Return FlashReply(f, Reply10)
            Case Else   ' 11
                Dim a = A32(f), n = CInt(f(6))
                For i = 2 To 6
                    r.Add(f(i))
                Next
                Dim count = If(Reply11 > 0, Reply11 - 9, n)
                For i = 0 To count - 1
                    r.Add(GetFlash(CUInt(a + i)))
                Next
                Return WithCrc(r)
        End Select
    End Function

    ' 09/0A reply of the given length: address, function and the 4 address bytes echoed, then as much
    ' of the acknowledgement 02 55 AA as fits before the CRC.
    Function FlashReply(f As Byte(), len As Integer) As Byte()
        Dim r As New List(Of Byte)
        For i = 0 To 5
            r.Add(f(i))
        Next
        Dim ack() As Byte = {&H2, &H55, &HAA}
        For i = 0 To len - 8 - 1
            r.Add(If(i < ack.Length, ack(i), CByte(0)))
        Next
        Return WithCrc(r)
    End Function

    Sub WriteRegBytes(a As UInteger, f As Byte(), offset As Integer, n As Integer)
        Dim reg As Integer
        If a = RunNextAddr Then
            reg = RunNextReg
        ElseIf Regs10Byte Then
            reg = 20000 + (CInt(a) - 20000) \ 2
        Else
            reg = CInt(a)
        End If
        For i = 0 To n - 1 Step 2
            Dim hi = f(offset + i)
            Dim lo = If(i + 1 < n, f(offset + i + 1), CByte(0))
            Regs((reg + i \ 2) And &HFFFF) = CUShort(hi * 256 + lo)
        Next
        RunNextAddr = a + n
        RunNextReg = reg + (n + 1) \ 2
    End Sub

    Sub PutFlash(a As UInteger, v As Byte)
        Dim start = a - (a Mod PageSize)
        Dim page As Byte() = Nothing
        If Not Flash.TryGetValue(start, page) Then
            page = New Byte(CInt(PageSize) - 1) {}
            For i = 0 To page.Length - 1
                page(i) = &HFF
            Next
            Flash(start) = page
        End If
        page(CInt(a - start)) = v
    End Sub

    Function GetFlash(a As UInteger) As Byte
        Dim page As Byte() = Nothing
        If Flash.TryGetValue(a - (a Mod PageSize), page) Then Return page(CInt(a Mod PageSize))
        Return &HFF
    End Function

    Sub ErasePage(a As UInteger)
        Flash.Remove(a - (a Mod PageSize))
    End Sub

    Function W(f As Byte(), i As Integer) As Integer
        Return f(i) * 256 + f(i + 1)
    End Function

    Function A32(f As Byte()) As UInteger
        Return (CUInt(f(2)) << 24) Or (CUInt(f(3)) << 16) Or (CUInt(f(4)) << 8) Or f(5)
    End Function

    Function HexStr(b As Byte()) As String
        Return BitConverter.ToString(b).Replace("-", " ")
    End Function

    Sub LoadPreset(path As String)
        Dim lineNo = 0
        For Each raw In File.ReadAllLines(path)
            lineNo += 1
            Dim line = raw
            Dim hash = line.IndexOf("#"c)
            If hash >= 0 Then line = line.Substring(0, hash)
            Dim t = line.Split(New Char() {" "c, ControlChars.Tab, ","c}, StringSplitOptions.RemoveEmptyEntries)
            If t.Length = 0 Then Continue For
            Try
                Select Case t(0).ToLowerInvariant()
                    Case "layout" : SetLayout(t(1))
                    Case "reply9" : Reply9 = Math.Max(8, CInt(Num(t(1))))
                    Case "reply10" : Reply10 = Math.Max(8, CInt(Num(t(1))))
                    Case "reply11" : Reply11 = If(Num(t(1)) = 0, 0, Math.Max(9, CInt(Num(t(1)))))
                    Case "regs10" : Regs10Byte = (t(1).ToLowerInvariant() = "byte")
                    Case "coil" : Coils(CInt(Num(t(1))) And &HFFFF) = Num(t(2)) <> 0
                    Case "flash"
                        Dim a = Num(t(1))
                        For i = 2 To t.Length - 1
                            PutFlash(CUInt(a + i - 2), CByte(Num(t(i)) And &HFF))
                        Next
                    Case Else
                        Dim a = CInt(Num(t(0)))
                        If a < 0 OrElse a > 65535 OrElse t.Length < 2 Then Throw New FormatException("address/value")
                        For i = 1 To t.Length - 1
                            Dim v = Num(t(i))
                            If v < -32768 OrElse v > 65535 Then Throw New FormatException("value out of range")
                            Regs((a + i - 1) And &HFFFF) = CUShort(v And &HFFFF)
                        Next
                End Select
            Catch ex As Exception
                Throw New FormatException(path & " line " & lineNo & ": " & raw.Trim() & " (" & ex.Message & ")")
            End Try
        Next
    End Sub

    Sub SetLayout(name As String)
        Select Case name.ToUpperInvariant()
            Case "ACC1700" : Reply9 = 11 : Reply10 = 11 : Reply11 = 0 : Regs10Byte = True
            Case "ACC4100", "ACC4100A", "ACC4100B" : Reply9 = 10 : Reply10 = 9 : Reply11 = 0 : Regs10Byte = True
            Case "ACC5100", "ACC7201", "ACC7201-ZB-ZJ" : Reply9 = 8 : Reply10 = 8 : Reply11 = 0 : Regs10Byte = False
            Case "ACC7100", "ACC7100-4G" : Reply9 = 10 : Reply10 = 10 : Reply11 = 10 : Regs10Byte = True
            Case Else : Throw New FormatException("unknown layout " & name)
        End Select
    End Sub

    Function Num(s As String) As Long
        If s.StartsWith("&H", StringComparison.OrdinalIgnoreCase) OrElse s.StartsWith("0x", StringComparison.OrdinalIgnoreCase) Then
            Return Long.Parse(s.Substring(2), NumberStyles.HexNumber)
        End If
        Return Long.Parse(s, CultureInfo.InvariantCulture)
    End Function
End Module
