' Reads a sensor device's configuration over a serial port, then polls its live values on a timer.
' BtnLeggi_Click takes baud, address, parity and stop bits from one of two combo-box groups,
' applies them to the shared Spcom port and Address, and runs a chain of read routines. After each
' routine it checks the shared Errfunz flag and stops on the first failure. Once all reads succeed
' it rebuilds the tab pages by comparing the old and new Senstype. BtnReadT_Click starts or stops
' TmrTemp, and each tick blinks the status LEDs, sends any bias write that has waited more than
' five seconds, and reads values for the current Senstype.
Imports System.IO.Ports
Partial Public Class FrmEvominiSer
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Every exit path restores the form, re-enables the controls and sets Lettura back to False. A
    ''' failure also shows an error box and clears both Errfunz and ErrMb, so the next operation
    ''' does not inherit a stale error.
    ''' </summary>
    Public Sub BtnLeggi_Click(sender As System.Object, e As System.EventArgs)

        ' Saves the sensor type from before this read. The tab rebuild at the end compares it with
        ' the newly read Senstype, and 0 here marks the first successful read.
        Dim appoggioSns As UShort = Senstype
        cercaInd = False
        Lettura = True
        ' Moves to the first tab before any tab pages are hidden or inserted.
        TabControl_EvominiXser.SelectedIndex = 0
        ' The PC-side settings group is used while it is visible. A successful read hides it
        ' further down, so every later read takes its settings from the device-side combos.
        If (GrbEvmserpccom.Visible) Then
            brpc = Trim(Cmbbrpc.SelectedItem)
            addpc = Trim(CmbIndMbpc.SelectedItem)
            ' The combo index is passed straight through as the System.IO.Ports.Parity value: 0
            ' None, 1 Odd, 2 Even. Any other index leaves paritapc as it was.
            Select Case Cmbparitambpc.SelectedIndex
                Case 0
                    paritapc = 0
                Case 1
                    paritapc = 1
                Case 2
                    paritapc = 2
            End Select
            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_incorso
            FrmPrincipale.progbarcom.Visible = True
            ' Disables the whole form so nothing can be clicked during the blocking serial reads.
            ' Every outcome below sets Enabled back to True.
            Enabled = False
            stopbitpc = Trim(CmbnrBitstoppc.SelectedItem)
            ' brpc and stopbitpc are strings, so they are converted implicitly when assigned to
            ' the port's numeric and enum properties.
            Spcom.BaudRate = brpc
            Address = addpc
            Spcom.Parity = paritapc
            Spcom.StopBits = stopbitpc
        Else
            brpc = Trim(Cmbbrevmser.SelectedItem)
            addpc = Trim(CmbIndMbevmser.SelectedItem)
            Select Case Cmbparitambevmser.SelectedIndex
                Case 0
                    paritapc = 0
                Case 1
                    paritapc = 1
                Case 2
                    paritapc = 2
            End Select
            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_incorso
            FrmPrincipale.progbarcom.Visible = True
            Enabled = False
            stopbitpc = Trim(CmbnrBitstopevmser.SelectedItem)
            Spcom.BaudRate = brpc
            Address = addpc
            Spcom.Parity = paritapc
            Spcom.StopBits = stopbitpc
        End If

        ' Repaints the form so the status text, progress bar and disabled state appear before the
        ' reads block the UI thread.
        Refresh()


        ' The first read must succeed before the following steps run, because they depend on the
        ' compatibility and sensor type it reports. Its outcome is judged only through Errfunz.
        ReadEvmcompatibilityandsenstype(Address)

        If Errfunz = True Then
            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
            FrmPrincipale.progbarcom.Visible = False
            Enabled = True
            MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle)
            Errfunz = False
            ErrMb = False
            BtnLeggi_evmser.Enabled = True

            BoxFunzioni.Enabled = True
            Imgstopind.Visible = False
            lblstocerca.Visible = False
            Imgcercaind.Visible = True
            lblcercaadd.Visible = True
            Lettura = False


        Else
            ' Runs only after a successful first read. The sensor type is handled and the form
            ' translated before the communication parameters are read.
            GestioneSensortype()
            Translateevominiser()
            ReadEvoserParcom(Address)

            If Errfunz = True Then
                FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
                FrmPrincipale.progbarcom.Visible = False
                Enabled = True
                MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle)
                Errfunz = False
                ErrMb = False
                BtnLeggi_evmser.Enabled = True

                BoxFunzioni.Enabled = True
                Imgstopind.Visible = False
                lblstocerca.Visible = False
                Imgcercaind.Visible = True
                lblcercaadd.Visible = True
                Lettura = False

            Else

                ' Sensor types 10 and above need three extra reads before the setup info read.
                ' Each one aborts the whole handler with Exit Sub on error, after the same UI
                ' restore as the other failure paths. Lower types go straight to
                ' ReadEvoserInfo_Setup.
                If (Senstype >= 10) Then
                    ReadEvoserRTDParameter(Address)
                    If Errfunz = True Then
                        FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
                        FrmPrincipale.progbarcom.Visible = False
                        Enabled = True
                        MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle)
                        Errfunz = False
                        ErrMb = False
                        BtnLeggi_evmser.Enabled = True

                        BoxFunzioni.Enabled = True
                        Imgstopind.Visible = False
                        lblstocerca.Visible = False
                        Imgcercaind.Visible = True
                        lblcercaadd.Visible = True
                        Lettura = False
                        Exit Sub
                    End If
                    ReadEvoserRTDsensorLimit(Address)
                    If Errfunz = True Then
                        FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
                        FrmPrincipale.progbarcom.Visible = False
                        Enabled = True
                        MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle)
                        Errfunz = False
                        ErrMb = False
                        BtnLeggi_evmser.Enabled = True

                        BoxFunzioni.Enabled = True
                        Imgstopind.Visible = False
                        lblstocerca.Visible = False
                        Imgcercaind.Visible = True
                        lblcercaadd.Visible = True
                        Lettura = False
                        Exit Sub
                    End If
                    ReadEvoserRTDParameterCRC(Address)
                    If Errfunz = True Then
                        FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
                        FrmPrincipale.progbarcom.Visible = False
                        Enabled = True
                        MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle)
                        Errfunz = False
                        ErrMb = False
                        BtnLeggi_evmser.Enabled = True

                        BoxFunzioni.Enabled = True
                        Imgstopind.Visible = False
                        lblstocerca.Visible = False
                        Imgcercaind.Visible = True
                        lblcercaadd.Visible = True
                        Lettura = False
                        Exit Sub
                    End If


                End If
                ' This is the last read. Only if it succeeds is the write button shown and the
                ' form switched to device-side settings.
                ReadEvoserInfo_Setup()

                If Errfunz = True Then
                    FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
                    FrmPrincipale.progbarcom.Visible = False
                    Errfunz = False
                    Enabled = True
                    MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle)
                    ErrMb = False
                    BtnLeggi_evmser.Enabled = True
                    BoxFunzioni.Enabled = True
                    Imgstopind.Visible = False
                    lblstocerca.Visible = False
                    Imgcercaind.Visible = True
                    lblcercaadd.Visible = True
                    Lettura = False
                Else
                    FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ok
                    MsgBox(MexRead_ok, MsgBoxStyle.Information, MsgboxTitle)
                    FrmPrincipale.progbarcom.Visible = False
                    Enabled = True
                    Errfunz = False
                    'abilitazione tab e visibilta pulsante scrittura
                    BtnScrivi_evmser.Visible = True
                    BtnScrivi_evmser.Enabled = True
                    lblscrivi.Visible = True
                    lblscrivi.Enabled = True
                    'tab Sensor Rtd
                    If (Senstype >= 10 And appoggioSns = 0) Then

                        ShowTabPage(TabControl_EvominiXser, "TabPageSensRTD", 1)
                        ShowTabPage(TabControl_EvominiXser, "TabPageErrRTD", 2)
                        ShowTabPage(TabControl_EvominiXser, "TabPageInfo", 3)
                        ShowTabPage(TabControl_EvominiXser, "TabPageOnline", 4)

                    ElseIf (Senstype >= 10 And appoggioSns < 10) Then
                        ' The pages are hidden before being shown again so they come back in a
                        ' fixed order, even if some were already present.
                        HideTabPage(TabControl_EvominiXser, "TabPageOnline", -1)
                        HideTabPage(TabControl_EvominiXser, "TabPageInfo", -1)
                        HideTabPage(TabControl_EvominiXser, "TabPageSensRTD", -1)
                        HideTabPage(TabControl_EvominiXser, "TabPageErrRTD", -1)
                        ShowTabPage(TabControl_EvominiXser, "TabPageSensRTD", 1)
                        ShowTabPage(TabControl_EvominiXser, "TabPageErrRTD", 2)
                        ShowTabPage(TabControl_EvominiXser, "TabPageInfo", 3)
                        ShowTabPage(TabControl_EvominiXser, "TabPageOnline", 4)

                    ElseIf (Senstype < 10 And appoggioSns >= 10) Then
                        HideTabPage(TabControl_EvominiXser, "TabPageOnline", -1)
                        HideTabPage(TabControl_EvominiXser, "TabPageInfo", -1)
                        HideTabPage(TabControl_EvominiXser, "TabPageErrRTD", -1)
                        HideTabPage(TabControl_EvominiXser, "TabPageSensRTD", -1)
                        ShowTabPage(TabControl_EvominiXser, "TabPageInfo", 1)
                        ShowTabPage(TabControl_EvominiXser, "TabPageOnline", 2)

                    ElseIf (Senstype < 10 And appoggioSns = 0) Then
                        ShowTabPage(TabControl_EvominiXser, "TabPageInfo", 1)
                        ShowTabPage(TabControl_EvominiXser, "TabPageOnline", 2)

                    End If

                    BoxStrumenti.Visible = True
                    ' From now on, reads use the device-side combos. See the branch at the top of
                    ' this handler.
                    GrbEvmserpccom.Visible = False
                    GrbEvmsercom.Visible = True
                    BtnOnline_evmSer.Visible = True
                    Lblonline.Visible = True
                    FrmdefaultCOM.btnDeviceReset.Visible = True
                    FrmPrincipale.SaveToolStripMenuItem.Enabled = False
                    FrmPrincipale.SaveAsToolStripMenuItem.Enabled = True
                    FrmdefaultCOM.btnDeviceReset.Visible = True
                    ' The status line is built from the port name, baud, lowercase parity text, a
                    ' fixed 8 data bits, the stop bits and the address after "#". The parity text
                    ' is always taken from the device-side combo.
                    FrmPrincipale.lblsetcom.Text = Comport + " " + brpc + ", " & LCase(Trim(Cmbparitambevmser.SelectedItem)) & ", " + "8" + ", " & stopbitpc & " " + "#" & Address
                    Lettura = False

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Asks for confirmation, then forces the port to 9600 baud, no parity and one stop bit before
    ''' sending the default command.
    ''' </summary>
    Private Sub BtnDefault1_Click(sender As System.Object, e As System.EventArgs)

        Dim risp As MsgBoxResult
        risp = MsgBox(Mexmsgboxconfermadefault_1, MsgBoxStyle.YesNo, MsgboxTitle)
        ' Only an explicit No cancels. With a YesNo box, any other answer is Yes.
        If risp = vbNo Then
            Exit Sub
        End If
        Spcom.BaudRate = "9600"
        Spcom.Parity = 0
        Spcom.StopBits = 1
        Enabled = False
        FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_incorso
        ' The command is the Chr(29)-prefixed text. Success or failure is read only from ErrMb
        ' afterwards, and ErrMb is cleared on failure.
        Dim strg As String = TRASMETTIevmser(Chr(29) & "BAUD", 50, "Default 1", 0, 0, "0", "0")
        If ErrMb = True Then
            FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko
            FrmPrincipale.progbarcom.Visible = False
            MsgBox(Mexmsgboxconfermadefaulterr, MsgBoxStyle.Critical, MsgboxTitle)
            Enabled = True
            ErrMb = False
        Else
            Enabled = True
            FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ok
            MsgBox(Mexmsgboxconfermadefaultok, MsgBoxStyle.Information, MsgboxTitle)
        End If
    End Sub

    ''' <summary>
    ''' Same sequence as BtnDefault1_Click, with a different command text and different result
    ''' messages.
    ''' </summary>
    Private Sub BtnDefault2_Click(sender As System.Object, e As System.EventArgs)

        Dim risp As MsgBoxResult
        risp = MsgBox(Mexmsgboxconfermadefault_1, MsgBoxStyle.YesNo, MsgboxTitle)
        If risp = vbNo Then
            Exit Sub
        End If
        Spcom.BaudRate = "9600"
        Spcom.Parity = 0
        Spcom.StopBits = 1
        Enabled = False
        FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_incorso
        ' The command text differs from Default 1. The returned string is not checked; ErrMb alone
        ' decides the outcome.
        Dim strg As String = TRASMETTIevmser(Chr(29) & "B&AD", 50, "Default 2", 0, 0, "0", "0")
        If ErrMb = True Then
            FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko
            FrmPrincipale.progbarcom.Visible = False
            MsgBox(Mexmsgboxconfermadefault_1err, MsgBoxStyle.Critical, MsgboxTitle)
            Enabled = True
            ErrMb = False
        Else
            Enabled = True
            MsgBox(Mexmsgboxconfermadefault_1ok, MsgBoxStyle.Information, MsgboxTitle)
            FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ok
        End If
    End Sub

    Private Sub BtnReadT_Click(sender As System.Object, e As System.EventArgs) Handles BtnReadT.Click
        ' Clears the eight error indicators Errincorso(0) to (7) and the system error text, so
        ' each monitoring session starts with no error shown.
        Errincorso(0) = False
        Errincorso(1) = False
        Errincorso(2) = False
        Errincorso(3) = False
        Errincorso(4) = False
        Errincorso(5) = False
        Errincorso(6) = False
        Errincorso(7) = False
        Txtonlineersistema.Text = ""

        ' Only sensor type 3 gets the two-decimal bias box, the ±500 track bar and its scale
        ' labels. For every other type these are hidden, the bias is reset to 0 and the step set
        ' to 0.1, while Minimum and Maximum keep their previous values.
        If (Senstype = 3) Then
            TxtBiasTempevmser.DecimalPlaces = 2
            TxtBiasTempevmser.Maximum = 500
            TxtBiasTempevmser.Minimum = -500
            TxtBiasTempevmser.Increment = 0.01
            TrackBarsens3.Visible = True
            Lblp100.Visible = True
            Lblp200.Visible = True
            Lblp300.Visible = True
            Lblp400.Visible = True
            Lblp500.Visible = True
            Lblzero.Visible = True
            Lblm100.Visible = True
            Lblm200.Visible = True
            Lblm300.Visible = True
            Lblm400.Visible = True
            Lblm500.Visible = True
            TrackBarsens3.Maximum = 500
            TrackBarsens3.Minimum = -500
        Else
            TrackBarsens3.Visible = False
            Lblp100.Visible = False
            Lblp200.Visible = False
            Lblp300.Visible = False
            Lblp400.Visible = False
            Lblp500.Visible = False
            Lblzero.Visible = False
            Lblm100.Visible = False
            Lblm200.Visible = False
            Lblm300.Visible = False
            Lblm400.Visible = False
            Lblm500.Visible = False
            TxtBiasTempevmser.Value = 0
            TxtBiasTempevmser.Increment = 0.1

        End If


        ' The same button toggles monitoring, and the timer's Enabled state decides which way.
        ' Starting locks the menu, the function box and the Info and Com tabs. Stopping unlocks
        ' them.
        If TmrTemp.Enabled = False Then
            saltaComini = False
            FrmPrincipale.MenuStrip.Enabled = False

            BoxFunzioni.Enabled = False
            TabPageInfo.Enabled = False
            TabPageCom.Enabled = False
            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_incorso
            FrmPrincipale.progbarcom.Visible = True
            LedoffOnlineevmser.Visible = True
            BtnReadT.Visible = False
            Btnstopread.Visible = True
            LedonOnlineevmser.Visible = True
            Txtonlineersistema.BackColor = Color.Green
            TmrTemp.Start()
            ' Only Lingua 0 and 1 set the label text. Any other value leaves the previous text in
            ' place.
            If Lingua = 0 Then
                lbllettura.Text = "Ferma lettura"
            ElseIf Lingua = 1 Then

                lbllettura.Text = "Stop reading"
            End If


        Else
            'Timer disattivato
            TmrTemp.Stop()
            If Lingua = 0 Then
                lbllettura.Text = "Inizia lettura"
            ElseIf Lingua = 1 Then

                lbllettura.Text = "Start reading"
            End If
            Btnstopread.Visible = False
            BtnReadT.Visible = True
            LedonOnlineevmser.Visible = False
            LedoffOnlineevmser.Visible = True
            FrmPrincipale.ToolStripStatusLabel.Text = "          "
            ' Right after the lines above, all four LED images end up hidden, so nothing blinks
            ' while monitoring is stopped.
            LedoffOnlineevmser.Visible = False
            LedonOnlineevmser.Visible = False
            LedredonOnlineevmser.Visible = False
            LedredoffOnlineevmser.Visible = False
            FrmPrincipale.progbarcom.Visible = False
            FrmPrincipale.MenuStrip.Enabled = True
            BoxFunzioni.Enabled = True
            TabPageInfo.Enabled = True
            TabPageCom.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Any exception from the reads is swallowed by the empty Catch. The tick then ends silently,
    ''' and the timer keeps firing on the next interval.
    ''' </summary>
    Private Sub TmrTemp_Tick(sender As System.Object, e As System.EventArgs) Handles TmrTemp.Tick
        Try
            Dim resp As String

            ' A green "OK" blinks the green LED pair by swapping which image is visible on each
            ' tick. A red background blinks the red pair instead. Any other state leaves all LEDs
            ' unchanged.
            If Txtonlineersistema.Text = "OK" And Txtonlineersistema.BackColor <> Color.Red Then
                LedredonOnlineevmser.Visible = False
                LedredoffOnlineevmser.Visible = False

                If LedoffOnlineevmser.Visible = True Then
                    LedoffOnlineevmser.Visible = False
                    LedonOnlineevmser.Visible = True
                Else
                    LedonOnlineevmser.Visible = False
                    LedoffOnlineevmser.Visible = True
                End If
                LedoffOnlineevmser.Refresh()
                LedonOnlineevmser.Refresh()
            ElseIf Txtonlineersistema.BackColor = Color.Red Then
                LedonOnlineevmser.Visible = False
                LedoffOnlineevmser.Visible = False

                If LedredoffOnlineevmser.Visible = True Then
                    LedredoffOnlineevmser.Visible = False
                    LedredonOnlineevmser.Visible = True
                Else
                    LedredonOnlineevmser.Visible = False
                    LedredoffOnlineevmser.Visible = True
                End If
                LedredonOnlineevmser.Refresh()
                LedredoffOnlineevmser.Refresh()

            End If

            ' A bias change is sent only after more than five seconds have passed since its
            ' timestamp, so rapid edits produce one write. For example, a change stamped 3 s
            ' earlier waits, and the tick at 6 s sends it. The pending flag and red LED are
            ' cleared whether or not the write succeeds.
            If Senstype = 1 Then
                If writebiasT = True Then
                    Dim timenow As DateTime = DateTime.Now
                    Dim totaltimeT As TimeSpan = timenow.Subtract(TempwritebiasT)
                    If (totaltimeT.TotalSeconds > 5) Then
                        Modbus_Write_Single_Register(messaggio, Address, Sensore.TempBias, ValbiasTemp, "Write Tbias")
                        If ErrMb = True Or Errfunz = True Then
                            ' Every Gradi branch resets the box to 0 after a failed write. A value
                            ' outside 0 to 2 leaves the box unchanged.
                            If Gradi = 0 Then
                                TxtBiasTempevmser.Value = 0

                            ElseIf Gradi = 1 Then
                                TxtBiasTempevmser.Value = 0
                            ElseIf Gradi = 2 Then
                                TxtBiasTempevmser.Value = 0
                            End If
                        End If
                        writebiasT = False
                        redLedbiasT.Visible = False
                    End If
                End If
                If writebiasUR = True Then

                    Dim timenow As DateTime = DateTime.Now
                    Dim totaltimeU As TimeSpan = timenow.Subtract(TempwritebiasU)
                    If (totaltimeU.TotalSeconds > 5) Then
                        Modbus_Write_Single_Register(messaggio, Address, Sensore.URbias, ValbiasRH, "Write URbias")
                        If ErrMb = True Or Errfunz = True Then
                            TxtBiasURevmser.Value = 0
                        End If
                        writebiasUR = False
                        redLedbiasU.Visible = False
                    End If
                End If
                ' The compatibility value read by BtnLeggi_Click chooses between the two online
                ' read routines for type 1.
                If EvmSercompatibility = 1 Then
                    ReadvalueonlineEVOSER(Address)
                Else
                    Readvalueonline(Address)
                End If

            ElseIf Senstype = 2 Then
                If writebiasT = True Then

                    Dim timenow As DateTime = DateTime.Now
                    Dim totaltimeT As TimeSpan = timenow.Subtract(TempwritebiasT)
                    If (totaltimeT.TotalSeconds > 5) Then
                        Modbus_Write_Single_Register(messaggio, Address, Sensore.TempBias, ValbiasTemp, "Write Tbias")
                        If ErrMb = True Or Errfunz = True Then
                            If Gradi = 0 Then
                                TxtBiasTempevmser.Value = 0

                            ElseIf Gradi = 1 Then
                                TxtBiasTempevmser.Value = 0
                            ElseIf Gradi = 2 Then
                                TxtBiasTempevmser.Value = 0
                            End If
                        End If
                        writebiasT = False
                        redLedbiasT.Visible = False
                    End If
                End If
                resp = ReadvalueonlineTemp(Address)

            ElseIf Senstype = 3 Then
                If writebiaslux = True Then
                    Dim timenow As DateTime = DateTime.Now
                    Dim totaltimelux As TimeSpan = timenow.Subtract(Tempwritebiaslux)
                    If (totaltimelux.TotalSeconds > 5) Then
                        ' The bias is scaled by 100 and split into two 16-bit registers, high word
                        ' first, as a 32-bit two's-complement value. Example: -1.25 gives -125,
                        ' sent as words 65535 and 65411. 2.5 gives 250, sent as 0 and 250.
                        Dim moltiplico As Int64 = CLng(TxtBiasTempevmser.Value * 100)


                        If moltiplico < 0 Then
                            Valbiaslux(0) = 65535
                            Valbiaslux(1) = moltiplico And 65535
                        Else
                            Valbiaslux(0) = &H0
                            Valbiaslux(1) = moltiplico And 65535
                        End If
                        ' Writes both words at once, starting at the lux bias register. On error
                        ' the box is reset to 0.
                        Modbus_Write_Multiple_Registers(messaggio, Address, Sensore.LuxBias, 2, Valbiaslux)

                        If ErrMb = True Or Errfunz = True Then
                            TxtBiasTempevmser.Value = 0
                        End If
                        writebiaslux = False
                        redLedbiasT.Visible = False
                    End If

                End If
                resp = ReadvalueonlineLux(Address)

            ElseIf Senstype >= 10 Then
                resp = ReadvalueonlineRTD(Address)
            End If
            ' Coils are read on every tick for any sensor type. Errfunz is then cleared so a
            ' failed tick does not block or mislabel the next one.
            Leggicoil(Address)
            Errfunz = False

        Catch

        End Try

    End Sub
End Class
