' Drives FrmEvominiSer against the device program on a DeviceLine pty pair, pressing the same
' buttons and boxes a user would. Apri shows the main form, points the serial port at the line,
' selects Italian and °C, and opens the form from FrmSelini; Letto also performs a read. Registri
' and Coil read the device back through the program's own Modbus routines, so each write is
' checked on the device and not only on the form. Tests started without Start have nothing
' answering on the line, which lets them check timeouts and stop handling.
Imports System.IO
Imports Platform

Public Class EvominiSerTests
    Implements IDisposable

    Private Shared ReadOnly Forms As Platform.My.MyProject.MyForms = Platform.My.MyProject.Forms

    ''' <summary>FrmSelini's EvominiSer button on the line's port, in Italian and °C, as a user starts it.</summary>
    Private Shared Function Apri(ByVal line As DeviceLine) As FrmEvominiSer
        Forms.FrmPrincipale.Show()
        Spcom.PortName = line.Port
        ' Lingua 0 and Gradi 0 produce the Italian texts and °C values that the assertions compare
        ' against, such as "Lettura OK".
        Lingua = 0
        Gradi = 0
        ' The firmware-service setting is pointed at the local machine before the form opens.
        Platform.My.Settings.URLServizioFW = "http://127.0.0.1:9/"
        Clic(Forms.FrmSelini.BtnEvominiSer)
        Return Forms.FrmEvominiSer
    End Function

    ''' <summary>Opens the form and reads the device (Leggi), answering the message.</summary>
    Private Shared Function Letto(ByVal line As DeviceLine) As FrmEvominiSer
        Dim frm = Apri(line)
        ' A successful read shows exactly one message, and it reads "Lettura OK".
        Assert.Equal({"Lettura OK"}, Rispondi(Sub() Clic(frm.BtnLeggi_evmser)))
        Return frm
    End Function

    ''' <summary>Lets the form's timers run for ms milliseconds.</summary>
    Private Shared Sub Attendi(ByVal ms As Integer)
        Delaymilsec(ms)
    End Sub

    ''' <summary>Holding registers of the device at address, read by the program's Modbus module.</summary>
    Private Shared Function Registri(ByVal address As Byte, ByVal start As UInt16, ByVal count As UInt16) As Integer()
        ' The reply is placed in the shared messaggio buffer, and ErrMb reports a failed exchange,
        ' so a missing reply fails the test here instead of yielding wrong numbers.
        Modbus_Read_Holding_Register(messaggio, address, start, count, "test")
        Assert.False(ErrMb)
        ' Each register is two big-endian bytes after the three Modbus header bytes (address,
        ' function, byte count). Register i is messaggio(3+2i)*256 + messaggio(4+2i), so the bytes
        ' 0x41 0x42 give &H4142.
        Return Enumerable.Range(0, count).Select(Function(i) messaggio(3 + 2 * i) * 256 + messaggio(4 + 2 * i)).ToArray()
    End Function

    Private Shared Function Coil(ByVal address As Byte, ByVal n As UInt16) As Boolean
        Modbus_Read_Coils(messaggio, address, n, 1, "test")
        ' With one coil read, its state is the lowest bit of the first data byte after the header.
        Return (messaggio(3) And 1) <> 0
    End Function

    Private Shared Function N(ByVal testo As String) As String
        ' Expected numbers are written with a dot and converted to the program's separator sepstr,
        ' so the tests hold under any decimal culture.
        Return testo.Replace(".", sepstr)
    End Function

    ''' <summary>File › Nuovo: closes the device form and shows FrmSelini again.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Forms.FrmPrincipale.NuovoToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub ReadFillsTheFormFromATemperatureAndHumidityDevice()
        Using line As New DeviceLine
            line.Start(DeviceLine.Dati("evominiser-rh.txt"))
            Dim frm = Letto(line)
            Assert.Equal("TRH1", frm.TxtnomeevmXser.Text)
            Assert.Equal("2.02", frm.TxtvSWevmXser.Text)
            Assert.Equal("54321", frm.TxtSNevmXser.Text)
            Assert.Equal("15/23", frm.TxtprodNumevmXser.Text)
            Assert.Equal("10", frm.Txtritardombevmser.Text)
            Assert.Equal(30D, frm.Txtwatchdog.Value)
            Assert.True(frm.Chkwatchstate.Checked)
            Assert.Equal(1, frm.CmbledPWRon.SelectedIndex)
            Assert.Equal("OFF", frm.Txtcompatibilitaevmser.Text)
            ' A temperature and humidity device shows only the communication, information and
            ' online pages.
            Assert.Equal({"TabPageCom", "TabPageInfo", "TabPageOnline"}, frm.TabControl_EvominiXser.TabPages.Cast(Of TabPage).Select(Function(p) p.Name))
        End Using
    End Sub

    <Fact>
    Public Sub ReadOfAnRtdBoardFillsTheSensorPages()
        Using line As New DeviceLine
            line.Start(DeviceLine.Dati("evominiser-rtd.txt"))
            Dim frm = Apri(line)
            ' Index i of the address list selects address i + 1, here 3. That is the address the
            ' rtd data answers on, as the search test also finds.
            frm.CmbIndMbpc.SelectedIndex = 2
            Assert.Equal({"Lettura OK"}, Rispondi(Sub() Clic(frm.BtnLeggi_evmser)))
            Assert.Equal(0, frm.CmbSensortype_evmser.SelectedIndex)
            Assert.Equal(1, frm.CmbSensorwire_evmser.SelectedIndex)
            Assert.Equal(N("100.00"), frm.TxtRes_evmser.Text)
            Assert.Equal({N("-50.0"), N("150.0"), N("-200.0"), N("850.0")}, {frm.TxtLlimit_evmser.Text, frm.TxtHlimit_evmser.Text, frm.TxtLlimitlock_evmser.Text, frm.TxtHlimitlock_evmser.Text})
            Assert.True(frm.RBtn_CorrErrSens_evmser.Checked)
            Assert.Equal({N("-45.0"), N("145.0"), N("-44.8"), N("145.3")}, {frm.TxtCorrErr_TrefL_evmser.Text, frm.TxtCorrErr_TrefH_evmser.Text, frm.TxtCorrErr_TL_evmser.Text, frm.TxtCorrErr_TH_evmser.Text})
            Assert.Equal(N("1.25"), frm.Txt40ohm_evmser.Text)
            Assert.Equal("PO-4711", frm.TxtPoNum.Text.Trim())
            Assert.Equal(N("2.3"), frm.TxtVboo.Text)
            ' The RTD board adds its sensor pages, giving five pages where the humidity device has
            ' three.
            Assert.Equal(5, frm.TabControl_EvominiXser.TabPages.Count)
        End Using
    End Sub

    <Fact>
    Public Sub SearchFindsTheAddress()
        Using line As New DeviceLine
            line.Start(DeviceLine.Dati("evominiser-rtd.txt"))
            Dim frm = Apri(line)
            ' The search tries addresses until one answers, reports it, stores it in Address and
            ' hides the form's address group.
            Assert.Equal({"Dispositivo trovato. indirizzo: 3"}, Rispondi(Sub() Clic(frm.Imgcercaind)))
            Assert.Equal(3, Address)
            Assert.False(frm.GrbEvmserpccom.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub SearchEndsWhenStopped()
        Using line As New DeviceLine
            ' Nothing is started on the far end, so the search gets no answer and keeps running
            ' until it is stopped.
            Dim frm = Apri(line)
            ' This WinForms timer fires during the search inside Rispondi and clicks the stop
            ' image after 1.2 s. The elapsed time must therefore fall between 1 and 4 s.
            Dim fermo As New Timer With {.Interval = 1200, .Enabled = True}
            AddHandler fermo.Tick, Sub()
                                       fermo.Stop()
                                       Clic(frm.Imgstopind)
                                   End Sub
            Dim sw = Stopwatch.StartNew()
            Assert.Empty(Rispondi(Sub() Clic(frm.Imgcercaind)))
            Assert.InRange(sw.ElapsedMilliseconds, 1000, 4000)
            Assert.Equal(MexRead_ko, Forms.FrmPrincipale.ToolStripStatusLabel.Text)
            ' After the stop, the address list is back at its first entry and the search and
            ' function controls are usable again.
            Assert.Equal(0, frm.CmbIndMbpc.SelectedIndex)
            Assert.True(frm.Imgcercaind.Visible)
            Assert.True(frm.BoxFunzioni.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub WriteChangesTheDeviceThatThenAnswersAtItsNewAddress()
        Using line As New DeviceLine
            line.Start(DeviceLine.Dati("evominiser-rh.txt"))
            Dim frm = Letto(line)
            ' Index 6 selects address 7; the other lines change the parity, delay, name, watchdog
            ' and LED mode.
            frm.CmbIndMbevmser.SelectedIndex = 6
            frm.Cmbparitambevmser.SelectedIndex = 1
            frm.Txtritardombevmser.Value = 20
            frm.TxtnomeevmXser.Text = "AB7"
            frm.Txtwatchdog.Value = 40
            frm.CmbledTXRX.SelectedIndex = 1
            Assert.Equal({"Questa operazione varia i parametri del dispotivo, vuoi procedere?", "Scrittura OK"},
                         Rispondi(Sub() Clic(frm.BtnScrivi_evmser), DialogResult.Yes))
            ' After the write, the device answers only at its new address 7, and register 51 there
            ' holds that address.
            Assert.Equal({7, 2, 2, 0, 0, 10}, Registri(7, 51, 6))
            ' The name "AB7" is packed two ASCII characters per register: "AB" becomes &H4142 and
            ' "7" becomes &H37.
            Assert.Equal({&H4142, &H37, 80}, Registri(7, 61, 3))
            Assert.True(Coil(7, 4))
            ' Address follows the new address, so the program's later exchanges still reach the
            ' device.
            Assert.Equal(7, Address)
        End Using
    End Sub

    <Fact>
    Public Sub WriteRefusesAnEmptyNameAndAResistanceOutOfRange()
        Using line As New DeviceLine
            line.Start(DeviceLine.Dati("evominiser-rtd.txt", "holding 51 1", "address 1"))
            Dim frm = Letto(line)
            ' 102.5 turns the resistance box red, and a write then stops at the error message;
            ' 100.5 makes the box white again.
            frm.TxtRes_evmser.Text = N("102.5")
            Assert.Equal(Color.Red, frm.TxtRes_evmser.BackColor)
            Assert.Equal({MexevmRTDcorrErr}, Rispondi(Sub() Clic(frm.BtnScrivi_evmser)))
            frm.TxtRes_evmser.Text = N("100.5")
            Assert.Equal(Color.White, frm.TxtRes_evmser.BackColor)
            frm.TxtnomeevmXser.Text = ""
            Assert.Equal({MexmsgboxNomeevmser}, Rispondi(Sub() Clic(frm.BtnScrivi_evmser)))
            ' After both refused writes, the device is still read at address 1 and register 201
            ' holds 13.
            Assert.Equal(13, Registri(1, 201, 1)(0))
        End Using
    End Sub

    <Fact>
    Public Sub OnlineReadingShowsTheValuesAndWritesTheOffset()
        Using line As New DeviceLine
            line.Start(DeviceLine.Dati("evominiser-rh.txt"))
            Dim frm = Letto(line)
            Clic(frm.BtnReadT)
            ' Attendi lets the online timer poll the device before the labels are checked.
            Attendi(600)
            Assert.Equal({N("23.5"), N("45.6"), N("11.1"), N("20.1"), N("61.2")}, {frm.LblOnlineTemp.Text, frm.LblonlineRh.Text, frm.Lblonlinedwpoint.Text, frm.LblonlineTMin.Text, frm.LblonlineRhMax.Text})
            Assert.Equal("OK", frm.Txtonlineersistema.Text)
            ' Changing the offset sets writebiasT. Moving TempwritebiasT six seconds back lets the
            ' next tick write the offset, which clears the flag, and the temperature then shows
            ' 23.5 + 0.3 = 23.8.
            frm.TxtBiasTempevmser.Value = 0.3D
            Assert.True(writebiasT)
            TempwritebiasT = Now.AddSeconds(-6)
            Attendi(600)
            Assert.False(writebiasT)
            Assert.Equal(N("23.8"), frm.LblOnlineTemp.Text)
            Clic(frm.Btnstopread)
            Assert.False(frm.TmrTemp.Enabled)
            ' The offset 0.3 is stored in register 11 in tenths, as 3.
            Assert.Equal(3, Registri(1, 11, 1)(0))
        End Using
    End Sub

    <Fact>
    Public Sub OnlineReadingShowsTheDevicesOwnOffsetsAndTheFirstNudgeStartsFromThem()
        Using line As New DeviceLine
            ' Registers 11 and 12 hold 50 and -20, which the form shows in tenths as the offsets
            ' 5.0 and -2.0.
            line.Start(DeviceLine.Dati("evominiser-rh.txt", "holding 11 50", "holding 12 -20"))
            Dim frm = Letto(line)
            Clic(frm.BtnReadT)
            Attendi(600)
            Assert.Equal({N("5.0"), N("-2.0")}, {frm.TxtBiasTempevmser.Text, frm.TxtBiasURevmser.Text})
            frm.TxtBiasTempevmser.UpButton()
            Clic(frm.Btnstopread)
            ' One Up step from 5.0 gives 5.1, kept as 51. The first nudge therefore starts from
            ' the device's offset and not from zero.
            Assert.Equal(51, ValbiasTemp)
        End Using
    End Sub

    ''' <summary>
    ''' A click on the offset while the reading waits for the device's offsets: the click is posted
    ''' when the temperature is shown, so it runs in the wait of the offset read that follows.
    ''' </summary>
    <Fact>
    Public Sub AnOffsetChangedWhileTheOffsetsAreReadIsWritten()
        Using line As New DeviceLine
            line.Start(DeviceLine.Dati("evominiser-rh.txt", "holding 11 50"))
            Dim frm = Letto(line)
            Dim spinta As EventHandler = Nothing
            ' spinta unhooks itself on its first call and posts an Up step. The step runs after
            ' the temperature is shown, while the offsets are still being read.
            spinta = Sub()
                         RemoveHandler frm.LblOnlineTemp.TextChanged, spinta
                         frm.BeginInvoke(New MethodInvoker(AddressOf frm.TxtBiasTempevmser.UpButton))
                     End Sub
            ' The label is cleared first, so the first reading is sure to change its text and
            ' trigger spinta.
            frm.LblOnlineTemp.Text = ""
            AddHandler frm.LblOnlineTemp.TextChanged, spinta
            Clic(frm.BtnReadT)
            Attendi(600)
            TempwritebiasT = Now.AddSeconds(-6)
            Attendi(600)
            Clic(frm.Btnstopread)
            ' Register 11 ends at 1, one step in tenths, and not at the 50 the device started
            ' with. The step made during the offset read was written rather than lost.
            Assert.Equal(1, Registri(1, 11, 1)(0))
        End Using
    End Sub

    <Fact>
    Public Sub WriteGoesThroughAfterAUnitRoundTripAndWithAPt1000InItsRange()
        Using line As New DeviceLine
            line.Start(DeviceLine.Dati("evominiser-rh.txt"))
            Dim frm = Letto(line)
            ' A round trip to the second unit and back, followed by a short online read, must not
            ' stop the write that follows from succeeding.
            frm.Cmbunit.SelectedIndex = 1
            frm.Cmbunit.SelectedIndex = 0
            Clic(frm.BtnReadT)
            Attendi(300)
            Clic(frm.Btnstopread)
            Assert.Equal({"Questa operazione varia i parametri del dispotivo, vuoi procedere?", "Scrittura OK"},
                         Rispondi(Sub() Clic(frm.BtnScrivi_evmser), DialogResult.Yes))
        End Using
        Using line As New DeviceLine
            line.Start(DeviceLine.Dati("evominiser-rtd.txt", "holding 51 1", "address 1"))
            Dim frm = Letto(line)
            ' Sensor type 1 with 995.0 leaves the box white, so the value is in range for that
            ' sensor, and a read after the write returns both values.
            frm.CmbSensortype_evmser.SelectedIndex = 1
            frm.TxtRes_evmser.Text = N("995.0")
            Assert.Equal(Color.White, frm.TxtRes_evmser.BackColor)
            Assert.Equal({"Questa operazione varia i parametri del dispotivo, vuoi procedere?", "Scrittura OK"},
                         Rispondi(Sub() Clic(frm.BtnScrivi_evmser), DialogResult.Yes))
            Assert.Equal({"Lettura OK"}, Rispondi(Sub() Clic(frm.BtnLeggi_evmser)))
            Assert.Equal(1, frm.CmbSensortype_evmser.SelectedIndex)
            Assert.Equal(N("995.0"), frm.TxtRes_evmser.Text)
        End Using
    End Sub

    <Fact>
    Public Sub OnlineReadingOfTemperatureAndLuxDevicesAndTheSystemErrors()
        Using line As New DeviceLine
            line.Start(DeviceLine.Dati("evominiser-t.txt"))
            Dim frm = Letto(line)
            Clic(frm.BtnReadT)
            Attendi(600)
            Clic(frm.Btnstopread)
            Assert.Equal(N("-3.2"), frm.LblOnlineTemp.Text)
        End Using
        Using line As New DeviceLine
            ' Read as signed 16-bit values, 65535 and 65386 are -1 and -150, and the offset shown
            ' is -1.50 in hundredths. These lines also make the device report a measurement error,
            ' which is shown in red.
            line.Start(DeviceLine.Dati("evominiser-lux.txt", "input 0 8", "holding 7 65535", "holding 8 65386"))
            Dim frm = Letto(line)
            Clic(frm.BtnReadT)
            Attendi(600)
            Assert.Equal({N("998.50"), N("250.00"), N("1400.00"), N("-1.50")}, {frm.LblOnlineTemp.Text, frm.LblonlineTMin.Text, frm.LblonlineTMax.Text, frm.TxtBiasTempevmser.Text})
            Assert.Equal("lux", frm.lblgrTonline.Text)
            Assert.Equal(Errmisura & vbCrLf, frm.Txtonlineersistema.Text)
            Assert.Equal(Color.Red, frm.Txtonlineersistema.BackColor)
            Clic(frm.Btnstopread)
        End Using
    End Sub

    <Fact>
    Public Sub CorrectionPointsTakeTheTemperatureOfTheBoard()
        Using line As New DeviceLine
            line.Start(DeviceLine.Dati("evominiser-rtd.txt", "holding 51 1", "address 1"))
            Dim frm = Letto(line)
            ' Both buttons copy the board's current temperature, -12.5 with this data, into the
            ' high and low correction points.
            Clic(frm.BtnReadMax_evmser)
            Assert.Equal(N("-12.5"), frm.TxtCorrErr_TH_evmser.Text)
            Clic(frm.BtnReadMin_evmser)
            Assert.Equal(N("-12.5"), frm.TxtCorrErr_TL_evmser.Text)
            Assert.Equal(MexRead_ok, Forms.FrmPrincipale.ToolStripStatusLabel.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CoilsFastStartAndCompatibilityAreWritten()
        Using line As New DeviceLine
            line.Start(DeviceLine.Dati("evominiser-rh.txt"))
            Dim frm = Letto(line)
            ' The read left the watchdog state checked, so the click turns coil 1 off, and
            ' checking Chkwatch turns coil 2 on.
            Clic(frm.Chkwatchstate)
            frm.Chkwatch.Checked = True
            Assert.False(Coil(1, 1))
            Assert.True(Coil(1, 2))
            Clic(frm.BtnFastStart)
            Assert.True(Coil(1, 7))
            Assert.Equal("Disattiva", frm.BtnFastStart.Text)
            ' Each compatibility click writes register 151 and reads the device again, turning it
            ' 1 (shown ON) and then back to 0.
            Assert.Equal({"Lettura OK"}, Rispondi(Sub() Clic(frm.BtnCompatibility)))
            Assert.Equal(1, Registri(1, 151, 1)(0))
            Assert.Equal("ON", frm.Txtcompatibilitaevmser.Text)
            Assert.Equal({"Lettura OK"}, Rispondi(Sub() Clic(frm.BtnCompatibility)))
            Assert.Equal(0, Registri(1, 151, 1)(0))
        End Using
    End Sub

    <Fact>
    Public Sub ResetOfThePeaksAndOfTheDevice()
        Using line As New DeviceLine
            ' This device answers at address 5 with coil 7 already set, and index 4 of the address
            ' list selects address 5.
            line.Start(DeviceLine.Dati("evominiser-rh.txt", "holding 51 5", "address 5", "coil 7 1"))
            Dim frm = Apri(line)
            frm.CmbIndMbpc.SelectedIndex = 4
            Rispondi(Sub() Clic(frm.BtnLeggi_evmser))
            Assert.Equal({Mexmsgboxconfermapicchi, Mexmsgresetpicchi_ok}, Rispondi(Sub() Clic(frm.Resetpicchi), DialogResult.Yes))
            ' After the peak reset, input registers 5 and 6 both read 0 and 235.
            Modbus_Read_Input_Register(messaggio, 5, 5, 2, "test")
            Assert.Equal({0, 235, 0, 235}, messaggio.Skip(3).Take(4).Select(Function(b) CInt(b)))
            ' The device reset asks for confirmation and ends with a read; the second message is
            ' not checked. Afterwards both the device and the program are back at address 1.
            Dim testi = Rispondi(Sub()
                                     Clic(frm.BtnDeviceReset)
                                     Attendi(1500)
                                 End Sub, DialogResult.Yes)
            Assert.Equal({Mexmsgboxconfermadefault, "Lettura OK"}, {testi(0), testi(2)})
            Assert.Equal(1, Address)
            Assert.Equal(1, Registri(1, 51, 1)(0))
        End Using
    End Sub

    <Fact>
    Public Sub CommunicationDefaultsBehindThePassword()
        Using line As New DeviceLine
            line.Start(DeviceLine.Dati("evominiser-rh.txt", "holding 51 9", "address 9"))
            Apri(line)
            Dim dflt = Forms.FrmdefaultCOM
            dflt.Show()
            ' The unlock button stays disabled for the shorter text and is enabled only by the
            ' full password.
            dflt.Txtpswboot.Text = "EVO#SER"
            Assert.False(dflt.Btnsbloccaboot.Enabled)
            dflt.Txtpswboot.Text = "EVO#SER!"
            Clic(dflt.Btnsbloccaboot)
            Assert.True(dflt.GrbEvmserdefault.Visible)
            Dim testi = Rispondi(Sub()
                                     Clic(dflt.BtnDefault2)
                                     ' The loop waits until the defaults form closes, then gives
                                     ' the read that follows time to finish.
                                     Do While dflt.Visible
                                         Attendi(50)
                                     Loop
                                     Attendi(1500)
                                 End Sub)
            Assert.StartsWith(Mexmsgboxconfermadefaultok, testi(0))
            Assert.Equal("Lettura OK", testi(1))
            ' The communication defaults put the device at address 247, which is index 246 in the
            ' list, and register 51 there reads 247.
            Assert.Equal(246, Forms.FrmEvominiSer.CmbIndMbpc.SelectedIndex)
            Assert.Equal({247, 2, 0}, Registri(247, 51, 3))
        End Using
    End Sub

    <Fact>
    Public Sub GraphPlotsWhatTheDeviceReads()
        Using line As New DeviceLine
            line.Start(DeviceLine.Dati("evominiser-rh.txt"))
            Letto(line)
            Dim graf = Forms.Frmgrafico
            graf.Show()
            Clic(graf.BtnStartgraph)
            ' About 2.3 s of plotting is expected to give two or three points, the first being the
            ' temperature 23.5 and the humidity 45.6.
            Attendi(2300)
            Clic(graf.BtnStartgraph)
            Assert.InRange(graf.Chart1.Series(0).Points.Count, 2, 3)
            Assert.Equal(23.5, graf.Chart1.Series(0).Points(0).YValues(0))
            Assert.Equal(45.6, graf.Chart1.Series(1).Points(0).YValues(0))
            graf.Close()
        End Using
    End Sub

    <Fact>
    Public Sub PortLanguageAndUnitChoices()
        Using line As New DeviceLine
            line.Start(DeviceLine.Dati("evominiser-rtd.txt", "holding 51 1", "address 1"))
            Dim frm = Letto(line)
            Clic(frm.CmbCom)
            Assert.Equal(IO.Ports.SerialPort.GetPortNames().Length, frm.CmbCom.Items.Count)
            ' The line's pty is added to the list by hand, and selecting it stores it in
            ' ComPort_Set.
            frm.CmbCom.Items.Add(line.Port)
            frm.CmbCom.SelectedItem = line.Port
            Assert.Equal(line.Port, Platform.My.Settings.ComPort_Set)
            ' Switching to the second unit turns 500 and 600 °C into 932 and 1112 °F (500 × 9/5 +
            ' 32 = 932), and both boxes stay white, meaning in range.
            frm.TxtHlimit_evmser.Text = N("600.0")
            frm.TxtLlimit_evmser.Text = N("500.0")
            frm.Cmbunit.SelectedIndex = 1
            Assert.Equal({N("932.0"), N("1112.0")}, {frm.TxtLlimit_evmser.Text, frm.TxtHlimit_evmser.Text})
            Assert.Equal({Color.White, Color.White}, {frm.TxtLlimit_evmser.BackColor, frm.TxtHlimit_evmser.BackColor})
            Assert.Equal(1S, Platform.My.Settings.Gradi_Set)
            frm.Cmbunit.SelectedIndex = 0
            ' Language index 1 switches the texts to English, including the read message; index 0
            ' then restores Italian for the other tests.
            frm.CmbLingua.SelectedIndex = 1
            Assert.Equal("Information", frm.TabPageInfo.Text)
            Assert.Equal({"Read OK"}, Rispondi(Sub() Clic(frm.BtnLeggi_evmser)))
            frm.CmbLingua.SelectedIndex = 0
        End Using
    End Sub

    <Fact>
    Public Sub ReadWithoutAnAnswerReportsTheError()
        Using line As New DeviceLine
            ' Nothing answers, so the read shows the communication error and a KO status, the form
            ' stays enabled and the write button stays hidden.
            Dim frm = Apri(line)
            Assert.Equal({Mexmsgboxerrcom}, Rispondi(Sub() Clic(frm.BtnLeggi_evmser)))
            Assert.Equal(MexRead_ko, Forms.FrmPrincipale.ToolStripStatusLabel.Text)
            Assert.True(frm.Enabled)
            Assert.False(frm.BtnScrivi_evmser.Visible)
        End Using
    End Sub

End Class
