' The device stand-in's EvominiSer part (data file line "device evominiser"): the Modbus slave
' of Device.vb over the map of its data file, where an input register the file lacks is read
' from the holding map (one map on the device), plus what the transmitter does with the values
' written: register 10 = 1 resets the peaks, 103 = 43690 resets address, delay, peaks and
' offsets, a new address in 51 takes effect after the reply. Its own frames begin with GS (29):
' "BAUD" sets 9600 N 8 1, "B&AD" the same at address 247, "DFLT" the factory values; each is
' answered with 13h. The RTD parameters written to holding 201..213 read back from input 201,
' the firmware revision (input 202) and inputs 203..214. The process values read are the
' sensor's (the values of the data file) plus the offsets written, with their peaks and the dew
' point following them.
' The bootloader (see Bootloader) is entered by holding 101 = 29 after 104 = 1324, by GS "BOOT"
' (taken as sent while the device waits for it at power-on: answered 73h 13h by an I2C model,
' 82h 13h by an RTD board, type 10 and up in holding 152), or from the start with "boot 1" in
' the data file; with "flash <file>" the stand-in writes there, as hex text, what it has flashed.
Module EvominiSer

    Private Sensore As Dictionary(Of Integer, Integer)
    Private indirizzo As Integer
    Private attesaCrc As Boolean
    Private ReadOnly flash As New SortedDictionary(Of Integer, Byte())

    Function Answer(ByVal req() As Byte) As Byte()
        InputsFromHolding = True
        If Settings.ContainsKey("boot") AndAlso Settings("boot") = "1" Then Return Bootloader(req)
        Misura()
        If req(0) = 29 Then Return Comando(Text.Encoding.ASCII.GetString(req, 1, req.Length - 1))
        ' The RTD block reads back with the firmware revision in input 202: inputs 203.. are holding 202..
        If Holding.ContainsKey(202) Then
            For r As Integer = 202 To 213
                Inputs(r + 1) = Holding(r)
            Next
        End If
        Dim reply() As Byte = Device.Answer(req)
        If reply Is Nothing OrElse (reply(1) And &H80) <> 0 Then Return reply
        If Holding.ContainsKey(10) AndAlso Holding(10) = 1 Then ResetPicchi()
        If Holding.ContainsKey(103) AndAlso Holding(103) = 43690 Then
            Holding(103) = 0
            Comunicazione(1)
            Holding(56) = 0
            ResetPicchi()
            For Each r In {11, 12, 7, 8}
                If Holding.ContainsKey(r) Then Holding(r) = 0
            Next
        End If
        If Holding.ContainsKey(51) Then SlaveAddress = CByte(Holding(51))
        If Holding(101) = 29 AndAlso Holding(104) = 1324 Then
            Holding(101) = 0
            Holding(104) = 0
            Settings("boot") = "1"
        End If
        Return reply
    End Function

    ''' <summary>Input 1 temperature and 2 humidity (tenths), 2-3 lux (hundredths), 2 on RTD boards, each with its offset.</summary>
    Sub Misura()
        If Sensore Is Nothing Then Sensore = New Dictionary(Of Integer, Integer)(Inputs)
        Dim tipo As Integer = Holding(152)
        If tipo = 3 Then
            Dim lux As Integer = (Sensore(2) << 16 Or Sensore(3)) + (Holding(7) << 16 Or Holding(8))
            Inputs(2) = (lux >> 16) And &HFFFF
            Inputs(3) = lux And &HFFFF
            Dim minimo As Integer = Math.Min(Inputs(4) << 16 Or Inputs(5), lux), massimo As Integer = Math.Max(Inputs(6) << 16 Or Inputs(7), lux)
            Inputs(4) = minimo >> 16 : Inputs(5) = minimo And &HFFFF : Inputs(6) = massimo >> 16 : Inputs(7) = massimo And &HFFFF
        ElseIf tipo >= 10 Then
            Inputs(2) = (Segno(Sensore(2)) + Segno(Holding(213))) And &HFFFF
        Else
            Dim t As Integer = Segno(Sensore(1)) + Segno(Holding(11))
            Inputs(1) = t And &HFFFF
            Inputs(5) = Math.Min(Segno(Inputs(5)), t) And &HFFFF
            Inputs(6) = Math.Max(Segno(Inputs(6)), t) And &HFFFF
            If tipo = 1 Then
                Dim rh As Integer = Sensore(2) + Segno(Holding(12))
                Inputs(2) = rh
                Inputs(7) = Math.Min(Inputs(7), rh)
                Inputs(8) = Math.Max(Inputs(8), rh)
                Dim g As Double = Math.Log(rh / 1000) + 17.62 * (t / 10) / (243.12 + t / 10)
                Inputs(4) = CInt(2431.2 * g / (17.62 - g)) And &HFFFF
            End If
        End If
    End Sub

    Function Segno(ByVal registro As Integer) As Integer
        Return If(registro > 32767, registro - 65536, registro)
    End Function

    ''' <summary>
    ''' "@S" + speed code + CR: boot type (0 I2C, 10 RTD), boot version (input 73), 13h, and the
    ''' flash is erased; 00 hi lo 18h: the next block goes to hi lo (25h); 256 bytes and their
    ''' checksum (the XOR of the bytes, negated): the block is flashed (22h, 23h for a bad checksum);
    ''' 00 hi lo 20h: the block at hi lo and its checksum; 00 00 00 22h (25h) then the CRC32 of the
    ''' flash, 4 bytes high first (22h when it matches, 23h when not); 00 00 00 21h: back to the
    ''' application (25h). Anything else gets no answer.
    ''' </summary>
    Function Bootloader(ByVal req() As Byte) As Byte()
        If attesaCrc And req.Length = 4 Then
            attesaCrc = False
            Return {If(Crc32(flash.Values.SelectMany(Function(b) b)) = BitConverter.ToUInt32(req.Reverse().ToArray(), 0), &H22, &H23)}
        End If
        If req.Length = 4 AndAlso req(0) = AscW("@"c) AndAlso req(1) = AscW("S"c) Then
            flash.Clear()
            Return {If(Holding(152) >= 10, 10, 0), If(Inputs.ContainsKey(73), Inputs(73), 0), &H13}
        End If
        If req.Length = 257 Then
            Dim blocco() As Byte = req.Take(256).ToArray()
            If Checksum(blocco) <> req(256) Then Return {&H23}
            flash(indirizzo) = blocco
            If Settings.ContainsKey("flash") Then IO.File.WriteAllText(Settings("flash"), String.Concat(flash.Values.SelectMany(Function(b) b).Select(Function(b) b.ToString("X2"))))
            Return {&H22}
        End If
        If req.Length <> 4 OrElse req(0) <> 0 Then Return Nothing
        Select Case req(3)
            Case &H18 : indirizzo = req(1) * 256 + req(2)
            Case &H20
                Dim blocco() As Byte = Nothing
                If Not flash.TryGetValue(req(1) * 256 + req(2), blocco) Then blocco = Enumerable.Repeat(CByte(&HFF), 256).ToArray()
                Return blocco.Concat({Checksum(blocco)}).ToArray()
            Case &H22 : attesaCrc = True
            Case &H21 : Settings("boot") = "0"
            Case Else : Return Nothing
        End Select
        Return {&H25}
    End Function

    Function Checksum(ByVal blocco() As Byte) As Byte
        Return CByte((256 - blocco.Aggregate(0, Function(x, b) x Xor b)) And &HFF)
    End Function

    Function Crc32(ByVal dati As IEnumerable(Of Byte)) As UInteger
        Dim crc As UInteger = &HFFFFFFFFUI
        For Each b As Byte In dati
            crc = crc Xor b
            For bit As Integer = 1 To 8
                crc = If((crc And 1UI) <> 0, (crc >> 1) Xor &HEDB88320UI, crc >> 1)
            Next
        Next
        Return Not crc
    End Function

    Function Comando(ByVal testo As String) As Byte()
        Select Case testo
            Case "BAUD" : Comunicazione(Holding(51))
            Case "B&AD" : Comunicazione(247)
            Case "DFLT"
                Comunicazione(1)
                Holding(56) = 0
                ResetPicchi()
            Case "BOOT"
                Settings("boot") = "1"
                Return {If(Holding(152) >= 10, &H82, &H73), &H13}
            Case Else : Return Nothing
        End Select
        SlaveAddress = CByte(Holding(51))
        Return {&H13}
    End Function

    ''' <summary>Address, then 9600 baud, no parity, 8 bits, 1 stop bit.</summary>
    Sub Comunicazione(ByVal indirizzo As Integer)
        Holding(51) = indirizzo
        Holding(52) = 2
        Holding(53) = 0
        Holding(54) = 0
        Holding(55) = 0
    End Sub

    ''' <summary>Minimum and maximum of each process value (from input 1: 5/6 of 1, 7/8 of 2; lux 4-5/6-7 of 2-3) back to the value.</summary>
    Sub ResetPicchi()
        If Holding.ContainsKey(10) Then Holding(10) = 0
        If Holding(152) >= 10 Then Exit Sub
        Dim picchi = If(Holding(152) = 3, {({2, 4}), ({3, 5}), ({2, 6}), ({3, 7})}, {({1, 5}), ({1, 6}), ({2, 7}), ({2, 8})})
        For Each p In picchi
            If Inputs.ContainsKey(p(0)) And Inputs.ContainsKey(p(1)) Then Inputs(p(1)) = Inputs(p(0))
        Next
    End Sub

End Module
