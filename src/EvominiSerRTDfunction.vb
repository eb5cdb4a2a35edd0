' Loads a hex-text image from the rows in linearray, writes it to the device in 256-byte blocks
' over the serial link, reads the blocks back for comparison, and polls device registers over
' Modbus to fill the status, temperature, parameter, limit, PO number and boot version fields of
' the forms. LeggiFileRTD must run first: it checks the image CRC, sets startAddsrec and fills
' vararray with 32 hex byte strings per row. ScrividatiRTD then sends 8 rows per block and stores
' each block's checksum and hex text by block index. LeggidatiRTD compares against that stored
' text, so the write has to come before the read. The Modbus readers all share the messaggio reply
' buffer, OutErMb, ErrMb, Errfunz and, for the three status readers, the Errincorso latch array.
Imports System.Threading
Imports System.IO
Imports System.IO.Ports
Imports System.Text

Module EvominiSerRTDfunction

    ''' <summary>
    ''' Parses linearray into startAddsrec, the byte text Allbyte and crc32readfile, checks the CRC,
    ''' then pairs the data rows through a temporary text file into vararray and vararrayriga.
    ''' Returns "OK" with the boot controls shown, or "KO" after a parse error, a CRC mismatch or an
    ''' exception. On a CRC mismatch it also resets the boot form and the serial settings.
    ''' </summary>
    Function LeggiFileRTD() As String
        Dim scrivi As StreamWriter = Nothing

        Try


            ' The file at pathwrite\nomefilsave is used only as scratch space between the pairing
            ' pass and the read-back pass below, and it is deleted both before it is created and
            ' after it has been read.
            If File.Exists(pathwrite & "\" & nomefilsave) Then
                ' se esiste lo elimino
                File.Delete(pathwrite & "\" & nomefilsave)
            End If


            ' The rows parsed below come from linearray. leggi is only opened here, then closed
            ' after the parse loop or in its Catch.
            Dim leggi As StreamReader = New StreamReader(pathfilesrec)

            'creo lo stream di scrittura 
            scrivi = New StreamWriter(pathwrite & "\" & nomefilsave)

            Dim line As String = ""
            Dim LineData As String = ""
            Dim listaindirizzi As New ArrayList
            Dim listalunghezze As New ArrayList
            Dim listatipi As New ArrayList
            Dim totalcks As UInt32 = &H0
            Dim Totaleckstype As UInt32 = &H0
            Dim LineByte As String

            Dim listamex As New ArrayList
            Dim ln2scrivere As String = ""

            Dim SoglABS As UInt32 = &H0
            Dim Ptemp As UInt32 = &H0
            Dim _Ptemp As UInt64 = &H0
            Dim BytesMin As UInt16 = &H0
            Dim BytesMax As UInt16 = &H0
            Dim page As Integer = &H0
            Dim _tipo As String = ""
            Dim _V As Integer = &H0
            Dim minscambio As Integer = &H0 'variabile temporanea per lo scambio
            Dim maxscambio As Integer = &H0 'variabile temporanea per lo scambio

            Dim flagblocco As Boolean = True

            Dim addrif As UInt32 = &H0

            ' These globals are cleared so that a second load does not append to the text of the
            ' previous one. Allbyte collects the data hex text of every row in row order.
            Allbyte = ""
            Allbyteinfila = ""
            valINFO = ""
            LastAddress = ""
            sommaLongchk = 0
            NrPag = &H0
            cntpag = 0

            'PRIMA FORMO LA STRINGA CONTENENTE TUTTI I DATI

            Dim cnt As UInt32 = &H1
            ' crctemp keeps the CRC text from the last row, and the check after the byte
            ' conversion compares against it.
            Dim crctemp As String = ""

            Dim crcfinale As String


            ' Row 0 is skipped, the last row (index Length - 1) carries the CRC, and every row in
            ' between is data. In a data row, characters 1-2 are the record type in hex, 3-6 the
            ' address in hex, and 7 onward the data. For example, a row whose characters 3-6 are
            ' "3A80" adds &H3A80 to listaindirizzi.
            For cnt = 1 To linearray.Length - 1

                Try


                    If cnt <> linearray.Length - 1 Then 'RDT

                        ' totalcks is reused here to hold the row address parsed from hex.
                        totalcks = Convert.ToInt32(Mid(linearray(cnt), 3, 4), 16)
                        listaindirizzi.Add(totalcks)
                        ' listaindirizzi(0) is the address of row 1, so startAddsrec gets the
                        ' first row's address on every pass. ScrividatiRTD and LeggidatiRTD count
                        ' their block addresses from it.
                        startAddsrec = listaindirizzi(0)

                        Dim TotalRecordtype As UInt16 = Convert.ToInt32(Mid(linearray(cnt), 1, 2), 16)
                        listatipi.Add(TotalRecordtype)
                        ' Exactly 32 hex characters (16 bytes) are taken per row. A shorter row
                        ' adds fewer, because Mid stops at the end of the string.
                        Allbyte = Allbyte + Mid(linearray(cnt), 7, 32)
                        If cnt = 1 Then
                            FrmEvominiSerBoot.LbltxtAddress.Text = listaindirizzi(0)
                        End If
                    Else
                        ' The CRC is the 8 characters from position 6, one position earlier than
                        ' where the data starts in the other rows.
                        crctemp = Mid(linearray(cnt), 6, 8)
                        crc32readfile = crctemp

                    End If


                Catch
                    ' Any parse failure, such as non-hex text in the type or address field, closes
                    ' both streams and returns "KO". By this point the scratch file already exists
                    ' and is empty.
                    leggi.Close()
                    leggi.Dispose()
                    scrivi.Close()
                    Return "KO"

                End Try
            Next cnt

            leggi.Close()

            Dim indiceloop As UInt64 = &H0
            Dim lunghezzarecord As UInt64 = &H0
            Dim startpagine As UInt64 = &H1
            Dim tipirecord As UInt64 = &H0
            Dim tipiRecstring As String = ""

            Dim startaddpag As UInt64 = listaindirizzi(0)
            Dim Nrbytestr As String = ""
            Dim lenlineargomento As UInt64 = 0
            Dim bytesminrec As UInt64 = &H0
            Dim processbyte As Boolean = False
            Dim indbytes As UInt32 = &H0

            LineByte = Allbyte
            Dim nrbytes As UInt64 = Len(LineByte)
            Dim iNCr As UInt64 = &H0
            Dim lock As Boolean = True
            Dim leg As UInt64 = &H1
            Dim nrbyteatt As UInt64 = &H0

            Dim lineschrivere As String = ""

            ' page holds the count of hex characters, so buf gets one byte per two characters. For
            ' example, 8 rows of 32 characters give 256 characters and a 128-byte buffer.
            page = nrbytes
            Dim buf(page / 2 - 1) As Byte

            ' Both branches read position 2 * iNCr + 1, which for iNCr = 0 is 1, so they follow
            ' one formula. For example, iNCr = 3 reads characters 7-8, the fourth byte.
            For iNCr = 0 To (page / 2 - 1)
                If iNCr = 0 Then
                    buf(iNCr) = Convert.ToInt32(Mid(LineByte, iNCr + 1, 2), 16)
                Else

                    buf(iNCr) = Convert.ToInt32(Mid(LineByte, (iNCr + 1) + iNCr, 2), 16)
                End If
            Next
            Dim crc32letto As String = crc32readfile
            ' The test below compares crctemp, the text from the last row, with the global
            ' crcstring.
            Crc32.ComputeChecksum(buf)


            '===============================
            Dim file_crc As String = ""
            ' This builds file_crc by taking crcstring two characters at a time from the end. For
            ' "AABBCCDD", Contalett 1, 3, 5 and 7 read positions 7, 5, 3 and 1, giving "DDCCBBAA".
            ' Contalett then reaches 9, which is greater than the length 8, and the loop exits.
            ' The test below uses crcstring itself.
            Dim Contalett As Single = 1
            For cnt = 1 To Len(crcstring) - 1
                file_crc = file_crc & Mid(crcstring, (Len(crcstring) - Contalett), 2)
                Contalett += 2
                If Contalett > Len(crcstring) Then Exit For
            Next cnt
            ' String equality is exact, so the length and the letter case of the hex digits must
            ' match. On a mismatch the load is undone: the labels show "- - -", only the load
            ' button stays visible, the paths are reloaded from My.Settings, and the function
            ' returns "KO".
            If Not crctemp = crcstring Then
                MsgBox("CRC32 non corretto", MsgBoxStyle.Exclamation, MsgboxTitle)
                FrmEvominiSerBoot.LbltxtNrPag.Text = "- - -"
                FrmEvominiSerBoot.LbltxtAddress.Text = "- - -"
                FrmEvominiSerBoot.LblLastAdd.Text = "- - -"
                FrmEvominiSerBoot.Lblchk.Text = "- - -"
                FrmEvominiSerBoot.lblVboot.Text = "- - -"
                FrmEvominiSerBoot.LblInfo.Text = "- - -"
                FrmEvominiSerBoot.Lblsrec.Text = "- - -"

                FrmEvominiSerBoot.Btnloadsrec.Visible = True
                FrmEvominiSerBoot.Chkboot.Visible = False
                FrmEvominiSerBoot.BtnbootPWR.Visible = False
                FrmEvominiSerBoot.ChkbootPWR.Visible = False

                FrmEvominiSerBoot.LblBaudboot.Visible = False
                FrmEvominiSerBoot.CmbBaudbootevmser.Visible = False


                FrmEvominiSerBoot.Chkboot.Checked = True


                FrmEvominiSerBoot.BtnAvvia.Visible = False
                FrmEvominiSerBoot.BtnBoot.Visible = False
                pathfilesrec = My.Settings.Path
                nomefilsave = My.Settings.NomeFile
                ' BaudRateBoot is set to "38400" just before the three tests, so only the third
                ' test matches. It selects combo index 2 and sets BaudRatecmd to "2".
                BaudRateBoot = "38400"

                If BaudRateBoot = "9600" Then
                    FrmEvominiSerBoot.CmbBaudbootevmser.SelectedIndex = 0
                    BaudRatecmd = "0"
                End If

                If BaudRateBoot = "19200" Then
                    FrmEvominiSerBoot.CmbBaudbootevmser.SelectedIndex = 1
                    BaudRatecmd = "1"
                End If

                If BaudRateBoot = "38400" Then
                    FrmEvominiSerBoot.CmbBaudbootevmser.SelectedIndex = 2
                    BaudRatecmd = "2"
                End If

                ' The serial port encoding is set to code page 1252 only on this failure path.
                Spcom.Encoding = Encoding.GetEncoding(1252)
                FrmEvominiSerBoot.CmbBaudbootevmser.Enabled = True

                My.Settings.Save()

                FrmEvominiSerBoot.GbrEvmSerboot.Visible = True

                filesreccaricato = False
                ' The Modbus address comes from the PC-side combo when its group box is visible,
                ' and otherwise from the device combo. It is trimmed and then copied to Address.
                If FrmEvominiSer.GrbEvmserpccom.Visible = True Then
                    addpc = Trim(FrmEvominiSer.CmbIndMbpc.SelectedItem)
                Else
                    addpc = Trim(FrmEvominiSer.CmbIndMbevmser.SelectedItem)
                End If

                Address = addpc

                ' leggi was already closed after the parse loop, so only scrivi is still open
                ' here.
                scrivi.Close()
                Return "KO"

            End If

            Dim stringapag As String = ""

            ' numerodipage counts 64-character pages of Allbyte, which is 32 bytes each. For
            ' example, 512 characters give 8.
            Dim numerodipage As UInt64 = Val(Len(Allbyte)) / 64

            'CREo IL FILE *.txt

            Dim stringahex As String = ""
            Dim addressinhex As String = ""
            Dim numerototaledirighe As UInt16 = 2
            startpagine = 1
            indiceloop = 0
            Dim iniziocopy As UInt32 = 0
            Dim parziale As UInt32 = 0

            Dim p1ok As Boolean = False

            Dim cntpg As UInt32 = 0

            indiceloop = 1
            ' Each output line joins row indiceloop and row indiceloop + 1, each taken from
            ' position 7 to its end. Unlike Allbyte, this keeps any characters past the first 32.
            ' The loop stops only when indiceloop equals linearray.Length - 1, so the number of
            ' data rows must be even. With Length 6, rows 1-2 and rows 3-4 become two lines, and
            ' indiceloop stops at 5, the CRC row.
            Do
                listalunghezze.Add(Mid(linearray(indiceloop), 7, Len(linearray(indiceloop))) & Mid(linearray((indiceloop + 1)), 7, Len(linearray((indiceloop + 1)))))
                scrivi.WriteLine(listalunghezze(cntpag))
                indiceloop += 2
                ' cntpag is both the count of written lines and the index of the item just added
                ' to listalunghezze, so the two stay in step.
                cntpag += 1

            Loop Until indiceloop = (linearray.Length - 1)


            scrivi.Close()

            ' The label shows the number of paired lines. ScrividatiRTD and LeggidatiRTD reload
            ' NrPag from this label at the end of a run.
            FrmEvominiSerBoot.LbltxtNrPag.Text = Format(cntpag, "0")

            'devo richiudere il file per poterlo utilizzare
            Dim leggiarray As StreamReader = New StreamReader(pathwrite & "\" & nomefilsave)
            Dim readriga As String = ""
            Dim conta As UInt32 = 0
            Dim cnttot As UInt32 = 1
            Dim contarec As UInt32 = 0

            'Assegniamo all'array le variabili che possono poi essere utilizzate per scambio e inviare le pagine tramite crc


            Do


                ' In Visual Basic an empty string compares equal to Nothing, so the test below
                ' also skips blank lines without using up a row index. ReadLine returns Nothing
                ' only at end of file, which ends the loop.
                readriga = leggiarray.ReadLine

                If Not readriga = Nothing Then

                    ' The line is split into 2-character hex strings, so vararray(conta, k) holds
                    ' characters 2k+1 and 2k+2. A 64-character line fills k = 0 to 31, which is
                    ' one 32-byte row of a 256-byte block.
                    For contarec = 0 To Len(readriga) / 2 - 1
                        vararray(conta, contarec) = Mid(readriga, cnttot, 2)
                        cnttot = cnttot + 2

                    Next contarec
                    ' vararrayriga keeps the full line text of each row alongside its split bytes.
                    vararrayriga(conta) = readriga
                    conta = conta + 1
                    cnttot = 1
                    contarec = 0
                End If
            Loop Until readriga Is Nothing
            leggiarray.Close()
            leggiarray.Dispose()

            FrmEvominiSerBoot.LblInfo.Text = ""

            ' The scratch file is removed once vararray has been filled from it.
            If File.Exists(pathwrite & "\" & nomefilsave) Then
                ' se esiste lo elimino
                File.Delete(pathwrite & "\" & nomefilsave)
            End If


            Dim indicearray As UInt16 = 0

            Dim SommaPagine As String = ""

            ' LastAddress is set to the fixed value 10000 and shown as is. It is not derived from
            ' the image.
            LastAddress = 10000

            ' At this point crcstring equals the CRC text from the file, so the label shows the
            ' checked value.
            FrmEvominiSerBoot.Lblchk.Text = "CRC32-" + crcstring
            FrmEvominiSerBoot.LblLastAdd.Text = LastAddress

            FrmEvominiSerBoot.BtnBoot.Visible = False
            FrmEvominiSerBoot.Chkboot.Visible = False
            FrmEvominiSerBoot.Chkboot.Checked = False
            ' A successful load hides the plain boot controls and shows the power-boot controls,
            ' with their check box already ticked.
            FrmEvominiSerBoot.BtnbootPWR.Visible = True
            FrmEvominiSerBoot.ChkbootPWR.Visible = True
            FrmEvominiSerBoot.ChkbootPWR.Checked = True


            Return "OK"
        Catch ex As Exception
            If scrivi IsNot Nothing Then scrivi.Close()
            MsgBox(ex.Message.ToString, MsgBoxStyle.Exclamation, MsgboxTitle)
            Return "KO"
        End Try

    End Function


    ''' <summary>
    ''' Writes the image one 256-byte block at a time. Each block sends an address frame, then the
    ''' data frame with its checksum byte, then advances 8 rows and 256 address bytes. Returns False
    ''' when all blocks are done, and True on a timeout, on any data reply other than "22" or on an exception.
    ''' </summary>
    Function ScrividatiRTD() As Boolean

        ' risposta is reused for both the address reply and the data reply of each block.
        Dim risposta As String
        ' countagen indexes the per-block records vararrayCHKriga and vararrayceckriga. It starts
        ' at 0 on every call, as in LeggidatiRTD, so both functions line up block for block.
        Dim countagen As UInt32 = 0
        Try


            Do
                'Attività immediate dopo la ricezione della risposta

                FrmEvominiSerBoot.Lblrx.Text = ""
                ' NrPagAttiva is the 1-based row number of the block's first row. The progress bar
                ' takes that number minus 1.
                FrmEvominiSerBoot.Lblrx.Text = "Pag.: " & NrPagAttiva
                FrmEvominiSerBoot.Lblrx.Refresh()
                FrmEvominiSerBoot.PrgBar.Value = NrPagAttiva - 1

                'inizio azioni di check del parametro indirizzo
                If NrPagAttiva = 1 Then
                    ' The first block starts at startAddsrec, which LeggiFileRTD sets, and the
                    ' port baud rate is set here once per run.
                    Addressattivo = startAddsrec
                    Spcom.BaudRate = BaudRateBoot
                ElseIf NrPagAttiva > NrPag + 1 Then
                    ' The jump goes to the tail of the loop. A value of exactly NrPag + 1 is not
                    ' caught here, and a block is still sent for it.
                    GoTo scarpafunz
                End If
                If Lingua = CheckLingua.ital Then
                    FrmEvominiSerBoot.LblWpag.Text = "Scrittura pagina: " & NrPagAttiva
                ElseIf Lingua = CheckLingua.Eng Then
                    FrmEvominiSerBoot.LblWpag.Text = "Writing page: " & NrPagAttiva
                End If

                FrmEvominiSerBoot.LblWpag.Refresh()
                ' Each block after the first adds 256 to the address, one byte for each of 8 rows
                ' × 32 bytes. For example, with startAddsrec &H3000 the second block goes to
                ' &H3100.
                If NrPagAttiva > 1 Then
                    Addressattivo = Addressattivo + 256
                End If
                Dim Addrifinale As String = Hex(Addressattivo)

                Dim addrcomandoenorm As String = 0
                Dim addrcomandomed As String = 0
                Dim addrcomandobass As String = 0
                ' The hex text of the address is split into three parts: the top part is always
                ' "0", the middle part is whatever lies above the last two digits, and the low
                ' part is the last two digits. For example, &H3A80 gives "3A" and "80", &H180
                ' gives "1" and "80", and &H7F gives "0" and "7F". Text longer than 4 digits
                ' matches no branch, so all three parts keep their initial "0".
                If Len(Addrifinale) <= 2 Then
                    addrcomandoenorm = 0
                    addrcomandomed = 0
                    addrcomandobass = Addrifinale
                ElseIf Len(Addrifinale) = 3 Then
                    addrcomandoenorm = 0
                    addrcomandomed = Mid(Addrifinale, Len(Addrifinale) - 2, 1)
                    addrcomandobass = Mid(Addrifinale, Len(Addrifinale) - 1, 2)
                ElseIf Len(Addrifinale) = 4 Then
                    addrcomandoenorm = 0
                    addrcomandomed = Mid(Addrifinale, Len(Addrifinale) - 3, 2)
                    addrcomandobass = Mid(Addrifinale, Len(Addrifinale) - 1, 2)
                End If
                ' The address frame is the three address bytes followed by Chr(24). A reply of
                ' "Timeout" aborts the whole write with True.
                risposta = TRASMETTIevmser(Chr(Convert.ToInt32(addrcomandoenorm, 16)) & Chr(Convert.ToInt32(addrcomandomed, 16)) & Chr(Convert.ToInt32(addrcomandobass, 16)) & Chr(24), 100, "Address", 80, 0, "25", "0")

                If risposta = "Timeout" Then GoTo scarpa
                risposta = ""
                Dim lestringencksum As String = ""
                Dim entro As Integer = 0
                Dim criptratotest As String = ""
                Dim counterckr As Integer = 0
                ' The eight loops take rows NrPagAttiva - 1 through NrPagAttiva + 6, in order, 32
                ' bytes each, 256 bytes in all. Each byte is sent as Chr of its value and appended
                ' as hex text to criptratotest. The first byte is assigned rather than XORed,
                ' which gives the same result as XOR with the starting 0, so entro ends as the XOR
                ' of all 256 bytes.
                For counterckr = 0 To 31
                    lestringencksum = lestringencksum & Chr(Convert.ToInt32(vararray(NrPagAttiva - 1, counterckr), 16))
                    criptratotest = criptratotest & vararray(NrPagAttiva - 1, counterckr)
                    If entro = 0 And counterckr = 0 Then
                        entro = Convert.ToInt32(vararray(NrPagAttiva - 1, counterckr), 16)
                    Else
                        entro = entro Xor Convert.ToInt32(vararray(NrPagAttiva - 1, counterckr), 16)
                    End If
                Next
                ' The row offsets are relative to NrPagAttiva. When NrPag is not a multiple of 8,
                ' the last block reaches rows past the last one LeggiFileRTD filled.
                For counterckr = 0 To 31
                    lestringencksum = lestringencksum & Chr(Convert.ToInt32(vararray(NrPagAttiva, counterckr), 16))
                    criptratotest = criptratotest & vararray(NrPagAttiva, counterckr)
                    entro = entro Xor Convert.ToInt32(vararray(NrPagAttiva, counterckr), 16)
                Next
                For counterckr = 0 To 31
                    lestringencksum = lestringencksum & Chr(Convert.ToInt32(vararray(NrPagAttiva + 1, counterckr), 16))
                    criptratotest = criptratotest & vararray(NrPagAttiva + 1, counterckr)
                    entro = entro Xor Convert.ToInt32(vararray(NrPagAttiva + 1, counterckr), 16)
                Next
                For counterckr = 0 To 31
                    lestringencksum = lestringencksum & Chr(Convert.ToInt32(vararray(NrPagAttiva + 2, counterckr), 16))
                    criptratotest = criptratotest & vararray(NrPagAttiva + 2, counterckr)
                    entro = entro Xor Convert.ToInt32(vararray(NrPagAttiva + 2, counterckr), 16)
                Next
                For counterckr = 0 To 31
                    lestringencksum = lestringencksum & Chr(Convert.ToInt32(vararray(NrPagAttiva + 3, counterckr), 16))
                    criptratotest = criptratotest & vararray(NrPagAttiva + 3, counterckr)
                    entro = entro Xor Convert.ToInt32(vararray(NrPagAttiva + 3, counterckr), 16)
                Next
                For counterckr = 0 To 31
                    lestringencksum = lestringencksum & Chr(Convert.ToInt32(vararray(NrPagAttiva + 4, counterckr), 16))
                    criptratotest = criptratotest & vararray(NrPagAttiva + 4, counterckr)
                    entro = entro Xor Convert.ToInt32(vararray(NrPagAttiva + 4, counterckr), 16)
                Next
                For counterckr = 0 To 31
                    lestringencksum = lestringencksum & Chr(Convert.ToInt32(vararray(NrPagAttiva + 5, counterckr), 16))
                    criptratotest = criptratotest & vararray(NrPagAttiva + 5, counterckr)
                    entro = entro Xor Convert.ToInt32(vararray(NrPagAttiva + 5, counterckr), 16)
                Next
                For counterckr = 0 To 31
                    lestringencksum = lestringencksum & Chr(Convert.ToInt32(vararray(NrPagAttiva + 6, counterckr), 16))
                    criptratotest = criptratotest & vararray(NrPagAttiva + 6, counterckr)
                    entro = entro Xor Convert.ToInt32(vararray(NrPagAttiva + 6, counterckr), 16)
                Next

                ' The checksum is the two's complement of the XOR, (x Xor &HFF) + 1. For example,
                ' x = &H5A gives &HA5 + 1 = &HA6. x = 0 gives 256, which is folded to 0 so that it
                ' fits in one byte.
                entro = (entro Xor &HFF) + 1
                If entro = 256 Then
                    entro = 0
                End If
                ' Hex(entro) is not padded, so a checksum of 5 is stored as "5". vararrayceckriga
                ' keeps the 512-character hex text of the block, which is the reference for the
                ' compare in LeggidatiRTD.
                vararrayCHKriga(countagen) = Hex(entro)
                vararrayceckriga(countagen) = criptratotest
                criptratotest = ""
                ' The checksum byte goes after the 256 data bytes, completing the 257-byte data
                ' frame.
                lestringencksum = lestringencksum & Chr(entro)
                ' The data frame is 256 payload bytes plus the checksum byte. "22" means accepted,
                ' and "23" or a timeout aborts. Any other reply shows an error box and also
                ' aborts.
                risposta = TRASMETTIevmser(lestringencksum, 100, "Address", 80, 0, "22", "23")


                ' The empty Then branch below is the success path. Every other reply goes to the
                ' Else, shows an error box and aborts.
                If risposta = "23" Or risposta = "Timeout" Then GoTo scarpa

                If risposta = "22" Then

                Else
                    MsgBox("Err. boot: " & risposta, MsgBoxStyle.Critical, MsgboxTitle)
                    GoTo scarpa
                End If


                ' The next block starts 8 rows later. For example, with NrPag 16 the blocks start
                ' at rows 1 and 9. After the second block NrPagAttiva is 17, which is greater than
                ' 16, so the loop ends.
                NrPagAttiva = NrPagAttiva + 8

                countagen = countagen + 1
                'Messaggio per confermare la scrittura
                FrmEvominiSerBoot.Lblrx.Text = "Pag.: " & NrPagAttiva

                ' When NrPag is 1, the single block ends the run. The code shows the success
                ' message, resets NrPagAttiva to 1, reloads Address, Addressattivo and NrPag from
                ' the form labels, and the loop test then uses the reloaded NrPag.
                If NrPag = 1 Then
                    MsgBox(mexmsgerrdownsrec_ok, MsgBoxStyle.Information, MsgboxTitle)
                    Address = FrmEvominiSerBoot.LbltxtAddress.Text
                    NrPagAttiva = 1
                    Addressattivo = Address
                    NrPag = FrmEvominiSerBoot.LbltxtNrPag.Text
                End If

                ' Continue Do goes straight to the Loop Until test, so the scarpafunz block runs
                ' only when it is reached through the GoTo at the top.
                Continue Do
' This is reached when a pass starts with NrPagAttiva above NrPag + 1. It shows success and
' reloads the state, which sets NrPagAttiva back to 1. The loop test then ends the loop only if
' the reloaded NrPag is below 1, so otherwise sending starts again from row 1.
scarpafunz:

                If NrPagAttiva > NrPag Then
                    MsgBox(mexmsgerrdownsrec_ok, MsgBoxStyle.Information, MsgboxTitle)
                    Address = FrmEvominiSerBoot.LbltxtAddress.Text
                    NrPagAttiva = 1
                    'Attività immediate dopo la ricezione della risposta

                    Addressattivo = Address
                    NrPag = FrmEvominiSerBoot.LbltxtNrPag.Text

                End If

            Loop Until NrPagAttiva > NrPag

            ' Both branches set the progress bar to NrPag.
            If Addressattivo = &H3A80 Then
                FrmEvominiSerBoot.PrgBar.Value = NrPag

            Else
                FrmEvominiSerBoot.PrgBar.Value = NrPag

            End If

            ' False means that every block was accepted with "22".
            Return False

scarpa:
            Return True


        Catch
            ' Any exception, for example Convert.ToInt32 on non-hex text in vararray, shows the
            ' download failure message, clears ErrMb and Errfunz, and returns True.
            MsgBox(mexmsgerrdownsrec_ko, MsgBoxStyle.Critical, MsgboxTitle)
            ErrMb = False
            Errfunz = False
            Return True
        End Try


    End Function


    ''' <summary>
    ''' Reads the blocks back in the same order and with the same address stride as ScrividatiRTD.
    ''' Returns True at the first block whose text differs, False when all blocks match, and also
    ''' True from the Catch.
    ''' </summary>
    Function LeggidatiRTD() As Boolean
        Try
            ' Readriga collects each reply split into 64-character lines, block after block, for
            ' the whole call.
            Dim risposta As String = ""
            Dim Readriga As String = ""
            ' countagen starts at 0, as in ScrividatiRTD, so the same index selects the text
            ' stored for the same block.
            Dim countagen As UInt32 = 0

            FrmEvominiSerBoot.Lblrx.Text = ""
            Do
                'Attività immediate dopo la ricezione della risposta
                FrmEvominiSerBoot.Lblrx.Text = "Pag.: " & NrPagAttiva
                FrmEvominiSerBoot.Lblrx.Refresh()
                FrmEvominiSerBoot.PrgBar.Value = NrPagAttiva - 1

                'inizio azioni di check del parametro indirizzo
                If NrPagAttiva = 1 Then
                    ' The start address, the baud rate and the jump past the end follow the same
                    ' rules as in ScrividatiRTD.
                    Addressattivo = startAddsrec
                    Spcom.BaudRate = BaudRateBoot
                ElseIf NrPagAttiva > NrPag + 1 Then
                    GoTo leggoskipfunz
                End If
                If Lingua = CheckLingua.ital Then
                    FrmEvominiSerBoot.LblWpag.Text = "Lettura pagina: " & NrPagAttiva
                ElseIf Lingua = CheckLingua.Eng Then
                    FrmEvominiSerBoot.LblWpag.Text = "Reading page: " & NrPagAttiva
                End If

                FrmEvominiSerBoot.LblWpag.Refresh()

                ' The address advances by the same 256-byte stride as the write, so block n is
                ' read from the address it was written to.
                If NrPagAttiva > 1 Then
                    Addressattivo = Addressattivo + 256
                End If

                Dim addressinhex As String = Hex(Addressattivo)
                Dim addmbnazione As String = 0
                Dim addmbdestinatario As String = 0
                Dim addmbsorgente As String = 0


                ' The address is split into three parts exactly as in ScrividatiRTD. Here the
                ' frame ends in a space character instead of Chr(24), and the expected reply kind
                ' is "33len".
                If Len(addressinhex) <= 2 Then
                    addmbnazione = 0
                    addmbdestinatario = 0
                    addmbsorgente = addressinhex
                ElseIf Len(addressinhex) = 3 Then
                    addmbnazione = 0
                    addmbdestinatario = Mid(addressinhex, Len(addressinhex) - 2, 1)
                    addmbsorgente = Mid(addressinhex, Len(addressinhex) - 1, 2)

                ElseIf Len(addressinhex) = 4 Then
                    addmbnazione = 0
                    addmbdestinatario = Mid(addressinhex, Len(addressinhex) - 3, 2)
                    addmbsorgente = Mid(addressinhex, Len(addressinhex) - 1, 2)
                End If

                risposta = TRASMETTIevmser(Chr(Convert.ToInt32(addmbnazione, 16)) & Chr(Convert.ToInt32(addmbdestinatario, 16)) & Chr(Convert.ToInt32(addmbsorgente, 16)) & " ", 200, "Address", 150, 0, "33len", "0")

                ' The Timeout branch is empty, so the text "Timeout" falls through to the compare.
                ' Mid of it with length 5 gives "Timeo", which differs from the stored
                ' 512-character text, so the jump to leggoskip returns True.
                If risposta = "Timeout" Then
                End If


                ' Nine 64-character slices, covering characters 1 to 576, are joined with newlines
                ' and appended. Slices that start past the end of a shorter reply are empty.
                Readriga = Readriga & Mid(risposta, 1, 64) & vbNewLine & Mid(risposta, 65, 64) & vbNewLine & Mid(risposta, 129, 64) & vbNewLine & Mid(risposta, 193, 64) & vbNewLine & Mid(risposta, 257, 64) & vbNewLine & Mid(risposta, 321, 64) & vbNewLine & Mid(risposta, 385, 64) & vbNewLine & Mid(risposta, 449, 64) & vbNewLine & Mid(risposta, 513, 64)


                Dim lestringenchex As String = ""
                Dim entro As Integer = 0
                Dim valoreincheksum As String = ""

                ' The stored checksum is padded to two digits, so "5" becomes "05". Values that
                ' already have two digits are copied as they are.
                If Len(vararrayCHKriga(countagen)) = 1 Then
                    valoreincheksum = "0" & vararrayCHKriga(countagen)
                Else
                    valoreincheksum = vararrayCHKriga(countagen)
                End If

                ' The read-back must match, character for character, the hex text stored for the
                ' same block index when the block was written. The last two characters of the
                ' reply are left out of the compare. A reply shorter than 2 characters gives Mid a
                ' negative length and ends in the Catch, which returns True.
                If Not vararrayceckriga(countagen) = Mid(risposta, 1, Len(risposta) - 2) Then
                    GoTo leggoskip
                End If

                risposta = ""
                ' The read advances 8 rows and one block index, matching the write.
                NrPagAttiva = NrPagAttiva + 8
                countagen = countagen + 1

                'Messaggio per confermare la Lettura
                If NrPag = 1 Then
                    MsgBox(mexmsgerruprec_ok, MsgBoxStyle.Information, MsgboxTitle)
                    Address = FrmEvominiSerBoot.LbltxtAddress.Text
                    NrPagAttiva = 1
                    Addressattivo = Address
                    NrPag = FrmEvominiSerBoot.LbltxtNrPag.Text
                End If

                Continue Do 'se sono qui vuol dire che la lettura della variabile è andata bene e quindi posso passare alla successiva
' This is the same reset-and-retest tail as scarpafunz in ScrividatiRTD.
leggoskipfunz:
                If NrPagAttiva > NrPag Then     'il NrPagAttiva deve essere resettato prima, va fatto per forza
                    MsgBox(mexmsgerruprec_ok, MsgBoxStyle.Information, MsgboxTitle)
                    Address = FrmEvominiSerBoot.LbltxtAddress.Text
                    NrPagAttiva = 1
                    Addressattivo = Address
                    NrPag = FrmEvominiSerBoot.LbltxtNrPag.Text

                End If

            Loop Until NrPagAttiva > NrPag

            ' False means every block's read-back matched its written text.
            FrmEvominiSerBoot.PrgBar.Value = NrPag
            Return False 'Ritorno in caso di comunicazione corretta

leggoskip:
            Return True

        Catch
            ' Any exception shows the same download failure text as the write's Catch and returns
            ' True.
            MsgBox(mexmsgerrdownsrec_ko, MsgBoxStyle.Critical, MsgboxTitle)
            ErrMb = False
            Errfunz = False
            Return True
        End Try

    End Function


    ''' <summary>
    ''' Polls the process-data registers, then updates the error box with latched messages, the live
    ''' temperature and TMin. Returns "OK", "Err.mb: " plus the code, or the exception text, and
    ''' sets Errfunz to match.
    ''' </summary>
    Function ReadvalueonlineRTD(ByVal add As Int16) As String
        Dim outrw As Double ' valore letto nel registro
        Dim i As Integer
        Try
            'Errori di sistema ( 1 registro )
            ModbusFunction.Modbus_Read_Input_Register(messaggio, add, Sensore.StartAddProcessdata, Sensore.LenAddProcessdata, "lettura valori online errori sistema")
            ' GestioneErMb(4) turns the reply left in messaggio into an error code, and only 0
            ' lets the registers be decoded.
            OutErMb = ModbusFunction.GestioneErMb(4)
            If OutErMb = 0 Then
                ' Errincorso(8) is the communication-error latch set by the Else branch below. The
                ' first good read after a failure clears it and empties the error box once.
                If Errincorso(8) Then
                    Errincorso(8) = False
                    FrmEvominiSer.Txtonlineersistema.Text = ""
                End If

                'Errori System
                For i = 1 To messaggio(2) Step 2
                    ' messaggio(2) holds the reply's byte count. Register k sits at
                    ' messaggio(2k+3) * 256 + messaggio(2k+4). With i = 2k + 1 the code reads i +
                    ' 2 and i + 3, so Case 1 is register 0, Case 3 is register 1 and Case 11 is
                    ' register 5. A byte count of 12 gives i = 1, 3, ..., 11.
                    Select Case i
                        Case 1
                            outrw = messaggio((i + 2)) * 256 + messaggio(i + 3)
                            ' A nonzero status while the box is green turns it red and empties it.
                            ' A zero status turns it green with "OK". A nonzero status while the
                            ' box is already red leaves the earlier messages in place.
                            If outrw <> 0 And FrmEvominiSer.Txtonlineersistema.BackColor = Color.Green Then
                                FrmEvominiSer.Txtonlineersistema.BackColor = Color.Red
                                FrmEvominiSer.Txtonlineersistema.Text = ""
                            ElseIf outrw = 0 Then
                                FrmEvominiSer.Txtonlineersistema.BackColor = Color.Green
                                FrmEvominiSer.Txtonlineersistema.Text = "OK"
                            End If

                            'LATCH
                            If (outrw And 1) <> 0 And Errincorso(0) = False Then
                                ' Bits 0 to 7 each have a latch in Errincorso(0) to Errincorso(7).
                                ' A message is appended only when its bit is set and its latch is
                                ' still clear. The latch clears when the bit clears, so a steady
                                ' error is listed once and listed again only after it goes away
                                ' and returns. For example, outrw = 5 sets bits 0 and 2 and
                                ' appends Errcc and ErrSensNoConn.
                                FrmEvominiSer.Txtonlineersistema.Text &= Errcc & vbCrLf
                                Errincorso(0) = True
                            ElseIf (outrw And 1) = 0 Then
                                Errincorso(0) = False
                            End If

                            If (outrw And 2) <> 0 And Errincorso(1) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text &= Erreeprom & vbCrLf
                                Errincorso(1) = True
                            ElseIf (outrw And 2) = 0 Then
                                Errincorso(1) = False
                            End If

                            If (outrw And 4) <> 0 And Errincorso(2) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text &= ErrSensNoConn & vbCrLf
                                Errincorso(2) = True
                            ElseIf (outrw And 4) = 0 Then
                                Errincorso(2) = False
                            End If

                            If (outrw And 8) <> 0 And Errincorso(3) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text &= Errmisura & vbCrLf
                                Errincorso(3) = True
                            ElseIf (outrw And 8) = 0 Then
                                Errincorso(3) = False
                            End If

                            If (outrw And 16) <> 0 And Errincorso(4) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text &= ErrsensNo & vbCrLf
                                Errincorso(4) = True
                            ElseIf (outrw And 16) = 0 Then
                                Errincorso(4) = False
                            End If

                            If (outrw And 32) <> 0 And Errincorso(5) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text &= Errfw & vbCrLf
                                Errincorso(5) = True
                            ElseIf (outrw And 32) = 0 Then
                                Errincorso(5) = False
                            End If

                            If (outrw And 64) <> 0 And Errincorso(6) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text &= ErrTsens & vbCrLf
                                Errincorso(6) = True
                            ElseIf (outrw And 64) = 0 Then
                                Errincorso(6) = False
                            End If

                            If (outrw And 128) <> 0 And Errincorso(7) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text &= ErrTdevice & vbCrLf
                                Errincorso(7) = True
                            ElseIf (outrw And 128) = 0 Then
                                Errincorso(7) = False
                            End If

                            ' After the latch updates, every set bit from 0 to 7 has its latch
                            ' true. This case therefore arises only when just bits above 7 are
                            ' set, for example outrw = 256, which shows "- - -".
                            If outrw <> 0 And Errincorso(0) = False And Errincorso(1) = False And Errincorso(2) = False And Errincorso(3) = False And Errincorso(4) = False And Errincorso(5) = False And Errincorso(6) = False And Errincorso(7) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text = "- - -"
                            End If

                            'controlli latch accensione
                            FrmEvominiSer.Txtonlineersistema.Refresh()
                            ' Latches 0, 1, 2 and 4 blank the three temperature labels, and the
                            ' same four latches gate the temperature display in Case 3.
                            If Errincorso(0) = True Or Errincorso(1) = True Or Errincorso(2) = True Or Errincorso(4) Then
                                FrmEvominiSer.LblOnlineTemp.Text = "- - -"
                                FrmEvominiSer.Lblonlinedwpoint.Text = "- - -"
                                FrmEvominiSer.LblonlineTMin.Text = "- - -"
                            End If

                        Case 3
                            'Lettura LastRead Temperature only if thres. and basic error are off

                            If Errincorso(0) = False And Errincorso(1) = False And Errincorso(2) = False And Errincorso(4) = False Then
                                ' Registers are read as signed: values above 32768 have 65536
                                ' subtracted, and 32768 itself stays positive. For example, &HFF38
                                ' = 65336 becomes -200, which shows as -20.0 °C or -4.0 °F.
                                If messaggio((i + 2)) * 256 + messaggio(i + 3) > 32768 Then
                                    outrw = messaggio((i + 2)) * 256 + messaggio(i + 3) - 65536 'per valori negativi
                                Else
                                    outrw = messaggio((i + 2)) * 256 + messaggio(i + 3)
                                End If

                                ' The register holds tenths of a degree. A raw value of 250 shows
                                ' as 25.0 °C or 77.0 °F. The Kelvin path adds 273.15 before
                                ' formatting to one decimal.
                                If Gradi = CheckGradi.centigrado Then
                                    FrmEvominiSer.LblOnlineTemp.Text = Format((Math.Round(outrw / 10, 1)), "0.0")
                                ElseIf Gradi = CheckGradi.Fahrenheit Then
                                    FrmEvominiSer.LblOnlineTemp.Text = Format(((Math.Round(outrw / 10, 1)) * 1.8 + 32), "0.0")
                                ElseIf Gradi = CheckGradi.Kelvin Then
                                    FrmEvominiSer.LblOnlineTemp.Text = Format(((Math.Round(outrw / 10, 1)) + 273.15), "0.0")
                                End If

                                FrmEvominiSer.LblOnlineTemp.Refresh()
                            End If
                        ' Case 11 is not gated by the latches. Because it comes after Case 1 in
                        ' the loop, a value here replaces any "- - -" that Case 1 set on TMin in
                        ' the same call.
                        Case 11
                            If messaggio((i + 2)) * 256 + messaggio(i + 3) > 32768 Then
                                outrw = messaggio((i + 2)) * 256 + messaggio(i + 3) - 65536 'per valori negativi
                            Else
                                outrw = messaggio((i + 2)) * 256 + messaggio(i + 3)
                            End If

                            If Gradi = CheckGradi.centigrado Then
                                FrmEvominiSer.LblonlineTMin.Text = Format((Math.Round(outrw / 10, 1)), "0.0")
                            ElseIf Gradi = CheckGradi.Fahrenheit Then
                                FrmEvominiSer.LblonlineTMin.Text = Format(((Math.Round(outrw / 10, 1)) * 1.8 + 32), "0.0")
                            ElseIf Gradi = CheckGradi.Kelvin Then
                                FrmEvominiSer.LblonlineTMin.Text = Format(((Math.Round(outrw / 10, 1)) + 273.15), "0.0")
                            End If

                            FrmEvominiSer.LblonlineTMin.Refresh()

                    End Select
                Next
            Else
                ' On a communication failure the code sets latch 8 and blanks the labels. Exit
                ' Function then returns the "Err.mb" text assigned to the function name.
                Errincorso(8) = True
                ReadvalueonlineRTD = "Err.mb: " & OutErMb
                FrmEvominiSer.LblOnlineTemp.Text = "- - -"
                FrmEvominiSer.Lblonlinedwpoint.Text = "- - -"
                FrmEvominiSer.LblonlineTMin.Text = "- - -"
                FrmEvominiSer.Txtonlineersistema.Text = "Err. Com."
                FrmEvominiSer.Txtonlineersistema.BackColor = Color.Red
                Errfunz = True
                Exit Function
            End If

        Catch ex As Exception
            ' An exception returns the full exception text, not an "Err.mb" code.
            Dim myerr As String = ex.ToString
            Errfunz = True
            Return myerr

        End Try


        Errfunz = False
        Return "OK"
    End Function

    ''' <summary>
    ''' Decodes the status word the same way as ReadvalueonlineRTD but requests only two registers,
    ''' the status and the temperature. It uses latches 0 to 6 to blank the labels and to gate the
    ''' temperature, also blanks TMax, and does not touch Errincorso(8).
    ''' </summary>
    Function ReadTempRTD(ByVal add As Int16) As String
        Dim outrw As Double ' valore letto nel registro
        Dim i As Integer
        Try
            'Errori di sistema ( 1 registro ) + TL TH (2 registri)
            ModbusFunction.Modbus_Read_Input_Register(messaggio, add, Sensore.StartAddProcessdata, 2, "Read Err system + temperature")
            ' With a count of 2 the expected byte count is 4, which gives i = 1 and 3, so Case 1
            ' and Case 3 are reached.
            OutErMb = ModbusFunction.GestioneErMb(4)

            If OutErMb = 0 Then

                'Errori System
                For i = 1 To messaggio(2) Step 2
                    Select Case i
                        Case 1
                            outrw = messaggio((i + 2)) * 256 + messaggio(i + 3)
                            If outrw <> 0 And FrmEvominiSer.Txtonlineersistema.BackColor = Color.Green Then
                                FrmEvominiSer.Txtonlineersistema.BackColor = Color.Red
                                FrmEvominiSer.Txtonlineersistema.Text = ""
                            ElseIf outrw = 0 Then
                                FrmEvominiSer.Txtonlineersistema.BackColor = Color.Green
                                FrmEvominiSer.Txtonlineersistema.Text = "OK"
                            End If

                            'LATCH
                            If (outrw And 1) <> 0 And Errincorso(0) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text &= Errcc & vbCrLf
                                Errincorso(0) = True
                            ElseIf (outrw And 1) = 0 Then
                                Errincorso(0) = False
                            End If

                            If (outrw And 2) <> 0 And Errincorso(1) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text &= Erreeprom & vbCrLf
                                Errincorso(1) = True
                            ElseIf (outrw And 2) = 0 Then
                                Errincorso(1) = False
                            End If

                            If (outrw And 4) <> 0 And Errincorso(2) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text &= ErrSensNoConn & vbCrLf
                                Errincorso(2) = True
                            ElseIf (outrw And 4) = 0 Then
                                Errincorso(2) = False
                            End If

                            If (outrw And 8) <> 0 And Errincorso(3) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text &= Errmisura & vbCrLf
                                Errincorso(3) = True
                            ElseIf (outrw And 8) = 0 Then
                                Errincorso(3) = False
                            End If

                            If (outrw And 16) <> 0 And Errincorso(4) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text &= ErrsensNo & vbCrLf
                                Errincorso(4) = True
                            ElseIf (outrw And 16) = 0 Then
                                Errincorso(4) = False
                            End If

                            If (outrw And 32) <> 0 And Errincorso(5) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text &= Errfw & vbCrLf
                                Errincorso(5) = True
                            ElseIf (outrw And 32) = 0 Then
                                Errincorso(5) = False
                            End If

                            If (outrw And 64) <> 0 And Errincorso(6) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text &= ErrTsens & vbCrLf
                                Errincorso(6) = True
                            ElseIf (outrw And 64) = 0 Then
                                Errincorso(6) = False
                            End If

                            If (outrw And 128) <> 0 And Errincorso(7) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text &= ErrTdevice & vbCrLf
                                Errincorso(7) = True
                            ElseIf (outrw And 128) = 0 Then
                                Errincorso(7) = False
                            End If

                            If outrw <> 0 And Errincorso(0) = False And Errincorso(1) = False And Errincorso(2) = False And Errincorso(3) = False And Errincorso(4) = False And Errincorso(5) = False And Errincorso(6) = False And Errincorso(7) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text = "- - -"
                            End If

                            'controlli latch accensione
                            FrmEvominiSer.Txtonlineersistema.Refresh()
                            ' All seven latches 0 to 6 count here, whereas ReadvalueonlineRTD uses
                            ' only 0, 1, 2 and 4. Latch 7 alone neither blanks the labels nor
                            ' hides the temperature.
                            If Errincorso(0) = True Or Errincorso(1) = True Or Errincorso(2) = True Or Errincorso(3) = True Or Errincorso(4) = True Or Errincorso(5) = True Or Errincorso(6) = True Then
                                FrmEvominiSer.LblOnlineTemp.Text = "- - -"
                                FrmEvominiSer.LblonlineTMax.Text = "- - -"
                                FrmEvominiSer.LblonlineTMin.Text = "- - -"
                            End If

                        Case 3
                            If Errincorso(0) = False And Errincorso(1) = False And Errincorso(2) = False And Errincorso(3) = False And Errincorso(4) = False And Errincorso(5) = False And Errincorso(6) = False Then
                                If messaggio((i + 2)) * 256 + messaggio(i + 3) > 32768 Then
                                    outrw = messaggio((i + 2)) * 256 + messaggio(i + 3) - 65536 'per valori negativi
                                Else
                                    outrw = messaggio((i + 2)) * 256 + messaggio(i + 3)
                                End If

                                If Gradi = CheckGradi.centigrado Then
                                    FrmEvominiSer.LblOnlineTemp.Text = Format((Math.Round(outrw / 10, 1)), "0.0")
                                ElseIf Gradi = CheckGradi.Fahrenheit Then
                                    FrmEvominiSer.LblOnlineTemp.Text = Format(((Math.Round(outrw / 10, 1)) * 1.8 + 32), "0.0")
                                ElseIf Gradi = CheckGradi.Kelvin Then
                                    FrmEvominiSer.LblOnlineTemp.Text = Format(((Math.Round(outrw / 10, 1)) + 273.15), "0.0")
                                End If

                                FrmEvominiSer.LblOnlineTemp.Refresh()
                            End If

                    End Select
                Next

            Else
                ' Unlike ReadvalueonlineRTD, this failure path does not set Errincorso(8).
                ReadTempRTD = "Err.mb: " & OutErMb
                FrmEvominiSer.LblOnlineTemp.Text = "- - -"
                FrmEvominiSer.LblonlineTMax.Text = "- - -"
                FrmEvominiSer.LblonlineTMin.Text = "- - -"
                FrmEvominiSer.Txtonlineersistema.Text = "Err. Com."
                FrmEvominiSer.Txtonlineersistema.BackColor = Color.Red
                Errfunz = True
                Exit Function
            End If

        Catch ex As Exception
            Dim myerr As String = ex.ToString
            Errfunz = True
            Return myerr

        End Try


        Errfunz = False
        Return "OK"
    End Function

    ''' <summary>
    ''' Reads the user-parameter registers, infers the sensor type and wire count from the model and
    ''' the nominal resistance, then fills the limit, correction, resistance and bias fields in the
    ''' chosen units. If the resistance is outside both accepted bands, it writes a default pair and
    ''' reads again. Returns the model number as text, or an "Err.mb" or exception text.
    ''' </summary>
    Function ReadEvoserRTDParameter(ByVal add As Int16) As String
        Dim CalHigh As Integer
        Dim CalLow As Integer

        ' The result slots are: 0 model, 1 first 32-bit value / 1000, 2 low limit, 3 high limit, 4
        ' correction type, 5 to 8 correction temperatures, 9 second 32-bit value / 1000, 10 bias.
        Dim result(10) As Double
        Dim i As Integer

        Do
            ' ErrMb is checked straight after the read, before GestioneErMb, and it is cleared
            ' before returning so that the next call starts clean.
            ModbusFunction.Modbus_Read_Input_Register(messaggio, add, Sensore.StartuserData, Sensore.LenuserData, "lettura Parametri utente")
            If ErrMb = True Then
                ReadEvoserRTDParameter = "Err.mb: " & OutErMb
                ErrMb = False
                Errfunz = True
                Exit Function
            End If
            OutErMb = ModbusFunction.GestioneErMb(4)
            Try
                If OutErMb = 0 Then
                    For i = 1 To messaggio(2) Step 2
                        Select Case i
                            Case 1
                                'valore modello
                                result(0) = messaggio((i + 2)) * 256 + messaggio(i + 3)
                                ' The model is also stored in ModelloEvmserRTD, rounded to a whole
                                ' number.
                                ModelloEvmserRTD = Math.Round(result(0))
                            Case 3
                                'valore revisione FW: non lo visualizziamo nella versione evmser del pc

                            Case 5
                                'valore calibrazione resistenza parte prima
                                CalHigh = messaggio((i + 2)) * 256 + messaggio(i + 3)

                            Case 7
                                'valore calibrazione resistenza parte seconda
                                CalLow = messaggio((i + 2)) * 256 + messaggio(i + 3)
                                ' The two registers form a 32-bit value, high register first,
                                ' scaled by 1/1000. For example, high 1 and low 34464 give 65536 +
                                ' 34464 = 100000, which is 100.000.
                                result(1) = (CalHigh * 65536 + CalLow) / 1000
                            Case 9
                                'valore Lowlimit sensore
                                If messaggio((i + 2)) * 256 + messaggio(i + 3) > 32768 Then
                                    ' This is the same signed tenths rule used for every
                                    ' temperature slot: the low limit, the high limit, the four
                                    ' correction values and the bias.
                                    CalHigh = messaggio((i + 2)) * 256 + messaggio(i + 3) - 65536  'per valori negativi
                                Else
                                    CalHigh = messaggio((i + 2)) * 256 + messaggio(i + 3)
                                End If
                                result(2) = CalHigh / 10

                            Case 11
                                'valore HighLimit sensore
                                If messaggio((i + 2)) * 256 + messaggio(i + 3) > 32768 Then
                                    CalHigh = messaggio((i + 2)) * 256 + messaggio(i + 3) - 65536 'per valori negativi
                                Else
                                    CalHigh = messaggio((i + 2)) * 256 + messaggio(i + 3)
                                End If
                                result(3) = CalHigh / 10

                            ' The raw correction type is kept unscaled and mapped to a radio
                            ' button after the loop.
                            Case 13
                                'valore correction type: nocorr, err sens, and err sist.
                                result(4) = messaggio((i + 2)) * 256 + messaggio(i + 3)


                            Case 15
                                'valore Tlow error correction
                                If messaggio((i + 2)) * 256 + messaggio(i + 3) > 32768 Then
                                    CalHigh = messaggio((i + 2)) * 256 + messaggio(i + 3) - 65536 'per valori negativi
                                Else
                                    CalHigh = messaggio((i + 2)) * 256 + messaggio(i + 3)
                                End If
                                result(5) = CalHigh / 10

                            Case 17
                                'valore T high error correction
                                If messaggio((i + 2)) * 256 + messaggio(i + 3) > 32768 Then
                                    CalHigh = messaggio((i + 2)) * 256 + messaggio(i + 3) - 65536 'per valori negativi
                                Else
                                    CalHigh = messaggio((i + 2)) * 256 + messaggio(i + 3)
                                End If
                                result(6) = CalHigh / 10

                            Case 19
                                'valore correction value@Tlow
                                If messaggio((i + 2)) * 256 + messaggio(i + 3) > 32768 Then
                                    CalHigh = messaggio((i + 2)) * 256 + messaggio(i + 3) - 65536 'per valori negativi
                                Else
                                    CalHigh = messaggio((i + 2)) * 256 + messaggio(i + 3)
                                End If
                                result(7) = CalHigh / 10

                            Case 21
                                'valore correction value@Thigh
                                If messaggio((i + 2)) * 256 + messaggio(i + 3) > 32768 Then
                                    CalHigh = messaggio((i + 2)) * 256 + messaggio(i + 3) - 65536 'per valori negativi
                                Else
                                    CalHigh = messaggio((i + 2)) * 256 + messaggio(i + 3)
                                End If
                                result(8) = CalHigh / 10

                            Case 23
                                'valore calibrazione resistenza prima parte
                                CalHigh = messaggio((i + 2)) * 256 + messaggio(i + 3)
                            Case 25
                                'valore calibrazione resistenza seconda parte
                                CalLow = messaggio((i + 2)) * 256 + messaggio(i + 3)
                                result(9) = (CalHigh * 65536 + CalLow) / 1000
                            Case 27
                                'valore bias su temperatura
                                If messaggio((i + 2)) * 256 + messaggio(i + 3) > 32768 Then
                                    CalHigh = messaggio((i + 2)) * 256 + messaggio(i + 3) - 65536 'per valori negativi
                                Else
                                    CalHigh = messaggio((i + 2)) * 256 + messaggio(i + 3)
                                End If
                                result(10) = CalHigh / 10

                        End Select
                    Next
                Else
                    ReadEvoserRTDParameter = "Err.mb: " & OutErMb
                    Errfunz = True
                    Exit Function
                End If

            Catch ex As Exception
                Dim myerr As String = ex.ToString
                Errfunz = True
                Return myerr

            End Try
            ' Accepted nominal values are 99 to 101 and 990 to 1010. Within a band, model 12, 13
            ' or 14 selects wire index 0, 1 or 2. Models 22 to 24 apply only to the 100 band. Any
            ' other model keeps the current combo selection, but the loop still exits.
            If (result(1) >= 990 And result(1) <= 1010) Or (result(1) >= 99 And result(1) <= 101) Then
                'PT100, 2W -> 100 ohm +R
                If result(1) >= 99 And result(1) <= 101 And result(0) = 12 Then
                    FrmEvominiSer.CmbSensortype_evmser.SelectedIndex = 0
                    FrmEvominiSer.CmbSensorwire_evmser.SelectedIndex = 0
                ElseIf result(1) >= 99 And result(1) <= 101 And result(0) = 13 Then
                    FrmEvominiSer.CmbSensortype_evmser.SelectedIndex = 0
                    FrmEvominiSer.CmbSensorwire_evmser.SelectedIndex = 1
                ElseIf result(1) >= 99 And result(1) <= 101 And result(0) = 14 Then
                    FrmEvominiSer.CmbSensortype_evmser.SelectedIndex = 0
                    FrmEvominiSer.CmbSensorwire_evmser.SelectedIndex = 2
                    'PT1000, 2W -> 1000 ohm +R
                ElseIf result(1) >= 990 And result(1) <= 1010 And result(0) = 12 Then
                    FrmEvominiSer.CmbSensortype_evmser.SelectedIndex = 1
                    FrmEvominiSer.CmbSensorwire_evmser.SelectedIndex = 0
                ElseIf result(1) >= 990 And result(1) <= 1010 And result(0) = 13 Then
                    FrmEvominiSer.CmbSensortype_evmser.SelectedIndex = 1
                    FrmEvominiSer.CmbSensorwire_evmser.SelectedIndex = 1
                ElseIf result(1) >= 990 And result(1) <= 1010 And result(0) = 14 Then
                    FrmEvominiSer.CmbSensortype_evmser.SelectedIndex = 1
                    FrmEvominiSer.CmbSensorwire_evmser.SelectedIndex = 2
                ElseIf result(1) >= 99 And result(1) <= 101 And result(0) = 22 Then
                    FrmEvominiSer.CmbSensortype_evmser.SelectedIndex = 2
                    FrmEvominiSer.CmbSensorwire_evmser.SelectedIndex = 0
                ElseIf result(1) >= 99 And result(1) <= 101 And result(0) = 23 Then
                    FrmEvominiSer.CmbSensortype_evmser.SelectedIndex = 2
                    FrmEvominiSer.CmbSensorwire_evmser.SelectedIndex = 1
                ElseIf result(1) >= 99 And result(1) <= 101 And result(0) = 24 Then
                    FrmEvominiSer.CmbSensortype_evmser.SelectedIndex = 2
                    FrmEvominiSer.CmbSensorwire_evmser.SelectedIndex = 2
                End If

                ' Sensor type index 0 or 2 shows the resistance with two decimals, for example
                ' 100.00. Any other index shows one decimal, for example 1000.0.
                If FrmEvominiSer.CmbSensortype_evmser.SelectedIndex = 0 Or FrmEvominiSer.CmbSensortype_evmser.SelectedIndex = 2 Then
                    FrmEvominiSer.TxtRes_evmser.Text = Format((Math.Round(result(1), 2)), "0.00")
                Else
                    FrmEvominiSer.TxtRes_evmser.Text = Format((Math.Round(result(1), 1)), "0.0")
                End If

                ' Setting SelectionLength to 0 removes any text highlight the new selection left
                ' in the combos.
                FrmEvominiSer.CmbSensortype_evmser.SelectionLength = 0
                FrmEvominiSer.CmbSensorwire_evmser.SelectionLength = 0
                ' An in-band value is the only way out of the Do loop. Every other exit is a
                ' return on an error.
                Exit Do
            End If

            ' Out of band: after the warning, the code writes 1 and 34464 to registers 202-203 at
            ' the global Address, not at add. As a high/low pair these make 100000, which the
            ' /1000 rule used for result(1) reads as 100.000. The loop then reads the parameters
            ' again.
            MsgBox(MexevmRTDptxErr, MsgBoxStyle.Exclamation, MsgboxTitle)


            ' salvo il calibrationWordin RAM con il valore 0001 = verr.mb=3

            Dim writeword(1) As Integer
            writeword(0) = 1
            writeword(1) = 34464
            ' scrive in RAM
            ModbusFunction.Modbus_Write_Multiple_Registers(messaggio, Address, 202, 2, writeword) 'scrittura dei dati

            ' A failed write ends the function with the download failure message and the "Err.mb"
            ' text.
            If ErrMb = True Then
                MsgBox(mexmsgerrdownsrec_ko, MsgBoxStyle.Exclamation, MsgboxTitle)
                ReadEvoserRTDParameter = "Err.mb: " & OutErMb
                ErrMb = False
                Errfunz = True
                Exit Function
            End If
        Loop


        ' The code converts each temperature for display. °C is rounded to one decimal. °F is x *
        ' 1.8 + 32, so -20.0 becomes -4.0. Kelvin adds 273.15 and is stored rounded to two
        ' decimals, but the text formats the value rounded to one decimal with "0.00", so its last
        ' digit is always 0.
        If Gradi = CheckGradi.centigrado Then
            result(2) = Math.Round(result(2), 1)
            FrmEvominiSer.TxtLlimit_evmser.Text = Format((Math.Round(result(2), 1)), "0.0") 'stampo sul box di testo
        ElseIf Gradi = CheckGradi.Fahrenheit Then
            result(2) = Math.Round(result(2) * 1.8 + 32, 1)
            FrmEvominiSer.TxtLlimit_evmser.Text = Format((Math.Round(result(2), 1)), "0.0") 'stampo sul box di testo
        ElseIf Gradi = CheckGradi.Kelvin Then
            result(2) = Math.Round(result(2) + 273.15, 2)
            FrmEvominiSer.TxtLlimit_evmser.Text = Format((Math.Round(result(2), 1)), "0.00") 'stampo sul box di testo
        End If


        If Gradi = CheckGradi.centigrado Then
            result(3) = Math.Round(result(3), 1)
            FrmEvominiSer.TxtHlimit_evmser.Text = Format((Math.Round(result(3), 1)), "0.0") 'stampo sul box di testo
        ElseIf Gradi = CheckGradi.Fahrenheit Then
            result(3) = Math.Round(result(3) * 1.8 + 32, 1)
            FrmEvominiSer.TxtHlimit_evmser.Text = Format((Math.Round(result(3), 1)), "0.0") 'stampo sul box di testo
        ElseIf Gradi = CheckGradi.Kelvin Then
            result(3) = Math.Round(result(3) + 273.15, 2)
            FrmEvominiSer.TxtHlimit_evmser.Text = Format((Math.Round(result(3), 1)), "0.00") 'stampo sul box di testo
        End If

        ' Correction types 0 to 3 select a radio button and set CorrectionTypeRTD. Any other value
        ' leaves both unchanged.
        If result(4) = 0 Then
            FrmEvominiSer.RBtn_Nocorr_evmser.Checked = True
            CorrectionTypeRTD = 0
        ElseIf result(4) = 1 Then
            FrmEvominiSer.RBtn_CorrErrSens_evmser.Checked = True
            CorrectionTypeRTD = 1
        ElseIf result(4) = 2 Then
            FrmEvominiSer.RBtn_CorrErrSist_evmser.Checked = True
            CorrectionTypeRTD = 2
        ElseIf result(4) = 3 Then

            FrmEvominiSer.RBtnoffsetevmRTD.Checked = True

            CorrectionTypeRTD = 3
        End If

        If Gradi = CheckGradi.centigrado Then
            result(5) = Math.Round(result(5), 1)
            FrmEvominiSer.TxtCorrErr_TrefL_evmser.Text = Format((Math.Round(result(5), 1)), "0.0") 'stampo sul box di testo
        ElseIf Gradi = CheckGradi.Fahrenheit Then
            result(5) = Math.Round(result(5) * 1.8 + 32, 1)
            FrmEvominiSer.TxtCorrErr_TrefL_evmser.Text = Format((Math.Round(result(5), 1)), "0.0") 'stampo sul box di testo
        ElseIf Gradi = CheckGradi.Kelvin Then
            result(5) = Math.Round(result(5) + 273.15, 2)
            FrmEvominiSer.TxtCorrErr_TrefL_evmser.Text = Format((Math.Round(result(5), 1)), "0.00") 'stampo sul box di testo
        End If

        If Gradi = CheckGradi.centigrado Then
            result(6) = Math.Round(result(6), 1)
            FrmEvominiSer.TxtCorrErr_TrefH_evmser.Text = Format((Math.Round(result(6), 1)), "0.0") 'stampo sul box di testo
        ElseIf Gradi = CheckGradi.Fahrenheit Then
            result(6) = Math.Round(result(6) * 1.8 + 32, 1)
            FrmEvominiSer.TxtCorrErr_TrefH_evmser.Text = Format((Math.Round(result(6), 1)), "0.0") 'stampo sul box di testo
        ElseIf Gradi = CheckGradi.Kelvin Then
            result(6) = Math.Round(result(6) + 273.15, 2)
            FrmEvominiSer.TxtCorrErr_TrefH_evmser.Text = Format((Math.Round(result(6), 1)), "0.00") 'stampo sul box di testo
        End If

        If Gradi = CheckGradi.centigrado Then
            result(7) = Math.Round(result(7), 1)
            FrmEvominiSer.TxtCorrErr_TL_evmser.Text = Format((Math.Round(result(7), 1)), "0.0") 'stampo sul box di testo
        ElseIf Gradi = CheckGradi.Fahrenheit Then
            result(7) = Math.Round(result(7) * 1.8 + 32, 1)
            FrmEvominiSer.TxtCorrErr_TL_evmser.Text = Format((Math.Round(result(7), 1)), "0.0") 'stampo sul box di testo
        ElseIf Gradi = CheckGradi.Kelvin Then
            result(7) = Math.Round(result(7) + 273.15, 2)
            FrmEvominiSer.TxtCorrErr_TL_evmser.Text = Format((Math.Round(result(7), 1)), "0.00") 'stampo sul box di testo
        End If

        If Gradi = CheckGradi.centigrado Then
            result(8) = Math.Round(result(8), 1)
            FrmEvominiSer.TxtCorrErr_TH_evmser.Text = Format((Math.Round(result(8), 1)), "0.0") 'stampo sul box di testo
        ElseIf Gradi = CheckGradi.Fahrenheit Then
            result(8) = Math.Round(result(8) * 1.8 + 32, 1)
            FrmEvominiSer.TxtCorrErr_TH_evmser.Text = Format((Math.Round(result(8), 1)), "0.0") 'stampo sul box di testo
        ElseIf Gradi = CheckGradi.Kelvin Then
            result(8) = Math.Round(result(8) + 273.15, 2)
            FrmEvominiSer.TxtCorrErr_TH_evmser.Text = Format((Math.Round(result(8), 1)), "0.00") 'stampo sul box di testo
        End If

        ' The second 32-bit value is shown with two decimals, and the bias is shown with one
        ' decimal.
        FrmEvominiSer.Txt40ohm_evmser.Text = Format(Math.Round(result(9), 2), "0.00")
        FrmEvominiSer.TxtBiasTevmserRTD.Value = Format(Math.Round(result(10), 1), "0.0")
        ' The return value is the model number as text, for example "12".
        ReadEvoserRTDParameter = result(0).ToString
        Errfunz = False
    End Function
    ''' <summary>
    ''' Reads two registers from fixed address 105 and shows them in TxtCrcevmserRTD as one 8-digit
    ''' hex CRC. Returns the high half as decimal text, or an "Err.mb" or exception text.
    ''' </summary>
    Function ReadEvoserRTDParameterCRC(ByVal add As Int16) As String
        Dim CalHigh As Integer
        Dim CalLow As Integer
        Dim i As Integer
        ' As in the other readers, ErrMb is tested and cleared before GestioneErMb decodes the
        ' reply.
        ModbusFunction.Modbus_Read_Input_Register(messaggio, add, 105, 2, "lettura Parametri CRC 32")
        If ErrMb = True Then
            ReadEvoserRTDParameterCRC = "Err.mb: " & OutErMb
            ErrMb = False
            Errfunz = True
            Exit Function
        End If
        OutErMb = ModbusFunction.GestioneErMb(4)
        Dim risCRC As String

        Try
            If OutErMb = 0 Then
                For i = 1 To messaggio(2) Step 2
                    Select Case i
                        Case 1
                            'valore crc32 calcolato prima parte
                            CalHigh = messaggio((i + 2)) * 256 + messaggio(i + 3)
                        Case 3
                            'valore crc32 calcolato seconda parte
                            CalLow = messaggio((i + 2)) * 256 + messaggio(i + 3)
                            ' Hex does not pad with zeros, so each half is padded to 4
                            ' digits. Example: high &H12AB and low &HCD give "12AB00CD", not
                            ' "12ABCD".
                            risCRC = Hex(CalHigh).PadLeft(4, "0"c) & Hex(CalLow).PadLeft(4, "0"c)
                            FrmEvominiSer.TxtCrcevmserRTD.Text = risCRC

                    End Select
                Next
            Else
                ReadEvoserRTDParameterCRC = "Err.mb: " & OutErMb
                Errfunz = True
                Exit Function
            End If

        Catch ex As Exception
            Dim myerr As String = ex.ToString
            Errfunz = True
            Return myerr

        End Try

        ' The high half is returned in decimal, so &H12AB returns "4779".
        ReadEvoserRTDParameterCRC = CalHigh.ToString
        Errfunz = False
    End Function

    ''' <summary>
    ''' Reads the sensor-limit registers. It enables or locks the sensor fields from the lock flag,
    ''' shows the two Kelvin-based lock limits in the chosen units, and joins three model registers
    ''' into TxtCPIrtd.
    ''' </summary>
    Function ReadEvoserRTDsensorLimit(ByVal add As Int16) As String
        Dim CalHigh As Integer
        Dim CalLow As Integer
        Dim i As Integer
        Dim moddespl As String = ""

        ModbusFunction.Modbus_Read_Input_Register(messaggio, add, Sensore.SensorLimit, Sensore.LenSensorLimit, "lettura Parametri sensor limit")
        If ErrMb = True Then
            ReadEvoserRTDsensorLimit = "Err.mb: " & OutErMb
            ErrMb = False
            Errfunz = True
            Exit Function
        End If
        OutErMb = ModbusFunction.GestioneErMb(4)
        Try
            If OutErMb = 0 Then
                For i = 1 To messaggio(2) Step 2
                    Select Case i
                        Case 1
                            '' contiene il lockSensor
                            CalHigh = messaggio((i + 2)) * 256 + messaggio(i + 3)
                            ' lockSensor = 1 disables the sensor type, wire and resistance fields
                            ' and removes them from the tab order. Any other value enables them.
                            lockSensor = CalHigh
                            If lockSensor = 1 Then 'caso dell'abilitazione della combo box
                                FrmEvominiSer.CmbSensortype_evmser.Enabled = False
                                FrmEvominiSer.CmbSensorwire_evmser.Enabled = False
                                FrmEvominiSer.TxtRes_evmser.Enabled = False
                                FrmEvominiSer.CmbSensortype_evmser.TabStop = False
                                FrmEvominiSer.CmbSensorwire_evmser.TabStop = False
                                FrmEvominiSer.TxtRes_evmser.TabStop = False
                            Else
                                FrmEvominiSer.CmbSensortype_evmser.Enabled = True
                                FrmEvominiSer.CmbSensorwire_evmser.Enabled = True
                                FrmEvominiSer.TxtRes_evmser.Enabled = True
                                FrmEvominiSer.CmbSensortype_evmser.TabStop = True
                                FrmEvominiSer.CmbSensorwire_evmser.TabStop = True
                                FrmEvominiSer.TxtRes_evmser.TabStop = True

                            End If

                            FrmEvominiSer.CmbSensorwire_evmser.SelectionLength = 0
                        Case 3
                            'valore riferito al modello prima parte
                            CalHigh = messaggio((i + 2)) * 256 + messaggio(i + 3)

                        Case 5
                            'valore riferito al modello seconda parte
                            CalLow = messaggio((i + 2)) * 256 + messaggio(i + 3)
                            ' The limits are 32-bit values / 1000 in Kelvin. For example, high 4
                            ' and low 11006 give 262144 + 11006 = 273150, which is 273.15 K. That
                            ' shows as 0.0 °C or 32.0 °F.
                            limLlock = (CalHigh * 65536 + CalLow) / 1000

                            If Gradi = CheckGradi.centigrado Then
                                FrmEvominiSer.TxtLlimitlock_evmser.Text = Format((Math.Round(limLlock - 273.15, 1)), "0.0") 'stampo sul box di testo
                            ElseIf Gradi = CheckGradi.Fahrenheit Then
                                FrmEvominiSer.TxtLlimitlock_evmser.Text = Format((Math.Round((limLlock - 273.15) * 1.8 + 32, 1)), "0.0") 'stampo sul box di testo
                            ElseIf Gradi = CheckGradi.Kelvin Then
                                FrmEvominiSer.TxtLlimitlock_evmser.Text = Format((Math.Round(limLlock, 2)), "0.00") 'stampo sul box di testo
                            End If

                        Case 7
                            'valore riferito al modello prima parte
                            CalHigh = messaggio((i + 2)) * 256 + messaggio(i + 3)

                        Case 9
                            'valore riferito al modello seconda parte
                            CalLow = messaggio((i + 2)) * 256 + messaggio(i + 3)
                            limHlock = (CalHigh * 65536 + CalLow) / 1000

                            If Gradi = CheckGradi.centigrado Then
                                FrmEvominiSer.TxtHlimitlock_evmser.Text = Format((Math.Round(limHlock - 273.15, 1)), "0.0") 'stampo sul box di testo
                            ElseIf Gradi = CheckGradi.Fahrenheit Then
                                FrmEvominiSer.TxtHlimitlock_evmser.Text = Format((Math.Round((limHlock - 273.15) * 1.8 + 32, 1)), "0.0") 'stampo sul box di testo
                            ElseIf Gradi = CheckGradi.Kelvin Then
                                FrmEvominiSer.TxtHlimitlock_evmser.Text = Format((Math.Round(limHlock, 2)), "0.00") 'stampo sul box di testo
                            End If

                        Case 11
                            'valore riferito al modello
                            CalHigh = messaggio((i + 2)) * 256 + messaggio(i + 3)
                            ' Registers 5, 6 and 7 are joined as "a/b-c", so 12, 3 and 7 give
                            ' "12/3-7". TxtCPIrtd is set only when Case 15 is reached.
                            moddespl = CalHigh.ToString

                        Case 13
                            'valore riferito al modello
                            CalHigh = messaggio((i + 2)) * 256 + messaggio(i + 3)
                            moddespl = moddespl & "/" & CalHigh.ToString

                        Case 15
                            'valore riferito al modello
                            CalHigh = messaggio((i + 2)) * 256 + messaggio(i + 3)
                            moddespl = moddespl & "-" & CalHigh.ToString
                            FrmEvominiSer.TxtCPIrtd.Text = moddespl

                    End Select
                Next
            Else
                ReadEvoserRTDsensorLimit = "Err.mb: " & OutErMb
                Errfunz = True
                Exit Function
            End If

        Catch ex As Exception
            Dim myerr As String = ex.ToString
            Errfunz = True
            Return myerr

        End Try

        ' The return value is the last CalHigh, which is register 7's value when the reply covers
        ' it.
        ReadEvoserRTDsensorLimit = CalHigh.ToString
        Errfunz = False
    End Function

    ''' <summary>
    ''' Reads eight registers as a two-character-per-register text and shows it in TxtPoNum, hiding
    ''' the field when the text is blank. On success it returns "0", the default of result.
    ''' </summary>
    Function ReadEvoserPonumber(ByVal add As Int16) As String
        Dim result As Integer
        Dim CalHigh As String = ""
        Dim i As Integer
        ModbusFunction.Modbus_Read_Input_Register(messaggio, add, Sensore.SensorPonum, Sensore.LenPonum, "lettura PO number")
        If ErrMb = True Then
            ReadEvoserPonumber = "Err.mb: " & OutErMb
            ErrMb = False
            Errfunz = True
            Exit Function
        End If
        OutErMb = ModbusFunction.GestioneErMb(4)
        Try
            If OutErMb = 0 Then
                For i = 1 To messaggio(2) Step 2
                    Select Case i
                        Case 1 'lettura PO number prima parte
                            ' Each register gives two characters, high byte first, so the bytes
                            ' &H50 and &H4F give "PO". A high byte of 255 resets the whole text to
                            ' "", which drops the characters gathered from earlier registers. Case
                            ' 13 instead skips that register without a reset.
                            If Not messaggio((i + 2)) = 255 Then
                                CalHigh = Chr(messaggio((i + 2))) & Chr(messaggio((i + 3)))
                            Else
                                CalHigh = ""
                            End If

                        Case 3
                            If Not messaggio((i + 2)) = 255 Then
                                CalHigh = CalHigh & Chr(messaggio((i + 2))) & Chr(messaggio((i + 3)))
                            Else
                                CalHigh = ""
                            End If

                        Case 5
                            If Not messaggio((i + 2)) = 255 Then
                                CalHigh = CalHigh & Chr(messaggio((i + 2))) & Chr(messaggio((i + 3)))
                            Else
                                CalHigh = ""
                            End If
                        Case 7
                            If Not messaggio((i + 2)) = 255 Then
                                CalHigh = CalHigh & Chr(messaggio((i + 2))) & Chr(messaggio((i + 3)))
                            Else
                                CalHigh = ""
                            End If

                        Case 9
                            If Not messaggio((i + 2)) = 255 Then
                                CalHigh = CalHigh & Chr(messaggio((i + 2))) & Chr(messaggio((i + 3)))
                            Else
                                CalHigh = ""
                            End If

                        Case 11
                            If Not messaggio((i + 2)) = 255 Then
                                CalHigh = CalHigh & Chr(messaggio((i + 2))) & Chr(messaggio((i + 3)))
                            Else
                                CalHigh = ""
                            End If
                        Case 13
                            If Not messaggio((i + 2)) = 255 Then
                                CalHigh = CalHigh & Chr(messaggio((i + 2))) & Chr(messaggio((i + 3)))
                            End If
                        Case 15
                            If Not messaggio((i + 2)) = 255 Then
                                CalHigh = CalHigh & Chr(messaggio((i + 2))) & Chr(messaggio((i + 3)))
                            Else
                                CalHigh = ""
                            End If

                    End Select


                    ' Visibility is checked again after every register inside the loop, so the
                    ' final state follows the text after the last register. The field is hidden
                    ' when the text is empty or exactly 16 spaces, which is 8 registers × 2.
                    If CalHigh = "" Or CalHigh = "                " Then
                        FrmEvominiSer.TxtPoNum.Visible = False
                        FrmEvominiSer.LblPoNum.Visible = False
                    Else
                        FrmEvominiSer.TxtPoNum.Text = CalHigh
                        FrmEvominiSer.TxtPoNum.Visible = True
                        FrmEvominiSer.LblPoNum.Visible = True
                    End If


                Next

            Else
                ReadEvoserPonumber = "Err.mb: " & OutErMb
                Errfunz = True
                Exit Function
            End If

        Catch ex As Exception
            Dim myerr As String = ex.ToString
            Errfunz = True
            Return myerr

        End Try

        ReadEvoserPonumber = result.ToString
        Errfunz = False
    End Function
    ''' <summary>
    ''' lettura versione del boot
    ''' </summary>
    ''' <param name="add"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function ReadEvoserVboot(ByVal add As Int16) As String
        Dim result As Integer
        Dim i As Integer
        ModbusFunction.Modbus_Read_Input_Register(messaggio, add, Sensore.SensorBoot, Sensore.LenBoot, "lettura versione boot")
        If ErrMb = True Then
            ReadEvoserVboot = "Err.mb: " & OutErMb
            ErrMb = False
            Errfunz = True
            Exit Function
        End If
        OutErMb = ModbusFunction.GestioneErMb(4)
        Try
            If OutErMb = 0 Then

                ' The version text is built from the first two decimal digits of register 0. A
                ' value of 12 gives "1.2", 105 gives "1.0" because the third digit is dropped, and
                ' 7 gives "7.".
                FrmEvominiSer.TxtVboo.Text = Mid((messaggio(3) * 256 + messaggio(4)).ToString, 1, 1) & "." & Mid((messaggio(3) * 256 + messaggio(4)).ToString, 2, 1)
                ' A high byte of 255 hides the version field and its label. The text is still
                ' written first.
                If messaggio(3) = 255 Then
                    FrmEvominiSer.TxtVboo.Visible = False
                    FrmEvominiSer.LblVboot.Visible = False
                Else
                    FrmEvominiSer.TxtVboo.Visible = True
                    FrmEvominiSer.LblVboot.Visible = True
                End If

            Else
                ReadEvoserVboot = "Err.mb: " & OutErMb
                Errfunz = True
                Exit Function
            End If

        Catch ex As Exception
            Dim myerr As String = ex.ToString
            Errfunz = True
            Return myerr

        End Try

        ' On success the function returns "0", the default of result.
        ReadEvoserVboot = result.ToString
        Errfunz = False
    End Function

    ''' <summary>
    ''' Reads the status word and the temperature, applying the same latches as ReadTempRTD, and
    ''' copies the temperature into the TH box when ReadMax is True or into the TL box otherwise.
    ''' Here Gradi is compared with the numbers 0, 1 and 2.
    ''' </summary>
    Public Function ReadvalueonlineTemp_Correction(ByVal add As Int16, ByVal ReadMax As Boolean) As String
        Dim outrw As Double ' valore letto nel registro
        Dim i As Integer
        'Errori di sistema ( 1 registro ) + TL TH (2 registri)
        ModbusFunction.Modbus_Read_Input_Register(messaggio, add, Sensore.StartAddProcessdata, 2, "lettura valori online errori sistema")
        ' The Modbus read above sits outside the Try, so this function's Catch does not handle an
        ' exception raised there.
        OutErMb = ModbusFunction.GestioneErMb(4)
        Try

            If OutErMb = 0 Then

                'Errori System
                For i = 1 To messaggio(2) Step 2
                    Select Case i
                        Case 1
                            outrw = messaggio((i + 2)) * 256 + messaggio(i + 3)
                            If outrw <> 0 And FrmEvominiSer.Txtonlineersistema.BackColor = Color.Green Then
                                FrmEvominiSer.Txtonlineersistema.BackColor = Color.Red
                                FrmEvominiSer.Txtonlineersistema.Text = ""
                            ElseIf outrw = 0 Then
                                FrmEvominiSer.Txtonlineersistema.BackColor = Color.Green
                                FrmEvominiSer.Txtonlineersistema.Text = "OK"
                            End If

                            'LATCH
                            If (outrw And 1) <> 0 And Errincorso(0) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text &= Errcc & vbCrLf
                                Errincorso(0) = True
                            ElseIf (outrw And 1) = 0 Then
                                Errincorso(0) = False
                            End If

                            If (outrw And 2) <> 0 And Errincorso(1) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text &= Erreeprom & vbCrLf
                                Errincorso(1) = True
                            ElseIf (outrw And 2) = 0 Then
                                Errincorso(1) = False
                            End If

                            If (outrw And 4) <> 0 And Errincorso(2) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text &= ErrSensNoConn & vbCrLf
                                Errincorso(2) = True
                            ElseIf (outrw And 4) = 0 Then
                                Errincorso(2) = False
                            End If

                            If (outrw And 8) <> 0 And Errincorso(3) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text &= Errmisura & vbCrLf
                                Errincorso(3) = True
                            ElseIf (outrw And 8) = 0 Then
                                Errincorso(3) = False
                            End If

                            If (outrw And 16) <> 0 And Errincorso(4) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text &= ErrsensNo & vbCrLf
                                Errincorso(4) = True
                            ElseIf (outrw And 16) = 0 Then
                                Errincorso(4) = False
                            End If

                            If (outrw And 32) <> 0 And Errincorso(5) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text &= Errfw & vbCrLf
                                Errincorso(5) = True
                            ElseIf (outrw And 32) = 0 Then
                                Errincorso(5) = False
                            End If

                            If (outrw And 64) <> 0 And Errincorso(6) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text &= ErrTsens & vbCrLf
                                Errincorso(6) = True
                            ElseIf (outrw And 64) = 0 Then
                                Errincorso(6) = False
                            End If

                            If (outrw And 128) <> 0 And Errincorso(7) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text &= ErrTdevice & vbCrLf
                                Errincorso(7) = True
                            ElseIf (outrw And 128) = 0 Then
                                Errincorso(7) = False
                            End If

                            If outrw <> 0 And Errincorso(0) = False And Errincorso(1) = False And Errincorso(2) = False And Errincorso(3) = False And Errincorso(4) = False And Errincorso(5) = False And Errincorso(6) = False And Errincorso(7) = False Then
                                FrmEvominiSer.Txtonlineersistema.Text = "- - -"
                            End If

                            'controlli latch accensione
                            FrmEvominiSer.Txtonlineersistema.Refresh()
                            If Errincorso(0) = True Or Errincorso(1) = True Or Errincorso(2) = True Or Errincorso(3) = True Or Errincorso(4) = True Or Errincorso(5) = True Or Errincorso(6) = True Then
                                FrmEvominiSer.LblOnlineTemp.Text = "- - -"
                                FrmEvominiSer.LblonlineTMax.Text = "- - -"
                                FrmEvominiSer.LblonlineTMin.Text = "- - -"
                            End If

                        Case 3
                            ' The temperature is copied only while latches 0 to 6 are all clear,
                            ' the same gate as in ReadTempRTD.
                            If Errincorso(0) = False And Errincorso(1) = False And Errincorso(2) = False And Errincorso(3) = False And Errincorso(4) = False And Errincorso(5) = False And Errincorso(6) = False Then
                                If messaggio((i + 2)) * 256 + messaggio(i + 3) > 32768 Then
                                    outrw = messaggio((i + 2)) * 256 + messaggio(i + 3) - 65536 'per valori negativi
                                Else
                                    outrw = messaggio((i + 2)) * 256 + messaggio(i + 3)
                                End If
                                ' The Kelvin branch here formats with one decimal, unlike the
                                ' two-decimal layout used in ReadEvoserRTDParameter.
                                If ReadMax = True Then
                                    If Gradi = 0 Then
                                        FrmEvominiSer.TxtCorrErr_TH_evmser.Text = Format((Math.Round(outrw / 10, 1)), "0.0")
                                    ElseIf Gradi = 1 Then
                                        FrmEvominiSer.TxtCorrErr_TH_evmser.Text = Format((Math.Round(outrw / 10 * 1.8 + 32, 1)), "0.0")
                                    ElseIf Gradi = 2 Then
                                        FrmEvominiSer.TxtCorrErr_TH_evmser.Text = Format((Math.Round(outrw / 10 + 273.15, 1)), "0.0")
                                    End If
                                Else
                                    If Gradi = 0 Then
                                        FrmEvominiSer.TxtCorrErr_TL_evmser.Text = Format((Math.Round(outrw / 10, 1)), "0.0")
                                    ElseIf Gradi = 1 Then
                                        FrmEvominiSer.TxtCorrErr_TL_evmser.Text = Format((Math.Round(outrw / 10 * 1.8 + 32, 1)), "0.0")
                                    ElseIf Gradi = 2 Then
                                        FrmEvominiSer.TxtCorrErr_TL_evmser.Text = Format((Math.Round(outrw / 10 + 273.15, 1)), "0.0")
                                    End If

                                End If
                            End If
                        ' Cases 5, 7 and 9 run only when the reply's byte count reaches 6, 8 or
                        ' 10. The request above asks for 2 registers, which is 4 bytes.
                        Case 5
                            If messaggio((i + 2)) * 256 + messaggio(i + 3) > 32768 Then
                                outrw = messaggio((i + 2)) * 256 + messaggio(i + 3) - 65536 'per valori negativi
                            Else
                                outrw = messaggio((i + 2)) * 256 + messaggio(i + 3)
                            End If

                            If Gradi = 0 Then
                                FrmEvominiSer.LblonlineTMin.Text = Format((Math.Round(outrw / 10, 1)), "0.0")
                            ElseIf Gradi = 1 Then
                                FrmEvominiSer.LblonlineTMin.Text = Format((Math.Round(outrw / 10 * 1.8 + 32, 1)), "0.0")
                            ElseIf Gradi = 2 Then
                                FrmEvominiSer.LblonlineTMin.Text = Format((Math.Round(outrw / 10 + 273.15, 1)), "0.0")
                            End If

                            FrmEvominiSer.LblonlineTMin.Refresh()

                        Case 7
                            If messaggio((i + 2)) * 256 + messaggio(i + 3) > 32768 Then
                                outrw = messaggio((i + 2)) * 256 + messaggio(i + 3) - 65536 'per valori negativi
                            Else
                                outrw = messaggio((i + 2)) * 256 + messaggio(i + 3)
                            End If

                            If Gradi = 0 Then
                                FrmEvominiSer.LblonlineTMax.Text = Format((Math.Round(outrw / 10, 1)), "0.0")
                            ElseIf Gradi = 1 Then
                                FrmEvominiSer.LblonlineTMax.Text = Format((Math.Round(outrw / 10 * 1.8 + 32, 1)), "0.0")
                            ElseIf Gradi = 2 Then
                                FrmEvominiSer.LblonlineTMax.Text = Format((Math.Round(outrw / 10 + 273.15, 1)), "0.0")
                            End If

                            FrmEvominiSer.LblonlineTMax.Refresh()
                        ' The bias is shown only while writebiasT is False. It is converted as a
                        ' temperature difference: °F scales by 9/5 without adding 32, so a raw
                        ' value of 10 shows as 1.0 °C or 1.80 °F, and Kelvin keeps the °C value
                        ' with two decimals.
                        Case 9
                            'bias su temperatura

                            If writebiasT = False Then
                                If messaggio((i + 2)) * 256 + messaggio(i + 3) > 32768 Then
                                    outrw = messaggio((i + 2)) * 256 + messaggio(i + 3) - 65536 'per valori negativi
                                Else
                                    outrw = messaggio((i + 2)) * 256 + messaggio(i + 3)
                                End If

                                If Gradi = 0 Then
                                    FrmEvominiSer.TxtBiasTempevmser.Text = Format((Math.Round(outrw / 10, 1)), "0.0")
                                ElseIf Gradi = 1 Then
                                    FrmEvominiSer.TxtBiasTempevmser.Text = Format((Math.Round(outrw / 10 * 9 / 5, 2)), "0.00")
                                ElseIf Gradi = 2 Then
                                    FrmEvominiSer.TxtBiasTempevmser.Text = Format((Math.Round(outrw / 10, 2)), "0.00")
                                End If
                                FrmEvominiSer.TxtBiasTempevmser.Refresh()
                            End If


                    End Select
                Next

            Else
                ' On a communication failure only the box selected by ReadMax is cleared.
                ReadvalueonlineTemp_Correction = "Err.mb: " & OutErMb
                If ReadMax = True Then
                    FrmEvominiSer.TxtCorrErr_TH_evmser.Text = ""
                Else
                    FrmEvominiSer.TxtCorrErr_TL_evmser.Text = ""
                End If

                Errfunz = True
                Exit Function
            End If

        Catch ex As Exception
            Dim myerr As String = ex.ToString
            Errfunz = True
            Return myerr

        End Try

        Errfunz = False
        Return "OK"
    End Function
End Module
