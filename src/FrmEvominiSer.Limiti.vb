' Validates the limit and correction fields of this form as they are typed, turning each text box
' red when its value is unusable and white when it passes. Every check reads the shared Gradi
' setting, which sets how many decimals a field may keep and the tolerance x for the correction
' references, along with sep and sepstr for the decimal separator. The low and high limits must
' lie between the two lock boxes and in order. The correction references are then checked against
' those limits, and the correction reading against the high reference, so the limits have to be
' filled in first. Key filters, the bias scaling and two device read buttons complete the form.
Partial Public Class FrmEvominiSer
    Inherits System.Windows.Forms.Form

#Region "CORREZIONE MV/A"
    Private Sub TxtCorrErr_TrefH_evmser_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCorrErr_TrefH_evmser.TextChanged
        ' With the no-correction option checked, no validation is done and the box keeps whatever
        ' color it had.
        If RBtn_Nocorr_evmser.Checked Then Exit Sub
        ' Empty text or a lone minus cannot be converted to a number, so it is marked red at once.
        If TxtCorrErr_TrefH_evmser.Text = "" Or TxtCorrErr_TrefH_evmser.Text = "-" Or TxtCorrErr_TrefH_evmser.Text = "-" Then
            TxtCorrErr_TrefH_evmser.BackColor = Color.Red
            Exit Sub
        End If
        ' InStr is 1-based, so a minus at position 1 is a sign and is allowed, while "5-" returns
        ' 2 and turns red.
        If InStr(TxtCorrErr_TrefH_evmser.Text, "-") > 1 Then
            TxtCorrErr_TrefH_evmser.BackColor = Color.Red
            Exit Sub
        Else
            ' A lone separator is cleared. Assigning Text raises TextChanged again, and that
            ' second pass stops at the empty check above and turns the box red.
            If Len(TxtCorrErr_TrefH_evmser.Text) = 1 And Mid(TxtCorrErr_TrefH_evmser.Text, 1, 1) = sepstr Then
                TxtCorrErr_TrefH_evmser.Text = ""
                Exit Sub
            End If
            If TxtCorrErr_TrefH_evmser.Text = "" Then Exit Sub
            ' The reference is compared with the high limit, so while either limit is empty the
            ' box keeps its previous color.
            If TxtLlimit_evmser.Text = "" Or TxtHlimit_evmser.Text = "" Then Exit Sub
            Dim numdec() As String
            Dim x As Double
            Try
                ' The part after the separator counts the decimals, and both branches allow two.
                ' For example "12.345" gives "345", which is 3 long, so the last character is
                ' removed to give "12.34". That assignment runs this handler again on the shorter
                ' text. The caret is moved to the end because assigning Text puts it at the start.
                numdec = Split(TxtCorrErr_TrefH_evmser.Text, sepstr)
                If numdec.Length > 1 Then
                    If Gradi = 0 Or Gradi = 1 Then
                        If numdec(1) <> "" And Len(numdec(1)) > 2 Then
                            TxtCorrErr_TrefH_evmser.Text = Mid(TxtCorrErr_TrefH_evmser.Text, 1, Len(TxtCorrErr_TrefH_evmser.Text) - 1)
                            TxtCorrErr_TrefH_evmser.SelectionStart = TxtCorrErr_TrefH_evmser.Text.Length
                            Exit Sub
                        End If
                    ElseIf Gradi = 2 Then
                        If numdec(1) <> "" And Len(numdec(1)) > 2 Then
                            TxtCorrErr_TrefH_evmser.Text = Mid(TxtCorrErr_TrefH_evmser.Text, 1, Len(TxtCorrErr_TrefH_evmser.Text) - 1)
                            TxtCorrErr_TrefH_evmser.SelectionStart = TxtCorrErr_TrefH_evmser.Text.Length
                            Exit Sub
                        End If
                    End If
                End If
                ' x is zero when Gradi is none of 0, 1 or 2, and then the reference must equal the
                ' limit exactly.
                If Gradi = 0 Then x = 10
                If Gradi = 1 Then x = 18
                If Gradi = 2 Then x = 10
                ' The text is converted to Double for this comparison, and non-numeric text throws
                ' into the Catch. The reference must lie within the high limit plus or minus x.
                ' For example, with Gradi 0 and a high limit of 100 the range is 90 to 110; with
                ' Gradi 1 it is 82 to 118.
                If TxtCorrErr_TrefH_evmser.Text < CDbl(TxtHlimit_evmser.Text) - x Or TxtCorrErr_TrefH_evmser.Text > CDbl(TxtHlimit_evmser.Text) + x Then TxtCorrErr_TrefH_evmser.BackColor = Color.Red : Exit Sub
                TxtCorrErr_TrefH_evmser.BackColor = Color.White
            Catch Obj As Exception
                ' Conversion failures land here, for example when the high limit holds only a
                ' minus.
                TxtCorrErr_TrefH_evmser.BackColor = Color.Red
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Checks the correction reading against the high reference rather than against a limit, with
    ''' the same sign, separator and decimal rules as the reference fields. A lone separator is
    ''' cleared, and the rerun turns the box red at the empty check.
    ''' </summary>
    Private Sub TxtCorrErr_TH_evmser_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCorrErr_TH_evmser.TextChanged
        If RBtn_Nocorr_evmser.Checked Then Exit Sub
        If TxtCorrErr_TH_evmser.Text = "" Or TxtCorrErr_TH_evmser.Text = "-" Or TxtCorrErr_TH_evmser.Text = "-" Then
            TxtCorrErr_TH_evmser.BackColor = Color.Red
            Exit Sub
        End If
        If InStr(TxtCorrErr_TH_evmser.Text, "-") > 1 Then
            TxtCorrErr_TH_evmser.BackColor = Color.Red
            Exit Sub
        Else
            If Len(TxtCorrErr_TH_evmser.Text) = 1 And Mid(TxtCorrErr_TH_evmser.Text, 1, 1) = sepstr Then
                TxtCorrErr_TH_evmser.Text = ""
                Exit Sub
            End If
            ' Both limits must be present even though the comparison uses the high reference. If
            ' that reference is empty, CDbl throws and the Catch marks this box red.
            If TxtLlimit_evmser.Text = "" Or TxtHlimit_evmser.Text = "" Then Exit Sub
            Dim numdec() As String
            Dim x As Double
            Try
                numdec = Split(TxtCorrErr_TH_evmser.Text, sepstr)
                If numdec.Length > 1 Then
                    If Gradi = 0 Or Gradi = 1 Then
                        If numdec(1) <> "" And Len(numdec(1)) > 2 Then
                            TxtCorrErr_TH_evmser.Text = Mid(TxtCorrErr_TH_evmser.Text, 1, Len(TxtCorrErr_TH_evmser.Text) - 1)
                            TxtCorrErr_TH_evmser.SelectionStart = TxtCorrErr_TH_evmser.Text.Length
                            Exit Sub
                        End If
                    ElseIf Gradi = 2 Then
                        If numdec(1) <> "" And Len(numdec(1)) > 2 Then
                            TxtCorrErr_TH_evmser.Text = Mid(TxtCorrErr_TH_evmser.Text, 1, Len(TxtCorrErr_TH_evmser.Text) - 1)
                            TxtCorrErr_TH_evmser.SelectionStart = TxtCorrErr_TH_evmser.Text.Length
                            Exit Sub
                        End If
                    End If
                End If
                If Gradi = 0 Then x = 10
                If Gradi = 1 Then x = 18
                If Gradi = 2 Then x = 10
                ' With a high reference of 100 and Gradi 1 the accepted range is 82 to 118, so
                ' "120" turns red.
                If TxtCorrErr_TH_evmser.Text < CDbl(TxtCorrErr_TrefH_evmser.Text) - x Or TxtCorrErr_TH_evmser.Text > CDbl(TxtCorrErr_TrefH_evmser.Text) + x Then TxtCorrErr_TH_evmser.BackColor = Color.Red : Exit Sub
                TxtCorrErr_TH_evmser.BackColor = Color.White
            Catch Obj As Exception
                TxtCorrErr_TH_evmser.BackColor = Color.Red
            End Try
        End If
    End Sub
    Private Sub Cmbfilter_evmser_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmbfilter_evmser.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Comma and period both become the current separator, and only one separator is allowed. Other
    ''' keys outside 44 to 57, and the slash (47), are dropped except 8 (backspace) and 22 (Ctrl+V). A dropped key
    ''' becomes Chr(0), which is not inserted.
    ''' </summary>
    Private Sub TxtRes_evmser_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtRes_evmser.KeyPress
        Dim key As Short
        key = Asc(e.KeyChar)
        '44=","
        '46="."
        If key = 44 Or key = 46 Then key = sep
        ' A second separator is refused, so the field holds at most one decimal point.
        If key = sep And InStr(TxtRes_evmser.Text, sepstr) > 0 Then key = 0
        If key < 44 Or key > 57 Or key = 47 Then
            If key <> 8 Then
                If key <> 22 Then key = 0
            End If
        End If
        '45="-"
        If key = 45 Then key = 0
        e.KeyChar = Chr(key)
    End Sub

