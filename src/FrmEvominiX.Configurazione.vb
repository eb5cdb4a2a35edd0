' Provides the configuration form for the device: loading it fills the editing fields with
' defaults for a new project, and the write button validates the fields, asks for confirmation,
' calls GestioneEvmX, warns when the programmed range exceeds the model's permitted range, calls
' WriteEvominiX and then calls GestioneEvmX again. The shared flags Errfunz, ErrGestione and
' ErrGestionemex carry the outcome of those calls back to this form, and Newproject, Gradi, Lingua
' and sepstr steer which defaults, units and texts are used. Other handlers keep paired check
' boxes mutually exclusive, switch the wiring pictures, toggle live temperature reading and send
' fixed request frames over the serial link.
Imports System.Timers
Imports System.Threading
Imports System.IO.Ports


Partial Public Class FrmEvominiX
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Defaults are written only when Newproject is set; an existing configuration keeps whatever
    ''' the fields already hold.
    ''' </summary>
    Private Sub FrmEvominiX_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FrmPrincipale.lblsetcom.Text = Comport
        Me.Text = "M12TX"
        If Newproject Then
            Grbinfodeviceonlyread.Visible = False
            FrmPrincipale.PortaDiComunicazioneToolStripMenuItem.Visible = False
            FrmPrincipale.ApriConfigurazioneToolStripMenuItem.Visible = True
            FrmPrincipale.ApriConfigurazioneToolStripMenuItem.Enabled = True
            ' The string is converted implicitly to the integer BaudRate property of the serial
            ' port.
            Spcom.BaudRate = "38400"
            'Parametri iniziali 
            CmbSensortype.SelectedIndex = 0
            ' Decimal values are built by joining the integer and fractional digits with sepstr,
            ' so the fields match the separator the rest of the form expects.
            TxtRes.Text = "100" & sepstr & "00"
            CmbSensorwire.SelectedIndex = 2
            TxtRescav.Text = "0" & sepstr & "0"
            ' Gradi picks the unit set, and the defaults describe the same temperatures in each
            ' unit: 0..150 for 0, 32..302 for 1 (150 * 1.8 + 32 = 302), and 273.15..423.15 for 2.
            ' These match the conversions in BntScrivi_Click, where 0 subtracts 273.15 and 1 also
            ' applies * 1.8 + 32.
            If Gradi = 0 Then
                txtLlimit.Text = "0" & sepstr & "0"
                txtHlimit.Text = "150" & sepstr & "0"
                TxtLlimitlock.Text = "-200" & sepstr & "0"
                TxtHlimitlock.Text = "850" & sepstr & "0"
                TxtCorrErr_TrefH.Text = "150" & sepstr & "0"
                TxtCorrErr_TH.Text = "150" & sepstr & "0"
                TxtCorrErr_TrefL.Text = "0" & sepstr & "0"
                TxtCorrErr_TL.Text = "0" & sepstr & "0"
            ElseIf Gradi = 1 Then
                txtLlimit.Text = "32" & sepstr & "0"
                txtHlimit.Text = "302" & sepstr & "0"
                TxtLlimitlock.Text = "-328" & sepstr & "0"
                TxtHlimitlock.Text = "1562" & sepstr & "0"
                TxtCorrErr_TrefH.Text = "302" & sepstr & "0"
                TxtCorrErr_TH.Text = "302" & sepstr & "0"
                TxtCorrErr_TrefL.Text = "32" & sepstr & "0"
                TxtCorrErr_TL.Text = "32" & sepstr & "0"
            ElseIf Gradi = 2 Then
                txtLlimit.Text = "273" & sepstr & "15"
                txtHlimit.Text = "423" & sepstr & "15"
                TxtLlimitlock.Text = "73" & sepstr & "15"
                TxtHlimitlock.Text = "1123" & sepstr & "15"
                TxtCorrErr_TrefH.Text = "423" & sepstr & "15"
                TxtCorrErr_TH.Text = "423" & sepstr & "15"
                TxtCorrErr_TrefL.Text = "273" & sepstr & "15"
                TxtCorrErr_TL.Text = "273" & sepstr & "15"
            End If
            ' Index 3 of the filter list is the default; the list's contents are filled elsewhere.
            cmbfilter.SelectedIndex = 3
            checkOutinv.Checked = False
            txtLoutinv.Text = "4"
            txtHoutinv.Text = "20"
            ChkMinRotturaSens.Checked = False
            ' The break and short-circuit pairs start as max-break and min-short. Their
            ' CheckedChanged handlers run here too and fill TxtSensorbreak and TxtSensorsc to
            ' match.
            ChkMaxRotturaSens.Checked = True
            ChkMinCCSens.Checked = True
            ChkMaxCCSens.Checked = False
            RBtn_Nocorr.Checked = True
            Txtetichetta.Text = "Tag"
            Txtrifutente.Text = "uSGN"
            TxtDesc.Text = "Descriptor"
            Txtmexemvx.Text = "Message"
            Txtdataconfig.Text = ""
            TxtProdIDevmX.Text = "Product ID"
            TxtVonumevmx.Text = "PONumber"
            Txtbatchsnevmx.Text = "Sn&Batch"
            Txtorelavoro.Text = "0"
            Txtcambiconfig.Text = "0"
            TxtApievmx.Text = "0"
            TxtHwevmx.Text = "HWV"
            TxtFwevmx.Text = "Firmware"
            Groupcom.Visible = True
        Else
            Groupcom.Visible = False
        End If
        Groupcom.Visible = True


    End Sub

    ''' <summary>
    ''' Writes the configuration in stages. The fields are validated and the user confirms, then
    ''' GestioneEvmX runs with ceckdati False. A range warning follows, then WriteEvominiX, then
    ''' GestioneEvmX again with ceckdati True. Every failure or refusal jumps to the unlock label,
    ''' which re-enables the form. Only the fully successful path restores the UI itself and exits
    ''' early.
    ''' </summary>
    Private Sub BntScrivi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim mexwritesure As MsgBoxResult
        Dim gradinglimith, gradinglimitl, limitlocknow, hlimitlocknow As Double

        ' A red background is how invalid input is marked by the field validators, so colour alone
        ' decides whether writing is blocked.
        If TxtRes.BackColor = Color.Red Then
            MsgBox(LblResohm.Text & " Invalid", MsgBoxStyle.Critical, LblResohm.Text)
            Exit Sub
        End If

        If TxtRescav.BackColor = Color.Red Then
            MsgBox(LblResohm.Text & " Invalid", MsgBoxStyle.Critical, LblResohm.Text)
            Exit Sub
        End If
        If txtLlimit.BackColor = Color.Red Then
            MsgBox(mexValminout, MsgBoxStyle.Critical, LblResohm.Text)
            Exit Sub
        End If

        If txtHlimit.BackColor = Color.Red Then
            MsgBox(mexValmaxout, MsgBoxStyle.Critical, LblResohm.Text)
            Exit Sub
        End If

        ' The four correction fields are checked only when a correction mode is selected; with no
        ' correction their content is ignored.
        If (RBtn_CorrErrSens.Checked = True Or RBtn_CorrErrSist.Checked = True) Then
            If TxtCorrErr_TrefH.BackColor = Color.Red Or TxtCorrErr_TrefL.BackColor = Color.Red Or TxtCorrErr_TH.BackColor = Color.Red _
                Or TxtCorrErr_TL.BackColor = Color.Red Then
                MsgBox(MexcorrezioneERR, MsgBoxStyle.Critical, LblResohm.Text)
                Exit Sub
            End If
        End If
        mexwritesure = MsgBox(mexbeforewrite, MsgBoxStyle.YesNo, MsgboxTitle)
        If mexwritesure = MsgBoxResult.No Then
            Exit Sub
        End If

        ' An empty break value is filled from the check box state: 3550 when the min option is
        ' ticked, otherwise 22000. The short-circuit value below follows the same rule.
        If TxtSensorbreak.Text = "" Then
            If ChkMinRotturaSens.Checked Then
                TxtSensorbreak.Text = "3550"
            Else
                TxtSensorbreak.Text = "22000"
            End If
        End If

        If TxtSensorsc.Text = "" Then
            If ChkMinCCSens.Checked Then
                TxtSensorsc.Text = "3550"
            Else
                TxtSensorsc.Text = "22000"
            End If
        End If

        ErrGestione = False
        ErrGestionemex = ""

        ' The first tab is selected and the form is disabled, so the user cannot edit fields while
        ' the device calls run.
        TabControl_EvominiX.SelectedIndex = 0
        Me.Enabled = False
        'Controllo differenza
        FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_incorso
        FrmPrincipale.progbarcom.Visible = True
        FrmPrincipale.Refresh()
        ' ceckdati is False for this first call and True for the call after the write. The
        ' routine's result is read only through Errfunz and the ErrGestione fields.
        ceckdati = False
        GestioneEvmX()

        FrmPrincipale.Refresh()

        If Errfunz Then
            FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko & "-" & ErrGestionemex
        Else
            ErrGestione = False
            ErrGestionemex = ""


            ' valceckSensLimit and valceckSensLock are read right after the first GestioneEvmX
            ' call. Index 0 holds the high value and index 1 the low value. The warning fires if
            ' the high limit exceeds the lock high, the low limit is under the lock low, or either
            ' limit falls on the wrong side of the opposite lock bound.
            If valceckSensLimit(0) > valceckSensLock(0) Or valceckSensLimit(1) < valceckSensLock(1) _
                    Or valceckSensLimit(0) < valceckSensLock(1) Or valceckSensLimit(1) > valceckSensLock(0) Then
                ' The raw values are in thousandths of a kelvin. For example, 473150 / 1000 =
                ' 473.15; for Gradi 0 that becomes 473.15 - 273.15 = 200.00, and for Gradi 1 it
                ' becomes 200 * 1.8 + 32 = 392.00.
                gradinglimith = Math.Round(valceckSensLimit(0) / 1000, 2)
                gradinglimitl = Math.Round(valceckSensLimit(1) / 1000, 2)
                limitlocknow = Math.Round(valceckSensLock(0) / 1000, 2)
                hlimitlocknow = Math.Round(valceckSensLock(1) / 1000, 2)
                If Gradi = 0 Then
                    gradinglimith = Math.Round(gradinglimith - 273.15, 2)
                    gradinglimitl = Math.Round(gradinglimitl - 273.15, 2)
                    limitlocknow = Math.Round(limitlocknow - 273.15, 2)
                    hlimitlocknow = Math.Round(hlimitlocknow - 273.15, 2)
                ElseIf Gradi = 1 Then
                    gradinglimith = Math.Round((gradinglimith - 273.15) * 1.8 + 32, 2)
                    gradinglimitl = Math.Round((gradinglimitl - 273.15) * 1.8 + 32, 2)
                    limitlocknow = Math.Round((limitlocknow - 273.15) * 1.8 + 32, 2)
                    hlimitlocknow = Math.Round((hlimitlocknow - 273.15) * 1.8 + 32, 2)
                ElseIf Gradi = 2 Then

                End If
                ' The message prints each range as low ÷ high. Index 1 of each array is shown
                ' first, which is why hlimitlocknow appears before limitlocknow. Mexunlock is only
                ' assigned for Lingua 0 or 1.
                If Lingua = 0 Then
                    Mexunlock = "Il range di misura per questo modello è: (" & hlimitlocknow & " ÷ " & limitlocknow & ") " & Cmbunit.SelectedItem & vbCrLf & _
                            "Se il dispositivo viene utilizzato oltre tali limiti, si rompe!" & vbCrLf & _
                            "Si sta programmando un range di misura non permesso (" & gradinglimitl & " ÷ " & gradinglimith & ") " & Cmbunit.SelectedItem & ". Continuare?"
                ElseIf Lingua = 1 Then
                    Mexunlock = "The measurement range for this model is: (" & hlimitlocknow & " ÷ " & limitlocknow & ") " & Cmbunit.SelectedItem & vbCrLf & _
                            "If the device is used out of permitted limits, it breaks!" & vbCrLf & _
                            "You are going to program a not allowed range (" & gradinglimitl & " ÷ " & gradinglimith & ") " & Cmbunit.SelectedItem & ". Continue?"
                End If

                mexwritesure = MsgBox(Mexunlock, MsgBoxStyle.YesNo, MsgboxTitle)
                If mexwritesure = MsgBoxResult.No Then
                    ' Refusing skips the write entirely. The unlock label only restores the UI;
                    ' the status text keeps the in-progress message.
                    GoTo unlock
                End If
                ' If the user accepts, the range LED and label show which bound is exceeded: both,
                ' only the high, or only the low. The checks are ordered so the combined case
                ' wins.
                If valceckSensLimit(0) > valceckSensLock(0) And valceckSensLimit(1) < valceckSensLock(1) Then
                    RedLedrangeevmX.Visible = True
                    LblRangeEvmx.Visible = True
                    LblRangeEvmx.Text = mexValmaxminout
                ElseIf valceckSensLimit(0) > valceckSensLock(0) Then
                    RedLedrangeevmX.Visible = True
                    LblRangeEvmx.Visible = True
                    LblRangeEvmx.Text = mexValmaxout
                ElseIf valceckSensLimit(1) < valceckSensLock(1) Then
                    RedLedrangeevmX.Visible = True
                    LblRangeEvmx.Visible = True
                    LblRangeEvmx.Text = mexValminout
                End If

            End If
            ' For a new project the log/simulation and info tabs are hidden and shown again in
            ' that order, and the read-only device info group becomes visible.
            If Newproject Then
                HideTabPage(TabControl_EvominiX, "TabPage5_LogSim", -1)
                HideTabPage(TabControl_EvominiX, "TabPage6_Info", -1)
                TabControl_EvominiX.Refresh()
                ShowTabPage(TabControl_EvominiX, "TabPage5_LogSim", -1)
                TabControl_EvominiX.Refresh()
                ShowTabPage(TabControl_EvominiX, "TabPage6_Info", -1)
                Grbinfodeviceonlyread.Visible = True
            End If

            ' Opencofig is cleared before the write.
            Opencofig = False
            WriteEvominiX()


            FrmPrincipale.Refresh()

            If Errfunz Then
                FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko & "-" & ErrGestionemex
            Else
                ErrGestione = False
                ErrGestionemex = ""
                ' The second GestioneEvmX call runs after the write with ceckdati True, so its
                ' result decides the final status.
                ceckdati = True
                GestioneEvmX()

                If Errfunz Then
                    FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko & " - " & ErrGestionemex
                Else
                    If ErrGestione = True Then
                        FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko & " - " & ErrGestionemex
                    Else
                        ' A non-empty ErrGestionemex without ErrGestione is shown after the
                        ' success text rather than treated as a failure.
                        If ErrGestionemex = "" Then
                            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ok
                        Else
                            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ok & " - " & ErrGestionemex
                        End If
                        FrmPrincipale.progbarcom.Visible = False
                        FrmPrincipale.Refresh()
                        Me.Enabled = True
                        Scrittura = False
                        Lettura = False
                        ' Newproject is cleared only after a complete successful write-and-check.
                        ' A failed write leaves the load defaults and new-project behaviour
                        ' active.
                        If Newproject Then
                            Newproject = False
                        End If
                        Exit Sub
                    End If
                End If
            End If
        End If

' Shared exit for failures and refusals. Errfunz is cleared so the next operation starts clean,
' and the busy flags are reset.
unlock:
        Errfunz = False
        FrmPrincipale.progbarcom.Visible = False
        FrmPrincipale.Refresh()
        Scrittura = False
        Lettura = False
        Me.Enabled = True
    End Sub
    ''' <summary>
    ''' Index 0 shows the 2W picture together with the cable-resistance input, because only that
    ''' wiring uses it. Indices 1 and 2 hide the input and show the 3W and 4W pictures.
    ''' </summary>
    Private Sub CmbSensorwire_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSensorwire.SelectedIndexChanged
        If CmbSensorwire.SelectedIndex = 0 Then
            Picture4W.Visible = False
            Picture3W.Visible = False
            Picture2W.Visible = True
            TxtRescav.Visible = True
            LblRescavo.Visible = True
            LblRescavoMax.Visible = True
        ElseIf CmbSensorwire.SelectedIndex = 1 Then
            Picture4W.Visible = False
            Picture2W.Visible = False
            Picture3W.Visible = True
            TxtRescav.Visible = False
            LblRescavo.Visible = False
            LblRescavoMax.Visible = False
            ' A hidden field still blocks the write check in BntScrivi_Click while it is red. So
            ' an invalid value is replaced with zero when the input is hidden.
            If TxtRescav.BackColor = Color.Red Then
                TxtRescav.Text = "0" & sepstr & "000"
            End If
        ElseIf CmbSensorwire.SelectedIndex = 2 Then
            Picture2W.Visible = False
            Picture3W.Visible = False
            Picture4W.Visible = True
            TxtRescav.Visible = False
            LblRescavo.Visible = False
            LblRescavoMax.Visible = False
            If TxtRescav.BackColor = Color.Red Then
                TxtRescav.Text = "0" & sepstr & "000"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends three fixed request frames in turn, each wrapped in its own Try. An exception in one
    ''' block does not stop the next frame from being sent.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim rvevmx As String
        Dim crcread As UShort
        Dim crcr As String
        Dim strpos As Integer
        Dim rowread() As String
        Dim stringsend As String
        Try
            stringsend = Chr(13) & "C220X" & Chr(2) & "02" & Chr(30) & "00" & Chr(30) & Chr(3) & "03" & Chr(&H9) & Chr(&HA)

            ' Arguments give a 2000 timeout value and Chr(13) as the terminator; the reply fields
            ' are separated by Chr(30).
            rvevmx = TRASMETTIevmx(stringsend, 2000, "evm", 200, 0, Chr(13))
            rowread = Split(rvevmx, Chr(30))

            If Errfunz Then
                If rvevmx = "Timeout" Then MsgBox("Timeout", MsgBoxStyle.Critical, MsgboxTitle)
            End If

            'Controllo il crc
            strpos = 1
            crcread = 0
            ' The checksum adds the character codes from position 1 up to Len - 2, keeping only
            ' the low byte after each addition, because + binds tighter than And. For example,
            ' codes &H41 + &HC5 = &H106 give &H06, so Hex gives "6".
            Do
                crcread = crcread + Asc(Mid(rvevmx, strpos, 1)) And &HFF
                strpos = strpos + 1
            Loop Until Len(rvevmx) - 1 = strpos
            crcr = Hex(crcread)
            ' Hex drops leading zeros, so one-digit sums are padded to two characters before
            ' comparing them with the last two characters of the reply.
            If Len(crcr) = 1 Then
                crcr = "0" & crcr
            End If
            If Mid(rvevmx, Len(rvevmx) - 1, 2) = crcr Then
            Else
                MsgBox("CRC ERR.", MsgBoxStyle.Critical, MsgboxTitle)
            End If

            ' Field 8 is parsed as hexadecimal thousandths of a kelvin and converted to Celsius.
            ' For example, "4A038" = 303160, / 1000 = 303.16, - 273.15 = 30.01. The Double is
            ' stored back into the string array.
            rowread(8) = (Convert.ToInt32(rowread(8), 16) / 1000) - 273.15

        Catch ex As Exception
        End Try

        stringsend = Chr(13) & "C220X" & Chr(2) & "80" & Chr(30) & "00" & Chr(3) & "EB" & Chr(9) & Chr(10)
        Try
            ' This frame waits for 1000 and uses Chr(255) as the terminator instead of Chr(13).
            ' Its reply is only checksum-checked and not split.
            rvevmx = TRASMETTIevmx(stringsend, 1000, "evm", 200, 0, Chr(255))
            If Errfunz Then
                If rvevmx = "Timeout" Then MsgBox("Timeout", MsgBoxStyle.Critical, MsgboxTitle)
            End If

            'Controllo il crc
            strpos = 1
            crcread = 0
            Do
                crcread = crcread + Asc(Mid(rvevmx, strpos, 1)) And &HFF
                strpos = strpos + 1
            Loop Until Len(rvevmx) - 1 = strpos
            crcr = Hex(crcread)
            If Len(crcr) = 1 Then
                crcr = "0" & crcr
            End If
            If Mid(rvevmx, Len(rvevmx) - 1, 2) = crcr Then
            Else
                MsgBox("CRC ERR.", MsgBoxStyle.Critical, MsgboxTitle)
            End If
            stringsend = ""

        Catch ex As Exception
        End Try

        'lettura dati principale 
        Try
            ' The main data frame uses the same format and timing as the first request. The
            ' Kelvin-to-Celsius conversion of field 8 is repeated on its reply.
            stringsend = Chr(13) & "C220X" & Chr(2) & "01" & Chr(30) & "00" & Chr(30) & Chr(3) & "03" & Chr(&H9) & Chr(&HA)
            rvevmx = TRASMETTIevmx(stringsend, 2000, "evm", 200, 0, Chr(13))
            rowread = Split(rvevmx, Chr(30))

            If Errfunz Then
                If rvevmx = "Timeout" Then MsgBox("Timeout", MsgBoxStyle.Critical, MsgboxTitle)
            End If

            'Controllo il crc
            strpos = 1
            crcread = 0
            Do
                crcread = crcread + Asc(Mid(rvevmx, strpos, 1)) And &HFF
                strpos = strpos + 1
            Loop Until Len(rvevmx) - 1 = strpos
            crcr = Hex(crcread)
            If Len(crcr) = 1 Then
                crcr = "0" & crcr
            End If
            If Mid(rvevmx, Len(rvevmx) - 1, 2) = crcr Then
            Else
                MsgBox("CRC ERR.", MsgBoxStyle.Critical, MsgboxTitle)
            End If
            rowread(8) = (Convert.ToInt32(rowread(8), 16) / 1000) - 273.15

        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The button's own caption serves as the start/stop state, so the texts compared here must
    ''' match the ones assigned. A caption in the other language matches neither branch and does
    ''' nothing.
    ''' </summary>
    Private Sub BtnReadTevmX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReadTevmX.Click
        If Lingua = 0 Then
            If BtnReadTevmX.Text = "Fine lettura" Then
                ' Stopping halts the timer and re-enables the function and simulation groups that
                ' were locked while reading.
                Tmrmonit.Stop()
                BoxFunzioni.Enabled = True
                Grbsimulazione.Enabled = True
                Ledmonoff.Visible = False
                Ledmonon.Visible = False
                BtnReadTevmX.Text = "Inizio lettura"
                btnMondatievmx.Visible = True
            ElseIf BtnReadTevmX.Text = "Inizio lettura" Then
                BtnReadTevmX.Text = "Fine lettura"
                BoxFunzioni.Enabled = False
                Grbsimulazione.Enabled = False
                btnMondatievmx.Visible = False
                Ledmonoff.Visible = False
                Ledmonon.Visible = True
                ' One reading is taken at once so the display updates without waiting for the
                ' first timer tick. Then the timer continues the monitoring.
                LeggitemperaturaEvmX()
                Tmrmonit.Start()
            End If
        ElseIf Lingua = 1 Then
            If BtnReadTevmX.Text = "Stop reading" Then
                Tmrmonit.Stop()
                BoxFunzioni.Enabled = True
                Grbsimulazione.Enabled = True
                Ledmonoff.Visible = False
                Ledmonon.Visible = False
                BtnReadTevmX.Text = "Start reading"
                btnMondatievmx.Visible = True
            ElseIf BtnReadTevmX.Text = "Start reading" Then
                BtnReadTevmX.Text = "Stop reading"
                BoxFunzioni.Enabled = False
                Grbsimulazione.Enabled = False
                btnMondatievmx.Visible = False
                Ledmonoff.Visible = False
                Ledmonon.Visible = True
                LeggitemperaturaEvmX()
                Tmrmonit.Start()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The min and max break options are kept as an exclusive pair. Ticking max sets 22000 and
    ''' unticks min. The min handler then runs its else branch, setting 22000 again and re-ticking
    ''' max. Max is already ticked, so no further event fires and the pair settles.
    ''' </summary>
    Private Sub ChkMaxRotturaSens_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkMaxRotturaSens.CheckedChanged
        If ChkMaxRotturaSens.Checked Then
            TxtSensorbreak.Text = "22000"
            ChkMinRotturaSens.Checked = False
        ElseIf ChkMaxRotturaSens.Checked = False Then
            TxtSensorbreak.Text = "3550"
            ChkMinRotturaSens.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the max handler: min gives 3550, its absence gives 22000, and the other box is
    ''' always set to the opposite state.
    ''' </summary>
    Private Sub ChkMinRotturaSens_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkMinRotturaSens.CheckedChanged
        If ChkMinRotturaSens.Checked Then
            TxtSensorbreak.Text = "3550"
            ChkMaxRotturaSens.Checked = False
        ElseIf ChkMinRotturaSens.Checked = False Then
            TxtSensorbreak.Text = "22000"
            ChkMaxRotturaSens.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Short-circuit pair, with the same exclusive behaviour as the break pair: min gives 3550 and
    ''' max gives 22000 in TxtSensorsc.
    ''' </summary>
    Private Sub ChkMinCCSens_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkMinCCSens.CheckedChanged
        If ChkMinCCSens.Checked Then
            TxtSensorsc.Text = "3550"
            ChkMaxCCSens.Checked = False
        ElseIf ChkMinCCSens.Checked = False Then
            TxtSensorsc.Text = "22000"
            ChkMaxCCSens.Checked = True
        End If
    End Sub

    Private Sub ChkMaxCCSens_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkMaxCCSens.CheckedChanged
        If ChkMaxCCSens.Checked Then
            TxtSensorsc.Text = "22000"
            ChkMinCCSens.Checked = False
        ElseIf ChkMaxCCSens.Checked = False Then
            TxtSensorsc.Text = "3550"
            ChkMinCCSens.Checked = True
        End If
    End Sub

    Private Sub Cmbfilter_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbfilter.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Selecting no correction disables the correction group. For an existing project it also
    ''' clears any red marks and hides the read buttons. For a new project it exits before those
    ''' resets, so CorrezioAttiva is left unchanged.
    ''' </summary>
    Private Sub RBtn_Nocorr_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RBtn_Nocorr.CheckedChanged
        If RBtn_Nocorr.Checked Then
            Grb_Correrr.Enabled = False
            If Newproject Then
                Exit Sub
            Else
                TxtCorrErr_TrefH.BackColor = Color.White
                TxtCorrErr_TrefL.BackColor = Color.White
                TxtCorrErr_TH.BackColor = Color.White
                TxtCorrErr_TL.BackColor = Color.White
                BtnReadMax.Visible = False
                BtnReadMin.Visible = False
                CorrezioAttiva = False
            End If
        End If
    End Sub

End Class
