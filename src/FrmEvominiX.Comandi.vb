' Event handlers of the device form that filter and validate what the user types, blink status
' LEDs on timers, and drive the read and write commands to the device. The read and write handlers
' share state through fields that are not declared here: the flags Errfunz, ErrGestione and
' ErrGestionemex report errors, and ceckdati, Newproject, Lettura and Scrittura steer the common
' routine GestioneEvmX. Validation is spread across events. KeyPress discards unwanted keys,
' TextChanged paints a field red when its value is out of range, and the write handler refuses to
' run while any checked field is red. Both command handlers disable the form and show the main
' form's progress bar, and they restore the form on every exit path.
Partial Public Class FrmEvominiX
    Inherits System.Windows.Forms.Form

#Region " Controlli Testo - Generano Log -Testo Abilitato "
    Private Sub TxtRescav_TextChanged(sender As Object, e As System.EventArgs) Handles TxtRescav.TextChanged
        ' A lone separator is cleared, and an empty box is marked red. After that, more than three
        ' characters after the separator are cut back by one character, so with sepstr as the
        ' separator "12.3456" becomes "12.345". Writing Text raises this event again, and the
        ' second pass then checks the range. Text pasted with Ctrl+V is not filtered by KeyPress,
        ' so text that CDbl cannot convert, such as "-" alone, ends up in the Catch and turns the
        ' box red.
        Try
            Dim spl() As String
            If Len(TxtRescav.Text) = 1 And Mid(TxtRescav.Text, 1, 1) = sepstr Then
                TxtRescav.Text = ""
                Exit Sub
            End If
            If TxtRescav.Text = "" Then
                TxtRescav.BackColor = Color.Red
                Exit Sub
            Else
                spl = Split(TxtRescav.Text, sepstr)
                If spl.Length > 1 Then
                    If spl(1) <> "" And Len(spl(1)) > 3 Then
                        TxtRescav.Text = Mid(TxtRescav.Text, 1, Len(TxtRescav.Text) - 1)
                        TxtRescav.SelectionStart = TxtRescav.Text.Length
                        Exit Sub
                    End If
                End If
                ' The valid range is 0 to 40 inclusive. The write handler reads this colour, not
                ' the number, to decide whether the value is acceptable.
                If (CDbl(TxtRescav.Text) < 0 Or CDbl(TxtRescav.Text) > 40) Then
                    TxtRescav.BackColor = Color.Red
                Else
                    TxtRescav.BackColor = Color.White
                End If
            End If
        Catch
            TxtRescav.BackColor = Color.Red
        End Try
    End Sub
    Private Sub BtnAggsim_Click(sender As Object, e As System.EventArgs) Handles BtnAggsim.Click
        ' An empty or red TxtSimcorrente stops the command. Otherwise the button is hidden and
        ' WriteValsimulazioneEvominiX is called with "01".
        If TxtSimcorrente.Text = "" Then
            MsgBox(MexValsimevmx, MsgBoxStyle.Exclamation, MsgboxTitle)
            Exit Sub
        Else
            If TxtSimcorrente.BackColor = Color.Red Then
                MsgBox(MexValsimErrevmx, MsgBoxStyle.Exclamation, MsgboxTitle)
                Exit Sub
            End If
        End If
        BtnAggsim.Visible = False
        WriteValsimulazioneEvominiX("01")
    End Sub
    Private Sub TxtSensorbreak_TextChanged(sender As Object, e As System.EventArgs) Handles TxtSensorbreak.TextChanged

    End Sub
    Private Sub TxtSensorsc_TextChanged(sender As Object, e As System.EventArgs) Handles TxtSensorsc.TextChanged

    End Sub

    Private Sub Tmrmonit_Tick(sender As Object, e As System.EventArgs) Handles Tmrmonit.Tick
        ' Each tick reads the temperature and then swaps the on and off LED images, so exactly one
        ' of the pair is visible and the LED blinks at the timer interval.
        LeggitemperaturaEvmX()
        If Ledmonon.Visible Then
            Ledmonoff.Visible = True
            Ledmonon.Visible = False
        Else
            Ledmonon.Visible = True
            Ledmonoff.Visible = False
        End If
    End Sub

    Private Sub TmrLedsim_Tick(sender As Object, e As System.EventArgs) Handles TmrLedsim.Tick
        ' This is the same two-image blink as the monitor LED, but with no device access.
        If Ledsimon.Visible Then
            Ledsimoff.Visible = True
            Ledsimon.Visible = False
        Else
            Ledsimon.Visible = True
            Ledsimoff.Visible = False
        End If
    End Sub

    Private Sub BtnMondatievmx_Click(sender As Object, e As System.EventArgs) Handles btnMondatievmx.Click
        Frmgrafico_evmX.ShowDialog()
    End Sub

    Private Sub TxtRescav_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtRescav.KeyPress
        Dim KeyCode As System.Int16 = Asc(e.KeyChar)
        ' Comma (44) and period (46) are both mapped to the separator code sep. If the text
        ' already contains sepstr, the key is dropped, so only one separator can be typed.
        If KeyCode = 44 Or KeyCode = 46 Then KeyCode = sep
        If ((KeyCode = sep) And (InStr(TxtRescav.Text, sepstr))) Then
            KeyCode = 0
        ElseIf (KeyCode < 44 Or KeyCode > 57 Or KeyCode = 47) AndAlso (KeyCode <> 8 And KeyCode <> 22) Then
            KeyCode = 0
        End If
        e.KeyChar = Chr(KeyCode)
    End Sub

