' Event handlers of the flow-instrument form for switching temperature units and language, reading
' and writing the device parameters, and polling live values on a timer. Gradi holds the unit
' currently shown (0 Celsius, 1 Fahrenheit, 2 Kelvin), so each conversion starts from the previous
' unit. The saltaComini flag keeps the two combo handlers from re-entering while they run. A write
' goes through Icflowfunction.WriteIcFlow, is confirmed by a cmdread90 exchange through
' TRASMETTIicflow, and is followed by ReadIcFlow to reload the form. Read and write return 0 on
' success and 1 to 4 for the failures named in the messages.
Imports System.IO.Ports

Partial Public Class frmIcFlow
    Inherits System.Windows.Forms.Form

#Region "---- Funzioni scrittura eeprom, cambio unità di misura, lingua, lettura real time ----"

    ''' <summary>
    ''' Converts the stored working-temperature limits and the two temperature boxes from the unit
    ''' in Gradi to the unit now selected, updates the unit labels, and saves the choice. When the
    ''' selection matches Gradi, no branch converts anything and only the labels are rewritten.
    ''' </summary>
    Private Sub Cmbunit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmbunit.SelectedIndexChanged
        ' saltaComini is set for the whole body and cleared at the end. Any SelectedIndexChanged
        ' raised while this runs, or while the language handler runs, returns here without doing
        ' anything.
        If saltaComini = True Then
            Exit Sub
        End If
        saltaComini = True
        'calcolo per conversione temp icflow
        If Cmbunit.SelectedIndex = 0 Then
            LblRangeTlavoro.Text = "(-20 ÷ +200)°C"
            LblUnitTempIcf.Text = "°C"
            LblUnitTlavoro.Text = "°C"
            ' The limits are converted without rounding: 392 °F gives exactly 200 °C, but other
            ' values keep their decimals. The text boxes use implicit string-to-number conversion.
            ' When a box holds non-numeric text, the empty Catch leaves that text unchanged while
            ' the labels still switch unit.
            If Gradi = 1 Then 'conversione da farenheit a celsius
                Try
                    MinTworkicf = (MinTworkicf - 32) * (5 / 9)
                    MaxTworkicf = (MaxTworkicf - 32) * (5 / 9)
                Catch

                End Try
                Try
                    If TxtTempIcf.Text <> "" Then TxtTempIcf.Text = (TxtTempIcf.Text - 32) * (5 / 9)
                Catch

                End Try
                Try
                    If TxtTlavoro.Text <> "" Then TxtTlavoro.Text = (TxtTlavoro.Text - 32) * (5 / 9)
                Catch

                End Try
            ElseIf Gradi = 2 Then 'conversione da kelvin a celsius
                Try
                    ' Kelvin to Celsius, rounded to whole degrees as the kelvin limits are, for
                    ' example 473 K gives 199.85, stored as 200 °C.
                    MinTworkicf = Math.Round(MinTworkicf - 273.15, 0)
                    MaxTworkicf = Math.Round(MaxTworkicf - 273.15, 0)
                Catch

                End Try
                Try
                    If TxtTempIcf.Text <> "" Then TxtTempIcf.Text = TxtTempIcf.Text - 273.15
                Catch

                End Try
                Try
                    If TxtTlavoro.Text <> "" Then TxtTlavoro.Text = TxtTlavoro.Text - 273.15
                Catch

                End Try
            End If
            ' Set after the branch even when Gradi already held another unit. From here on the
            ' values are treated as Celsius.
            Gradi = 0
        ElseIf Cmbunit.SelectedIndex = 1 Then
            LblRangeTlavoro.Text = "(-4 ÷ +392)°F"
            LblUnitTempIcf.Text = "°F"
            LblUnitTlavoro.Text = "°F"
            ' For example, a 200 °C limit gives 200 * 1.8 + 32 = 392 °F, and -20 °C gives -4 °F,
            ' matching the range label above.
            If Gradi = 0 Then 'conversione da celsius a farenheit
                Try
                    MinTworkicf = (MinTworkicf * 1.8) + 32
                    MaxTworkicf = (MaxTworkicf * 1.8) + 32
                Catch

                End Try
                Try
                    If TxtTempIcf.Text <> "" Then TxtTempIcf.Text = (TxtTempIcf.Text * 1.8) + 32
                Catch

                End Try
                Try
                    If TxtTlavoro.Text <> "" Then TxtTlavoro.Text = (TxtTlavoro.Text * 1.8) + 32
                Catch

                End Try
            ElseIf Gradi = 2 Then 'conversione da kelvin a farenheit
                Try
                    ' Kelvin to Fahrenheit goes through Celsius, for example 300 K gives 26.85 *
                    ' 1.8 + 32 = 80.33, stored as 80 °F.
                    MinTworkicf = Math.Round(((MinTworkicf - 273.15) * 1.8) + 32, 0)
                    MaxTworkicf = Math.Round(((MaxTworkicf - 273.15) * 1.8) + 32, 0)
                Catch

                End Try
                Try
                    If TxtTempIcf.Text <> "" Then TxtTempIcf.Text = ((TxtTempIcf.Text - 273.15) * 1.8) + 32
                Catch

                End Try
                Try
                    If TxtTlavoro.Text <> "" Then TxtTlavoro.Text = ((TxtTlavoro.Text - 273.15) * 1.8) + 32
                Catch

                End Try
            End If
            Gradi = 1
        ElseIf Cmbunit.SelectedIndex = 2 Then
            LblRangeTlavoro.Text = "(253 ÷ 473)K"
            LblUnitTempIcf.Text = "K"
            LblUnitTlavoro.Text = "K"
            ' The limits add a whole 273 while the text boxes add 273.15. A 200 °C limit becomes
            ' 473 K, the top of the Kelvin range label, and a reading of 25 °C becomes 298.15.
            If Gradi = 0 Then 'conversione da celsius a kelvin
                Try
                    MinTworkicf = MinTworkicf + 273
                    MaxTworkicf = MaxTworkicf + 273
                Catch

                End Try
                Try
                    If TxtTempIcf.Text <> "" Then TxtTempIcf.Text = TxtTempIcf.Text + 273.15
                Catch

                End Try
                Try
                    If TxtTlavoro.Text <> "" Then TxtTlavoro.Text = TxtTlavoro.Text + 273.15
                Catch

                End Try
            ElseIf Gradi = 1 Then 'conversione da Farenheit a Kelvin
                ' For example, 392 °F gives (392 - 32) * 5 / 9 = 200, plus 273.15 gives 473.15,
                ' stored as 473 K.
                Try
                    MinTworkicf = Math.Round(((MinTworkicf - 32) * (5 / 9)) + 273.15, 0)
                    MaxTworkicf = Math.Round(((MaxTworkicf - 32) * (5 / 9)) + 273.15, 0)
                Catch

                End Try
                Try
                    If TxtTempIcf.Text <> "" Then TxtTempIcf.Text = ((TxtTempIcf.Text - 32) * (5 / 9)) + 273.15
                Catch

                End Try
                Try
                    If TxtTlavoro.Text <> "" Then TxtTlavoro.Text = ((TxtTlavoro.Text - 32) * (5 / 9)) + 273.15
                Catch

                End Try
            End If
            Gradi = 2
        End If
        ' Only the working-temperature box is rounded to a whole number after every switch, so
        ' 298.15 is shown as 298. TxtTempIcf keeps its decimals. Math.Round with no mode rounds an
        ' exact .5 to the even neighbour.
        Try
            If TxtTlavoro.Text <> "" Then TxtTlavoro.Text = Math.Round(CDbl(TxtTlavoro.Text), 0)
        Catch

        End Try
        ' Persisted in the application settings, so the next start can restore the same unit.
        My.Settings.Gradi_Set = Gradi
        My.Settings.Save()
        saltaComini = False
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Writes the parameters, confirms the write with a cmdread90 exchange, then reads the device
    ''' back to reload the form. The result codes mean 1 general error, 2 timeout, 3 CRC error and 4
    ''' failure to start; each shows its own message and stops.
    ''' </summary>
    Private Sub BtnScrivi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If ValErr = True Then
            MsgBox("inserire valori corretti", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim retWrite As UInt16
        retWrite = Icflowfunction.WriteIcFlow()
        If retWrite = 1 Then
            MsgBox("Errore durante la lettura dell' IcFlow", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf retWrite = 2 Then
            MsgBox("Errore di time out durante la lettura dell' IcFlow", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf retWrite = 3 Then
            MsgBox("Errore di CRC nella lettura dell' IcFlow", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf retWrite = 4 Then
            MsgBox("Errore avvio lettura IcFlow", MsgBoxStyle.Critical)
            Exit Sub
        ElseIf retWrite = 0 Then
            Dim canContinoIcflow() As Byte
            ' Sent only after WriteIcFlow returned 0. The reply decides whether the device reports
            ' the EEPROM write as accepted.
            canContinoIcflow = TRASMETTIicflow(cmdread90, 500, 5)
            ' The write counts as accepted only when byte 4 of the reply equals byte 4 of
            ' cmdread90 and the first reply byte is not &H63. Otherwise the read-back is skipped
            ' and the EEPROM failure message is shown.
            If canContinoIcflow(4) = cmdread90(4) And canContinoIcflow(0) <> &H63 Then
                retWrite = Icflowfunction.ReadIcFlow()
                If retWrite = 1 Then
                    MsgBox("Errore durante la lettura dell' IcFlow", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf retWrite = 2 Then
                    MsgBox("Errore di time out durante la lettura dell' IcFlow", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf retWrite = 3 Then
                    MsgBox("Errore di CRC nella lettura dell' IcFlow", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf retWrite = 4 Then
                    MsgBox("Errore avvio lettura IcFlow", MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf retWrite = 0 Then
                    ' RefreshIcFlow copies the freshly read values into the form's controls, so
                    ' the screen shows what the device now holds.
                    RefreshIcFlow()
                End If
                MsgBox("Ok scrittura", MsgBoxStyle.Information)
            Else
                MsgBox("KO scrittura EEPROM", MsgBoxStyle.Critical)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Starts live reading. The setup tab and the function box are disabled so settings cannot be
    ''' changed while the timer polls. The start button is swapped for the stop button.
    ''' </summary>
    Private Sub BtnReadT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReadT.Click
        TabPageSetup.Enabled = False
        BoxFunzioni.Enabled = False
        Btnstopread.Visible = True
        BtnReadT.Visible = False
        ' The label names the action of the button now visible. A Lingua value other than 0 or 1
        ' leaves the text as it was.
        If Lingua = 0 Then
            lbllettura.Text = "Stop lettura"
        ElseIf Lingua = 1 Then
            lbllettura.Text = "Stop read"
        End If
        ' Each TmrIcflow tick performs one online read until Btnstopread stops the timer.
        TmrIcflow.Start()
    End Sub

    Private Sub Btnstopread_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnstopread.Click
        ' The timer is stopped before the controls are re-enabled, so no further read starts once
        ' setup editing is allowed again.
        TmrIcflow.Stop()
        LedGreenoff.Visible = True
        Ledgreenon.Visible = False
        Btnstopread.Visible = False
        BtnReadT.Visible = True
        TabPageSetup.Enabled = True
        BoxFunzioni.Enabled = True
        If Lingua = 0 Then
            lbllettura.Text = "Inizio lettura"
        ElseIf Lingua = 1 Then
            lbllettura.Text = "Start read"
        End If
    End Sub

    ''' <summary>
    ''' Shows the LED as off while one online read runs and on once it returns. Each Refresh
    ''' repaints the LED immediately, so the change is visible during the read rather than only
    ''' after the handler ends.
    ''' </summary>
    Private Sub TmrIcflow_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrIcflow.Tick
        Ledgreenon.Visible = False
        LedGreenoff.Visible = True
        LedGreenoff.Refresh()

        Icflowfunction.ReadIcFlowOnline()

        LedGreenoff.Visible = False
        Ledgreenon.Visible = True
        Ledgreenon.Refresh()
    End Sub

    ''' <summary>
    ''' Uses the same saltaComini guard as the unit handler. A selection other than 0 or 1 keeps the
    ''' previous Lingua, but the handler still saves it and reapplies the translation.
    ''' </summary>
    Private Sub CmbLingua_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbLingua.SelectedIndexChanged
        If saltaComini = True Then
            Exit Sub
        End If
        saltaComini = True
        If CmbLingua.SelectedIndex = 0 Then
            Lingua = 0
        ElseIf CmbLingua.SelectedIndex = 1 Then
            Lingua = 1
        End If
        My.Settings.Lingua_Set = Lingua
        My.Settings.Save()
        ' Called after Lingua has been set and saved, so the translation uses the newly chosen
        ' language.
        Icflowfunction.TranslateIcFlow()
        '-----------------------fine traduzione --------------------------------------

        saltaComini = False
        Me.Refresh()
    End Sub

    Private Sub LedGreenoff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LedGreenoff.Click

    End Sub

    ''' <summary>
    ''' Reads the parameters from the device and shows progress in the main form's status bar.
    ''' FrmPrincipale.Refresh paints the status and progress bar before the read starts. Each
    ''' failure code restores the bar, shows its message and stops.
    ''' </summary>
    Private Sub BtnLeggi_Icf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLeggi_Icf.Click
        FrmPrincipale.ToolStripStatusLabel.Text = MexRead_incorso
        FrmPrincipale.progbarcom.Visible = True
        FrmPrincipale.Refresh()
        Dim retRead As UInt16 = Icflowfunction.ReadIcFlow
        If retRead = 1 Then
            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
            FrmPrincipale.progbarcom.Visible = False
            FrmPrincipale.Refresh()
            MsgBox(ErrReadIcflow, MsgBoxStyle.Critical)
            Exit Sub
        ElseIf retRead = 2 Then
            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
            FrmPrincipale.progbarcom.Visible = False
            FrmPrincipale.Refresh()
            MsgBox(ErrTimeOutreadIcflow, MsgBoxStyle.Critical)
            Exit Sub
        ElseIf retRead = 3 Then
            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
            FrmPrincipale.progbarcom.Visible = False
            FrmPrincipale.Refresh()
            MsgBox(ErrCRCreadIcflow, MsgBoxStyle.Critical)
            Exit Sub
        ElseIf retRead = 4 Then
            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
            FrmPrincipale.progbarcom.Visible = False
            FrmPrincipale.Refresh()
            MsgBox(ErrStartReadIcflow, MsgBoxStyle.Critical)
            Exit Sub
        ElseIf retRead = 0 Then
            ' On success the read values are copied into the form before the first-read panels are
            ' revealed below.
            Icflowfunction.RefreshIcFlow()
            ' IcFlowLetto makes this a one-time step: the first successful read shows the sensor
            ' panels, enables the online tab and ends StartIcflow, so the zero and full-scale
            ' checks run from now on. Later reads only refresh the values.
            If IcFlowLetto = False Then
                IcFlowLetto = True
                StartIcflow = False
                TabPageOnline.Enabled = True
                BoxStrumenti.Visible = True
                LblDiameqIcf.Visible = True
                TxtDiameqIcf.Visible = True
                LblUnitDiameqIcf.Visible = True
                LblSezIcf.Visible = True
                TxtSezIcf.Visible = True
                LblUnitSezIcf.Visible = True
                GrbIcflowDatisensore.Visible = True
                Grbinfo.Visible = True
                LedGreenoff.Visible = True
                lbllettura.Visible = True
                BtnReadT.Visible = True
                BtnOnline_icf.Enabled = True
                Lblonline.Enabled = True
            End If
            ' The status bar is reset here for both the first read and any later read.
            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ok
            FrmPrincipale.progbarcom.Visible = False
            FrmPrincipale.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Validates the form, reads the device if it has not been read yet, then writes and confirms.
    ''' Any input box shown with a red background counts as invalid and blocks the write, as does
    ''' ValErr.
    ''' </summary>
    Private Sub BtnScrivi_Icf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnScrivi_Icf.Click
        If ValErr = True Then
            MsgBox(ErrValIcflow, MsgBoxStyle.Critical)
            Exit Sub
        Else
            If TxtzeroIcf.BackColor = Color.Red Or TxtFondoIcf.BackColor = Color.Red Or TxtBarIcf.BackColor = Color.Red Or TxtKiIcf.BackColor = Color.Red Or TxtguadagnoIcf.BackColor = Color.Red Or TxtOffsetIcf.BackColor = Color.Red Or TxtTlavoro.BackColor = Color.Red Or LblMaxfs.BackColor = Color.Red Then
                MsgBox(ErrValIcflow, MsgBoxStyle.Critical)
                Exit Sub
            End If
            ' The duct fields are checked only while their group is visible, so hidden values
            ' never block a write.
            If Grbcondotto.Visible = True Then
                If TxtDiamHIcf.BackColor = Color.Red Or TxtScabIcf.BackColor = Color.Red Or TxtBaseIcf.BackColor = Color.Red Then
                    MsgBox(ErrValIcflow, MsgBoxStyle.Critical)
                    Exit Sub
                End If
            End If
            Dim retWrite As UInt16
            ' If the device has not been read yet, it is read first and the same panels are shown
            ' as after a read, and StartIcflow ends as there. A failed read stops here, before
            ' anything is written.
            If IcFlowLetto = False Then
                FrmPrincipale.ToolStripStatusLabel.Text = MexRead_incorso
                FrmPrincipale.progbarcom.Visible = True
                FrmPrincipale.Refresh()
                retWrite = Icflowfunction.ReadIcFlow()
                If retWrite = 1 Then
                    FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
                    FrmPrincipale.progbarcom.Visible = False
                    FrmPrincipale.Refresh()
                    MsgBox(ErrReadIcflow, MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf retWrite = 2 Then
                    FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
                    FrmPrincipale.progbarcom.Visible = False
                    FrmPrincipale.Refresh()
                    MsgBox(ErrTimeOutreadIcflow, MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf retWrite = 3 Then
                    FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
                    FrmPrincipale.progbarcom.Visible = False
                    FrmPrincipale.Refresh()
                    MsgBox(ErrCRCreadIcflow, MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf retWrite = 4 Then
                    FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
                    FrmPrincipale.progbarcom.Visible = False
                    FrmPrincipale.Refresh()
                    MsgBox(ErrStartReadIcflow, MsgBoxStyle.Critical)
                    Exit Sub
                ElseIf retWrite = 0 Then
                    IcFlowLetto = True
                    StartIcflow = False
                    TabPageOnline.Enabled = True
                    IcFlowLetto = True
                    TabPageOnline.Enabled = True
                    BoxStrumenti.Visible = True
                    LblDiameqIcf.Visible = True
                    TxtDiameqIcf.Visible = True
                    LblUnitDiameqIcf.Visible = True
                    LblSezIcf.Visible = True
                    TxtSezIcf.Visible = True
                    LblUnitSezIcf.Visible = True
                    GrbIcflowDatisensore.Visible = True
                    Grbinfo.Visible = True
                    LedGreenoff.Visible = True
                    lbllettura.Visible = True
                    BtnReadT.Visible = True
                    BtnOnline_icf.Enabled = True
                    Lblonline.Enabled = True
                    ' The progress bar stays visible because the write starts right after. The
                    ' read status is then replaced by the write status.
                    FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ok
                End If
            End If
            ' Reached either after the read above or directly when IcFlowLetto was already True.
            ' In both cases the values written are those currently in the form.
            FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_incorso
            FrmPrincipale.progbarcom.Visible = True
            FrmPrincipale.Refresh()
            ' Write failures use the write messages. Failures of the read-back below use the read
            ' messages but still mark the status bar as a failed write.
            retWrite = Icflowfunction.WriteIcFlow()
            If retWrite = 1 Then
                FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko
                FrmPrincipale.progbarcom.Visible = False
                FrmPrincipale.Refresh()
                MsgBox(ErrwriteIcflow, MsgBoxStyle.Critical)
                Exit Sub
            ElseIf retWrite = 2 Then
                FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko
                FrmPrincipale.progbarcom.Visible = False
                FrmPrincipale.Refresh()
                MsgBox(ErrTimeOutwriteIcflow, MsgBoxStyle.Critical)
                Exit Sub
            ElseIf retWrite = 3 Then
                FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko
                FrmPrincipale.progbarcom.Visible = False
                FrmPrincipale.Refresh()
                MsgBox(ErrCRCwriteIcflow, MsgBoxStyle.Critical)
                Exit Sub
            ElseIf retWrite = 4 Then
                FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko
                FrmPrincipale.progbarcom.Visible = False
                FrmPrincipale.Refresh()
                MsgBox(ErrStartWriteIcflow, MsgBoxStyle.Critical)
                Exit Sub
            ElseIf retWrite = 0 Then
                Dim canContinoIcflow() As Byte
                ' Same confirmation as the other write path. Byte 4 must echo cmdread90 and the
                ' first byte must not be &H63 before the device is read back.
                canContinoIcflow = TRASMETTIicflow(cmdread90, 500, 5)
                If canContinoIcflow(4) = cmdread90(4) And canContinoIcflow(0) <> &H63 Then
                    retWrite = Icflowfunction.ReadIcFlow()
                    If retWrite = 1 Then
                        FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko
                        FrmPrincipale.progbarcom.Visible = False
                        FrmPrincipale.Refresh()
                        MsgBox(ErrReadIcflow, MsgBoxStyle.Critical)
                        Exit Sub
                    ElseIf retWrite = 2 Then
                        FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko
                        FrmPrincipale.progbarcom.Visible = False
                        FrmPrincipale.Refresh()
                        MsgBox(ErrTimeOutreadIcflow, MsgBoxStyle.Critical)
                        Exit Sub
                    ElseIf retWrite = 3 Then
                        FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko
                        FrmPrincipale.progbarcom.Visible = False
                        FrmPrincipale.Refresh()
                        MsgBox(ErrCRCreadIcflow, MsgBoxStyle.Critical)
                        Exit Sub
                    ElseIf retWrite = 4 Then
                        FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko
                        FrmPrincipale.progbarcom.Visible = False
                        FrmPrincipale.Refresh()
                        MsgBox(ErrStartReadIcflow, MsgBoxStyle.Critical)
                        Exit Sub
                    ElseIf retWrite = 0 Then
                        RefreshIcFlow()
                    End If
                    ' Success is reported only in the status bar, with no message box.
                    FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ok
                    FrmPrincipale.progbarcom.Visible = False
                    FrmPrincipale.Refresh()
                Else
                    ' When the write is not confirmed, ": EEPROM" is added to the write-failed
                    ' status and no message box is shown.
                    FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko + ": EEPROM"
                    FrmPrincipale.progbarcom.Visible = False
                    FrmPrincipale.Refresh()

                End If
            End If
        End If

    End Sub


#End Region
End Class
