' Handles the error-correction, simulation, log and input-configuration controls of the form. Both
' correction radio buttons turn correction on. They may ask to reset the 0-degree resistance, then
' enable the correction group and colour each of the four reference/measured fields red when it
' differs by more than 5 from its limit or its counterpart. TxtRes_TextChanged and the correction
' handlers coordinate through CorrezioAttiva, Reszerochange and changeresmsgNo: a non-nominal
' resistance makes enabling correction prompt, and changing the resistance while correction is on
' prompts to drop correction. Simulation start and stop send "01" and "00" through
' WriteValsimulazioneEvominiX, and the lower-limit handler converts both limits to thousandths of
' kelvin to clamp, space and range-check them.
Partial Public Class FrmEvominiX
    Inherits System.Windows.Forms.Form

#Region " Radio Box "
    Private Sub RBtn_CorrErrSens_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn_CorrErrSens.CheckedChanged
        ' While a new project is being set up, the handler does nothing unless a configuration is
        ' being opened.
        If Newproject = True And Opencofig = False Then Exit Sub
        If RBtn_CorrErrSens.Checked = True Then
            CorrezioAttiva = True
            Dim msgboxres As MsgBoxResult
            ' The question is asked only when the resistance has left its nominal value
            ' (Reszerochange), the input group is editable, and neither a write nor a read is in
            ' progress.
            If Reszerochange = True And GrbConfiginput.Enabled = True And Scrittura = False And Lettura = False Then
                msgboxres = MsgBox(mexcorrerrore, MsgBoxStyle.YesNo, MsgboxTitle)
                If msgboxres = MsgBoxResult.No Then
                    ' Answering No reverts the selection to no correction, so correction is never
                    ' active with a changed resistance.
                    RBtn_Nocorr.Checked = True
                    CorrezioAttiva = False
                    Exit Sub
                ElseIf msgboxres = MsgBoxResult.Yes Then
                    CorrezioAttiva = True
                    ' Val reads only the leading digits, so "990,0" gives 990 and picks the
                    ' 1000-ohm nominal, while "100,5" gives 100 and picks the 100-ohm one. Setting
                    ' TxtRes.Text re-runs TxtRes_TextChanged, which clears Reszerochange once the
                    ' text equals the nominal value.
                    If Val(TxtRes.Text) > 101 Then
                        TxtRes.Text = "1000" & sepstr & "0"
                    Else
                        TxtRes.Text = "100" & sepstr & "00"
                    End If
                End If
            End If
            ' Sensor correction hides the read-max/read-min buttons; the system-correction handler
            ' shows them instead.
            Grb_Correrr.Enabled = True
            BtnReadMax.Visible = False
            BtnReadMin.Visible = False
            ' If any reference field is empty or either limit is not a number, the checks stop
            ' here, so CDbl never receives an empty or incomplete string.
            If TxtCorrErr_TrefH.Text = "" Or TxtCorrErr_TH.Text = "" Or TxtCorrErr_TrefL.Text = "" Or TxtCorrErr_TL.Text = "" Or Not IsNumeric(txtHlimit.Text) Or Not IsNumeric(txtLlimit.Text) Then
                Exit Sub
            End If
            Dim Temp_refTH, Temp_TH, Temp_HL, Temp_LL, Temp_refTL, Temp_TL As Double
            Temp_refTH = CDbl(TxtCorrErr_TrefH.Text)
            Temp_TH = CDbl(TxtCorrErr_TH.Text)
            Temp_HL = CDbl(txtHlimit.Text)
            Temp_LL = CDbl(txtLlimit.Text)
            ' Example: a high limit of 150 and a reference of 156 is outside 145–155, so the
            ' reference field turns red.
            If Temp_refTH > Temp_HL + 5 Or Temp_refTH < Temp_HL - 5 Then
                TxtCorrErr_TrefH.BackColor = Color.Red
            ElseIf Temp_refTH < Temp_TH - 5 Or Temp_refTH > Temp_TH + 5 And Temp_TH < Temp_refTH - 5 Or Temp_TH > Temp_refTH + 5 Then
                TxtCorrErr_TrefH.BackColor = Color.Red
            Else
                TxtCorrErr_TrefH.BackColor = Color.White
                ' The success branch also clears the paired field; the next block then sets that
                ' field's own colour, so the order of the four blocks decides the final colours.
                TxtCorrErr_TH.BackColor = Color.White
            End If

            ' The next block repeats the same two tests with the measured high value as the
            ' subject.
            Temp_TH = CDbl(TxtCorrErr_TH.Text)
            Temp_refTH = CDbl(TxtCorrErr_TrefH.Text)
            If Temp_TH > Temp_HL + 5 Or Temp_TH < Temp_HL - 5 Then
                TxtCorrErr_TH.BackColor = Color.Red
            ElseIf Temp_TH < Temp_refTH - 5 Or Temp_TH > Temp_refTH + 5 And Temp_refTH < Temp_TH - 5 Or Temp_refTH > Temp_TH + 5 Then
                TxtCorrErr_TH.BackColor = Color.Red
            Else
                TxtCorrErr_TH.BackColor = Color.White
                TxtCorrErr_TrefH.BackColor = Color.White
            End If

            ' The low pair is checked the same way against the low limit.
            Temp_refTL = CDbl(TxtCorrErr_TrefL.Text)
            Temp_TL = CDbl(TxtCorrErr_TL.Text)
            If Temp_refTL > Temp_LL + 5 Or Temp_refTL < Temp_LL - 5 Then
                TxtCorrErr_TrefL.BackColor = Color.Red
            ElseIf Temp_refTL < Temp_TL - 5 Or Temp_refTL > Temp_TL + 5 And Temp_TL < Temp_refTL - 5 Or Temp_refTL > Temp_TL + 5 Then
                TxtCorrErr_TrefL.BackColor = Color.Red
            Else
                TxtCorrErr_TrefL.BackColor = Color.White
                TxtCorrErr_TL.BackColor = Color.White
            End If

            Temp_TL = CDbl(TxtCorrErr_TL.Text)
            Temp_refTL = CDbl(TxtCorrErr_TrefL.Text)
            If Temp_TL > Temp_LL + 5 Or Temp_TL < Temp_LL - 5 Then
                TxtCorrErr_TL.BackColor = Color.Red
            ElseIf Temp_TL < Temp_refTL - 5 Or Temp_TL > Temp_refTL + 5 And Temp_refTL < Temp_TL - 5 Or Temp_refTL > Temp_TL + 5 Then
                TxtCorrErr_TL.BackColor = Color.Red
            Else
                TxtCorrErr_TL.BackColor = Color.White
                TxtCorrErr_TrefL.BackColor = Color.White
            End If
        End If
    End Sub

    Private Sub RBtn_CorrErrSist_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn_CorrErrSist.CheckedChanged
        If Newproject = True And Opencofig = False Then Exit Sub
        If RBtn_CorrErrSist.Checked = True Then
            ' The rest of this handler matches the sensor-correction handler except for which read
            ' buttons are shown.
            CorrezioAttiva = True
            Dim msgboxres As MsgBoxResult
            If Reszerochange = True And GrbConfiginput.Enabled = True And Scrittura = False And Lettura = False Then
                msgboxres = MsgBox(mexcorrerrore, MsgBoxStyle.YesNo, MsgboxTitle)
                If msgboxres = MsgBoxResult.No Then
                    RBtn_Nocorr.Checked = True
                    CorrezioAttiva = False
                    Exit Sub
                ElseIf msgboxres = MsgBoxResult.Yes Then
                    CorrezioAttiva = True
                    If Val(TxtRes.Text) > 101 Then
                        TxtRes.Text = "1000" & sepstr & "0"
                    Else
                        TxtRes.Text = "100" & sepstr & "00"
                    End If
                End If
            End If
            Grb_Correrr.Enabled = True
            ' The read buttons are visible only under system correction.
            BtnReadMax.Visible = True
            BtnReadMin.Visible = True
            ' Stops before CDbl when a field is empty or either limit is not numeric.
            If TxtCorrErr_TrefH.Text = "" Or TxtCorrErr_TH.Text = "" Or TxtCorrErr_TrefL.Text = "" Or TxtCorrErr_TL.Text = "" Or Not IsNumeric(txtHlimit.Text) Or Not IsNumeric(txtLlimit.Text) Then
                Exit Sub
            End If
            Dim Temp_refTH, Temp_TH, Temp_HL, Temp_LL, Temp_refTL, Temp_TL As Double
            Temp_refTH = CDbl(TxtCorrErr_TrefH.Text)
            Temp_TH = CDbl(TxtCorrErr_TH.Text)
            Temp_HL = CDbl(txtHlimit.Text)
            Temp_LL = CDbl(txtLlimit.Text)
            ' Same ±5 tests as for sensor correction, first against the limit, then against the
            ' paired value.
            If Temp_refTH > Temp_HL + 5 Or Temp_refTH < Temp_HL - 5 Then
                TxtCorrErr_TrefH.BackColor = Color.Red
            ElseIf Temp_refTH < Temp_TH - 5 Or Temp_refTH > Temp_TH + 5 And Temp_TH < Temp_refTH - 5 Or Temp_TH > Temp_refTH + 5 Then
                TxtCorrErr_TrefH.BackColor = Color.Red
            Else
                TxtCorrErr_TrefH.BackColor = Color.White
                TxtCorrErr_TH.BackColor = Color.White
            End If

            Temp_TH = CDbl(TxtCorrErr_TH.Text)
            Temp_refTH = CDbl(TxtCorrErr_TrefH.Text)
            If Temp_TH > Temp_HL + 5 Or Temp_TH < Temp_HL - 5 Then
                TxtCorrErr_TH.BackColor = Color.Red
            ElseIf Temp_TH < Temp_refTH - 5 Or Temp_TH > Temp_refTH + 5 And Temp_refTH < Temp_TH - 5 Or Temp_refTH > Temp_TH + 5 Then
                TxtCorrErr_TH.BackColor = Color.Red
            Else
                TxtCorrErr_TH.BackColor = Color.White
                TxtCorrErr_TrefH.BackColor = Color.White
            End If

            Temp_refTL = CDbl(TxtCorrErr_TrefL.Text)
            Temp_TL = CDbl(TxtCorrErr_TL.Text)
            If Temp_refTL > Temp_LL + 5 Or Temp_refTL < Temp_LL - 5 Then
                TxtCorrErr_TrefL.BackColor = Color.Red
            ElseIf Temp_refTL < Temp_TL - 5 Or Temp_refTL > Temp_TL + 5 And Temp_TL < Temp_refTL - 5 Or Temp_refTL > Temp_TL + 5 Then
                TxtCorrErr_TrefL.BackColor = Color.Red
            Else
                TxtCorrErr_TrefL.BackColor = Color.White
                TxtCorrErr_TL.BackColor = Color.White
            End If

            Temp_TL = CDbl(TxtCorrErr_TL.Text)
            Temp_refTL = CDbl(TxtCorrErr_TrefL.Text)
            If Temp_TL > Temp_LL + 5 Or Temp_TL < Temp_LL - 5 Then
                TxtCorrErr_TL.BackColor = Color.Red
            ElseIf Temp_TL < Temp_refTL - 5 Or Temp_TL > Temp_refTL + 5 And Temp_refTL < Temp_TL - 5 Or Temp_refTL > Temp_TL + 5 Then
                TxtCorrErr_TL.BackColor = Color.Red
            Else
                TxtCorrErr_TL.BackColor = Color.White
                TxtCorrErr_TrefL.BackColor = Color.White
            End If
        End If
    End Sub
