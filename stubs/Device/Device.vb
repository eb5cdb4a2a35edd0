' Stand-in for a field device on the serial line: no device can be had here. It opens the far
' end of a socat pty pair and answers as a Modbus RTU slave at the address of its data file, over
' the register map (holding and input registers, coils) that the file holds: function codes 1, 3,
' 4, 5, 6 and 16 are served from the map and writes change it; what the map lacks gets an
' exception reply; a frame with a bad CRC gets no answer. A frame ends at a silence on the line.
'
' Usage: mono Device.exe <pty path> <data file>
' Data file: one entry a line, '#' starts a comment:
'   address 1          the slave address
'   holding 0 1        holding register 0 holds 1 (numbers decimal, or hex as 0x1A)
'   input 100 250      input register 100 holds 250
'   coil 1 0           coil 1 is off
'   device icflow      the device's own protocol (default modbus); its own lines (any other
'                      key and value) are kept in Settings for that protocol's file
Imports System.IO
Imports System.Collections.Concurrent

Module Device

    Public SlaveAddress As Byte = 1
    Public ReadOnly Holding As New Dictionary(Of Integer, Integer)
    Public ReadOnly Inputs As New Dictionary(Of Integer, Integer)
    Public ReadOnly Coils As New Dictionary(Of Integer, Boolean)
    Public Kind As String = "modbus"
    Public InputsFromHolding As Boolean = False
    Public ReadOnly Settings As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Function Main(ByVal args() As String) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: Device.exe <pty path> <data file>")
            Return 2
        End If
        Load(args(1))
        Using line As New FileStream(args(0), FileMode.Open, FileAccess.ReadWrite)
            Dim received As New BlockingCollection(Of Byte)
            Dim reader As New Threading.Thread(
                Sub()
                    ' More than the stream's own 4096-byte buffer: Mono's FileStream then reads the
                    ' line straight, where it would wait to fill a request from its buffer (a
                    ' 257-byte frame came as 256 bytes, the last one with the next frame).
                    Dim buf(8191) As Byte
                    Do
                        Dim n As Integer = line.Read(buf, 0, buf.Length)
                        If n <= 0 Then Exit Do
                        For i As Integer = 0 To n - 1
                            received.Add(buf(i))
                        Next
                    Loop
                    received.CompleteAdding()
                End Sub) With {.IsBackground = True}
            reader.Start()
            Console.WriteLine("device at address " & SlaveAddress & " on " & args(0))
            Do
                Dim b As Byte
                Try
                    b = received.Take()
                Catch ex As InvalidOperationException
                    Return 0
                End Try
                Dim frame As New List(Of Byte) From {b}
                Do While received.TryTake(b, 30)
                    frame.Add(b)
                Loop
                Dim reply() As Byte = Respond(frame.ToArray())
                If reply IsNot Nothing Then
                    line.Write(reply, 0, reply.Length)
                    line.Flush()
                End If
            Loop
        End Using
    End Function

    Sub Load(ByVal path As String)
        For Each raw In File.ReadAllLines(path)
            Dim words() As String = raw.Split("#"c)(0).Split({" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            If words.Length = 0 Then Continue For
            Select Case words(0).ToLowerInvariant()
                Case "address" : SlaveAddress = CByte(Number(words(1)))
                Case "holding" : Holding(Number(words(1))) = Number(words(2)) And &HFFFF
                Case "input" : Inputs(Number(words(1))) = Number(words(2)) And &HFFFF
                Case "coil" : Coils(Number(words(1))) = Number(words(2)) <> 0
                Case "device" : Kind = words(1).ToLowerInvariant()
                Case Else : Settings(words(0)) = String.Join(" ", words.Skip(1))
            End Select
        Next
    End Sub

    Function Number(ByVal text As String) As Integer
        If text.StartsWith("0x", StringComparison.OrdinalIgnoreCase) Then Return Convert.ToInt32(text.Substring(2), 16)
        Return Integer.Parse(text)
    End Function

    Function Crc(ByVal data() As Byte, ByVal n As Integer) As Integer
        Dim value As Integer = &HFFFF
        For i As Integer = 0 To n - 1
            value = value Xor data(i)
            For bit As Integer = 1 To 8
                value = If((value And 1) <> 0, (value >> 1) Xor &HA001, value >> 1)
            Next
        Next
        Return value
    End Function

    Function WithCrc(ByVal body As List(Of Byte)) As Byte()
        Dim value As Integer = Crc(body.ToArray(), body.Count)
        body.Add(CByte(value And &HFF))
        body.Add(CByte(value >> 8))
        Return body.ToArray()
    End Function

    ''' <summary>The reply of the device kind the data file names.</summary>
    Function Respond(ByVal req() As Byte) As Byte()
        Select Case Kind
            Case "evominiser" : Return EvominiSer.Answer(req)
            Case "m12tx" : Return M12TX.Respond(req)
            Case "icflow" : Return IcFlow.Risposta(req)
            Case Else : Return Answer(req)
        End Select
    End Function

    ''' <summary>The reply to one request frame, or Nothing where a slave stays silent.</summary>
    Function Answer(ByVal req() As Byte) As Byte()
        If req.Length < 4 Then Return Nothing
        If Crc(req, req.Length - 2) <> (req(req.Length - 2) Or (CInt(req(req.Length - 1)) << 8)) Then Return Nothing
        If req(0) <> SlaveAddress Then Return Nothing
        Dim fc As Byte = req(1)
        If req.Length < 8 Then Return Exception(fc, 3)
        Dim start As Integer = req(2) * 256 + req(3)
        Dim value As Integer = req(4) * 256 + req(5)
        Dim body As New List(Of Byte) From {SlaveAddress, fc}
        Select Case fc
            Case 1
                If value < 1 OrElse value > 2000 Then Return Exception(fc, 3)
                If Not Enumerable.Range(start, value).All(Function(c) Coils.ContainsKey(c)) Then Return Exception(fc, 2)
                Dim bits((value + 7) \ 8 - 1) As Byte
                For i As Integer = 0 To value - 1
                    If Coils(start + i) Then bits(i \ 8) = bits(i \ 8) Or CByte(1 << (i Mod 8))
                Next
                body.Add(CByte(bits.Length))
                body.AddRange(bits)
            Case 3, 4
                Dim map = If(fc = 3, Holding, Inputs)
                If value < 1 OrElse value > 125 Then Return Exception(fc, 3)
                body.Add(CByte(value * 2))
                For r As Integer = start To start + value - 1
                    Dim v As Integer
                    If Not map.TryGetValue(r, v) AndAlso Not (fc = 4 AndAlso InputsFromHolding AndAlso Holding.TryGetValue(r, v)) Then Return Exception(fc, 2)
                    body.Add(CByte(v >> 8))
                    body.Add(CByte(v And &HFF))
                Next
            Case 5
                If Not Coils.ContainsKey(start) Then Return Exception(fc, 2)
                If value <> &HFF00 AndAlso value <> 0 Then Return Exception(fc, 3)
                Coils(start) = value = &HFF00
                body.AddRange(req.Skip(2).Take(4))
            Case 6
                If Not Holding.ContainsKey(start) Then Return Exception(fc, 2)
                Holding(start) = value
                body.AddRange(req.Skip(2).Take(4))
            Case 16
                If req.Length < 9 + value * 2 OrElse req(6) <> value * 2 Then Return Exception(fc, 3)
                If Not Enumerable.Range(start, value).All(Function(r) Holding.ContainsKey(r)) Then Return Exception(fc, 2)
                For i As Integer = 0 To value - 1
                    Holding(start + i) = req(7 + 2 * i) * 256 + req(8 + 2 * i)
                Next
                body.AddRange(req.Skip(2).Take(4))
            Case Else
                Return Exception(fc, 1)
        End Select
        Return WithCrc(body)
    End Function

    Function Exception(ByVal fc As Byte, ByVal code As Byte) As Byte()
        Return WithCrc(New List(Of Byte) From {SlaveAddress, CByte(fc Or &H80), code})
    End Function

End Module
