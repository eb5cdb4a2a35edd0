' Holds the program-wide state shared by its forms and routines: one serial port, the current
' communication settings, buffers for device reads and firmware-boot transfers, tables of device
' response and status codes, limit constants, and the message texts shown to the user. Every
' member is a Public field of a Module, so any code can read or change it without locking, and
' callers depend on setting values such as port, address, baud rate and flags before a
' communication routine reads them. Field initializers run once, in declaration order, when the
' module is first touched, which fixes derived values such as Addressattivo, Data, pathfilsave and
' URLsw at that moment. SensorModClass groups register numbers and ranges for the one shared
' Sensore instance. SoftwareVersionItem and VersionMockUp describe entries for the version check.
Imports System.Runtime.InteropServices

Module PublicVar
    Public Const Vsw As String = "1.1.2"
    Public Vfw As String = ""
    Public Cod_SW As String = ""
    ''' <summary>
    ''' A single SerialPort instance shared by the whole program; any routine that opens,
    ''' reconfigures or closes it affects every other user of the port.
    ''' </summary>
    Public Spcom As New IO.Ports.SerialPort
    Public Const pswkey As String = "<PASSWORD_KEY>"
    ''' <summary>
    ''' Path.Combine gets only one argument here, so it returns the concatenated string unchanged,
    ''' ending in a backslash; file names can be appended directly.
    ''' </summary>
    Public pathwriteDownloads As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\Downloads\") 'cartella download
    Public sep As Short
    Public sepstr As String 'Using for set separator char on read file
    Public Errfunz As Boolean = False 'Using return error on sub function  
    Public ErrComno As Boolean = False 'Err communication no COM exists
    Public DeviceType As String = ""
    Public DeviceTypeboot As String = ""
    Public stopboot As Boolean = False
    Public ResetFactoryType As String = ""  'Tipo reset Default

    '----------- Modbus Define --------------
    '----------------------------------------
    Public crcstring As String = ""
    ''' <summary>
    ''' Declared with upper bound 260, so it holds 261 bytes, indices 0 through 260; writing at
    ''' index 261 throws IndexOutOfRangeException.
    ''' </summary>
    Public messaggio(260) As Byte
    Public OutErMb As Byte = 0
    Public Senstype As UInt16 = 1    '0 = US, 1 = IT, 2 = UK, 3 = Simulation
    Public EvmSercompatibility As UInt16 = 0    '0 = Parametri sempre scrivibili 1 = Scrittura parametri se dispositivo è in SLEEP MODE
    Public Lingua As Short = 0
    Public Gradi As Short = 0 '0 = °C, 1 = °F     
    ''' <summary>
    ''' The Mex… and msg… texts are Public variables, not constants, so code can reassign them at
    ''' run time and every later use shows the new text.
    ''' </summary>
    Public MexRead_incorso As String = "Lettura in corso ..."
    Public MexRead_ok As String = "Lettura OK"
    Public MexRead_ko As String = "Lettura KO"
    Public MexcercaInd_incorso As String = "Ricerca dispositivo in corso ..."
    Public MexcercaInd_ok As String = "Dispositivo trovato"
    Public MexcercaInd_ko As String = "Dispositivo NON trovato"
    Public MexmsgboxricercaInd_ko As String = "Non è stato trovato nessun dispositivo collegato"
    Public MexmsgboxricercaInd_ok As String = "Dispositivo trovato. indirizzo: "
    Public MexWrite_incorso As String = "Scrittura in corso ..."
    Public MexWrite_ok As String = "Scrittura OK"
    Public MexWrite_ko As String = "Scrittura KO"
    Public MexmsgboxNomeevmser As String = "Nome del dispositivo mancante, inserire un nome valido"
    Public Mexmsgboxconfermapicchi As String = "Questa operazione cancella in modo permanente i picchi massimi registrati, vuoi procedere?"
    Public Mexmsgboxconfermadefault As String = "Questa operazione riporta il dispositivo ai valori di fabbrica, vuoi procedere?"
    Public Mexmsgboxconfermadefault_1 As String = "Questa operazione varia i parametri di comuncazione, vuoi procedere?"
    Public Mexmsgboxconfermawrite As String = "Questa operazione varia i parametri del dispotivo, vuoi procedere?"
    Public Mexmsgboxerrcom As String = "Errore di comunicazione, operazione non eseguita."
    Public MexmsgboxerrBOOTfw As String = "Scollegare e ricollegare il dispositivo prima di rieseguire l'aggiornamento del firmware"
    Public MexmsgboxerrcomBoot As String = "Timeout richiesta aggiornamento firmware"
    Public Mexmsgboxerrcomselectport As String = "Selezionare dalla lista una porta di comunicazione valida. Collegare l'interfaccia al PC"
    Public Mexmsgbooton As String = "Richiesta di aggiornamento firmware eseguita, controllare che il LED rosso 'ERR' sia acceso. E’ possibile scaricare il firmware solo con il LED rosso 'ERR' acceso"
    Public Mexmsgresetpicchi_ok As String = "Richieste per reset picchi di temperatura e umidità OK"
    Public Mexmsgresetpicchi_ko As String = "Richieste per reset picchi di temperatura e umidità KO"
    Public mexmsgerrdownsrec As String = "ERRORE. La scirttura ripartirà dalla pagina 1, scritte pagine fino alla: "
    Public mexmsgerrdownsrec_ko As String = "ERRORE. La scirttura non è andata a buon fine"
    Public mexmsgerrdownsrec_ok As String = "Scrittura OK, il dispositivo verrà riavviato"
    Public mexmsgerruprec_ok As String = "Lettura OK, controllo andato a buon fine"
    Public Mexmsgboxconfermadefaulterr As String = "Richiesta Default comunicazione 9600, N, 8, 1 KO"
    Public Mexmsgboxconfermadefaultok As String = "Richiesta Default comunicazione 9600, N, 8, 1 OK"
    Public Mexmsgboxconfermadefault_1err As String = "Comando di default annullato"
    Public Mexmsgboxconfermadefault_1ok As String = "Richiesta Default comunicazione 9600, N, 8, 1 #247 OK"
    Public MexmsgboxCOM_no As String = "Communication port not available"
    Public MexmsgboxparametriFabbrica_no As String = "Errore in fase di scrittura parametri di fabbrica"
    Public Filesrecload As String = "Caricare un file .evp valido"
    Public MexErrloadsrec As String = "Errore selezione file .evp"
    Public MexbootDefault As String = "L'aggiornamento FW riporta il dispositivo ai parametri di default." + vbCrLf + "Dopo l'aggiornamento i parametri di comunicazione saranno: #1 9600,N,8,1"
    Public MexbootPWRon As String = "Attenzione, questa operazione NON deve essere eseguita con i dispositivi in rete, deve essere collegato un solo dispositivo!"
    Public MexbootPWRondefault As String = "Attenzione, questa operazione esegue il default dei parametri: baud rate 9600, indirizzo seriale #1, criteri di comunicazione N,8,1 "
    Public chkboottxt As String = ""
    Public btnBoottxt As String = ""
    Public Mexfileexcelopen As String = "Attenzione, file excel aperto in un altro processo, i dati non verranno più salvati fino alla sua chiusura!"
    Public MexAccessoMnuFw As String = "Per poter eseguire l'aggiornamento del FW da apllicativo (Metodo CONSIGLIATO) è necesario eseguire una lettura dell dispositivo." + vbCrLf + "Vuoi eseguire la lettura del dispositivo?"
    Public MexAggdaBOOT As String = "Utilizzare questa funzione solamente se è accesso il LED ROSSO fisso!"
    Public MexAggdaBOOT_1 As String = "Verificare che il le ROSSO sia acceso. Vuoi procedere?"
    Public MexAggfwNo As String = "Attenzione: il dispositivo connesso "
    Public MexAggfwNo_1 As String = "non è compatibile con il file Firmware caricato"
    Public MexFileNocomp As String = "File .plt NON compatibile"
    Public msgAggiornamento As String = "E' disponibile un aggiornamento di EvoPlatform." + vbCrLf + "Vuoi scaricarlo?"
    Public msgSWAggiornato As String = "Il software è già aggiornato"
    Public msgAggNondisponibile As String = "Servizio non disponidile"
    Public MexDeviceNoncompatible As String = "Dispositivo NON compatibile"
    Public MexErrcompatibility As String = "La compatibilità NON è stata attivata"
    Public MexErrcompatibilityOFF As String = "La compatibilità NON è stata disabilitata"
    Public MexCompatibility As String = "Compatibilità attiva"
    Public MexCompatibilityOFF As String = "Compatibilità disabilitata"
    Public Newtamplate As Boolean = False
    Public msgFWdisponibile As String = "E' dispoibile un nuovo firmware per questo dispositivo." + vbCrLf + "Verrà scaricato nella cartella 'Downloads' del PC"

    '-------Modbus & normal and Boot--------
    '--------------------------------------
    Public Comport As String = "COM7"
    ''' <summary>
    ''' The baud rates in this module are kept as strings, so code must convert them to a number
    ''' before assigning them to a SerialPort.
    ''' </summary>
    Public brTransparentmode As String = "9600"
    ''' <summary>
    ''' Address is read once at start-up to initialise Addressattivo below; changing Address later
    ''' does not update Addressattivo.
    ''' </summary>
    Public Address As Short = 1
    Public onlinestate As Boolean = False

    '-----Registri evoWL-----
    '------------------------
    Public Const T1_evoWL As Byte = 100
    Public Const T2_evoWL As Byte = 101
    Public Const T3_evoWL As Byte = 102
    Public Const T4_evoWL As Byte = 103
    Public Const Batteria_evoWL As Byte = 104
    Public Const Seganle_evoWL As Byte = 105
    Public Const Noise_evoWL As Byte = 106
    Public Const LastRic_evoWL As Byte = 107
    Public Const FlagDati_evoWL As Byte = 108
    ''' <summary>
    ''' SleepMode_evoWL is 0, outside the consecutive block 100 to 108 formed by T1_evoWL through
    ''' FlagDati_evoWL, so a loop over that block does not include it.
    ''' </summary>
    Public Const SleepMode_evoWL As Byte = 0

    '-----Var--------
    '---------------
    Public senslock As Boolean = False
    ''' <summary>
    ''' Limits come in Max/Min pairs with mixed types (UInt16 and Decimal); comparing a Double input
    ''' against them relies on widening, e.g. 0.4 is below MinBaricf 0.5 and 10.5 is above MaxBaricf
    ''' 10.
    ''' </summary>
    Public Const MaxBaricf As UInt16 = 10
    Public Const MinBaricf As Decimal = 0.5D
    Public Const MaxKiicf As UInt16 = 6
    Public Const MinKiicf As UInt16 = 0
    Public Const MaxScabicf As UInt16 = 6000
    Public Const MinScabicf As Decimal = 0.1D
    ''' <summary>
    ''' Shared flag, so it keeps its last value between operations until code resets it.
    ''' </summary>
    Public WriteOutRange As Boolean = False
    Public Const MaxOfficf As UInt16 = 1
    Public Const MinOfficf As UInt16 = 0
    ''' <summary>
    ''' 60000 fits within UInt16, whose maximum is 65535; a larger limit would need a wider type.
    ''' </summary>
    Public Const MaxDHcondicf As UInt16 = 60000
    Public Const MinDHcondicf As UInt16 = 0
    Public Const MaxBasecondicf As UInt16 = 60000
    Public Const MinBasecondicf As UInt16 = 0
    Public Const MaxGuadicf As Decimal = 0.5D
    Public Const MinGuadicf As Decimal = 0D
    ''' <summary>
    ''' Upper bound 2 gives three elements, indices 0 to 2, in each of these arrays.
    ''' </summary>
    Public valceckSensLock(2) As Double
    Public valceckSensLimit(2) As Double
    Public Tfine_1 As TimeSpan
    Public Startlog As DateTime
    Public Msgprova As TimeSpan
    ''' <summary>
    ''' 71 slots, indices 0 to 70; the …dec companion has the same size so that each index can pair
    ''' a raw value with its converted form.
    ''' </summary>
    Public valrxconfig(70) As String
    Public valrxconfigdec(70) As String
    ''' <summary>
    ''' 65 slots, indices 0 to 64, mirrored by valrxfactorydec.
    ''' </summary>
    Public valrxfactory(64) As String
    Public valrxfactorydec(64) As String
    ''' <summary>
    ''' Declared without a type, so it is an Object holding a Boxed Boolean; comparisons with it are
    ''' late-bound.
    ''' </summary>
    Public defaultoption = False
    Public ceckdati As Boolean = False
    Public startAddsrec As UInteger
    Public versFWdevice As String = ""
    Public CRCFWdevice As String = ""
    Public serialnumber As String = ""
    Public versHWdevice As String = ""
    Public ErrGestione As Boolean = False
    Public ErrGestionemex As String = ""
    Public CorrezioAttiva As Boolean = False
    Public Reszerochange As Boolean = False
    Public mexValmaxminout As String = "Attenzione! Valore minimo e/o massimo al di fuori del limite consentito"
    Public mexValminout As String = "Attenzione! Valore minimo al di fuori del limite consentito"
    Public mexValmaxout As String = "Attenzione! Valore massimo al di fuori del limite consentito"
    Public Mbdelay As UInt16
    Public mexnodevice As String = "Dispositivo non connesso"
    Public mexerrsyst As String = "System error"
    Public mexbeforewrite As String = "Questa operazione cambierà le impostazione del dispositivo. Continuare?"
    Public msgsalvaconfigevmx As String = "Salvare la configurazione su un file?"
    Public MexevmRTDrange As String = "Il range di temperatura impostato NON è corretto"
    Public MexevmRTDcorrErr As String = "Il valore per la correzione della temperatura impostato NON è corretto"
    Public MexevmRTDptxErr As String = "Il valore resistivo a 0°C non è corretto, il valore verrà impostato a 100.0 Ω"
    Public MexValsimevmx As String = "Inserire il valore da simulare"
    Public MexValsimErrevmx As String = "Inserire un valore valido da simulare"
    Public MexcorrezioneERR As String = "Valori per la correzione errore NON corretti"
    Public MexErrRescavo As String = "RTD lead resistance out of range"
    Public MexErrUnderRange As String = "Underrange 3.8mA"
    Public MexErrOverRange As String = "Overrange 20.5mA"
    Public MexErrshortsens As String = "Sensor short"
    Public MexErrOpensens As String = "Sensor open"
    Public MexErrInvalidsens As String = "Sensor invalid"
    Public Mexunlock As String = "Il range di misura per questo modello è limitato tra xx e xx °C: se il dispositivo viene utilizzato oltre tali limiti, si rompe!" + vbCr + vbLf + "Con questa operazione i limiti vengono sbloccati. Continuare?"
    Public mexoutoflimitnewprj As String = "Il range di misura impostato è fuori dai limiti consentiti da questo modello." + vbCr + vbLf + "Verrà impostato automaticamente il range consentito. Continuare?"
    Public mexcorrerrore As String = "Attenzione la resistenza a 0°C è stata variata, se si attiva la correzione dell'errore, verrà riportata al valore di default. Vuoi proseguire?"
    Public mexcorrerroreRes As String = "Attenzione se la reisistenza a 0°C viene variata, verrà disabilitata la correzione dell'errore. Vuoi proseguire?"
    ''' <summary>
    ''' The one shared SensorModClass instance; its fields are mutable, so a change made anywhere is
    ''' seen by every later reader.
    ''' </summary>
    Public Sensore As New SensorModClass
    Public ValCorr As Boolean = False
    Public Newproject As Boolean = False
    Public Opencofig As Boolean = False
    Public Scrittura As Boolean = False
    Public Lettura As Boolean = False

    'Dichiarazione tipo e codice relativi all'errore del dispositivo
    ' Response Modbus pag. 64 doc EvoPLatform.Net 
    'Status device pag. 31 doc EvoPLatform.Net 
    Public ResponseCode(,) As String _
    = {{"00", "Success"}, {"01", "Crc error"}, {"02", "Unsupported command"}, {"03", "Unsupported in current state"},
    {"04", "Write errro, memory fault"}, {"05", "Read error, memory fault"}, {"06", "Parameter error"}, {"07", "Parameter chk error"},
    {"08", "Buffer overflow"}, {"09", "Password protected"}, {"0A", "Invalid password"}, {"0B", "Write protected"},
    {"0C", "Mode locked"}, {"0D", "Invalid format"}, {"0E", "Local terminal disabled"}}

    ''' <summary>
    ''' DeviceStatusCod has 31 rows and ResponseCode 15 (codes 00 through 0E). In both, column 0 is
    ''' a two-character uppercase hex code and column 1 its text, so a lookup must format the raw
    ''' value the same way: 10 becomes "0A" and matches "Invalid password" in ResponseCode. The
    ''' status codes are not contiguous (00, 01, then 21 onward), so a row index is not the code
    ''' itself.
    ''' </summary>
    Public DeviceStatusCod(,) As String _
    = {{"00", "No error"}, {"01", "Analog out satured"}, {"21", "Sensor low isolation"}, {"22", "RTD lead resistance out of range"},
        {"23", "T/C loop resistance out of range"}, {"24", "Underrange (3.8 mA)"}, {"25", "Overrange (20.5 mA)"}, {"26", "Sensor short"},
        {"27", "Sensor open"}, {"28", "Sensor short (Ad)"}, {"29", "Sensor open (Ad)"}, {"2A", "Sensor invalid"},
        {"2B", "Line table invalid"}, {"2C", "Line table underrange"}, {"2D", "Line table overrange"}, {"A2", "Loop Voltage too Low"},
        {"A3", "Loop Voltage too High"}, {"A4", "DAC out of range"}, {"A5", "DAK feedback error (+/-10%)"}, {"A6", "Loop resistance out of range"},
        {"A7", "Dac acknowledge error"}, {"A8", "A8"}, {"E2", "Ambient temp below spec (-40°C)"}, {"E3", "Ambient temp outside spec (+85°C)"},
        {"E4", "Hardware error Cold Junction"}, {"E5", "Hardware error AFE"}, {"E9", "Hardware error RAM"}, {"EC", "CRC error parameter area"},
        {"ED", "CRC error code area"}, {"EE", "Hardware error Flash"}, {"EF", "Hardware error Microcontroller"}}
    Public NrErrorAttivoResponse As UInt16 = 0
    Public NrErrorAttivoStatus As UInt16 = 0

    '-----Var Firmware----
    '---------------------
    Public devitype As UInt16 = 0
    Public BootVers As UInt16 = 0
    ''' <summary>
    ''' These ULong constants are declared out of numeric order; sorted, they are ResetVector 14976,
    ''' infoAdd 15008, FlashCeckAdd 15040 and lastAdd 15072, each 32 apart.
    ''' </summary>
    Public Const ResetVector As ULong = 14976
    Public Const FlashCeckAdd As ULong = 15040
    Public Const infoAdd As ULong = 15008
    Public Const lastAdd As ULong = 15072
    Public Const goboot As String = "801D"

    ''' <summary>
    ''' Unlike the Const limits above, these bounds are variables and can be changed at run time;
    ''' the Min values are UInt16, so a negative minimum is possible only in MinTworkicf, which is a
    ''' Double.
    ''' </summary>
    Public MaxZeroicf As Double = 33
    Public MinZeroicf As UInt16 = 1
    Public MaxFondoicf As Double = 33
    Public MinFondoicf As UInt16 = 1
    Public MaxTworkicf As Double = 200
    Public MinTworkicf As Double = -20

    '--------------------------
    'Device parameter Reading
    '--------------------------
    Public WatchdogState As Boolean = False
    Public WatchEventState As Boolean = False
    Public PwUpState As Boolean = False
    Public TxRxLedState As Boolean = False
    Public PwrLedState As Boolean = False
    ''' <summary>
    ''' Typed as Object, so whatever is stored here is late-bound and its real type is known only
    ''' when it is used.
    ''' </summary>
    Public readValueinor As Object
    Public readValueics As Object
    Public readValueicsTTL As Object
    '---File save---
    Public NameDevice1 As String = ""
    Public NameDevice2 As String = ""
    Public Vswevmser As String = ""
    Public strInfoEVP As String = ""
    Public strVfwEVP As String = ""
    Public Vboot As String = ""
    Public EsciDefault As Boolean = False
    ''' <summary>
    ''' No initializer, so it is Nothing until assigned; string operations on it before then throw
    ''' NullReferenceException.
    ''' </summary>
    Public slinedecrypt As String
    Public Devicefilename As String

    '------ReadData------
    '--------------------
    Public FastStart As Boolean = False
    Public ValbiasTemp As Integer = 0
    Public ValbiasRH As Integer = 0
    ''' <summary>
    ''' New Integer(1) creates two elements, indices 0 and 1.
    ''' </summary>
    Public Valbiaslux() As Integer = New Integer(1) {}
    Public ValbiasTempevmRTD As Integer = 0
    Public LowbiasLimit As Integer = 0
    Public HighbiasLimit As Integer = 0
    Public CorrectionTypeRTD As UInt16 = 0
    Public writebiasT As Boolean = False
    Public writebiasUR As Boolean = False
    Public writebiaslux As Boolean = False
    Public OffsetSet As String = "T_L"
    ''' <summary>
    ''' 9001 slots, indices 0 to 9000, fixed in size; more lines than that do not fit without
    ''' resizing.
    ''' </summary>
    Public linearray(9000) As String

    '---Sens & Limit Lock---
    '-----------------------
    Public lockSensor As UInt16 = 0
    Public limHlock As Double = 0
    Public limLlock As Double = 0
    Public changeresmsgNo As Boolean = False
    Public ModelloEvmserRTD As UInt16 = 0

    '-----Code Error----
    '----------------------
    Public Errcc As String = "Short circuit"
    Public Erreeprom As String = "EEprom Error"
    Public ErrSensNoConn As String = "Sensor not detected"
    Public Errmisura As String = "Measure Error"
    Public ErrsensNo As String = "Unrecognized sensor"
    Public Errfw As String = "FW Error"
    Public ErrTsens As String = "Sensor temperature Error"
    Public ErrTdevice As String = "Device temperature Error"
    Public Errsyst As String = "Sistema KO"
    Public systOk As String = "Sistema OK"

    '-----Group Error-----
    '-------------------
    Public Errincorso(8) As Boolean

    '-----Thread-----
    '----------------
    Public clickwatchstate As Boolean = False
    Public clickwatch As Boolean = False
    Public clickpwUp As Boolean = False
    Public cercaInd As Boolean = False
    Public stopric As Boolean = False

    '-----Write file INI--------
    '---------------------------
    Public filesreccaricato = False
    ''' <summary>
    ''' Win32 INI reader with Auto marshalling; the function writes into lpReturnedString, so the
    ''' caller must pass a string already sized to at least nSize characters, and the return value
    ''' is the number of characters copied.
    ''' </summary>
    Public Declare Auto Function GetPrivateProfileString Lib "kernel32.dll" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    ''' <summary>
    ''' Win32 INI writer; a nonzero return means the value was written, and the file and section are
    ''' created if absent.
    ''' </summary>
    Public Declare Auto Function WritePrivateProfileString Lib "kernel32.dll" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer

    '-----Filename write INI return-----
    '-----------------------------------
    Public pathwrite As String
    ''' <summary>
    ''' pathwrite, pathwriteini and MsgboxTitle have no initializer and are Nothing until some
    ''' routine sets them.
    ''' </summary>
    Public pathwriteini As String
    Public MsgboxTitle As String


    '-----Bootload-----
    '------------------
    Public AddSenstype As UInt16 = "152"  'Sensor Type   
    ''' <summary>
    ''' As with AddSenstype, the string literal is implicitly converted to UInt16 when the module
    ''' initializes, giving 151 here and 152 there; a non-numeric literal would fail at that point.
    ''' </summary>
    Public AddEvmSercompatibility As UInt16 = "151"  'Sensor Type    
    Public BaudRateIni As String = "9600"
    Public BaudRateBoot As String = "9600"
    Public BaudRatecmd As String = ""
    Public saltaComini As Boolean = True
    Public saltaCom As Boolean = False
    Public brpc As String = "9600"
    Public addpc As String = "1"
    Public paritapc As String = "None"
    Public nrbitpc As String = "1"
    Public stopbitpc As String = "1"
    Public Addboot As String = ""
    Public bitstopboot As String = ""
    Public parityboot As String = ""
    Public Norispfunz As Boolean = False

    ''' <summary>
    ''' Page and address counters for boot-file handling; NrPag and NrPagAttiva start at 1, while
    ''' cntarr and cntpag start at 0.
    ''' </summary>
    Public NrPag As UInt16 = 1
    Public Var As UInt32 = 0
    Public NrPagAttiva As UInt32 = 1
    ''' <summary>
    ''' Evaluated once at module initialization from Address, which is already 1 by then, so
    ''' Addressattivo starts at 1.
    ''' </summary>
    Public Addressattivo As UInteger = CType(Address, UInteger)
    Public cntcr As UInteger = 1
    Public cntarr As UInteger = 0
    Public cntpag As UInteger = 0
    ''' <summary>
    ''' Two-dimensional, 2001 rows by 32 columns; the single-column arrays that follow use the same
    ''' 2001-row bound, so one row index addresses all of them.
    ''' </summary>
    Public vararray(2000, 31) As String
    Public vararrayriga(2000) As String
    Public vararrayCHKriga(2000) As String
    Public vararrayceckriga(2000) As String
    Public Allbyte As String = ""
    Public Allbyteinfila As String = ""
    ''' <summary>
    ''' Declared without a size, so it is Nothing until assigned, for example by a Split.
    ''' </summary>
    Public Allbyteinbyte() As String
    ''' <summary>
    ''' Unsigned 64-bit sum; adding past its maximum throws OverflowException unless integer
    ''' overflow checks are off.
    ''' </summary>
    Public sommaLongchk As UInt64 = 0
    Public LastAddress As String = ""
    Public LastAddress_nrbyte As String = ""
    Public LastAddress_nrbyte_END As String = ""
    Public valINFO As String = ""
    Public pathfilesrec As String = "C:\Boot"
    ''' <summary>
    ''' StartupPath is read once when the module initializes, giving the folder of the running
    ''' executable.
    ''' </summary>
    Public pathfilsave As String = System.Windows.Forms.Application.StartupPath
    Public nomefilsave As String = ""
    Public resetVec As String = ""

    '-----Parametri massimi raggiunti dalla temperatura e dall'umidità-----
    '----------------------------------------------------------------------
    Public Data As String = CStr(Now)    'variabili per scrivere il nome file con la data della lettura
    Public datafile As String = ""
    ''' <summary>
    ''' Two elements, indices 0 and 1.
    ''' </summary>
    Public datalog(1) As String
    Public datiAll As String
    Public repeatboot As UInt16
    Public TempwritebiasT As DateTime
    Public TempwritebiasU As DateTime
    Public Tempwritebiaslux As DateTime

    '-----Plot LedGraph-----
    '-----------------------
    Public cntTimerLedgraph As Short = 1

    '-----LED MONITOR-----
    '---------------------
    Public VelMax As Byte = 33

    '-----Comand-----
    '----------------
    Public StartIcflow As Boolean = True 'Variabile bool che non fa far al programma le verifiche in avvio prima del trasferimento 
    'in pcb
    Public cmdread90() As Byte = {2, 6, 1, 144, 151, 3}
    ''' <summary>
    ''' These arrays are fixed byte sequences sent as given; because they are Public arrays rather
    ''' than constants, any code can alter their elements, and the change persists for every later
    ''' send.
    ''' </summary>
    Public cmdread50() As Byte = {2, 6, 1, 80, 87, 3}
    Public cmdread25() As Byte = {2, 6, 1, 37, 34, 3}
    Public cmdread20() As Byte = {2, 6, 1, 32, 39, 3}
    Public cmdread15() As Byte = {2, 6, 1, 21, 18, 3}
    Public cmdread10() As Byte = {2, 6, 1, 16, 23, 3}
    ''' <summary>
    ''' Holds only the first four bytes of cmdread25.
    ''' </summary>
    Public cmdwrite25() As Byte = {2, 6, 1, 37}   'Comando 1
    Public Const cmdread As String = ""
    ''' <summary>
    ''' Holds the same three values as cmdreadcecksum50, built with Chr into a single
    ''' three-character string.
    ''' </summary>
    Public Const cmdreadcecksum As String = Chr(6) & Chr(1) & Chr(80)
    ''' <summary>
    ''' These String arrays are filled from integer literals, so each element is the decimal text
    ''' ("6", "1", "144"), not a one-character string; comparing them with raw bytes needs a numeric
    ''' conversion first.
    ''' </summary>
    Public cmdreadcecksum90() As String = {6, 1, 144} 'Comando 1
    Public cmdreadcecksum80() As String = {6, 1, 128} 'Comando 1
    Public cmdreadcecksum70() As String = {6, 1, 112} 'Comando 1
    Public cmdreadcecksum50() As String = {6, 1, 80} 'Comando 1    
    Public cmdreadcecksum35() As String = {6, 1, 53}  'Comando 1
    Public cmdreadcecksum25() As String = {6, 1, 37}  'Comando 1
    Public cmdreadcecksum20() As String = {6, 1, 32}
    Public cmdreadcecksum10() As String = {6, 1, 16}
    Public cmdreadcecksum11() As String = {6, 1, 17}
    Public cmdreadcecksum15() As String = {6, 1, 21}
    ''' <summary>
    ''' No initializer; these arrays are Nothing until assigned.
    ''' </summary>
    Public riscmd50() As Byte
    Public riscmd10() As Byte
    Public riscmd15() As Byte
    Public Sendcmd20() As Byte

    '-----Blink turn on-----
    '-----------------------
    Public cntTimerLed As Integer = 0
    Public sedicimAok As Boolean = True
    Public dodicimAok As Boolean = True
    Public voltok As Boolean = True
    Public tempPtok As Boolean = True
    Public cntTcok As Boolean = True

    '-----IcFlow-----
    '----------------
    Public ValErr As Boolean = False
    Public IcFlowLetto As Boolean = False
    ''' <summary>
    ''' The IcFlow numeric fields start at 0 and keep their last values between calculations until
    ''' code overwrites them.
    ''' </summary>
    Public Sezmm2 As Long
    Public Diameq As UInteger
    Public Vassc As Double
    Public Vmedia As Double
    Public Q As Double
    Public M As Double
    Public Qn As Double
    Public Qs As Double
    Public Tk As Double
    Public Kp As Double
    Public K As Double
    Public Rho As Double
    Public Pfutente As Double
    Public Pfcalcolato As Double
    Public Vfwicf As UInt16
    Public Tiposensore As UInt16
    Public ErrReadIcflow As String = "Errore durante la lettura dell' IcFlow"
    Public ErrTimeOutreadIcflow As String = "Errore di time out durante la lettura dell' IcFlow"
    Public ErrCRCreadIcflow As String = "Errore di CRC nella lettura dell' IcFlow"
    Public ErrStartReadIcflow As String = "Errore avvio lettura IcFlow"
    Public ErrValIcflow As String = "inserire valori corretti"
    Public ErrwriteIcflow As String = "Errore durante la scrittura dell' IcFlow"
    Public ErrTimeOutwriteIcflow As String = "Errore di time out durante la scrittura dell' IcFlow"
    Public ErrCRCwriteIcflow As String = "Errore di CRC nella scrittura dell' IcFlow"
    Public ErrStartWriteIcflow As String = "Errore avvio scrittura IcFlow"
    Public MsgErrCalc As String = "Controllare che tutti i dati siano stati impostati"
    Public MsgErriniicf As String = "Errore lettura IcFlow in avvio"
    Public MsgErrNocompatibileicf As String = "Versione FW NON compatibile con Software EvoPlatform"
    Public crc32readfile As String = ""

    Public Unitmeaschange As Boolean = False
    Public lastvalT As String = ""
    Public txtDowload As String = "" 'Specifica dove scaricare i file

    '--Software aggiornated
    Public versionInfo As List(Of SoftwareVersionItem) = New List(Of SoftwareVersionItem)
    ''' <summary>
    ''' Both version lists are created empty rather than left as Nothing, so they can be enumerated
    ''' or counted before any data arrives.
    ''' </summary>
    Public versionInfofw As List(Of FirmwareVersionItem) = New List(Of FirmwareVersionItem)
    Public NewVers As UInt16 = 0
    Public NewVersMan As Boolean = False
    Public resultcheck As Object
    Public resultcheckfw As Object
    ''' <summary>
    ''' Built once when the module initializes, using Cod_SW as it is at that moment; a later
    ''' assignment to Cod_SW does not change URLsw unless URLsw itself is rebuilt.
    ''' </summary>
    Public URLsw As String = "https://products.example/doc/software/" & Cod_SW & ".zip"
    Public URLfw As String = "https://products.example/doc/firmware/"
    ''' <summary>
    ''' Const, so these addresses are compiled into every caller; changing them requires a rebuild.
    ''' </summary>
    Public Const URLJson As String = "https://products.example/vinfo/public-version-software.json"
    Public Const URLJsonFW As String = "https://products.example/vinfo/public-version-firmware.json"

