' Validates the form's temperature limit boxes and correction-error reference boxes while the user
' types. The KeyPress handlers filter keystrokes down to digits, minus, a single decimal
' separator, backspace and Ctrl+V, and turn both comma and period into the shared sep code. The
' TextChanged handlers convert the typed values from the unit chosen by Gradi (0 Celsius, 1
' Fahrenheit, 2 Kelvin) into thousandths of a kelvin, compare them, and colour each box red or
' white. Editing the high limit can copy it into TxtCorrErr_TrefH and TxtCorrErr_TH, whose own
' handlers then check those two boxes against each other and against the limits. Every TextChanged
' handler does nothing while Unitmeaschange is True.
Partial Public Class FrmEvominiX
    Inherits System.Windows.Forms.Form

    Private Sub TxtHlimit_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHlimit.TextChanged

        Dim lowlimit As Double
        Dim highlimit As Double

        Dim limitstep As Double
        Dim flagevmx As Integer

        ' The range check further down compares against TxtHlimitlock, so validation waits until
        ' that box has a value.
        If TxtHlimitlock.Text = "" Then Exit Sub

        ' CDbl cannot parse a lone minus sign yet, so the box is marked red until more digits
        ' arrive, instead of letting the conversion throw.
        If txtHlimit.Text = "-" Then
            txtHlimit.BackColor = Color.Red
            Exit Sub
        End If

        ' During a unit change the boxes are rewritten by code, so this handler does no validation
        ' or clamping then.
        If Unitmeaschange = True Then Exit Sub
        Try

            If txtLlimit.Text = "" Or txtHlimit.Text = "" Then Exit Sub

            ' Both limits go to thousandths of a kelvin so that every unit compares on one scale.
            ' Example in Celsius: 25 becomes (25 + 273.15) * 1000 = 298150.
            If Gradi = 0 Then
                lowlimit = Math.Round((CDbl(txtLlimit.Text) + 273.15) * 1000, 0)

                highlimit = Math.Round((CDbl(txtHlimit.Text) + 273.15) * 1000, 0)

                limitstep = Math.Round(293150.0, 0)

            ElseIf Gradi = 1 Then
                ' Fahrenheit to kelvin: 212 gives (212 - 32) * 5/9 + 273.15 = 373.15, which is
                ' stored as 373150.
                lowlimit = Math.Round(((CDbl(txtLlimit.Text) - 32) * (5 / 9) + 273.15) * 1000, 0)

                highlimit = Math.Round(((CDbl(txtHlimit.Text) - 32) * (5 / 9) + 273.15) * 1000, 0)

                limitstep = Math.Round(266483.3333333333, 0)
            ElseIf Gradi = 2 Then

                ' Kelvin input only needs the scaling by 1000.
                lowlimit = Math.Round(CDbl(txtLlimit.Text) * 1000, 0)

                highlimit = Math.Round(CDbl(txtHlimit.Text) * 1000, 0)

                limitstep = 200

            End If

            If txtHlimit.Text = "" Or TxtHlimitlock.Text = "" Then
                txtHlimit.BackColor = Color.Red
                Exit Sub
            End If

            ' When the text is only the separator, it is cleared. The TextChanged call that this
            ' raises stops at the empty-text check, so the box stays red.
            If Len(txtHlimit.Text) = 1 And Mid(txtHlimit.Text, 1, 1) = sepstr Then
                txtHlimit.Text = ""
                txtHlimit.BackColor = Color.Red
                Exit Sub
            End If

            ' Caps the high limit at 1123150, that is 1123.15 K. The text is rewritten to the same
            ' temperature in the current unit (850 °C, 1562 °F, 1123.15 K), and that assignment
            ' runs this handler again on the capped value. For the rest of this call, lowlimit is
            ' replaced with a fixed value.
            If highlimit > 1123150 Then
                If Gradi = 0 Then
                    txtHlimit.Text = "850" & sepstr & "0"
                    lowlimit = 73149.99999999997
                ElseIf Gradi = 1 Then
                    txtHlimit.Text = "1562"
                    lowlimit = 73149.99999999997
                ElseIf Gradi = 2 Then
                    txtHlimit.Text = "1123" & sepstr & "15"
                    lowlimit = 73149.99999999997
                End If
            End If

            ' Splits on the separator to count decimals. Celsius and Fahrenheit allow one and
            ' Kelvin allows two. An extra digit is cut from the end and the caret is put back at
            ' the end. That assignment re-enters the handler with the shorter text, so this call
            ' simply exits.
            Dim limarraysplit() As String = Split(txtHlimit.Text, sepstr)

            If limarraysplit.Length > 1 Then
                If Gradi = 0 Or Gradi = 1 Then
                    If limarraysplit(1) <> "" And Len(limarraysplit(1)) > 1 Then
                        txtHlimit.Text = Mid(txtHlimit.Text, 1, Len(txtHlimit.Text) - 1)
                        txtHlimit.SelectionStart = txtHlimit.Text.Length
                        Exit Sub
                    End If
                ElseIf Gradi = 2 Then
                    If limarraysplit(1) <> "" And Len(limarraysplit(1)) > 2 Then
                        txtHlimit.Text = Mid(txtHlimit.Text, 1, Len(txtHlimit.Text) - 1)
                        txtHlimit.SelectionStart = txtHlimit.Text.Length
                        Exit Sub
                    End If
                End If
            End If

            ' The high limit must be above the low one by at least 20000, which is 20 K. Example
            ' in Celsius: low 0 is 273150 and high 15 is 288150, and 273150 > 268150, so the high
            ' box turns red and the range warning is hidden.
            If lowlimit > highlimit - 20000 And txtLlimit.Text <> "" Then
                txtHlimit.BackColor = Color.Red
                RedLedrangeevmX.Visible = False
                LblRangeEvmx.Visible = False
                Exit Sub
            Else
                txtHlimit.BackColor = Color.White
                txtLlimit.BackColor = Color.White
            End If

            ' And binds tighter than Or, so this reads: low is below its lock value, or high is
            ' above its lock value while a low value is present. These comparisons use the typed
            ' numbers in the display unit, not the scaled ones.
            If CDbl(txtLlimit.Text) < CDbl(TxtLlimitlock.Text) Or CDbl(txtHlimit.Text) > CDbl(TxtHlimitlock.Text) And txtLlimit.Text <> "" Then

                ' When both ends are out of range, one combined message is shown. Otherwise
                ' exactly one of the two lines below applies.
                If CDbl(txtLlimit.Text) < CDbl(TxtLlimitlock.Text) And CDbl(txtHlimit.Text) > CDbl(TxtHlimitlock.Text) Then
                    LblRangeEvmx.Text = mexValmaxminout 'lingua
                Else
                    If CDbl(txtLlimit.Text) < CDbl(TxtLlimitlock.Text) Then LblRangeEvmx.Text = mexValminout  'lingua
                    If CDbl(txtHlimit.Text) > CDbl(TxtHlimitlock.Text) Then LblRangeEvmx.Text = mexValmaxout  'lingua
                End If
                flagevmx = 1
                RedLedrangeevmX.Visible = True
                LblRangeEvmx.Visible = True
            Else
                RedLedrangeevmX.Visible = False
                LblRangeEvmx.Visible = False
            End If

            ' In either correction mode, the high limit is copied into both high correction boxes.
            ' Each assignment raises that box's TextChanged handler, which checks it against this
            ' limit.
            If RBtn_CorrErrSens.Checked Or RBtn_CorrErrSist.Checked Then
                TxtCorrErr_TrefH.Text = txtHlimit.Text
                TxtCorrErr_TH.Text = txtHlimit.Text
            End If

        Catch
            ' Any conversion failure, for text such as "1-2", ends up here and marks the box red.
            txtHlimit.BackColor = Color.Red
        End Try
    End Sub
    ''' <summary>
    ''' Comma (44) and period (46) are both mapped to sep, so either key types the current
    ''' separator. A second separator is replaced with Chr(0). Apart from that, only codes 44 to 57
    ''' except 47 pass, meaning comma, minus, period and digits, plus backspace (8) and Ctrl+V (22).
    ''' Every other key is replaced with Chr(0).
    ''' </summary>
    Private Sub TxtRes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtRes.KeyPress
        Dim tastovalido As Short
        tastovalido = Asc(e.KeyChar)
        If tastovalido = 44 Or tastovalido = 46 Then tastovalido = sep
        If tastovalido = sep And InStr(TxtRes.Text, sepstr) > 0 Then
            tastovalido = 0
        ElseIf (tastovalido < 44 Or tastovalido > 57 Or tastovalido = 47) Then
            If tastovalido <> 8 And tastovalido <> 22 Then
                tastovalido = 0
            End If
        End If
        e.KeyChar = Chr(tastovalido)
    End Sub
    ''' <summary>
    ''' Same key filter as TxtRes_KeyPress; the one-separator check reads txtLlimit's own text.
    ''' </summary>
    Private Sub TxtLlimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLlimit.KeyPress
        Dim tastovalido As Short
        tastovalido = Asc(e.KeyChar)
        If tastovalido = 44 Or tastovalido = 46 Then tastovalido = sep
        If tastovalido = sep And InStr(txtLlimit.Text, sepstr) > 0 Then
            tastovalido = 0
        ElseIf (tastovalido < 44 Or tastovalido > 57 Or tastovalido = 47) Then
            If tastovalido <> 8 And tastovalido <> 22 Then
                tastovalido = 0
            End If
        End If
        e.KeyChar = Chr(tastovalido)
    End Sub
    ''' <summary>
    ''' Same key filter as TxtRes_KeyPress, applied to the high limit box.
    ''' </summary>
    Private Sub TxtHlimit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHlimit.KeyPress
        Dim tastovalido As Short
        tastovalido = Asc(e.KeyChar)
        If tastovalido = 44 Or tastovalido = 46 Then tastovalido = sep
        If tastovalido = sep And InStr(txtHlimit.Text, sepstr) > 0 Then
            tastovalido = 0
        ElseIf (tastovalido < 44 Or tastovalido > 57 Or tastovalido = 47) Then
            If tastovalido <> 8 And tastovalido <> 22 Then
                tastovalido = 0
            End If
        End If
        e.KeyChar = Chr(tastovalido)
    End Sub
    ''' <summary>
    ''' Same key filter as TxtRes_KeyPress, applied to TxtSimcorrente.
    ''' </summary>
    Private Sub TxtSimcorrente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtSimcorrente.KeyPress
        Dim tastovalido As Short
        tastovalido = Asc(e.KeyChar)
        If tastovalido = 44 Or tastovalido = 46 Then tastovalido = sep
        If tastovalido = sep And InStr(TxtSimcorrente.Text, sepstr) > 0 Then
            tastovalido = 0
        ElseIf (tastovalido < 44 Or tastovalido > 57 Or tastovalido = 47) Then
            If tastovalido <> 8 And tastovalido <> 22 Then
                tastovalido = 0
            End If
        End If
        e.KeyChar = Chr(tastovalido)
    End Sub
    ''' <summary>
    ''' Checks the high reference value. It must lie within 5000 of the high limit, which is 5 K, so
    ''' 5 °C or 9 °F. TxtCorrErr_TH must also lie within 5000 of the reference.
    ''' </summary>
    Private Sub TxtCorrErr_TrefH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCorrErr_TrefH.TextChanged
        Dim Ireful As Double
        Dim Iul As Double
        Dim HighLimit As Double
        Dim LowLimit As Double
        Try
            If Unitmeaschange = True Then Exit Sub

            ' These texts cannot be converted further down, so the box is marked red before any
            ' parsing happens. A bare minus in the partner box counts too.
            If TxtCorrErr_TrefH.Text = "" Or TxtCorrErr_TrefH.Text = "-" Or TxtCorrErr_TH.Text = "-" Then
                TxtCorrErr_TrefH.BackColor = Color.Red
                Exit Sub
            End If

            If Len(TxtCorrErr_TrefH.Text) = 1 And Mid(TxtCorrErr_TrefH.Text, 1, 1) = sepstr Then
                TxtCorrErr_TrefH.Text = ""
                Exit Sub
            End If
            ' There is nothing to compare until the partner box and both limits are filled.
            If TxtCorrErr_TH.Text = "" Then Exit Sub
            If txtLlimit.Text = "" Or txtHlimit.Text = "" Then Exit Sub

            Dim limarraysplit() As String = Split(TxtCorrErr_TrefH.Text, sepstr)

            ' Two decimals are accepted while typing, and a third triggers trimming. For Celsius
            ' and Fahrenheit the trimmed text is also rounded to one decimal, so 12.345 becomes
            ' 12.34 and then 12.3. Kelvin keeps two decimals. Writing the new Text re-enters this
            ' handler.
            If limarraysplit.Length > 1 Then
                If Gradi = 0 Or Gradi = 1 Then
                    If limarraysplit(1) <> "" And Len(limarraysplit(1)) > 2 Then
                        TxtCorrErr_TrefH.Text = Format(Math.Round(CDbl(Mid(TxtCorrErr_TrefH.Text, 1, Len(TxtCorrErr_TrefH.Text) - 1)), 1), "0.0")
                        TxtCorrErr_TrefH.SelectionStart = TxtCorrErr_TrefH.Text.Length
                        Exit Sub
                    End If
                ElseIf Gradi = 2 Then
                    If limarraysplit(1) <> "" And Len(limarraysplit(1)) > 2 Then
                        TxtCorrErr_TrefH.Text = Format(Math.Round(CDbl(Mid(TxtCorrErr_TrefH.Text, 1, Len(TxtCorrErr_TrefH.Text) - 1)), 2), "0.00")
                        TxtCorrErr_TrefH.SelectionStart = TxtCorrErr_TrefH.Text.Length
                        Exit Sub
                    End If
                End If
            End If

            ' The strings are converted to Double implicitly, so non-numeric text throws into the
            ' Catch.
            Ireful = TxtCorrErr_TrefH.Text
            Iul = TxtCorrErr_TH.Text
            HighLimit = txtHlimit.Text
            LowLimit = txtLlimit.Text

            ' Each value is converted to kelvin, rounded to two decimals away from zero, and
            ' scaled by 1000. Example: 30 °C gives 303.15, stored as 303150.
            If Gradi = 0 Then
                LowLimit = Math.Round(LowLimit + 273.15, 2, MidpointRounding.AwayFromZero) * 1000
                HighLimit = Math.Round(HighLimit + 273.15, 2, MidpointRounding.AwayFromZero) * 1000
                Ireful = Math.Round(Ireful + 273.15, 2, MidpointRounding.AwayFromZero) * 1000
                Iul = Math.Round(Iul + 273.15, 2, MidpointRounding.AwayFromZero) * 1000
            ElseIf Gradi = 1 Then
                LowLimit = Math.Round(((LowLimit - 32) * (5 / 9)) + 273.15, 2, MidpointRounding.AwayFromZero) * 1000
                HighLimit = Math.Round(((HighLimit - 32) * (5 / 9) + 273.15), 2, MidpointRounding.AwayFromZero) * 1000
                Ireful = Math.Round(((Ireful - 32) * (5 / 9) + 273.15), 2, MidpointRounding.AwayFromZero) * 1000
                Iul = Math.Round(((Iul - 32) * (5 / 9) + 273.15), 2, MidpointRounding.AwayFromZero) * 1000
            ElseIf Gradi = 2 Then
                LowLimit = Math.Round(LowLimit, 2, MidpointRounding.AwayFromZero) * 1000
                HighLimit = Math.Round(HighLimit, 2, MidpointRounding.AwayFromZero) * 1000
                Ireful = Math.Round(Ireful, 2, MidpointRounding.AwayFromZero) * 1000
                Iul = Math.Round(Iul, 2, MidpointRounding.AwayFromZero) * 1000
            End If

            ' Example in Celsius: a high limit of 30 is 303150, so references from 25 to 35 pass,
            ' while 36 (309150) turns red and the check stops here.
            If Ireful > HighLimit + 5000 Or Ireful < HighLimit - 5000 Then
                TxtCorrErr_TrefH.BackColor = Color.Red
                Exit Sub
            Else
                TxtCorrErr_TrefH.BackColor = Color.White

                ' Because And is evaluated before Or, the middle term reduces to Ireful > Iul +
                ' 5000 and the last term mirrors the first. So TxtCorrErr_TH turns red exactly
                ' when the two values differ by more than 5000.
                If Ireful < Iul - 5000 Or Ireful > Iul + 5000 And Iul < Ireful - 5000 Or Iul > Ireful + 5000 Then
                    TxtCorrErr_TH.BackColor = Color.Red
                Else
                    TxtCorrErr_TH.BackColor = Color.White
                End If
            End If
        Catch
            ' A conversion error marks only this box red; the partner box keeps its colour.
            TxtCorrErr_TrefH.BackColor = Color.Red
            Exit Sub
        End Try
    End Sub
    Private Sub TxtCorrErr_TrefH_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCorrErr_TrefH.KeyPress
        Dim tastovalido As Short
        tastovalido = Asc(e.KeyChar)
        If tastovalido = 44 Or tastovalido = 46 Then tastovalido = sep
        If tastovalido = sep And InStr(TxtCorrErr_TrefH.Text, sepstr) > 0 Then
            tastovalido = 0
        ElseIf (tastovalido < 44 Or tastovalido > 57 Or tastovalido = 47) Then
            If tastovalido <> 8 And tastovalido <> 22 Then
                tastovalido = 0
            End If
        End If
        e.KeyChar = Chr(tastovalido)
    End Sub
    ''' <summary>
    ''' Checks the high measured value against the high reference, within 5000. It also clears an
    ''' outdated red on the reference box once that reference is back within 5000 of the high limit.
    ''' </summary>
    Private Sub TxtCorrErr_TH_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCorrErr_TH.TextChanged
        Dim Irefh As Double
        Dim Ih As Double
        Dim lowlimit As Double
        Dim Highlimit As Double
        Try
            If Unitmeaschange = True Then Exit Sub
            ' Unlike the reference handler, this one does not stop when TxtCorrErr_TrefH is empty.
            ' An empty reference goes on to the implicit conversion, which throws into the Catch.
            If TxtCorrErr_TH.Text = "" Or TxtCorrErr_TH.Text = "-" Or TxtCorrErr_TrefH.Text = "-" Then
                TxtCorrErr_TH.BackColor = Color.Red
                Exit Sub
            End If

            If Len(TxtCorrErr_TH.Text) = 1 And Mid(TxtCorrErr_TH.Text, 1, 1) = sepstr Then
                TxtCorrErr_TH.Text = ""
                Exit Sub
            End If

            If txtLlimit.Text = "" Or txtHlimit.Text = "" Then Exit Sub

            Dim limarraysplit() As String = Split(TxtCorrErr_TH.Text, sepstr)

            ' Two decimals is the maximum in every unit here. A third is cut from the end without
            ' rounding, and the reassignment re-enters the handler.
            If limarraysplit.Length > 1 Then
                If Gradi = 0 Or Gradi = 1 Then
                    If limarraysplit(1) <> "" And Len(limarraysplit(1)) > 2 Then
                        TxtCorrErr_TH.Text = Mid(TxtCorrErr_TH.Text, 1, Len(TxtCorrErr_TH.Text) - 1)
                        TxtCorrErr_TH.SelectionStart = TxtCorrErr_TH.Text.Length
                        Exit Sub
                    End If
                ElseIf Gradi = 2 Then
                    If limarraysplit(1) <> "" And Len(limarraysplit(1)) > 2 Then
                        TxtCorrErr_TH.Text = Mid(TxtCorrErr_TH.Text, 1, Len(TxtCorrErr_TH.Text) - 1)
                        TxtCorrErr_TH.SelectionStart = TxtCorrErr_TH.Text.Length
                        Exit Sub
                    End If
                End If
            End If

            Ih = TxtCorrErr_TH.Text
            Irefh = TxtCorrErr_TrefH.Text
            Highlimit = txtHlimit.Text
            lowlimit = txtLlimit.Text

            ' Uses the same kelvin conversion and scaling as the reference handlers, so the 5000
            ' margin means 5 K in every unit.
            If Gradi = 0 Then
                lowlimit = Math.Round(lowlimit + 273.15, 2, MidpointRounding.AwayFromZero) * 1000
                Highlimit = Math.Round(Highlimit + 273.15, 2, MidpointRounding.AwayFromZero) * 1000
                Ih = Math.Round(Ih + 273.15, 2, MidpointRounding.AwayFromZero) * 1000
                Irefh = Math.Round(Irefh + 273.15, 2, MidpointRounding.AwayFromZero) * 1000
            ElseIf Gradi = 1 Then
                lowlimit = Math.Round(((lowlimit - 32) * (5 / 9)) + 273.15, 2, MidpointRounding.AwayFromZero) * 1000
                Highlimit = Math.Round(((Highlimit - 32) * (5 / 9) + 273.15), 2, MidpointRounding.AwayFromZero) * 1000
                Ih = Math.Round(((Ih - 32) * (5 / 9) + 273.15), 2, MidpointRounding.AwayFromZero) * 1000
                Irefh = Math.Round(((Irefh - 32) * (5 / 9) + 273.15), 2, MidpointRounding.AwayFromZero) * 1000
            ElseIf Gradi = 2 Then
                lowlimit = Math.Round(lowlimit, 2, MidpointRounding.AwayFromZero) * 1000
                Highlimit = Math.Round(Highlimit, 2, MidpointRounding.AwayFromZero) * 1000
                Ih = Math.Round(Ih, 2, MidpointRounding.AwayFromZero) * 1000
                Irefh = Math.Round(Irefh, 2, MidpointRounding.AwayFromZero) * 1000
            End If

            ' Same precedence as in the high reference handler: this is true exactly when Ih and
            ' Irefh differ by more than 5000.
            If Ih < Irefh - 5000 Or Ih > Irefh + 5000 And Irefh < Ih - 5000 Or Irefh > Ih + 5000 Then
                TxtCorrErr_TH.BackColor = Color.Red
            Else
                TxtCorrErr_TH.BackColor = Color.White
                ' This handler only ever turns the reference box white, never red; the red colour
                ' comes from the reference box's own handler.
                If Not (Irefh > Highlimit + 5000 Or Irefh < Highlimit - 5000) Then TxtCorrErr_TrefH.BackColor = Color.White
            End If
        Catch
            TxtCorrErr_TH.BackColor = Color.Red
            Exit Sub
        End Try
    End Sub
    Private Sub TxtCorrErr_TH_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCorrErr_TH.KeyPress
        Dim tastovalido As Short
        tastovalido = Asc(e.KeyChar)
        If tastovalido = 44 Or tastovalido = 46 Then tastovalido = sep
        If tastovalido = sep And InStr(TxtCorrErr_TH.Text, sepstr) > 0 Then
            tastovalido = 0
        ElseIf (tastovalido < 44 Or tastovalido > 57 Or tastovalido = 47) Then
            If tastovalido <> 8 And tastovalido <> 22 Then
                tastovalido = 0
            End If
        End If
        e.KeyChar = Chr(tastovalido)
    End Sub
    ''' <summary>
    ''' The same check as the high reference, applied to the low end. TxtCorrErr_TrefL must lie
    ''' within 5000 of the low limit, and TxtCorrErr_TL within 5000 of the reference.
    ''' </summary>
    Private Sub TxtCorrErr_TrefL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCorrErr_TrefL.TextChanged
        Dim Irefnl As Double
        Dim Inl As Double
        Dim lowlimit As Double
        Dim Highlimit As Double
        Try
            If Unitmeaschange = True Then Exit Sub
            ' An empty or bare-minus reference, or a bare minus in TxtCorrErr_TL, would fail
            ' conversion, so the box is marked red right away.
            If TxtCorrErr_TrefL.Text = "" Or TxtCorrErr_TrefL.Text = "-" Or TxtCorrErr_TL.Text = "-" Then
                TxtCorrErr_TrefL.BackColor = Color.Red
                Exit Sub
            End If

            If Len(TxtCorrErr_TrefL.Text) = 1 And Mid(TxtCorrErr_TrefL.Text, 1, 1) = sepstr Then
                TxtCorrErr_TrefL.Text = ""
                Exit Sub
            End If

            If TxtCorrErr_TL.Text = "" Then Exit Sub
            If txtLlimit.Text = "" Or txtHlimit.Text = "" Then Exit Sub

            Dim limarraysplit() As String = Split(TxtCorrErr_TrefL.Text, sepstr)

            ' One or two decimals are kept in any unit. A third digit is cut from the end without
            ' rounding, and the handler re-enters.
            If limarraysplit.Length > 1 Then
                If Gradi = 0 Or Gradi = 1 Then
                    If limarraysplit(1) <> "" And Len(limarraysplit(1)) > 2 Then
                        TxtCorrErr_TrefL.Text = Mid(TxtCorrErr_TrefL.Text, 1, Len(TxtCorrErr_TrefL.Text) - 1)
                        TxtCorrErr_TrefL.SelectionStart = TxtCorrErr_TrefL.Text.Length
                        Exit Sub
                    End If
                ElseIf Gradi = 2 Then
                    If limarraysplit(1) <> "" And Len(limarraysplit(1)) > 2 Then
                        TxtCorrErr_TrefL.Text = Mid(TxtCorrErr_TrefL.Text, 1, Len(TxtCorrErr_TrefL.Text) - 1)
                        TxtCorrErr_TrefL.SelectionStart = TxtCorrErr_TrefL.Text.Length
                        Exit Sub
                    End If
                End If
            End If


            Irefnl = TxtCorrErr_TrefL.Text
            Inl = TxtCorrErr_TL.Text
            Highlimit = txtHlimit.Text
            lowlimit = txtLlimit.Text

            If Gradi = 0 Then
                lowlimit = Math.Round(lowlimit + 273.15, 2, MidpointRounding.AwayFromZero) * 1000
                Highlimit = Math.Round(Highlimit + 273.15, 2, MidpointRounding.AwayFromZero) * 1000
                Irefnl = Math.Round(Irefnl + 273.15, 2, MidpointRounding.AwayFromZero) * 1000
                Inl = Math.Round(Inl + 273.15, 2, MidpointRounding.AwayFromZero) * 1000
            ElseIf Gradi = 1 Then
                lowlimit = Math.Round(((lowlimit - 32) * (5 / 9)) + 273.15, 2, MidpointRounding.AwayFromZero) * 1000
                Highlimit = Math.Round(((Highlimit - 32) * (5 / 9) + 273.15), 2, MidpointRounding.AwayFromZero) * 1000
                Irefnl = Math.Round(((Irefnl - 32) * (5 / 9) + 273.15), 2, MidpointRounding.AwayFromZero) * 1000
                Inl = Math.Round(((Inl - 32) * (5 / 9) + 273.15), 2, MidpointRounding.AwayFromZero) * 1000
            ElseIf Gradi = 2 Then
                lowlimit = Math.Round(lowlimit, 2, MidpointRounding.AwayFromZero) * 1000
                Highlimit = Math.Round(Highlimit, 2, MidpointRounding.AwayFromZero) * 1000
                Irefnl = Math.Round(Irefnl, 2, MidpointRounding.AwayFromZero) * 1000
                Inl = Math.Round(Inl, 2, MidpointRounding.AwayFromZero) * 1000
            End If

            ' Example in Fahrenheit: a low limit of 32 gives 273150. A reference of 40 gives
            ' 277590 and passes, while 42 gives 278710, which is 5560 away, so it turns red.
            If Irefnl > lowlimit + 5000 Or Irefnl < lowlimit - 5000 Then
                TxtCorrErr_TrefL.BackColor = Color.Red
                Exit Sub
            Else
                TxtCorrErr_TrefL.BackColor = Color.White
                ' TxtCorrErr_TL is recoloured only when the reference passes; an out-of-range
                ' reference exits first and leaves TxtCorrErr_TL's colour as it was.
                If Irefnl < Inl - 5000 Or Irefnl > Inl + 5000 And Inl < Irefnl - 5000 Or Inl > Irefnl + 5000 Then
                    TxtCorrErr_TL.BackColor = Color.Red
                Else
                    TxtCorrErr_TL.BackColor = Color.White
                End If
            End If
        Catch
            TxtCorrErr_TrefL.BackColor = Color.Red
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Same key filter as TxtRes_KeyPress, applied to the low reference box.
    ''' </summary>
    Private Sub TxtCorrErr_TrefL_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCorrErr_TrefL.KeyPress
        Dim tastovalido As Short
        tastovalido = Asc(e.KeyChar)
        If tastovalido = 44 Or tastovalido = 46 Then tastovalido = sep
        If tastovalido = sep And InStr(TxtCorrErr_TrefL.Text, sepstr) > 0 Then
            tastovalido = 0
        ElseIf (tastovalido < 44 Or tastovalido > 57 Or tastovalido = 47) Then
            If tastovalido <> 8 And tastovalido <> 22 Then
                tastovalido = 0
            End If
        End If
        e.KeyChar = Chr(tastovalido)
    End Sub
End Class
