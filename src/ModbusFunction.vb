''' <summary>
''' Modbus RTU master on Spcom. Each call opens the port if it is closed, sends one request and
''' leaves the reply frame in messaggio ([address, function, byte count, data…]; an exception
''' reply carries function Or &amp;H80). ErrMb is set on a timeout, a bad CRC or an exception reply.
''' </summary>
Module ModbusFunction

    Public ErrMb As Boolean = False

    Public Sub Modbus_Read_Coils(ByRef messaggio() As Byte, ByVal address As Byte, ByVal start As UInt16, ByVal count As UInt16, ByVal label As String)
        Richiesta(messaggio, address, 1, start, count)
    End Sub

    Public Sub Modbus_Read_Holding_Register(ByRef messaggio() As Byte, ByVal address As Byte, ByVal start As UInt16, ByVal count As UInt16, ByVal label As String)
        Richiesta(messaggio, address, 3, start, count)
    End Sub

    Public Sub Modbus_Read_Input_Register(ByRef messaggio() As Byte, ByVal address As Byte, ByVal start As UInt16, ByVal count As UInt16, ByVal label As String)
        Richiesta(messaggio, address, 4, start, count)
    End Sub

    Public Sub Modbus_Write_Single_Coil(ByRef messaggio() As Byte, ByVal address As Byte, ByVal coil As UInt16, ByVal value As Object, ByVal label As String)
        If CBool(value) Then
            Richiesta(messaggio, address, 5, coil, &HFF00)
        Else
            Richiesta(messaggio, address, 5, coil, 0)
        End If
    End Sub

    Public Sub Modbus_Write_Single_Register(ByRef messaggio() As Byte, ByVal address As Byte, ByVal register As UInt16, ByVal value As Integer, ByVal label As String)
        Richiesta(messaggio, address, 6, register, value And &HFFFF)
    End Sub

    Public Sub Modbus_Write_Multiple_Registers(ByRef messaggio() As Byte, ByVal address As Byte, ByVal start As UInt16, ByVal count As UInt16, ByVal values() As Integer)
        Dim dati As New List(Of Byte) From {CByte(count * 2)}
        For i As Integer = 0 To count - 1
            dati.Add(CByte((values(i) >> 8) And &HFF))
            dati.Add(CByte(values(i) And &HFF))
        Next
        Richiesta(messaggio, address, 16, start, count, dati.ToArray())
    End Sub

    ''' <summary>
    ''' The Modbus error of the last reply for function code fc: 0 when the reply is good, the
    ''' exception code of an exception reply, 255 when no valid reply came.
    ''' </summary>
    Public Function GestioneErMb(ByVal fc As Byte) As Byte
        If messaggio(1) = (fc Or &H80) Then Return messaggio(2)
        If ErrMb Or messaggio(1) <> fc Then Return 255
        Return 0
    End Function

    ''' <summary>CRC-16/MODBUS of the first n bytes (low byte first on the line).</summary>
    Public Function CrcModbus(ByVal frame() As Byte, ByVal n As Integer) As UInt16
        Dim crc As Integer = &HFFFF
        For i As Integer = 0 To n - 1
            crc = crc Xor frame(i)
            For bit As Integer = 1 To 8
                If (crc And 1) <> 0 Then
                    crc = (crc >> 1) Xor &HA001
                Else
                    crc = crc >> 1
                End If
            Next
        Next
        Return CUShort(crc)
    End Function

    Private Sub Richiesta(ByRef messaggio() As Byte, ByVal address As Byte, ByVal fc As Byte, ByVal reg As UInt16, ByVal val As Integer, Optional ByVal dati() As Byte = Nothing)
        ErrMb = False
        Array.Clear(messaggio, 0, messaggio.Length)
        Dim req As New List(Of Byte) From {address, fc, CByte(reg >> 8), CByte(reg And &HFF), CByte((val >> 8) And &HFF), CByte(val And &HFF)}
        If dati IsNot Nothing Then req.AddRange(dati)
        Dim crc As UInt16 = CrcModbus(req.ToArray(), req.Count)
        req.Add(CByte(crc And &HFF))
        req.Add(CByte(crc >> 8))
        Try
            If Not Spcom.IsOpen Then Spcom.Open()
            Spcom.DiscardInBuffer()
            Spcom.Write(req.ToArray(), 0, req.Count)
        Catch ex As Exception
            ErrComno = True
            ErrMb = True
            Exit Sub
        End Try

        'Attesa della risposta: lunghezza nota dal codice funzione (o dal byte count)
        Dim n As Integer = 0
        Dim attesi As Integer = 5
        Dim sw As Stopwatch = Stopwatch.StartNew()
        Do While n < attesi
            If sw.ElapsedMilliseconds > 500 + Mbdelay Then
                'ogni scambio lascia la porta chiusa, come Btnbootonly_Click la vuole
                Spcom.Close()
                ErrMb = True
                Exit Sub
            End If
            Try
                If Spcom.BytesToRead > 0 Then n += Spcom.Read(messaggio, n, Math.Min(Spcom.BytesToRead, attesi - n))
            Catch ex As Exception
                ErrMb = True
                Exit Sub
            End Try
            If n >= 2 AndAlso (messaggio(1) And &H80) = 0 Then
                If fc > 4 Then
                    attesi = 8
                ElseIf n >= 3 Then
                    attesi = 5 + messaggio(2)
                Else
                    attesi = 5
                End If
            End If
            If n < attesi Then
                Application.DoEvents()
                Threading.Thread.Sleep(1)
            End If
        Loop
        Spcom.Close()
        If CrcModbus(messaggio, n - 2) <> (messaggio(n - 2) Or (CInt(messaggio(n - 1)) << 8)) Or (messaggio(1) And &H80) <> 0 Then
            ErrMb = True
        End If
    End Sub

End Module