#End Region
#Region "RESISTENZA"
    ''' <summary>
    ''' The low limit must be numeric, lie within the lock range and not exceed the high limit. Any
    ''' failure colors it red.
    ''' </summary>
    Private Sub TxtLlimit_evmser_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLlimit_evmser.TextChanged
        If TxtLlimit_evmser.Text = "" Or TxtLlimitlock_evmser.Text = "" Then
            TxtLlimit_evmser.BackColor = Color.Red
            Exit Sub
        End If
        ' The box turns white for now; each later check can turn it red again.
        TxtLlimit_evmser.BackColor = Color.White

        If InStr(TxtLlimit_evmser.Text, "-") > 1 Then
            TxtLlimit_evmser.BackColor = Color.Red
            Exit Sub
        End If
        Dim numdec() As String
        numdec = Split(TxtLlimit_evmser.Text, sepstr)
        ' The limits allow one decimal for Gradi 0 or 1 and two for Gradi 2. With Gradi 0, "5.25"
        ' is cut to "5.2", and the rerun of this handler validates the shorter text.
        If numdec.Length > 1 Then
            If Gradi = 0 Or Gradi = 1 Then
                If numdec(1) <> "" And Len(numdec(1)) > 1 Then
                    TxtLlimit_evmser.Text = Mid(TxtLlimit_evmser.Text, 1, Len(TxtLlimit_evmser.Text) - 1)
                    TxtLlimit_evmser.SelectionStart = TxtLlimit_evmser.Text.Length
                    Exit Sub
                End If
            ElseIf Gradi = 2 Then
                If numdec(1) <> "" And Len(numdec(1)) > 2 Then
                    TxtLlimit_evmser.Text = Mid(TxtLlimit_evmser.Text, 1, Len(TxtLlimit_evmser.Text) - 1)
                    TxtLlimit_evmser.SelectionStart = TxtLlimit_evmser.Text.Length
                    Exit Sub
                End If
            End If
        End If
        Try
            ' With locks of -50 and 150, "-60" or "200" turns red, while "20" goes on to the next
            ' check.
            If CDbl(TxtLlimit_evmser.Text) < CDbl(TxtLlimitlock_evmser.Text) Or CDbl(TxtLlimit_evmser.Text) > CDbl(TxtHlimitlock_evmser.Text) Then
                TxtLlimit_evmser.BackColor = Color.Red
                Exit Sub
            End If
            ' An empty high limit skips the order check. This handler updates the color of the low
            ' limit box only.
            If TxtHlimit_evmser.Text <> "" Then
                If CDbl(TxtLlimit_evmser.Text) > CDbl(TxtHlimit_evmser.Text) Then
                    TxtLlimit_evmser.BackColor = Color.Red
                    Exit Sub
                End If
            End If
            TxtLlimit_evmser.BackColor = Color.White
        Catch Obj As Exception
            ' Reached for text such as "-" alone, or when the high lock box is empty, because CDbl
            ' throws on that text.
            TxtLlimit_evmser.BackColor = Color.Red
        End Try
    End Sub

    ''' <summary>
    ''' Stores the bias as an integer in tenths in ValbiasTempevmRTD. With Gradi 0, 2.5 becomes 25.
    ''' With Gradi 1, adding and then removing 32 leaves the value times 5/9, so 9 becomes 50, and 1
    ''' becomes 5.555…, which is rounded to 5.6 and then to 6 by CInt. With Gradi 2, 273.15 is added
    ''' and removed, so 1.5 becomes 15. The rounding to 2 places absorbs the tiny floating-point
    ''' error left by that addition and subtraction. Any other Gradi leaves the stored bias
    ''' unchanged.
    ''' </summary>
    Private Sub TxtBiasTevmserRTD_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtBiasTevmserRTD.ValueChanged
        If Gradi = 0 Then ValbiasTempevmRTD = CInt(Convert.ToDouble(Me.TxtBiasTevmserRTD.Value) * 10)
        If Gradi = 1 Then
            ValbiasTempevmRTD = CInt(Math.Round(((32 + Convert.ToDouble(Me.TxtBiasTevmserRTD.Value) * (5 / 9)) - 32) * 10, 1))
        End If
        If Gradi = 2 Then
            ValbiasTempevmRTD = CInt(Math.Round(((273.15 + Convert.ToDouble(Me.TxtBiasTevmserRTD.Value)) - 273.15) * 10, 2))
        End If
    End Sub

    ''' <summary>
    ''' Selecting offset mode shows the bias input, clears the red from both reference boxes and
    ''' disables the correction group. Clearing this option does not reverse any of it here.
    ''' </summary>
    Private Sub RBtnoffsetevmRTD_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RBtnoffsetevmRTD.CheckedChanged
        If RBtnoffsetevmRTD.Checked Then
            TxtBiasTevmserRTD.Visible = True
            Lbl1.Visible = True
            TxtCorrErr_TrefH_evmser.BackColor = Color.White
            TxtCorrErr_TrefL_evmser.BackColor = Color.White
            Grb_Correrr_evmser.Enabled = False
            CorrectionTypeRTD = 3
        End If
    End Sub

    ''' <summary>
    ''' The Max button passes True and the Min button passes False. Errfunz is checked right after
    ''' the read and reset here, so a later read does not report this failure.
    ''' </summary>
    Private Sub BtnReadMax_evmser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReadMax_evmser.Click
        FrmPrincipale.ToolStripStatusLabel.Text = MexRead_incorso
        FrmPrincipale.progbarcom.Visible = True

        ReadvalueonlineTemp_Correction(Address, True)
        If Errfunz Then
            Errfunz = False
            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
            FrmPrincipale.progbarcom.Visible = False
            Exit Sub
        End If
        FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ok
        FrmPrincipale.progbarcom.Visible = False
    End Sub

    ''' <summary>
    ''' Same sequence as the Max read, with False as the second argument.
    ''' </summary>
    Private Sub BtnReadMin_evmser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReadMin_evmser.Click
        FrmPrincipale.ToolStripStatusLabel.Text = MexRead_incorso
        FrmPrincipale.progbarcom.Visible = True

        ReadvalueonlineTemp_Correction(Address, False)
        If Errfunz Then
            Errfunz = False
            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
            FrmPrincipale.progbarcom.Visible = False
            Exit Sub
        End If
        FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ok
        FrmPrincipale.progbarcom.Visible = False
    End Sub
#End Region

    ''' <summary>
    ''' When the lock value changes, the low limit is checked again against the lock range only; an
    ''' empty limit is left to its own check.
    ''' </summary>
    Private Sub TxtLlimitlock_evmser_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLlimitlock_evmser.TextChanged
        If TxtLlimit_evmser.Text = "" Then Exit Sub
        Try
            ' An empty or non-numeric lock makes CDbl throw, so the low limit turns red through
            ' the Catch.
            If CDbl(TxtLlimit_evmser.Text) < CDbl(TxtLlimitlock_evmser.Text) Or CDbl(TxtLlimit_evmser.Text) > CDbl(TxtHlimitlock_evmser.Text) Then
                TxtLlimit_evmser.BackColor = Color.Red
                Exit Sub
            End If
            TxtLlimit_evmser.BackColor = Color.White
        Catch Obj As Exception
            TxtLlimit_evmser.BackColor = Color.Red
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same rules as the low limit, in mirror image. The high limit must stay within
    ''' the lock range and must not fall below the low limit.
    ''' </summary>
    Private Sub TxtHlimit_evmser_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtHlimit_evmser.TextChanged
        If TxtHlimit_evmser.Text = "" Or TxtHlimitlock_evmser.Text = "" Then
            TxtHlimit_evmser.BackColor = Color.Red
            Exit Sub
        End If
        TxtHlimit_evmser.BackColor = Color.White

        If InStr(TxtHlimit_evmser.Text, "-") > 1 Then
            TxtHlimit_evmser.BackColor = Color.Red
            Exit Sub
        End If
        Dim numdec() As String
        numdec = Split(TxtHlimit_evmser.Text, sepstr)
        If numdec.Length > 1 Then
            If Gradi = 0 Or Gradi = 1 Then
                If numdec(1) <> "" And Len(numdec(1)) > 1 Then
                    TxtHlimit_evmser.Text = Mid(TxtHlimit_evmser.Text, 1, Len(TxtHlimit_evmser.Text) - 1)
                    TxtHlimit_evmser.SelectionStart = TxtHlimit_evmser.Text.Length
                    Exit Sub
                End If
            ElseIf Gradi = 2 Then
                If numdec(1) <> "" And Len(numdec(1)) > 2 Then
                    TxtHlimit_evmser.Text = Mid(TxtHlimit_evmser.Text, 1, Len(TxtHlimit_evmser.Text) - 1)
                    TxtHlimit_evmser.SelectionStart = TxtHlimit_evmser.Text.Length
                    Exit Sub
                End If
            End If
        End If
        Try
            ' AndAlso skips the order check while the low limit is empty, so CDbl is never called
            ' on empty text. With a low limit of 10, a high limit of 5 turns red.
            If CDbl(TxtHlimit_evmser.Text) > CDbl(TxtHlimitlock_evmser.Text) Or CDbl(TxtHlimit_evmser.Text) < CDbl(TxtLlimitlock_evmser.Text) Or (TxtLlimit_evmser.Text <> "" AndAlso CDbl(TxtHlimit_evmser.Text) < CDbl(TxtLlimit_evmser.Text)) Then
                TxtHlimit_evmser.BackColor = Color.Red
                Exit Sub
            End If
            TxtHlimit_evmser.BackColor = Color.White
        Catch Obj As Exception
            TxtHlimit_evmser.BackColor = Color.Red
        End Try

    End Sub

    ''' <summary>
    ''' When the lock value changes, the high limit is checked again against the lock range. An
    ''' empty limit is left to its own check; non-numeric text turns red through the Catch.
    ''' </summary>
    Private Sub TxtHlimitlock_evmser_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtHlimitlock_evmser.TextChanged
        If TxtHlimit_evmser.Text = "" Then Exit Sub
        Try
            If CDbl(TxtHlimit_evmser.Text) > CDbl(TxtHlimitlock_evmser.Text) Or CDbl(TxtHlimit_evmser.Text) < CDbl(TxtLlimitlock_evmser.Text) Then
                TxtHlimit_evmser.BackColor = Color.Red
                Exit Sub
            End If
            TxtHlimit_evmser.BackColor = Color.White
        Catch Obj As Exception
            TxtHlimit_evmser.BackColor = Color.Red
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same filter as the resistance field but keeps the minus (45), so the low limit may
    ''' be negative. Backspace (8) and Ctrl+V (22) pass through.
    ''' </summary>
    Private Sub TxtLlimit_evmser_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtLlimit_evmser.KeyPress
        Dim key As Short
        key = Asc(e.KeyChar)
        '44=","
        '46="."
        If key = 44 Or key = 46 Then key = sep
        If key = sep And InStr(TxtLlimit_evmser.Text, sepstr) > 0 Then key = 0
        If key < 44 Or key > 57 Or key = 47 Then
            If key <> 8 Then
                If key <> 22 Then key = 0
            End If
        End If
        e.KeyChar = Chr(key)
    End Sub

    ''' <summary>
    ''' Checks the low reference against the low limit plus or minus x. For example, with a low
    ''' limit of 0 and Gradi 0 the accepted range is -10 to 10, so "-15" turns red. Both limits must
    ''' be filled in before any range check is made.
    ''' </summary>
    Private Sub TxtCorrErr_TrefL_evmser_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCorrErr_TrefL_evmser.TextChanged
        If RBtn_Nocorr_evmser.Checked Then Exit Sub
        If TxtCorrErr_TrefL_evmser.Text = "" Or TxtCorrErr_TrefL_evmser.Text = "-" Or TxtCorrErr_TrefL_evmser.Text = "-" Then
            TxtCorrErr_TrefL_evmser.BackColor = Color.Red
            Exit Sub
        End If
        If InStr(TxtCorrErr_TrefL_evmser.Text, "-") > 1 Then
            TxtCorrErr_TrefL_evmser.BackColor = Color.Red
            Exit Sub
        Else
            If Len(TxtCorrErr_TrefL_evmser.Text) = 1 And Mid(TxtCorrErr_TrefL_evmser.Text, 1, 1) = sepstr Then
                TxtCorrErr_TrefL_evmser.Text = ""
                Exit Sub
            End If
            If TxtCorrErr_TrefL_evmser.Text = "" Then Exit Sub
            If TxtLlimit_evmser.Text = "" Or TxtHlimit_evmser.Text = "" Then Exit Sub
            Dim numdec() As String
            Dim x As Double
            Try
                numdec = Split(TxtCorrErr_TrefL_evmser.Text, sepstr)
                If numdec.Length > 1 Then
                    If Gradi = 0 Or Gradi = 1 Then
                        If numdec(1) <> "" And Len(numdec(1)) > 2 Then
                            TxtCorrErr_TrefL_evmser.Text = Mid(TxtCorrErr_TrefL_evmser.Text, 1, Len(TxtCorrErr_TrefL_evmser.Text) - 1)
                            TxtCorrErr_TrefL_evmser.SelectionStart = TxtCorrErr_TrefL_evmser.Text.Length
                            Exit Sub
                        End If
                    ElseIf Gradi = 2 Then
                        If numdec(1) <> "" And Len(numdec(1)) > 2 Then
                            TxtCorrErr_TrefL_evmser.Text = Mid(TxtCorrErr_TrefL_evmser.Text, 1, Len(TxtCorrErr_TrefL_evmser.Text) - 1)
                            TxtCorrErr_TrefL_evmser.SelectionStart = TxtCorrErr_TrefL_evmser.Text.Length
                            Exit Sub
                        End If
                    End If
                End If
                If Gradi = 0 Then x = 10
                If Gradi = 1 Then x = 18
                If Gradi = 2 Then x = 10
                If TxtCorrErr_TrefL_evmser.Text < CDbl(TxtLlimit_evmser.Text) - x Or TxtCorrErr_TrefL_evmser.Text > CDbl(TxtLlimit_evmser.Text) + x Then TxtCorrErr_TrefL_evmser.BackColor = Color.Red : Exit Sub
                TxtCorrErr_TrefL_evmser.BackColor = Color.White
            Catch Obj As Exception
                TxtCorrErr_TrefL_evmser.BackColor = Color.Red
            End Try
        End If
    End Sub
End Class
