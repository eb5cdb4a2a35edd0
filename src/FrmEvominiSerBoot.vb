' Drives the firmware update of a serial device from a form that moves through three stages:
' loading an encrypted firmware file, switching the device into its boot loader, then writing,
' optionally reading back and restarting. Btnloadsrec_Click reads the file header and sets
' PublicVar.Devicefilename, which every later step uses to choose between the RTD and I2C
' routines. BtnBoot_Click or Btnbootonly_Click must succeed before BtnAvvia_Click is shown,
' because they put the port and device into boot mode. All port, address and page state is shared
' through PublicVar and the open FrmEvominiSer form.
Imports System.Threading
Imports System.IO
Imports System.ComponentModel

''' <summary>
''' Each step hides the button it was started from and shows the next one, so the visible buttons
''' and check boxes mark where the user is in the update sequence.
''' </summary>
Public Class FrmEvominiSerBoot

    ''' <summary>
    ''' Writes the loaded firmware page by page, optionally reads it back, sends the RTD checksum,
    ''' restarts the device and restores the normal port settings. Any failure jumps to Ripristino,
    ''' which resets the form and closes it. A True value in stato means an error, not success.
    ''' </summary>
    Private Sub BtnAvvia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAvvia.Click
        'Questa procedura effettua tutte le azioni per portare il fw aggiornabile (BOOT PSW) nella ram condivisa 
        Dim rit As String, stato As Boolean = False

        ' SOLO AGGIORNAMENTO FW DA BOOT 
        If PublicVar.pathfilesrec = "" Then
            MsgBox(PublicVar.Filesrecload, MsgBoxStyle.Critical, PublicVar.MsgboxTitle)
            Exit Sub
        End If

        ' The whole form is disabled while the transfer runs, so its buttons cannot start a second
        ' operation. Boot mode always uses one stop bit and no parity.
        LblWpag.Visible = True
        Me.Enabled = False
        PublicVar.Spcom.StopBits = IO.Ports.StopBits.One
        PublicVar.Spcom.Parity = IO.Ports.Parity.None

        Try
            ' Operazione di scrittura FW dal file
            PrgBar.Value = 0
            ' The start address and page count are parsed from the labels filled by the file
            ' loader. If the labels still hold "- - -", CShort or CUShort throws, and the Catch
            ' branch reports the failure. The page counter always restarts at 1 and the active
            ' address at the start address.
            Lblrx.Text = ""

            ' Scrittura fw
            PublicVar.Address = CShort(LbltxtAddress.Text)
            PublicVar.NrPagAttiva = 1
            PublicVar.Addressattivo = PublicVar.Address
            PublicVar.NrPag = CUShort(LbltxtNrPag.Text)

            ' Scrittura nel pro file modbus
            PrgBar.Maximum = PublicVar.NrPag


            ' The write routine is picked by device name: RTD files use ScrividatiRTD, and both
            ' I2C names use Scrividati. For any other name stato stays False and the flow carries
            ' on.
            If PublicVar.Devicefilename = "EvominiSER_RTD" Then stato = EvominiSerRTDfunction.ScrividatiRTD() _
                      Else If PublicVar.Devicefilename = "EvominiSER_I2C" Or PublicVar.Devicefilename = "EvominiSer" Then stato = EvominiSerFunction.Scrividati()

            ' Se errore in scrittura eece esce da routine di programmazione flash
            If stato Then
                ' se errore scrittura eeprom esce
                MsgBox(PublicVar.mexmsgerrdownsrec & CStr(PublicVar.NrPagAttiva), MsgBoxStyle.Critical, PublicVar.MsgboxTitle)
                ' A failed write skips the verify, checksum and restart steps and goes straight to
                ' the form reset. The page number in the message is taken from NrPagAttiva as the
                ' write routine left it.
                GoTo Ripristino
            End If
            'Operazione di controllo
            stato = False
            ' Read-back restarts from the same address and page 1 as the write. Only the RTD and
            ' "EvominiSER_I2C" names have a read routine. For "EvominiSer" stato stays False, so
            ' the check passes.
            If Chkcontrollo.Checked Then
                Lblrx.Text = ""
                Lblrx.Refresh()

                PublicVar.Address = CShort(LbltxtAddress.Text)
                PublicVar.NrPagAttiva = 1
                PublicVar.Addressattivo = PublicVar.Address
                PrgBar.Value = 0
                ' A line continuation makes this one single-line If with an Else If. If the name
                ' matches neither, no read happens.
                If PublicVar.Devicefilename = "EvominiSER_RTD" Then stato = EvominiSerRTDfunction.LeggidatiRTD() _
                    Else If PublicVar.Devicefilename = "EvominiSER_I2C" Then stato = EvominiSerFunction.Leggidati()

                ' if errore in lettura eeprom esce
                If stato Then
                    MsgBox(PublicVar.mexmsgerrdownsrec_ko, MsgBoxStyle.Critical, PublicVar.MsgboxTitle)
                    GoTo Ripristino
                End If
            End If



            ' RTD devices also get the file checksum before the restart. The checksum command must
            ' be answered with "25", otherwise the procedure aborts without restarting.
            If PublicVar.Devicefilename = "EvominiSER_RTD" Then

                rit = EvominiSerFunction.TRASMETTIevmser(Chr(0) & Chr(0) & Chr(0) & Chr(34), 50, "CRC32 cmd", 100, 0, "25", "0")
                If rit <> "25" Then
                    MsgBox(PublicVar.mexmsgerrdownsrec_ko & " - CRC32 cmd", MsgBoxStyle.Critical, PublicVar.MsgboxTitle)
                    GoTo Ripristino
                End If

                ' crc32readfile is an eight-digit hex string. It is split into four two-digit
                ' pairs, and each pair is sent as one character in string order. For example,
                ' "1A2B3C4D" is sent as the bytes 1A, 2B, 3C, 4D.
                rit = EvominiSerFunction.TRASMETTIevmser(
                                      Chr(Convert.ToInt32(Mid(PublicVar.crc32readfile, 1, 2), 16)) +
                                      Chr(Convert.ToInt32(Mid(PublicVar.crc32readfile, 3, 2), 16)) +
                                      Chr(Convert.ToInt32(Mid(PublicVar.crc32readfile, 5, 2), 16)) +
                                      Chr(Convert.ToInt32(Mid(PublicVar.crc32readfile, 7, 2), 16)), 50, "CRC32 val", 0, 0, "0", "0")

                ' A 500 ms pause separates the checksum value from the restart command that
                ' follows.
                ComFunction.Delaymilsec(500)
            End If


            ' The restart command is sent for every device type. The port then drops back to 9600
            ' baud with one stop bit and no parity, whatever the boot baud rate was.
            rit = EvominiSerFunction.TRASMETTIevmser(Chr(0) & Chr(0) & Chr(0) & Chr(33), 50, "Restart", 0, 0, "0", "0")
            PublicVar.Spcom.BaudRate = "9600"
            PublicVar.Spcom.Parity = IO.Ports.Parity.None
            PublicVar.Spcom.StopBits = IO.Ports.StopBits.One

            ' When the PC COM settings group is hidden, the device is talking on its own port
            ' settings. The form waits for the restart and then copies FrmEvominiSer's combo
            ' settings onto the port.
            If Not FrmEvominiSer.GrbEvmserpccom.Visible Then

                ' The 1800 ms wait gives the restarted device time to come up before anything else
                ' is sent.
                ComFunction.Delaymilsec(1800)

                If PublicVar.Devicefilename = "EvominiSER_I2C" Then

                    'resetta app alle impostazioni di default
                    If PublicVar.Vswevmser <> PublicVar.strVfwEVP Then
                        ' The default command is sent only when the device's firmware version
                        ' string differs from the one read from the file. In that case the
                        ' device's serial settings return to their defaults, and the combos are
                        ' reset to match.
                        rit = EvominiSerFunction.TRASMETTIevmser(Chr(29) & "DFLT", 50, "Default", 0, 0, "0", "0")

                        ' Indexes 0, 0 and 1 are the default selections. In the mapping below,
                        ' stop-bit index 1 gives StopBits.Two.
                        FrmEvominiSer.Cmbbrevmser.SelectedIndex = 0
                        FrmEvominiSer.Cmbparitambevmser.SelectedIndex = 0
                        FrmEvominiSer.CmbnrBitstopevmser.SelectedIndex = 1


                        ' The parity index is assigned straight to the Parity enum, so index 0
                        ' gives None, 1 gives Odd and 2 gives Even. For stop bits, index 0 gives
                        ' One and any other index gives Two.
                        PublicVar.Spcom.BaudRate = FrmEvominiSer.Cmbbrevmser.SelectedItem
                        PublicVar.Spcom.Parity = FrmEvominiSer.Cmbparitambevmser.SelectedIndex
                        If FrmEvominiSer.CmbnrBitstopevmser.SelectedIndex = 0 Then
                            PublicVar.Spcom.StopBits = IO.Ports.StopBits.One
                        Else
                            PublicVar.Spcom.StopBits = IO.Ports.StopBits.Two
                        End If
                        ComFunction.Delaymilsec(1500)
                        ' This message adds the notice that the device has gone back to default
                        ' settings.
                        MsgBox(PublicVar.mexmsgerrdownsrec_ok + Chr(13) + Chr(10) + PublicVar.MexbootPWRondefault, MsgBoxStyle.Information, PublicVar.MsgboxTitle)
                    Else
                        PublicVar.Spcom.BaudRate = FrmEvominiSer.Cmbbrevmser.SelectedItem
                        PublicVar.Spcom.Parity = FrmEvominiSer.Cmbparitambevmser.SelectedIndex
                        If FrmEvominiSer.CmbnrBitstopevmser.SelectedIndex = 0 Then
                            PublicVar.Spcom.StopBits = IO.Ports.StopBits.One
                        Else
                            PublicVar.Spcom.StopBits = IO.Ports.StopBits.Two
                        End If
                        ComFunction.Delaymilsec(1500)
                        MsgBox(PublicVar.mexmsgerrdownsrec_ok, MsgBoxStyle.Information, PublicVar.MsgboxTitle)

                    End If


                Else
                    ' For the RTD device and the other names, the current combo settings are
                    ' applied without sending the default command.
                    PublicVar.Spcom.BaudRate = FrmEvominiSer.Cmbbrevmser.SelectedItem
                    PublicVar.Spcom.Parity = FrmEvominiSer.Cmbparitambevmser.SelectedIndex
                    If FrmEvominiSer.CmbnrBitstopevmser.SelectedIndex = 0 Then
                        PublicVar.Spcom.StopBits = IO.Ports.StopBits.One
                    Else
                        PublicVar.Spcom.StopBits = IO.Ports.StopBits.Two
                    End If
                    ComFunction.Delaymilsec(1500)
                    MsgBox(PublicVar.mexmsgerrdownsrec_ok, MsgBoxStyle.Information, PublicVar.MsgboxTitle)

                End If
                ' A further 4 s wait follows the success message before the form is reset.
                ComFunction.Delaymilsec(4000)

            Else
                ' With the PC COM group visible, the device combos are reset to the defaults
                ' without sending anything.
                FrmEvominiSer.Cmbbrevmser.SelectedIndex = 0
                FrmEvominiSer.Cmbparitambevmser.SelectedIndex = 0
                FrmEvominiSer.CmbnrBitstopevmser.SelectedIndex = 1
                ' The message is only in Italian for Lingua 0 and English for Lingua 1. Any other
                ' value shows no confirmation.
                If PublicVar.Lingua = 0 Then
                    MsgBox("Scrittura FW OK", MsgBoxStyle.Information, PublicVar.MsgboxTitle)
                Else
                    If PublicVar.Lingua = 1 Then
                        MsgBox("Write FW OK", MsgBoxStyle.Information, PublicVar.MsgboxTitle)
                    End If
                End If
            End If

' Both success and error paths arrive here while still inside the Try block, so an exception
' during the reset is also caught below.
Ripristino:
            PrgBar.Value = 0
            BtnAvvia.Visible = True

            'Imposto il programma in boot

            Lblrx.Text = ""

            ' The address and page counters are restored from the labels, so a new BtnAvvia run
            ' starts from the same values.
            PublicVar.Address = CShort(LbltxtAddress.Text)
            PublicVar.NrPagAttiva = 1
            PublicVar.Addressattivo = PublicVar.Address
            PublicVar.NrPag = CUShort(LbltxtNrPag.Text)
            ' The form returns to the "enter boot" stage: BtnBoot and the boot check boxes are
            ' shown, and the start and baud controls are hidden.
            Me.Enabled = True
            BtnAvvia.Visible = False
            BtnBoot.Visible = True
            Chkboot.Visible = True
            ChkbootPWR.Visible = True
            LblBaudboot.Visible = False
            CmbBaudbootevmser.Visible = False
            ' Closing raises FrmEvominiSerBoot_Closing, which deletes the output file before the
            ' timer below is started.
            Me.Close()



            ' Timerafterdefault is only started when the device uses its own port settings,
            ' matching the branch that waited for the restart above.
            If Not FrmEvominiSer.GrbEvmserpccom.Visible Then FrmEvominiSer.Timerafterdefault.Start()

        Catch ex As Exception
            ' The shared error flags are cleared so that later Modbus calls do not see this
            ' failure.
            ModbusFunction.ErrMb = False
            PublicVar.Errfunz = False
            Me.Close()
            MsgBox(PublicVar.mexmsgerrdownsrec_ko, MsgBoxStyle.Critical, PublicVar.MsgboxTitle)

        End Try

        '-------------------------------------------------------------------------------------------

    End Sub

    ''' <summary>
    ''' Switches a running device into its boot loader over Modbus, then sends the boot-loader
    ''' handshake. It only proceeds for Senstype 1, 2, 3 or 10 and above. File and device must
    ''' match: RTD files need Senstype 10 or more, and I2C files need less than 10.
    ''' </summary>
    Private Sub BtnBoot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBoot.Click
        Dim rit As String
        Dim bytesToRead(8) As Byte
        ' The button stays disabled while the exchange runs, and it is re-enabled on every failure
        ' path so the user can retry.
        BtnBoot.Enabled = False
        '----------------------------------------------------------------
        ' CONTROLLO VERSIONE FW PER TIPO DI DEVICE


        If PublicVar.Senstype = 1 Or PublicVar.Senstype = 2 Or PublicVar.Senstype = 3 Or PublicVar.Senstype >= 10 Then


            ' A mismatch goes to Fine, which unloads the file and returns the form to its initial
            ' state instead of only re-enabling the button.
            If PublicVar.Devicefilename = "EvominiSER_RTD" And PublicVar.Senstype < 10 Then
                MsgBox(PublicVar.MexAggfwNo & "(EvominiSER_I2C ) " & PublicVar.MexAggfwNo_1 & "(EvominiSER_RTD)", MsgBoxStyle.Exclamation, PublicVar.MsgboxTitle)
                BtnBoot.Enabled = True
                GoTo Fine ' per chiudere la procedura di aggironamento FW
            End If
            'if IOT con apllicativo I2C

            If PublicVar.Devicefilename = "EvominiSER_I2C" And PublicVar.Senstype >= 10 Then
                MsgBox(PublicVar.MexAggfwNo & " (EvominiSER_RTD) " & PublicVar.MexAggfwNo_1 & "(EvominiSER_I2C)", MsgBoxStyle.Exclamation, PublicVar.MsgboxTitle)
                BtnBoot.Enabled = True
                GoTo Fine ' per chiudere la procedura di aggironamento FW
            End If

            Try
                ' With the PC COM group visible, the PC-side baud rate, address, parity and stop
                ' bits are re-read from FrmEvominiSer's combos. Otherwise the values already in
                ' PublicVar are used.
                If FrmEvominiSer.GrbEvmserpccom.Visible Then
                    PublicVar.brpc = Trim(FrmEvominiSer.Cmbbrpc.SelectedItem)
                    PublicVar.addpc = Trim(FrmEvominiSer.CmbIndMbpc.SelectedItem)
                    ' Only indexes 0 to 2 update paritapc. Any other index leaves the previous
                    ' value in place.
                    Select Case FrmEvominiSer.Cmbparitambpc.SelectedIndex
                        Case 0
                            PublicVar.paritapc = 0
                        Case 1
                            PublicVar.paritapc = 1
                        Case 2
                            PublicVar.paritapc = 2

                    End Select
                    ' The trimmed stop-bit text is later converted to the StopBits enum, so "1"
                    ' gives StopBits.One and "2" gives StopBits.Two.
                    PublicVar.stopbitpc = Trim(FrmEvominiSer.CmbnrBitstoppc.SelectedItem)

                End If
                ' Rem aggiornamento impostazioni della porta USB
                PublicVar.Spcom.BaudRate = PublicVar.brpc
                ' The port must be on the running application's settings for the two Modbus writes
                ' below to reach the device.
                PublicVar.Address = PublicVar.addpc
                PublicVar.Spcom.Parity = PublicVar.paritapc
                PublicVar.Spcom.StopBits = PublicVar.stopbitpc

                ' Comando di ENTRATA in Boot con apllicativo per EvominiSER_I2C
                Call ModbusFunction.Modbus_Write_Single_Register(PublicVar.messaggio, PublicVar.Address, 104, 1324, "Bootpsw")

                ' ModbusFunction.ErrMb reports the result of the write. It is reset after
                ' reporting so the next call starts clean.
                If ModbusFunction.ErrMb Then
                    MsgBox(PublicVar.Mexmsgboxerrcom, MsgBoxStyle.Critical, PublicVar.MsgboxTitle)
                    ModbusFunction.ErrMb = False
                    BtnBoot.Enabled = True
                    Exit Sub
                End If

                ' There is a 500 ms pause between the first register write (104) and the second
                ' (101).
                ComFunction.Delaymilsec(500)

                ' If this second write fails, the method exits without restoring the earlier port
                ' settings.
                Call ModbusFunction.Modbus_Write_Single_Register(PublicVar.messaggio, PublicVar.Address, 101, 29, "Boot")

                If ModbusFunction.ErrMb Then
                    MsgBox(PublicVar.Mexmsgboxerrcom, MsgBoxStyle.Critical, PublicVar.MsgboxTitle)

                    ModbusFunction.ErrMb = False
                    BtnBoot.Enabled = True
                    Exit Sub
                End If

                ' impostazione parametri fissi porta rs 232 i9 modalità boot
                PublicVar.Spcom.StopBits = IO.Ports.StopBits.One
                ' After the boot command, the port is moved to 9600 baud, no parity and one stop
                ' bit before the handshake.
                PublicVar.Spcom.Parity = IO.Ports.Parity.None
                PublicVar.Spcom.BaudRate = "9600"

                ComFunction.Delaymilsec(200)

                ' Devices with Senstype 10 or more are reached at 38400 baud after a 3200 ms wait.
                ' The others get the handshake at 9600 after only the 200 ms pause. In both cases
                ' the handshake sends "@S", BaudRatecmd and a carriage return.
                If PublicVar.Senstype >= 10 Then
                    PublicVar.Spcom.BaudRate = "38400"
                    ComFunction.Delaymilsec(3200)
                    rit = EvominiSerFunction.TRASMETTIevmser("@S" & PublicVar.BaudRatecmd & vbCr, 200, "BOOT", 0, 0, "13", "0")
                Else
                    ' lettura dati dalla risposta canale COM1

                    rit = EvominiSerFunction.TRASMETTIevmser("@S" & PublicVar.BaudRatecmd & vbCr, 200, "BOOT", 0, 0, "13", "0")

                End If


                ' Only the literal reply "Timeout" counts as failure here. Any other reply is
                ' taken as the boot loader answering.
                If rit = "Timeout" Then
                    MsgBox(PublicVar.Mexmsgboxerrcom, MsgBoxStyle.Critical, PublicVar.MsgboxTitle)
                    ModbusFunction.ErrMb = False

                    BtnBoot.Enabled = True
                    Exit Sub

                End If
                ' BootVers is stored in tenths. For example, 23 is shown as "V.boot: 2.3".
                lblVboot.Text = "V.boot: " + Format(Math.Round(PublicVar.BootVers / 10, 1), "0.0")

                rit = ""
                MsgBox(PublicVar.Mexmsgbooton, MsgBoxStyle.Information, PublicVar.MsgboxTitle)
                ' On success the write button appears, and the boot baud combo is shown but
                ' locked.
                BtnAvvia.Visible = True
                BtnBoot.Visible = False
                Chkboot.Visible = False
                ChkbootPWR.Visible = False
                LblBaudboot.Visible = True
                CmbBaudbootevmser.Visible = True
                CmbBaudbootevmser.Enabled = False
            Catch
                ' Any exception, including a bad port setting conversion above, is reported as a
                ' communication error. The shared error flags are cleared.
                MsgBox(PublicVar.Mexmsgboxerrcom, MsgBoxStyle.Critical, PublicVar.MsgboxTitle)
                ModbusFunction.ErrMb = False
                PublicVar.Errfunz = False
                BtnBoot.Enabled = True
                Exit Sub
            End Try
        Else
            ' For unsupported Senstype values nothing is sent, and the button is simply
            ' re-enabled.
            BtnBoot.Enabled = True
        End If
        Exit Sub
