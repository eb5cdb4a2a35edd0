' Handles the serial side of the form: coil check boxes, choosing and saving the COM port,
' searching for a device address over Modbus, and resetting peaks. The address search is the main
' path. It sets the port from the PC-side combos, probes addresses up to 247 with a one-coil read,
' and retries at the other baud rates if none answers. It then reads the responding device in a
' fixed order and unlocks the rest of the form. State is shared through PublicVar: Spcom, Address,
' Senstype and the flags saltaComini, cercaInd, stopric, Errfunz and Lettura, plus ErrMb.
' Resetpicchi_Click writes to PublicVar.Address, so it targets whichever address was last set
' there.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.IO.Ports

Partial Public Class FrmEvominiSer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fires on every change of Checked, whether made by the user or by code, and writes coil 2 to
    ''' match. Leggicoil is then called with the same address.
    ''' </summary>
    Private Sub Chkwatch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chkwatch.CheckedChanged
        If Chkwatch.Checked = True Then
            Modbus_Write_Single_Coil(PublicVar.messaggio, PublicVar.Address, 2, True, "coil1_on")
        Else
            Modbus_Write_Single_Coil(PublicVar.messaggio, PublicVar.Address, 2, False, "coil1_off")
        End If
        Leggicoil(PublicVar.Address)
    End Sub

    Private Sub Chkwatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chkwatch.Click
    End Sub

    Private Sub Chkpwon_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chkpwon.CheckedChanged
    End Sub

    ''' <summary>
    ''' Coil 3 is written from Click rather than CheckedChanged, so only a user click sends it and
    ''' setting Checked from code sends nothing. A CheckBox toggles before raising Click, so Checked
    ''' already holds the new state here.
    ''' </summary>
    Private Sub Chkpwon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chkpwon.Click
        If Chkpwon.Checked = True Then
            Modbus_Write_Single_Coil(PublicVar.messaggio, PublicVar.Address, 3, True, "coil2_on")
        Else
            Modbus_Write_Single_Coil(PublicVar.messaggio, PublicVar.Address, 3, False, "coil2_off")
        End If
    End Sub

    Private Sub Btncercaind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    
    Private Sub BtnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FrmdefaultCOM.ShowDialog()
    End Sub

    Private Sub CmbCom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCom.SelectedIndexChanged
        ' saltaComini is True for the whole address search, so a selection change during a search
        ' does not close or rename the port in use.
        If PublicVar.saltaComini = True Then
            Exit Sub
        End If
        ' A cleared selection reads as blank here and leaves the port alone. CmbCom_Click makes
        ' one when it empties the list.
        If Trim(CmbCom.SelectedItem) = "" Then
            Exit Sub
        End If

        If PublicVar.saltaComini = True Then
            Exit Sub
        End If
        PublicVar.Comport = Trim(CmbCom.SelectedItem)
        ' The port is closed before PortName changes because SerialPort refuses a new name while
        ' open.
        PublicVar.Spcom.Close()
        PublicVar.Spcom.PortName = PublicVar.Comport
        ' saltaCom is True only while the two settings are written and saved.
        PublicVar.saltaCom = True
        My.Settings.ComPort_Set = PublicVar.Comport
        My.Settings.Portacom = PublicVar.Comport
        My.Settings.Save()
        PublicVar.saltaCom = False

    End Sub
    
    Private Sub CmbCom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCom.Click
        Try
            ' Clearing the items and selection fires SelectedIndexChanged with no item, and the
            ' blank check there ignores it. The empty Catch lets GestioneCOM run even if this step
            ' fails.
            CmbCom.Items.Clear()
            CmbCom.SelectedIndex = -1
        Catch
        End Try
        
        GestioneCOM()
        CmbCom.SelectionLength = 0

    End Sub
    Private Sub CmbCom_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbCom.KeyPress

        Dim Key As Int16 = 0
        ' Every typed character is replaced with Chr(0), so a port can only be picked from the
        ' list, not typed.
        e.KeyChar = Chr(Key)

    End Sub

    Private Sub Btnstop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub TabPageInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPageInfo.Click

    End Sub

    Private Sub TabPageCom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPageCom.Click

    End Sub

    ''' <summary>
    ''' Searches for a device address. Each address from the selected one up to 247 is probed with a
    ''' one-coil read. The first address that answers is read in full and the search stops at
    ''' trovato. If no address answers, the scan restarts from address 1 at each other baud rate,
    ''' then ends at bauderror. The labels stopric, bauderror and trovato are the exits, along with
    ''' one inline restore block after each failed read.
    ''' </summary>
    Public Sub Imgcercaind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Imgcercaind.Click
        Dim i As Single
        Dim z As Single = 0
        PictureEvo032_040.Visible = False
        PictureEOSI.Visible = False
        PictureESTP.Visible = False
        PictureLUX.Visible = False
        PictureRH.Visible = False
        PictureEVOserUI.Visible = False
        Lblfam.Visible = False
        lblmodello.Visible = False
        BtnCompatibility.Visible = False
        LblComp.Visible = False
        lblmodello.Text = ""
        ' Lettura, cercaInd and saltaComini stay True for the search. Each exit through stopric,
        ' bauderror, trovato or an error block sets them back to False.
        PublicVar.Lettura = True
        PublicVar.brpc = Trim(Cmbbrpc.SelectedItem)
        PublicVar.addpc = Trim(CmbIndMbpc.SelectedItem)
        Dim i2 As Single
        ' i2 keeps the baud index the user started from; the retry logic after the loop uses it to
        ' choose the remaining rates.
        i2 = Cmbbrpc.SelectedIndex
        ' The index is stored as a string and later cast to the Parity enum, so 0, 1 and 2 become
        ' None, Odd and Even. With no selection, paritapc keeps its earlier value.
        Select Case Cmbparitambpc.SelectedIndex
            Case 0
                PublicVar.paritapc = CStr(0)
            Case 1
                PublicVar.paritapc = CStr(1)
            Case 2
                PublicVar.paritapc = CStr(2)
        End Select
        Imgstopind.Visible = True
        lblstocerca.Visible = True

        Imgcercaind.Visible = False
        lblcercaadd.Visible = False
        PublicVar.stopbitpc = Trim(CmbnrBitstoppc.SelectedItem)
        PublicVar.Spcom.BaudRate = CInt(PublicVar.brpc)
        PublicVar.Spcom.Parity = CInt(PublicVar.paritapc)
        ' The stop-bit text is cast to the StopBits enum, so "1" gives One and "2" gives Two.
        PublicVar.Spcom.StopBits = CInt(PublicVar.stopbitpc)
        FrmPrincipale.progbarcom.Visible = True
        FrmPrincipale.ToolStripStatusLabel.Text = MexcercaInd_incorso
        BoxFunzioni.Enabled = False


        PublicVar.cercaInd = True
        ' Combo index k stands for address k+1, since the loop sets SelectedIndex = i - 1. With
        ' index 4 selected the scan starts at address 5; with nothing selected it starts at 1.
        If CmbIndMbpc.SelectedIndex = -1 Then
            i = 1
        Else : i = CmbIndMbpc.SelectedIndex + 1
        End If
        PublicVar.saltaComini = True
