' Tests of the Modbus routines against a device line loaded with Map. Map holds unit address 7 and
' some holding registers, input registers and coils. Each routine leaves the reply bytes in
' Platform.messaggio and sets ErrMb. GestioneErMb(3) then gives an error code from that reply.
Imports System.IO
Imports Platform.ModbusFunction

Public Class ModbusTests

    Private Shared ReadOnly Map() As String = {"address 7", "holding 0 0x1234", "holding 1 65535", "input 100 250",
                                               "input 101 0x8000", "coil 1 0", "coil 2 1", "coil 3 1"}

    ''' <summary>
    ''' Reads register i of a read reply as a big-endian 16-bit value. The registers start after the
    ''' address, function and byte-count bytes, so i = 1 uses bytes 5 and 6.
    ''' </summary>
    Private Shared Function Registro(ByVal i As Integer) As Integer
        Return Platform.messaggio(3 + 2 * i) * 256 + Platform.messaggio(4 + 2 * i)
    End Function

    <Fact>
    Public Sub EachFunctionCodeReadsAndWritesTheDevice()
        Using line As New DeviceLine
            line.Start(Map)
            ' m is the same array as Platform.messaggio, which Registro reads.
            Dim m() As Byte = Platform.messaggio
            Modbus_Read_Holding_Register(m, 7, 0, 2, "t")
            Assert.False(ErrMb)
            ' A good reply echoes address 7 and function 3, then gives a byte count of 4 for two
            ' registers.
            Assert.Equal({7, 3, 4}, m.Take(3).Select(Function(b) CInt(b)))
            Assert.Equal({&H1234, 65535}, {Registro(0), Registro(1)})
            Assert.Equal(0, GestioneErMb(3))

            Modbus_Read_Input_Register(m, CShort(7), 100, 2, "t")
            Assert.Equal({250, &H8000}, {Registro(0), Registro(1)})

            Modbus_Read_Coils(m, 7, 1, 3, "t")
            ' Coils are packed one bit each, starting from the first coil requested. Coil 1 = 0,
            ' coil 2 = 1 and coil 3 = 1 give &B110.
            Assert.Equal({7, 1, 1, &B110}, m.Take(4).Select(Function(b) CInt(b)))

            Modbus_Write_Single_Coil(m, 7, 1, True, "t")
            Modbus_Write_Single_Coil(m, 7, 2, 0, "t")
            Assert.False(ErrMb)
            Modbus_Read_Coils(m, 7, 1, 3, "t")
            ' After writing coil 1 on and coil 2 off, the bits read back as &B101.
            Assert.Equal(&B101, CInt(m(3)))

            ' -2 written to a 16-bit register reads back below as 65534. The reply echoes function
            ' 6, and the multiple-register write echoes 16.
            Modbus_Write_Single_Register(m, 7, 0, -2, "t")
            Assert.Equal(6, CInt(m(1)))
            Modbus_Write_Multiple_Registers(m, 7, 1, 1, {43690})
            Assert.Equal(16, CInt(m(1)))
            Modbus_Read_Holding_Register(m, 7, 0, 2, "t")
            Assert.Equal({65534, 43690}, {Registro(0), Registro(1)})
        End Using
    End Sub

    <Fact>
    Public Sub ExceptionReplySetsErrMbAndGivesItsCode()
        Using line As New DeviceLine
            line.Start(Map)
            Modbus_Read_Holding_Register(Platform.messaggio, 7, 50, 1, "t")
            Assert.True(ErrMb)
            ' Address 50 is not in Map, so the reply is a Modbus exception: function 3 with its
            ' high bit set (&H83), and exception code 2.
            Assert.Equal(&H83, CInt(Platform.messaggio(1)))
            Assert.Equal(2, GestioneErMb(3))
            ' A good request right after clears ErrMb again.
            Modbus_Read_Holding_Register(Platform.messaggio, 7, 0, 1, "t")
            Assert.False(ErrMb)
        End Using
    End Sub

    <Fact>
    Public Sub ReplyWithBadCrcSetsErrMb()
        Using line As New DeviceLine
            Using far As New FileStream(line.Far, FileMode.Open, FileAccess.ReadWrite)
                Dim answer = Threading.Tasks.Task.Run(
                    Sub()
                        Dim req(7) As Byte
                        far.Read(req, 0, 8)
                        ' The reply answers the 8-byte request with a valid-looking body but two
                        ' zero CRC bytes.
                        far.Write({7, 3, 2, 0, 5, 0, 0}, 0, 7)
                        far.Flush()
                    End Sub)
                Modbus_Read_Holding_Register(Platform.messaggio, 7, 0, 1, "t")
                answer.Wait()
                Assert.True(ErrMb)
                Assert.NotEqual(0, CInt(GestioneErMb(3)))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub NoAnswerTimesOutWithoutHanging()
        Using line As New DeviceLine
            Dim sw = Stopwatch.StartNew()
            Modbus_Read_Holding_Register(Platform.messaggio, 7, 0, 1, "t")
            Assert.True(ErrMb)
            Assert.InRange(sw.ElapsedMilliseconds, 400, 3000)
            ' After a timeout, the byte-count position of the reply buffer holds 0.
            Assert.Equal(0, CInt(Platform.messaggio(2)))
        End Using
    End Sub

End Class
