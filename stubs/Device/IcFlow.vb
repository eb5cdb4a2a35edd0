' The device stand-in's IcFlow part (data file line "device icflow"). The IcFlow speaks its own
' frames: a request is STX, 6, 1, command, XOR of bytes 1..3, ETX; a reply block is 37 bytes,
' STX, 37, 1, command, 32 data bytes (4..35) and the XOR of bytes 1..35 in byte 36.
'   0x10  the 32-byte configuration block it keeps
'   0x20  a 37-byte write block: bytes 12..31 are stored, after the XOR check, until 0x90
'   0x90  commits the stored bytes to the configuration block
'   0x15  batch (bytes 6..9) and serial number (10..11)
'   0x50  live values computed from its state and configuration
' 0x20 and 0x90 are answered with STX, 6, 1, command, XOR; a bad frame with the same five bytes
' and &H63 in byte 0. Words are little-endian.
' Data file lines (Device.Settings): the configuration in the program's units (tipo_uscita,
' zero, fondoscala, diametro, base in mm, bar, ki, scabrosita, guadagno, offset), the state
' (velocita: point velocity in m/s, temperatura in °C, pf: theoretical profile factor),
' firmware (times 100), lotto (two numbers) and sn.
Imports System.Globalization

Module IcFlow

    ' Configuration words at bytes 12, 14, ... 30 and the factor each is sent with.
    Private ReadOnly Campi() As String = {"tipo_uscita", "zero", "fondoscala", "diametro", "base", "bar", "ki", "scabrosita", "guadagno", "offset"}
    Private ReadOnly Fattori() As Double = {1, 1, 1, 1, 1, 1000, 10000, 10, 10000, 10000}
    Private Blocco() As Byte
    Private Scritto() As Byte

    Function Valore(ByVal chiave As String, Optional ByVal i As Integer = 0) As Double
        Return Double.Parse(Settings(chiave).Split(" "c)(i), CultureInfo.InvariantCulture)
    End Function

    Sub Parola(ByVal b() As Byte, ByVal i As Integer, ByVal v As Double)
        Dim w As Integer = CInt(Math.Round(v)) And &HFFFF
        b(i) = CByte(w And &HFF)
        b(i + 1) = CByte(w >> 8)
    End Sub

    Function Letta(ByVal b() As Byte, ByVal i As Integer) As Double
        Return b(i) + b(i + 1) * 256
    End Function

    Function Xor1(ByVal b() As Byte, ByVal ultimo As Integer) As Byte
        Dim x As Byte = 0
        For i As Integer = 1 To ultimo
            x = x Xor b(i)
        Next
        Return x
    End Function

    Function Risposta(ByVal req() As Byte) As Byte()
        If Blocco Is Nothing Then
            Blocco = New Byte(36) {}
            For i As Integer = 0 To Campi.Length - 1
                Parola(Blocco, 12 + 2 * i, Valore(Campi(i)) * Fattori(i))
            Next
            Scritto = CType(Blocco.Clone(), Byte())
        End If
        Dim cmd As Byte = If(req.Length > 3, req(3), CByte(0))
        Dim ack() As Byte = {2, 6, 1, cmd, CByte(6 Xor 1 Xor cmd)}
        If req.Length = 37 AndAlso cmd = &H20 AndAlso req(36) = Xor1(req, 35) Then
            Array.Copy(req, 12, Scritto, 12, 20)
            Return ack
        End If
        If req.Length <> 6 OrElse req(0) <> 2 OrElse req(5) <> 3 OrElse req(4) <> Xor1(req, 3) Then
            ack(0) = &H63
            Return ack
        End If
        Dim r(36) As Byte
        Select Case cmd
            Case &H90
                Array.Copy(Scritto, 12, Blocco, 12, 20)
                Return ack
            Case &H10
                Array.Copy(Blocco, 4, r, 4, 32)
            Case &H15
                Parola(r, 6, Valore("lotto", 0))
                Parola(r, 8, Valore("lotto", 1))
                Parola(r, 10, Valore("sn"))
            Case &H50
                Vivi(r)
            Case Else
                ack(0) = &H63
                Return ack
        End Select
        r(0) = 2 : r(1) = 37 : r(2) = 1 : r(3) = cmd
        r(36) = Xor1(r, 35)
        Return r
    End Function

    ' Live values: the point velocity and temperature of the state, the flow through the duct of
    ' the configuration at the mean velocity (point velocity times the profile factor: the user's
    ' gain·ln(v)+offset, or the theoretical one when both are zero) and the 4..20 mA outputs
    ' (value between zero and full scale, temperature between -20 and 200 °C).
    Sub Vivi(ByVal r() As Byte)
        Dim v As Double = Valore("velocita")
        Dim t As Double = Valore("temperatura")
        Dim tipo As Integer = CInt(Letta(Blocco, 12))
        Dim zero As Double = Letta(Blocco, 14), fondo As Double = Letta(Blocco, 16)
        Dim d As Double = Letta(Blocco, 18), base As Double = Letta(Blocco, 20)
        Dim bar As Double = Letta(Blocco, 22) / 1000
        Dim gain As Double = Letta(Blocco, 28) / 10000, offset As Double = Letta(Blocco, 30) / 10000
        Dim pfteo As Double = Valore("pf")
        Dim pfut As Double = If(v > 0, gain * Math.Log(v) + offset, 0)
        Dim vmedia As Double = v * If(gain <> 0 Or offset <> 0, pfut, pfteo)
        Dim area As Double = If(base = 0, d * d / 4 * Math.PI, d * base) 'mm2
        Dim q As Double = vmedia * area / 1000000.0 * 3600 'mc/h
        Dim rho As Double = 353.156 * bar / (t + 273.15)
        Dim valori() As Double = {v, q * rho, q, q * rho / 1.293}
        Dim uscita As Double = valori(Math.Min(Math.Max(tipo, 0), 3))
        Dim mA As Double = If(fondo > zero, 4 + 16 * (uscita - zero) / (fondo - zero), 4)
        Parola(r, 4, v * 100)
        Parola(r, 6, uscita)
        Parola(r, 8, t * 10)
        Parola(r, 12, pfteo * 10000)
        Parola(r, 16, vmedia * 100)
        Parola(r, 18, If(base = 0, d, 2 * d * base / (d + base)))
        Parola(r, 24, pfut * 10000)
        Parola(r, 28, area / 100)
        Parola(r, 30, Math.Min(Math.Max(mA, 4), 20) * 1000)
        Parola(r, 32, Math.Min(Math.Max(4 + 16 * (t + 20) / 220, 4), 20) * 1000)
        Parola(r, 34, Valore("firmware"))
    End Sub

End Module
