' Exchanges frames with an IcFlow device over the serial port Spcom, decodes its 37-byte replies
' into form fields, a chart and a CSV log, writes the configuration back, and works out flow
' limits from the duct data. Every read and write goes through TRASMETTIicflow, which reports
' failure through the shared Errfunz flag and a &H63 first byte. ReadIcFlow fills riscmd50,
' riscmd10 and riscmd15, which RefreshIcFlow then unpacks into frmIcFlow. WriteIcFlow builds its
' write frame on top of riscmd10 and riscmd50, so a read must come first. CalcoliTeo turns the
' form fields into density, average velocity and flow, setting MaxZeroicf and MaxFondoicf, and
' saltaComini holds it off while RefreshIcFlow fills the fields. ReadIcFlowOnline and
' ReadIcFlowGraph re-read only the cmd 50 reply, for live display and for plotting and logging.
Partial Module IcflowFunction
    ''' <summary>
    ''' Sends one frame to the IcFlow on Spcom (the 6-byte request STX, 6, 1, command, XOR, ETX or the
    ''' 37-byte write block) and returns the replyLength bytes read back. With no full reply within
    ''' timeout ms it sets Errfunz and byte 0 of the result is &amp;H63.
    ''' </summary>
    Function TRASMETTIicflow(ByVal frame As Byte(), ByVal timeout As Integer, ByVal replyLength As Integer) As Byte()
        ' The reply buffer holds exactly replyLength bytes and starts zero-filled, so any byte
        ' that never arrives stays 0.
        Dim risposta(replyLength - 1) As Byte
        Dim n As Integer = 0
        Errfunz = False
        Try
            ' The port is opened only when needed and is left open afterwards, so later calls
            ' reuse it.
            If Not Spcom.IsOpen Then Spcom.Open()
            ' Leftover input is dropped first so that bytes from an earlier, late reply are not
            ' taken as the start of this one.
            Spcom.DiscardInBuffer()
            Spcom.Write(frame, 0, frame.Length)
            Dim sw As Stopwatch = Stopwatch.StartNew()
            ' Polling stops on a full reply or when the stopwatch, started after the write, passes
            ' timeout ms.
            Do While n < replyLength And sw.ElapsedMilliseconds <= timeout
                If Spcom.BytesToRead > 0 Then
                    ' The read never asks for more than is still missing. Example: with
                    ' replyLength 37, 30 bytes held and 10 waiting, it reads 7; the 3 extra bytes
                    ' are dropped by DiscardInBuffer on the next call.
                    n += Spcom.Read(risposta, n, Math.Min(Spcom.BytesToRead, replyLength - n))
                Else
                    ' DoEvents lets the form keep handling messages while waiting, and the 1 ms
                    ' sleep keeps the loop from busy-spinning.
                    Application.DoEvents()
                    Threading.Thread.Sleep(1)
                End If
            Loop
        Catch ex As Exception
        End Try
        ' Any exception (port that will not open, write error) leaves n below replyLength, so
        ' every failure ends up here looking like a short reply.
        If n < replyLength Then
            Errfunz = True
            ' Callers test Errfunz before byte 0, so a short reply always gives their code 1. Code
            ' 2 comes only from a complete reply whose first byte is &H63.
            risposta(0) = &H63
        End If
        Return risposta
    End Function

    ''' <summary>
    ''' Returns 0 when the live values are shown. It returns 1 for no full reply, 2 for a reply
    ''' starting with &amp;H63, 3 for a checksum mismatch, and 4 for any exception while decoding.
    ''' Nonzero codes are assigned to the function name and jump to ERR, which blanks the five value
    ''' fields.
    ''' </summary>
    Function ReadIcFlowOnline() As UShort
        Dim y As Double
        Dim ii As Integer = 1
        Dim CRCval As UShort = 0

        Try
            ' Sends the cmd 50 request and waits up to 500 ms for the 37-byte reply, stored in the
            ' shared riscmd50.
            riscmd50 = TRASMETTIicflow(cmdread50, 500, 37)
            If Errfunz Then
                ReadIcFlowOnline = 1
                GoTo ERR
            End If
            If riscmd50(0) = &H63 Then 'controlla icflow
                ReadIcFlowOnline = 2
                GoTo ERR
            End If
            '----------controllo checksum -----------
            Do
                ' The checksum is the XOR of bytes 1 through 35. The loop stops once ii reaches
                ' 36, so byte 0 and the checksum byte 36 are left out. Example: if only bytes 1
                ' and 2 are nonzero, at &H06 and &H01, byte 36 must be &H07.
                CRCval = (CRCval Xor riscmd50(ii))
                ii += 1
            Loop Until ii = 36
            If riscmd50(36) <> CRCval Then
                ReadIcFlowOnline = 3
                GoTo ERR
            End If

            'lettura ok
            If (Tiposensore = 0) Then
                '0 - 5V
                If (riscmd50(5) * &H100) + riscmd50(4) > 32768 Then
                    ' Each value is a little-endian 16-bit pair read as signed. Example: bytes 4
                    ' and 5 of &H18 and &HFC give 64536, which is above 32768, so y is -1000 and
                    ' the field shows -10 with two decimals.
                    y = (riscmd50(5) * &H100) + riscmd50(4) - 65536
                Else
                    y = (riscmd50(5) * &H100) + riscmd50(4)
                End If
                ' The pattern puts sepstr between the integer and fraction placeholders, so y /
                ' 100 is shown with two decimals.
                frmIcFlow.TxtValIcf.Text = Format((y / 100), "0" + sepstr + "00")
            Else
                ' 4 - 20 mA
                If (riscmd50(7) * &H100) + riscmd50(6) > 32768 Then
                    ' Tiposensore is the output type index read by RefreshIcFlow. Index 0 takes
                    ' bytes 4-5 scaled by 100, and any other index takes bytes 6-7 as a plain
                    ' integer.
                    y = (riscmd50(7) * &H100) + riscmd50(6) - 65536
                Else
                    y = (riscmd50(7) * &H100) + riscmd50(6)
                End If
                frmIcFlow.TxtValIcf.Text = CType(y, String)
            End If

            If (riscmd50(9) * &H100) + riscmd50(8) > 32768 Then
                y = (riscmd50(9) * &H100) + riscmd50(8) - 65536
            Else
                y = (riscmd50(9) * &H100) + riscmd50(8)
            End If
            ' The temperature is in tenths. A raw 253 is shown as 25, sepstr, 3, with no unit
            ' conversion here, unlike ReadIcFlowGraph.
            frmIcFlow.TxtTempIcf.Text = Format((y / 10), "0" + sepstr + "0")

            If (riscmd50(17) * &H100) + riscmd50(16) > 32768 Then
                y = (riscmd50(17) * &H100) + riscmd50(16) - 65536
            Else
                y = (riscmd50(17) * &H100) + riscmd50(16)
            End If
            ' The average velocity in bytes 16-17 is in hundredths, the same scale RefreshIcFlow
            ' uses for TxtVelmediaIcf.
            frmIcFlow.TxtVelmediaIcf.Text = Format((y / 100), "0" + sepstr + "00")

            If (riscmd50(31) * &H100) + riscmd50(30) > 32768 Then
                y = (riscmd50(31) * &H100) + riscmd50(30) - 65536
            Else
                y = (riscmd50(31) * &H100) + riscmd50(30)
            End If
            ' Bytes 30-31 are in thousandths. A raw 12345 shows as 12, sepstr, 345.
            frmIcFlow.TxtmAValIcf.Text = Format((y / 1000), "0" + sepstr + "000")

            If (riscmd50(33) * &H100) + riscmd50(32) > 32768 Then
                y = (riscmd50(33) * &H100) + riscmd50(32) - 65536
            Else
                y = (riscmd50(33) * &H100) + riscmd50(32)
            End If
            frmIcFlow.TxtmAtempIcf.Text = Format((y / 1000), "0" + sepstr + "000")

        Catch
            ' A failure while decoding or writing to the form gives code 4 and also blanks the
            ' fields.
            ReadIcFlowOnline = 4
            GoTo ERR
        End Try
        ' A successful decode returns here and skips the blanking at ERR.
        Return 0

ERR:
        ' Reached only through GoTo. The function returns whatever code was assigned to its name
        ' before the jump.
        frmIcFlow.TxtValIcf.Text = "- - -"
        frmIcFlow.TxtTempIcf.Text = "- - -"
        frmIcFlow.TxtVelmediaIcf.Text = "- - -"
        frmIcFlow.TxtmAValIcf.Text = "- - -"
        frmIcFlow.TxtmAtempIcf.Text = "- - -"
    End Function

    'client invia richiesta
    Function ReadIcFlowGraph() As UShort
        ' Same reading and return codes as ReadIcFlowOnline. On success it converts the
        ' temperature to the unit in Gradi, adds one point to each chart series and can append a
        ' CSV row. On failure it shows the error, adds low marker points and logs the status text
        ' instead.
        Dim y As Double
        Dim ii As Integer = 1
        Dim CRCval As UShort = 0

        Try
            riscmd50 = TRASMETTIicflow(cmdread50, 500, 37)
            If Errfunz Then
                ReadIcFlowGraph = 1
                GoTo ERR
            End If
            If riscmd50(0) = &H63 Then 'controlla icflow
                ReadIcFlowGraph = 2
                GoTo ERR
            End If
            '----------controllo checksum -----------
            Do
                CRCval = (CRCval Xor riscmd50(ii))
                ii += 1
            Loop Until ii = 36
            If riscmd50(36) <> CRCval Then
                ReadIcFlowGraph = 3
                GoTo ERR
            End If

            'lettura ok
            If (riscmd50(9) * &H100) + riscmd50(8) > 32768 Then
                y = (riscmd50(9) * &H100) + riscmd50(8) - 65536
            Else
                y = (riscmd50(9) * &H100) + riscmd50(8)
            End If
            ' Gradi picks the unit. A raw 253 gives 25.3 for Celsius, 25.3 × 1.8 + 32 = 77.54,
            ' rounded to 77.5, for Fahrenheit, and 298.45, rounded to 298.5, for Kelvin.
            If Gradi = 0 Then 'celsius
                FrmGraficoIcf.TxtTemp.Text = Format(Math.Round(y / 10, 1), "0.0")
            ElseIf Gradi = 1 Then 'fahrenheit
                FrmGraficoIcf.TxtTemp.Text = Format(Math.Round(y / 10 * 1.8 + 32, 1), "0.0")
            ElseIf Gradi = 2 Then 'kelvin
                FrmGraficoIcf.TxtTemp.Text = Format(Math.Round(y / 10 + 273.15, 1), "0.0")
            End If
            ' The plotted value is parsed back from the shown text, so the chart matches the
            ' rounded display. If Gradi is none of 0, 1 or 2, the box keeps its earlier text and
            ' that text is parsed.
            Dim a As Double = FrmGraficoIcf.TxtTemp.Text
            ' Series 0 carries the temperature with no X value, so its points are placed by
            ' insertion order.
            FrmGraficoIcf.Chart1.Series(0).Points.AddY(a)
            FrmGraficoIcf.TxtTemp.Refresh()

            ' The same Tiposensore choice of bytes 4-5 or 6-7 as in ReadIcFlowOnline.
            If Tiposensore = 0 Then
                '0 - 5V
                If (riscmd50(5) * &H100) + riscmd50(4) > 32768 Then
                    y = (riscmd50(5) * &H100) + riscmd50(4) - 65536
                Else
                    y = (riscmd50(5) * &H100) + riscmd50(4)
                End If
                FrmGraficoIcf.TxtVal.Text = Format(y / 100, "0" + sepstr + "00")
            Else
                ' 4 - 20 mA
                If (riscmd50(7) * &H100) + riscmd50(6) > 32768 Then
                    y = (riscmd50(7) * &H100) + riscmd50(6) - 65536
                Else
                    y = (riscmd50(7) * &H100) + riscmd50(6)
                End If
                ' The non-zero output types show the raw integer rounded to one decimal, with no
                ' scaling.
                FrmGraficoIcf.TxtVal.Text = Format(Math.Round(y, 1), "0.0")
            End If

            ' The X value is the elapsed time since Startlog, passed to the chart as formatted
            ' text of seconds with one decimal.
            Tfine_1 = Date.Now.Subtract(Startlog)
            a = CType(FrmGraficoIcf.TxtVal.Text, Double)
            FrmGraficoIcf.Chart1.Series(1).Points.AddXY(Format(Tfine_1.TotalSeconds, "0" + sepstr + "0"), a)
            FrmGraficoIcf.TxtVal.Refresh()

        Catch
            ReadIcFlowGraph = 4
            GoTo ERR
        End Try

        ' The status label is set to systOk only on the success path. ERR writes the error label
        ' instead.
        FrmGraficoIcf.LblsystgraphIcf.Text = systOk
        'LOGGING segnale
        If FrmGraficoIcf.ChkLog.Checked = True Then
            ' Splitting the "dd-MM-yyyy HH:mm:ss" text at its space gives the date and time as two
            ' separate CSV columns.
            datalog = Split(Date.Now.ToString("dd-MM-yyyy HH:mm:ss"), " ")
            Dim statoback As String
            Dim snhart As String = frmIcFlow.TxtsnIcf.Text
            Try 'scrive dati su file
                FrmGraficoIcf.Lblmexsystegraph.Text = "-"
                statoback = "OK"
                Dim file1 As System.IO.StreamWriter
                ' The log path joins pathwrite, a fixed subfolder, datafile and the serial number
                ' shown in TxtsnIcf, which RefreshIcFlow fills.
                Dim connectionString As String = pathwrite + "\DataEvoPlatform\IcFlow\" & datafile & snhart & ".csv"
                ' AppendText creates the file when missing and otherwise adds to its end.
                file1 = System.IO.File.AppendText(connectionString)
                ' Row layout: date; time; temperature text; value text; status; with a trailing
                ' separator.
                file1.WriteLine(datalog(0) + ";" + datalog(1) + ";" + FrmGraficoIcf.TxtTemp.Text + ";" + FrmGraficoIcf.TxtVal.Text + ";" + statoback + ";")
                file1.Flush()
                file1.Close()
            Catch ex As Exception
                ' If the file cannot be opened or written, Mexfileexcelopen is shown, but the
                ' reading still counts as a success and returns 0.
                FrmGraficoIcf.Lblmexsystegraph.Text = Mexfileexcelopen
            End Try
        End If
        Return 0

ERR:
        FrmGraficoIcf.TxtVal.Text = "- - -"
        FrmGraficoIcf.TxtTemp.Text = "- - -"

        ' Selects on the code already assigned to the function name before the jump here.
        Select Case ReadIcFlowGraph
            Case 1
                FrmGraficoIcf.LblsystgraphIcf.Text = "Err. Modbus"
            Case 2
                FrmGraficoIcf.LblsystgraphIcf.Text = "Err. Timeout"
            Case 3
                FrmGraficoIcf.LblsystgraphIcf.Text = "Err. CRC"
            Case 4
                FrmGraficoIcf.LblsystgraphIcf.Text = "Err."
        End Select

        Errfunz = False
        'salvo punti in grafico
        FrmGraficoIcf.Chart1.Series(0).Points.AddY(FrmGraficoIcf.Chart1.ChartAreas(0).AxisY.Minimum - 10)
        Tfine_1 = Date.Now.Subtract(Startlog)
        FrmGraficoIcf.Chart1.Series(1).Points.AddXY(Format(Tfine_1.TotalSeconds, "0" + sepstr + "0"), FrmGraficoIcf.Chart1.ChartAreas(0).AxisY.Minimum - 10)
        If FrmGraficoIcf.ChkLog.Checked = True Then
            datalog = Split(Date.Now.ToString("dd-MM-yyyy HH:mm:ss"), " ")
            Dim statoback As String
            Dim snhart As String = frmIcFlow.TxtsnIcf.Text
            ' On failure the status column holds the error label text, such as "Err. CRC", and
            ' both value columns hold "- - -".
            statoback = FrmGraficoIcf.LblsystgraphIcf.Text

            Try  'scrive dati su file
                FrmGraficoIcf.Lblmexsystegraph.Text = "-"
                Dim file1 As System.IO.StreamWriter
                Dim connectionString As String = pathwrite + "\DataEvoPlatform\IcFlow\" & datafile & snhart & ".csv"
                file1 = System.IO.File.AppendText(connectionString)
                file1.WriteLine(datalog(0) + ";" + datalog(1) + ";" + FrmGraficoIcf.TxtTemp.Text + ";" + FrmGraficoIcf.TxtVal.Text + ";" + statoback + ";")
                file1.Flush()
                file1.Close()
            Catch ex As Exception
                FrmGraficoIcf.Lblmexsystegraph.Text = Mexfileexcelopen
            End Try
        End If
    End Function

    ''' <summary>
    ''' Performs the three reads that RefreshIcFlow needs, in the fixed order cmd 50, cmd 10, cmd
    ''' 15, leaving the replies in riscmd50, riscmd10 and riscmd15. It returns at the first failure
    ''' using the codes 1 to 4 of the other readers, and touches the form only to show the port
    ''' settings on success.
    ''' </summary>
    Function ReadIcFlow() As UShort
        Dim ii As Integer = 1
        Dim CRCval As UShort = 0

        'client invia richiesta
        Try
            riscmd50 = TRASMETTIicflow(cmdread50, 500, 37)
            If Errfunz Then
                Return 1
            End If
            If riscmd50(0) = &H63 Then 'controlla icflow
                Return 2
            End If
            '----------controllo checksum -----------
            Do
                CRCval = (CRCval Xor riscmd50(ii))
                ii += 1
            Loop Until ii = 36
            If riscmd50(36) <> CRCval Then
                Return 3
            End If
            'lettura ok

            ii = 1
            ' ii and CRCval must be reset before each checksum. Otherwise ii would start at 36,
            ' the first increment would make it 37, and Loop Until ii = 36 would run past the
            ' array end into the Catch, returning 4.
            CRCval = 0
            riscmd10 = TRASMETTIicflow(cmdread10, 500, 37)
            If Errfunz Then
                Return 1
            End If
            If riscmd10(0) = &H63 Then 'controlla icflow
                Return 2
            End If
            '----------controllo checksum -----------
            Do
                CRCval = (CRCval Xor riscmd10(ii))
                ii += 1
            Loop Until ii = 36
            If riscmd10(36) <> CRCval Then
                Return 3
            End If
            'lettura ok

            ii = 1
            CRCval = 0
            ' The cmd 15 reply supplies the batch and serial number decoded by RefreshIcFlow.
            riscmd15 = TRASMETTIicflow(cmdread15, 500, 37)
            If Errfunz Then
                Return 1
            End If
            '----------controllo checksum -----------
            Do
                CRCval = (CRCval Xor riscmd15(ii))
                ii += 1
            Loop Until ii = 36
            If riscmd15(36) <> CRCval Then
                Return 3
            End If
            '-----------------------------------------------
            'lettura ok

        Catch
            Return 4
        End Try

        ' The status text shows the fixed line settings next to Comport only after all three
        ' replies pass.
        FrmPrincipale.lblsetcom.Text = Comport + ", 38400, N, 8, 1"
        Return 0
    End Function
    ''' <summary>
    ''' Copies the three replies from ReadIcFlow into frmIcFlow. Every field here is an unsigned
    ''' little-endian pair, high byte × 256 + low byte, with no sign handling.
    ''' </summary>
    Sub RefreshIcFlow()
        Dim y As Double
        ' The fields are set with saltaComini, so their TextChanged skip CalcoliTeo, which runs
        ' once when the fields it takes are all set (as in FrmIcFlow_Load); the zero and full
        ' scale are then checked again against the limits it sets.
        saltaComini = True

        'firmware
        y = ((riscmd50(35) * &H100) + riscmd50(34))
        ' The firmware word sets VelMax, the top velocity that CalcoliTeo multiplies into Vassc:
        ' 25 for 306 and 33 for any other value.
        Vfwicf = y
        Select Case Vfwicf
            Case 306
                VelMax = 25

            Case 307
                VelMax = 33

            Case Else
                VelMax = 33

        End Select
        ' The firmware word is shown divided by 100, so 306 appears as 3, sepstr, 06.
        frmIcFlow.TxtfwIcf.Text = Format((y / 100), "0" + sepstr + "00")

        'tipo out  
        y = ((riscmd10(13) * &H100) + riscmd10(12))
        ' The device value becomes the combo index directly, and Tiposensore then decides which
        ' bytes the live readers decode. A value outside the combo's item range throws, and
        ' RefreshIcFlow has no handler of its own.
        frmIcFlow.CmbTipooutIcf.SelectedIndex = y
        Tiposensore = y

        'zero
        y = ((riscmd10(15) * &H100) + riscmd10(14))
        ' The zero and full-scale words are shown as raw integers with no scaling.
        frmIcFlow.TxtzeroIcf.Text = y
        'fondo scala
        y = ((riscmd10(17) * &H100) + riscmd10(16))
        frmIcFlow.TxtFondoIcf.Text = y

        'diametro interno condotto
        y = ((riscmd10(19) * &H100) + riscmd10(18))
        frmIcFlow.TxtDiamHIcf.Text = y
        'base interna condotto
        y = ((riscmd10(21) * &H100) + riscmd10(20))
        frmIcFlow.TxtBaseIcf.Text = y
        ' A nonzero base selects the rectangular duct, index 1. WriteIcFlow writes a base of 0 for
        ' index 0, so a written circular duct reads back as circular.
        If y <> 0 Then
            frmIcFlow.CmbCondottoIcf.SelectedIndex = 1
        Else
            frmIcFlow.CmbCondottoIcf.SelectedIndex = 0
        End If

        'bar
        y = ((riscmd10(23) * &H100) + riscmd10(22))
        ' Bar is in thousandths. K, the gain and the offset below are in ten-thousandths, and scab
        ' is in tenths. WriteIcFlow multiplies by the same factors.
        frmIcFlow.TxtBarIcf.Text = Format((y / 1000), "0" + sepstr + "000")
        'K
        y = ((riscmd10(25) * &H100) + riscmd10(24))
        frmIcFlow.TxtKiIcf.Text = Format((y / 10000), "0" + sepstr + "0000")
        'scab 
        y = ((riscmd10(27) * &H100) + riscmd10(26))
        frmIcFlow.TxtScabIcf.Text = Format((y / 10), "0" + sepstr + "0")
        'guadagno
        y = ((riscmd10(29) * &H100) + riscmd10(28))
        frmIcFlow.TxtguadagnoIcf.Text = Format((y / 10000), "0" + sepstr + "0000")

        'offset
        y = ((riscmd10(31) * &H100) + riscmd10(30))
        frmIcFlow.TxtOffsetIcf.Text = Format((y / 10000), "0" + sepstr + "0000")
        saltaComini = False
        Call CalcoliTeo()
        frmIcFlow.TxtzeroIcf_TextChanged(Nothing, EventArgs.Empty)
        frmIcFlow.TxtFondoIcf_TextChanged(Nothing, EventArgs.Empty)

        'Pf teorico
        y = ((riscmd50(13) * &H100) + riscmd50(12))
        ' Fields below come from the cmd 50 reply and are filled after CalcoliTeo has run, so the
        ' device's values replace the ones CalcoliTeo just wrote to TxtVelmediaIcf, TxtDiameqIcf
        ' and TxtSezIcf.
        frmIcFlow.TxtPfteoIcf.Text = Format((y / 10000), "0" + sepstr + "0000")
        'velocita'media
        y = ((riscmd50(17) * &H100) + riscmd50(16))
        frmIcFlow.TxtVelmediaIcf.Text = Format((y / 100), "0" + sepstr + "00")
        'diametro equivalente
        y = ((riscmd50(19) * &H100) + riscmd50(18))
        frmIcFlow.TxtDiameqIcf.Text = y
        'Pf utente
        y = ((riscmd50(25) * &H100) + riscmd50(24))
        frmIcFlow.TxtPfutenteIcf.Text = Format((y / 10000), "0" + sepstr + "0000")
        'sez
        y = ((riscmd50(29) * &H100) + riscmd50(28))
        frmIcFlow.TxtSezIcf.Text = y

        'batch
        y = ((riscmd15(7) * &H100) + riscmd15(6))
        frmIcFlow.TxtbatchIcf.Text = y
        y = ((riscmd15(9) * &H100) + riscmd15(8))
        ' Two words are joined as "first/second". For example, 12 and 7 give "12/7".
        frmIcFlow.TxtbatchIcf.Text = frmIcFlow.TxtbatchIcf.Text & "/" & y
        'sn
        y = ((riscmd15(11) * &H100) + riscmd15(10))
        ' The serial number shown here also names the CSV log file written by ReadIcFlowGraph.
        frmIcFlow.TxtsnIcf.Text = y

        ' The write controls appear only after a complete decode, because WriteIcFlow builds on
        ' the decoded replies.
        frmIcFlow.BtnScrivi_Icf.Visible = True
        frmIcFlow.Lblscrivi.Visible = True

    End Sub

    ''' <summary>
    ''' Builds the write frame on top of the last cmd 10 reply, with command byte 3 changed to
    ''' &amp;H20. Each form field goes into the same byte pair RefreshIcFlow reads it from, the
    ''' checksum goes into byte 36, and a 5-byte reply is expected. There is no handler, so a field
    ''' that does not parse as a number throws to the caller. Returns 0 when written and 1 when not.
    ''' </summary>
    Function WriteIcFlow() As UShort

        Dim ii As Integer = 1
        Dim CRCval As UShort = 0
        Sendcmd20 = riscmd10
        Sendcmd20(3) = &H20

        'tipo out
        Dim Lowvar As UShort
        Dim Highvar As UShort
        ' The Double is turned into an integer with rounding before And and >> act on it, so a
        ' product such as 122.99999 still gives 123. Example: zero 300 gives a low byte of 44 and
        ' a high byte of 1.
        Lowvar = (CType(frmIcFlow.CmbTipooutIcf.SelectedIndex, Double)) And &HFF
        Highvar = (CType(frmIcFlow.CmbTipooutIcf.SelectedIndex, Double)) >> 8
        Sendcmd20(12) = Lowvar
        Sendcmd20(13) = Highvar

        'zero
        Lowvar = (CType(frmIcFlow.TxtzeroIcf.Text, Double)) And &HFF
        Highvar = (CType(frmIcFlow.TxtzeroIcf.Text, Double)) >> 8
        Sendcmd20(14) = Lowvar
        Sendcmd20(15) = Highvar

        ' Vfwicf is taken again from the last cmd 50 reply, so the velocity limits follow the
        ' firmware last read. This applies only when the output type is velocity.
        Vfwicf = ((riscmd50(35) * &H100) + riscmd50(34))
        If frmIcFlow.CmbTipooutIcf.SelectedIndex = 0 Then
            If Vfwicf = 306 Then
                MaxZeroicf = 25
                MaxFondoicf = 25
                frmIcFlow.LblMaxfs.Text = "Max. 25 m/s"
            ElseIf Vfwicf = 307 Then
                MaxZeroicf = 33
                MaxFondoicf = 33
                frmIcFlow.LblMaxfs.Text = "Max. 33 m/s"
            Else
                MaxZeroicf = 33
                MaxFondoicf = 33
                frmIcFlow.LblMaxfs.Text = "Max. 33 m/s"
            End If
        End If

        'Fondo scala
        Lowvar = (CType(frmIcFlow.TxtFondoIcf.Text, Double)) And &HFF
        Highvar = (CType(frmIcFlow.TxtFondoIcf.Text, Double)) >> 8
        Sendcmd20(16) = Lowvar
        Sendcmd20(17) = Highvar

        'diametro interno condotto
        Lowvar = (CType(frmIcFlow.TxtDiamHIcf.Text, Double)) And &HFF
        Highvar = (CType(frmIcFlow.TxtDiamHIcf.Text, Double)) >> 8
        Sendcmd20(18) = Lowvar
        Sendcmd20(19) = Highvar

        'base interna condotto
        If frmIcFlow.CmbCondottoIcf.SelectedIndex = 0 Then
            ' For a circular duct the base is forced to 0 both on the form and in the frame.
            frmIcFlow.TxtBaseIcf.Text = "0"
        End If
        Lowvar = (CType(frmIcFlow.TxtBaseIcf.Text, Double)) And &HFF
        Highvar = (CType(frmIcFlow.TxtBaseIcf.Text, Double)) >> 8
        Sendcmd20(20) = Lowvar
        Sendcmd20(21) = Highvar

        'bar
        Dim y As Double
        ' Decimal fields are scaled back to integers. Example: bar 1.013 × 1000 = 1013, split into
        ' a low byte of 245 and a high byte of 3.
        y = CType(frmIcFlow.TxtBarIcf.Text, Double) * 1000
        Lowvar = (CType(y, Double)) And &HFF
        Highvar = (CType(y, Double)) >> 8
        Sendcmd20(22) = Lowvar
        Sendcmd20(23) = Highvar

        'Ki
        y = CType(frmIcFlow.TxtKiIcf.Text, Double) * 10000
        ' Ki uses the ×10000 scale, the same as the gain and the offset below.
        Lowvar = (CType(y, Double)) And &HFF
        Highvar = (CType(y, Double)) >> 8
        Sendcmd20(24) = Lowvar
        Sendcmd20(25) = Highvar

        'scab
        y = CType(frmIcFlow.TxtScabIcf.Text, Double) * 10
        Lowvar = (CType(y, Double)) And &HFF
        Highvar = (CType(y, Double)) >> 8
        Sendcmd20(26) = Lowvar
        Sendcmd20(27) = Highvar

        'guadagno
        y = CType(frmIcFlow.TxtguadagnoIcf.Text, Double) * 10000
        Lowvar = (CType(y, Double)) And &HFF
        Highvar = (CType(y, Double)) >> 8
        Sendcmd20(28) = Lowvar
        Sendcmd20(29) = Highvar

        'offset
        y = CType(frmIcFlow.TxtOffsetIcf.Text, Double) * 10000
        Lowvar = (CType(y, Double)) And &HFF
        Highvar = (CType(y, Double)) >> 8
        Sendcmd20(30) = Lowvar
        Sendcmd20(31) = Highvar

        '----------invio cmd scrittura--------------------------
        ''-- calcolo checksum per scrittura----
        Do
            ' Same checksum rule as the replies: XOR of bytes 1 through 35, stored in byte 36.
            CRCval = (CRCval Xor (Sendcmd20(ii) And &HFF))
            ii = ii + 1
        Loop Until ii = 36
        Sendcmd20(36) = CRCval

        ' invio cmd 20 (scrittura)
        Dim appoOut As Byte()
        ' The write reply is 5 bytes. Only its byte 0 is examined.
        appoOut = TRASMETTIicflow(Sendcmd20, 500, 5)

        'controllo cmd scrittura 
        '99 - errore
        '00 - OK
        If appoOut(0) = &H63 Or Errfunz Then  ' errore scrittura
            ' Errfunz is cleared before returning 1, so the caller learns of the failure only from
            ' the return value.
            Errfunz = False
            Return 1
        Else ' scrittura ok
            ' On success the status text shows the port settings, as ReadIcFlow does.
            FrmPrincipale.lblsetcom.Text = Comport + ", 38400, N, 8, 1"
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Works out the equivalent diameter, section, density, average velocity and flows from the
    ''' form, then sets the zero and full-scale limits for the chosen output type. The working
    ''' temperature is first brought to Kelvin in Tk: Celsius + 273.15, or (Fahrenheit − 32) × 5/9 +
    ''' 273.15. It stops early while saltaComini is set, shows MsgErrCalc when a required field is
    ''' empty, and shows it again with ". Calc." on any exception.
    ''' </summary>
    Sub CalcoliTeo()

        If saltaComini = True Then
            Return
        End If

        ' TxtBaseIcf is not in this required list. An empty base with a rectangular duct skips the
        ' geometry branches below.
        If frmIcFlow.TxtDiamHIcf.Text = "" _
            Or frmIcFlow.TxtBarIcf.Text = "" _
            Or frmIcFlow.TxtKiIcf.Text = "" _
            Or frmIcFlow.TxtguadagnoIcf.Text = "" _
            Or frmIcFlow.TxtOffsetIcf.Text = "" _
            Or frmIcFlow.TxtScabIcf.Text = "" _
            Or frmIcFlow.TxtTlavoro.Text = "" Then
            MsgBox(MsgErrCalc, MsgBoxStyle.Information, "EvolPlatform")
            Exit Sub
        End If


        Try

            ' Implicit conversion parses the texts. Text that does not parse goes to the Catch.
            Dim dgain As Double = frmIcFlow.TxtguadagnoIcf.Text
            Dim doffset As Double = frmIcFlow.TxtOffsetIcf.Text
            Dim dscab As Double = frmIcFlow.TxtScabIcf.Text

            'setta in kelvin la temperatura di lavoro
            If Gradi = 0 Then
                'Celsius
                Tk = CType(frmIcFlow.TxtTlavoro.Text, Double) + 273.15
            ElseIf Gradi = 1 Then
                'Fahrenheit
                Tk = (CType(frmIcFlow.TxtTlavoro.Text, Double) - 32) * (5 / 9) + 273.15
            ElseIf Gradi = 2 Then
                'Kelvin
                Tk = CType(frmIcFlow.TxtTlavoro.Text, Double)
            End If

            'se tubo piano
            If frmIcFlow.TxtBaseIcf.Text <> "" And frmIcFlow.CmbCondottoIcf.SelectedIndex = 1 Then
                '----*****----
                'MODIFICA_ICFLOW_P
                'Update 7 aprile 2014(v. 1.1.1.1)
                frmIcFlow.TxtDiameqIcf.Text = Format(4 * CType(frmIcFlow.TxtDiamHIcf.Text, Double) * CType(frmIcFlow.TxtBaseIcf.Text, Double) / 2 / (CType(frmIcFlow.TxtDiamHIcf.Text, Double) + CType(frmIcFlow.TxtBaseIcf.Text, Double)), "0")

                '----*****----
                frmIcFlow.TxtSezIcf.Text = Format(CType(frmIcFlow.TxtDiamHIcf.Text, Double) * CType(frmIcFlow.TxtBaseIcf.Text, Double) / 100, "0")
                ' Sezmm2 keeps the whole H × B product, while TxtSezIcf shows it divided by 100.
                ' Example: H 100 and B 200 give an equivalent diameter of 2·100·200/300 = 133, a
                ' shown section of 200 and Sezmm2 of 20000.
                Sezmm2 = Format(CType(frmIcFlow.TxtDiamHIcf.Text, Double) * CType(frmIcFlow.TxtBaseIcf.Text, Double), "0")
                '--------------------
                'END MODIFICA_ICFLOW_P
            ElseIf frmIcFlow.TxtDiamHIcf.Text <> "" And frmIcFlow.CmbCondottoIcf.SelectedIndex = 0 Then
                'se tubo circolare
                frmIcFlow.TxtDiameqIcf.Text = frmIcFlow.TxtDiamHIcf.Text
                ' The circular section uses 3.14. Example: a diameter of 100 gives 100² / 4 × 3.14
                ' = 7850 for both the display and Sezmm2.
                frmIcFlow.TxtSezIcf.Text = Format(CType(frmIcFlow.TxtDiamHIcf.Text, Double) ^ 2 / 4 * 3.14, "0")
                Sezmm2 = Format(CType(frmIcFlow.TxtDiamHIcf.Text, Double) ^ 2 / 4 * 3.14, "0")
            End If
            ' Diameq is read back from the box, so when neither geometry branch ran it uses
            ' whatever text was already there.
            Diameq = frmIcFlow.TxtDiameqIcf.Text
            ' CalcRho needs Tk in Kelvin and the pressure from TxtBarIcf.
            Rho = CalcRho(Tk, CType(frmIcFlow.TxtBarIcf.Text, Double))
            ' Kp depends only on the pressure. At 1.013 it is about 0.987.
            Kp = CalcKp(CType(frmIcFlow.TxtBarIcf.Text, Double))
            K = frmIcFlow.TxtKiIcf.Text
            ' Example: Kp 0.987, K 1 and VelMax 33 give Vassc ≈ 32.57.
            Vassc = Kp * K * VelMax
            'inversione Pf
            '----*****----
            'MODIFICA_ICFLOW_P
            'Update 7 aprile 2014(v. 1.1.1.1)
            If dgain <> 0 Or doffset <> 0 Then
                ' When a user gain or offset is set, the profile factor is gain × ln(Vassc) +
                ' offset. Example: gain 0.05, offset 0.8 and Vassc 32.57 give ≈ 0.974.
                Pfutente = dgain * Math.Log(Vassc) + doffset
                Vmedia = Vassc * Pfutente
            Else
                ''''''' VELOCITA RUGOSITA' '''''''''
                Dim ReI As Double
                Dim StimaLab As Double
                Dim RApp As Double
                Dim Menic As Double
                ' eta appears twice in Menic: in the numerator's (273.15 + 125) and as the offset
                ' added to Tk in the denominator.
                Const eta As Double = 110

                ' Menic scales 0.0000178 by (Tk / 288.15)^1.5 and by 398.15 / (Tk + 110).
                Menic = (0.0000178 * ((Tk / 288.15) ^ (3 / 2)) * (273.15 + 125)) / (Tk + eta)
                ' ReI is Vassc × Rho × Diameq / Menic, then divided by 1000.
                ReI = ((Vassc * Rho * Diameq) / Menic) / 1000
                ' StimaLab is 0.25 over the squared log10 of (roughness / 1e6 / 3.7 / Diameq ×
                ' 1000 + 5.74 / ReI^0.9).
                StimaLab = (0.25 / (Math.Log10(((dscab / 1000000.0) / 3.7 / Diameq * 1000.0) + (5.74 / (ReI ^ 0.9)))) ^ 2)

                ' RApp is ReI × sqrt(StimaLab / 8) / 2, and its natural log drives the profile
                ' factor below.
                RApp = ReI * ((StimaLab / 8.0) ^ 0.5) / 2

                ' Pfcalcolato is (2.44·ln RApp + 1.34) / (2.44·ln RApp + 5), which stays below 1
                ' for any positive log.
                Pfcalcolato = (2.44 * Math.Log(RApp) + 1.34) / (2.44 * Math.Log(RApp) + 5)
                Vmedia = Vassc * Pfcalcolato
                'END MODIFICA_ICFLOW_P
            End If
            ''''''''''''''''''''''''''''''''''''''''

            '----*****----
            'MODIFICA_ICFLOW_P
            'Update 26 marzo 2014(v. 1.0.1.5)
            Q = Format((Vmedia * Sezmm2) / 1000 / 1000 * 3600, "0")
            ' Q is Vmedia × Sezmm2 / 1e6 × 3600, rounded. Example: Vmedia 10 and Sezmm2 7850 give
            ' Q = 283. M multiplies Q by Rho, and Qn and Qs further divide by 1.293 and 1.226.
            M = Format(Q * Rho, "0")
            Qn = Format(Q * Rho / 1.293, "0")
            Qs = Format(Q * Rho / 1.226, "0")

            ' Index 1 limits against M, 2 against Q, and 3 against Qn. Qs is not used for any
            ' limit.
            If frmIcFlow.CmbTipooutIcf.SelectedIndex = 1 Then 'massica
                ' Limits are capped at 60000. Example: M = 75000 shows "Max. 75000 Kg/h" in red,
                ' while both limits are set to 60000.
                If M > 60000 Then
                    frmIcFlow.LblMaxfs.Text = "Max. " & M & " Kg/h"
                    MaxZeroicf = 60000
                    MaxFondoicf = 60000
                    frmIcFlow.LblMaxfs.BackColor = Color.Red
                Else
                    frmIcFlow.LblMaxfs.Text = "Max. " & M & " Kg/h"
                    ' Under the cap, both the zero and the full-scale limits equal the computed
                    ' flow and the label is white.
                    MaxZeroicf = M
                    MaxFondoicf = M
                    frmIcFlow.LblMaxfs.BackColor = Color.White
                End If
            ElseIf frmIcFlow.CmbTipooutIcf.SelectedIndex = 2 Then 'volum
                If Q > 60000 Then
                    frmIcFlow.LblMaxfs.Text = "Max. " & Q & " mc/h"
                    MaxZeroicf = 60000
                    MaxFondoicf = 60000
                    frmIcFlow.LblMaxfs.BackColor = Color.Red
                Else
                    frmIcFlow.LblMaxfs.Text = "Max. " & Q & " mc/h"
                    MaxZeroicf = Q
                    MaxFondoicf = Q
                    frmIcFlow.LblMaxfs.BackColor = Color.White
                End If
            ElseIf frmIcFlow.CmbTipooutIcf.SelectedIndex = 3 Then 'volumn
                If Qn > 60000 Then
                    frmIcFlow.LblMaxfs.Text = "Max. " & Qn & " Nmc/h"
                    MaxZeroicf = 60000
                    MaxFondoicf = 60000
                    frmIcFlow.LblMaxfs.BackColor = Color.Red
                Else
                    frmIcFlow.LblMaxfs.Text = "Max. " & Qn & " Nmc/h"
                    MaxZeroicf = Qn
                    MaxFondoicf = Qn
                    frmIcFlow.LblMaxfs.BackColor = Color.White
                End If
            ElseIf frmIcFlow.CmbTipooutIcf.SelectedIndex = 0 Then
                ' Velocity output takes its limits from the firmware, matching the values
                ' WriteIcFlow sets.
                If Vfwicf = 306 Then
                    MaxZeroicf = 25
                    MaxFondoicf = 25
                    frmIcFlow.LblMaxfs.Text = "Max. 25 m/s"
                ElseIf Vfwicf = 307 Then
                    MaxZeroicf = 33
                    MaxFondoicf = 33
                    frmIcFlow.LblMaxfs.Text = "Max. 33 m/s"
                Else
                    MaxZeroicf = 33
                    MaxFondoicf = 33
                    frmIcFlow.LblMaxfs.Text = "Max. 33 m/s"
                End If
            End If

            '--------------------
            'END MODIFICA_ICFLOW_P

        Catch
            ' Any exception in the calculation, including a numeric text that will not parse, ends
            ' here. Values set before the exception stay as they are.
            MsgBox(MsgErrCalc & ". Calc.", MsgBoxStyle.Information, "EvolPlatform")
            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Sets the frmIcFlow captions, combo items, tooltips and the message strings used elsewhere,
    ''' such as MsgErrCalc in CalcoliTeo. Lingua 0 gives Italian and 1 English; any other value
    ''' leaves everything unchanged.
    ''' </summary>
    Sub TranslateIcFlow()
        If Lingua = 0 Then
            'translate value
            frmIcFlow.BoxTrasmettitore.Text = "Dispositivo"
            frmIcFlow.LblLeggi.Text = "Leggi"
            frmIcFlow.Lblscrivi.Text = "Scrivi"
            frmIcFlow.BoxOpzioni.Text = "Opzioni"
            frmIcFlow.Lblunit.Text = "Unità temperatura"
            frmIcFlow.Lbllingua.Text = "Lingua"
            frmIcFlow.BoxStrumenti.Text = "Strumenti"
            frmIcFlow.Lblonline.Text = "Monitoraggio dati"
            frmIcFlow.TabPageSetup.Text = "Configurazione sensore"
            frmIcFlow.GrbTipoOut.Text = "Tipo uscita"
            frmIcFlow.CmbTipooutIcf.Items(0) = "Velocità flusso [m/s]"
            frmIcFlow.CmbTipooutIcf.Items(1) = "Portata massica [Kg/h]"
            frmIcFlow.CmbTipooutIcf.Items(2) = "Portata volumetrica [mc/h]"
            frmIcFlow.CmbTipooutIcf.Items(3) = "Portata volumetrica [Nmc/h]"
            frmIcFlow.LblZeroIcf.Text = "Zero"
            frmIcFlow.LblFondoIcf.Text = "Fondo scala"
            frmIcFlow.Grbprofilo.Text = "Fattore di profilo"
            frmIcFlow.LblGuadagnoIcf.Text = "Guadagno [m]"
            frmIcFlow.LblOffsetIcflow.Text = "Offset [q]"
            frmIcFlow.LblPfteoIcf.Text = "Pf teorico"
            frmIcFlow.LblPfutenteIcf.Text = "Pf utente"
            frmIcFlow.GrbPressione.Text = "Pressione di Esercizio"
            frmIcFlow.LblBarIcf.Text = "Pressione di esercizio [Bar ass.]"
            frmIcFlow.LblKiIcf.Text = "Fattore di correzione [Ki]"
            frmIcFlow.Grbcondotto.Text = "Caratteristiche del condotto"
            frmIcFlow.CmbCondottoIcf.Items(0) = "Diametro interno condotto"
            frmIcFlow.CmbCondottoIcf.Items(1) = "Sezione condotto"
            frmIcFlow.LblHIcf.Text = "Altezza interna condotto"
            frmIcFlow.LblDiamIcf.Text = "Diametro"
            frmIcFlow.LblScabIcf.Text = "Scabrosità"
            frmIcFlow.LblBaseIcf.Text = "Base interna condotto"
            frmIcFlow.LblDiameqIcf.Text = "Diametro equivalente"
            frmIcFlow.LblSezIcf.Text = "Sezione"
            frmIcFlow.GrbTlavoro.Text = "Temperatura di lavoro"
            frmIcFlow.GrbIcflowDatisensore.Text = "Dati sensore"
            ' The value labels follow the output type selected when this runs.
            If frmIcFlow.CmbTipooutIcf.SelectedIndex = 0 Then 'velocita
                frmIcFlow.LblValIcf.Text = "Velocità"
                frmIcFlow.LblValoutIcf.Text = "Uscita velocità"
            ElseIf frmIcFlow.CmbTipooutIcf.SelectedIndex = 1 Then 'massica
                frmIcFlow.LblValIcf.Text = "Portata massica"
                frmIcFlow.LblValoutIcf.Text = "Uscita portata massica"
            ElseIf frmIcFlow.CmbTipooutIcf.SelectedIndex = 2 Then 'volumetrica
                frmIcFlow.LblValIcf.Text = "Portata volumetrica"
                frmIcFlow.LblValoutIcf.Text = "Uscita portata volumetrica"
            ElseIf frmIcFlow.CmbTipooutIcf.SelectedIndex = 3 Then 'volumetrica
                frmIcFlow.LblValIcf.Text = "Portata volumetrica"
                frmIcFlow.LblValoutIcf.Text = "Uscita portata volumetrica"
            End If
            frmIcFlow.LblVmediaIcf.Text = "Velocità media"
            frmIcFlow.LblTempIcf.Text = "Temperatura"
            frmIcFlow.LblTempoutIcf.Text = "Uscita temperatura"
            frmIcFlow.Grbinfo.Text = "Info sensore"
            frmIcFlow.LblVfwIcF.Text = "V. FW"
            frmIcFlow.lbllettura.Text = "Inizio lettura"
            FrmGraficoIcf.ChkLog.Text = "Salvataggio dati (*.csv)"

            ' The trailing spaces make each read and write status text the same length within its
            ' set.
            MexRead_incorso = "Lettura in corso ..."
            MexRead_ok = "Lettura OK          "
            MexRead_ko = "Lettura KO          "
            MexWrite_incorso = "Scrittura in corso ..."
            MexWrite_ok = "Scrittura OK          "
            MexWrite_ko = "Scrittura KO          "

            ErrReadIcflow = "Errore durante la lettura dell' IcFlow"
            ErrTimeOutreadIcflow = "Errore di time out durante la lettura dell' IcFlow"
            ErrCRCreadIcflow = "Errore di CRC nella lettura dell' IcFlow"
            ErrStartReadIcflow = "Errore avvio lettura IcFlow"
            ErrValIcflow = "Inserire valori corretti"
            ErrwriteIcflow = "Errore durante la scrittura dell' IcFlow"
            ErrTimeOutwriteIcflow = "Errore di time out durante la scrittura dell' IcFlow"
            ErrCRCwriteIcflow = "Errore di CRC nella scrittura dell' IcFlow"
            ErrStartWriteIcflow = "Errore avvio scrittura IcFlow"
            MsgErrCalc = "Controllare che tutti i dati siano stati impostati"
            MsgErriniicf = "Errore lettura IcFlow in avvio"
            MsgErrNocompatibileicf = "Versione FW NON compatibile con Software EvoPlatform"
            msgsalvaconfigevmx = "Salvare la configurazione su un file?"

            'ToolTip
            frmIcFlow.ToolTipIcf.SetToolTip(frmIcFlow.BtnLeggi_Icf, "Leggi dispositivo. Alt+L")
            frmIcFlow.ToolTipIcf.SetToolTip(frmIcFlow.BtnScrivi_Icf, "Scrivi dispositivo. Alt+S")
            frmIcFlow.ToolTipIcf.SetToolTip(frmIcFlow.BtnOnline_icf, "Monitoraggio e graficazione dati. Alt+M")

        ElseIf Lingua = 1 Then
            ' The English branch sets the same controls and strings as the Italian one.
            frmIcFlow.BoxTrasmettitore.Text = "Device"
            frmIcFlow.LblLeggi.Text = "Read"
            frmIcFlow.Lblscrivi.Text = "Write"
            frmIcFlow.BoxOpzioni.Text = "Option"
            frmIcFlow.Lblunit.Text = "Temperature unit"
            frmIcFlow.Lbllingua.Text = "Language"
            frmIcFlow.BoxStrumenti.Text = "Devices"
            frmIcFlow.Lblonline.Text = "Data monitoring"
            frmIcFlow.TabPageSetup.Text = "Sensor configuration"
            frmIcFlow.CmbTipooutIcf.Items(0) = "Point-velocity of flow [m/s]"
            frmIcFlow.CmbTipooutIcf.Items(1) = "Mass flow [Kg/h]"
            frmIcFlow.CmbTipooutIcf.Items(2) = "Volumetric flow [mc/h]"
            frmIcFlow.CmbTipooutIcf.Items(3) = "Volumetric flow [Nmc/h]"
            frmIcFlow.GrbTipoOut.Text = "Output type"
            frmIcFlow.LblZeroIcf.Text = "Zero"
            frmIcFlow.LblFondoIcf.Text = "Full scale"
            frmIcFlow.Grbprofilo.Text = "Factor profile"
            frmIcFlow.LblGuadagnoIcf.Text = "Gain [m]"
            frmIcFlow.LblOffsetIcflow.Text = "Offset [q]"
            frmIcFlow.LblPfteoIcf.Text = "Theoretical pf"
            frmIcFlow.LblPfutenteIcf.Text = "User Pf"
            frmIcFlow.GrbPressione.Text = "Operating pressure"
            frmIcFlow.LblBarIcf.Text = "Operating pressure [Abs. bars]"
            frmIcFlow.LblKiIcf.Text = "Factor correction [Ki]"
            frmIcFlow.Grbcondotto.Text = "Duct characteristics"
            frmIcFlow.CmbCondottoIcf.Items(0) = "Inner duct diameter"
            frmIcFlow.CmbCondottoIcf.Items(1) = "Duct section"
            frmIcFlow.LblHIcf.Text = "Internal duct height"
            frmIcFlow.LblDiamIcf.Text = "Diameter"
            frmIcFlow.LblScabIcf.Text = "Roughness"
            frmIcFlow.LblBaseIcf.Text = "Internal duct base"
            frmIcFlow.LblDiameqIcf.Text = "Equivalent diameter"
            frmIcFlow.LblSezIcf.Text = "Section"
            frmIcFlow.GrbTlavoro.Text = "Operating temperature"
            frmIcFlow.GrbIcflowDatisensore.Text = "Sensor data"
            If frmIcFlow.CmbTipooutIcf.SelectedIndex = 0 Then 'velocita
                frmIcFlow.LblValIcf.Text = "Velocity"
                frmIcFlow.LblValoutIcf.Text = "Velocity output"
            ElseIf frmIcFlow.CmbTipooutIcf.SelectedIndex = 1 Then 'massica
                frmIcFlow.LblValIcf.Text = "Mass flow"
                frmIcFlow.LblValoutIcf.Text = "Mass flow output"
            ElseIf frmIcFlow.CmbTipooutIcf.SelectedIndex = 2 Then 'volumetrica
                frmIcFlow.LblValIcf.Text = "Volumetric flow"
                frmIcFlow.LblValoutIcf.Text = "Volumetric flow output"
            ElseIf frmIcFlow.CmbTipooutIcf.SelectedIndex = 3 Then 'volumetrica
                frmIcFlow.LblValIcf.Text = "Volumetric flow"
                frmIcFlow.LblValoutIcf.Text = "Volumetric flow output"
            End If
            frmIcFlow.LblVmediaIcf.Text = "Avarage velocity"
            frmIcFlow.LblTempIcf.Text = "Temperature"
            frmIcFlow.LblTempoutIcf.Text = "Output temperature"
            frmIcFlow.Grbinfo.Text = "Sensor info"
            frmIcFlow.LblVfwIcF.Text = "FW V."
            frmIcFlow.lbllettura.Text = "Start read"
            FrmGraficoIcf.ChkLog.Text = "Data saving (*csv)"

            MexRead_incorso = "Reading in progress ..."
            MexRead_ok = "Reading OK          "
            MexRead_ko = "Reading KO          "
            MexWrite_incorso = "Writing in progress ..."
            MexWrite_ok = "Writing OK          "
            MexWrite_ko = "Writing KO          "

            'errors
            ErrReadIcflow = "Error reading IcFlow"
            ErrTimeOutreadIcflow = "Time out error while reading IcFlow"
            ErrCRCreadIcflow = "CRC error while reading IcFlow"
            ErrStartReadIcflow = "Error starting IcFlow reading"
            ErrValIcflow = "Enter correct values"
            ErrwriteIcflow = "Error writing IcFlow"
            ErrTimeOutwriteIcflow = "Time out error while writing IcFlow"
            ErrCRCwriteIcflow = "CRC error while writing IcFlow"
            ErrStartWriteIcflow = "Error starting IcFlow writing"
            MsgErrCalc = "Check that all data has been set"
            MsgErriniicf = "Start error reading IcFlow"
            MsgErrNocompatibileicf = "FW version NON compatible with EvoPlatform Software"
            msgsalvaconfigevmx = "Do you want save configuration on the file?"

            'ToolTip
            frmIcFlow.ToolTipIcf.SetToolTip(frmIcFlow.BtnLeggi_Icf, "Read. Alt+L")
            frmIcFlow.ToolTipIcf.SetToolTip(frmIcFlow.BtnScrivi_Icf, "Write. Alt+S")
            frmIcFlow.ToolTipIcf.SetToolTip(frmIcFlow.BtnOnline_icf, "Data monitoring. Alt+M")
        End If
    End Sub

    ''' <summary>
    ''' Returns a density from the temperature in Kelvin and the pressure. Example: Temp 293.15 and
    ''' Press 1.013 give about 1.221.
    ''' </summary>
    Function CalcRho(ByVal Temp As Double, ByVal Press As Double) As Double
        Dim T As Double
        Dim P As Double
        Dim K0 As Double

        T = Temp
        P = Press

        ' The leading 353.156 · P / T term is divided by a correction close to 1. At 293.15 and
        ' 1.013 that correction is about 0.9995.
        K0 = (353.156 * P / T) * 1 / (1 + 0.3045 * P / T - ((2288.856 * P / T ^ 2.5) - (696.957 * P ^ 2 / T ^ 3.5)) / (0.3045 * P / T + 1))

        CalcRho = K0
    End Function

    ''' <summary>
    ''' Evaluates the same expression as CalcRho at a fixed 298.15 and returns 1.185044 divided by
    ''' it. Kp is 1 only where that value equals 1.185044.
    ''' </summary>
    Function CalcKp(ByVal Press As Double) As Double
        Dim P As Double
        Dim K0 As Double


        P = Press

        K0 = 353.156 * P / 298.15 * 1 / (1 + 0.3045 * P / 298.15 - ((2288.856 * P / 298.15 ^ 2.5) - (696.957 * P ^ 2 / 298.15 ^ 3.5)) / (0.3045 * P / 298.15 + 1))

        ' Example: at Press 1.013 the expression gives about 1.2005, so Kp ≈ 0.987.
        CalcKp = (1.185044 / K0)

    End Function
End Module