cerca:
        ' Modbus slave addresses run from 1 to 247. GoTo cerca re-enters this loop with i reset to
        ' 1 after each baud change.
        For i = i To 247 Step 1
            ' stopric is raised by Imgstopind_Click and checked once per address, before the
            ' probe; GoTo salta skips the stop block on every normal pass.
            If PublicVar.stopric Then GoTo stopric
            GoTo salta
stopric:
            ' Stop block: clears the flag, closes the port and restores the icons and buttons. It
            ' then clears ErrComno and shows the COM message if that flag was set.
            PublicVar.stopric = False
            PublicVar.Spcom.Close()
            PublicVar.cercaInd = False
            FrmPrincipale.progbarcom.Visible = False
            BoxFunzioni.Enabled = True
            BtnLeggi_evmser.Enabled = True
            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
            CmbIndMbpc.SelectedIndex = 0
            Imgstopind.Visible = False
            lblstocerca.Visible = False
            Imgcercaind.Visible = True
            lblcercaadd.Visible = True
            If PublicVar.ErrComno = True Then
                PublicVar.ErrComno = False
                MsgBox(MexmsgboxCOM_no, MsgBoxStyle.Critical, MsgboxTitle)
            End If
            PublicVar.saltaComini = False
            PublicVar.Lettura = False
            Exit Sub
