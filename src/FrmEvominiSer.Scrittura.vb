' Handles the form's buttons that push settings to the device over Modbus and open the related
' dialogs. The write button only proceeds when no text box has been painted red, a device-type
' read succeeds and the user confirms. It then writes the RTD register block, a register 104
' value, the serial parameter block, the name and watchdog registers and two LED coils, in that
' order. After the serial block is accepted it moves the PC port and Address to the new settings.
' The compatibility button runs an unlock, write, save sequence on register 1001 and then rereads
' the form. Address, Senstype, Gradi and ModbusFunction.ErrMb are shared state, and the error
' labels clear ErrMb.
Partial Public Class FrmEvominiSer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validation depends on red backgrounds set elsewhere. The four correction fields are checked
    ''' only when the no-correction option is not selected, and any red one stops the handler before
    ''' anything is sent.
    ''' </summary>
    Private Sub BtnScrivi_evmser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnScrivi_evmser.Click
        If Not RBtn_Nocorr_evmser.Checked Then
            If (TxtCorrErr_TrefH_evmser.BackColor = Color.Red) Or (TxtCorrErr_TrefL_evmser.BackColor = Color.Red) Or (TxtCorrErr_TH_evmser.BackColor = Color.Red) Or (TxtCorrErr_TL_evmser.BackColor = Color.Red) Then
                MsgBox(MexevmRTDcorrErr, MsgBoxStyle.Exclamation, MsgboxTitle)
                Exit Sub
            End If
        End If
        ' Range errors win over a red resistance field, which wins over an empty name. Each of
        ' these branches only shows a message, and leaving the If ends the handler.
        If (TxtHlimit_evmser.BackColor = Color.Red Or TxtLlimit_evmser.BackColor = Color.Red) Then
            MsgBox(MexevmRTDrange, MsgBoxStyle.Exclamation, MsgboxTitle)

        ElseIf TxtRes_evmser.BackColor = Color.Red Then
            MsgBox(MexevmRTDcorrErr, MsgBoxStyle.Exclamation, MsgboxTitle)
        ElseIf TxtnomeevmXser.Text = "" Then
            MsgBox(MexmsgboxNomeevmser, MsgBoxStyle.Critical, MsgboxTitle)
        Else

            Dim tipo As UShort
            ' A type code of 1 or 2 is reported as a communication error and 3 as an incompatible
            ' device. Any other value goes on to the confirmation prompt.
            tipo = EvominiSerFunction.Readevmsenstype(Address)

            '  DISABILITA SE TIPO SBAGLIATO 
            If (tipo = 1 Or tipo = 2) Then
                MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle)
                Exit Sub
            End If
            If (tipo = 3) Then
                MsgBox(MexDeviceNoncompatible, vbCritical + vbOKOnly, MsgboxTitle)
                Exit Sub
            End If

            ' Only an explicit No cancels the write.
            Dim risposta As Microsoft.VisualBasic.MsgBoxResult = MsgBox(Mexmsgboxconfermawrite, MsgBoxStyle.YesNo, MsgboxTitle)
            If risposta = vbNo Then Exit Sub


            '' SCRITTURA CONFIGURAZIONE

            Dim datiAddevmser(5) As Integer
            ' Indexes 0 to 12 hold the model code, resistance high and low words, low and high
            ' limits, correction type, two reference temperatures, two correction temperatures,
            ' the Txt40ohm high and low words and the bias.
            Dim datiBasevmserRTD(12) As Integer
            Dim datiExtserevmser(1) As Integer

            ' controllo tipo sensore
            If Senstype >= 10 Then
                ' Sensor types 0 and 1 give the same codes (12, 13, 14 by wiring), and type 2 adds
                ' ten (22, 23, 24). Any other pair of indexes leaves element 0 at 0.
                If CmbSensortype_evmser.SelectedIndex = 0 And CmbSensorwire_evmser.SelectedIndex = 0 Then
                    datiBasevmserRTD(0) = 12
                ElseIf CmbSensortype_evmser.SelectedIndex = 0 And CmbSensorwire_evmser.SelectedIndex = 1 Then
                    datiBasevmserRTD(0) = 13
                ElseIf CmbSensortype_evmser.SelectedIndex = 0 And CmbSensorwire_evmser.SelectedIndex = 2 Then
                    datiBasevmserRTD(0) = 14
                ElseIf CmbSensortype_evmser.SelectedIndex = 1 And CmbSensorwire_evmser.SelectedIndex = 0 Then
                    datiBasevmserRTD(0) = 12
                ElseIf CmbSensortype_evmser.SelectedIndex = 1 And CmbSensorwire_evmser.SelectedIndex = 1 Then
                    datiBasevmserRTD(0) = 13
                ElseIf CmbSensortype_evmser.SelectedIndex = 1 And CmbSensorwire_evmser.SelectedIndex = 2 Then
                    datiBasevmserRTD(0) = 14
                ElseIf CmbSensortype_evmser.SelectedIndex = 2 And CmbSensorwire_evmser.SelectedIndex = 0 Then
                    datiBasevmserRTD(0) = 22
                ElseIf CmbSensortype_evmser.SelectedIndex = 2 And CmbSensorwire_evmser.SelectedIndex = 1 Then
                    datiBasevmserRTD(0) = 23
                ElseIf CmbSensortype_evmser.SelectedIndex = 2 And CmbSensorwire_evmser.SelectedIndex = 2 Then
                    datiBasevmserRTD(0) = 24
                End If

                ' The value is scaled by 1000 and split into two 16-bit words. For example, 100
                ' becomes 100000, so the high word is Fix(100000/65536) = 1 and the low word is
                ' 100000 Mod 65536 = 34464.
                datiBasevmserRTD(1) = CInt(Fix(TxtRes_evmser.Text * 1000 / 65536))
                datiBasevmserRTD(2) = CInt(TxtRes_evmser.Text * 1000 Mod 65536)
                datiBasevmserRTD(10) = CInt(Fix(Txt40ohm_evmser.Text * 1000 / 65536))
                datiBasevmserRTD(11) = CInt(Txt40ohm_evmser.Text * 1000 Mod 65536)

                Dim ValoreH, ValoreL As Double
                Dim ValoreCH, ValoreCL As Double

                ValoreH = TxtHlimit_evmser.Text
                ValoreL = TxtLlimit_evmser.Text
                ' Each temperature is stored as tenths of a degree Celsius. For Fahrenheit, 212
                ' gives 180 × 5/9 × 10 = 1000. For Kelvin, 300 gives 268.5, which CInt rounds to
                ' even, 268. If Gradi is none of 0, 1 or 2, the Celsius variables keep their
                ' previous values.
                If Gradi = 0 Then
                    ValoreCH = ValoreH * 10
                    ValoreCL = ValoreL * 10
                ElseIf Gradi = 1 Then
                    ValoreCH = (ValoreH - 32) * (5 / 9) * 10
                    ValoreCL = (ValoreL - 32) * (5 / 9) * 10
                ElseIf Gradi = 2 Then
                    ValoreCH = (ValoreH - 273.15) * 10
                    ValoreCL = (ValoreL - 273.15) * 10
                End If

                ' The low limit is stored before the high limit. CInt rounds to the nearest whole
                ' number, with halves going to the even value.
                datiBasevmserRTD(3) = CInt(ValoreCL)
                datiBasevmserRTD(4) = CInt(ValoreCH)
                datiBasevmserRTD(5) = CorrectionTypeRTD

                ' The correction reference temperatures go through the same unit conversion and
                ' fill indexes 6 (low) and 7 (high).
                ValoreH = TxtCorrErr_TrefH_evmser.Text
                ValoreL = TxtCorrErr_TrefL_evmser.Text
                If Gradi = 0 Then
                    ValoreCH = ValoreH * 10
                    ValoreCL = ValoreL * 10
                ElseIf Gradi = 1 Then
                    ValoreCH = (ValoreH - 32) * (5 / 9) * 10
                    ValoreCL = (ValoreL - 32) * (5 / 9) * 10
                ElseIf Gradi = 2 Then
                    ValoreCH = (ValoreH - 273.15) * 10
                    ValoreCL = (ValoreL - 273.15) * 10
                End If
                datiBasevmserRTD(6) = CInt(ValoreCL)
                datiBasevmserRTD(7) = CInt(ValoreCH)

                ValoreH = TxtCorrErr_TH_evmser.Text
                ValoreL = TxtCorrErr_TL_evmser.Text
                If Gradi = 0 Then
                    ValoreCH = ValoreH * 10
                    ValoreCL = ValoreL * 10
                ElseIf Gradi = 1 Then
                    ValoreCH = (ValoreH - 32) * (5 / 9) * 10
                    ValoreCL = (ValoreL - 32) * (5 / 9) * 10
                ElseIf Gradi = 2 Then
                    ValoreCH = (ValoreH - 273.15) * 10
                    ValoreCL = (ValoreL - 273.15) * 10
                End If
                datiBasevmserRTD(8) = CInt(ValoreCL)
                datiBasevmserRTD(9) = CInt(ValoreCH)

                ' The bias has a single value, so only the high variable is converted and then
                ' stored at index 12.
                ValoreH = CType(TxtBiasTevmserRTD.Value, Double)
                If Gradi = 0 Then
                    ValoreCH = ValoreH * 10
                ElseIf Gradi = 1 Then
                    ValoreCH = (ValoreH - 32) * (5 / 9) * 10
                ElseIf Gradi = 2 Then
                    ValoreCH = (ValoreH - 273.15) * 10
                End If
                datiBasevmserRTD(12) = CInt(ValoreCH)
            End If

            ' The whole RTD block goes out in one multiple-register write at StartuserData.
            ' ModelloEvmserRTD records the sent model code only after that write succeeds. When
            ' Senstype is below 10, this block is neither filled nor written.
            If Senstype >= 10 Then
                ModbusFunction.Modbus_Write_Multiple_Registers(messaggio, CByte(Address), Sensore.StartuserData, Sensore.LenuserData, datiBasevmserRTD)
                If ModbusFunction.ErrMb Then GoTo ErroreScrittura

                ModelloEvmserRTD = datiBasevmserRTD(0)
            End If
            '***********************************************
            '**'' scrittura Device address

            Dim dataadd(2) As Integer
            Dim datadevledstate(1) As Integer

            Dim lghAdd As UShort
            ' The name length picks how many characters are packed. A name longer than four
            ' characters matches no case, so both name registers stay 0.
            lghAdd = Len(TxtnomeevmXser.Text)
            FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_incorso
            FrmPrincipale.progbarcom.Visible = True
            ' The form is disabled while writing. Every exit after this point goes through either
            ' the success block or ErroreScrittura, and both re-enable it.
            Me.Enabled = False


            ' In the serial block the baud register is the combo index plus 2. The parity codes
            ' swap the second and third choices (index 1 sends 2, index 2 sends 1). Register 3 is
            ' fixed at 0.
            datiAddevmser(0) = CInt(Trim(CmbIndMbevmser.SelectedItem))
            datiAddevmser(1) = Cmbbrevmser.SelectedIndex + 2
            Select Case Cmbparitambevmser.SelectedIndex
                Case 0
                    datiAddevmser(2) = 0
                Case 1
                    datiAddevmser(2) = 2
                Case 2
                    datiAddevmser(2) = 1
            End Select

            datiAddevmser(3) = 0
            datiAddevmser(4) = CmbnrBitstopevmser.SelectedIndex
            If Convert.ToDouble(Txtritardombevmser.Value) <> 0 Then
                ' The delay is halved before it is stored in an Integer. For example, 10 becomes
                ' 5, and 7 becomes 3.5, which rounds to even, 4.
                datiAddevmser(5) = Convert.ToDouble(Txtritardombevmser.Value) / 2
            Else
                datiAddevmser(5) = 0
            End If


            Select Case lghAdd
                Case 1
                    ' Two characters share one register: the hex codes of both are joined and
                    ' parsed as hex. For example, "AB" gives "41" + "42", which is &H4142 = 16706.
                    ' A lone third character goes alone into the second register, so "C" gives
                    ' &H43.
                    dataadd(0) = Convert.ToInt32(Hex(Asc(TxtnomeevmXser.Text)), 16)
                Case 2
                    dataadd(0) = Convert.ToInt32(Hex(Asc(Mid(TxtnomeevmXser.Text, 1, 1))) + Hex(Asc(Mid(TxtnomeevmXser.Text, 2, 1))), 16)
                Case 3
                    dataadd(0) = Convert.ToInt32(Hex(Asc(Mid(TxtnomeevmXser.Text, 1, 1))) + Hex(Asc(Mid(TxtnomeevmXser.Text, 2, 1))), 16)
                    dataadd(1) = Convert.ToInt32(Hex(Asc(Mid(TxtnomeevmXser.Text, 3, 1))), 16)
                Case 4
                    dataadd(0) = Convert.ToInt32(Hex(Asc(Mid(TxtnomeevmXser.Text, 1, 1))) + Hex(Asc(Mid(TxtnomeevmXser.Text, 2, 1))), 16)
                    dataadd(1) = Convert.ToInt32(Hex(Asc(Mid(TxtnomeevmXser.Text, 3, 1))) + Hex(Asc(Mid(TxtnomeevmXser.Text, 4, 1))), 16)
            End Select

            ' The watchdog value is doubled and written as the third register of the device data
            ' block.
            dataadd(2) = Txtwatchdog.Value * 2

            datadevledstate(0) = CmbledTXRX.SelectedIndex
            datadevledstate(1) = CmbledPWRon.SelectedIndex

            ' Register 104 is written with 1423 before the serial block. If it fails, the serial
            ' block is never sent.
            ModbusFunction.Modbus_Write_Single_Register(messaggio, CByte(Address), 104, 1423, "Comparameterpsw")
            If ModbusFunction.ErrMb Then
                MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle)
                ModbusFunction.ErrMb = False
                GoTo ErroreScrittura
            End If

            ModbusFunction.Modbus_Write_Multiple_Registers(messaggio, CByte(Address), Sensore.StartAddMbpar, Sensore.LenAddMbpar, datiAddevmser)
            If ModbusFunction.ErrMb Then GoTo ErroreScrittura

            ' Once the device has accepted the new serial parameters, Address and the PC port
            ' switch to them, because the later writes must reach the device at its new address
            ' and settings. The PC parity uses the combo index directly, unlike the swapped device
            ' codes above.
            Address = Trim(CmbIndMbevmser.SelectedItem)
            addpc = Trim(CmbIndMbevmser.SelectedItem)
            brpc = Trim(Cmbbrevmser.SelectedItem)
            Select Case Cmbparitambevmser.SelectedIndex
                Case 0
                    paritapc = 0
                Case 1
                    paritapc = 1
                Case 2
                    paritapc = 2
            End Select
            stopbitpc = Trim(CmbnrBitstopevmser.SelectedItem)
            Spcom.BaudRate = brpc
            Spcom.Parity = paritapc
            Spcom.StopBits = stopbitpc

            ' The three registers sent here are the two name registers and the doubled watchdog.
            ModbusFunction.Modbus_Write_Multiple_Registers(messaggio, CByte(Address), Sensore.StartAddDevicedata, 3, dataadd)
            If ModbusFunction.ErrMb Then GoTo ErroreScrittura


            'scrittura led state

            ModbusFunction.Modbus_Write_Single_Coil(messaggio, CByte(Address), 4, datadevledstate(0), "led TX RX state")
            If ModbusFunction.ErrMb Then GoTo ErroreScrittura

            ' The two LED combo indexes go to coils 4 and 5 in turn, and each write is checked
            ' before the next one.
            ModbusFunction.Modbus_Write_Single_Coil(messaggio, CByte(Address), 5, datadevledstate(1), "led PWR led state")
            If ModbusFunction.ErrMb Then GoTo ErroreScrittura

            FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ok
            MsgBox(MexWrite_ok, MsgBoxStyle.Information, MsgboxTitle)
            FrmPrincipale.progbarcom.Visible = False
            Me.Enabled = True
            ' The status text shows the port, baud rate, lowercase parity, a fixed 8 data bits,
            ' the stop bits and the new address.
            FrmPrincipale.lblsetcom.Text = Comport & " " & brpc & ", " & LCase(Trim(Cmbparitambevmser.SelectedItem)) & ", 8, " & stopbitpc & " #" & Address
            Exit Sub

' This is reached from every failed write after confirmation. It restores the progress bar and
' form, then clears ErrMb so later Modbus calls do not see the old error.
ErroreScrittura:
            FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko
            MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle)
            FrmPrincipale.progbarcom.Visible = False
            Me.Enabled = True
            ModbusFunction.ErrMb = False
        End If
    End Sub

    Private Sub BtnOnline_evmSer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOnline_evmSer.Click
        ' Senstype 1 opens Frmgrafico. Types 2, 3 and any value of 10 or more open Frmgrafico_T,
        ' and any other value opens nothing.
        If (Senstype = 1) Then
            Frmgrafico.ShowDialog()
        ElseIf ((Senstype = 2) Or (Senstype >= 10)) Then
            Frmgrafico_T.ShowDialog() ' sensibile e RTD
        ElseIf (Senstype = 3) Then
            Frmgrafico_T.ShowDialog()
        End If
    End Sub

    Private Sub BtnAggusb_evmSer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAggusb_evmSer.Click
        FrmEvominiSerBoot.ShowDialog()
    End Sub

    Private Sub BtnDefault_evmSer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDefault_evmSer.Click
        ' EsciDefault is reset to False each time, before the default dialog is shown modally.
        EsciDefault = False
        FrmdefaultCOM.Enabled = True
        FrmdefaultCOM.ShowDialog()
    End Sub

    Private Sub FrmEvominiSer_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed

    End Sub

    Private Sub FrmEvominiSer_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

    End Sub

    Private Sub BtnCompatibility_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCompatibility.Click
        ' A LightGray button takes the switch-on path: unlock (1001 = 128), write 1 to
        ' AddEvmSercompatibility, then save (1001 = 129). Any other color takes the switch-off
        ' path, which writes 0 and sets the button to LightGray.
        If (BtnCompatibility.BackColor = Color.LightGray) Then
            Me.Enabled = False
            FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_incorso
            FrmPrincipale.progbarcom.Visible = True
            ModbusFunction.Modbus_Write_Single_Register(messaggio, Address, 1001, &H80, "Sblocco")
            If ModbusFunction.ErrMb Then
                MsgBox(MexErrcompatibility & ": 1001_128", MsgBoxStyle.Critical, MsgboxTitle)
                FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko
                GoTo Uscita
            End If
            ' The loop body runs exactly once, because k becomes 1 and the Until test then ends
            ' it.
            Dim k As Integer = 0
            Do
                ModbusFunction.Modbus_Write_Single_Register(messaggio, Address, AddEvmSercompatibility, 1, "Compatibilità ON")
                If ModbusFunction.ErrMb Then
                    MsgBox(MexErrcompatibility & ": 151_1", MsgBoxStyle.Critical, MsgboxTitle)
                    FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko
                    GoTo Uscita
                End If
                k = k + 1
            Loop Until k >= 1

            ModbusFunction.Modbus_Write_Single_Register(messaggio, Address, 1001, &H81, "Salvataggio")
            If ModbusFunction.ErrMb Then
                MsgBox(MexErrcompatibility & ": 1001_129", MsgBoxStyle.Critical, MsgboxTitle)
                FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko
                GoTo Uscita
            End If
            ' A successful switch-on shows the EVO picture and hides the RH picture and the
            ' working-time fields.
            PictureEVOserUI.Visible = True
            PictureRH.Visible = False
            TxttempoLavoroevmXser.Visible = False
            LblTlavoroevmser.Visible = False
            LblComp.Visible = False
            FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ok
        Else
            ' This path does not disable the form or show the progress bar before writing, yet
            ' Uscita still resets both.
            ModbusFunction.Modbus_Write_Single_Register(messaggio, CByte(Address), 1001, 128, "Sblocco")
            If ModbusFunction.ErrMb Then
                MsgBox(MexErrcompatibilityOFF & ": 1001_128", MsgBoxStyle.Critical, MsgboxTitle)
                FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko
                GoTo Uscita
            End If
            ModbusFunction.Modbus_Write_Single_Register(messaggio, CByte(Address), AddEvmSercompatibility, 0, "Compatibilità OFF")
            If ModbusFunction.ErrMb Then
                MsgBox(MexErrcompatibilityOFF & ": 151_0", MsgBoxStyle.Critical, MsgboxTitle)
                FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko
                GoTo Uscita
            End If
            ModbusFunction.Modbus_Write_Single_Register(messaggio, CByte(Address), 1001, &H81, "Salvataggio")
            If ModbusFunction.ErrMb Then
                MsgBox(MexErrcompatibilityOFF & ": 1001_129", MsgBoxStyle.Critical, MsgboxTitle)
                FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko
                GoTo Uscita
            End If
            PictureRH.Visible = True
            PictureEVOserUI.Visible = False
            TxttempoLavoroevmXser.Visible = True
            LblTlavoroevmser.Visible = True
            BtnCompatibility.BackColor = Color.LightGray
            FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ok
            LblComp.Visible = False
        End If
        ' The read handler refreshes the form from the device only after a fully successful
        ' sequence. Each failure jumps past it to Uscita.
        BtnLeggi_evmser_Click(BtnLeggi_evmser, Nothing)
' Uscita is reached after both success and failure. It hides the progress bar, re-enables the form
' and clears ErrMb.
Uscita:
        FrmPrincipale.progbarcom.Visible = False
        Me.Enabled = True
        ModbusFunction.ErrMb = False
    End Sub

    Private Sub CmbFaststart_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
