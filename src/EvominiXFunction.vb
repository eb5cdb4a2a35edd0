''' <summary>
''' M12TX behind its C220X configuration adapter: framed ASCII commands on Spcom, not Modbus. The
''' table below is the whole protocol (the device stand-in, stubs/Device/M12TX.vb, follows it).
''' The functions fill FrmEvominiX and set Errfunz (no answer) or Errfunz with ErrGestione and
''' ErrGestionemex (an answer with a bad checksum or a response code other than "00").
''' </summary>
Module EvominiXFunction

    '----- Tabella comandi M12TX -----
    ' Trama:    CR "C220X" STX comando RS campo RS ... ETX somma TAB LF
    ' Risposta: STX comando RS esito RS campo RS ... ETX somma, poi CR (Chr(255) per "80")
    ' somma: i caratteri da STX a ETX compresi, sommati And &HFF, in due cifre esadecimali
    ' esito: un codice di ResponseCode ("00" = Success)
    ' Numeri in esadecimale (almeno due cifre): temperature in millesimi di kelvin, resistenze in
    ' mΩ, correnti in µA, gli altri come indice o numero
    ' Versione dell'adattatore: CR "Ver CONF" TAB LF, risposta LF versione CR (BtnLeggi_evmX)
    Public Const CmdLeggiConfig As String = "01"  'campo "00"; risposta: CampiConfig
    Public Const CmdLeggiTemp As String = "02"    'campo "00" (corretta) o "01" (senza correzione); risposta: CampiTemp
    Public Const CmdLeggiInfo As String = "03"    'campo "00"; risposta: CampiInfo
    Public Const CmdScriviConfig As String = "11" 'campi: CampiConfig senza lockl e lockh, poi sblocco ("01" con WriteOutRange)
    Public Const CmdScriviInfo As String = "13"   'campi: CampiInfo da etichetta a data
    Public Const CmdSimulazione As String = "80"  'campi: "01" e corrente (avvio o aggiorna) o "00" (stop); risposta: simulazione
    ''' <summary>
    ''' The order of these names is the order of the fields in the reply, since RichiestaEvmX gives
    ''' field i+2 the name nomi(i). CampiEvmX also uses this order for a write, and it drops lockl
    ''' and lockh because ConfigDaForm never puts them in its dictionary.
    ''' </summary>
    Public ReadOnly CampiConfig() As String = {"sensore", "fili", "r0", "rcavo", "filtro", "uscita", "limitel", "limiteh",
        "lockl", "lockh", "rottura", "corto", "correzione", "trefh", "th", "trefl", "tl"}
    ''' <summary>
    ''' The field order of the temperature reply. LeggitemperaturaEvmX reads temperatura, loop and
    ''' stato by these names, and LeggitemperaturaCorrezioneErrEvmX reads temperatura.
    ''' </summary>
    Public ReadOnly CampiTemp() As String = {"sensore", "fili", "r0", "rcavo", "filtro", "uscita", "temperatura", "loop",
        "stato", "simulazione"}
    ''' <summary>
    ''' The whole information reply is read by these names, but a write sends only the first five
    ''' (etichetta to data), because InfoDaForm supplies only those keys.
    ''' </summary>
    Public ReadOnly CampiInfo() As String = {"etichetta", "rifutente", "descrizione", "messaggio", "data", "prodid",
        "ponumber", "serialnumber", "orelavoro", "cambiconfig", "api", "hw", "fw", "crcfw"}

    ''' <summary>
    ''' Sends stringa on Spcom (opened if closed) and returns what comes back up to the terminator,
    ''' without it, or after nmax characters; "Timeout" with Errfunz when nothing ends within timeout
    ''' ms. ritardo: ms waited after sending.
    ''' </summary>
    Public Function TRASMETTIevmx(ByVal stringa As String, ByVal timeout As Integer, ByVal label As String, ByVal nmax As Integer, ByVal ritardo As Integer, ByVal terminatore As String) As String
        Dim risposta As String = ""
        ' The flag is cleared first, so a caller that checks it after the return sees only this
        ' call's outcome. Every early Return inside the loop leaves it False.
        Errfunz = False
        Try
            If Not Spcom.IsOpen Then Spcom.Open()
            ' Drops bytes left over from an earlier exchange, so the scan below reads only the
            ' reply to this frame.
            Spcom.DiscardInBuffer()
            ' Code page 28591 (ISO-8859-1) maps each character below 256 to one byte of the same
            ' value. Control characters such as STX, RS and ETX therefore go out as single bytes.
            Dim trama() As Byte = Text.Encoding.GetEncoding(28591).GetBytes(stringa)
            Spcom.Write(trama, 0, trama.Length)
            Delaymilsec(ritardo)
            Dim sw As Stopwatch = Stopwatch.StartNew()
            ' The window starts after the ritardo delay, so the longest wait is about ritardo +
            ' timeout ms.
            Do While sw.ElapsedMilliseconds <= timeout
                Do While Spcom.BytesToRead > 0
                    ' Each byte becomes the character with the same code, which mirrors the
                    ' single-byte encoding used for sending.
                    Dim c As String = ChrW(Spcom.ReadByte())
                    ' The terminator ends the reply and is not added to it.
                    If c = terminatore Then Return risposta
                    risposta &= c
                    ' Reaching nmax returns the text so far with Errfunz still False. A longer
                    ' reply is cut here, and the caller's checksum test then rejects it.
                    If Len(risposta) >= nmax Then Return risposta
                Loop
                ' Keeps the form responsive during the wait, and the 1 ms sleep stops the loop
                ' from spinning the CPU.
                Application.DoEvents()
                Threading.Thread.Sleep(1)
            Loop
        Catch ex As Exception
            ' Any error on the port (opening, writing, reading) lands here. ErrComno records
            ' whether the port ended up closed, and the code then falls through to the timeout
            ' result.
            ErrComno = Not Spcom.IsOpen
        End Try
        ' Reached both when the time runs out and after an exception, so callers cannot tell these
        ' two cases apart by the return value.
        Errfunz = True
        Return "Timeout"
    End Function

    ''' <summary>The frame check: the characters' sum And &amp;HFF in two hex digits.</summary>
    Function SommaEvmX(ByVal testo As String) As String
        ' Worked example for the read-configuration body STX "01" RS "00" RS ETX:
        ' 2+48+49+30+48+48+30+3 = 258, and 258 And &HFF = 2, which gives "02".
        Dim somma As Integer = 0
        For Each c As Char In testo
            ' Masking at each step gives the same result as masking once at the end, and it keeps
            ' the sum within 0..255.
            somma = (somma + Asc(c)) And &HFF
        Next
        Return HexEvmX(somma)
    End Function

    ''' <summary>
    ''' Hex gives uppercase digits, and padding brings short values to two digits: 5 gives "05".
    ''' Wider values keep all their digits: 300000 gives "493E0".
    ''' </summary>
    Function HexEvmX(ByVal valore As Long) As String
        Return Hex(valore).PadLeft(2, "0"c)
    End Function

    ''' <summary>
    ''' Sends the command with its fields and gives the reply's fields by the names of the table
    ''' (nomi), or Nothing with the error flags set.
    ''' </summary>
    Function RichiestaEvmX(ByVal comando As String, ByVal nomi() As String, ByVal ParamArray campi() As String) As Dictionary(Of String, String)
        ' Each field is followed by its own RS, so the last field also has an RS before ETX, as
        ' the frame in the table requires.
        Dim corpo As String = Chr(2) & comando & Chr(30)
        For Each campo As String In campi
            corpo &= campo & Chr(30)
        Next
        corpo &= Chr(3)
        Dim terminatore As String = vbCr
        ' The simulation reply ends with Chr(255) instead of CR, so the reader must stop on that
        ' character.
        If comando = CmdSimulazione Then terminatore = Chr(255)
        ' The checksum covers only the body from STX to ETX. The CR "C220X" prefix and the TAB LF
        ' tail are outside it. The reader waits up to 2000 ms, takes at most 200 characters and
        ' uses no delay after sending.
        Dim risposta As String = TRASMETTIevmx(vbCr & "C220X" & corpo & SommaEvmX(corpo) & vbTab & vbLf, 2000, "evm", 200, 0, terminatore)
        ' Cleared so that a transport failure is not reported as an answer error. ErroreEvmX then
        ' shows "Timeout".
        ErrGestione = False
        If Errfunz Then Return Nothing
        ' After the split, letti(0) is STX plus the command, letti(1) is the response code, the
        ' next elements are the fields, and the last element is ETX plus the two checksum digits.
        Dim letti() As String = Split(risposta, Chr(30))
        ' Both flags are set to failure first. Only the success branch clears them.
        Errfunz = True
        ErrGestione = True
        ' The last two characters must equal the sum of everything before them. The length guard
        ' keeps Left from getting a negative length on a very short reply.
        If Len(risposta) < 4 OrElse SommaEvmX(Left(risposta, Len(risposta) - 2)) <> Right(risposta, 2) Then
            ErrGestionemex = "CRC ERR."
        ElseIf letti(0) <> Chr(2) & comando OrElse letti.Length < nomi.Length + 3 Then
            ErrGestionemex = "Invalid format"
        ElseIf letti(1) <> "00" Then
            ' An unknown code is shown as it came. A match in ResponseCode replaces it with that
            ' code's text, and a later matching row overrides an earlier one.
            ErrGestionemex = letti(1)
            For i As Integer = 0 To ResponseCode.GetUpperBound(0)
                If ResponseCode(i, 0) = letti(1) Then ErrGestionemex = ResponseCode(i, 1)
            Next
        Else
            Errfunz = False
            ErrGestione = False
            Dim valori As New Dictionary(Of String, String)
            For i As Integer = 0 To nomi.Length - 1
                ' Fields past the length of nomi, and the ETX element, are ignored.
                valori(nomi(i)) = letti(i + 2)
            Next
            Return valori
        End If
        Return Nothing
    End Function

    ''' <summary>A temperature of the device (hex mK) as text in the Gradi unit.</summary>
    Function GradiEvmX(ByVal mk As String) As String
        ' Turns the hex millikelvin value into kelvin. Example: "48CA6" is 298150, which is 298.15
        ' K. A text that is empty or not hex makes Convert throw.
        Dim k As Double = Convert.ToInt32(mk, 16) / 1000
        ' Gradi 1 is Fahrenheit, 2 is kelvin, and any other value is Celsius. The example above
        ' gives "77.0", "298.15" or "25.0".
        If Gradi = 1 Then Return Format(Math.Round((k - 273.15) * 1.8 + 32, 1), "0.0")
        If Gradi = 2 Then Return Format(Math.Round(k, 2), "0.00")
        Return Format(Math.Round(k - 273.15, 1), "0.0")
    End Function

    ''' <summary>A temperature text in the Gradi unit as the device's hex mK.</summary>
    Function MilliKEvmX(ByVal testo As String) As String
        ' CDbl follows the current culture, so the decimal separator must match it. A text that is
        ' not a number throws, and the callers catch that.
        Dim t As Double = CDbl(testo)
        If Gradi = 0 Then t = t + 273.15
        If Gradi = 1 Then t = (t - 32) * (5 / 9) + 273.15
        ' Example in Celsius: "25" becomes 298.15 K, then 298150 mK, then "48CA6", which is the
        ' inverse of GradiEvmX. Rounding keeps the nearest whole millikelvin.
        Return HexEvmX(CLng(Math.Round(t * 1000)))
    End Function

    ''' <summary>The correction mode FrmEvominiX shows: 0 none, 1 sensor error, 2 system error.</summary>
    Function CorrezioneEvmX() As Integer
        ' The codes match the "correzione" values that GestioneEvmX maps back to these buttons.
        ' With neither button checked the result is 0.
        If FrmEvominiX.RBtn_CorrErrSens.Checked Then
            Return 1
        ElseIf FrmEvominiX.RBtn_CorrErrSist.Checked Then
            Return 2
        End If
        Return 0
    End Function

    ''' <summary>The configuration the form holds, as the device's fields (lock limits aside).</summary>
    Function ConfigDaForm() As Dictionary(Of String, String)
        With FrmEvominiX
            Dim correzione As Integer = CorrezioneEvmX()
            Dim uscita As Integer = 0
            If .checkOutinv.Checked Then uscita = 1
            ' "fili" is the list index plus 2, so index 0 means 2 wires. r0 and rcavo go from Ω to
            ' mΩ: "100.00" becomes 100000, which is "186A0". rottura and corto are sent as their
            ' plain numbers in hex, with no scaling. CDbl or CLng throw on texts that are not
            ' numbers.
            Return New Dictionary(Of String, String) From {
                {"sensore", HexEvmX(.CmbSensortype.SelectedIndex)}, {"fili", HexEvmX(.CmbSensorwire.SelectedIndex + 2)},
                {"r0", HexEvmX(CLng(Math.Round(CDbl(.TxtRes.Text) * 1000)))},
                {"rcavo", HexEvmX(CLng(Math.Round(CDbl(.TxtRescav.Text) * 1000)))},
                {"filtro", HexEvmX(.cmbfilter.SelectedIndex)}, {"uscita", HexEvmX(uscita)},
                {"limitel", MilliKEvmX(.txtLlimit.Text)}, {"limiteh", MilliKEvmX(.txtHlimit.Text)},
                {"rottura", HexEvmX(CLng(.TxtSensorbreak.Text))}, {"corto", HexEvmX(CLng(.TxtSensorsc.Text))},
                {"correzione", HexEvmX(correzione)},
                {"trefh", MilliKEvmX(.TxtCorrErr_TrefH.Text)}, {"th", MilliKEvmX(.TxtCorrErr_TH.Text)},
                {"trefl", MilliKEvmX(.TxtCorrErr_TrefL.Text)}, {"tl", MilliKEvmX(.TxtCorrErr_TL.Text)}}
        End With
    End Function

    ''' <summary>The user's texts of the form, as the device's fields.</summary>
    Function InfoDaForm() As Dictionary(Of String, String)
        With FrmEvominiX
            ' The texts go out as typed. The date is whatever the form shows at the moment of the
            ' call.
            Return New Dictionary(Of String, String) From {{"etichetta", .Txtetichetta.Text}, {"rifutente", .Txtrifutente.Text},
                {"descrizione", .TxtDesc.Text}, {"messaggio", .Txtmexemvx.Text}, {"data", .Txtdataconfig.Text}}
        End With
    End Function

    ''' <summary>The values of valori for the fields of nomi it holds, in the order of nomi.</summary>
    Function CampiEvmX(ByVal nomi() As String, ByVal valori As Dictionary(Of String, String)) As String()
        ' The output follows the order of nomi, not the dictionary's order. Names without a value
        ' are skipped, so the 17 configuration names give 15 fields.
        Dim campi As New List(Of String)
        For Each nome As String In nomi
            If valori.ContainsKey(nome) Then campi.Add(valori(nome))
        Next
        Return campi.ToArray()
    End Function

    ''' <summary>The error of the last command: the answer's (ErrGestionemex) or "Timeout".</summary>
    Function ErroreEvmX() As String
        ' This relies on RichiestaEvmX leaving ErrGestione False when nothing came back and True
        ' when the answer was rejected.
        If ErrGestione Then Return ErrGestionemex
        Return "Timeout"
    End Function

    ''' <summary>
    ''' Reads the configuration and the information of the device. With defaultoption (a read) the
    ''' form is filled from them; with ceckdati (the read-back after a write) they must equal what
    ''' the form holds (else ErrGestione), then fill it; before a write the form stays as it is.
    ''' valceckSensLock gets the model's range, valceckSensLimit the form's range, in mK: (0) high,
    ''' (1) low.
    ''' </summary>
    Public Sub GestioneEvmX()
        Lettura = True
        ' The information is read only if the configuration read worked, so a Nothing info covers
        ' both failures, with the flags of the call that failed.
        Dim conf As Dictionary(Of String, String) = RichiestaEvmX(CmdLeggiConfig, CampiConfig, "00")
        Dim info As Dictionary(Of String, String) = Nothing
        If conf IsNot Nothing Then info = RichiestaEvmX(CmdLeggiInfo, CampiInfo, "00")
        With FrmEvominiX
            'led: porta aperta (EvoPlatform) e adattatore che risponde (evm set)
            .lblcomevmx.Text = Spcom.PortName
            .Ledevoplatevmx.Visible = Spcom.IsOpen
            .LedRedevoplatevmx.Visible = Not Spcom.IsOpen
            ' The adapter LED is green when something answered, even an answer with an error. It
            ' is red only on a timeout or a port error.
            .Ledevmsetevmx.Visible = ErrGestione Or Not Errfunz
            .LedRedevmsetevmx.Visible = Not .Ledevmsetevmx.Visible
            ' On a failed read the form fields and both valceck arrays stay unchanged.
            If info Is Nothing Then Exit Sub
            Try
                ' The lock limits are kept as whole millikelvin, in the same units as
                ' valceckSensLimit below, so the two can be compared directly.
                valceckSensLock(0) = Convert.ToInt32(conf("lockh"), 16)
                valceckSensLock(1) = Convert.ToInt32(conf("lockl"), 16)
                If ceckdati And Not defaultoption Then
                    ' Merges the configuration with the five user texts. Add would throw on a
                    ' repeated key, and the two key sets share none.
                    Dim scritti As Dictionary(Of String, String) = ConfigDaForm()
                    For Each campo In InfoDaForm()
                        scritti.Add(campo.Key, campo.Value)
                    Next
                    For Each campo In scritti
                        Dim letti As Dictionary(Of String, String) = info
                        ' Each key is looked up in the reply that holds it: the configuration
                        ' fields in conf, the user texts in info. Values are compared as exact
                        ' text, so the form's formatting must produce the device's own hex.
                        If conf.ContainsKey(campo.Key) Then letti = conf
                        If campo.Value <> letti(campo.Key) Then
                            Errfunz = True
                            ErrGestione = True
                            ' The first mismatch ends the check with the field's name, and the
                            ' form is not refilled.
                            ErrGestionemex = "Check KO: " & campo.Key
                            Exit Sub
                        End If
                    Next
                End If
                If defaultoption Or ceckdati Then
                    .CmbSensortype.SelectedIndex = Convert.ToInt32(conf("sensore"), 16)
                    ' The inverse of the +2 in ConfigDaForm: a reply of "03" selects index 1.
                    .CmbSensorwire.SelectedIndex = Convert.ToInt32(conf("fili"), 16) - 2
                    ' Converts mΩ back to Ω: "186A0" shows as "100.00".
                    .TxtRes.Text = Format(Convert.ToInt32(conf("r0"), 16) / 1000, "0.00")
                    .TxtRescav.Text = Format(Convert.ToInt32(conf("rcavo"), 16) / 1000, "0.000")
                    .cmbfilter.SelectedIndex = Convert.ToInt32(conf("filtro"), 16)
                    ' With the output inverted ("01"), the low value shows as 20 mA and the high
                    ' value as 4 mA.
                    .checkOutinv.Checked = conf("uscita") = "01"
                    If .checkOutinv.Checked Then
                        .txtLoutinv.Text = "20"
                        .txtHoutinv.Text = "4"
                    Else
                        .txtLoutinv.Text = "4"
                        .txtHoutinv.Text = "20"
                    End If
                    'i lock prima dei limiti: i controlli dei limiti li confrontano
                    .TxtLlimitlock.Text = GradiEvmX(conf("lockl"))
                    .TxtHlimitlock.Text = GradiEvmX(conf("lockh"))
                    .txtLlimit.Text = GradiEvmX(conf("limitel"))
                    .txtHlimit.Text = GradiEvmX(conf("limiteh"))
                    ' The value is in µA, so 4000 means 4 mA. Below it the lower-limit box is
                    ' checked (3600 for 3.6 mA), and otherwise the upper-limit box (21000 for 21
                    ' mA). The decimal text goes back through CLng in ConfigDaForm on the next
                    ' write.
                    Dim rottura As Integer = Convert.ToInt32(conf("rottura"), 16)
                    .ChkMinRotturaSens.Checked = rottura < 4000
                    .ChkMaxRotturaSens.Checked = rottura >= 4000
                    .TxtSensorbreak.Text = rottura
                    Dim corto As Integer = Convert.ToInt32(conf("corto"), 16)
                    .ChkMinCCSens.Checked = corto < 4000
                    .ChkMaxCCSens.Checked = corto >= 4000
                    .TxtSensorsc.Text = corto
                    'i punti dopo i limiti (con la correzione attiva i limiti li riscrivono), poi la modalità
                    .TxtCorrErr_TrefH.Text = GradiEvmX(conf("trefh"))
                    .TxtCorrErr_TH.Text = GradiEvmX(conf("th"))
                    .TxtCorrErr_TrefL.Text = GradiEvmX(conf("trefl"))
                    .TxtCorrErr_TL.Text = GradiEvmX(conf("tl"))
                    ' Any value other than "01" or "02" selects no correction, the same default
                    ' that CorrezioneEvmX returns.
                    If conf("correzione") = "01" Then
                        .RBtn_CorrErrSens.Checked = True
                    ElseIf conf("correzione") = "02" Then
                        .RBtn_CorrErrSist.Checked = True
                    Else
                        .RBtn_Nocorr.Checked = True
                    End If
                    ' The fields from prodid onward are only shown, because a write sends just the
                    ' first five.
                    .Txtetichetta.Text = info("etichetta")
                    .Txtrifutente.Text = info("rifutente")
                    .TxtDesc.Text = info("descrizione")
                    .Txtmexemvx.Text = info("messaggio")
                    .Txtdataconfig.Text = info("data")
                    .TxtProdIDevmX.Text = info("prodid")
                    .TxtVonumevmx.Text = info("ponumber")
                    .Txtbatchsnevmx.Text = info("serialnumber")
                    .Txtorelavoro.Text = info("orelavoro")
                    .Txtcambiconfig.Text = info("cambiconfig")
                    .TxtApievmx.Text = info("api")
                    .TxtHwevmx.Text = info("hw")
                    .TxtFwevmx.Text = info("fw")
                    .Txtcrcfw.Text = info("crcfw")
                End If
                ' Taken from the form, not from the reply. Before a write these are the limits the
                ' user typed, which the caller can check against valceckSensLock.
                valceckSensLimit(0) = Convert.ToInt32(MilliKEvmX(.txtHlimit.Text), 16)
                valceckSensLimit(1) = Convert.ToInt32(MilliKEvmX(.txtLlimit.Text), 16)
            Catch ex As Exception
                ' Any conversion error, whether from a non-hex reply or from a form text, is
                ' reported as an answer error with the exception's message.
                Errfunz = True
                ErrGestione = True
                ErrGestionemex = ex.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Writes the form's configuration (the range beyond the model's lock only with WriteOutRange)
    ''' and the user's texts with today's configuration date.
    ''' </summary>
    Public Sub WriteEvominiX()
        Scrittura = True
        Dim campi As New List(Of String)
        ' A form text that cannot be converted stops the write before anything is sent.
        Try
            Dim conf As Dictionary(Of String, String) = ConfigDaForm()
            campi.AddRange(CampiEvmX(CampiConfig, conf))
        Catch ex As Exception
            Errfunz = True
            ErrGestione = True
            ErrGestionemex = ex.Message
            Exit Sub
        End Try
        ' The unlock field comes after the 15 configuration fields. "01" lets the device take
        ' limits beyond the model's lock.
        If WriteOutRange Then
            campi.Add("01")
        Else
            campi.Add("00")
        End If
        ' An empty nomi means the reply only has to carry the code. On failure the date is not
        ' changed and the information is not written.
        If RichiestaEvmX(CmdScriviConfig, {}, campi.ToArray()) Is Nothing Then Exit Sub
        ' The date is set in the form before InfoDaForm reads it, so the written date and the form
        ' agree for the read-back check in GestioneEvmX.
        FrmEvominiX.Txtdataconfig.Text = Format(Now, "ddMMyyyy")
        Dim info As Dictionary(Of String, String) = InfoDaForm()
        ' The result is not tested here. Errfunz and ErrGestione stay as this call left them, for
        ' the caller to inspect.
        RichiestaEvmX(CmdScriviInfo, {}, CampiEvmX(CampiInfo, info))
    End Sub

    ''' <summary>The monitor: temperature in the Gradi unit, loop current (mA) and device status.</summary>
    Public Sub LeggitemperaturaEvmX()
        ' Field "00" asks for the corrected temperature.
        Dim valori As Dictionary(Of String, String) = RichiestaEvmX(CmdLeggiTemp, CampiTemp, "00")
        With FrmEvominiX
            If valori Is Nothing Then
                .TxtTemponline.Text = ""
                .Txtlooponline.Text = ""
                ' Shows the answer's error text, or "Timeout" when nothing came back.
                .Txtstato.Text = ErroreEvmX()
                Exit Sub
            End If
            .TxtTemponline.Text = GradiEvmX(valori("temperatura"))
            ' Converts µA to mA: "4E20" is 20000, which shows as "20.00".
            .Txtlooponline.Text = Format(Convert.ToInt32(valori("loop"), 16) / 1000, "0.00")
            .Txtstato.Text = valori("stato")
            ' Unknown status codes stay as raw text. A match replaces the code with its
            ' description.
            For i As Integer = 0 To DeviceStatusCod.GetUpperBound(0)
                If DeviceStatusCod(i, 0) = valori("stato") Then .Txtstato.Text = DeviceStatusCod(i, 1)
            Next
        End With
    End Sub

    ''' <summary>
    ''' The correction point: the temperature without the device's correction into TxtCorrErr_TH
    ''' (ValCorr True) or TxtCorrErr_TL.
    ''' </summary>
    Public Sub LeggitemperaturaCorrezioneErrEvmX()
        ' Field "01" reads the temperature without the device's correction, so the measured points
        ' do not include the correction that is already active.
        Dim valori As Dictionary(Of String, String) = RichiestaEvmX(CmdLeggiTemp, CampiTemp, "01")
        If valori Is Nothing Then
            MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle)
        ElseIf ValCorr Then
            FrmEvominiX.TxtCorrErr_TH.Text = GradiEvmX(valori("temperatura"))
        Else
            FrmEvominiX.TxtCorrErr_TL.Text = GradiEvmX(valori("temperatura"))
        End If
    End Sub

    ''' <summary>"01" starts the 4-20 mA simulation at TxtSimcorrente's value, or updates it; "00" stops it.</summary>
    Public Sub WriteValsimulazioneEvominiX(ByVal stato As String)
        Dim campi As New List(Of String) From {stato}
        ' Converts mA to µA: "12" becomes 12000, sent as "2EE0". Stopping sends only "00", with no
        ' current field.
        If stato = "01" Then campi.Add(HexEvmX(CLng(Math.Round(CDbl(FrmEvominiX.TxtSimcorrente.Text) * 1000))))
        ' RichiestaEvmX waits for Chr(255) as the end of this reply, as the table gives for
        ' command "80".
        If RichiestaEvmX(CmdSimulazione, {}, campi.ToArray()) Is Nothing Then
            FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko & " - " & ErroreEvmX()
            MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle)
        Else
            FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ok
        End If
    End Sub

    ''' <summary>The texts of FrmEvominiX and its messages in Lingua (0 Italian, 1 English).</summary>
    Sub Translateevominix()
        With FrmEvominiX
            ' For a Lingua other than 0 or 1 no text or message is changed.
            If Lingua = 0 Then
                .TabPage1_Sensore.Text = "Sensore"
                .LblResmark.Text = "Impostare il valore di calibrazione indicato sulla sonda di temperatura"
                .GrbConfiginput.Text = "Configurazione ingresso"
                .LblRescavo.Text = "Resistenza cavo (Ω)"
                .LblResohm.Text = "Resistenza (Ω)"
                .Lblsens.Text = "Cambio sensore"
                .Lblcoll.Text = "Collegamento"
                .GrpCollegamenti.Text = "Schema di connessione"
                .Lblconnettore.Text = "Connetttore M12 femmina"
                .TabPage2_Range.Text = "Range di misura"
                .Grbfiltro.Text = "Filtro"
                .Grbconnout.Text = "Connessione Uscita"
                .Lowoutma.Text = "Valore basso"
                .Highoutma.Text = "Valore alto"
                .LblLimitHigh.Text = "Valore massimo"
                .LblLimitLow.Text = "Valore minimo"
                ' These arrays are indexed by Gradi, so Gradi must be 0, 1 or 2, or the indexing
                ' throws.
                .Lblspanmin.Text = {"Span minimo 20°C", "Span minimo 68°F", "Span minimo 293.15 K"}(Gradi)
                .Llblresohm0gradi.Text = {"Resistenza a 0°C", "Resistenza a 32°F", "Resistenza a 273.15 K"}(Gradi)
                .TabPage3_Errori.Text = "Monitoraggio errori"
                .Grbmonitoraggioerr.Text = "Monitoraggio errori"
                .Grbsensorerotto.Text = "Rottura sensore"
                .GrbCC.Text = "Corto circuito sensore"
                .ChkMaxRotturaSens.Text = "Limite superiore >21mA"
                .ChkMinRotturaSens.Text = "Limite inferiore <3,6mA"
                .ChkMaxCCSens.Text = "Limite superiore >21mA"
                .ChkMinCCSens.Text = "Limite inferiore <3,6mA"
                .TabPage4_Correzione.Text = "Correzione Errore"
                .Grb_Moderr.Text = "Modalità di correzione"
                .RBtn_CorrErrSist.Text = "Correzione errore sistema"
                .RBtn_CorrErrSens.Text = "Correzione errore sensore"
                .RBtn_Nocorr.Text = "Nessuna correzione"
                .Grb_Correrr.Text = "Correzione errore"
                .BtnReadMin.Text = "Misura"
                .BtnReadMax.Text = "Misura"
                .LblCorrErr_Maxcorr.Text = {"Massima correzione permessa ± 5°C", "Massima correzione permessa ± 9°F", "Massima correzione permessa ± 5 K"}(Gradi)
                .LblCorrErr_TL.Text = "Temperatura misurata dal sensore"
                .LblCorrErr_TH.Text = "Temperatura misurata dal sensore"
                .LblCorrErr_TrefL.Text = "Temperatura di riferimento valore basso"
                .LblCorrErr_TrefH.Text = "Temperatura di riferimento valore alto"
                .TabPage5_LogSim.Text = "Simulazione"
                .Grbsimulazione.Text = "Simulazione"
                .BtnAggsim.Text = "Aggiorna"
                .Lblmexsim_1.Text = "La simulazione termina automaticamente dopo 15 minuti se non fermata manualmente"
                .Lblmexsim_2.Text = "Questa funzione è disponibile solamente connettendo l'apposito adattatore. Consultare la guida per maggiori informazioni."
                ' Copies the simulation note, so it must come after Lblmexsim_2 is set, or it
                ' would keep the previous language.
                .Lblmexmon.Text = .Lblmexsim_2.Text
                .LblSimcorrente.Text = "Corrente 4-20 mA:"
                .GrbMonitor.Text = "Monitoraggio"
                .btnMondatievmx.Text = "Monitoraggio dati"
                .Lblloopcorrente.Text = "Loop corrente:"
                .Lblstatomon.Text = "Stato:"
                .LblTemponline.Text = "Temperatura:"
                ' The label follows the monitor timer, so switching language while monitoring
                ' keeps the stop label.
                If .Tmrmonit.Enabled Then
                    .BtnReadTevmX.Text = "Fine lettura"
                Else
                    .BtnReadTevmX.Text = "Inizio lettura"
                End If
                .TabPage6_Info.Text = "Informazioni"
                .Grbinfodevice.Text = "Info Dispositivo"
                .Lblcambiconfig.Text = "Cambi di configurazione:"
                .LblworkH.Text = "Ore di lavoro:"
                .Lblapi.Text = "Versione Api:"
                .LblVonumber.Text = "Numero PO:"
                .Lbllottopevmser.Text = "Numero seriale:"
                .LblVhwevmser.Text = "Versione HW:"
                .LblVswevmser.Text = "Versione FW:"
                .Lblnomeevmser.Text = "ID prodotto"
                .Lbldataconfig.Text = "Data di configurazione (DDMMYYYY)"
                .Lblutente.Text = "Rif utente:"
                .Lblmexdevice.Text = "Messaggio:"
                .Lbldesc.Text = "Descrizione:"
                .Lbletichetta.Text = "Etichetta"
                .BoxTrasmettitore.Text = "Trasmettitore"
                .Lblscrivi.Text = "Scrivi"
                .LblLeggi.Text = "Leggi"
                .BoxOpzioni.Text = "Opzioni"
                .Lbllingua.Text = "Lingua"
                .Lblunit.Text = "Unità Temperatura"
                .BoxStrumenti.Text = "Strumenti"
                .Lblonline.Text = "Monitoraggio dati"
                .lblfw.Text = "Aggiornamento FW"

                ' These module-wide messages are used by the other routines, for example
                ' Mexmsgboxerrcom in the measurement and simulation routines and
                ' MexWrite_ok/MexWrite_ko in the simulation status line.
                mexValmaxminout = "Attenzione! Valore minimo e/o massimo al di fuori del limite consentito"
                mexValminout = "Attenzione! Valore minimo al di fuori del limite consentito"
                mexValmaxout = "Attenzione! Valore massimo al di fuori del limite consentito"
                MexRead_incorso = "Lettura in corso ..."
                MexRead_ok = "Lettura OK"
                MexRead_ko = "Lettura KO"
                MexWrite_incorso = "Scrittura in corso ..."
                MexWrite_ok = "Scrittura OK"
                MexWrite_ko = "Scrittura KO"
                Mexmsgboxerrcom = "Errore di comunicazione, operazione non eseguita."
                mexbeforewrite = "Questa operazione cambierà le impostazione del dispositivo. Continuare?"
                MexValsimevmx = "Inserire il valore da simulare"
                MexValsimErrevmx = "Inserire un valore valido da simulare"
                MexcorrezioneERR = "Valori per la correzione errore NON corretti"
                mexcorrerrore = "Attenzione la resistenza a 0°C è stata variata, se si attiva la correzione dell'errore, verrà riportata al valore di default. Vuoi proseguire?"
                mexcorrerroreRes = "Attenzione se la reisistenza a 0°C viene variata, verrà disabilitata la correzione dell'errore. Vuoi proseguire?"
            ElseIf Lingua = 1 Then
                .TabPage1_Sensore.Text = "Sensor"
                .LblResmark.Text = "Set the calibration value shown on the temperature probe"
                .GrbConfiginput.Text = "Input configuration"
                .LblRescavo.Text = "Lead resistance (Ω)"
                .LblResohm.Text = "Resistance (Ω)"
                .Lblsens.Text = "Sensor"
                .Lblcoll.Text = "Connection"
                .GrpCollegamenti.Text = "Wiring diagram"
                .Lblconnettore.Text = "M12 female connector"
                .TabPage2_Range.Text = "Measuring range"
                .Grbfiltro.Text = "Filter"
                .Grbconnout.Text = "Output connection"
                .Lowoutma.Text = "Low value"
                .Highoutma.Text = "High value"
                .LblLimitHigh.Text = "Maximum value"
                .LblLimitLow.Text = "Minimum value"
                .Lblspanmin.Text = {"Minimum possible span is 20°C", "Minimum possible span is 68°F", "Minimum possible span is 293.15 K"}(Gradi)
                .Llblresohm0gradi.Text = {"Resistance at 0°C", "Resistance at 32°F", "Resistance at 273.15 K"}(Gradi)
                .TabPage3_Errori.Text = "Error monitoring"
                .Grbmonitoraggioerr.Text = "Error monitoring"
                .Grbsensorerotto.Text = "Sensor break"
                .GrbCC.Text = "Sensor short circuit"
                .ChkMaxRotturaSens.Text = "Upper limit >21mA"
                .ChkMinRotturaSens.Text = "Lower limit <3.6mA"
                .ChkMaxCCSens.Text = "Upper limit >21mA"
                .ChkMinCCSens.Text = "Lower limit <3.6mA"
                .TabPage4_Correzione.Text = "Error correction"
                .Grb_Moderr.Text = "Correction mode"
                .RBtn_CorrErrSist.Text = "System error correction"
                .RBtn_CorrErrSens.Text = "Sensor error correction"
                .RBtn_Nocorr.Text = "No correction"
                .Grb_Correrr.Text = "Error correction"
                .BtnReadMin.Text = "Measure"
                .BtnReadMax.Text = "Measure"
                .LblCorrErr_Maxcorr.Text = {"Max possible error correction is ± 5°C", "Max possible error correction is ± 9°F", "Max possible error correction is ± 5 K"}(Gradi)
                .LblCorrErr_TL.Text = "Temperature measured by the sensor"
                .LblCorrErr_TH.Text = "Temperature measured by the sensor"
                .LblCorrErr_TrefL.Text = "Low reference temperature"
                .LblCorrErr_TrefH.Text = "High reference temperature"
                .TabPage5_LogSim.Text = "Simulation"
                .Grbsimulazione.Text = "Simulation"
                .BtnAggsim.Text = "Update"
                .Lblmexsim_1.Text = "The simulation ends by itself after 15 minutes if not stopped"
                .Lblmexsim_2.Text = "This function is available only with the proper adapter connected. See the guide for more information."
                ' The same ordering as in the Italian branch: this copy reads the simulation note
                ' that was just set.
                .Lblmexmon.Text = .Lblmexsim_2.Text
                .LblSimcorrente.Text = "Current 4-20 mA:"
                .GrbMonitor.Text = "Monitoring"
                .btnMondatievmx.Text = "Data monitoring"
                .Lblloopcorrente.Text = "Loop current:"
                .Lblstatomon.Text = "Status:"
                .LblTemponline.Text = "Temperature:"
                ' As in the Italian branch, the label depends on whether the monitor timer is
                ' running.
                If .Tmrmonit.Enabled Then
                    .BtnReadTevmX.Text = "Stop reading"
                Else
                    .BtnReadTevmX.Text = "Start reading"
                End If
                .TabPage6_Info.Text = "Information"
                .Grbinfodevice.Text = "Device info"
                .Lblcambiconfig.Text = "Configuration changes:"
                .LblworkH.Text = "Working hours:"
                .Lblapi.Text = "Api version:"
                .LblVonumber.Text = "PO number:"
                .Lbllottopevmser.Text = "Serial number:"
                .LblVhwevmser.Text = "HW version:"
                .LblVswevmser.Text = "FW version:"
                .Lblnomeevmser.Text = "Product ID"
                .Lbldataconfig.Text = "Configuration date (DDMMYYYY)"
                .Lblutente.Text = "User ref:"
                .Lblmexdevice.Text = "Message:"
                .Lbldesc.Text = "Description:"
                .Lbletichetta.Text = "Tag"
                .BoxTrasmettitore.Text = "Transmitter"
                .Lblscrivi.Text = "Write"
                .LblLeggi.Text = "Read"
                .BoxOpzioni.Text = "Options"
                .Lbllingua.Text = "Language"
                .Lblunit.Text = "Temperature unit"
                .BoxStrumenti.Text = "Tools"
                .Lblonline.Text = "Data monitoring"
                .lblfw.Text = "FW update"

                ' The English versions of the shared messages. They are kept in the same order and
                ' set the same variables as the Italian list.
                mexValmaxminout = "Warning! Minimum and/or maximum value out of the allowed limit"
                mexValminout = "Warning! Minimum value out of the allowed limit"
                mexValmaxout = "Warning! Maximum value out of the allowed limit"
                MexRead_incorso = "Reading in progress ..."
                MexRead_ok = "Reading OK"
                MexRead_ko = "Reading KO"
                MexWrite_incorso = "Writing in progress ..."
                MexWrite_ok = "Writing OK"
                MexWrite_ko = "Writing KO"
                Mexmsgboxerrcom = "Communication error, operation not done."
                mexbeforewrite = "This operation changes the device settings. Continue?"
                MexValsimevmx = "Enter the value to simulate"
                MexValsimErrevmx = "Enter a valid value to simulate"
                MexcorrezioneERR = "Error correction values NOT correct"
                mexcorrerrore = "Warning: the resistance at 0°C was changed; turning error correction on sets it back to the default value. Continue?"
                mexcorrerroreRes = "Warning: changing the resistance at 0°C turns error correction off. Continue?"
            End If
        End With
    End Sub

End Module