salta:

            CmbIndMbpc.SelectedIndex = i - 1


            Try
                ' The probe reads one coil from address i. ErrComno aborts the whole search, and
                ' ErrMb False means a reply came back.
                Modbus_Read_Coils(PublicVar.messaggio, i, 1, 1, "coil1read")
                If PublicVar.ErrComno = True Then
                    GoTo stopric
                End If
                If ErrMb = False Then

                    ' A reply came, so i becomes the device address. Compatibility and sensor type
                    ' are read first because Senstype decides which later reads run.
                    Imgstopind.Visible = False
                    lblstocerca.Visible = False
                    lblstocerca.Refresh()
                    Imgstopind.Refresh()
                    PublicVar.Errfunz = False
                    PublicVar.cercaInd = False
                    CmbIndMbpc.SelectedIndex = i - 1
                    PublicVar.Address = i
                    ReadEvmcompatibilityandsenstype(PublicVar.Address)
                    ' Each read reports failure through Errfunz. Every check ends the search with
                    ' the same restore block, which clears Errfunz and ErrMb so the next operation
                    ' starts clean.
                    If PublicVar.Errfunz = True Then
                        FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
                        FrmPrincipale.progbarcom.Visible = False
                        Me.Enabled = True
                        MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle)
                        PublicVar.cercaInd = False
                        PublicVar.Errfunz = False
                        ErrMb = False
                        BtnLeggi_evmser.Enabled = True
                        Imgstopind.Visible = False
                        lblstocerca.Visible = False
                        Imgcercaind.Visible = True
                        lblcercaadd.Visible = True
                        BoxFunzioni.Enabled = True
                        PublicVar.saltaComini = False
                        PublicVar.Lettura = False
                        Exit Sub
                    End If


                    GestioneSensortype()
                    Translateevominiser()


                    ReadEvoserParcom(i)
                    If PublicVar.Errfunz = True Then
                        FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
                        FrmPrincipale.progbarcom.Visible = False
                        Me.Enabled = True
                        MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle)
                        PublicVar.cercaInd = False
                        PublicVar.Errfunz = False
                        ErrMb = False
                        BtnLeggi_evmser.Enabled = True
                        Imgstopind.Visible = False
                        lblstocerca.Visible = False
                        Imgcercaind.Visible = True
                        lblcercaadd.Visible = True
                        BoxFunzioni.Enabled = True
                        PublicVar.saltaComini = False
                        PublicVar.Lettura = False
                        Exit Sub

                    End If
                    ' Senstype 10 or above takes the RTD path, with three extra reads: parameters,
                    ' sensor limits and parameter CRC. Below 10 these reads are skipped.
                    If PublicVar.Senstype >= 10 Then
                        ReadEvoserRTDParameter(PublicVar.Address)
                        If PublicVar.Errfunz = True Then
                            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
                            FrmPrincipale.progbarcom.Visible = False
                            Me.Enabled = True
                            MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle)
                            PublicVar.cercaInd = False
                            PublicVar.Errfunz = False
                            ErrMb = False
                            Imgstopind.Visible = False
                            lblstocerca.Visible = False
                            Imgcercaind.Visible = True
                            lblcercaadd.Visible = True
                            BtnAggusb_evmSer.Enabled = True
                            BoxFunzioni.Enabled = True
                            BtnLeggi_evmser.Enabled = True
                            PublicVar.saltaComini = False
                            PublicVar.Lettura = False
                            Exit Sub
                        End If


                        ReadEvoserRTDsensorLimit(PublicVar.Address)
                        If PublicVar.Errfunz = True Then
                            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
                            FrmPrincipale.progbarcom.Visible = False
                            Me.Enabled = True
                            MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle)
                            PublicVar.cercaInd = False
                            PublicVar.Errfunz = False
                            ErrMb = False
                            BtnLeggi_evmser.Enabled = True
                            Imgstopind.Visible = False
                            lblstocerca.Visible = False
                            Imgcercaind.Visible = True
                            lblcercaadd.Visible = True
                            BoxFunzioni.Enabled = True
                            PublicVar.saltaComini = False
                            PublicVar.Lettura = False
                            Exit Sub
                        End If

                        ReadEvoserRTDParameterCRC(PublicVar.Address)
                        If PublicVar.Errfunz = True Then
                            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
                            FrmPrincipale.progbarcom.Visible = False
                            Me.Enabled = True
                            MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle)
                            PublicVar.cercaInd = False
                            PublicVar.Errfunz = False
                            ErrMb = False
                            BtnLeggi_evmser.Enabled = True
                            Imgstopind.Visible = False
                            lblstocerca.Visible = False
                            Imgcercaind.Visible = True
                            lblcercaadd.Visible = True
                            BoxFunzioni.Enabled = True
                            PublicVar.saltaComini = False
                            PublicVar.Lettura = False
                            Exit Sub
                        End If
                    End If
                    ReadEvoserInfo_Setup()
                    If PublicVar.Errfunz = True Then
                        FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
                        FrmPrincipale.progbarcom.Visible = False
                        Me.Enabled = True
                        MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle)
                        PublicVar.cercaInd = False
                        PublicVar.Errfunz = False
                        ErrMb = False
                        BtnLeggi_evmser.Enabled = True
                        BoxFunzioni.Enabled = True
                        Imgstopind.Visible = False
                        lblstocerca.Visible = False
                        Imgcercaind.Visible = True
                        lblcercaadd.Visible = True
                        PublicVar.saltaComini = False
                        PublicVar.Lettura = False
                        Exit Sub
                    End If
                    If PublicVar.Senstype >= 10 Then
                        ' Dots are removed from the firmware version and its first three
                        ' characters compared. "1.02" gives 102 and runs both reads, while "1.01"
                        ' gives 101 and skips them. A single Errfunz check follows the pair.
                        If Val(Mid(Replace(PublicVar.Vswevmser, ".", ""), 1, 3)) >= 102 Then
                            ReadEvoserVboot(PublicVar.Address)
                            ReadEvoserPonumber(PublicVar.Address)
                            If PublicVar.Errfunz = True Then
                                FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
                                FrmPrincipale.progbarcom.Visible = False
                                Me.Enabled = True
                                MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle)
                                PublicVar.cercaInd = False
                                PublicVar.Errfunz = False
                                ErrMb = False
                                BtnLeggi_evmser.Enabled = True
                                BoxFunzioni.Enabled = True
                                Imgstopind.Visible = False
                                lblstocerca.Visible = False
                                Imgcercaind.Visible = True
                                lblcercaadd.Visible = True
                                PublicVar.saltaComini = False
                                PublicVar.Lettura = False
                                Exit Sub
                            End If
                        End If
                    Else
                        ' Devices below Senstype 10 hide the Ponumber field and label.
                        TxtPoNum.Visible = False
                        LblPoNum.Visible = False
                    End If
                    If PublicVar.Senstype >= 10 Then
                        Lblfam.Visible = True
                        lblmodello.Visible = True
                    Else
                        lblmodello.Visible = True
                    End If
                    If PublicVar.Senstype = 1 Then
                        ' For Senstype 1 with firmware above 201 ("2.02" gives 202),
                        ' EvmSercompatibility picks the picture: 1 shows PictureEVOserUI and any
                        ' other value shows PictureRH. TTSER in the model text becomes M12TXSER.
                        ' At "2.01" (201) the Else branch shows PictureRH.
                        If Val(Mid(Replace(PublicVar.Vswevmser, ".", ""), 1, 3)) > 201 Then
                            PictureRH.Visible = PublicVar.EvmSercompatibility <> 1
                            PictureEVOserUI.Visible = PublicVar.EvmSercompatibility = 1

                            lblmodello.Text = Replace(lblmodello.Text, "TTSER", "M12TXSER", 1, -1)
                            ' Lingua 0 gets Italian text and 1 gets English; any other value
                            ' leaves LblComp.Text as it was.
                            If PublicVar.Lingua = 0 Then
                                LblComp.Text = "Compatibilità TTSER disabilitata"
                            ElseIf PublicVar.Lingua = 1 Then
                                LblComp.Text = "TTSER compatibility disabled"
                            End If
                        Else
                            BtnCompatibility.Visible = False
                            LblComp.Visible = False
                            PictureRH.Visible = True
                            PictureEVOserUI.Visible = False
                        End If
                    ElseIf PublicVar.Senstype = 2 Then
                        ' Senstype 2 and 10 share PictureEvo032_040. A Senstype with no branch
                        ' leaves every picture hidden, as set at the start of the search.
                        PictureEvo032_040.Visible = True
                    ElseIf PublicVar.Senstype = 3 Then
                        PictureLUX.Visible = True
                    ElseIf PublicVar.Senstype = 10 Then
                        PictureEvo032_040.Visible = True
                    ElseIf PublicVar.Senstype = 11 Then
                        PictureEOSI.Visible = True
                    ElseIf PublicVar.Senstype = 12 Then


                        PictureESTP.Visible = True
                    End If


                    FrmPrincipale.ToolStripStatusLabel.Text = MexcercaInd_ok
                    ' The found address is appended to the message.
                    MsgBox(MexmsgboxricercaInd_ok & i, MsgBoxStyle.Information, MsgboxTitle)
                    '20171113 abilito le funzionalità
                    Me.Enabled = True
                    PublicVar.cercaInd = False
                    BtnLeggi_evmser.Enabled = True
                    ' GoTo trovato leaves the For loop with i still holding the found address,
                    ' which trovato uses for PublicVar.Address and the status text.
                    GoTo trovato
                Else
                    ' No reply: ErrMb is cleared so it does not carry into the next address's
                    ' probe.
                    ErrMb = False
                End If

            Catch
                ' An exception while probing or reading ends the search and reports a
                ' communication error; stopric puts the search flag, buttons and icons back.
                ErrMb = False
                MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle)
                GoTo stopric
            End Try

            ' Repaints the combo so the address just probed stays visible during the scan.
            CmbIndMbpc.Refresh()

        Next i
        ' The search stops once two other rates have been retried. Until then, i2 (the index the
        ' user started from) and z (baud passes already retried) pick the next rate. Starting from
        ' index 0, the rates are tried in list order 0, 1, 2.
        If z < 2 Then
            ' Case 1 tries index 2 and then 0; case 2 tries 0 and then 1. Every pass restarts at
            ' address 1, whatever address the user started from. A start index outside 0–2 matches
            ' no case and falls through to bauderror.
            Select Case i2
                Case 0
                    Me.Cmbbrpc.SelectedIndex += 1
                    PublicVar.brpc = Trim(Cmbbrpc.SelectedItem)
                    PublicVar.Spcom.BaudRate = CInt(PublicVar.brpc)
                    i = 1
                    z += 1
                    GoTo cerca
                Case 1
                    If z = 0 Then
                        Me.Cmbbrpc.SelectedIndex = 2
                    ElseIf z = 1 Then
                        Me.Cmbbrpc.SelectedIndex = 0
                    ElseIf z = 2 Then
                        GoTo bauderror
                    End If
                    PublicVar.brpc = Trim(Cmbbrpc.SelectedItem)
                    PublicVar.Spcom.BaudRate = CInt(PublicVar.brpc)
                    i = 1
                    z += 1
                    GoTo cerca
                Case 2
                    If z = 0 Then
                        Me.Cmbbrpc.SelectedIndex = 0


                    ElseIf z = 1 Then
                        Me.Cmbbrpc.SelectedIndex = 1
                    ElseIf z = 2 Then
                        GoTo bauderror
                    End If
                    PublicVar.brpc = Trim(Cmbbrpc.SelectedItem)
                    PublicVar.Spcom.BaudRate = CInt(PublicVar.brpc)
                    i = 1
                    z += 1
                    GoTo cerca
            End Select
        Else
            GoTo bauderror
        End If