#End Region

#Region "Controlli Nessuno o nessuno Generico"
    Private Sub Txtdataconfig_TextChanged(sender As Object, e As System.EventArgs) Handles Txtdataconfig.TextChanged

    End Sub

    Private Sub Txtorelavoro_TextChanged(sender As Object, e As System.EventArgs) Handles Txtorelavoro.TextChanged

    End Sub

    Private Sub LedRedevoplatevmx_Click(sender As System.Object, e As System.EventArgs) Handles LedRedevoplatevmx.Click

    End Sub


    Private Sub Txtetichetta_TextChanged(sender As System.Object, e As System.EventArgs) Handles Txtetichetta.TextChanged

    End Sub

    Private Sub Txtetichetta_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Txtetichetta.KeyDown

    End Sub

    Private Sub Txtetichetta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txtetichetta.KeyPress
        Dim KeyCode As System.Int16 = Asc(e.KeyChar)
        ' Only printable characters from 32 to 125 and backspace are accepted, so '~' and all
        ' control keys, including Ctrl+V, are discarded. The same filter is repeated on
        ' Txtrifutente, TxtDesc and Txtmexemvx.
        If (KeyCode < 32 Or KeyCode > 125) AndAlso KeyCode <> 8 Then
            KeyCode = 0
        End If
        e.KeyChar = Chr(KeyCode)
    End Sub

    Private Sub Txtrifutente_TextChanged(sender As Object, e As EventArgs) Handles Txtrifutente.TextChanged

    End Sub
    Private Sub Txtrifutente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtrifutente.KeyPress
        Dim KeyCode As System.Int16 = Asc(e.KeyChar)
        If (KeyCode < 32 Or KeyCode > 125) AndAlso KeyCode <> 8 Then
            KeyCode = 0
        End If
        e.KeyChar = Chr(KeyCode)
    End Sub
    Private Sub TxtDesc_TextChanged(sender As Object, e As EventArgs) Handles TxtDesc.TextChanged

    End Sub

    Private Sub TxtDesc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDesc.KeyPress
        Dim KeyCode As System.Int16 = Asc(e.KeyChar)
        If (KeyCode < 32 Or KeyCode > 125) AndAlso KeyCode <> 8 Then
            KeyCode = 0
        End If
        e.KeyChar = Chr(KeyCode)
    End Sub

    Private Sub Txtmexemvx_TextChanged(sender As Object, e As System.EventArgs) Handles Txtmexemvx.TextChanged

    End Sub
    Private Sub Txtmexemvx_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txtmexemvx.KeyPress
        Dim KeyCode As System.Int16 = Asc(e.KeyChar)
        If (KeyCode < 32 Or KeyCode > 125) AndAlso KeyCode <> 8 Then
            KeyCode = 0
        End If
        e.KeyChar = Chr(KeyCode)
    End Sub
    Private Sub LblLeggi_Click(sender As System.Object, e As System.EventArgs) Handles LblLeggi.Click

    End Sub
    Private Sub TxtLlimitlock_TextChanged(sender As Object, e As EventArgs) Handles TxtLlimitlock.TextChanged

    End Sub
