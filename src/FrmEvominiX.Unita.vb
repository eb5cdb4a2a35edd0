' Handles the temperature-unit selector, the serial-port selector and the two buttons that request
' a correction-error reading. A unit change converts every filled temperature text box from the
' unit recorded in PublicVar.gradi (0 Celsius, 1 Fahrenheit, 2 Kelvin) to the newly chosen one. It
' also relabels the unit captions here and on Frmgrafico_evmX, then saves the new code to
' My.Settings. PublicVar.gradi must match the unit the boxes are currently written in, because it
' is the source unit of the next conversion. The port combo copies its choice into PublicVar, the
' port object and two settings, then raises PublicVar.saltaCom so later selections are ignored
' until that flag is cleared.
Partial Public Class FrmEvominiX
    Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Converts from the old unit (PublicVar.gradi) to the new one (SelectedIndex); selecting the
   ''' unit already in effect matches no conversion branch, so the values stay as they are and only
   ''' the captions are rewritten.
   ''' </summary>
   Private Sub Cmbunit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmbunit.SelectedIndexChanged
        ' Guard against re-entry: while saltaComini is raised, any nested call returns at once
        ' without touching the boxes.
        If PublicVar.saltaComini Then Return
        PublicVar.saltaComini = True
        Try
            ' Unitmeaschange stays True only while the conversion runs; the Finally block lowers
            ' it even if a step throws.
            PublicVar.Unitmeaschange = True
            If CmbUnit.SelectedIndex = 0 Then 'Celsius
                ' This caption is overwritten below for languages 0 and 1, so it survives only
                ' when PublicVar.lingua has any other value.
                Me.Llblresohm0gradi.Text = "Resistenza a 0°C"
                lblC_1.Text = "°C"
                lblC_2.Text = "°C"
                lblC_3.Text = "°C"
                lblC_4.Text = "°C"
                Me.lblC_5.Text = "°C"
                lblunit_trefH.Text = "°C"
                lblunit_TH.Text = "°C"
                lblunit_TrefL.Text = "°C"
                lblunit_TL.Text = "°C"
                Frmgrafico_evmX.Lblgradigraph.Text = "°C"
                If PublicVar.lingua = 0 Then
                    Lblspanmin.Text = "Span minimo 20°C"
                    Llblresohm0gradi.Text = "Resistenza a 0°C"
                ElseIf PublicVar.lingua = 1 Then
                    Llblresohm0gradi.Text = "Resistance at 0°C"
                    Lblspanmin.Text = "Minimum possible span is 20°C"
                End If
                ' Fahrenheit to Celsius, rounded to one decimal: 98.6 becomes (98.6 - 32) * 5/9 =
                ' 37.0. Empty boxes are skipped; non-numeric text makes CDbl throw, which stops
                ' the remaining boxes from being converted.
                If PublicVar.gradi = 1 Then 'loop x conversione prov da °F
                    If Me.txtLlimit.Text <> "" Then Me.txtLlimit.Text = Format(Math.Round(((CDbl(Me.txtLlimit.Text) - 32) * (5 / 9)), 1), "0.0")
                    If Me.TxtHlimit.Text <> "" Then Me.TxtHlimit.Text = Format(Math.Round(((CDbl(Me.TxtHlimit.Text) - 32) * (5 / 9)), 1), "0.0")
                    If Me.TxtLlimitlock.Text <> "" Then Me.TxtLlimitlock.Text = Format(Math.Round(((CDbl(Me.TxtLlimitlock.Text) - 32) * (5 / 9)), 1), "0.0")
                    If Me.TxtHlimitlock.Text <> "" Then Me.TxtHlimitlock.Text = Format(Math.Round(((CDbl(Me.TxtHlimitlock.Text) - 32) * (5 / 9)), 1), "0.0")
                    If Me.TxtCorrErr_TrefH.Text <> "" Then Me.TxtCorrErr_TrefH.Text = Format(Math.Round(((CDbl(Me.TxtCorrErr_TrefH.Text) - 32) * (5 / 9)), 1), "0.0")
                    If Me.TxtCorrErr_TH.Text <> "" Then Me.TxtCorrErr_TH.Text = Format(Math.Round(((CDbl(Me.TxtCorrErr_TH.Text) - 32) * (5 / 9)), 1), "0.0")
                    If Me.TxtCorrErr_TrefL.Text <> "" Then Me.TxtCorrErr_TrefL.Text = Format(Math.Round(((CDbl(Me.TxtCorrErr_TrefL.Text) - 32) * (5 / 9)), 1), "0.0")
                    If Me.TxtCorrErr_TL.Text <> "" Then Me.TxtCorrErr_TL.Text = Format(Math.Round(((CDbl(Me.TxtCorrErr_TL.Text) - 32) * (5 / 9)), 1), "0.0")
                    If Me.txttemponline.Text <> "" Then Me.txttemponline.Text = Format(Math.Round(((CDbl(Me.txttemponline.Text) - 32) * (5 / 9)), 1), "0.0")
                ElseIf PublicVar.gradi = 2 Then  'loop x conversione prov da °K
                    ' Kelvin to Celsius by subtracting 273.15, one decimal: 310.15 becomes 37.0.
                    If Me.txtLlimit.Text <> "" Then Me.txtLlimit.Text = Format((Math.Round(CDbl(Me.txtLlimit.Text) - 273.15, 1)), "0.0")
                    If Me.TxtHlimit.Text <> "" Then Me.TxtHlimit.Text = Format((Math.Round(CDbl(Me.TxtHlimit.Text) - 273.15, 1)), "0.0")
                    If Me.TxtLlimitlock.Text <> "" Then Me.TxtLlimitlock.Text = Format((Math.Round(CDbl(Me.TxtLlimitlock.Text) - 273.15, 1)), "0.0")
                    If Me.TxtHlimitlock.Text <> "" Then Me.TxtHlimitlock.Text = Format((Math.Round(CDbl(Me.TxtHlimitlock.Text) - 273.15, 1)), "0.0")
                    If Me.TxtCorrErr_TrefH.Text <> "" Then Me.TxtCorrErr_TrefH.Text = Format((Math.Round(CDbl(Me.TxtCorrErr_TrefH.Text) - 273.15, 1)), "0.0")
                    If Me.TxtCorrErr_TH.Text <> "" Then Me.TxtCorrErr_TH.Text = Format((Math.Round(CDbl(Me.TxtCorrErr_TH.Text) - 273.15, 1)), "0.0")
                    If Me.TxtCorrErr_TrefL.Text <> "" Then Me.TxtCorrErr_TrefL.Text = Format((Math.Round(CDbl(Me.TxtCorrErr_TrefL.Text) - 273.15, 1)), "0.0")
                    If Me.TxtCorrErr_TL.Text <> "" Then Me.TxtCorrErr_TL.Text = Format((Math.Round(CDbl(Me.TxtCorrErr_TL.Text) - 273.15, 1)), "0.0")
                    If Me.txttemponline.Text <> "" Then Me.txttemponline.Text = Format((Math.Round(CDbl(Me.txttemponline.Text) - 273.15, 1)), "0.0")
                End If
                ' Recording the new unit is what makes the next selection convert from Celsius; if
                ' this line were skipped, the boxes would be converted twice from the wrong base.
                PublicVar.gradi = 0
            ElseIf CmbUnit.SelectedIndex = 1 Then  'Fahrenheit
                lblC_1.Text = "°F"
                lblC_2.Text = "°F"
                lblC_3.Text = "°F"
                lblC_4.Text = "°F"
                Me.lblC_5.Text = "°F"
                lblunit_trefH.Text = "°F"
                lblunit_TH.Text = "°F"
                lblunit_TrefL.Text = "°F"
                lblunit_TL.Text = "°F"
                Frmgrafico_evmX.Lblgradigraph.Text = "°F"
                If PublicVar.lingua = 0 Then
                    Lblspanmin.Text = "Span minimo 68°F"
                    Llblresohm0gradi.Text = "Resistenza a 32°F"
                ElseIf PublicVar.lingua = 1 Then
                    Lblspanmin.Text = "Minimum possible span is 68°F"
                    Llblresohm0gradi.Text = "Resistance at 32°F"
                End If
                ' Celsius to Fahrenheit, one decimal: 25 becomes 25 * 9/5 + 32 = 77.0.
                If PublicVar.gradi = 0 Then 'loop x conversione prov da C°
                    If Me.txtLlimit.Text <> "" Then Me.txtLlimit.Text = Format(Math.Round(((CDbl(Me.txtLlimit.Text) * (9 / 5)) + 32), 1), "0.0")
                    If Me.TxtHlimit.Text <> "" Then Me.TxtHlimit.Text = Format(Math.Round(((CDbl(Me.TxtHlimit.Text) * (9 / 5)) + 32), 1), "0.0")
                    If Me.TxtLlimitlock.Text <> "" Then Me.TxtLlimitlock.Text = Format(Math.Round(((CDbl(Me.TxtLlimitlock.Text) * (9 / 5)) + 32), 1), "0.0")
                    If Me.TxtHlimitlock.Text <> "" Then Me.TxtHlimitlock.Text = Format(Math.Round(((CDbl(Me.TxtHlimitlock.Text) * (9 / 5)) + 32), 1), "0.0")
                    If Me.TxtCorrErr_TrefH.Text <> "" Then Me.TxtCorrErr_TrefH.Text = Format(Math.Round(((CDbl(Me.TxtCorrErr_TrefH.Text) * (9 / 5)) + 32), 1), "0.0")
                    If Me.TxtCorrErr_TH.Text <> "" Then Me.TxtCorrErr_TH.Text = Format(Math.Round(((CDbl(Me.TxtCorrErr_TH.Text) * (9 / 5)) + 32), 1), "0.0")
                    If Me.TxtCorrErr_TrefL.Text <> "" Then Me.TxtCorrErr_TrefL.Text = Format(Math.Round(((CDbl(Me.TxtCorrErr_TrefL.Text) * (9 / 5)) + 32), 1), "0.0")
                    If Me.TxtCorrErr_TL.Text <> "" Then Me.TxtCorrErr_TL.Text = Format(Math.Round(((CDbl(Me.TxtCorrErr_TL.Text) * (9 / 5)) + 32), 1), "0.0")
                    If Me.txttemponline.Text <> "" Then Me.txttemponline.Text = Format(Math.Round(((CDbl(Me.txttemponline.Text) * (9 / 5)) + 32), 1), "0.0")
                ElseIf PublicVar.gradi = 2 Then  'loop x conversione prov da °K
                    ' Kelvin to Fahrenheit goes through Celsius first: 300 becomes (300 - 273.15)
                    ' * 9/5 + 32 = 80.33, shown as 80.3.
                    If Me.txtLlimit.Text <> "" Then Me.txtLlimit.Text = Format((Math.Round((((CDbl(Me.txtLlimit.Text) - 273.15) * (9 / 5)) + 32), 1)), "0.0")
                    If Me.TxtHlimit.Text <> "" Then Me.TxtHlimit.Text = Format((Math.Round((((CDbl(Me.TxtHlimit.Text) - 273.15) * (9 / 5)) + 32), 1)), "0.0")
                    If Me.TxtLlimitlock.Text <> "" Then Me.TxtLlimitlock.Text = Format((Math.Round((((CDbl(Me.TxtLlimitlock.Text) - 273.15) * (9 / 5)) + 32), 1)), "0.0")
                    If Me.TxtHlimitlock.Text <> "" Then Me.TxtHlimitlock.Text = Format((Math.Round((((CDbl(Me.TxtHlimitlock.Text) - 273.15) * (9 / 5)) + 32), 1)), "0.0")
                    If Me.TxtCorrErr_TrefH.Text <> "" Then Me.TxtCorrErr_TrefH.Text = Format((Math.Round((((CDbl(Me.TxtCorrErr_TrefH.Text) - 273.15) * (9 / 5)) + 32), 1)), "0.0")
                    If Me.TxtCorrErr_TH.Text <> "" Then Me.TxtCorrErr_TH.Text = Format((Math.Round((((CDbl(Me.TxtCorrErr_TH.Text) - 273.15) * (9 / 5)) + 32), 1)), "0.0")
                    If Me.TxtCorrErr_TrefL.Text <> "" Then Me.TxtCorrErr_TrefL.Text = Format((Math.Round((((CDbl(Me.TxtCorrErr_TrefL.Text) - 273.15) * (9 / 5)) + 32), 1)), "0.0")
                    If Me.TxtCorrErr_TL.Text <> "" Then Me.TxtCorrErr_TL.Text = Format((Math.Round((((CDbl(Me.TxtCorrErr_TL.Text) - 273.15) * (9 / 5)) + 32), 1)), "0.0")
                    If Me.txttemponline.Text <> "" Then Me.txttemponline.Text = Format((Math.Round((((CDbl(Me.txttemponline.Text) - 273.15) * (9 / 5)) + 32), 1)), "0.0")
                End If
                ' The boxes now hold Fahrenheit, so the next change converts from code 1.
                PublicVar.gradi = 1
            ElseIf cmbunit.SelectedIndex = 2 Then  'Kelvin
                lblC_1.Text = "K"
                lblC_2.Text = "K"
                lblC_3.Text = "K"
                lblC_4.Text = "K"
                Me.lblC_5.Text = "K"
                lblunit_trefH.Text = "K"
                lblunit_TH.Text = "K"
                lblunit_TrefL.Text = "K"
                lblunit_TL.Text = "K"
                Frmgrafico_evmX.Lblgradigraph.Text = "K"
                If PublicVar.lingua = 0 Then
                    ' The Kelvin captions use fixed text rather than values derived from the
                    ' Celsius captions.
                    Lblspanmin.Text = "Span minimo 293.15 K"
                    Llblresohm0gradi.Text = "Resistenza a 273.15 K"
                ElseIf PublicVar.lingua = 1 Then
                    Lblspanmin.Text = "Minimum possible span is 293.15 K"
                    Llblresohm0gradi.Text = "Resistance at 273.15 K"
                End If
                ' Kelvin values keep two decimals ("0.00") so the .15 offset is not lost: 25
                ' becomes 298.15.
                If PublicVar.gradi = 0 Then 'loop x conversione prov da C°
                    If Me.txtLlimit.Text <> "" Then Me.txtLlimit.Text = Format(Math.Round((CDbl(Me.txtLlimit.Text) + 273.15), 2), "0.00")
                    If Me.TxtHlimit.Text <> "" Then Me.TxtHlimit.Text = Format(Math.Round((CDbl(Me.TxtHlimit.Text) + 273.15), 2), "0.00")
                    If Me.TxtLlimitlock.Text <> "" Then Me.TxtLlimitlock.Text = Format(Math.Round((CDbl(Me.TxtLlimitlock.Text) + 273.15), 2), "0.00")
                    If Me.TxtHlimitlock.Text <> "" Then Me.TxtHlimitlock.Text = Format(Math.Round((CDbl(Me.TxtHlimitlock.Text) + 273.15), 2), "0.00")
                    If Me.TxtCorrErr_TrefH.Text <> "" Then Me.TxtCorrErr_TrefH.Text = Format(Math.Round((CDbl(Me.TxtCorrErr_TrefH.Text) + 273.15), 2), "0.00")
                    If Me.TxtCorrErr_TH.Text <> "" Then Me.TxtCorrErr_TH.Text = Format(Math.Round((CDbl(Me.TxtCorrErr_TH.Text) + 273.15), 2), "0.00")
                    If Me.TxtCorrErr_TrefL.Text <> "" Then Me.TxtCorrErr_TrefL.Text = Format(Math.Round((CDbl(Me.TxtCorrErr_TrefL.Text) + 273.15), 2), "0.00")
                    If Me.TxtCorrErr_TL.Text <> "" Then Me.TxtCorrErr_TL.Text = Format(Math.Round((CDbl(Me.TxtCorrErr_TL.Text) + 273.15), 2), "0.00")
                    If Me.txttemponline.Text <> "" Then Me.txttemponline.Text = Format(Math.Round((CDbl(Me.txttemponline.Text) + 273.15), 2), "0.00")
                ElseIf PublicVar.gradi = 1 Then   'loop x conversione prov da °F
                    ' Fahrenheit to Kelvin through Celsius: 212 becomes (212 - 32) * 5/9 + 273.15
                    ' = 373.15. Every switch rounds the displayed text again, so repeated
                    ' switching can move a value by rounding steps.
                    If Me.txtLlimit.Text <> "" Then Me.txtLlimit.Text = Format(Math.Round((((CDbl(Me.txtLlimit.Text) - 32) * (5 / 9)) + 273.15), 2), "0.00")
                    If Me.TxtHlimit.Text <> "" Then Me.TxtHlimit.Text = Format(Math.Round((((CDbl(Me.TxtHlimit.Text) - 32) * (5 / 9)) + 273.15), 2), "0.00")
                    If Me.TxtLlimitlock.Text <> "" Then Me.TxtLlimitlock.Text = Format(Math.Round((((CDbl(Me.TxtLlimitlock.Text) - 32) * (5 / 9)) + 273.15), 2), "0.00")
                    If Me.TxtHlimitlock.Text <> "" Then Me.TxtHlimitlock.Text = Format(Math.Round((((CDbl(Me.TxtHlimitlock.Text) - 32) * (5 / 9)) + 273.15), 2), "0.00")
                    If Me.TxtCorrErr_TrefH.Text <> "" Then Me.TxtCorrErr_TrefH.Text = Format(Math.Round((((CDbl(Me.TxtCorrErr_TrefH.Text) - 32) * (5 / 9)) + 273.15), 2), "0.00")
                    If Me.TxtCorrErr_TH.Text <> "" Then Me.TxtCorrErr_TH.Text = Format(Math.Round((((CDbl(Me.TxtCorrErr_TH.Text) - 32) * (5 / 9)) + 273.15), 2), "0.00")
                    If Me.TxtCorrErr_TrefL.Text <> "" Then Me.TxtCorrErr_TrefL.Text = Format(Math.Round((((CDbl(Me.TxtCorrErr_TrefL.Text) - 32) * (5 / 9)) + 273.15), 2), "0.00")
                    If Me.TxtCorrErr_TL.Text <> "" Then Me.TxtCorrErr_TL.Text = Format(Math.Round((((CDbl(Me.TxtCorrErr_TL.Text) - 32) * (5 / 9)) + 273.15), 2), "0.00")
                    If Me.txttemponline.Text <> "" Then Me.txttemponline.Text = Format(Math.Round((((CDbl(Me.txttemponline.Text) - 32) * (5 / 9)) + 273.15), 2), "0.00")
                End If
                ' The boxes now hold Kelvin, so the next change converts from code 2.
                PublicVar.gradi = 2
            End If
            ' The maximum-correction caption is chosen from the updated gradi, so it follows the
            ' unit now in effect. If SelectedIndex matched no branch above, gradi keeps its old
            ' value and this caption still describes that unit.
            If PublicVar.lingua = 0 Then
                If PublicVar.gradi = 0 Then
                    LblCorrErr_Maxcorr.Text = "Massima correzione permessa ± 5°C"
                ElseIf PublicVar.gradi = 1 Then
                    LblCorrErr_Maxcorr.Text = "Massima correzione permessa ± 9°F"
                ElseIf PublicVar.gradi = 2 Then
                    LblCorrErr_Maxcorr.Text = "Massima correzione permessa ± 5 K"
                End If
            ElseIf PublicVar.lingua = 1 Then
                If PublicVar.gradi = 0 Then
                    LblCorrErr_Maxcorr.Text = "Max possible error correction is ± 5°C"
                ElseIf PublicVar.gradi = 1 Then
                    LblCorrErr_Maxcorr.Text = "Max possible error correction is ± 9°F"
                ElseIf PublicVar.gradi = 2 Then
                    LblCorrErr_Maxcorr.Text = "Max possible error correction is ± 5 K"
                End If
            End If
            ' Persists the unit code so it is available through My.Settings.Gradi_Set, and it is
            ' saved right away on each change.
            My.Settings.Gradi_Set = PublicVar.gradi
            My.Settings.Save()
            ' Both flags are cleared after the fields, labels and settings are all updated, or when
            ' the update stops with an error.
        Finally
            ' Runs on success and on error, so an invalid number in one box cannot leave the guard
            ' raised and block every later unit change.
            PublicVar.Unitmeaschange = False
            PublicVar.saltaComini = False
        End Try
        ' Reached only when no exception escaped, since the Try block has no Catch.
        Me.Refresh()
    End Sub

    Private Sub BtnReadMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReadMax.Click
        ' Setting ValCorr to True before the shared read routine marks this as the high-point
        ' request; the refresh then repaints TxtCorrErr_TH.
        PublicVar.ValCorr = True
        EvominiXFunction.LeggitemperaturaCorrezioneErrEvmX()
        TxtCorrErr_TH.Refresh()
    End Sub

    Private Sub BtnReadMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReadMin.Click
        ' Same routine as the Max button with ValCorr set to False, which marks the low-point
        ' request; TxtCorrErr_TL is then repainted.
        PublicVar.ValCorr = False
        EvominiXFunction.LeggitemperaturaCorrezioneErrEvmX()
        TxtCorrErr_TL.Refresh()
    End Sub

    Private Sub CmbComevmx1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbComevmx1.SelectedIndexChanged
        ' An empty or blank selection is ignored before the guard is checked, so it neither
        ' changes the port nor raises saltaCom.
        If Trim(CStr(CmbComevmx1.SelectedItem)) = "" Then Exit Sub
        ' After one port has been applied, saltaCom is True and further selections return here
        ' without effect until the flag is lowered again.
        If PublicVar.saltaCom Then Return
        ' The trimmed item text is the single source for the port name given to spcom and to both
        ' settings, so they cannot disagree.
        PublicVar.Comport = Trim(CStr(CmbComevmx1.SelectedItem))
        PublicVar.spcom.PortName = PublicVar.Comport
        ' The same port name goes into two settings, and both are saved at once.
        My.Settings.ComPort_Set = PublicVar.Comport
        My.Settings.Portacom = PublicVar.Comport
        My.Settings.Save()
        ' Raising saltaCom here makes this handler run its body only once per reset of the flag.
        PublicVar.saltacom = True
        PublicVar.Newproject = False
    End Sub

    Private Sub CmbComevmx1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CmbComevmx1.KeyPress
        ' Every typed character is replaced by Chr(0), so the port can only be chosen from the
        ' list and never typed in.
        Dim key As Short = 0
        e.KeyChar = Chr(key)
    End Sub

    Private Sub Lblcomevmx_Click(sender As Object, e As EventArgs) Handles lblcomevmx.Click
    End Sub
End Class
