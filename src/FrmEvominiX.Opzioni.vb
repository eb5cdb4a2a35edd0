' Handles input events for the options controls of the EvominiX form. It validates and filters
' typing in the lower-temperature correction box, swaps the inverted output limits, and blocks
' typing in drop-down lists. It also switches the interface language. The temperature check
' converts the correction, reference and limit values to thousandths of kelvin according to Gradi
' before comparing them. It relies on shared state: the sepstr/sep separator, the Unitmeaschange
' flag and the saltaComini guard.
Imports System.IO.Ports


Partial Public Class FrmEvominiX
    Inherits System.Windows.Forms.Form


    Private Sub TxtCorrErr_TL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCorrErr_TL.TextChanged

        Try
            ' While Unitmeaschange is set, validation is skipped, so boxes rewritten in bulk are
            ' not coloured mid-change.
            If Unitmeaschange Then Exit Sub
            If TxtCorrErr_TL.Text = "" Or TxtCorrErr_TL.Text = "-" Or TxtCorrErr_TrefL.Text = "-" Then
                TxtCorrErr_TL.BackColor = Color.Red
                Exit Sub
            ElseIf Len(TxtCorrErr_TL.Text) = 1 And Mid(TxtCorrErr_TL.Text, 1, 1) = sepstr Then
                TxtCorrErr_TL.Text = ""
                Exit Sub
            ElseIf txtLlimit.Text = "" Or txtHlimit.Text = "" Then
                Exit Sub
            End If
            Dim cArr() As String = Split(TxtCorrErr_TL.Text, sepstr)

            ' For Gradi 0, 1 and 2, a third decimal digit is rejected by dropping the last
            ' character and moving the caret back to the end.
            If cArr.Length > 1 Then
                If Gradi = 0 Or Gradi = 1 Then
                    If cArr(1) <> "" And Len(cArr(1)) > 2 Then
                        TxtCorrErr_TL.Text = Mid(TxtCorrErr_TL.Text, 1, Len(TxtCorrErr_TL.Text) - 1)
                        TxtCorrErr_TL.SelectionStart = TxtCorrErr_TL.Text.Length
                        Exit Sub
                    End If
                ElseIf Gradi = 2 Then
                    If cArr(1) <> "" And Len(cArr(1)) > 2 Then
                        TxtCorrErr_TL.Text = Mid(TxtCorrErr_TL.Text, 1, Len(TxtCorrErr_TL.Text) - 1)
                        TxtCorrErr_TL.SelectionStart = TxtCorrErr_TL.Text.Length
                        Exit Sub
                    End If
                End If
            End If
            ' Any text CDbl cannot parse throws here, and the Catch block marks the box red.
            Dim TL As Double = CDbl(TxtCorrErr_TL.Text), TLREF As Double = CDbl(TxtCorrErr_TrefL.Text), H As Double = CDbl(txtHlimit.Text), L As Double = CDbl(txtLlimit.Text)

            If Gradi = 0 Then

                ' Example for Gradi 0: TL 25.5 becomes 298.65 × 1000 = 298650, and TLREF 22
                ' becomes 295150. Their difference of 3500 lies inside the 5000 band.
                L = Math.Round(L + 273.15, 2, MidpointRounding.AwayFromZero) * 1000
                H = Math.Round(H + 273.15, 2, MidpointRounding.AwayFromZero) * 1000
                TL = Math.Round(TL + 273.15, 2, MidpointRounding.AwayFromZero) * 1000
                TLREF = Math.Round(TLREF + 273.15, 2, MidpointRounding.AwayFromZero) * 1000
            ElseIf Gradi = 1 Then

                L = Math.Round(((L - 32) * (5 / 9) + 273.15), 2, MidpointRounding.AwayFromZero) * 1000
                H = Math.Round(((H - 32) * (5 / 9) + 273.15), 2, MidpointRounding.AwayFromZero) * 1000
                TL = Math.Round(((TL - 32) * (5 / 9) + 273.15), 2, MidpointRounding.AwayFromZero) * 1000
                TLREF = Math.Round(((TLREF - 32) * (5 / 9) + 273.15), 2, MidpointRounding.AwayFromZero) * 1000
            ElseIf Gradi = 2 Then

                L = Math.Round((L), 2, MidpointRounding.AwayFromZero) * 1000
                H = Math.Round((H), 2, MidpointRounding.AwayFromZero) * 1000
                TL = Math.Round(TL, 2, MidpointRounding.AwayFromZero) * 1000
                TLREF = Math.Round(TLREF, 2, MidpointRounding.AwayFromZero) * 1000
            End If
            'deveessere entro 5 gradi
            If TL < TLREF - 5000 Or TL > TLREF + 5000 And TLREF < TL - 5000 Or TLREF > TL + 5000 Then
                TxtCorrErr_TL.BackColor = Color.Red
            Else
                TxtCorrErr_TL.BackColor = Color.White
                ' The reference box is turned white only when the reference also lies within 5000
                ' of the lower limit.
                If Not (TLREF > L + 5000 Or TLREF < L - 5000) Then TxtCorrErr_TrefL.BackColor = Color.White
            End If
        Catch
            ' Any failure while validating leaves the box red instead of raising an error.
            TxtCorrErr_TL.BackColor = Color.Red
        End Try
    End Sub

    Private Sub TxtCorrErr_TL_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCorrErr_TL.KeyPress

        Dim key As Short = Asc(e.KeyChar)
        ' Comma and period are both mapped to the separator code. A second separator is rejected.
        ' Otherwise only codes 44 to 57 except 47 pass, plus backspace (8) and Ctrl+V (22). A
        ' rejected key becomes Chr(0) and is not typed.
        If key = 44 Or key = 46 Then key = sep
        If key = sep And InStr(TxtCorrErr_TL.Text, sepstr) > 0 Then
            key = 0
        ElseIf ((key < 44) Or (key > 57) Or (key = 47)) Then
            If key <> 8 And key <> 22 Then key = 0
        End If
        e.KeyChar = Chr(key)

        Exit Sub


    End Sub

    Private Sub CheckOutinv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkOutinv.CheckedChanged
        ' When checked, the low and high output values are swapped from 4/20 to 20/4.
        If checkOutinv.Checked = True Then
            txtLoutinv.Text = 20
            txtHoutinv.Text = 4
        Else
            txtLoutinv.Text = 4
            txtHoutinv.Text = 20
        End If
    End Sub
    Private Sub CmbSensorwire_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbSensorwire.KeyPress
        ' Replacing every typed character with Chr(0) means the value can change only through list
        ' selection.
        Dim key As Short = 0

        e.KeyChar = Chr(key)
    End Sub

    Private Sub Cmbfilter_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbfilter.KeyPress
        Dim key As Short = 0

        e.KeyChar = Chr(key)
    End Sub

    Private Sub CmbSensortype_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbSensortype.KeyPress
        Dim key As Short = 0
        e.KeyChar = Chr(key)

    End Sub
    Private Sub CmbLingua_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbLingua.SelectedIndexChanged

        ' The saltaComini flag guards against re-entry while the form is retranslated. It is
        ' cleared at the end.
        If saltaComini Then Exit Sub
        saltaComini = True

        FrmPrincipale.ToolStripStatusLabel.Text = "          "


        Dim selezione As Short

        ' Records which of the three range messages the label shows, so the same message is put
        ' back after translation. If none matches, selezione stays 0 and the minimum message is
        ' shown.
        If mexValmaxminout = LblRangeEvmx.Text Then
            selezione = 2
        ElseIf mexValmaxout = LblRangeEvmx.Text Then
            selezione = 1
        ElseIf mexValminout = LblRangeEvmx.Text Then
            selezione = 0
        End If

        ' Indexes other than 0 and 1 leave Lingua unchanged, but it is still saved.
        If CmbLingua.SelectedIndex = 0 Then
            'it
            Lingua = 0
        ElseIf CmbLingua.SelectedIndex = 1 Then
            'uk
            Lingua = 1
        End If
        My.Settings.Lingua_Set = Lingua
        My.Settings.Save()

        TxtTemponline.Text = ""
        Txtstato.Text = ""
        Txtlooponline.Text = ""
        EvominiXFunction.Translateevominix()

        If selezione = 2 Then
            LblRangeEvmx.Text = mexValmaxminout
        ElseIf selezione = 1 Then
            LblRangeEvmx.Text = mexValmaxout
        ElseIf selezione = 0 Then
            LblRangeEvmx.Text = mexValminout
        End If

        ' The COM port label is rewritten from Comport after translation.
        FrmPrincipale.lblsetcom.Text = Comport
        saltaComini = False
        Refresh()
    End Sub
End Class