' Fine clears the loaded-file state and hides every step button except the file-load button.
Fine: ' per chiudere la procedura di aggironamento FW
        PublicVar.filesreccaricato = False
        LbltxtNrPag.Text = "- - -"
        LbltxtAddress.Text = "- - -"
        LblLastAdd.Text = "- - -"
        Lblchk.Text = "- - -"
        LblInfo.Text = "- - -"
        Lblsrec.Text = "- - -"
        Btnloadsrec.Visible = True
        Lblload.Visible = False
        Chkboot.Visible = False
        LblWpag.Visible = False
        BtnbootPWR.Visible = False
        ChkbootPWR.Visible = False
        Chkbootonly.Visible = False
        Btnbootonly.Visible = False
        LblBaudboot.Visible = False
        CmbBaudbootevmser.Visible = False
        Chkboot.Checked = True
        BtnAvvia.Visible = False
        BtnBoot.Visible = False
        Exit Sub

    End Sub

    ''' <summary>
    ''' Resets the form to the "load a file" stage and restores the last file path and name from the
    ''' settings.
    ''' </summary>
    Private Sub FrmEvominiSerBoot_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Text = "NORRIDOR-Platform"
        PublicVar.filesreccaricato = False
        LbltxtNrPag.Text = "- - -"
        LbltxtAddress.Text = "- - -"
        LblLastAdd.Text = "- - -"
        Lblchk.Text = "- - -"
        LblInfo.Text = "- - -"
        Lblsrec.Text = "- - -"
        Btnloadsrec.Visible = True
        Lblload.Visible = False
        Chkboot.Visible = False
        LblWpag.Visible = False
        BtnbootPWR.Visible = False
        ChkbootPWR.Visible = False
        Chkbootonly.Visible = False
        Btnbootonly.Visible = False
        LblBaudboot.Visible = False
        CmbBaudbootevmser.Visible = False
        Chkboot.Checked = True
        BtnAvvia.Visible = False
        BtnBoot.Visible = False
        PublicVar.pathfilesrec = My.Settings.Path
        PublicVar.nomefilsave = My.Settings.NomeFile
        ' BaudRateBoot is always set to "38400" here, so only the third test matches. The combo
        ' shows index 2, and BaudRatecmd becomes "2", which the boot handshake sends after "@S".
        PublicVar.BaudRateBoot = "38400"
        If PublicVar.BaudRateBoot = "9600" Then
            CmbBaudbootevmser.SelectedIndex = 0
            PublicVar.BaudRatecmd = "0"
        End If
        If PublicVar.BaudRateBoot = "19200" Then
            CmbBaudbootevmser.SelectedIndex = 1
            PublicVar.BaudRatecmd = "1"
        End If
        If PublicVar.BaudRateBoot = "38400" Then
            CmbBaudbootevmser.SelectedIndex = 2
            PublicVar.BaudRatecmd = "2"
        End If


        ' Windows-1252 encoding makes each character sent through the port go out as one byte,
        ' which the Chr-built command strings rely on.
        PublicVar.Spcom.Encoding = System.Text.Encoding.GetEncoding(1252)
        CmbBaudbootevmser.Enabled = True
        My.Settings.Save()
        GbrEvmSerboot.Visible = True
        ' The Modbus address is taken from the PC combo when the PC COM group is visible,
        ' otherwise from the device combo.
        If FrmEvominiSer.GrbEvmserpccom.Visible Then
            PublicVar.addpc = Trim(FrmEvominiSer.CmbIndMbpc.SelectedItem)
        Else
            PublicVar.addpc = Trim(FrmEvominiSer.CmbIndMbevmser.SelectedItem)
        End If


        ' The address is assigned from the trimmed combo text, so that text must convert to a
        ' number.
        PublicVar.Address = PublicVar.addpc


    End Sub

    ''' <summary>
    ''' Loads a firmware file through the menu. The save name is the file name with "srec" replaced
    ''' by "txt".
    ''' </summary>
    Private Sub CaricaFilesrecToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CaricaFilesrecToolStripMenuItem.Click
        'Caricamento fw .srec
        Dim ofd As New OpenFileDialog
        Dim output As String = ""
        If ofd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            PublicVar.pathfilesrec = ofd.FileName
            PublicVar.nomefilsave = Replace(ofd.SafeFileName, "srec", "txt")
            ' LeggiFile is called here and again below. Only the second result is checked.
            EvominiSerFunction.LeggiFile()
            Dim rit As String = ""

            rit = EvominiSerFunction.LeggiFile
            ' A "KO" result leaves the form unchanged and does not mark a file as loaded.
            If rit = "KO" Then Exit Sub
            PublicVar.filesreccaricato = True

            ' After a successful load the normal boot button and both boot-mode check boxes are
            ' offered. The power boot button stays hidden until ChkbootPWR is checked.
            BtnBoot.Visible = True
            Chkboot.Visible = True
            BtnbootPWR.Visible = False
            ChkbootPWR.Visible = True

            ' salvataggio percorso nella sezione settings
            My.Settings.Path = PublicVar.pathfilesrec
            ' The path and save name are persisted so the next form load restores them.
            My.Settings.NomeFile = PublicVar.nomefilsave
            My.Settings.Save()

            Lblsrec.Text = PublicVar.pathfilesrec
        End If
    End Sub

    Private Sub GroupBoxevmserUpfw_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GbrEvmSerboot.Enter

    End Sub

    Private Sub CmbBaudbootevmser_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbBaudbootevmser.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Applies the chosen baud rate to the port at once and persists it in the settings.
    ''' </summary>
    Private Sub CmbBaudInievmser_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBaudInievmser.SelectedIndexChanged
        ' impostazione parametri porta firmware aggiornabile
        PublicVar.BaudRateIni = Trim(cmbBaudInievmser.SelectedItem)
        PublicVar.Spcom.BaudRate = PublicVar.BaudRateIni
        My.Settings.BaudRateIni_Set = PublicVar.BaudRateIni
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' While PublicVar.saltaComini is True, a selection change is neither applied nor persisted.
    ''' </summary>
    Private Sub CmbnrBitstop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbnrBitstop.SelectedIndexChanged
        If PublicVar.saltaComini Then
            Exit Sub
        End If
        PublicVar.bitstopboot = Trim(cmbnrBitstop.SelectedItem)
        ' The trimmed text converts to the StopBits enum, so "1" gives One and "2" gives Two.
        PublicVar.Spcom.StopBits = PublicVar.bitstopboot
        My.Settings.bitstopbootvar = PublicVar.bitstopboot
        My.Settings.Save()

    End Sub
    Private Sub Cmbparita_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbparita.SelectedIndexChanged
        If PublicVar.saltaComini Then
            Exit Sub
        End If
        ' The parity index is stored as text and then converted to the enum, so index 2 becomes
        ' "2" and then Parity.Even.
        PublicVar.parityboot = cmbparita.SelectedIndex.ToString
        PublicVar.Spcom.Parity = PublicVar.parityboot
        My.Settings.paritybootvar = PublicVar.parityboot
        My.Settings.Save()

    End Sub
    Private Sub CmbAddress_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAddress.SelectedIndexChanged
        If PublicVar.saltaComini Then
            Exit Sub
        End If
        ' The address is only stored and persisted here. It is not applied to PublicVar.Address.
        PublicVar.Addboot = Trim(cmbAddress.SelectedItem)
        My.Settings.Addbootvar = PublicVar.Addboot
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Chkboot and ChkbootPWR are kept opposite to each other. Each handler sets the other box. The
    ''' loop stops because CheckedChanged fires only when the value actually changes.
    ''' </summary>
    Private Sub Chkboot_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chkboot.CheckedChanged

        ' While boot-only mode is selected, clearing this box must not switch the form to power
        ' boot.
        If Chkbootonly.Checked Then Exit Sub

        If Chkboot.Checked Then
            ChkbootPWR.Checked = False
            BtnBoot.Visible = True
            BtnbootPWR.Visible = False
        Else
            ChkbootPWR.Checked = True
            BtnBoot.Visible = False
            BtnbootPWR.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Zero is never assigned, so it holds 0, and every typed character is replaced with Chr(0).
    ''' Values can then only be picked from the list. The same pattern is used in the four handlers
    ''' below.
    ''' </summary>
    Private Sub CmbBaudInievmser_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbBaudInievmser.KeyPress
        Dim Zero As Short

        e.KeyChar = Chr(Zero)

    End Sub
    Private Sub CmbnrBitstop_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbnrBitstop.KeyPress
        Dim Zero As Short

        e.KeyChar = Chr(Zero)

    End Sub
    Private Sub Cmbparita_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbparita.KeyPress
        Dim Zero As Short

        e.KeyChar = Chr(Zero)

    End Sub

    Private Sub CmbAddress_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbAddress.KeyPress
        Dim Zero As Short

        e.KeyChar = Chr(Zero)

    End Sub
    Private Sub CmbBaudbootevmser_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbBaudbootevmser.KeyPress
        Dim Zero As Short

        e.KeyChar = Chr(Zero)

    End Sub


    ''' <summary>
    ''' Deletes the output file named nomefilsave in PublicVar.pathwrite whenever the form closes,
    ''' including the close at the end of BtnAvvia_Click.
    ''' </summary>
    Private Sub FrmEvominiSerBoot_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' cancellazione file output
        If File.Exists(PublicVar.pathwrite + "\" + PublicVar.nomefilsave) Then
            File.Delete(PublicVar.pathwrite + "\" + PublicVar.nomefilsave)
        End If
    End Sub

    Private Sub FrmEvominiSerBoot_Closed(sender As Object, e As System.EventArgs) Handles Me.Closed
    End Sub


    Private Sub BtnbootPWR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnbootPWR.Click
        'It is a password form that allows you to boot from power only for service purposes.
        FrmpswBoot.ShowDialog()
    End Sub

    ''' <summary>
    ''' Checking power boot clears Chkboot and boot-only mode. Unchecking it restores the normal
    ''' boot button unless boot-only mode is active.
    ''' </summary>
    Private Sub ChkbootPWR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkbootPWR.CheckedChanged
        If ChkbootPWR.Checked Then

            Chkboot.Checked = False
            BtnBoot.Visible = False
            BtnbootPWR.Visible = True
            ' aggiornamento FW solo da boot
            Chkbootonly.Checked = False
            Btnbootonly.Visible = False

        Else
            ' Chkbootonly_CheckedChanged clears this box while boot-only is checked, and this
            ' early exit stops Chkboot being turned back on.
            If Chkbootonly.Checked Then Exit Sub
            Chkboot.Checked = True
            BtnBoot.Visible = True
            BtnbootPWR.Visible = False

        End If

    End Sub

    ''' <summary>
    ''' Loads an encrypted firmware file. It decrypts only the first line to learn the device name,
    ''' then hands the file to the matching reader. The user then chooses how the device will enter
    ''' boot mode. Any failure goes to load_error, which restores the state of
    ''' FrmEvominiSerBoot_Load.
    ''' </summary>
    Private Sub Btnloadsrec_Click(sender As System.Object, e As System.EventArgs) Handles Btnloadsrec.Click
        Dim fdbrowse As New OpenFileDialog
        Dim output As String = ""
        Dim words(3) As String
        fdbrowse.Filter = "evp files (*.evp)|*.evp|All files (*.evp)|*.evp"

        If fdbrowse.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Try
                PublicVar.pathfilesrec = fdbrowse.FileName
                PublicVar.nomefilsave = fdbrowse.SafeFileName
            Catch ex As Exception
                MsgBox(PublicVar.MexErrloadsrec + Chr(13) + Chr(10) + ex.ToString, MsgBoxStyle.Critical, PublicVar.MsgboxTitle)
                GoTo load_error
            End Try

            ' The file version is cleared first. Only the RTD branch below sets it again, and
            ' BtnAvvia_Click compares it with the device version.
            PublicVar.strVfwEVP = ""
            ' The group is disabled and the wait label is repainted with Refresh, so the message
            ' shows before the slow read starts.
            GbrEvmSerboot.Enabled = False
            If PublicVar.Lingua = 0 Then
                Lblload.Text = "Il processo può durare fino a 30 s Attendere . . ."
            Else
                If PublicVar.Lingua = 1 Then
                    Lblload.Text = "The process can take up to 30 s Wait . . ."
                End If
            End If
            Lblload.Visible = True
            Refresh()


            ' If the file cannot be opened, this line is outside both Try blocks.
            Dim objReader As New System.IO.StreamReader(PublicVar.pathfilesrec)
            Dim recline As String = ""
            Dim recDencrdline As String = ""

            Try
                '  legge la prima riga del fw
                recline = objReader.ReadLine
                ' Only the first line is needed, so the reader is closed right after reading it.
                objReader.Close()
                objReader.Dispose()


                recDencrdline = ComFunction.EncryptDecrypt(recline, "ICSMO_!", False)

                ' The decrypted line is split on CRLF, and only its first line is parsed. That
                ' line is split on "-" into name, firmware version and hardware version fields.
                PublicVar.linearray = Split(recDencrdline, Chr(13) + Chr(10))
                words = Split(PublicVar.linearray(0), "-")

                ' The device name is the first field from its sixth character on, with all spaces
                ' removed. For example, "12345Evomini SER_RTD" becomes "EviniSER_RTD" is not
                ' produced: the first five characters are skipped, giving "EvominiSER_RTD".
                PublicVar.Devicefilename = Replace(Mid(words(0), 6, Len(words(0))), " ", "")

                ' Both I2C names use the same reader. If it returns "KO", the load is abandoned.
                If PublicVar.Devicefilename = "EvominiSER_I2C" Or PublicVar.Devicefilename = "EvominiSer" Then
                    Dim ritevp As String = ""
                    LblInfo.Text = ""
                    ritevp = EvominiSerFunction.LeggiFilecrcCrypt()
                    If ritevp = "KO" Then

                        GoTo load_error
                    End If

                ElseIf PublicVar.Devicefilename = "EvominiSER_RTD" Then
                    ' For RTD files the version text is also built from the header fields.
                    Dim ritevp As String = ""
                    ritevp = EvominiSerRTDfunction.LeggiFileRTD()
                    If ritevp = "KO" Then

                        GoTo load_error
                    End If

                    If PublicVar.Lingua = 0 Then
                        ' The firmware field is split as 1, 2 and 2 digits, and the hardware field
                        ' as 1 and 1. For example, "10203" and "12" give "Vers.FW: 1.02.03" and
                        ' "Vers.HW: 1.2".
                        LblInfo.Text = "Vers.FW: " & Mid(words(1), 1, 1) & "." & Mid(words(1), 2, 2) & "." & Mid(words(1), 4, 2) &
                                       Chr(13) + Chr(10) + "Vers.HW: " & Mid(words(2), 1, 1) & "." & Mid(words(2), 2, 1)
                    Else
                        If PublicVar.Lingua = 1 Then
                            LblInfo.Text = "FW rel: " & Mid(words(1), 1, 1) & "." & Mid(words(1), 2, 2) & "." & Mid(words(1), 4, 2) &
                                      Chr(13) + Chr(10) + "HW rel.: " & Mid(words(2), 1, 1) & "." & Mid(words(2), 2, 1)

                        End If

                    End If
                    ' This dotted version is what BtnAvvia_Click compares with
                    ' PublicVar.Vswevmser.
                    PublicVar.strVfwEVP = Mid(words(1), 1, 1) & "." & Mid(words(1), 2, 2) & "." & Mid(words(1), 4, 2)

                Else
                    ' Unknown device names are rejected with the load error message.
                    objReader.Close()
                    objReader.Dispose()
                    MsgBox(PublicVar.MexErrloadsrec, MsgBoxStyle.Critical, PublicVar.MsgboxTitle)
                    GoTo load_error
                End If

                PublicVar.filesreccaricato = True

            Catch Exp As Exception
                objReader.Close()
                objReader.Dispose()
                MsgBox(PublicVar.MexErrloadsrec + Chr(13) + Chr(10) + Exp.ToString, MsgBoxStyle.Critical, PublicVar.MsgboxTitle)
                GoTo load_error
            End Try
            ' With the PC COM group visible, the user chooses Yes to read the device configuration
            ' first, No to use power boot only, or Cancel to keep the file but change nothing
            ' else.
            If FrmEvominiSer.GrbEvmserpccom.Visible Then
                Dim Rispmsgbox As MsgBoxResult
                Rispmsgbox = (MsgBox(PublicVar.MexAccessoMnuFw, MsgBoxStyle.YesNoCancel, PublicVar.MsgboxTitle))
                If Rispmsgbox = MsgBoxResult.Yes Then
                    ' aggiornamento da PC com lettura prima dell'aggironamento FW
                    ' Lettura Config

                    FrmEvominiSer.BtnLeggi_Click(FrmEvominiSer.BtnLeggi_evmser, New System.EventArgs)

                    ' Whether the read failed is decided by comparing the main window's status
                    ' text with MexRead_ko. A failed read falls back to power boot and boot-only
                    ' options.
                    If FrmPrincipale.ToolStripStatusLabel.Text = PublicVar.MexRead_ko Then

                        ChkbootPWR.Enabled = True
                        ChkbootPWR.Checked = True
                        BtnBoot.Visible = False
                        BtnbootPWR.Visible = True
                        ChkbootPWR.Visible = True
                        Chkbootonly.Enabled = True
                        Chkbootonly.Visible = True
                        Btnbootonly.Visible = False
                        BtnbootPWR.Visible = True
                        BtnBoot.Visible = False
                        Chkboot.Visible = False
                    Else
                        ' The same device and file match rule as in BtnBoot_Click is checked here.
                        ' A mismatch offers only power boot and boot-only.
                        If PublicVar.Devicefilename = "EvominiSER_RTD" And PublicVar.Senstype < 10 Then
                            MsgBox(PublicVar.MexAggfwNo & "(EvominiSER_I2C) " & PublicVar.MexAggfwNo_1 & "(EvominiSER_RTD)", MsgBoxStyle.Exclamation, PublicVar.MsgboxTitle)
                            ChkbootPWR.Enabled = True
                            ChkbootPWR.Checked = True
                            BtnBoot.Visible = False
                            BtnBoot.Enabled = True
                            BtnbootPWR.Visible = True
                            ChkbootPWR.Visible = True
                            Chkbootonly.Enabled = True
                            Chkbootonly.Visible = True
                            Btnbootonly.Visible = False
                            BtnbootPWR.Visible = True
                            BtnBoot.Visible = False
                            Chkboot.Visible = False

                        Else
                            If PublicVar.Devicefilename = "EvominiSER_I2C" And PublicVar.Senstype >= 10 Then
                                MsgBox(PublicVar.MexAggfwNo & " (EvominiSER_RTD) " & PublicVar.MexAggfwNo_1 & "(EvominiSER_I2C)", MsgBoxStyle.Exclamation, PublicVar.MsgboxTitle)
                                ChkbootPWR.Enabled = True
                                ChkbootPWR.Checked = True
                                BtnBoot.Visible = False
                                BtnbootPWR.Visible = True
                                ChkbootPWR.Visible = True
                                Chkbootonly.Enabled = True
                                Chkbootonly.Visible = True
                                Btnbootonly.Visible = False
                                BtnbootPWR.Visible = True
                                BtnBoot.Visible = False
                                Chkboot.Visible = False

                            Else

                                ' When the read worked and the types match, the normal boot button
                                ' is offered. Its caption and check box text show the Modbus
                                ' address.
                                BtnbootPWR.Visible = False
                                ChkbootPWR.Visible = False
                                BtnBoot.Visible = True
                                BtnBoot.Enabled = True
                                Chkboot.Visible = True
                                Chkboot.Text = PublicVar.chkboottxt & CStr(PublicVar.Address)
                                BtnBoot.Text = PublicVar.btnBoottxt & " #" & CStr(PublicVar.Address)
                            End If

                        End If

                    End If

                ElseIf Rispmsgbox = MsgBoxResult.No Then
                    ' aggiornamento solo da PWR
                    ChkbootPWR.Enabled = True
                    ' Answering No shows only power boot and boot-only options.
                    ChkbootPWR.Checked = True
                    BtnBoot.Visible = False
                    BtnbootPWR.Visible = True
                    ChkbootPWR.Visible = True
                    Chkbootonly.Enabled = True
                    Chkbootonly.Visible = True
                    Btnbootonly.Visible = False
                    BtnbootPWR.Visible = True
                    BtnBoot.Visible = False
                    Chkboot.Visible = False
                ElseIf Rispmsgbox = MsgBoxResult.Cancel Then
                    ' Cancel skips the button changes but still saves the path and re-enables the
                    ' group.
                    GoTo save_path
                End If

            Else
                'fw download
                BtnbootPWR.Visible = False
                ' Without the PC COM group, the normal boot button is offered directly, with the
                ' address in its caption.
                ChkbootPWR.Visible = False
                BtnBoot.Visible = True
                BtnBoot.Enabled = True
                Chkboot.Visible = True
                Chkboot.Checked = True
                Chkboot.Text = PublicVar.chkboottxt & CStr(PublicVar.Address)
                BtnBoot.Text = PublicVar.btnBoottxt & " #" & CStr(PublicVar.Address)

            End If
            ' Once a file is loaded, the load button and boot baud controls are hidden.
            LblBaudboot.Visible = False
            CmbBaudbootevmser.Visible = False
            Btnloadsrec.Visible = False

' The last chosen firmware path and name are saved so FrmEvominiSerBoot_Load can restore them.
save_path:
            'memorizzazione ultima path file aggiornamento Fw
            My.Settings.Path = PublicVar.pathfilesrec
            My.Settings.NomeFile = PublicVar.nomefilsave
            My.Settings.Save()

            Lblsrec.Text = PublicVar.pathfilesrec
            GbrEvmSerboot.Enabled = True
            Lblload.Visible = False
            Exit Sub
' Every load failure ends here. The form returns to the same state FrmEvominiSerBoot_Load sets,
' and the boot version label is also cleared.
load_error:
            PublicVar.filesreccaricato = False
            LbltxtNrPag.Text = "- - -"
            LbltxtAddress.Text = "- - -"
            LblLastAdd.Text = "- - -"
            Lblchk.Text = "- - -"
            lblVboot.Text = "- - -"
            LblInfo.Text = "- - -"
            Lblsrec.Text = "- - -"

            Btnloadsrec.Visible = True
            Chkboot.Visible = False

            BtnbootPWR.Visible = False
            ChkbootPWR.Visible = False
            LblBaudboot.Visible = False
            CmbBaudbootevmser.Visible = False
            Chkboot.Checked = True
            BtnAvvia.Visible = False
            BtnBoot.Visible = False
            PublicVar.pathfilesrec = My.Settings.Path
            PublicVar.nomefilsave = My.Settings.NomeFile
            ' As in FrmEvominiSerBoot_Load, the fixed "38400" selects combo index 2 and
            ' BaudRatecmd "2".
            PublicVar.BaudRateBoot = "38400"
            If PublicVar.BaudRateBoot = "9600" Then
                CmbBaudbootevmser.SelectedIndex = 0
                PublicVar.BaudRatecmd = "0"
            End If
            If PublicVar.BaudRateBoot = "19200" Then
                CmbBaudbootevmser.SelectedIndex = 1
                PublicVar.BaudRatecmd = "1"
            End If
            If PublicVar.BaudRateBoot = "38400" Then
                CmbBaudbootevmser.SelectedIndex = 2
                PublicVar.BaudRatecmd = "2"
            End If


            PublicVar.Spcom.Encoding = System.Text.Encoding.GetEncoding(1252)
            CmbBaudbootevmser.Enabled = True
            My.Settings.Save()
            GbrEvmSerboot.Visible = True
            If FrmEvominiSer.GrbEvmserpccom.Visible Then
                PublicVar.addpc = Trim(FrmEvominiSer.CmbIndMbpc.SelectedItem)
            Else
                PublicVar.addpc = Trim(FrmEvominiSer.CmbIndMbevmser.SelectedItem)
            End If


            ' After the reset, the Modbus address again follows whichever combo FrmEvominiSer
            ' shows.
            PublicVar.Address = PublicVar.addpc

        End If

        ' These two lines also run after a cancelled file dialog.
        GbrEvmSerboot.Enabled = True
        Lblload.Visible = False

    End Sub
    ''' <summary>
    ''' Boot-only mode clears both other boot modes and shows only Btnbootonly. The other check-box
    ''' handlers exit early while this box is checked, so they do not undo the change.
    ''' </summary>
    Private Sub Chkbootonly_CheckedChanged(sender As Object, e As System.EventArgs) Handles Chkbootonly.CheckedChanged
        If Chkbootonly.Checked Then
            MsgBox(PublicVar.MexAggdaBOOT, MsgBoxStyle.Exclamation, PublicVar.MsgboxTitle)
            Chkboot.Checked = False
            BtnBoot.Visible = False
            BtnbootPWR.Visible = False
            ChkbootPWR.Checked = False
            Btnbootonly.Visible = True
            Btnbootonly.Enabled = True

        Else
            ' Leaving boot-only mode falls back to power boot. ChkbootPWR's handler then hides
            ' Btnbootonly again.
            ChkbootPWR.Checked = True
            BtnbootPWR.Visible = True
            Btnbootonly.Visible = False
        End If
    End Sub

    Private Sub Btnbootonly_Click(sender As Object, e As EventArgs) Handles Btnbootonly.Click
        Dim rit As String
        Btnbootonly.Enabled = False

        Dim Rspmsgbox As MsgBoxResult
        ' Answering No re-enables the button and sends nothing.
        Rspmsgbox = (MsgBox(PublicVar.MexAggdaBOOT_1, MsgBoxStyle.YesNo, PublicVar.MsgboxTitle))
        If Rspmsgbox = MsgBoxResult.No Then
            Btnbootonly.Enabled = True
            Exit Sub
        End If

        lblVboot.Text = "V.boot: " + Format(Math.Round(PublicVar.BootVers / 10, 1), "0.0")
        ' RTD files talk to the boot loader at 38400 baud and I2C files at 9600. Other names keep
        ' the current rate.
        If PublicVar.Devicefilename = "EvominiSER_RTD" Then
            PublicVar.Spcom.BaudRate = "38400"
        Else
            If PublicVar.Devicefilename = "EvominiSER_I2C" Then
                PublicVar.Spcom.BaudRate = "9600"
            End If
        End If

        ' The port must be closed before the handshake. An already open port is reported as a
        ' communication error, and nothing is sent.
        If PublicVar.Spcom.IsOpen Then

            MsgBox(PublicVar.Mexmsgboxerrcom, MsgBoxStyle.Critical, PublicVar.MsgboxTitle)
            ModbusFunction.ErrMb = False
            Btnbootonly.Enabled = True

        Else

            ' lettura dati dalla risposta canale COM1
            rit = EvominiSerFunction.TRASMETTIevmser("@S" & PublicVar.BaudRatecmd & vbCr, 200, "BOOT", 0, 0, "13", "0")

            ' DeviceTypeboot "0" refuses an RTD file and "10" refuses an I2C file. These checks
            ' run before the timeout test, so they use whatever values are current when no reply
            ' came.
            If PublicVar.Devicefilename = "EvominiSER_RTD" And PublicVar.DeviceTypeboot = "0" Then
                MsgBox(PublicVar.MexAggfwNo & "(EvominiSER_I2C) " & PublicVar.MexAggfwNo_1 & "(EvominiSER_RTD)", MsgBoxStyle.Exclamation, PublicVar.MsgboxTitle)
                Btnbootonly.Enabled = True

            Else
                If PublicVar.Devicefilename = "EvominiSER_I2C" And PublicVar.DeviceTypeboot = "10" Then
                    MsgBox(PublicVar.MexAggfwNo & " (EvominiSER_RTD) " & PublicVar.MexAggfwNo_1 & "(EvominiSER_I2C)", MsgBoxStyle.Exclamation, PublicVar.MsgboxTitle)
                    Btnbootonly.Enabled = True

                Else


                    If rit = "Timeout" Then
                        MsgBox(PublicVar.Mexmsgboxerrcom & Chr(13) & Chr(10) & PublicVar.MexmsgboxerrBOOTfw, MsgBoxStyle.Critical, PublicVar.MsgboxTitle)
                        ModbusFunction.ErrMb = False
                        Btnbootonly.Enabled = True

                    Else

                        lblVboot.Text = "V.boot: " + Format(Math.Round(PublicVar.BootVers / 10, 1), "0.00")

                        ' On success the form moves to the write stage, with BtnAvvia shown and
                        ' all boot-mode controls hidden.
                        BtnAvvia.Visible = True
                        BtnbootPWR.Visible = False
                        ChkbootPWR.Visible = False
                        Chkboot.Visible = False
                        LblBaudboot.Visible = True
                        CmbBaudbootevmser.Visible = True
                        CmbBaudbootevmser.Enabled = False
                        Btnbootonly.Visible = False
                        Chkbootonly.Visible = False
                    End If
                End If
            End If


        End If
    End Sub

End Class
