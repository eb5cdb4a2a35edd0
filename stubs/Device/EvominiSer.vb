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
Module EvominiSer

    Private Sensore As Dictionary(Of Integer, Integer)

    Function Answer(ByVal req() As Byte) As Byte()
        InputsFromHolding = True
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

    Function Comando(ByVal testo As String) As Byte()
        Select Case testo
            Case "BAUD" : Comunicazione(Holding(51))
            Case "B&AD" : Comunicazione(247)
            Case "DFLT"
                Comunicazione(1)
                Holding(56) = 0
                ResetPicchi()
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
