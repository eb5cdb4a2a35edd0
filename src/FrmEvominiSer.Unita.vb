' Runs when the unit combo changes and brings every temperature field on the form into the picked
' unit. The handler relabels the unit captions, resets the bias spinner and sets the axis floor of
' the chart on Frmgrafico. It then rewrites the limit, correction and CPU text boxes from the unit
' recorded in PublicVar.Gradi into the new one. After that it re-runs the two lock-field checks,
' blanks the live readings and saves Gradi to My.Settings. Gradi must describe the unit the text
' boxes are in when the event fires, because it alone decides which formula is applied.
Imports System.IO.Ports

Partial Public Class FrmEvominiSer
    Inherits Form

    ''' <summary>
    ''' Relabels the unit fields and converts the entered limits from the unit stored in
    ''' PublicVar.Gradi to the one just picked. Gradi uses the same codes as the combo index: 0
    ''' Celsius, 1 Fahrenheit, 2 Kelvin. If Gradi already matches the pick, no branch runs and the
    ''' values stay as they are.
    ''' </summary>
    Private Sub Cmbunit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmbunit.SelectedIndexChanged
        ' Guard flag: while it is set, a nested call of this handler returns at once. It is
        ' cleared when the handler ends, also when a conversion fails.
        If PublicVar.saltaComini = True Then Exit Sub
        ' Set outside the Try but right before it, so every path that raises the flag reaches the
        ' Finally that lowers it.
        PublicVar.saltaComini = True
        Try
            ' A SelectedIndex of -1 or above 2 matches none of the three branches, so labels and
            ' values stay as they are, but the re-check, blanking and save below still run.
            If Cmbunit.SelectedIndex = 0 Then
                ' Every label set in this branch is also set in the other two, so no caption is
                ' left in the old unit; a new unit label has to be added to all three branches.
                LlblResohm0gradi_evmser.Text = "Resistance to 0°C"
                LblTmaxCPU_unit.Text = "°C"
                LblTminCPU_unit.Text = "°C"

                LblC_1_evmser.Text = "°C"
                LblC_2_evmser.Text = "°C"
                LblC_3_evmser.Text = "°C"
                LblC_4_evmser.Text = "°C"
                Lblunit_TrefH_evmser.Text = "°C"
                Lblunit_TH_evmser.Text = "°C"
                Lblunit_TrefL_evmser.Text = "°C"
                Lblunit_TL_evmser.Text = "°C"

                Lbl1.Text = "°C"

                ' The Fahrenheit and Kelvin labels show 10°C converted as a difference:
                ' 10*1.8 = 18 and 10 K.
                LblCorrErr_Maxcorr_evmser.Text = "Massima correzione permessa ± 10°C"

                ' These five captions belong to the live-reading area that is blanked further
                ' down.
                lblgrTbias.Text = "°C"
                lblgrTonline.Text = "°C"
                lblgrrugiadaonline.Text = "°C"
                lblTmaxonline.Text = "°C"
                lblTminonline.Text = "°C"

                ' The bias keeps the same ±12.5 range in every unit and is reset to 0, so there is no
                ' old bias to convert.
                TxtBiasTempevmser.DecimalPlaces = 1
                ' Maximum and Minimum are the same in all three branches, so their order cannot
                ' clash with the previous range; Value is assigned only after both, when 0 is
                ' already inside them.
                TxtBiasTempevmser.Maximum = 12.5
                TxtBiasTempevmser.Minimum = -12.5
                ' If the spinner held a value other than 0, assigning 0 raises its ValueChanged
                ' event at this point, while saltaComini is still set.
                TxtBiasTempevmser.Value = 0.0
                ' With one decimal place, each arrow click moves the bias by exactly one shown
                ' digit.
                TxtBiasTempevmser.Increment = 0.1

                ' -40 is the same point in both scales (-40°C = -40°F), so Celsius and Fahrenheit
                ' share this axis minimum.
                Frmgrafico.Chart1.ChartAreas(0).AxisY.Minimum = -40

                ' Each branch sets Gradi to the new unit before converting, so the next selection
                ' starts from the right source unit. Empty fields are skipped and stay empty. CDbl
                ' reads the text in the current culture.
                If PublicVar.Gradi = 1 Then
                    ' Gradi changes before any text is parsed, so if a CDbl below throws on
                    ' non-numeric text, Gradi already names the new unit while the fields after
                    ' the failing one keep old-unit values and nothing is saved.
                    PublicVar.Gradi = 0
                    ' Fahrenheit to Celsius, kept to one decimal, e.g. 50.0 -> (50-32)*5/9 = 10.0.
                    If Not TxtLlimit_evmser.Text = "" Then TxtLlimit_evmser.Text = Format(Math.Round(((CDbl(TxtLlimit_evmser.Text) - 32) * (5 / 9)), 1), "0.0")
                    ' Math.Round with no mode rounds a midpoint to the even digit; Format then
                    ' pads whole results, e.g. 10 becomes "10.0".
                    If Not TxtHlimit_evmser.Text = "" Then TxtHlimit_evmser.Text = Format(Math.Round(((CDbl(TxtHlimit_evmser.Text) - 32) * (5 / 9)), 1), "0.0")
                    If Not TxtLlimitlock_evmser.Text = "" Then TxtLlimitlock_evmser.Text = Format(Math.Round(((CDbl(TxtLlimitlock_evmser.Text) - 32) * (5 / 9)), 1), "0.0")
                    If Not TxtHlimitlock_evmser.Text = "" Then TxtHlimitlock_evmser.Text = Format(Math.Round(((CDbl(TxtHlimitlock_evmser.Text) - 32) * (5 / 9)), 1), "0.0")

                    ' The correction reference points are converted as absolute temperatures, with
                    ' the full offset, not as differences.
                    If Not TxtCorrErr_TrefH_evmser.Text = "" Then TxtCorrErr_TrefH_evmser.Text = Format(Math.Round(((CDbl(TxtCorrErr_TrefH_evmser.Text) - 32) * (5 / 9)), 1), "0.0")
                    If Not TxtCorrErr_TH_evmser.Text = "" Then TxtCorrErr_TH_evmser.Text = Format(Math.Round(((CDbl(TxtCorrErr_TH_evmser.Text) - 32) * (5 / 9)), 1), "0.0")
                    If Not TxtCorrErr_TrefL_evmser.Text = "" Then TxtCorrErr_TrefL_evmser.Text = Format(Math.Round(((CDbl(TxtCorrErr_TrefL_evmser.Text) - 32) * (5 / 9)), 1), "0.0")
                    If Not TxtCorrErr_TL_evmser.Text = "" Then TxtCorrErr_TL_evmser.Text = Format(Math.Round(((CDbl(TxtCorrErr_TL_evmser.Text) - 32) * (5 / 9)), 1), "0.0")

                    ' The CPU bounds follow the same formula, e.g. 185.0°F -> (185-32)*5/9 = 85.0.
                    If Not TxtminCPU.Text = "" Then TxtminCPU.Text = Format(Math.Round(((CDbl(TxtminCPU.Text) - 32) * (5 / 9)), 1), "0.0")
                    If Not TxtmaxCPU.Text = "" Then TxtmaxCPU.Text = Format(Math.Round(((CDbl(TxtmaxCPU.Text) - 32) * (5 / 9)), 1), "0.0")
                ElseIf PublicVar.Gradi = 2 Then
                    ' Reached only when the previous unit was Kelvin.
                    PublicVar.Gradi = 0
                    ' Kelvin to Celsius, e.g. 293.15 -> 20.0. Rounding to one decimal drops detail
                    ' carried by the two-decimal Kelvin text.
                    If Not TxtLlimit_evmser.Text = "" Then TxtLlimit_evmser.Text = Format(Math.Round((CDbl(TxtLlimit_evmser.Text) - 273.15), 1), "0.0")
                    ' Whole-degree values make the round trip exactly, e.g. 20.0 -> 293.15 ->
                    ' 20.0, whereas 293.16 comes back as 20.0, not 20.01.
                    If Not TxtHlimit_evmser.Text = "" Then TxtHlimit_evmser.Text = Format(Math.Round((CDbl(TxtHlimit_evmser.Text) - 273.15), 1), "0.0")
                    If Not TxtLlimitlock_evmser.Text = "" Then TxtLlimitlock_evmser.Text = Format(Math.Round((CDbl(TxtLlimitlock_evmser.Text) - 273.15), 1), "0.0")
                    If Not TxtHlimitlock_evmser.Text = "" Then TxtHlimitlock_evmser.Text = Format(Math.Round((CDbl(TxtHlimitlock_evmser.Text) - 273.15), 1), "0.0")

                    If Not TxtCorrErr_TrefH_evmser.Text = "" Then TxtCorrErr_TrefH_evmser.Text = Format(Math.Round((CDbl(TxtCorrErr_TrefH_evmser.Text) - 273.15), 1), "0.0")
                    If Not TxtCorrErr_TH_evmser.Text = "" Then TxtCorrErr_TH_evmser.Text = Format(Math.Round((CDbl(TxtCorrErr_TH_evmser.Text) - 273.15), 1), "0.0")
                    If Not TxtCorrErr_TrefL_evmser.Text = "" Then TxtCorrErr_TrefL_evmser.Text = Format(Math.Round((CDbl(TxtCorrErr_TrefL_evmser.Text) - 273.15), 1), "0.0")
                    If Not TxtCorrErr_TL_evmser.Text = "" Then TxtCorrErr_TL_evmser.Text = Format(Math.Round((CDbl(TxtCorrErr_TL_evmser.Text) - 273.15), 1), "0.0")

                    If Not TxtminCPU.Text = "" Then TxtminCPU.Text = Format(Math.Round((CDbl(TxtminCPU.Text) - 273.15), 1), "0.0")
                    If Not TxtmaxCPU.Text = "" Then TxtmaxCPU.Text = Format(Math.Round((CDbl(TxtmaxCPU.Text) - 273.15), 1), "0.0")
                End If
            ElseIf Cmbunit.SelectedIndex = 1 Then
                ' 32°F is the same point as 0°C, so this caption names the same reference
                ' temperature as the other two branches.
                LlblResohm0gradi_evmser.Text = "Resistance at 32°F"
                LblTmaxCPU_unit.Text = "°F"
                LblTminCPU_unit.Text = "°F"

                LblC_1_evmser.Text = "°F"
                LblC_2_evmser.Text = "°F"
                LblC_3_evmser.Text = "°F"
                LblC_4_evmser.Text = "°F"
                Lblunit_TrefH_evmser.Text = "°F"
                Lblunit_TH_evmser.Text = "°F"
                Lblunit_TrefL_evmser.Text = "°F"
                Lblunit_TL_evmser.Text = "°F"

                Lbl1.Text = "°F"

                LblCorrErr_Maxcorr_evmser.Text = "Massima correzione permessa ± 18°F"
                lblgrTbias.Text = "°F"
                lblgrTonline.Text = "°F"
                lblgrrugiadaonline.Text = "°F"
                lblTmaxonline.Text = "°F"
                lblTminonline.Text = "°F"


                ' The spinner range stays ±12.5 in °F.
                TxtBiasTempevmser.DecimalPlaces = 2
                TxtBiasTempevmser.Maximum = 12.5
                TxtBiasTempevmser.Minimum = -12.5
                ' As in the Celsius branch, the bias is zeroed here and not converted.
                TxtBiasTempevmser.Value = 0.0
                ' 0.18°F is one 0.1°C step (0.1*1.8), so two decimal places are needed to show it.
                TxtBiasTempevmser.Increment = 0.18

                Frmgrafico.Chart1.ChartAreas(0).AxisY.Minimum = -40
                ' Only Celsius and Kelvin are handled as sources; with Gradi already 1 the fields
                ' are left untouched.
                If PublicVar.Gradi = 0 Then
                    PublicVar.Gradi = 1
                    ' Celsius to Fahrenheit, e.g. 25.0 -> 25*1.8+32 = 77.0.
                    If Not TxtLlimit_evmser.Text = "" Then TxtLlimit_evmser.Text = Format(Math.Round((CDbl(TxtLlimit_evmser.Text) * 1.8 + 32), 1), "0.0")
                    ' Negative values work the same way, e.g. -10.0 -> -10*1.8+32 = 14.0.
                    If Not TxtHlimit_evmser.Text = "" Then TxtHlimit_evmser.Text = Format(Math.Round((CDbl(TxtHlimit_evmser.Text) * 1.8 + 32), 1), "0.0")
                    If Not TxtLlimitlock_evmser.Text = "" Then TxtLlimitlock_evmser.Text = Format(Math.Round((CDbl(TxtLlimitlock_evmser.Text) * 1.8 + 32), 1), "0.0")
                    If Not TxtHlimitlock_evmser.Text = "" Then TxtHlimitlock_evmser.Text = Format(Math.Round((CDbl(TxtHlimitlock_evmser.Text) * 1.8 + 32), 1), "0.0")

                    ' Correction points get the full +32 offset, unlike the ±18°F limit in the
                    ' caption, which is a pure difference.
                    If Not TxtCorrErr_TrefH_evmser.Text = "" Then TxtCorrErr_TrefH_evmser.Text = Format(Math.Round((CDbl(TxtCorrErr_TrefH_evmser.Text) * 1.8 + 32), 1), "0.0")
                    If Not TxtCorrErr_TH_evmser.Text = "" Then TxtCorrErr_TH_evmser.Text = Format(Math.Round((CDbl(TxtCorrErr_TH_evmser.Text) * 1.8 + 32), 1), "0.0")
                    If Not TxtCorrErr_TrefL_evmser.Text = "" Then TxtCorrErr_TrefL_evmser.Text = Format(Math.Round((CDbl(TxtCorrErr_TrefL_evmser.Text) * 1.8 + 32), 1), "0.0")
                    If Not TxtCorrErr_TL_evmser.Text = "" Then TxtCorrErr_TL_evmser.Text = Format(Math.Round((CDbl(TxtCorrErr_TL_evmser.Text) * 1.8 + 32), 1), "0.0")

                    ' The CPU bounds convert alike, e.g. 85.0 -> 85*1.8+32 = 185.0.
                    If Not TxtminCPU.Text = "" Then TxtminCPU.Text = Format(Math.Round((CDbl(TxtminCPU.Text) * 1.8 + 32), 1), "0.0")
                    If Not TxtmaxCPU.Text = "" Then TxtmaxCPU.Text = Format(Math.Round((CDbl(TxtmaxCPU.Text) * 1.8 + 32), 1), "0.0")

                ElseIf PublicVar.Gradi = 2 Then
                    ' Reached only when the previous unit was Kelvin.
                    PublicVar.Gradi = 1
                    ' Kelvin to Fahrenheit through Celsius, e.g. 310.15 -> 37*1.8+32 = 98.6.
                    If Not TxtLlimit_evmser.Text = "" Then TxtLlimit_evmser.Text = Format(Math.Round(((CDbl(TxtLlimit_evmser.Text) - 273.15) * 1.8) + 32, 1), "0.0")
                    ' Zero Celsius is a handy check: 273.15 -> 0*1.8+32 = 32.0.
                    If Not TxtHlimit_evmser.Text = "" Then TxtHlimit_evmser.Text = Format(Math.Round(((CDbl(TxtHlimit_evmser.Text) - 273.15) * 1.8) + 32, 1), "0.0")
                    If Not TxtLlimitlock_evmser.Text = "" Then TxtLlimitlock_evmser.Text = Format(Math.Round(((CDbl(TxtLlimitlock_evmser.Text) - 273.15) * 1.8) + 32, 1), "0.0")
                    If Not TxtHlimitlock_evmser.Text = "" Then TxtHlimitlock_evmser.Text = Format(Math.Round(((CDbl(TxtHlimitlock_evmser.Text) - 273.15) * 1.8) + 32, 1), "0.0")

                    If Not TxtCorrErr_TrefH_evmser.Text = "" Then TxtCorrErr_TrefH_evmser.Text = Format(Math.Round(((CDbl(TxtCorrErr_TrefH_evmser.Text) - 273.15) * 1.8) + 32, 1), "0.0")
                    If Not TxtCorrErr_TH_evmser.Text = "" Then TxtCorrErr_TH_evmser.Text = Format(Math.Round(((CDbl(TxtCorrErr_TH_evmser.Text) - 273.15) * 1.8) + 32, 1), "0.0")
                    If Not TxtCorrErr_TrefL_evmser.Text = "" Then TxtCorrErr_TrefL_evmser.Text = Format(Math.Round(((CDbl(TxtCorrErr_TrefL_evmser.Text) - 273.15) * 1.8) + 32, 1), "0.0")
                    If Not TxtCorrErr_TL_evmser.Text = "" Then TxtCorrErr_TL_evmser.Text = Format(Math.Round(((CDbl(TxtCorrErr_TL_evmser.Text) - 273.15) * 1.8) + 32, 1), "0.0")

                    If Not TxtminCPU.Text = "" Then TxtminCPU.Text = Format(Math.Round(((CDbl(TxtminCPU.Text) - 273.15) * 1.8) + 32, 1), "0.0")
                    If Not TxtmaxCPU.Text = "" Then TxtmaxCPU.Text = Format(Math.Round(((CDbl(TxtmaxCPU.Text) - 273.15) * 1.8) + 32, 1), "0.0")

                End If
            ElseIf Cmbunit.SelectedIndex = 2 Then
                ' 273.15 K is the same point as 0°C and 32°F.
                LlblResohm0gradi_evmser.Text = "Resistance to 273.15 K"
                LblTmaxCPU_unit.Text = "K"
                LblTminCPU_unit.Text = "K"

                LblC_1_evmser.Text = "K"
                LblC_2_evmser.Text = "K"
                LblC_3_evmser.Text = "K"
                LblC_4_evmser.Text = "K"
                Lblunit_TrefH_evmser.Text = "K"
                Lblunit_TH_evmser.Text = "K"
                Lblunit_TrefL_evmser.Text = "K"
                Lblunit_TL_evmser.Text = "K"

                Lbl1.Text = "K"

                ' A 10°C span equals a 10 K span, so the number matches the Celsius caption.
                LblCorrErr_Maxcorr_evmser.Text = "Massima correzione permessa ± 10 K"
                lblgrTbias.Text = "K"
                lblgrTonline.Text = "K"
                lblgrrugiadaonline.Text = "K"
                lblTmaxonline.Text = "K"
                lblTminonline.Text = "K"

                ' Two decimal places here fit the .15 in converted values, while the step below
                ' stays 0.1 because a kelvin is as large as a degree Celsius.
                TxtBiasTempevmser.DecimalPlaces = 2
                TxtBiasTempevmser.Maximum = 12.5
                TxtBiasTempevmser.Minimum = -12.5
                TxtBiasTempevmser.Value = 0.0
                ' Unlike the 0.18 step in Fahrenheit, no scaling is needed for Kelvin.
                TxtBiasTempevmser.Increment = 0.1

                ' The Kelvin scale has no negative values, so the axis starts at 0.
                Frmgrafico.Chart1.ChartAreas(0).AxisY.Minimum = 0

                ' Only Celsius and Fahrenheit are handled as sources; with Gradi already 2 nothing
                ' is rewritten.
                If PublicVar.Gradi = 0 Then
                    PublicVar.Gradi = 2
                    ' Kelvin keeps two decimals so the .15 of the offset survives, e.g. 20.0 ->
                    ' 293.15.
                    If Not TxtLlimit_evmser.Text = "" Then TxtLlimit_evmser.Text = Format(Math.Round(CDbl(TxtLlimit_evmser.Text) + 273.15, 2), "0.00")
                    ' Below-zero Celsius stays positive in Kelvin, e.g. -40.0 -> 233.15.
                    If Not TxtHlimit_evmser.Text = "" Then TxtHlimit_evmser.Text = Format(Math.Round(CDbl(TxtHlimit_evmser.Text) + 273.15, 2), "0.00")
                    If Not TxtLlimitlock_evmser.Text = "" Then TxtLlimitlock_evmser.Text = Format(Math.Round(CDbl(TxtLlimitlock_evmser.Text) + 273.15, 2), "0.00")
                    If Not TxtHlimitlock_evmser.Text = "" Then TxtHlimitlock_evmser.Text = Format(Math.Round(CDbl(TxtHlimitlock_evmser.Text) + 273.15, 2), "0.00")

                    ' The correction points take the same offset as the limits.
                    If Not TxtCorrErr_TrefH_evmser.Text = "" Then TxtCorrErr_TrefH_evmser.Text = Format(Math.Round(CDbl(TxtCorrErr_TrefH_evmser.Text) + 273.15, 2), "0.00")
                    If Not TxtCorrErr_TH_evmser.Text = "" Then TxtCorrErr_TH_evmser.Text = Format(Math.Round(CDbl(TxtCorrErr_TH_evmser.Text) + 273.15, 2), "0.00")
                    If Not TxtCorrErr_TrefL_evmser.Text = "" Then TxtCorrErr_TrefL_evmser.Text = Format(Math.Round(CDbl(TxtCorrErr_TrefL_evmser.Text) + 273.15, 2), "0.00")
                    If Not TxtCorrErr_TL_evmser.Text = "" Then TxtCorrErr_TL_evmser.Text = Format(Math.Round(CDbl(TxtCorrErr_TL_evmser.Text) + 273.15, 2), "0.00")

                    ' The CPU bounds likewise, e.g. 85.0 -> 358.15.
                    If Not TxtminCPU.Text = "" Then TxtminCPU.Text = Format(Math.Round(CDbl(TxtminCPU.Text) + 273.15, 2), "0.00")
                    If Not TxtmaxCPU.Text = "" Then TxtmaxCPU.Text = Format(Math.Round(CDbl(TxtmaxCPU.Text) + 273.15, 2), "0.00")
                ElseIf PublicVar.Gradi = 1 Then
                    ' Reached only when the previous unit was Fahrenheit.
                    PublicVar.Gradi = 2

                    ' Fahrenheit to Kelvin through Celsius, e.g. 212.0 -> 100 + 273.15 = 373.15.
                    If Not TxtLlimit_evmser.Text = "" Then TxtLlimit_evmser.Text = Format(Math.Round(((CDbl(TxtLlimit_evmser.Text) - 32) * (5 / 9)) + 273.15, 2), "0.00")
                    ' In VB the / operator always divides as Double, so 5 / 9 is about 0.5556 and
                    ' not 0; e.g. 32.0 -> 0 + 273.15 = 273.15.
                    If Not TxtHlimit_evmser.Text = "" Then TxtHlimit_evmser.Text = Format(Math.Round(((CDbl(TxtHlimit_evmser.Text) - 32) * (5 / 9)) + 273.15, 2), "0.00")
                    If Not TxtLlimitlock_evmser.Text = "" Then TxtLlimitlock_evmser.Text = Format(Math.Round(((CDbl(TxtLlimitlock_evmser.Text) - 32) * (5 / 9)) + 273.15, 2), "0.00")
                    If Not TxtHlimitlock_evmser.Text = "" Then TxtHlimitlock_evmser.Text = Format(Math.Round(((CDbl(TxtHlimitlock_evmser.Text) - 32) * (5 / 9)) + 273.15, 2), "0.00")

                    If Not TxtCorrErr_TrefH_evmser.Text = "" Then TxtCorrErr_TrefH_evmser.Text = Format(Math.Round(((CDbl(TxtCorrErr_TrefH_evmser.Text) - 32) * (5 / 9)) + 273.15, 2), "0.00")
                    If Not TxtCorrErr_TH_evmser.Text = "" Then TxtCorrErr_TH_evmser.Text = Format(Math.Round(((CDbl(TxtCorrErr_TH_evmser.Text) - 32) * (5 / 9)) + 273.15, 2), "0.00")
                    If Not TxtCorrErr_TrefL_evmser.Text = "" Then TxtCorrErr_TrefL_evmser.Text = Format(Math.Round(((CDbl(TxtCorrErr_TrefL_evmser.Text) - 32) * (5 / 9)) + 273.15, 2), "0.00")
                    If Not TxtCorrErr_TL_evmser.Text = "" Then TxtCorrErr_TL_evmser.Text = Format(Math.Round(((CDbl(TxtCorrErr_TL_evmser.Text) - 32) * (5 / 9)) + 273.15, 2), "0.00")

                    If Not TxtminCPU.Text = "" Then TxtminCPU.Text = Format(Math.Round(((CDbl(TxtminCPU.Text) - 32) * (5 / 9)) + 273.15, 2), "0.00")
                    If Not TxtmaxCPU.Text = "" Then TxtmaxCPU.Text = Format(Math.Round(((CDbl(TxtmaxCPU.Text) - 32) * (5 / 9)) + 273.15, 2), "0.00")

                End If
            End If

            ' Each limit was checked while a lock field was still in the old unit: checked again here.
            TxtLlimitlock_evmser_TextChanged(sender, e)
            ' Both checks receive this handler's sender and e, so they see Cmbunit, not their own
            ' text box, as sender.
            TxtHlimitlock_evmser_TextChanged(sender, e)

            ' The live readings are blanked, not converted, so no old-unit number stays next to a new
            ' unit label. This also runs when no unit branch matched.
            LblOnlineTemp.Text = ""
            ' Blanking clears the live figures even when the unit did not change.
            LblonlineRh.Text = ""
            Lblonlinedwpoint.Text = ""
            LblonlineRhMax.Text = ""
            LblonlineRhMin.Text = ""
            LblonlineTMax.Text = ""
            LblonlineTMin.Text = ""
            ' The system-error box goes back to the default control colour, dropping any colour
            ' set for the last reading.
            Txtonlineersistema.BackColor = SystemColors.Control
            Txtonlineersistema.Text = ""
            ' Gradi is saved, not SelectedIndex. It only follows the pick when the index is 0 to 2.
            My.Settings.Gradi_Set = PublicVar.Gradi
            ' Save writes the settings at once instead of waiting for the application to close.
            My.Settings.Save()
        Finally
            ' An exception from a CDbl still passes this point and leaves the handler, so the
            ' Refresh below is skipped in that case.
            PublicVar.saltaComini = False
        End Try
        ' Forces an immediate repaint of the relabelled form.
        Refresh()

    End Sub

End Class