' No address answered at any rate tried. The port is closed, the UI restored and the failure
' reported, and the address combo returns to index 0 (address 1).
bauderror:
        PublicVar.cercaInd = False
        PublicVar.Spcom.Close()
        FrmPrincipale.ToolStripStatusLabel.Text = MexcercaInd_ko
        FrmPrincipale.progbarcom.Visible = False
        BoxFunzioni.Enabled = True

        MsgBox(MexmsgboxricercaInd_ko, MsgBoxStyle.Critical, MsgboxTitle)
        PublicVar.Errfunz = False
        ErrMb = False
        BtnLeggi_evmser.Enabled = True
        Imgstopind.Visible = False
        lblstocerca.Visible = False
        Imgcercaind.Visible = True
        lblcercaadd.Visible = True
        CmbIndMbpc.SelectedIndex = 0
        PublicVar.saltaComini = False
        PublicVar.Lettura = False
        Exit Sub
trovato:

        ' RTD devices (Senstype 10 or above) get four tabs, including the RTD sensor and error
        ' pages; other devices get only Info and Online.
        If PublicVar.Senstype >= 10 Then
            ShowTabPage(TabControl_EvominiXser, "TabPageSensRTD", 1)
            ShowTabPage(TabControl_EvominiXser, "TabPageErrRTD", 2)
            ShowTabPage(TabControl_EvominiXser, "TabPageInfo", 3)
            ShowTabPage(TabControl_EvominiXser, "TabPageOnline", 4)
        Else
            ShowTabPage(TabControl_EvominiXser, "TabPageInfo", 1)
            ShowTabPage(TabControl_EvominiXser, "TabPageOnline", 2)
        End If

        Dim NameFolder As String = ""

        ' Vfw keeps the numeric firmware version without dots, so "1.02" becomes "102".
        PublicVar.Vfw = CStr(Val(Mid(Replace(PublicVar.Vswevmser, ".", ""), 1, 3)))
        ' The ElseIf covers every value below 10, so NameFolder is always set. CompareVersFWomega
        ' runs only when CheckVersFWomega returns 1.
        If PublicVar.Senstype >= 10 Then
            NameFolder = "EvominiSER_RTD"
        ElseIf PublicVar.Senstype < 10 Then
            NameFolder = "EvominiSER_I2C"
        End If

        Dim IsNewFWAvailable As UInt16 = CheckVersFWomega(NameFolder)

        If IsNewFWAvailable = 1 Then
            CompareVersFWomega()
        End If

        CmbSensorwire_evmser.SelectionLength = 0
        CmbSensortype_evmser.SelectionLength = 0
        FrmPrincipale.progbarcom.Visible = False
        BoxFunzioni.Enabled = True
        PublicVar.cercaInd = False
        'Abilitazione funzioni
        BtnScrivi_evmser.Visible = True
        Lblscrivi.Visible = True
        BoxStrumenti.Visible = True
        ' Once a device is found, the PC-side serial group is hidden and the device-side group
        ' shown.
        GrbEvmserpccom.Visible = False
        GrbEvmsercom.Visible = True
        BtnOnline_evmSer.Visible = True
        Lblonline.Visible = True
        TabPageInfo.Enabled = True
        TabPageOnline.Enabled = True
        BtnDeviceReset.Visible = True
        Grbdefault.Visible = True
        ' i still holds the found address, so this matches the value set when the device answered.
        PublicVar.Address = i
        ' The data bits are written as a fixed "8". With port "COM3", rate "9600", parity item
        ' "None", stop bits "1" and address 5, the text is "COM3 9600, none, 8, 1 #5".
        FrmPrincipale.lblsetcom.Text = PublicVar.Comport & " " & PublicVar.brpc & ", " & LCase(Trim(Cmbparitambpc.SelectedItem)) & ", " & "8, " & PublicVar.stopbitpc & " #" & i
        ' Save stays disabled after a read and only Save As is offered.
        FrmPrincipale.SaveToolStripMenuItem.Enabled = False
        FrmPrincipale.SaveAsToolStripMenuItem.Enabled = True
        FrmdefaultCOM.btnDeviceReset.Visible = True
        BtnLeggi_evmser.Enabled = True
        PublicVar.saltaComini = False
        PublicVar.Lettura = False
        CmbCom.SelectionLength = 0
    End Sub

    Private Sub Imgstopind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Imgstopind.Click
        ' Only raises the flag. The search loop acts on it at its next address and clears it
        ' there, so it stays set until then.
        PublicVar.stopric = True
        Exit Sub


    End Sub

    Private Sub Resetpicchi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Resetpicchi.Click
        ' Asks for confirmation first; No leaves the device untouched.
        Dim result As MsgBoxResult = MsgBox(Mexmsgboxconfermapicchi, MsgBoxStyle.YesNo, MsgboxTitle)
        If result = vbNo Then Exit Sub
        ' The form stays disabled during the write and is re-enabled on both outcomes.
        Me.Enabled = False
        FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_incorso
        ' Writes 1 to register 10 at the current address. CByte needs a value from 0 to 255, and
        ' any address found by the search (1–247) meets this.
        Modbus_Write_Single_Register(PublicVar.messaggio, CByte(PublicVar.Address), 10, 1, "RESET peak")
        If ErrMb = True Then
            FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko
            FrmPrincipale.progbarcom.Visible = False
            MsgBox(Mexmsgresetpicchi_ko, MsgBoxStyle.Critical, MsgboxTitle)
            Me.Enabled = True
            ' ErrMb is cleared after a failure so the next Modbus call does not see a stale error.
            ErrMb = False
            Exit Sub
        Else
            Me.Enabled = True
            FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ok
            MsgBox(Mexmsgresetpicchi_ok, MsgBoxStyle.Information, MsgboxTitle)
            Exit Sub

        End If

    End Sub
End Class
