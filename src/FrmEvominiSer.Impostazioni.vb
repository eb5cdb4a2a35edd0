' Writes the settings entered on this form to a serial device over Modbus, and also handles
' language switching, peak reset, a coil toggle and keystroke blocking. BntScrivi_Click first
' refuses to write if any checked text box is red or the name is empty. It then turns each field
' into integer register arrays and sends them through ModbusFunction. The shared ErrMb flag is
' checked after each call and is cleared on the failure path. Once the communication parameters
' are accepted, the PC port and PublicVar are switched to the new address, baud rate, parity and
' stop bits, so the later writes go out with the new settings.
Imports System.IO.Ports
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class FrmEvominiSer
    Inherits Form

    Private Sub BntScrivi_Click(sender As System.Object, e As System.EventArgs)

        Dim osrC As Double
        Dim osrF As Double
        Dim ValoreH As Double
        Dim ValoreL As Double
        Dim Resultwrite As MsgBoxResult
        Dim errH As Boolean
        Dim errHcorr As Boolean
        Dim errLcorr As Boolean
        Dim MbparEvmser() As Integer
        Dim RTDParameters() As Integer
        Dim CfgBaseEvmSer() As Integer
        Dim NomeEvm() As Integer
        Dim AddrUser() As Integer

        'Condizione di errore se sono fuori dalla scala RTD
        'condizione di errore se la temperatura passata su registri non rimane in scala
        If Me.RBtn_Nocorr_evmser.Checked = False Then
            ' A red background is the only validation signal read here. In VB And binds tighter
            ' than Or, and the enclosing If already requires the radio button to be unchecked, so
            ' the test reduces to either limit box being red.
            errH = Me.TxtHlimit_evmser.BackColor = Color.Red Or Me.TxtLlimit_evmser.BackColor = Color.Red And Me.RBtn_Nocorr_evmser.Checked = False
            If errH Then
                MsgBox(PublicVar.MexevmRTDrange, vbExclamation, Msgboxtitle)
                Exit Sub
            End If
            'condizione di errore se la correzione dell'errore alle temperature di riferimento non va bene
            errHcorr = Me.TxtCorrErr_TrefH_evmser.BackColor = Color.Red Or Me.TxtCorrErr_TrefL_evmser.BackColor = Color.Red Or Me.TxtCorrErr_TH_evmser.BackColor = Color.Red Or Me.TxtCorrErr_TL_evmser.BackColor = Color.Red
            If errHcorr Then
                MsgBox(PublicVar.MexevmRTDcorrErr, vbExclamation, Msgboxtitle)
                Exit Sub
            End If

            errLcorr = Me.TxtRes_evmser.BackColor = Color.Red
            If errLcorr Then
                MsgBox(PublicVar.MexevmRTDcorrErr, vbExclamation, Msgboxtitle)
                Exit Sub
            End If
        End If

        ' An empty name stops the whole procedure before any register is sent.
        If TxtnomeevmXser.Text = "" Then
            MsgBox(PublicVar.MexmsgboxNomeevmser, vbCritical, Msgboxtitle)
        Else
            Resultwrite = MsgBox(PublicVar.Mexmsgboxconfermawrite, vbYesNo, Msgboxtitle)
            If Resultwrite = vbNo Then Exit Sub
            'modifico anche le comunicazioni eventualmente
            ReDim MbparEvmser(5)
            ' ReDim(n) creates n+1 elements: 6 communication words and 13 RTD words, indexed 0 to
            ' 12.
            ReDim RTDParameters(12)
            ReDim CfgBaseEvmSer(1)
            ' When Senstype is below 10, RTDParameters stays all zeros and is still written below.
            ' An unmatched combo index also leaves words 0 to 2 at zero.
            If Senstype >= 10 Then
                ' The sensor type picks the code family: indexes 0 and 1 share codes 12/13/14 but
                ' differ in words 1 and 2, while index 2 uses 22/23/24. The wire index adds 0, 1
                ' or 2 to the base code.
                Select Case Me.CmbSensortype_evmser.SelectedIndex
                    Case Is = 0
                        If Me.CmbSensorwire_evmser.SelectedIndex = 0 Then
                            RTDParameters(0) = 12 'tipo sensore
                            RTDParameters(1) = 1 'contrasti fill 
                            RTDParameters(2) = 34464
                        ElseIf Me.CmbSensorwire_evmser.SelectedIndex = 1 Then
                            RTDParameters(0) = 13 'tipo sensore
                            RTDParameters(1) = 1 'contrasti fill 
                            RTDParameters(2) = 34464
                        ElseIf Me.CmbSensorwire_evmser.SelectedIndex = 2 Then
                            RTDParameters(0) = 14 'tipo sensore
                            RTDParameters(1) = 1 'contrasti fill 
                            RTDParameters(2) = 34464
                        End If
                    Case Is = 1
                        If Me.CmbSensorwire_evmser.SelectedIndex = 0 Then
                            RTDParameters(0) = 12 'tipo sensore
                            RTDParameters(1) = 15 'contrasti fill 
                            RTDParameters(2) = 16960
                        ElseIf Me.CmbSensorwire_evmser.SelectedIndex = 1 Then
                            RTDParameters(0) = 13 'tipo sensore
                            RTDParameters(1) = 15 'contrasti fill 
                            RTDParameters(2) = 16960
                        ElseIf Me.CmbSensorwire_evmser.SelectedIndex = 2 Then
                            RTDParameters(0) = 14 'tipo sensore
                            RTDParameters(1) = 15 'contrasti fill 
                            RTDParameters(2) = 16960
                        End If
                    Case Is = 2
                        If Me.CmbSensorwire_evmser.SelectedIndex = 0 Then
                            RTDParameters(0) = 22 'tipo sensore
                            RTDParameters(1) = 1 'contrasti fill 
                            RTDParameters(2) = 34464
                        ElseIf Me.CmbSensorwire_evmser.SelectedIndex = 1 Then
                            RTDParameters(0) = 23 'tipo sensore
                            RTDParameters(1) = 1 'contrasti fill 
                            RTDParameters(2) = 34464
                        ElseIf Me.CmbSensorwire_evmser.SelectedIndex = 2 Then
                            RTDParameters(0) = 24 'tipo sensore
                            RTDParameters(1) = 1 'contrasti fill 
                            RTDParameters(2) = 34464
                        End If
                End Select

                ' The resistance times 1000 is split into a high word here and a low word on the
                ' next line; * binds before Mod. For example, 150 gives 150000, so the high word
                ' is Fix(2.29) = 2 and the low word is 150000 - 131072 = 18928.
                RTDParameters(10) = Fix(Me.Txt40ohm_evmser.Text * 1000 / 65536)
                RTDParameters(11) = Me.Txt40ohm_evmser.Text * 1000 Mod 65536

                ' CDbl throws InvalidCastException on non-numeric text. The red-background checks
                ' above are the only guard against that.
                osrC = CDbl(Me.TxtHlimit_evmser.Text)
                osrF = CDbl(Me.TxtLlimit_evmser.Text)
                ' All temperatures are stored as tenths of a degree Celsius. Gradi 1 converts from
                ' Fahrenheit, so 212 gives (212-32)*0.5556*10 = 1000. Gradi 2 converts from
                ' Kelvin, so 300 gives 268.5. Any other Gradi leaves the previous ValoreH/ValoreL
                ' in place.
                If Gradi = 0 Then
                    ValoreH = osrC * 10
                    ValoreL = osrF * 10
                ElseIf Gradi = 1 Then
                    ValoreH = (osrC - 32) * 0.5555555555555556 * 10
                    ValoreL = (osrF - 32) * 0.5555555555555556 * 10
                ElseIf Gradi = 2 Then
                    ValoreH = (osrC - 273.15) * 10
                    ValoreL = (osrF - 273.15) * 10
                End If


                ' Assigning a Double to an Integer element rounds to the nearest integer, with
                ' halves going to even. Word 3 holds the low limit and word 4 the high limit.
                RTDParameters(3) = ValoreL
                RTDParameters(4) = ValoreH
                RTDParameters(5) = CorrectionTypeRTD


                ' The implicit string-to-Double conversion behaves like CDbl. Words 6 and 7
                ' receive the two reference temperatures, low first.
                osrC = Me.TxtCorrErr_TrefH_evmser.Text
                osrF = Me.TxtCorrErr_TrefL_evmser.Text
                If Gradi = 0 Then
                    ValoreH = osrC * 10
                    ValoreL = osrF * 10
                ElseIf Gradi = 1 Then
                    ValoreH = (osrC - 32) * 0.5555555555555556 * 10
                    ValoreL = (osrF - 32) * 0.5555555555555556 * 10
                ElseIf Gradi = 2 Then
                    ValoreH = (osrC - 273.15) * 10
                    ValoreL = (osrF - 273.15) * 10
                End If


                RTDParameters(6) = ValoreL
                RTDParameters(7) = ValoreH


                ' Words 8 and 9 receive the corrected temperatures, again low first, using the
                ' same unit conversion.
                osrC = Me.TxtCorrErr_TH_evmser.Text
                osrF = Me.TxtCorrErr_TL_evmser.Text

                If Gradi = 0 Then
                    ValoreH = osrC * 10
                    ValoreL = osrF * 10
                ElseIf Gradi = 1 Then
                    ValoreH = (osrC - 32) * 0.5555555555555556 * 10
                    ValoreL = (osrF - 32) * 0.5555555555555556 * 10
                ElseIf Gradi = 2 Then
                    ValoreH = (osrC - 273.15) * 10
                    ValoreL = (osrF - 273.15) * 10
                End If

                RTDParameters(8) = ValoreL
                RTDParameters(9) = ValoreH

                ' Only one bias value is converted. ValoreH is reused as scratch, and the result
                ' goes to word 12.
                osrC = Convert.ToDouble(TxtBiasTevmserRTD.Value)

                If Gradi = 0 Then
                    ValoreH = osrC * 10
                ElseIf Gradi = 1 Then
                    ValoreH = (osrC - 32) * 0.5555555555555556 * 10
                ElseIf Gradi = 2 Then
                    ValoreH = (osrC - 273.15) * 10
                End If

                RTDParameters(12) = ValoreH

            End If

            'write RTDarameters
            ModbusFunction.Modbus_Write_Multiple_Registers(PublicVar.messaggio, CByte(PublicVar.Address), PublicVar.Sensore.StartuserData, PublicVar.Sensore.LenuserData, RTDParameters)
            ' The RTD block goes out before the form is disabled. failwrite re-enables the form
            ' anyway, so the screen is restored on every path.
            If ErrMb Then
                GoTo failwrite
            End If


            ' Three name registers: two hold up to four characters, the third holds the watchdog.
            ' AddrUser holds the two LED states.
            ReDim NomeEvm(2)
            ReDim AddrUser(1)


            'procedura di scrittura
            Dim NomeevmLen As UInt16 = Len(TxtnomeevmXser.Text)
            FrmPrincipale.ToolStripStatusLabel.Text = PublicVar.MexWrite_incorso
            FrmPrincipale.progbarcom.Visible = True
            ' The form stays disabled until either the success block or failwrite turns it back
            ' on.
            Me.Enabled = False


            ' The address comes from the combo's text, not its index. The baud rate is sent as its
            ' index plus 2.
            MbparEvmser(0) = Trim(Me.CmbIndMbevmser.SelectedItem)
            MbparEvmser(1) = Me.Cmbbrevmser.SelectedIndex + 2

            ' The device parity codes are 0 for none, 2 for index 1 and 1 for index 2, which
            ' differs from the order of the combo list.
            Select Case (Me.Cmbparitambevmser.SelectedIndex)
                Case Is = 0
                    MbparEvmser(2) = 0 'nessun controllo di parita
                Case Is = 1
                    MbparEvmser(2) = 2 'controllo di parita pari
                Case Is = 2
                    MbparEvmser(2) = 1 'controllo di parita dispari
            End Select
            MbparEvmser(3) = 0  'sempre 8 bit di dato
            MbparEvmser(4) = Me.CmbnrBitstopevmser.SelectedIndex  '1 stop bit oppure 2 stop bit
            If Me.Txtritardombevmser.Value <> 0 Then
                ' The delay is halved before storing. The Integer conversion rounds, so 5 becomes
                ' 2.5 and then 2.
                MbparEvmser(5) = CDbl(Me.Txtritardombevmser.Value) / 2
            Else
                MbparEvmser(5) = 0
            End If

            ' Each register packs two ASCII characters, the first in the high byte, by joining
            ' their hex codes. For example, "AB" gives "41"&"42", which is 0x4142 = 16706. An odd
            ' length leaves the last character alone in the low byte. Names longer than four
            ' characters match no case, so words 0 and 1 stay zero.
            Select Case (NomeevmLen - 1)
                Case 0
                    NomeEvm(0) = Convert.ToInt32((Hex(Asc(TxtnomeevmXser.Text))), 16)
                Case 1
                    NomeEvm(0) = Convert.ToInt32(Hex(Asc(Mid(TxtnomeevmXser.Text, 1, 1))) & Hex(Asc(Mid(TxtnomeevmXser.Text, 2, 1))), 16)
                Case 2
                    NomeEvm(0) = Convert.ToInt32(Hex(Asc(Mid(TxtnomeevmXser.Text, 1, 1))) & Hex(Asc(Mid(TxtnomeevmXser.Text, 2, 1))), 16)
                    NomeEvm(1) = Convert.ToInt32(Hex(Asc(Mid(TxtnomeevmXser.Text, 3, 1))), 16)
                Case 3
                    NomeEvm(0) = Convert.ToInt32(Hex(Asc(Mid(TxtnomeevmXser.Text, 1, 1))) & Hex(Asc(Mid(TxtnomeevmXser.Text, 2, 1))), 16)
                    NomeEvm(1) = Convert.ToInt32(Hex(Asc(Mid(TxtnomeevmXser.Text, 3, 1))) & Hex(Asc(Mid(TxtnomeevmXser.Text, 4, 1))), 16)
            End Select

            ' The watchdog value is doubled before it is sent.
            NomeEvm(2) = Me.Txtwatchdog.Value * 2

            AddrUser(0) = Me.CmbledTXRX.SelectedIndex
            AddrUser(1) = Me.CmbledPWRon.SelectedIndex

            ' The value 1423 goes to register 104 with the label Comparameterpsw, right before the
            ' communication block. A failure here shows the communication error before jumping to
            ' failwrite.
            ModbusFunction.Modbus_Write_Single_Register(PublicVar.messaggio, CByte(PublicVar.Address), 104, 1423, "Comparameterpsw")

            If ErrMb Then
                MsgBox(PublicVar.Mexmsgboxerrcom, vbCritical, Msgboxtitle)
                ErrMb = False
                GoTo failwrite
            End If


            ' This is the last write addressed with the old settings. Every step after it assumes
            ' the device now answers on the new address and port settings.
            ModbusFunction.Modbus_Write_Multiple_Registers(PublicVar.messaggio, CByte(PublicVar.Address), PublicVar.Sensore.StartAddMbpar, PublicVar.Sensore.LenAddMbpar, MbparEvmser)

            If ErrMb Then
                GoTo failwrite
            End If
            ' PublicVar and the open port are switched to the new settings at once, so the name
            ' and coil writes below use them. Writing those before this point would target an
            ' address the device may have left.
            PublicVar.Address = Trim(CmbIndMbevmser.SelectedItem)
            addpc = Trim(CmbIndMbevmser.SelectedItem)
            PublicVar.brpc = Trim(Cmbbrevmser.SelectedItem)

            ' On the PC side, index 1 maps to Parity.Odd (1) and index 2 to Parity.Even (2). Index
            ' 0 maps to Parity.None.
            Select Case (Cmbparitambevmser.SelectedIndex)
                Case Is = 0
                    PublicVar.paritapc = 0
                Case Is = 1
                    PublicVar.paritapc = Parity.Odd
                Case Is = 2
                    PublicVar.paritapc = Parity.Even
            End Select
            PublicVar.stopbitpc = Trim(CmbnrBitstopevmser.SelectedItem)

            ' These conversions go from the combo texts to integers. The stop-bits text "1" or "2"
            ' matches StopBits.One or StopBits.Two.
            PublicVar.Spcom.BaudRate = CInt(PublicVar.brpc)
            PublicVar.Spcom.Parity = CInt(PublicVar.paritapc)
            PublicVar.Spcom.StopBits = CInt(PublicVar.stopbitpc)


            ' Three registers go out at the device-data start: the two name words and the doubled
            ' watchdog.
            ModbusFunction.Modbus_Write_Multiple_Registers(PublicVar.messaggio, CByte(PublicVar.Address), PublicVar.Sensore.StartAddDevicedata, 3, NomeEvm)


            If ErrMb Then
                GoTo failwrite
            End If

            ' The selected index of each LED combo is written as the state of coil 4 (TX/RX) and
            ' coil 5 (power).
            ModbusFunction.Modbus_Write_Single_Coil(PublicVar.messaggio, CByte(PublicVar.Address), 4, AddrUser(0), "led TX RX state")

            If ErrMb Then
                GoTo failwrite
            End If

            ModbusFunction.Modbus_Write_Single_Coil(PublicVar.messaggio, CByte(PublicVar.Address), 5, AddrUser(1), "led PWR led state")

            If ErrMb Then
                GoTo failwrite
            End If

            FrmPrincipale.ToolStripStatusLabel.Text = PublicVar.MexWrite_ok
            MsgBox(PublicVar.MexWrite_ok, vbInformation, Msgboxtitle)
            FrmPrincipale.progbarcom.Visible = False
            Me.Enabled = True
            ' The status label is rebuilt from the new settings, giving text such as "port 9600,
            ' none, 8, 1 #5".
            FrmPrincipale.lblsetcom.Text = Comport & " " & brpc & ", " & LCase(Trim(Cmbparitambevmser.SelectedItem)) & ", 8, " & stopbitpc & " #" & PublicVar.Address

            Exit Sub
