' Event handlers that check and link the inputs of the device form. The sensor-type and wiring
' lists set the nominal resistance text and which wiring controls show. The resistance box checks
' its own text on every change. The three correction radios route into Correzione, which sets the
' shared CorrectionTypeRTD. Offset changes raise write flags and timestamps that other code picks
' up while TmrTemp runs. A scale-label click sets the slider, and the slider sets the temperature
' offset box, whose handler then runs.
Partial Public Class FrmEvominiSer
    Inherits System.Windows.Forms.Form

    Private Sub CmbSensortype_evmser_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbSensortype_evmser.KeyPress
        ' Every typed character is replaced by a null character, here and in the two handlers
        ' below, so the value comes only from the list.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub CmbSensorwire_evmser_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbSensorwire_evmser.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub Cmbfilter_evmser_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmbfilter_evmser.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    ''' <summary>The nominal resistance at 0 °C of the sensor chosen: Pt100 (index 0 and 2) or Pt1000.</summary>
    Private Sub CmbSensortype_evmser_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSensortype_evmser.SelectedIndexChanged
        ' Index 1 gives 1000 Ω and any other selected index gives 100 Ω. With no selection (-1)
        ' both texts are left as they are.
        If CmbSensortype_evmser.SelectedIndex = 1 Then
            LblRes0gradi_evmser.Text = "(990 - 1010 Ω)"
            ' The text is built with sepstr, the separator TxtRes_evmser_TextChanged splits on.
            ' Assigning it runs that handler, which checks the new value against the new nominal.
            TxtRes_evmser.Text = "1000" & sepstr & "0"
        ElseIf CmbSensortype_evmser.SelectedIndex >= 0 Then
            LblRes0gradi_evmser.Text = "(99 - 101 Ω)"
            TxtRes_evmser.Text = "100" & sepstr & "00"
        End If
    End Sub

    ''' <summary>The wiring picture; the lead resistance counts only for 2 wires.</summary>
    Private Sub CmbSensorwire_evmser_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbSensorwire_evmser.SelectedIndexChanged
        ' Each picture matches exactly one index. With no selection (-1), all three pictures and
        ' the lead-resistance controls are hidden.
        Picture2W_evmser.Visible = CmbSensorwire_evmser.SelectedIndex = 0
        Picture3W_evmser.Visible = CmbSensorwire_evmser.SelectedIndex = 1
        Picture4W_evmser.Visible = CmbSensorwire_evmser.SelectedIndex = 2
        LblRes40ohm_evmser.Visible = CmbSensorwire_evmser.SelectedIndex = 0
        Txt40ohm_evmser.Visible = CmbSensorwire_evmser.SelectedIndex = 0
        lbl40ohm_evmser.Visible = CmbSensorwire_evmser.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Resistance at 0 °C: two decimals at most, red outside ±1 % of the nominal value (99 - 101 Ω,
    ''' 990 - 1010 Ω), the calibration marker shown when it differs from it.
    ''' </summary>
    Private Sub TxtRes_evmser_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRes_evmser.TextChanged
        ' A separator typed on its own is cleared before any parsing.
        If Len(TxtRes_evmser.Text) = 1 And TxtRes_evmser.Text = sepstr Then
            TxtRes_evmser.Text = ""
            Exit Sub
        End If
        Dim numdec() As String = Split(TxtRes_evmser.Text, sepstr)
        ' Only the part after the first separator is counted. With sepstr as ",", "100,123" loses
        ' its last character and becomes "100,12". The assignment runs this handler again, and
        ' that pass gets past this check.
        If numdec.Length > 1 AndAlso Len(numdec(1)) > 2 Then
            TxtRes_evmser.Text = Mid(TxtRes_evmser.Text, 1, Len(TxtRes_evmser.Text) - 1)
            ' Puts the caret back at the end after the text was replaced.
            TxtRes_evmser.SelectionStart = TxtRes_evmser.Text.Length
            Exit Sub
        End If
        Try
            Dim nominale As Double = 100
            If CmbSensortype_evmser.SelectedIndex = 1 Then nominale = 1000
            Dim res As Double = CDbl(TxtRes_evmser.Text)
            ' The tolerance is 1 % of the nominal. For 100, a value of 101.5 differs by 1.5 > 1
            ' and turns red. For 1000, a value of 1009 differs by 9 and stays white.
            If Math.Abs(res - nominale) > nominale / 100 Then
                TxtRes_evmser.BackColor = Color.Red
            Else
                TxtRes_evmser.BackColor = Color.White
            End If
            ' The marker shows for any value that is not exactly the nominal, even within
            ' tolerance, for example 100.5.
            Imgres_evmser.Visible = res <> nominale
            LblResmark_evmser.Visible = res <> nominale
        Catch
            TxtRes_evmser.BackColor = Color.Red
        End Try
    End Sub

    Private Sub TxtnomeevmXser_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtnomeevmXser.KeyPress
        Dim KeyCode As Integer = Asc(e.KeyChar)
        ' Keeps codes 32 to 125 and backspace (8). Every other key, including 126, becomes a null
        ' character.
        If (KeyCode < 32 Or KeyCode > 125) AndAlso KeyCode <> 8 Then KeyCode = 0
        e.KeyChar = Chr(KeyCode)
    End Sub

    Private Sub RBtn_Nocorr_evmser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn_Nocorr_evmser.CheckedChanged
        ' A switch raises CheckedChanged on both the old and the new radio. Only the newly checked
        ' one calls Correzione, so it runs once per switch.
        If RBtn_Nocorr_evmser.Checked Then Correzione(sender, e)
    End Sub

    Private Sub RBtn_CorrErrSens_evmser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn_CorrErrSens_evmser.CheckedChanged
        If RBtn_CorrErrSens_evmser.Checked Then Correzione(sender, e)
    End Sub

    Private Sub RBtn_CorrErrSist_evmser_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtn_CorrErrSist_evmser.CheckedChanged
        If RBtn_CorrErrSist_evmser.Checked Then Correzione(sender, e)
    End Sub

    ''' <summary>The correction mode: 0 none, 1 sensor error, 2 system error (3, offset, has its own handler).</summary>
    Private Sub Correzione(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' These three modes always hide the offset box and its label.
        TxtBiasTevmserRTD.Visible = False
        Lbl1.Visible = False
        ' In mode 0 the group is disabled and its four boxes are reset to white, so no red from an
        ' earlier mode remains.
        Grb_Correrr_evmser.Enabled = Not RBtn_Nocorr_evmser.Checked
        If RBtn_Nocorr_evmser.Checked Then
            CorrectionTypeRTD = 0
            For Each t As TextBox In {TxtCorrErr_TrefH_evmser, TxtCorrErr_TrefL_evmser, TxtCorrErr_TH_evmser, TxtCorrErr_TL_evmser}
                t.BackColor = Color.White
            Next
        Else
            If RBtn_CorrErrSens_evmser.Checked Then
                CorrectionTypeRTD = 1
            Else
                CorrectionTypeRTD = 2
            End If
            ' Runs the four boxes' TextChanged handlers directly, with the current sender and e,
            ' so they are checked again under the new mode.
            TxtCorrErr_TrefH_evmser_TextChanged(sender, e)
            TxtCorrErr_TrefL_evmser_TextChanged(sender, e)
            TxtCorrErr_TH_evmser_TextChanged(sender, e)
            TxtCorrErr_TL_evmser_TextChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' While the online reading runs, an offset changed by the user (not one set under saltaComini)
    ''' is written by TmrTemp_Tick 5 s after the last change; the red LED shows it is pending. The
    ''' temperature offset goes in tenths of °C.
    ''' </summary>
    Private Sub TxtBiasTempevmser_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBiasTempevmser.ValueChanged
        ' Or evaluates both sides. The handler exits whenever saltaComini is set or TmrTemp is
        ' stopped.
        If saltaComini Or Not TmrTemp.Enabled Then Exit Sub
        If Senstype = 3 Then
            writebiaslux = True
            ' For Senstype 3 only the flag and time are set. No value is computed here.
            Tempwritebiaslux = DateTime.Now
        Else
            Dim bias As Double = TxtBiasTempevmser.Value
            ' A Fahrenheit offset is turned into Celsius and then tenths. For example, 9 gives 5
            ' and then 50. CInt rounds half to even, so 0.25 °C gives 2.5 and is stored as 2.
            If Gradi = 1 Then bias = bias / 1.8
            ValbiasTemp = CInt(bias * 10)
            writebiasT = True
            TempwritebiasT = DateTime.Now
        End If
        redLedbiasT.Visible = True
    End Sub

    Private Sub TxtBiasURevmser_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBiasURevmser.ValueChanged
        If saltaComini Or Not TmrTemp.Enabled Then Exit Sub
        ' The humidity offset goes in tenths, so 2.5 gives 25.
        ValbiasRH = CInt(TxtBiasURevmser.Value * 10)
        writebiasUR = True
        TempwritebiasU = DateTime.Now
        redLedbiasU.Visible = True
    End Sub

    Private Sub TrackBarsens3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarsens3.ValueChanged
        ' Setting the box raises its ValueChanged when the value differs, so the offset handler
        ' above runs.
        TxtBiasTempevmser.Value = TrackBarsens3.Value
    End Sub

    ''' <summary>A scale label of the lux offset moves the slider to its value.</summary>
    Private Sub Lblm100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblm100.Click
        ' The label text is parsed with CInt. Setting the slider raises its ValueChanged when the
        ' value differs, which passes the value on to the offset box.
        TrackBarsens3.Value = CInt(Lblm100.Text)
    End Sub

    Private Sub Lblm200_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblm200.Click
        TrackBarsens3.Value = CInt(Lblm200.Text)
    End Sub

    Private Sub Lblm300_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblm300.Click
        TrackBarsens3.Value = CInt(Lblm300.Text)
    End Sub

    Private Sub Lblm400_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblm400.Click
        TrackBarsens3.Value = CInt(Lblm400.Text)
    End Sub

    Private Sub Lblm500_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblm500.Click
        TrackBarsens3.Value = CInt(Lblm500.Text)
    End Sub

    Private Sub Lblzero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblzero.Click
        TrackBarsens3.Value = CInt(Lblzero.Text)
    End Sub

    Private Sub Lblp100_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblp100.Click
        TrackBarsens3.Value = CInt(Lblp100.Text)
    End Sub

    Private Sub Lblp200_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblp200.Click
        TrackBarsens3.Value = CInt(Lblp200.Text)
    End Sub

    Private Sub Lblp300_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblp300.Click
        TrackBarsens3.Value = CInt(Lblp300.Text)
    End Sub

    Private Sub Lblp400_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblp400.Click
        TrackBarsens3.Value = CInt(Lblp400.Text)
    End Sub

    Private Sub Lblp500_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lblp500.Click
        TrackBarsens3.Value = CInt(Lblp500.Text)
    End Sub

    ''' <summary>After a reset the device is read again with the reset settings.</summary>
    Private Sub Timerafterdefault_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timerafterdefault.Tick
        ' Stopping first makes the timer fire only once per start. The read handler is then called
        ' with Nothing as its event arguments.
        Timerafterdefault.Stop()
        BtnLeggi_evmser_Click(BtnLeggi_evmser, Nothing)
    End Sub

End Class