End Module

''' <summary>
''' Plain holder of numeric indices and address ranges used through the shared Sensore instance;
''' every field is a mutable instance field with a default value.
''' </summary>
Public Class SensorModClass

    Public type As UInt16 = 0
    Public SystErr As UInt16 = 0
    Public Temp As UInt16 = 1
    Public UR As UInt16 = 2
    Public Pressure As UInt16 = 3
    Public DewPoint As UInt16 = 4
    Public MinTemp As UInt16 = 5
    Public MaxTemp As UInt16 = 6
    Public MinUR As UInt16 = 7
    Public MaxUR As UInt16 = 8
    Public MinPressure As UInt16 = 9
    Public MaxPressure As UInt16 = 10
    Public TempBias As UInt16 = 11
    Public URbias As UInt16 = 12
    Public Pressurebias As UInt16 = 13
    ''' <summary>
    ''' Several fields share numbers with others (Vresmohm_H is 3 like Pressure, MinVresmohm_H is 7
    ''' like MinUR), so these values are not unique keys, and a number alone does not tell which
    ''' field it came from.
    ''' </summary>
    Public Vresmohm_H As UInt16 = 3
    Public Vresmohm_L As UInt16 = 4
    Public MinVresmohm_H As UInt16 = 7
    Public MinVresmohm_L As UInt16 = 8
    Public MaxVresmohm_H As UInt16 = 9
    Public MaxVresmohm_L As UInt16 = 10
    ''' <summary>
    ''' Start/Len pairs describe inclusive ranges: 51 with length 6 spans 51 to 56, 61 with 10 spans
    ''' 61 to 70, and 201 with 13 spans 201 to 213.
    ''' </summary>
    Public StartAddMbpar As UInt16 = 51
    Public LenAddMbpar As UInt16 = 6
    Public StartAddProcessdata As UInt16 = 1
    Public LenAddProcessdata As UInt16 = 6
    Public StartAddDevicedata As UInt16 = 61
    Public LenAddDevicedata As UInt16 = 10
    Public StartuserData As UInt16 = 201
    Public LenuserData As UInt16 = 13
    Public StartuserData_2 As UInt16 = 220
    Public LenuserData_2 As UInt16 = 2
    ''' <summary>
    ''' SensorLimit 322 with length 8 spans 322 to 329, and SensorPonum starts right after at 330,
    ''' spanning 330 to 337, so the two ranges are adjacent.
    ''' </summary>
    Public SensorLimit As UInt16 = 322
    Public LenSensorLimit As UInt16 = 8
    Public SensorPonum As UInt16 = 330
    Public LenPonum As UInt16 = 8
    Public SensorBoot As UInt16 = 73
    Public LenBoot As UInt16 = 1
    ''' <summary>
    ''' The Lux fields reuse numbers already held by other fields (Lux 2 like UR, MinLux 4 like
    ''' DewPoint, MaxLux 6 like MaxTemp, LuxBias 7 like MinUR).
    ''' </summary>
    Public Lux As UInt16 = 2
    Public MinLux As UInt16 = 4
    Public MaxLux As UInt16 = 6
    Public LuxBias As UInt16 = 7

End Class


''' <summary>
''' Data-only record of one software entry; its four string fields are Nothing until filled.
''' </summary>
Public Class SoftwareVersionItem
    Public Code As String
    Public Version As String
    Public Changelog As String
    Public SoftwareName As String
End Class

''' <summary>
''' Returns fixed placeholder lists in place of real version data.
''' </summary>
Public Class VersionMockUp

    ''' <summary>
    ''' Returns a new list containing exactly one default SoftwareVersionItem, whose fields are all
    ''' Nothing, so callers reading its fields must handle Nothing.
    ''' </summary>
    Public Function GetMockUpData() As List(Of SoftwareVersionItem)
        Dim versionInfo As List(Of SoftwareVersionItem) = New List(Of SoftwareVersionItem)
        versionInfo.Add(New SoftwareVersionItem())
        Return versionInfo
    End Function

    ''' <summary>
    ''' Same pattern as GetMockUpData: a new list holding exactly one default-constructed
    ''' FirmwareVersionItem.
    ''' </summary>
    Public Function GetMockUpDataFW() As List(Of FirmwareVersionItem)
        Dim versionInfo As List(Of FirmwareVersionItem) = New List(Of FirmwareVersionItem)
        versionInfo.Add(New FirmwareVersionItem())
        Return versionInfo
    End Function

End Class