#End Region

#Region " Imposta e avvia simulazione "
    Private Sub BtnStartSim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStartSim.Click
        ' The simulation starts only with a value that is present and that
        ' TxtSimcorrente_TextChanged has not coloured red.
        If TxtSimcorrente.Text = "" Then
            MsgBox(MexValsimevmx, MsgBoxStyle.Exclamation, MsgboxTitle)
            Exit Sub
        End If
        If TxtSimcorrente.BackColor = Color.Red Then
            MsgBox(MexValsimErrevmx, MsgBoxStyle.Exclamation, MsgboxTitle)
            Exit Sub
        End If
        ' The function box and monitor stay disabled until BtnStopSim_Click re-enables them.
        BoxFunzioni.Enabled = False
        GrbMonitor.Enabled = False
        BtnStartSim.Visible = False
        Ledsimon.Visible = True
        TmrLedsim.Start()
        ' "01" starts the simulation on the device; BtnStopSim_Click sends "00".
        WriteValsimulazioneEvominiX("01")
        BtnStopSim.Visible = True
        BtnAggsim.Visible = False
    End Sub

    Private Sub BtnStopSim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStopSim.Click
        BtnStopSim.Visible = False
        BtnAggsim.Visible = False
        ' The LED timer stops after the "00" write, and both LED images are hidden so neither is
        ' left showing.
        WriteValsimulazioneEvominiX("00")
        TmrLedsim.Stop()
        Ledsimoff.Visible = False
        Ledsimon.Visible = False
        BtnStartSim.Visible = True
        BoxFunzioni.Enabled = True
        GrbMonitor.Enabled = True
    End Sub

    Private Sub TxtSimcorrente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSimcorrente.TextChanged
        ' saltaComini suppresses validation, so text can be set without the checks below running.
        If saltaComini = True Then Exit Sub
        Try
            ' A lone decimal separator is cleared rather than validated.
            If Len(TxtSimcorrente.Text) = 1 And Mid(TxtSimcorrente.Text, 1, 1) = sepstr Then
                TxtSimcorrente.Text = ""
                Exit Sub
            End If

            Dim numdec() As String
            numdec = Split(TxtSimcorrente.Text, sepstr, , vbBinaryCompare)

            If numdec.Length > 1 Then
                ' More than three decimals removes the last character, e.g. "12,3456" becomes
                ' "12,345". Setting the text re-enters this handler with the shorter value.
                If numdec(1) <> "" And Len(numdec(1)) > 3 Then
                    TxtSimcorrente.Text = Mid(TxtSimcorrente.Text, 1, Len(TxtSimcorrente.Text) - 1)
                    TxtSimcorrente.SelectionStart = TxtSimcorrente.Text.Length()
                    Exit Sub
                End If
            End If

            ' Val only accepts "." as a decimal point, so the separator is replaced first: "4,5"
            ' becomes 4.5, which lies in 4–20 and is accepted.
            If Val(Replace(TxtSimcorrente.Text, sepstr, ".")) < 4 Or Val(Replace(TxtSimcorrente.Text, sepstr, ".")) > 20 Then
                TxtSimcorrente.BackColor = Color.Red
                BtnStartSim.Enabled = False
                BtnAggsim.Visible = False
            Else
                TxtSimcorrente.BackColor = Color.White
                BtnStartSim.Enabled = True
                ' BtnAggsim appears only while a simulation is running, i.e. when the start button
                ' is hidden.
                If BtnStartSim.Visible = False Then BtnAggsim.Visible = True
            End If
        Catch
            ' Any conversion failure marks the field invalid, which BtnStartSim_Click checks by
            ' colour.
            TxtSimcorrente.BackColor = Color.Red
        End Try

    End Sub

