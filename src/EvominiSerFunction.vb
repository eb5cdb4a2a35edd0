' Drives an EvominiSer device over the serial port in two ways: raw bootloader frames through
' TRASMETTIevmser, and Modbus register reads whose results fill the tabs of FrmEvominiSer. It also
' sets the form's texts in Italian or English and checks a web service for newer firmware. Each
' Modbus read leaves its reply in the shared buffer messaggio, and Registro decodes that buffer,
' so a reply must be decoded before the next read overwrites it. Outcomes pass through the shared
' flags ErrMb, Errfunz and OutErMb, and through the Errincorso array, which LeggiOnline latches
' and Bloccata tests. CheckVersFWomega must run before CompareVersFWomega, because the latter uses
' the resultcheckfw it leaves behind.
Imports System.IO
Imports System.IO.Ports
Imports System.Net
Imports Newtonsoft.Json

''' <summary>
''' EvominiSer (I2C sensors: 1 temperature and humidity, 2 temperature, 3 lux; RTD boards from
''' 10): the device's own frames (TRASMETTIevmser), the reads that fill FrmEvominiSer, the texts
''' of the form, the firmware packages of the I2C models and the new-firmware check.
''' Register map (holding unless said): input 0 system errors, input 1.. process values as in
''' Sensore; 51..56 communication; 61..70 name, watchdog, SW and HW version, serial, lot, hours;
''' input 71..72 CPU min and max; 151 compatibility, 152 sensor type; coils 1..5 and 7.
''' </summary>
Module EvominiSerFunction

    ''' <summary>
    ''' Sends frame (one byte a character) and returns the reply as upper-case hex text, two
    ''' digits a byte, or "Timeout" with ErrMb set when nothing comes within n * 10 + m ms. The
    ''' reply ends at a silence on the line, or after 257 bytes for okCode "33len" (a block and
    ''' its checksum). The reply to "@S" gives DeviceTypeboot and BootVers. The port is left closed,
    ''' as Btnbootonly_Click expects it.
    ''' </summary>
    Function TRASMETTIevmser(ByVal frame As String, ByVal n As Integer, ByVal label As String, ByVal m As Integer, ByVal z As Integer, ByVal okCode As String, ByVal errCode As String) As String
        ' Cleared first so ErrMb reports only this call's outcome; ErrComno is set on an exception
        ' but is not cleared here.
        ErrMb = False
        Dim reply As New List(Of Byte)
        Try
            ' Code page 1252 turns each character it covers into a single byte, so the frame's
            ' characters reach the line as one byte each.
            Spcom.Encoding = System.Text.Encoding.GetEncoding(1252)
            If Not Spcom.IsOpen Then Spcom.Open()
            ' Drops stale input so that the reply holds only bytes that arrived after this write.
            Spcom.DiscardInBuffer()
            Dim dati() As Byte = Spcom.Encoding.GetBytes(frame)
            Spcom.Write(dati, 0, dati.Length)
            ' One stopwatch times both limits: the wait for the first byte and the silence after
            ' the last one.
            Dim sw As Stopwatch = Stopwatch.StartNew()
            Dim ultimo As Long = 0
            Do
                If Spcom.BytesToRead > 0 Then
                    ' The buffer is sized from BytesToRead, so each pass takes exactly what has
                    ' arrived so far.
                    Dim buf(Spcom.BytesToRead - 1) As Byte
                    Dim letti As Integer = Spcom.Read(buf, 0, buf.Length)
                    For i As Integer = 0 To letti - 1
                        reply.Add(buf(i))
                    Next
                    ' The time of the latest arrival; the silence test below measures from it.
                    ultimo = sw.ElapsedMilliseconds
                ElseIf reply.Count = 0 And sw.ElapsedMilliseconds > n * 10 + m Then
                    Exit Do
                ElseIf reply.Count > 0 And sw.ElapsedMilliseconds - ultimo > 50 Then
                    Exit Do
                End If
                ' A block read ends at 257 bytes without waiting for silence; the last Read can
                ' add more bytes than that.
                If okCode = "33len" And reply.Count >= 257 Then Exit Do
                ' DoEvents keeps the windows painting during the wait, and the 1 ms sleep keeps
                ' the loop from spinning.
                Application.DoEvents()
                Threading.Thread.Sleep(1)
            Loop
        Catch ex As Exception
            ' The bytes already collected are kept; if there are none, the code below reports
            ' "Timeout".
            ErrComno = True
        End Try
        ' The port is closed on every path, including after an exception.
        Spcom.Close()
        If reply.Count = 0 Then
            ErrMb = True
            Return "Timeout"
        End If
        ' Needs at least 3 bytes. The first byte becomes DeviceTypeboot as decimal text (byte 12
        ' gives "12") and the second becomes BootVers.
        If frame.StartsWith("@S") And reply.Count >= 3 Then
            DeviceTypeboot = CStr(reply(0))
            BootVers = reply(1)
        End If
        Dim testo As String = ""
        For Each b As Byte In reply
            ' Two hex digits per byte, e.g. bytes 0x0A and 0xFF give "0AFF".
            testo &= b.ToString("X2")
        Next
        Return testo
    End Function

    ''' <summary>
    ''' The sensor type of the device at address, checked against the one the form shows: 0 the
    ''' same, 1 no answer, 2 an error reply, 3 another model.
    ''' </summary>
    Function Readevmsenstype(ByVal address As Int16) As UShort
        ' One holding register at AddSenstype; the reply lands in messaggio.
        Modbus_Read_Holding_Register(messaggio, address, AddSenstype, 1, "lettura tipo sensore")
        ' ErrMb with messaggio(1) equal to 0 counts as no answer. ErrMb is cleared so that later
        ' reads start clean.
        If ErrMb And messaggio(1) = 0 Then ErrMb = False : Return 1
        ' Any other Modbus error code gives 2.
        If ModbusFunction.GestioneErMb(3) <> 0 Then ErrMb = False : Return 2
        ' Compared with the Senstype left by the last ReadEvmcompatibilityandsenstype.
        If Registro(0) <> Senstype Then Return 3
        Return 0
    End Function

    ''' <summary>
    ''' Reads compatibility and sensor type as two consecutive holding registers, then the SW
    ''' version register into Vswevmser. Errfunz ends False only if both reads succeed.
    ''' </summary>
    Sub ReadEvmcompatibilityandsenstype(ByVal add As Int16)
        ' Set True first, so each early Exit Sub leaves it signalling failure.
        Errfunz = True
        Modbus_Read_Holding_Register(messaggio, add, AddEvmSercompatibility, 2, "lettura compatibilità e tipo sensore")
        If ModbusFunction.GestioneErMb(3) <> 0 Then Exit Sub
        EvmSercompatibility = Registro(0)
        Senstype = Registro(1)
        ' StartAddDevicedata + 3 is the register that ReadEvoserInfo_Setup decodes as Registro(3),
        ' the SW version.
        Modbus_Read_Holding_Register(messaggio, add, Sensore.StartAddDevicedata + 3, 1, "lettura versione SW")
        If ModbusFunction.GestioneErMb(3) <> 0 Then Exit Sub
        Vswevmser = Versione(Registro(0))
        Errfunz = False
    End Sub

    ''' <summary>The view of FrmEvominiSer for the sensor type read (Senstype).</summary>
    Sub GestioneSensortype()
        ' Only type 1 shows the humidity, dew point and compatibility controls; every other type
        ' hides them.
        Dim rh As Boolean = Senstype = 1
        With FrmEvominiSer
            For Each c As Control In {.lblRHonline, .LblonlineRh, .lblpercRHonline, .lblMinRHonline, .LblonlineRhMin, .lblpercRHminonline,
                                      .lblMaxRHonline, .LblonlineRhMax, .lblpercRHmaxonline, .lblbiasRHevmser, .TxtBiasURevmser, .lblpercRHbias,
                                      .lblrugiadaonline, .Lblonlinedwpoint, .lblgrrugiadaonline, .BtnCompatibility, .LblComp,
                                      .Lblcompatibilitaevmser, .Txtcompatibilitaevmser}
                c.Visible = rh
            Next
            If EvmSercompatibility = 1 Then
                .BtnCompatibility.BackColor = Color.LimeGreen
                .Txtcompatibilitaevmser.Text = "ON"
                .LblComp.Text = MexCompatibility
            Else
                .BtnCompatibility.BackColor = Color.LightGray
                .Txtcompatibilitaevmser.Text = "OFF"
                .LblComp.Text = MexCompatibilityOFF
            End If
            ' Working hours are hidden only for type 1 with compatibility on.
            .TxttempoLavoroevmXser.Visible = Not (rh And EvmSercompatibility = 1)
            .LblTlavoroevmser.Visible = Not (rh And EvmSercompatibility = 1)
            .Lblfam.Text = "RTD"
            Select Case Senstype
                Case 1 : .lblmodello.Text = "TTSER RH"
                Case 2 : .lblmodello.Text = "EVO032/040 T"
                Case 3 : .lblmodello.Text = "EVO LUX"
                Case 10 : .lblmodello.Text = "EVO032/040"
                Case 11 : .lblmodello.Text = "EOSI"
                Case 12 : .lblmodello.Text = "ESTP"
                Case Else : .lblmodello.Text = ""
            End Select
            ' The peak reset group appears only for the I2C types, that is, types below 10.
            .GroupBoxreset.Visible = Senstype < 10
            .Grbinfoextra.Visible = True
        End With
    End Sub

    ''' <summary>The text of Lingua: en for 1 (English), else it (Italian).</summary>
    Private Function t(ByVal it As String, ByVal en As String) As String
        ' Any Lingua other than 1 falls back to Italian.
        If Lingua = 1 Then Return en
        Return it
    End Function

    ''' <summary>The texts of FrmEvominiSer and the messages for Lingua (0 Italian, 1 English).</summary>
    Sub Translateevominiser()
        With FrmEvominiSer
            .TabPageCom.Text = t("Comunicazione", "Communication")
            .TabPageInfo.Text = t("Informazioni", "Information")
            .TabPageOnline.Text = t("Dati online", "Online data")
            .TabPageSensRTD.Text = t("Sensore RTD", "RTD sensor")
            .TabPageErrRTD.Text = t("Correzione errore", "Error correction")
            .BoxTrasmettitore.Text = t("Dispositivo", "Device")
            .LblLeggi.Text = t("Leggi", "Read")
            .Lblscrivi.Text = t("Scrivi", "Write")
            .BoxOpzioni.Text = t("Opzioni", "Options")
            .Lbllingua.Text = t("Lingua", "Language")
            .Lblunit.Text = t("Unità Temperatura", "Temperature unit")
            .BoxStrumenti.Text = t("Strumenti", "Tools")
            .Lblonline.Text = t("Monitoraggio dati", "Data monitor")
            .Lblfw.Text = t("Aggiornamento FW", "FW update")
            .LblDefault.Text = t("Configurazioni di fabbrica", "Factory settings")
            .grbCOM.Text = t("Seleziona porta COM", "Select COM port")
            .GrbEvmserpccom.Text = t("Parametri di comunicazione", "Communication parameters")
            ' The device-side label copies the PC-side text, so both always show the same
            ' translation.
            .GrbEvmsercom.Text = .GrbEvmserpccom.Text
            .Lblmb.Text = t("Indirizzo Modbus:", "Modbus address:")
            .Lblmbevmser.Text = .Lblmb.Text
            .Lblpar.Text = t("Parità:", "Parity:")
            .Lblparevmser.Text = .Lblpar.Text
            .Lblbitstop.Text = t("Nr. bit stop:", "Stop bits:")
            .Lblbitstopevmser.Text = .Lblbitstop.Text
            .LblDelayMBpc.Text = t("Ritardo Modbus:", "Modbus delay:")
            .Lbldelaymbevmser.Text = .LblDelayMBpc.Text
            .lblcercaadd.Text = t("ricerca indirizzo", "address search")
            .lblstocerca.Text = t("stop ricerca", "stop search")
            .LbldfltFactory.Text = t("Default di fabbrica", "Factory default")
            .LblVfwupdate.Text = t("Aggiornamento firmware disponibile", "Firmware update available")
            .Grbinfoevmser.Text = t("Info Dispositivo", "Device info")
            .Lblnomeevmser.Text = t("Nome dispositivo:", "Device name:")
            .LblVswevmser.Text = t("Versione SW:", "SW version:")
            .LblVhwevmser.Text = t("Versione HW:", "HW version:")
            .Lblnsevmser.Text = t("Numero seriale:", "Serial number:")
            .Lbllottopevmser.Text = t("Lotto di produzione:", "Production lot:")
            .LblTlavoroevmser.Text = t("Ore di funzionamento:", "Working hours:")
            .Lblcompatibilitaevmser.Text = t("Compatibilità:", "Compatibility:")
            .LblVboot.Text = t("Versione boot:", "Boot version:")
            .LblPoNum.Text = t("Numero PO:", "PO number:")
            .GrbSetevmser.Text = t("Setup dispositivo", "Device setup")
            .Lblledevmser.Text = t("Stato LED TX e RX:", "TX and RX LED state:")
            .LblledONevmser.Text = t("Stato LED PWR:", "PWR LED state:")
            .Chkwatchstate.Text = t("Abilitazione Evento Watchdog", "Watchdog event enabled")
            .Chkwatch.Text = t("Evento watchdog", "Watchdog event")
            .Chkpwon.Text = t("Evento Power-UP", "Power-up event")
            .Grbonline.Text = t("Dati Online", "Online data")
            .lblRHonline.Text = t("Umidità relativa:", "Relative humidity:")
            .lblrugiadaonline.Text = t("Punto di rugiada:", "Dew point:")
            .lblMinRHonline.Text = t("Picco Min. Umidità:", "Min. humidity peak:")
            .lblMaxRHonline.Text = t("Picco Max. Umidità:", "Max. humidity peak:")
            .lblErrsyst.Text = t("Stato del dispositivo:", "Device state:")
            .lbllettura.Text = t("Inizio lettura", "Start reading")
            .GroupBoxreset.Text = t("Reset dei picchi di temperatura e umidità", "Temperature and humidity peaks reset")
            .lblbiasRHevmser.Text = t("Offset umidità relativa:", "Relative humidity offset:")
            ' Type 3 turns the main value labels into illuminance labels and sets the unit labels
            ' to lux. The other branch leaves the unit labels as they are.
            If Senstype = 3 Then
                .lblTonline.Text = t("Illuminamento:", "Illuminance:")
                .lblMinTonline.Text = t("Picco Min. Illuminamento:", "Min. illuminance peak:")
                .lblMaxTonline.Text = t("Picco Max. Illuminamento:", "Max. illuminance peak:")
                .lblbiasTevmser.Text = t("Offset illuminamento:", "Illuminance offset:")
                For Each c As Label In {.lblgrTonline, .lblTminonline, .lblTmaxonline, .lblgrTbias}
                    c.Text = "lux"
                Next
            Else
                .lblTonline.Text = t("Temperatura:", "Temperature:")
                .lblMinTonline.Text = t("Picco Min. Temperatura:", "Min. temperature peak:")
                .lblMaxTonline.Text = t("Picco Max. Temperatura:", "Max. temperature peak:")
                .lblbiasTevmser.Text = t("Offset temperatura:", "Temperature offset:")
            End If
            .GrbConfiginput_evmser.Text = t("Configurazione ingresso", "Input setup")
            .Lblsens_evmser.Text = t("Cambio sensore", "Sensor")
            .Lblcoll_evmser.Text = t("Collegamento", "Wiring")
            .LblResohm_evmser.Text = t("Resistenza (Ω)", "Resistance (Ω)")
            .LblRes40ohm_evmser.Text = t("Res. cavo (Ω)", "Lead res. (Ω)")
            .LblResmark_evmser.Text = t("Impostare il valore di calibrazione indicato sulla sonda di temperatura", "Set the calibration value written on the temperature probe")
            .GrpCollegamenti_evmser.Text = t("Schema di connessione", "Wiring diagram")
            .Lblconnettore_evmser.Text = t("Connettore M12 femmina", "M12 female connector")
            .LblLimitLow_evmser.Text = t("Valore minimo", "Minimum value")
            .LblLimitHigh_evmser.Text = t("Valore massimo", "Maximum value")
            .Grbfiltro_evmser.Text = t("Filtro", "Filter")
            .Grb_Moderr_evmser.Text = t("Modalità di correzione", "Correction mode")
            .RBtn_Nocorr_evmser.Text = t("Nessuna correzione", "No correction")
            .RBtn_CorrErrSens_evmser.Text = t("Correzione errore sensore", "Sensor error correction")
            .RBtn_CorrErrSist_evmser.Text = t("Correzione errore sistema", "System error correction")
            .RBtnoffsetevmRTD.Text = t("Correzione temperatura", "Temperature correction")
            .Grb_Correrr_evmser.Text = t("Correzione errore", "Error correction")
            .LblCorrErr_TrefH_evmser.Text = t("Temperatura di riferimento valore alto", "High reference temperature")
            .LblCorrErr_TrefL_evmser.Text = t("Temperatura di riferimento valore basso", "Low reference temperature")
            .LblCorrErr_TH_evmser.Text = t("Temperatura misurata dal sensore", "Temperature measured by the sensor")
            .LblCorrErr_TL_evmser.Text = .LblCorrErr_TH_evmser.Text
            .BtnReadMax_evmser.Text = t("Misura", "Measure")
            .BtnReadMin_evmser.Text = .BtnReadMax_evmser.Text
        End With
        ' The message texts follow Lingua too, so they must be set again whenever the language
        ' changes.
        MexRead_incorso = t("Lettura in corso ...", "Reading ...")
        MexRead_ok = t("Lettura OK", "Read OK")
        MexRead_ko = t("Lettura KO", "Read KO")
        MexWrite_incorso = t("Scrittura in corso ...", "Writing ...")
        MexWrite_ok = t("Scrittura OK", "Write OK")
        MexWrite_ko = t("Scrittura KO", "Write KO")
        MexcercaInd_incorso = t("Ricerca dispositivo in corso ...", "Searching the device ...")
        MexcercaInd_ok = t("Dispositivo trovato", "Device found")
        MexcercaInd_ko = t("Dispositivo NON trovato", "Device NOT found")
        MexmsgboxricercaInd_ko = t("Non è stato trovato nessun dispositivo collegato", "No connected device was found")
        MexmsgboxricercaInd_ok = t("Dispositivo trovato. indirizzo: ", "Device found. Address: ")
        MexmsgboxNomeevmser = t("Nome del dispositivo mancante, inserire un nome valido", "Device name missing, enter a valid name")
        Mexmsgboxconfermapicchi = t("Questa operazione cancella in modo permanente i picchi massimi registrati, vuoi procedere?", "This clears the recorded peaks for good, go on?")
        Mexmsgboxconfermadefault = t("Questa operazione riporta il dispositivo ai valori di fabbrica, vuoi procedere?", "This sets the device back to its factory values, go on?")
        Mexmsgboxconfermawrite = t("Questa operazione varia i parametri del dispotivo, vuoi procedere?", "This changes the device parameters, go on?")
        Mexmsgboxerrcom = t("Errore di comunicazione, operazione non eseguita.", "Communication error, nothing done.")
        Mexmsgresetpicchi_ok = t("Richieste per reset picchi di temperatura e umidità OK", "Temperature and humidity peaks reset OK")
        Mexmsgresetpicchi_ko = t("Richieste per reset picchi di temperatura e umidità KO", "Temperature and humidity peaks reset KO")
        MexCompatibility = t("Compatibilità attiva", "Compatibility enabled")
        MexCompatibilityOFF = t("Compatibilità disabilitata", "Compatibility disabled")
        MexDeviceNoncompatible = t("Dispositivo NON compatibile", "Device NOT compatible")
        MexevmRTDrange = t("Il range di temperatura impostato NON è corretto", "The temperature range is NOT valid")
        MexevmRTDcorrErr = t("Il valore per la correzione della temperatura impostato NON è corretto", "The temperature correction value is NOT valid")
        msgFWdisponibile = t("E' dispoibile un nuovo firmware per questo dispositivo." & vbCrLf & "Verrà scaricato nella cartella 'Downloads' del PC",
                             "A new firmware is available for this device." & vbCrLf & "It will be downloaded into the PC's 'Downloads' folder")
    End Sub

    ''' <summary>Registers 51..56 into the device-side communication combos.</summary>
    Function ReadEvoserParcom(ByVal add As Int16) As String
        ' LenAddMbpar registers from StartAddMbpar, the device's communication settings.
        Modbus_Read_Holding_Register(messaggio, add, Sensore.StartAddMbpar, Sensore.LenAddMbpar, "lettura parametri comunicazione")
        OutErMb = ModbusFunction.GestioneErMb(3)
        If OutErMb <> 0 Then
            ErrMb = False
            Errfunz = True
            Return "Err.mb: " & OutErMb
        End If
        Try
            With FrmEvominiSer
                ' Index = code minus offset. Address 1 maps to index 0 and baud code 2 maps to
                ' index 0. Parity codes 0, 1, 2 map to indexes 0, 2, 1. Register 3 is skipped. The
                ' delay register is doubled (5 gives 10). A code outside these ranges throws, and
                ' the Catch turns that into an error.
                .CmbIndMbevmser.SelectedIndex = Registro(0) - 1
                .Cmbbrevmser.SelectedIndex = Registro(1) - 2
                .Cmbparitambevmser.SelectedIndex = {0, 2, 1}(Registro(2))
                .CmbnrBitstopevmser.SelectedIndex = Registro(4)
                .Txtritardombevmser.Value = Registro(5) * 2
            End With
        Catch ex As Exception
            Errfunz = True
            ' The exception text goes back in place of "OK", with Errfunz set.
            Return ex.ToString
        End Try
        Errfunz = False
        Return "OK"
    End Function

    ''' <summary>The Info tab: name, watchdog, versions, serial, lot, hours, coils, CPU temperatures.</summary>
    Function ReadEvoserInfo_Setup() As String
        ' Errfunz is True until the very end, so any early Return leaves it signalling failure.
        Errfunz = True
        ' Reads at the global Address, not at a parameter.
        Modbus_Read_Holding_Register(messaggio, Address, Sensore.StartAddDevicedata, Sensore.LenAddDevicedata, "lettura info dispositivo")
        OutErMb = ModbusFunction.GestioneErMb(3)
        If OutErMb <> 0 Then ErrMb = False : Return "Err.mb: " & OutErMb
        With FrmEvominiSer
            Dim nome As String = ""
            ' Bytes 3..6 are the first two registers. The name is up to four characters, and bytes
            ' 0 and 255 are skipped, e.g. 41 42 00 FF give "AB".
            For i As Integer = 3 To 6
                If messaggio(i) > 0 And messaggio(i) < 255 Then nome &= Chr(messaggio(i))
            Next
            .TxtnomeevmXser.Text = nome
            ' Half of register 2, capped at the editor's Maximum, e.g. 60 gives 30.
            .Txtwatchdog.Value = Math.Min(Registro(2) \ 2, .Txtwatchdog.Maximum)
            Vswevmser = Versione(Registro(3))
            .TxtvSWevmXser.Text = Vswevmser
            ' HW version in tenths: 12 gives "1.2".
            .TxtvHWevmXser.Text = Format(Registro(4) / 10, "0.0")
            ' Two registers, high word first: 1 and 2 give 65538.
            .TxtSNevmXser.Text = CStr(Registro(5) * 65536 + Registro(6))
            ' Lot as hundreds/remainder: 2315 gives "23/15".
            .TxtprodNumevmXser.Text = Registro(7) \ 100 & "/" & Format(Registro(7) Mod 100, "00")
            .TxttempoLavoroevmXser.Text = CStr(Registro(8) * 65536 + Registro(9))
            ' Leggicoil overwrites messaggio, so every device-data register must be decoded before
            ' this call.
            Leggicoil(Address)
            If Errfunz Then Return "Err. coils"
            Errfunz = True
            ' Input registers 71 and 72 hold the CPU minimum and maximum, signed tenths of °C like
            ' the process temperatures.
            Modbus_Read_Input_Register(messaggio, Address, 71, 2, "lettura temperature CPU")
            OutErMb = ModbusFunction.GestioneErMb(4)
            If OutErMb <> 0 Then ErrMb = False : Return "Err.mb: " & OutErMb
            .TxtminCPU.Text = Temperatura(Registro(0))
            .TxtmaxCPU.Text = Temperatura(Registro(1))
            ' Coil 7 alone; its state is bit 0 of the first data byte.
            Modbus_Read_Coils(messaggio, Address, 7, 1, "lettura avvio veloce")
            OutErMb = ModbusFunction.GestioneErMb(1)
            If OutErMb <> 0 Then ErrMb = False : Return "Err.mb: " & OutErMb
            FastStart = (messaggio(3) And 1) <> 0
            ' A Lingua other than 0 or 1 leaves the button texts unchanged, but the button is
            ' still shown.
            If Lingua = 0 Then
                If FastStart Then
                    .BtnFastStart.Text = "Disattiva"
                    .LblFaststart.Text = "Avvio veloce attivo"
                Else
                    .BtnFastStart.Text = "Attiva"
                    .LblFaststart.Text = "Avvio veloce disabilitato"
                End If
            ElseIf Lingua = 1 Then
                If FastStart Then
                    .BtnFastStart.Text = "Deactivate"
                    .LblFaststart.Text = "Fast start enabled"
                Else
                    .BtnFastStart.Text = "Activate"
                    .LblFaststart.Text = "Fast start disabled"
                End If
            End If
            .BtnFastStart.Visible = True
            .LblFaststart.Visible = True
        End With
        Errfunz = False
        Return "OK"
    End Function

    ''' <summary>Coils 1..5 into their check boxes and LED combos, without sending them again.</summary>
    Sub Leggicoil(ByVal add As Int16)
        ' The five coils come packed in one byte, coil 1 in bit 0.
        Modbus_Read_Coils(messaggio, add, 1, 5, "lettura coils")
        If ModbusFunction.GestioneErMb(1) <> 0 Then
            ErrMb = False
            Errfunz = True
            Exit Sub
        End If
        ' Example: byte 25 (binary 11001) sets watchdog, TX/RX LED and PWR LED, and clears
        ' watchdog event and power-up.
        WatchdogState = (messaggio(3) And 1) <> 0
        WatchEventState = (messaggio(3) And 2) <> 0
        PwUpState = (messaggio(3) And 4) <> 0
        TxRxLedState = (messaggio(3) And 8) <> 0
        PwrLedState = (messaggio(3) And 16) <> 0
        With FrmEvominiSer
            .Chkwatchstate.Checked = WatchdogState
            ' Setting the WithEvents field to Nothing detaches the write on CheckedChanged.
            Dim chk As CheckBox = .Chkwatch
            .Chkwatch = Nothing
            chk.Checked = WatchEventState
            ' Putting the control back reattaches its handlers, so a user's click writes again.
            .Chkwatch = chk
            .Chkpwon.Checked = PwUpState
            ' For the LED combos, index 1 means on and 0 means off.
            If TxRxLedState Then
                .CmbledTXRX.SelectedIndex = 1
            Else
                .CmbledTXRX.SelectedIndex = 0
            End If
            If PwrLedState Then
                .CmbledPWRon.SelectedIndex = 1
            Else
                .CmbledPWRon.SelectedIndex = 0
            End If
        End With
        Errfunz = False
    End Sub

    ''' <summary>Type 1: temperature, humidity, dew point and their peaks into the Online tab.</summary>
    Function Readvalueonline(ByVal add As Int16) As String
        ' Registers are read from 0, so Registro(Sensore.X) indexes the reply by register address.
        ' MaxUR + 1 covers every value up to the humidity peak.
        Dim esito As String = LeggiOnline(add, Sensore.MaxUR + 1)
        If esito <> "OK" Then Return esito
        With FrmEvominiSer
            ' While a blocking error is latched, the labels keep the "- - -" that LeggiOnline set.
            If Not Bloccata() Then
                .LblOnlineTemp.Text = Temperatura(Registro(Sensore.Temp))
                .Lblonlinedwpoint.Text = Temperatura(Registro(Sensore.DewPoint))
                .LblonlineTMin.Text = Temperatura(Registro(Sensore.MinTemp))
                .LblonlineTMax.Text = Temperatura(Registro(Sensore.MaxTemp))
                ' Humidity in tenths of %: 523 gives "52.3".
                .LblonlineRh.Text = Format(Registro(Sensore.UR) / 10, "0.0")
                .LblonlineRhMin.Text = Format(Registro(Sensore.MinUR) / 10, "0.0")
                .LblonlineRhMax.Text = Format(Registro(Sensore.MaxUR) / 10, "0.0")
            End If
        End With
        ' Runs after the values are decoded, since its own read overwrites messaggio.
        LeggiBias(add)
        Return "OK"
    End Function

    ''' <summary>Type 1 in compatibility mode: the device keeps the same process registers.</summary>
    Function ReadvalueonlineEVOSER(ByVal add As Int16) As String
        Return Readvalueonline(add)
    End Function

    ''' <summary>Type 2: temperature and its peaks.</summary>
    Function ReadvalueonlineTemp(ByVal add As Int16) As String
        ' MaxTemp + 1 registers, enough to reach the temperature peak.
        Dim esito As String = LeggiOnline(add, Sensore.MaxTemp + 1)
        If esito <> "OK" Then Return esito
        With FrmEvominiSer
            If Not Bloccata() Then
                .LblOnlineTemp.Text = Temperatura(Registro(Sensore.Temp))
                .LblonlineTMin.Text = Temperatura(Registro(Sensore.MinTemp))
                .LblonlineTMax.Text = Temperatura(Registro(Sensore.MaxTemp))
            End If
        End With
        LeggiBias(add)
        Return "OK"
    End Function

    ''' <summary>Type 3: illuminance and its peaks, each in two registers in hundredths of lux.</summary>
    Function ReadvalueonlineLux(ByVal add As Int16) As String
        ' MaxLux + 2 so that the second word of the maximum peak is included.
        Dim esito As String = LeggiOnline(add, Sensore.MaxLux + 2)
        If esito <> "OK" Then Return esito
        With FrmEvominiSer
            If Not Bloccata() Then
                ' High word first, in hundredths: 1 and 34464 give 100000, shown as "1000.00".
                .LblOnlineTemp.Text = Format((Registro(Sensore.Lux) * 65536 + Registro(Sensore.Lux + 1)) / 100, "0.00")
                .LblonlineTMin.Text = Format((Registro(Sensore.MinLux) * 65536 + Registro(Sensore.MinLux + 1)) / 100, "0.00")
                .LblonlineTMax.Text = Format((Registro(Sensore.MaxLux) * 65536 + Registro(Sensore.MaxLux + 1)) / 100, "0.00")
            End If
        End With
        LeggiBias(add)
        Return "OK"
    End Function

    ''' <summary>The serial ports of the PC into FrmEvominiSer's port list.</summary>
    Sub GestioneCOM()
        ' The previous value is saved so a caller that had already set saltaComini keeps it.
        ' Setting it keeps the selection change caused by the refill from being acted on.
        Dim salta As Boolean = saltaComini
        saltaComini = True
        FrmEvominiSer.CmbCom.Items.Clear()
        FrmEvominiSer.CmbCom.Items.AddRange(SerialPort.GetPortNames())
        ' The stored Comport stays selected only if it still exists.
        If FrmEvominiSer.CmbCom.Items.Contains(Comport) Then FrmEvominiSer.CmbCom.SelectedItem = Comport
        saltaComini = salta
    End Sub

    ''' <summary>
    ''' Looks up deviceName in the firmware list of the version service: 1 when its version is
    ''' newer than the device's (Vfw), 0 otherwise or when the service does not answer.
    ''' </summary>
    Function CheckVersFWomega(ByVal deviceName As String) As UInt16
        Try
            ' The whole list is fetched and parsed on each call. Any failure, network or JSON,
            ' falls to the empty Catch and gives 0.
            versionInfofw = JsonConvert.DeserializeObject(Of List(Of FirmwareVersionItem))(System.Text.Encoding.UTF8.GetString(Scarica(URLJsonFW)))
            Dim trovato As FirmwareVersionItem = Nothing
            For Each v As FirmwareVersionItem In versionInfofw
                ' The first entry whose name matches exactly.
                If v.DeviceName = deviceName Then
                    trovato = v
                    Exit For
                End If
            Next
            ' Left for CompareVersFWomega; it is Nothing when no entry matches.
            resultcheckfw = trovato
            If resultcheckfw Is Nothing Then Return 0
            ' Dots are removed and the text is compared as a number: "2.05" gives 205, so a Vfw of
            ' "204" returns 1.
            If Val(Replace(resultcheckfw.Version, ".", "")) > Val(Vfw) Then Return 1
        Catch
        End Try
        Return 0
    End Function

    ''' <summary>Shows the new firmware found by CheckVersFWomega and downloads it.</summary>
    Sub CompareVersFWomega()
        Try
            ' The download happens before the message. The file is written only after the user
            ' closes the message box. Any failure is swallowed and the update controls stay
            ' hidden.
            Dim dati() As Byte = Scarica(URLfw & resultcheckfw.FileName)
            ' CreateDirectory does nothing when the folder already exists.
            Directory.CreateDirectory(pathwriteDownloads)
            MsgBox(msgFWdisponibile, MsgBoxStyle.Information, MsgboxTitle)
            ' An existing file of the same name is overwritten.
            File.WriteAllBytes(Path.Combine(pathwriteDownloads, resultcheckfw.FileName), dati)
            FrmEvominiSer.LblVfwupdate.Visible = True
            FrmEvominiSer.BtnFWup.Visible = True
        Catch
        End Try
    End Sub

    ''' <summary>The I2C package (.evp) already decrypted into linearray: same layout as the RTD one.</summary>
    Function LeggiFilecrcCrypt() As String
        Return LeggiFileRTD()
    End Function

    ''' <summary>A plain package file (pathfilesrec), one record a line.</summary>
    Function LeggiFile() As String
        Try
            ' The whole file goes into linearray, which the shared RTD parser then reads.
            linearray = File.ReadAllLines(pathfilesrec)
        Catch ex As Exception
            MsgBox(MexErrloadsrec, MsgBoxStyle.Critical, MsgboxTitle)
            Return "KO"
        End Try
        Return LeggiFilecrcCrypt()
    End Function

    ''' <summary>Block write of an I2C package: as the RTD one, with the bootloader kept at 9600.</summary>
    Function Scrividati() As Boolean
        Dim baud As String = BaudRateBoot
        ' The caller's baud rate is restored once the RTD routine returns.
        BaudRateBoot = "9600"
        Scrividati = ScrividatiRTD()
        BaudRateBoot = baud
    End Function

    ''' <summary>Read-back of an I2C package: as the RTD one, with the bootloader kept at 9600.</summary>
    Function Leggidati() As Boolean
        Dim baud As String = BaudRateBoot
        BaudRateBoot = "9600"
        Leggidati = LeggidatiRTD()
        BaudRateBoot = baud
    End Function

    '----- parti comuni -----

    ''' <summary>Register i (counted from the first one read) of the reply in messaggio.</summary>
    Private Function Registro(ByVal i As Integer) As Integer
        ' A Modbus reply holds its data from byte 3 on, two bytes per register, high byte first:
        ' 01 2C gives 300.
        Return messaggio(3 + 2 * i) * 256 + messaggio(4 + 2 * i)
    End Function

    ''' <summary>A register as a signed 16-bit value.</summary>
    Private Function Segnato(ByVal registro As Integer) As Integer
        ' Two's complement: 65535 gives -1 and 32768 gives -32768.
        If registro > 32767 Then Return registro - 65536
        Return registro
    End Function

    ''' <summary>Signed tenths of °C shown in the unit of Gradi.</summary>
    Private Function Temperatura(ByVal registro As Integer) As String
        ' Example: 65286 gives -250, so -25.0 °C, shown as -13.0 °F or 248.15 K.
        Dim t As Double = Math.Round(Segnato(registro) / 10, 1)
        If Gradi = CheckGradi.Fahrenheit Then t = t * 1.8 + 32
        If Gradi = CheckGradi.Kelvin Then t += 273.15
        Return Format(t, "0.0")
    End Function

    ''' <summary>
    ''' The offsets the device holds into the Online tab while no write of theirs is pending, as
    ''' ReadvalueonlineRTD shows its own: holding 11 temperature and 12 RH in signed tenths of °C
    ''' and %, for type 3 holding 7..8 the lux offset in signed hundredths. Set under saltaComini
    ''' once the answer is in, so that no write of them is started while a change made during the
    ''' read still counts; one outside the editor's range is not shown.
    ''' </summary>
    Private Sub LeggiBias(ByVal add As Int16)
        ' Saved here and restored at the end on every path, including after the empty Catch.
        Dim salta As Boolean = saltaComini
        Try
            With FrmEvominiSer
                If Senstype = 3 Then
                    Modbus_Read_Holding_Register(messaggio, add, Sensore.LuxBias, 2, "lettura bias lux")
                    ' And evaluates both sides, so GestioneErMb runs and handles the error even
                    ' while a lux write is pending.
                    If Not writebiaslux And ModbusFunction.GestioneErMb(3) = 0 Then
                        ' A signed 32-bit value in hundredths: 4294967146 becomes -150, so -1.50
                        ' lux.
                        Dim lux As Long = Registro(0) * 65536L + Registro(1)
                        If Registro(0) > 32767 Then lux -= 4294967296L
                        saltaComini = True
                        .TxtBiasTempevmser.Value = lux / 100
                    End If
                Else
                    ' Two registers: the temperature offset, then the RH offset.
                    Modbus_Read_Holding_Register(messaggio, add, Sensore.TempBias, 2, "lettura bias")
                    If ModbusFunction.GestioneErMb(3) = 0 Then
                        saltaComini = True
                        ' The offset is a difference of temperatures: ×9/5 in °F, the same in K.
                        Dim bias As Double = Segnato(Registro(0)) / 10
                        ' 1.0 °C becomes 1.8 °F. Kelvin needs no change, and unlike Temperatura no
                        ' 273.15 is added.
                        If Gradi = CheckGradi.Fahrenheit Then bias = bias * 9 / 5
                        ' A value outside the editor's Minimum..Maximum throws. The Catch then
                        ' skips the rest, including the RH offset.
                        If Not writebiasT Then .TxtBiasTempevmser.Value = bias
                        If Senstype = 1 And Not writebiasUR Then .TxtBiasURevmser.Value = Segnato(Registro(1)) / 10
                    End If
                End If
            End With
        Catch
        End Try
        saltaComini = salta
    End Sub

    ''' <summary>A version register as text: 202 gives "2.02".</summary>
    Private Function Versione(ByVal registro As Integer) As String
        ' Hundredths after the point: 5 gives "0.05" and 1310 gives "13.10".
        Return registro \ 100 & "." & Format(registro Mod 100, "00")
    End Function

    ''' <summary>A latched error that makes the readings meaningless (short circuit, EEPROM, no sensor, unknown sensor).</summary>
    Private Function Bloccata() As Boolean
        ' Bits 0, 1, 2 and 4 of the system error word, as latched by the last LeggiOnline.
        Return Errincorso(0) Or Errincorso(1) Or Errincorso(2) Or Errincorso(4)
    End Function

    Private Function Scarica(ByVal url As String) As Byte()
        ' Only the path and query of url are kept; the host comes from the configured service
        ' address.
        Dim servizio As New Uri(My.Settings.URLServizioFW)
        Dim richiesta As HttpWebRequest = WebRequest.Create(New Uri(servizio, New Uri(url).PathAndQuery))
        ' The 3-second limit applies to GetResponse.
        richiesta.Timeout = 3000
        Using risposta As WebResponse = richiesta.GetResponse(), dati As New MemoryStream
            ' The whole response body is copied into memory before it is returned.
            risposta.GetResponseStream().CopyTo(dati)
            Return dati.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Reads the process registers from 0 and latches the system error word (register 0) into
    ''' Txtonlineersistema as ReadvalueonlineRTD does; on a Modbus error blanks the readings.
    ''' </summary>
    Private Function LeggiOnline(ByVal add As Int16, ByVal count As UInt16) As String
        Try
            ' The caller chooses count, so each sensor type reads just the registers it shows.
            Modbus_Read_Input_Register(messaggio, add, Sensore.SystErr, count, "lettura valori online")
            OutErMb = ModbusFunction.GestioneErMb(4)
            With FrmEvominiSer
                If OutErMb <> 0 Then
                    ' Errincorso(8) marks the communication error, so that the next successful
                    ' read clears "Err. Com.".
                    Errincorso(8) = True
                    For Each l As Label In {.LblOnlineTemp, .LblonlineRh, .Lblonlinedwpoint, .LblonlineTMin, .LblonlineTMax, .LblonlineRhMin, .LblonlineRhMax}
                        l.Text = "- - -"
                    Next
                    .Txtonlineersistema.Text = "Err. Com."
                    .Txtonlineersistema.BackColor = Color.Red
                    ErrMb = False
                    Errfunz = True
                    Return "Err.mb: " & OutErMb
                End If
                If Errincorso(8) Then
                    Errincorso(8) = False
                    .Txtonlineersistema.Text = ""
                End If
                Dim outrw As Integer = Registro(0)
                ' Going from green to an error empties the text so that only the new error texts
                ' follow. While the box is already red, new texts are appended.
                If outrw <> 0 And .Txtonlineersistema.BackColor = Color.Green Then
                    .Txtonlineersistema.BackColor = Color.Red
                    .Txtonlineersistema.Text = ""
                ElseIf outrw = 0 Then
                    .Txtonlineersistema.BackColor = Color.Green
                    .Txtonlineersistema.Text = "OK"
                End If
                Dim testi() As String = {Errcc, Erreeprom, ErrSensNoConn, Errmisura, ErrsensNo, Errfw, ErrTsens, ErrTdevice}
                ' Each of bits 0..7 is latched, and its text is added only when the bit first
                ' turns on, so repeated reads do not repeat it. For example, outrw = 5 adds Errcc
                ' and ErrSensNoConn.
                For bit As Integer = 0 To 7
                    If (outrw And (1 << bit)) = 0 Then
                        Errincorso(bit) = False
                    ElseIf Not Errincorso(bit) Then
                        .Txtonlineersistema.Text &= testi(bit) & vbCrLf
                        Errincorso(bit) = True
                    End If
                Next
                ' The loop leaves Errincorso(0..7) equal to outrw's bits 0..7: an error, none of them known
                If outrw <> 0 And (outrw And &HFF) = 0 Then .Txtonlineersistema.Text = "- - -"
                ' A blocking error blanks the temperature and dew point labels; the humidity
                ' labels keep their last text.
                If Bloccata() Then
                    For Each l As Label In {.LblOnlineTemp, .Lblonlinedwpoint, .LblonlineTMin, .LblonlineTMax}
                        l.Text = "- - -"
                    Next
                End If
            End With
        Catch ex As Exception
            Errfunz = True
            ' The exception text goes back in place of "OK", with Errfunz set.
            Return ex.ToString
        End Try
        Errfunz = False
        Return "OK"
    End Function

End Module