#End Region

#Region "Lettura Dispositivo"
    Private Sub BtnLeggi_evmX_Click(sender As Object, e As EventArgs) Handles BtnLeggi_evmX.Click

        ' The error flags are cleared before the read so that the checks after GestioneEvmX only
        ' see errors from this run.
        ErrGestione = False
        ErrGestionemex = ""
        FrmPrincipale.ToolStripStatusLabel.Text = MexRead_incorso
        FrmPrincipale.progbarcom.Visible = True
        FrmPrincipale.Refresh()
        Me.Enabled = False

        Unitmeaschange = True ' So che l'ho appena letto --> mi disabilità la gesstione di evento CmbUnit_SelectedIndexChanged
        '    --> quell'evento mi rende visibile la data_evm in Rosso. 
        defaultoption = False


        '----- Settaggio/reset comandi
        CmbSensorwire.SelectedIndex = -1
        txtHlimit.Text = ""
        txtLlimit.Text = ""
        txtHoutinv.Text = ""
        txtLoutinv.Text = ""
        checkOutinv.Checked = False
        checkSensorsc.Checked = True
        TxtSensorsc.Text = ""
        CheckSensorbreak.Checked = True
        TxtSensorbreak.Text = ""
        TxtHlimitlock.Text = ""
        TxtLlimitlock.Text = ""
        ' Unitmeaschange and defaultoption are set only around the reset of the fields, so the
        ' change events raised by these assignments run with the suppressed behaviour the comment
        ' above describes.
        Unitmeaschange = False
        defaultoption = True



        TabControl_EvominiX.SelectedIndex = 0
        ' The read is carried out by GestioneEvmX, which reports back through Errfunz and
        ' ErrGestione. Tab 0 is selected first so that the read starts on the first page.
        GestioneEvmX()

        ' Sensor type index 0 shows the resistance with two decimals, and every other type shows
        ' it with one. CDbl needs TxtRes to hold a number at this point.
        If CmbSensortype.SelectedIndex = 0 Then
            TxtRes.Text = Format(Math.Round(CDbl(TxtRes.Text), 2), "0.00")
        Else
            TxtRes.Text = Format(Math.Round(CDbl(TxtRes.Text), 2), "0.0")
        End If
        ' A communication failure (Errfunz) gives the same message box whether or not ErrGestione
        ' is set. When ErrGestione is set, its text is also appended to the status bar. Both
        ' failures fall through to the shared cleanup at the end of the method.
        If Errfunz And Not ErrGestione Then
            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
            FrmPrincipale.progbarcom.Visible = False
            Me.Enabled = True
            MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle)
        Else
            If ErrGestione And Errfunz Then

                FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko & " - " & ErrGestionemex
                FrmPrincipale.progbarcom.Visible = False
                Me.Enabled = True
                MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle)
            Else

                ' For a new project the log and info tabs are hidden and then shown again in the
                ' same order, and the read-only device information group is made visible.
                If Newproject Then
                    Call HideTabPage(TabControl_EvominiX, "TabPage5_LogSim", -1)
                    Call HideTabPage(TabControl_EvominiX, "TabPage6_Info", -1)
                    TabControl_EvominiX.Refresh()
                    Call ShowTabPage(TabControl_EvominiX, "TabPage5_LogSim", -1)
                    TabControl_EvominiX.Refresh()
                    Call ShowTabPage(TabControl_EvominiX, "TabPage6_Info", -1)
                    Grbinfodeviceonlyread.Visible = True
                End If
                Newproject = False
                Opencofig = False
                ' The configuration version is requested only if it is not yet shown and its LED
                ' is visible. The reply has its line feeds removed. On failure "? ? ?" is shown
                ' and Errfunz is cleared, so a missing version does not turn a successful read
                ' into an error.
                If LblVerevmset.Text = "" And Ledevmsetevmx.Visible Then
                    Dim CMDVER As String = ControlChars.Cr & "Ver CONF" & ControlChars.Tab & ControlChars.Lf 'verifica 
                    Dim ritver As String = TRASMETTIevmx(CMDVER, 2000, "evm", 200, 0, ControlChars.Cr)
                    LblVerevmset.Text = Replace(ritver, ControlChars.Lf, "")
                    FrmSelini.Refresh()
                    If Errfunz Then
                        LblVerevmset.Text = "? ? ?"
                        Errfunz = False
                    End If
                End If

                ' tutto ok GESTIONE PER TUTTI ALLA FINE.
                If ErrGestionemex = "" Then
                    FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ok
                Else
                    FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ok & " - " & ErrGestionemex
                End If
                Newproject = False

                MsgBox(MexRead_ok, MsgBoxStyle.Information, MsgboxTitle)
                FrmPrincipale.progbarcom.Visible = False
                Me.Enabled = True
                FrmPrincipale.Refresh()
                defaultoption = False
                Lettura = False
                ' The error-correction group is enabled unless the "no correction" option is
                ' selected.
                If Not RBtn_Nocorr.Checked Then
                    Grb_Correrr.Enabled = True
                End If
                If Newproject Then
                    Newproject = False
                End If
                ' Exit Sub skips the common cleanup below, which repeats steps already done on
                ' this path.
                Exit Sub
            End If
        End If
        FrmPrincipale.progbarcom.Visible = False
        Me.Enabled = True
        FrmPrincipale.Refresh()
        defaultoption = False
        Lettura = False

    End Sub

    Private Sub BtnScrivi_evmX_Click(sender As Object, e As EventArgs) Handles BtnScrivi_evmX.Click
        ' The write is refused while any of these fields is red. The colours are set by each
        ' field's own validation handler.
        If TxtRes.BackColor = Color.Red Then
            MsgBox(LblResohm.Text & " Invalid", vbCritical, LblResohm.Text)
            Exit Sub
        End If
        If TxtRescav.BackColor = Color.Red Then
            MsgBox(LblResohm.Text & " Invalid", vbCritical, LblResohm.Text)
            Exit Sub
        End If
        If txtLlimit.BackColor = Color.Red Then
            MsgBox(mexValminout, vbCritical, LblResohm.Text)
            Exit Sub
        End If
        If txtHlimit.BackColor = Color.Red Then
            MsgBox(mexValmaxout, vbCritical, LblResohm.Text)
            Exit Sub
        End If

        ' The four correction reference fields are checked only when sensor or system correction
        ' is selected.
        If RBtn_CorrErrSens.Checked Or RBtn_CorrErrSist.Checked Then
            If TxtCorrErr_TrefH.BackColor = Color.Red Or TxtCorrErr_TrefL.BackColor = Color.Red Or TxtCorrErr_TH.BackColor = Color.Red Or TxtCorrErr_TL.BackColor = Color.Red Then
                MsgBox(MexcorrezioneERR, vbCritical, LblResohm.Text)
                Exit Sub
            End If
        End If

        Dim risp As MsgBoxResult = MsgBox(mexbeforewrite, vbYesNo, MsgboxTitle)

        If risp = vbNo Then
            Exit Sub
        End If
        ' An empty break or short-circuit threshold is filled with 3550 when the matching minimum
        ' checkbox is ticked, and with 22000 otherwise.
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

        TabControl_EvominiX.SelectedIndex = 0

        Me.Enabled = False

        FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_incorso
        FrmPrincipale.progbarcom.Visible = True
        FrmPrincipale.Refresh()

        ' ceckdati is False for this first pass of GestioneEvmX, whose results fill
        ' valceckSensLimit and valceckSensLock for the range check below.
        ceckdati = False

        GestioneEvmX()
        FrmPrincipale.Refresh()
        If Errfunz Then
            FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko & "-" & ErrGestionemex
            GoTo Fine
        Else
            ErrGestione = False
            ErrGestionemex = ""
            WriteOutRange = False
            ' Index 0 holds the high end and index 1 the low end of each range. A warning is
            ' raised if the programmed limits go past the allowed lock range on either side, or if
            ' they lie wholly outside it.
            If valceckSensLimit(0) > valceckSensLock(0) Or valceckSensLimit(1) < valceckSensLock(1) Or valceckSensLimit(0) < valceckSensLock(1) Or valceckSensLimit(1) > valceckSensLock(0) Then
                ' The values are treated as thousandths of a kelvin. For example, 373150 gives
                ' 373.15, which is 100.00 when Gradi is 0 (Celsius) and 100 × 1.8 + 32 = 212.00
                ' when Gradi is 1 (Fahrenheit). With Gradi 2 the value stays in kelvin.
                Dim testvaliniSens As Double = Math.Round(valceckSensLimit(0) / 1000, 2)
                Dim testvalfinSens As Double = Math.Round(valceckSensLimit(1) / 1000, 2)
                Dim testvaliniSenslock As Double = Math.Round(valceckSensLock(0) / 1000, 2)
                Dim testvalfinSenslock As Double = Math.Round(valceckSensLock(1) / 1000, 2)
                If Gradi = 0 Then
                    testvaliniSens = Math.Round(testvaliniSens - 273.15, 2)
                    testvalfinSens = Math.Round(testvalfinSens - 273.15, 2)
                    testvaliniSenslock = Math.Round(testvaliniSenslock - 273.15, 2)
                    testvalfinSenslock = Math.Round(testvalfinSenslock - 273.15, 2)
                ElseIf Gradi = 1 Then
                    testvaliniSens = Math.Round((testvaliniSens - 273.15) * 1.8 + 32, 2)
                    testvalfinSens = Math.Round((testvalfinSens - 273.15) * 1.8 + 32, 2)
                    testvaliniSenslock = Math.Round((testvaliniSenslock - 273.15) * 1.8 + 32, 2)
                    testvalfinSenslock = Math.Round((testvalfinSenslock - 273.15) * 1.8 + 32, 2)
                ElseIf Gradi = 2 Then

                End If
                ' Mexunlock is built only for Lingua 0 or 1. For any other value it keeps whatever
                ' text it already had.
                If Lingua = 0 Then
                    Mexunlock = "Il range di misura per questo modello è: " & "(" & testvalfinSenslock & " ÷ " & testvaliniSenslock & ") " & Cmbunit.SelectedItem & vbCrLf &
                                "Se il dispositivo viene utilizzato oltre tali limiti, si rompe!" & vbCrLf &
                                "Si sta programmando un range di misura non permesso" & " (" & testvalfinSens & " ÷ " & testvaliniSens & ") " & Cmbunit.SelectedItem & ". Continuare?"
                ElseIf Lingua = 1 Then
                    Mexunlock = "The measurement range for this model is: " & "(" & testvalfinSenslock & " ÷ " & testvaliniSenslock & ") " & Cmbunit.SelectedItem & vbCrLf &
                                "If the device is used out of permitted limits, it breaks!" & vbCrLf &
                                "You are going to program a not allowed range" & " (" & testvalfinSens & " ÷ " & testvaliniSens & ") " & Cmbunit.SelectedItem & ". Continue?"
                End If

                Dim risplock As MsgBoxResult = MsgBox(Mexunlock, vbYesNo, MsgboxTitle)

                ' Declining cancels the write. Accepting continues the write, lights the range LED
                ' and sets WriteOutRange, and the label text says which side is exceeded. The
                ' both-sides message takes priority, then the high side, then the low side.
                If risplock = vbNo Then
                    WriteOutRange = False
                    GoTo Fine
                Else
                    If valceckSensLimit(0) > valceckSensLock(0) And valceckSensLimit(1) < valceckSensLock(1) Then
                        RedLedrangeevmX.Visible = True
                        LblRangeEvmx.Visible = True
                        LblRangeEvmx.Text = mexValmaxminout
                    Else
                        If valceckSensLimit(0) > valceckSensLock(0) Then
                            RedLedrangeevmX.Visible = True
                            LblRangeEvmx.Visible = True
                            LblRangeEvmx.Text = mexValmaxout
                        Else
                            If valceckSensLimit(1) < valceckSensLock(1) Then
                                RedLedrangeevmX.Visible = True
                                LblRangeEvmx.Visible = True
                                LblRangeEvmx.Text = mexValminout
                            End If
                        End If
                    End If
                    WriteOutRange = True
                End If
            Else

            End If

            If Newproject Then
                Call HideTabPage(TabControl_EvominiX, "TabPage5_LogSim", -1)
                Call HideTabPage(TabControl_EvominiX, "TabPage6_Info", -1)
                TabControl_EvominiX.Refresh()
                Call ShowTabPage(TabControl_EvominiX, "TabPage5_LogSim", -1)
                TabControl_EvominiX.Refresh()
                Call ShowTabPage(TabControl_EvominiX, "TabPage6_Info", -1)
                Grbinfodeviceonlyread.Visible = True
            End If

            Newproject = False
            Opencofig = False


            ' WriteEvominiX sends the settings. On success GestioneEvmX runs a second time with
            ' ceckdati set, and its error flags decide the final status.
            WriteEvominiX()
            FrmPrincipale.Refresh()
            If Errfunz Then
                FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko & "-" & ErrGestionemex
                GoTo Fine
            Else
                ErrGestione = False
                ErrGestionemex = ""
                ceckdati = True
                GestioneEvmX()
                If Errfunz Then
                    FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko & " - " & ErrGestionemex
                Else
                    If ErrGestione And Errfunz Then

                        FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko & " - " & ErrGestionemex

                    Else


                        If ErrGestionemex = "" Then
                            ' The success status uses the read message text MexRead_ok, with any
                            ' ErrGestionemex text appended.
                            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ok
                        Else
                            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ok & " - " & ErrGestionemex
                        End If
                        FrmPrincipale.progbarcom.Visible = False
                        FrmPrincipale.Refresh()
                        Me.Enabled = True
                        Scrittura = False
                        Lettura = False
                        If Newproject Then
                            Newproject = False
                        End If

                        ' Returning here skips Fine, so Errfunz is not cleared on the success
                        ' path.
                        Exit Sub
                    End If
                End If
            End If
            GoTo Fine
        End If
' This is the shared exit for cancelled and failed writes. It clears Errfunz and the operation
' flags, hides the progress bar and re-enables the form.
Fine:
        Errfunz = False
        FrmPrincipale.progbarcom.Visible = False
        FrmPrincipale.Refresh()
        Scrittura = False
        Lettura = False
        Me.Enabled = True
    End Sub
    Private Sub BtnOnline_evmx_Click(sender As Object, e As EventArgs) Handles BtnOnline_evmx.Click
        ' Opens the same chart dialog as BtnMondatievmx, modally.
        Frmgrafico_evmX.ShowDialog()
    End Sub

    Private Sub RedLedrangeevmX_Click(sender As Object, e As EventArgs) Handles RedLedrangeevmX.Click

    End Sub

    Private Sub FrmEvominiX_FormClosed(sender As Object, e As FormClosedEventArgs)

    End Sub


    Private Sub TxtHwevmx_TextChanged(sender As Object, e As EventArgs) Handles TxtHwevmx.TextChanged

    End Sub

#End Region

End Class
