' The stand-in's M12TX part (device m12tx in the data file): the M12TX temperature transmitter
' behind its C220X configuration adapter. It answers the framed ASCII commands of the table at the
' top of src/EvominiXFunction.vb, with the same codes, field orders and names. Its state is
' Device.Settings, from the data file's lines (a field name and its value: temperatures in mK,
' resistances in mΩ, currents in µA, in decimal; the texts as they are), and the writes change it.
' The temperature is computed from the sensor's resistance (rsensore, Ω, swinging by variazione Ω
' over a minute) with the configured sensor, wires, lead resistance and correction; the loop
' current from the range, the output direction, the fault currents and the simulation (which ends
' by itself after 15 minutes). Checksums are checked both ways: a request with a bad sum is
' answered with response code 01, a bad parameter with 06, a range beyond the lock without the
' unlock field with 0C.
Imports System.Globalization

Module M12TX

    Const STX As Char = ChrW(2), ETX As Char = ChrW(3), RS As Char = ChrW(30)
    ReadOnly CampiConfig() As String = {"sensore", "fili", "r0", "rcavo", "filtro", "uscita", "limitel", "limiteh",
        "lockl", "lockh", "rottura", "corto", "correzione", "trefh", "th", "trefl", "tl"}
    ReadOnly CampiInfo() As String = {"etichetta", "rifutente", "descrizione", "messaggio", "data", "prodid",
        "ponumber", "serialnumber", "orelavoro", "cambiconfig", "api", "hw", "fw", "crcfw"}
    ReadOnly Latin1 As Text.Encoding = Text.Encoding.GetEncoding(28591)
    Dim simInizio As DateTime

    ''' <summary>The adapter's reply to one frame, or Nothing to a frame that is not its own.</summary>
    Function Respond(ByVal req() As Byte) As Byte()
        Dim testo As String = Latin1.GetString(req)
        If testo.Contains("Ver CONF") Then Return Latin1.GetBytes(vbLf & Settings("versione") & vbCr)
        Dim a As Integer = testo.IndexOf(vbCr & "C220X" & STX)
        Dim z As Integer = testo.LastIndexOf(ETX)
        If a < 0 OrElse z < a OrElse z + 2 >= testo.Length Then Return Nothing
        Dim corpo As String = testo.Substring(a + 6, z - a - 5)
        Dim campi() As String = corpo.Trim(STX, ETX).Split(RS)
        If Somma(corpo) <> testo.Substring(z + 1, 2) Then Return Risposta(campi(0), "01")
        Try
            Select Case campi(0)
                Case "01" : Return Risposta("01", "00", CampiConfig.Select(Function(c) Esa(Num(c))).ToArray())
                Case "02" : Return Misura(campi(1) <> "01")
                Case "03" : Return Risposta("03", "00", CampiInfo.Select(Function(c) Settings(c)).ToArray())
                Case "11" : Return Scrivi(campi)
                Case "13"
                    For i As Integer = 0 To 4
                        Settings(CampiInfo(i)) = campi(i + 1)
                    Next
                    Return Risposta("13", "00")
                Case "80" : Return Simula(campi)
            End Select
        Catch ex As Exception
            Return Risposta(campi(0), "06")
        End Try
        Return Risposta(campi(0), "02")
    End Function

    Function Somma(ByVal testo As String) As String
        Return Esa(testo.Sum(Function(c) AscW(c)) And &HFF)
    End Function

    Function Esa(ByVal valore As Double) As String
        Return Hex(CLng(Math.Round(valore))).PadLeft(2, "0"c)
    End Function

    Function Num(ByVal campo As String) As Double
        Return Double.Parse(Settings(campo), CultureInfo.InvariantCulture)
    End Function

    ''' <summary>STX comando RS esito RS campi… ETX somma, then CR (Chr(255) after "80").</summary>
    Function Risposta(ByVal comando As String, ByVal esito As String, ByVal ParamArray campi() As String) As Byte()
        Dim corpo As String = STX & comando & RS & esito & RS & String.Concat(campi.Select(Function(c) c & RS)) & ETX
        Return Latin1.GetBytes(corpo & Somma(corpo) & If(comando = "80", ChrW(255), vbCr))
    End Function

    ''' <summary>The reply to "02": the input fields, temperature (corrected or not), loop, status, simulation.</summary>
    Function Misura(ByVal corretta As Boolean) As Byte()
        Dim r0 As Double = Num("r0") / 1000
        Dim r As Double = Num("rsensore") + Num("variazione") * Math.Sin(DateTime.Now.TimeOfDay.TotalSeconds * Math.PI / 30)
        If Num("fili") = 2 Then r -= Num("rcavo") / 1000
        'Callendar-Van Dusen (IEC 60751): la quadratica sopra 0 °C, con il termine C sotto (Newton)
        Const A As Double = 0.0039083, B As Double = -0.0000005775, C As Double = -0.000000000004183
        Dim t As Double = (-A + Math.Sqrt(Math.Max(0, A * A - 4 * B * (1 - r / r0)))) / (2 * B)
        For i As Integer = 1 To 5
            If t >= 0 Then Exit For
            t -= (1 + A * t + B * t * t + C * (t - 100) * t ^ 3 - r / r0) / (A + 2 * B * t + C * (4 * t ^ 3 - 300 * t ^ 2))
        Next
        Dim mk As Double = (t + 273.15) * 1000
        If corretta AndAlso Num("correzione") <> 0 Then
            mk = Num("trefl") + (mk - Num("tl")) * (Num("trefh") - Num("trefl")) / (Num("th") - Num("tl"))
        End If
        Dim quota As Double = (mk - Num("limitel")) / (Num("limiteh") - Num("limitel"))
        Dim ua As Double = If(Num("uscita") = 1, 20000 - 16000 * quota, 4000 + 16000 * quota)
        Dim stato As String = "00"
        If ua < 3800 Then ua = 3800 : stato = "24"
        If ua > 20500 Then ua = 20500 : stato = "25"
        If r > r0 * 4 Then ua = Num("rottura") : stato = "27"
        If r < r0 / 10 Then ua = Num("corto") : stato = "26"
        If Settings("simulazione") = "1" AndAlso DateTime.Now > simInizio.AddMinutes(15) Then Settings("simulazione") = "0"
        If Settings("simulazione") = "1" Then ua = Num("simcorrente")
        Dim campi As New List(Of String)(CampiConfig.Take(6).Select(Function(k) Esa(Num(k))))
        campi.AddRange({Esa(mk), Esa(ua), stato, Esa(Num("simulazione"))})
        Return Risposta("02", "00", campi.ToArray())
    End Function

    ''' <summary>"11": the configuration without the lock limits, then the unlock field.</summary>
    Function Scrivi(ByVal campi() As String) As Byte()
        Dim nomi() As String = CampiConfig.Where(Function(c) Not c.StartsWith("lock")).ToArray()
        Dim v As New Dictionary(Of String, Long)
        For i As Integer = 0 To nomi.Length - 1
            v(nomi(i)) = Convert.ToInt64(campi(i + 1), 16)
        Next
        If v("sensore") > 1 OrElse v("fili") < 2 OrElse v("fili") > 4 OrElse v("filtro") > 8 OrElse v("uscita") > 1 OrElse
           v("correzione") > 2 OrElse v("limiteh") - v("limitel") < 20000 OrElse v("rcavo") > 40000 Then Return Risposta("11", "06")
        If campi(nomi.Length + 1) <> "01" AndAlso (v("limitel") < Num("lockl") OrElse v("limiteh") > Num("lockh")) Then
            Return Risposta("11", "0C")
        End If
        For Each campo In v
            Settings(campo.Key) = campo.Value.ToString()
        Next
        Settings("cambiconfig") = (Num("cambiconfig") + 1).ToString()
        Return Risposta("11", "00")
    End Function

    ''' <summary>"80": "01" and the current in µA (4000 to 20000) starts or updates, "00" stops.</summary>
    Function Simula(ByVal campi() As String) As Byte()
        If campi(1) = "01" Then
            Dim ua As Long = Convert.ToInt64(campi(2), 16)
            If ua < 4000 OrElse ua > 20000 Then Return Risposta("80", "06")
            If Settings("simulazione") <> "1" Then simInizio = DateTime.Now
            Settings("simcorrente") = ua.ToString()
            Settings("simulazione") = "1"
        Else
            Settings("simulazione") = "0"
        End If
        Return Risposta("80", "00", Esa(Num("simulazione")))
    End Function

End Module