' Every failed write ends here. It restores the status, progress bar and form state, and clears
' ErrMb so the next Modbus call does not start out marked as failed.
failwrite:
            FrmPrincipale.ToolStripStatusLabel.Text = PublicVar.MexWrite_ko
            MsgBox(PublicVar.Mexmsgboxerrcom, vbCritical + vbOKOnly, Msgboxtitle)
            FrmPrincipale.progbarcom.Visible = False
            Me.Enabled = True
            ErrMb = False
        End If
    End Sub

    Private Sub BtnAggusb_Click(sender As System.Object, e As System.EventArgs)
        FrmEvominiSerBoot.ShowDialog()
    End Sub


    ''' <summary>
    ''' The chart form is chosen from Senstype. Load sets Senstype to 0, which matches no branch, so
    ''' nothing opens until Senstype is set elsewhere.
    ''' </summary>
    Private Sub BtnOnline_Click(sender As System.Object, e As System.EventArgs)
        If Senstype = 1 Then
            Frmgrafico.ShowDialog()
        ElseIf Senstype = 2 Or Senstype >= 10 Then
            Frmgrafico_T.ShowDialog()
        ElseIf Senstype = 3 Then
            Frmgrafico_T.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Writing 1 to register 102 resets the peaks, after the user confirms. The form is re-enabled
    ''' and ErrMb is cleared on both outcomes.
    ''' </summary>
    Private Sub Btnresetpicchi_Click(sender As System.Object, e As System.EventArgs)

        Dim Resultwrite As MsgBoxResult = MsgBox(PublicVar.Mexmsgboxconfermapicchi, vbYesNo, Msgboxtitle)
        If Resultwrite = vbNo Then Exit Sub
        Me.Enabled = False
        FrmPrincipale.ToolStripStatusLabel.Text = PublicVar.MexWrite_incorso


        ModbusFunction.Modbus_Write_Single_Register(PublicVar.messaggio, CByte(PublicVar.Address), 102, 1, "RESET peak")

        If ErrMb Then
            FrmPrincipale.ToolStripStatusLabel.Text = PublicVar.MexWrite_ko
            FrmPrincipale.progbarcom.Visible = False
            MsgBox(PublicVar.Mexmsgresetpicchi_ko, vbCritical + vbOKOnly, Msgboxtitle)
            Me.Enabled = True
            ErrMb = False
            Exit Sub
        End If
        Me.Enabled = True
        FrmPrincipale.ToolStripStatusLabel.Text = PublicVar.MexWrite_ok
        MsgBox(PublicVar.Mexmsgresetpicchi_ok, vbInformation + vbOKOnly, Msgboxtitle)

    End Sub



    Private Sub BtnDeviceReset_Click(sender As System.Object, e As System.EventArgs)
    End Sub


    Private Sub CmbLingua_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbLingua.SelectedIndexChanged
        ' When saltaComini is set, the whole handler is skipped, including the reset at the end,
        ' so the flag stays set until cleared elsewhere.
        If PublicVar.saltaComini Then Exit Sub

        If CmbLingua.SelectedIndex = 0 Then
            Lingua = 0
        ElseIf CmbLingua.SelectedIndex = 1 Then
            Lingua = 1
        End If

        ' The chosen language is saved at once, so it persists after the program restarts.
        My.Settings.Lingua_Set = Lingua
        My.Settings.Save()


        Dim Onull As Boolean
        ' This remembers whether the model label was empty, so it can be emptied again after
        ' translation.
        If lblmodello.Text = "" Then
            Onull = True
        Else
            Onull = False
        End If

        Translateevominiser()


        ' The fast-start button and label text are set here from both the language and the
        ' FastStart state.
        If FastStart = False Then
            If Lingua = 0 Then
                BtnFastStart.Text = "Attiva"
                LblFaststart.Text = "Avvio veloce disabilitato"
            ElseIf Lingua = 1 Then
                BtnFastStart.Text = "Activate"
                LblFaststart.Text = "Fast start disabled"
            End If
        ElseIf FastStart = True Then
            If Lingua = 0 Then
                BtnFastStart.Text = "Disattiva"
                LblFaststart.Text = "Avvio veloce attivo"
            ElseIf Lingua = 1 Then
                BtnFastStart.Text = "Deactivate"
                LblFaststart.Text = "Fast start enabled"
            End If
        End If

        If Onull Then
            lblmodello.Text = ""
        End If
        ' The serial settings label is rebuilt in the same format the write procedure uses.
        FrmPrincipale.lblsetcom.Text = Comport & " " & brpc & ", " & LCase(Trim(Cmbparitambevmser.SelectedItem)) & ", 8, " & stopbitpc & " #" & PublicVar.Address

        PublicVar.saltaComini = False

        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Opening the form resets Senstype to 0, hides all four online LEDs and clears the model
    ''' label.
    ''' </summary>
    Private Sub FrmEvominiSer_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = "M12TX-SER"
        PublicVar.Senstype = 0
        LedonOnlineevmser.Visible = False
        LedoffOnlineevmser.Visible = False
        LedredonOnlineevmser.Visible = False
        LedredoffOnlineevmser.Visible = False
        lblmodello.Text = ""
    End Sub


    Private Sub Txtwatchdog_TextChanged(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub TxtBiasTempevmser_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        ' Replacing the key with Chr(0) discards typed characters, so the value can only change
        ' through the control itself.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub TxtBiasURevmser_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        e.KeyChar = Chr(0)
    End Sub

    Private Sub Txtwatchdog_ValueChanged(sender As Object, e As System.EventArgs) Handles Txtwatchdog.ValueChanged
        If Me.Txtwatchdog.Value.ToString = "" Then
            Me.Txtwatchdog.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' The same key suppression applies to the watchdog value and to every combo below, so each of
    ''' them takes input only by selection.
    ''' </summary>
    Private Sub Txtwatchdog_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txtwatchdog.KeyPress

        e.KeyChar = Chr(0)
    End Sub


    Private Sub TabControl_EvominiXser_Click(sender As System.Object, e As System.EventArgs) Handles TabControl_EvominiXser.Click

    End Sub

    Private Sub CmbledTXRX_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbledTXRX.SelectedIndexChanged

    End Sub

    Private Sub CmbledTXRX_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CmbledTXRX.KeyPress

        e.KeyChar = Chr(0)
    End Sub

    Private Sub CmbledPWRon_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbledPWRon.SelectedIndexChanged

    End Sub

    Private Sub CmbledPWRon_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CmbledPWRon.KeyPress

        e.KeyChar = Chr(0)
    End Sub

    Private Sub CmbIndMbevmser_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbIndMbevmser.SelectedIndexChanged

    End Sub

    Private Sub CmbIndMbevmser_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CmbIndMbevmser.KeyPress

        e.KeyChar = Chr(0)
    End Sub

    Private Sub Cmbbrevmser_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Cmbbrevmser.SelectedIndexChanged

    End Sub

    Private Sub Cmbbrevmser_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Cmbbrevmser.KeyPress

        e.KeyChar = Chr(0)
    End Sub

    Private Sub Cmbparitambevmser_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Cmbparitambevmser.SelectedIndexChanged

    End Sub

    Private Sub Cmbparitambevmser_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Cmbparitambevmser.KeyPress

        e.KeyChar = Chr(0)
    End Sub

    Private Sub CmbnrBitstopevmser_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbnrBitstopevmser.SelectedIndexChanged

    End Sub

    Private Sub CmbnrBitstopevmser_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CmbnrBitstopevmser.KeyPress

        e.KeyChar = Chr(0)
    End Sub

    Private Sub Txtritardombevmser_ValueChanged(sender As Object, e As System.EventArgs) Handles Txtritardombevmser.ValueChanged

    End Sub

    Private Sub Txtritardombevmser_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txtritardombevmser.KeyPress

        e.KeyChar = Chr(0)
    End Sub

    Private Sub CmbnrBitstoppc_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbnrBitstoppc.SelectedIndexChanged

    End Sub

    Private Sub CmbnrBitstoppc_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CmbnrBitstoppc.KeyPress

        e.KeyChar = Chr(0)
    End Sub

    Private Sub Cmbparitambpc_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Cmbparitambpc.SelectedIndexChanged

    End Sub

    Private Sub Cmbparitambpc_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Cmbparitambpc.KeyPress

        e.KeyChar = Chr(0)
    End Sub

    Private Sub Cmbbrpc_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles Cmbbrpc.SelectedIndexChanged

    End Sub

    Private Sub Cmbbrpc_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Cmbbrpc.KeyPress

        e.KeyChar = Chr(0)
    End Sub

    Private Sub CmbIndMbpc_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbIndMbpc.SelectedIndexChanged

    End Sub

    Private Sub CmbIndMbpc_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CmbIndMbpc.KeyPress

        e.KeyChar = Chr(0)
    End Sub


    Private Sub TabPage2_Click(sender As System.Object, e As System.EventArgs) Handles TabPageOnline.Click

    End Sub

    Private Sub Chkwatchstate_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chkwatchstate.CheckedChanged


    End Sub

    ''' <summary>
    ''' This uses Click instead of CheckedChanged, so coil 1 is written only on user clicks.
    ''' Leggicoil then reads the device back to show its actual state.
    ''' </summary>
    Private Sub Chkwatchstate_Click(sender As Object, e As System.EventArgs) Handles Chkwatchstate.Click
        If Chkwatchstate.Checked Then
            ModbusFunction.Modbus_Write_Single_Coil(PublicVar.messaggio, PublicVar.Address, 1, True, "coil1_on")
        Else
            ModbusFunction.Modbus_Write_Single_Coil(PublicVar.messaggio, PublicVar.Address, 1, False, "coil1_off")
        End If

        Leggicoil(PublicVar.Address)

    End Sub
End Class