#End Region

#Region " Monitor "

    Private Sub TxtTemponline_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTemponline.TextChanged

    End Sub

#End Region

#Region " Log "

    Private Sub BtnStartLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub BtnStopLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TmrLog_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrLog.Tick
        ' Each TmrLog tick reads the temperature once through LeggitemperaturaEvmX.
        LeggitemperaturaEvmX()

    End Sub

    Private Sub BtnOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Frmgrafico_evmX.ShowDialog()
    End Sub

#End Region

#Region " Config Input "
    Private Sub TxtRes_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRes.TextChanged
        If TxtRes.Text = "" Then Exit Sub
        ' With the input group locked, the nominal values 100 and 1000 are accepted without
        ' checks. The string is converted to a number for these comparisons.
        If GrbConfiginput.Enabled = False AndAlso TxtRes.Text = 100 Then Exit Sub
        If GrbConfiginput.Enabled = False AndAlso TxtRes.Text = 1000 Then Exit Sub
        ' changeresmsgNo is set just before the reset below, so the TextChanged event that the
        ' reset fires is ignored once and the flag is then cleared.
        If changeresmsgNo = True Then changeresmsgNo = False : Exit Sub
        Try

            Dim msgboxres As MsgBoxResult
            ' The prompt needs correction on and a still-nominal resistance, so this is the first
            ' edit that moves it away from nominal while correction is active.
            If CorrezioAttiva = True And Reszerochange = False And GrbConfiginput.Enabled = True And Scrittura = False And Lettura = False Then
                If RBtn_Nocorr.Checked = False Then
                    msgboxres = MsgBox(mexcorrerroreRes, MsgBoxStyle.YesNo, MsgboxTitle)
                    If msgboxres = MsgBoxResult.No Then
                        changeresmsgNo = True
                        ' Answering No puts back the nominal value for the current range, using
                        ' the same Val > 101 choice as the correction handlers.
                        If Val(TxtRes.Text) > 101 Then
                            TxtRes.Text = "1000" & sepstr & "0"
                        Else
                            TxtRes.Text = "100" & sepstr & "00"
                        End If
                        Exit Sub
                    ElseIf msgboxres = MsgBoxResult.Yes Then
                        ' Answering Yes switches correction off and validation continues with the
                        ' new value.
                        RBtn_Nocorr.Checked = True
                    End If
                End If
            End If


            If Len(TxtRes.Text) = 1 And Mid(TxtRes.Text, 1, 1) = sepstr Then
                TxtRes.Text = ""
                Exit Sub
            End If

            Dim numdec() As String
            numdec = Split(TxtRes.Text, sepstr, , vbBinaryCompare)

            If numdec.Length > 1 Then
                ' At most two decimals are kept; a third removes the last character and re-fires
                ' this handler.
                If numdec(1) <> "" And Len(numdec(1)) > 2 Then
                    TxtRes.Text = Mid(TxtRes.Text, 1, Len(TxtRes.Text) - 1)
                    TxtRes.SelectionStart = TxtRes.Text.Length()
                    Exit Sub
                End If
            End If

            ' Sensor index 0 accepts 99–101 ohms and index 1 accepts 990–1010, matching the ranges
            ' CmbSensortype_SelectedIndexChanged writes into LblRes0gradi.
            If CmbSensortype.SelectedIndex = 0 Then
                If CDbl(TxtRes.Text) < 99 Or CDbl(TxtRes.Text) > 101 Then
                    TxtRes.BackColor = Color.Red
                Else
                    TxtRes.BackColor = Color.White
                End If
                ' Reszerochange records any departure from the nominal value, which makes the
                ' correction handlers prompt; the image and label show that state.
                If TxtRes.Text <> 100 Then
                    Imgres.Visible = True
                    LblResmark.Visible = True
                    Reszerochange = True
                Else
                    Imgres.Visible = False
                    LblResmark.Visible = False
                    Reszerochange = False
                End If
            ElseIf CmbSensortype.SelectedIndex = 1 Then
                If CDbl(TxtRes.Text) < 990 Or CDbl(TxtRes.Text) > 1010 Then
                    TxtRes.BackColor = Color.Red
                Else
                    TxtRes.BackColor = Color.White
                End If
                If TxtRes.Text <> 1000 Then
                    Imgres.Visible = True
                    LblResmark.Visible = True
                    Reszerochange = True
                Else
                    Imgres.Visible = False
                    LblResmark.Visible = False
                    Reszerochange = False
                End If
            End If
        Catch
            ' CDbl throws on text such as "-" or letters, which only turns the field red.
            TxtRes.BackColor = Color.Red
        End Try

    End Sub

    Private Sub CmbSensortype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSensortype.SelectedIndexChanged

        ' Writing the nominal resistance fires TxtRes_TextChanged, which then validates it against
        ' the newly selected range.
        If CmbSensortype.SelectedIndex = 0 Then
            LblRes0gradi.Text = "(99" & sepstr & "00 - 101" & sepstr & "00 Ω)"
            TxtRes.Text = "100" & sepstr & "00"
        ElseIf CmbSensortype.SelectedIndex = 1 Then
            LblRes0gradi.Text = "(990" & sepstr & "0 - 1010" & sepstr & "0 Ω)"
            TxtRes.Text = "1000" & sepstr & "0"
        End If

    End Sub

    Private Sub TxtLlimit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLlimit.TextChanged
        Dim LoveLim, HiveLim As Double 'variabili utilizzate per convertire i limiti intero chiamati x controlli tra uscite e entrate
        Dim limconv As Double  'variabile utilizzate per calcolare i convertiti per praticità di controllo
        Try
            ' While the unit of measure is being changed, the limits are rewritten without these
            ' checks.
            If PublicVar.Unitmeaschange = True Then Exit Sub 'SE è TRUE NON DEVESSERE PASSARE DAI CONTROLLI
            If txtLlimit.Text = "-" Then
                txtLlimit.BackColor = Color.Red
                Exit Sub
            End If
            If txtLlimit.Text = "" Or txtHlimit.Text = "" Then Exit Sub
            ' The formulas treat Gradi 0 as Celsius, 1 as Fahrenheit and 2 as kelvin, and give
            ' thousandths of kelvin, e.g. -50 °C gives (−50 + 273.15) × 1000 = 223150, and 68 °F
            ' gives 20 + 273.15 = 293.15, i.e. 293150.
            If PublicVar.Gradi = 0 Then
                LoveLim = Math.Round((CDbl(txtLlimit.Text) + 273.15) * 1000, 0)
                HiveLim = Math.Round((CDbl(txtHlimit.Text) + 273.15) * 1000, 0)
                limconv = Math.Round((20 + 273.15) * 1000, 0)
            ElseIf PublicVar.Gradi = 1 Then
                LoveLim = Math.Round((((CDbl(txtLlimit.Text) - 32) * (5 / 9)) + 273.15) * 1000, 0)
                HiveLim = Math.Round((((CDbl(txtHlimit.Text) - 32) * (5 / 9)) + 273.15) * 1000, 0)
                limconv = Math.Round((((20 - 32) * (5 / 9)) + 273.15) * 1000, 0)
            ElseIf PublicVar.Gradi = 2 Then
                LoveLim = Math.Round(CDbl(txtLlimit.Text) * 1000, 0)
                HiveLim = Math.Round(CDbl(txtHlimit.Text) * 1000, 0)
                limconv = 200
            End If
            ' Without the lock value there is nothing to compare against, so the checks stop.
            If TxtLlimitlock.Text = "" Then Exit Sub

            If txtLlimit.Text = "" Or TxtLlimitlock.Text = "" Then
                txtLlimit.BackColor = Color.Red
                Exit Sub
            End If

            If Len(txtLlimit.Text) = 1 And Mid(txtLlimit.Text, 1, 1) = sepstr Then
                txtLlimit.Text = ""
                txtLlimit.BackColor = Color.Red
                Exit Sub
            End If
            ' 73150 is 73.15 K, which is -200 °C or -328 °F; lower values are clamped to that
            ' floor in the current unit, and the text change re-enters this handler.
            If LoveLim < 73150 Then
                If Gradi = 0 Then
                    txtLlimit.Text = "-200" & sepstr & "0"
                    LoveLim = (-200 + 273.15) * 1000
                ElseIf Gradi = 1 Then
                    txtLlimit.Text = "-328"
                    LoveLim = (-200 + 273.15) * 1000
                ElseIf Gradi = 2 Then
                    txtLlimit.Text = "73" & sepstr & "15"
                    LoveLim = 73150
                End If
            End If
            Dim numdec() As String
            numdec = Split(txtLlimit.Text, sepstr, , vbBinaryCompare)

            ' Celsius and Fahrenheit keep one decimal and kelvin two; an extra digit removes the
            ' last character.
            If numdec.Length > 1 Then
                If PublicVar.Gradi = 0 Or PublicVar.Gradi = 1 Then
                    If numdec(1) <> "" And Len(numdec(1)) > 1 Then
                        txtLlimit.Text = Mid(txtLlimit.Text, 1, Len(txtLlimit.Text) - 1)
                        txtLlimit.SelectionStart = txtLlimit.Text.Length()
                        Exit Sub
                    End If
                ElseIf PublicVar.Gradi = 2 Then
                    If numdec(1) <> "" And Len(numdec(1)) > 2 Then
                        txtLlimit.Text = Mid(txtLlimit.Text, 1, Len(txtLlimit.Text) - 1)
                        txtLlimit.SelectionStart = txtLlimit.Text.Length()
                        Exit Sub
                    End If
                End If
            End If

            ' The lower limit must be at least 20000 below the upper one, i.e. 20 degrees apart.
            ' Example: 100 °C and 110 °C give 373150 > 383150 − 20000, so the field turns red.
            If LoveLim > (HiveLim - 20000) And txtHlimit.Text <> "" Then
                txtLlimit.BackColor = Color.Red
                RedLedrangeevmX.Visible = False
                LblRangeEvmx.Visible = False
                Exit Sub
            Else
                txtLlimit.BackColor = Color.White
                txtHlimit.BackColor = Color.White
            End If

            ' The raw values are compared with the lock limits. And binds tighter than Or, so the
            ' upper test only counts when txtHlimit is not empty.
            If CDbl(txtLlimit.Text) < CDbl(TxtLlimitlock.Text) Or CDbl(txtHlimit.Text) > CDbl(TxtHlimitlock.Text) And txtHlimit.Text <> "" Then
                ' When both limits are outside the lock range, one combined message is shown;
                ' otherwise the message names the limit that is outside it.
                If CDbl(txtLlimit.Text) < CDbl(TxtLlimitlock.Text) And CDbl(txtHlimit.Text) > CDbl(TxtHlimitlock.Text) Then
                    LblRangeEvmx.Text = mexValmaxminout
                Else
                    If CDbl(txtLlimit.Text) < CDbl(TxtLlimitlock.Text) Then
                        LblRangeEvmx.Text = mexValminout
                    End If
                    If CDbl(txtHlimit.Text) > CDbl(TxtHlimitlock.Text) Then
                        LblRangeEvmx.Text = mexValmaxout
                    End If
                End If
1:              Me.RedLedrangeevmX.Visible = True
                LblRangeEvmx.Visible = True
            Else
                Me.RedLedrangeevmX.Visible = False
                LblRangeEvmx.Visible = False
            End If
            ' With either correction mode selected, the lower limit also becomes the low reference
            ' and low measured value of the correction group.
            If Me.RBtn_CorrErrSens.Checked = True Or Me.RBtn_CorrErrSist.Checked = True Then
                TxtCorrErr_TrefL.Text = txtLlimit.Text
                TxtCorrErr_TL.Text = txtLlimit.Text

            End If
        Catch
            ' A failed conversion anywhere above marks the lower limit invalid.
            txtLlimit.BackColor = Color.Red
        End Try

    End Sub

#End Region

End Class
