' Tests that drive the M12TX device form through its own buttons and fields, against a simulated
' device on a serial line. Each test gets a fresh FrmEvominiX from Apri, which resets the shared
' form instances and Platform globals. Tests that talk to the device start a DeviceLine with the
' test's data lines before clicking anything. The tests check what the form shows and the texts of
' the message boxes it raises. Dispose restores FrmSelini afterwards. Errfunz, sepstr and the
' message strings are module-wide state shared by every test.
Imports System.IO
Imports System.Reflection

Public Class M12TXTests
    Implements IDisposable

    ''' <summary>
    ''' These are the My.Forms default instances, so every test shares them. Setting one to Nothing
    ''' disposes it, and the next access builds a new form.
    ''' </summary>
    Private Shared ReadOnly Forms As Platform.My.MyProject.MyForms = Platform.My.MyProject.Forms

    ''' <summary>The lines of stubs/Device/m12tx.txt with a steady sensor (50 °C), then these.</summary>
    Private Shared Function Dati(ByVal ParamArray altre() As String) As String()
        ' "variazione 0" goes first, so the test's own lines follow it in the data handed to the
        ' line.
        Return DeviceLine.Dati("m12tx.txt", {"variazione 0"}.Concat(altre).ToArray())
    End Function

    ''' <summary>A fresh FrmEvominiX opened by FrmSelini's M12TX button (nuovo: new project), in Italian and °C.</summary>
    Private Shared Function Apri(ByVal nuovo As Boolean) As Platform.FrmEvominiX
        ' FrmSelini is an MDI child of FrmPrincipale, so the main form is shown before the start
        ' button is clicked.
        Forms.FrmPrincipale.Show()
        ' Clearing both device forms means the click below builds new ones, with no fields left
        ' over from an earlier test.
        Forms.FrmEvominiX = Nothing
        Forms.Frmgrafico_evmX = Nothing
        Platform.Lingua = 0
        Platform.Gradi = 0
        Platform.saltaComini = True
        Clic(If(nuovo, Forms.FrmSelini.BtnM12TXNuovo, Forms.FrmSelini.BtnM12TXLeggi))
        Return Forms.FrmEvominiX
    End Function

    ''' <summary>Closes the device form and shows the start choice again, as the other tests expect.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Forms.FrmEvominiX = Nothing
        Forms.FrmSelini.Show()
    End Sub

    ''' <summary>
    ''' Makes expected numbers match the decimal separator in use. With "," as separator, "100.00"
    ''' becomes "100,00". Texts without a dot, such as "-50", pass through unchanged.
    ''' </summary>
    Private Shared Function N(ByVal testo As String) As String
        Return testo.Replace(".", Platform.sepstr)
    End Function

    <Fact>
    Public Sub NewProjectFillsTheDefaults()
        Dim frm = Apri(True)
        Assert.Equal(N("100.00"), frm.TxtRes.Text)
        Assert.Equal(2, frm.CmbSensorwire.SelectedIndex)
        Assert.Equal({N("0.0"), N("150.0"), N("-200.0"), N("850.0")}, {frm.txtLlimit.Text, frm.txtHlimit.Text, frm.TxtLlimitlock.Text, frm.TxtHlimitlock.Text})
        Assert.Equal(3, frm.cmbfilter.SelectedIndex)
        Assert.Equal({"22000", "3550"}, {frm.TxtSensorbreak.Text, frm.TxtSensorsc.Text})
        Assert.True(frm.RBtn_Nocorr.Checked)
        ' The configuration menu entry must be available once a project is open.
        Assert.True(Forms.FrmPrincipale.ApriConfigurazioneToolStripMenuItem.Available)
    End Sub

    <Fact>
    Public Sub ReadShowsTheDeviceConfiguration()
        Dim frm = Apri(False)
        Using line As New DeviceLine
            line.Start(Dati())
            ' A successful read raises exactly one message box, MexRead_ok, and nothing else.
            Assert.Equal({Platform.MexRead_ok}, Rispondi(Sub() Clic(frm.BtnLeggi_evmX)))
            Assert.Equal({0, 1, 3}, {frm.CmbSensortype.SelectedIndex, frm.CmbSensorwire.SelectedIndex, frm.cmbfilter.SelectedIndex})
            Assert.Equal(N("100.00"), frm.TxtRes.Text)
            ' The lock limits here are -50.0 and 300.0 from the device. The new-project defaults
            ' were -200.0 and 850.0.
            Assert.Equal({N("0.0"), N("150.0"), N("-50.0"), N("300.0")}, {frm.txtLlimit.Text, frm.txtHlimit.Text, frm.TxtLlimitlock.Text, frm.TxtHlimitlock.Text})
            Assert.Equal({"4", "20"}, {frm.txtLoutinv.Text, frm.txtHoutinv.Text})
            Assert.True(frm.ChkMaxRotturaSens.Checked And frm.ChkMinCCSens.Checked And frm.RBtn_Nocorr.Checked)
            Assert.Equal({"TT-101", "Forno essiccazione", "24-0815", "3"}, {frm.Txtetichetta.Text, frm.TxtDesc.Text, frm.Txtbatchsnevmx.Text, frm.Txtcambiconfig.Text})
            Assert.Equal("C220X CONF 1.04", frm.LblVerevmset.Text)
        End Using
    End Sub

    <Fact>
    Public Sub WriteAsksForTheLockRangeAndReadsBackEqual()
        Dim frm = Apri(False)
        Using line As New DeviceLine
            line.Start(Dati("corto 3800"))
            Rispondi(Sub() Clic(frm.BtnLeggi_evmX))
            frm.txtHlimit.Text = N("350.0")
            frm.TxtDesc.Text = "Forno 2"
            ' The first dialog is the confirmation before writing. The second asks about the lock
            ' range and is answered No, so the read-back below still shows 150.0.
            Dim testi = Rispondi(Sub() Clic(frm.BtnScrivi_evmX), DialogResult.Yes, DialogResult.No)
            Assert.Equal(Platform.mexbeforewrite, testi(0))
            ' The lock range in the question comes from the device: -50 to 300 °C.
            Assert.Contains("(" & N("-50") & " ÷ 300) °C", testi(1))
            Rispondi(Sub() Clic(frm.BtnLeggi_evmX))
            Assert.Equal(N("150.0"), frm.txtHlimit.Text)

            frm.txtHlimit.Text = N("350.0")
            frm.TxtDesc.Text = "Forno 2"
            ' The short-circuit field is left empty before the second write. The read-back further
            ' down expects "3550", the new-project default, not the 3800 the line started with.
            frm.TxtSensorsc.Text = ""
            Assert.Equal(2, Rispondi(Sub() Clic(frm.BtnScrivi_evmX), DialogResult.Yes, DialogResult.Yes).Count)
            ' Answering Yes to both dialogs lets the write run and end with the read-ok status.
            Assert.Equal(Platform.MexRead_ok, Forms.FrmPrincipale.ToolStripStatusLabel.Text)
            ' 350.0 lies above the 300 lock maximum, so the range label keeps the max-out warning
            ' even after the write.
            Assert.Equal(Platform.mexValmaxout, frm.LblRangeEvmx.Text)
            Rispondi(Sub() Clic(frm.BtnLeggi_evmX))
            ' One write raises the change counter from 3 to 4 and stamps today's date as ddMMyyyy.
            Assert.Equal({N("350.0"), "Forno 2", "4", Format(Now, "ddMMyyyy")}, {frm.txtHlimit.Text, frm.TxtDesc.Text, frm.Txtcambiconfig.Text, frm.Txtdataconfig.Text})
            Assert.Equal({"22000", "3550"}, {frm.TxtSensorbreak.Text, frm.TxtSensorsc.Text})
        End Using
    End Sub

    <Fact>
    Public Sub MonitorReadsTemperatureLoopAndStatus()
        Dim frm = Apri(False)
        Using line As New DeviceLine
            line.Start(Dati())
            Clic(frm.BtnReadTevmX)
            ' The first click starts the monitor timer and reads at once, so the values below are
            ' there without waiting.
            Assert.True(frm.Tmrmonit.Enabled)
            Assert.Equal({N("50.0"), N("9.33"), "No error"}, {frm.TxtTemponline.Text, frm.Txtlooponline.Text, frm.Txtstato.Text})
            ' Clearing the field and pumping messages for up to 3 s waits for a timer tick to fill
            ' it again.
            frm.TxtTemponline.Text = ""
            Dim sw = Stopwatch.StartNew()
            Do While frm.TxtTemponline.Text = "" And sw.ElapsedMilliseconds < 3000
                Application.DoEvents()
            Loop
            Assert.Equal(N("50.0"), frm.TxtTemponline.Text)
            ' A second click on the same button stops the timer.
            Clic(frm.BtnReadTevmX)
            Assert.False(frm.Tmrmonit.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub GraphPlotsTheTemperatureOverTime()
        Dim frm = Apri(False)
        Using line As New DeviceLine, t As New Timer With {.Interval = 100}
            line.Start(Dati("rsensore 138.506"))
            Dim graf = Forms.Frmgrafico_evmX
            ' The handler runs on the UI thread while the click below is being handled. It presses
            ' Start once the graph is visible and closes the graph after two points, so the
            ' asserts below see exactly those points.
            AddHandler t.Tick,
                Sub()
                    If Not graf.Visible Then Return
                    If graf.BtnStartgraph.Text = "Start" Then Clic(graf.BtnStartgraph)
                    If graf.Chart1.Series(0).Points.Count >= 2 Then graf.Close()
                End Sub
            t.Start()
            Clic(frm.BtnOnline_evmx)
            Dim punti = graf.Chart1.Series(0).Points
            ' With "rsensore 138.506" on the line, both plotted points are expected to be 100.0,
            ' and the second has a later X value.
            Assert.Equal({100.0, 100.0}, punti.Select(Function(p) p.YValues(0)).Take(2))
            Assert.True(punti(1).XValue > punti(0).XValue)
            Assert.Equal("°C", graf.Lblgradigraph.Text)
        End Using
    End Sub

    <Fact>
    Public Sub SimulationStartUpdateAndStopReachTheDevice()
        Dim frm = Apri(False)
        Using line As New DeviceLine
            line.Start(Dati())
            frm.TabControl_EvominiX.SelectedTab = frm.TabPage5_LogSim
            ' The update button stays hidden until the simulated current is changed after a start.
            Assert.False(frm.BtnAggsim.Visible)
            frm.TxtSimcorrente.Text = N("12.5")
            Clic(frm.BtnStartSim)
            Platform.LeggitemperaturaEvmX()
            ' The loop reading follows the simulated current with two decimals: 12.5 reads back as
            ' 12.50, then 16 as 16.00.
            Assert.Equal(N("12.50"), frm.Txtlooponline.Text)
            frm.TxtSimcorrente.Text = "16"
            Assert.True(frm.BtnAggsim.Visible)
            Clic(frm.BtnAggsim)
            Platform.LeggitemperaturaEvmX()
            Assert.Equal(N("16.00"), frm.Txtlooponline.Text)
            Clic(frm.BtnStopSim)
            Platform.LeggitemperaturaEvmX()
            ' After the simulation stops, the loop goes back to the device's own 9.33.
            Assert.Equal(N("9.33"), frm.Txtlooponline.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CorrectionPointsReadTheTemperatureWithoutCorrection()
        Dim frm = Apri(False)
        Using line As New DeviceLine
            ' "correzione 2" makes the read select the systematic-error correction option.
            line.Start(Dati("correzione 2", "th 422150"))
            Rispondi(Sub() Clic(frm.BtnLeggi_evmX))
            Assert.True(frm.RBtn_CorrErrSist.Checked)
            Clic(frm.BtnReadMax)
            Clic(frm.BtnReadMin)
            ' The max and min correction points both take the plain 50.0. The online reading
            ' further down, with correction applied, shows 50.3.
            Assert.Equal({N("50.0"), N("50.0")}, {frm.TxtCorrErr_TH.Text, frm.TxtCorrErr_TL.Text})
            Platform.LeggitemperaturaEvmX()
            Assert.Equal(N("50.3"), frm.TxtTemponline.Text)
        End Using
    End Sub

    <Fact>
    Public Sub LanguageTranslatesTheFormAndItsMessages()
        Dim frm = Apri(False)
        ' Index 1 switches to English. This changes the control texts and also the shared message
        ' strings such as mexValminout. Index 0 turns them back to Italian.
        frm.CmbLingua.SelectedIndex = 1
        Assert.Equal({"Read", "Start reading", "Resistance at 0°C"}, {frm.LblLeggi.Text, frm.BtnReadTevmX.Text, frm.LlblResohm0gradi.Text})
        Assert.Equal("Warning! Minimum value out of the allowed limit", Platform.mexValminout)
        frm.CmbLingua.SelectedIndex = 0
        Assert.Equal({"Leggi", "Inizio lettura"}, {frm.LblLeggi.Text, frm.BtnReadTevmX.Text})
    End Sub

    <Fact>
    Public Sub UnitConversionsOfTheFieldsAndOfTheDeviceValues()
        Dim frm = Apri(False)
        Using line As New DeviceLine
            line.Start(Dati())
            Rispondi(Sub() Clic(frm.BtnLeggi_evmX))
            ' Index 2 turns the °C fields into values 273.15 higher: 150.0 becomes 423.15 and
            ' -50.0 becomes 223.15.
            frm.Cmbunit.SelectedIndex = 2
            Assert.Equal({N("423.15"), N("223.15")}, {frm.txtHlimit.Text, frm.TxtLlimitlock.Text})
            ' From there, index 1 gives °F: 150 × 9/5 + 32 = 302.0, and -50 gives -58.0.
            frm.Cmbunit.SelectedIndex = 1
            Assert.Equal({N("302.0"), N("-58.0")}, {frm.txtHlimit.Text, frm.TxtLlimitlock.Text})
            Rispondi(Sub() Clic(frm.BtnLeggi_evmX))
            ' A new read in °F converts the device's values as well: the low limit 0 °C becomes
            ' 32.0 and the lock maximum 300 °C becomes 572.0.
            Assert.Equal({N("32.0"), N("302.0"), N("-58.0"), N("572.0")}, {frm.txtLlimit.Text, frm.txtHlimit.Text, frm.TxtLlimitlock.Text, frm.TxtHlimitlock.Text})
            Platform.LeggitemperaturaEvmX()
            ' The 50 °C reading shows as 122.0, and the graph form's unit label follows.
            Assert.Equal({N("122.0"), "°F"}, {frm.TxtTemponline.Text, Forms.Frmgrafico_evmX.Lblgradigraph.Text})
            ' The unit is set back to °C so later tests do not inherit °F.
            frm.Cmbunit.SelectedIndex = 0
        End Using
    End Sub

    <Fact>
    Public Sub FrameChecksumBothWaysAndAReplyWithABadOne()
        Dim frm = Apri(False)
        Dim rs As String = Chr(30)
        ' The reply frame: STX, fields separated by RS, then ETX.
        Dim corpo As String = Chr(2) & "02" & rs & "00" & rs & "00" & rs & "03" & rs & "186A0" & rs & "00" & rs & "03" & rs & "00" & rs & "4EE4E" & rs & "2475" & rs & "00" & rs & "00" & rs & Chr(3)
        ' The checksum is the low byte of the sum of all character codes, as two uppercase hex
        ' digits.
        Dim somma As String = Hex(corpo.Sum(Function(c) AscW(c)) And &HFF).PadLeft(2, "0"c)
        ' Nothing is started on this line. The far end is opened as a file, and the test answers
        ' by hand.
        Using line As New DeviceLine, far As New FileStream(line.Far, FileMode.Open, FileAccess.ReadWrite)
            ' The first pass answers with the right checksum and the second with "00".
            For Each fine In {somma, "00"}
                Dim richiesta As String = ""
                ' The background task reads the request byte by byte up to LF, then writes the
                ' reply followed by CR.
                Dim risposta = Threading.Tasks.Task.Run(
                    Sub()
                        Do Until richiesta.EndsWith(vbLf)
                            richiesta &= ChrW(far.ReadByte())
                        Loop
                        Dim r() As Byte = Text.Encoding.ASCII.GetBytes(corpo & fine & vbCr)
                        far.Write(r, 0, r.Length)
                        far.Flush()
                    End Sub)
                Platform.LeggitemperaturaEvmX()
                risposta.Wait()
                ' The request carries its checksum under the same rule: 2+48+50+30+48+48+30+3 =
                ' 259, low byte 3, so "03".
                Assert.Equal(vbCr & "C220X" & Chr(2) & "02" & rs & "00" & rs & Chr(3) & "03" & vbTab & vbLf, richiesta)
            Next
            ' These checks follow the second, "00" pass: the error flag is set, the temperature is
            ' blank and the status shows the checksum error.
            Assert.True(Platform.Errfunz)
            Assert.Equal({"", "CRC ERR."}, {frm.TxtTemponline.Text, frm.Txtstato.Text})
        End Using
    End Sub

    <Fact>
    Public Sub NoAnswerTimesOut()
        Using line As New DeviceLine
            Dim sw = Stopwatch.StartNew()
            Assert.Equal("Timeout", Platform.TRASMETTIevmx(vbCr & "Ver CONF" & vbTab & vbLf, 500, "evm", 200, 0, vbCr))
            Assert.True(Platform.Errfunz)
            ' With nothing answering, the call must return "Timeout" after a bounded wait of 450
            ' to 3000 ms.
            Assert.InRange(sw.ElapsedMilliseconds, 450, 3000)
        End Using
    End Sub

    <Fact>
    Public Sub RangeBeyondTheLockIsFlaggedAndBadInputsAreRefused()
        Dim frm = Apri(False)
        Using line As New DeviceLine
            line.Start(Dati())
            Rispondi(Sub() Clic(frm.BtnLeggi_evmX))
            frm.TabControl_EvominiX.SelectedTab = frm.TabPage2_Range
            frm.txtHlimit.Text = N("310.0")
            ' 310.0 lies above the 300 lock maximum, so the red LED and the max-out warning appear
            ' while typing.
            Assert.True(frm.RedLedrangeevmX.Visible)
            Assert.Equal(Platform.mexValmaxout, frm.LblRangeEvmx.Text)
            frm.txtHlimit.Text = N("15.0")
            ' A high limit of 15.0 is marked red, and writing is then refused with only the
            ' max-out message.
            Assert.Equal(Drawing.Color.Red, frm.txtHlimit.BackColor)
            Assert.Equal({Platform.mexValmaxout}, Rispondi(Sub() Clic(frm.BtnScrivi_evmX)))
            frm.txtHlimit.Text = N("150.0")
            frm.TxtRes.Text = "120"
            ' A resistance of 120 is refused with the resistance label's text followed by "
            ' Invalid".
            Assert.Equal({frm.LblResohm.Text & " Invalid"}, Rispondi(Sub() Clic(frm.BtnScrivi_evmX)))
            frm.TxtSimcorrente.Text = "25"
            ' A simulated current of 25 disables the start button. A click still raises
            ' MexValsimErrevmx.
            Assert.False(frm.BtnStartSim.Enabled)
            Assert.Equal({Platform.MexValsimErrevmx}, Rispondi(Sub() Clic(frm.BtnStartSim)))
        End Using
    End Sub

End Class
