' Checks each numeric field of the IcFlow form as it is typed and keeps the form's theoretical
' values current. KeyPress handlers drop characters a field cannot hold. TextChanged handlers
' colour the box red when it is empty, does not parse as a number, or is out of range, and white
' otherwise. Most TextChanged handlers call CalcoliTeo before the range check, so every non-empty
' edit recomputes. On closing, the user is asked whether to save; the answer either ends the
' program, keeps the form open, or writes the semicolon record built by RecordIcFlow to a .plt
' file chosen in a save dialog.
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Drawing

Partial Public Class frmIcFlow
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The zero value must lie between MinZeroicf and MaxZeroicf. When the full-scale box is
    ''' filled, zero must also not exceed it: zero 10 with full scale 5 turns red. Only this box is
    ''' recoloured; the full-scale box keeps its old colour until it is edited itself. StartIcflow
    ''' skips all checks while it is True.
    ''' </summary>
    Friend Sub TxtzeroIcf_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtzeroIcf.TextChanged
        If StartIcflow = True Then Exit Sub
        ' An empty box is marked red without parsing, because CDbl("") would throw.
        If TxtzeroIcf.Text = "" Then
            TxtzeroIcf.BackColor = Color.Red

        Else
            ' With no full scale to compare against, only the fixed bounds are checked.
            If TxtFondoIcf.Text = "" Then
                Try
                    If CDbl(TxtzeroIcf.Text) < MinZeroicf Or
                    CDbl(TxtzeroIcf.Text) > MaxZeroicf Then
                        TxtzeroIcf.BackColor = Color.Red

                    Else
                        TxtzeroIcf.BackColor = Color.White
                    End If

                Catch
                    TxtzeroIcf.BackColor = Color.Red
                End Try
            Else
                Try
                    If CDbl(TxtzeroIcf.Text) < MinZeroicf Or
                    CDbl(TxtzeroIcf.Text) > MaxZeroicf Or
                    CDbl(TxtzeroIcf.Text) > CDbl(TxtFondoIcf.Text) Then
                        TxtzeroIcf.BackColor = Color.Red

                    Else
                        TxtzeroIcf.BackColor = Color.White
                    End If

                Catch
                End Try
            End If

        End If

    End Sub

    ''' <summary>
    ''' Accepts only digits 0-9, backspace (8) and Ctrl+V (22). Setting KeyChar to Chr(0) discards
    ''' the key. Pasted text bypasses this filter, and if it is not numeric the TextChanged
    ''' handler's CDbl throws and the box turns red.
    ''' </summary>
    Private Sub TxtzeroIcf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtzeroIcf.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii < 48 Or KeyAscii > 57 Then
            If KeyAscii <> 8 And KeyAscii <> 22 Then KeyAscii = 0
        End If
        e.KeyChar = Chr(KeyAscii)
    End Sub


    ''' <summary>
    ''' Checks the full-scale value against MinFondoicf and against an upper bound that depends on
    ''' the output type. It must also not be below the zero value when that box is filled.
    ''' </summary>
    Friend Sub TxtFondoIcf_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFondoIcf.TextChanged

        If StartIcflow = True Then Exit Sub


        If TxtFondoIcf.Text = "" Then


            TxtFondoIcf.BackColor = Color.Red

        Else


            If TxtzeroIcf.Text = "" Then
                Try
                    ' For any output type except index 0, the upper bound is the fixed 60000, not
                    ' MaxFondoicf. For example, 50000 is accepted here even if MaxFondoicf is
                    ' smaller.
                    If CmbTipooutIcf.SelectedIndex <> 0 Then
                        If CDbl(TxtFondoIcf.Text) < MinFondoicf Or
                          CDbl(TxtFondoIcf.Text) > 60000 Then
                            TxtFondoIcf.BackColor = Color.Red
                        Else
                            TxtFondoIcf.BackColor = Color.White
                        End If
                    Else
                        If CDbl(TxtFondoIcf.Text) < MinFondoicf Or
                          CDbl(TxtFondoIcf.Text) > MaxFondoicf Then
                            TxtFondoIcf.BackColor = Color.Red
                        Else
                            TxtFondoIcf.BackColor = Color.White
                        End If
                    End If

                Catch
                    TxtFondoIcf.BackColor = Color.Red
                End Try
            Else

                Try
                    If CmbTipooutIcf.SelectedIndex <> 0 Then
                        If CDbl(TxtFondoIcf.Text) < MinFondoicf Or
                        CDbl(TxtzeroIcf.Text) > CDbl(TxtFondoIcf.Text) Or
                          CDbl(TxtFondoIcf.Text) > 60000 Then
                            TxtFondoIcf.BackColor = Color.Red
                        Else
                            TxtFondoIcf.BackColor = Color.White
                        End If
                    Else
                        If CDbl(TxtFondoIcf.Text) < MinFondoicf Or
                        CDbl(TxtFondoIcf.Text) > MaxFondoicf Or
                        CDbl(TxtzeroIcf.Text) > CDbl(TxtFondoIcf.Text) Then
                            TxtFondoIcf.BackColor = Color.Red
                        Else
                            TxtFondoIcf.BackColor = Color.White
                        End If
                    End If
                Catch
                    TxtFondoIcf.BackColor = Color.Red
                End Try
            End If
        End If
    End Sub

    Private Sub TxtFondoIcf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtFondoIcf.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii < 48 Or KeyAscii > 57 Then
            If KeyAscii <> 8 And KeyAscii <> 22 Then KeyAscii = 0
        End If
        e.KeyChar = Chr(KeyAscii)
    End Sub


    ''' <summary>
    ''' CalcoliTeo runs before the range check, so a value outside 0.5 to 10 still triggers a
    ''' recalculation. Only an empty box skips it.
    ''' </summary>
    Private Sub TxtBarIcf_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBarIcf.TextChanged
        If TxtBarIcf.Text = "" Then
            TxtBarIcf.BackColor = Color.Red

        Else
            Call CalcoliTeo()
            Try
                If CDbl(TxtBarIcf.Text) < 0.5 Or
                    CDbl(TxtBarIcf.Text) > 10 Then
                    TxtBarIcf.BackColor = Color.Red

                Else
                    TxtBarIcf.BackColor = Color.White
                End If
            Catch
                TxtBarIcf.BackColor = Color.Red
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Both comma (44) and period (46) are turned into sep, so either key types the separator. The
    ''' separator is refused if sepstr is already in the text, which allows a single decimal point.
    ''' Other keys outside 44-57 are dropped, along with slash (47) and then minus (45), except
    ''' backspace and Ctrl+V.
    ''' </summary>
    Private Sub TxtBarIcf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtBarIcf.KeyPress
        Dim KeyAscii As Short
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 44 Or KeyAscii = 46 Then
            KeyAscii = sep
        End If
        If KeyAscii = sep And InStr(TxtBarIcf.Text, sepstr) > 0 Then
            KeyAscii = 0
        Else
            If KeyAscii < 44 Or KeyAscii > 57 Or KeyAscii = 47 Then
                If KeyAscii <> 8 And KeyAscii <> 22 Then KeyAscii = 0
            End If
            If KeyAscii = 45 Then KeyAscii = 0

        End If
        e.KeyChar = Chr(KeyAscii)

    End Sub


    ''' <summary>
    ''' Same pattern as the pressure box: recalculate on any non-empty text, then require 0 to 6.
    ''' </summary>
    Private Sub TxtKiIcf_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKiIcf.TextChanged
        If TxtKiIcf.Text = "" Then
            TxtKiIcf.BackColor = Color.Red

        Else
            Call CalcoliTeo()
            Try
                If CDbl(TxtKiIcf.Text) < 0.0 Or
                CDbl(TxtKiIcf.Text) > 6 Then
                    TxtKiIcf.BackColor = Color.Red

                Else
                    TxtKiIcf.BackColor = Color.White
                End If
            Catch
                TxtKiIcf.BackColor = Color.Red
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same decimal filter as the pressure box: one separator, no minus, digits only.
    ''' </summary>
    Private Sub TxtKiIcf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtKiIcf.KeyPress
        Dim KeyAscii As Short
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 44 Or KeyAscii = 46 Then
            KeyAscii = sep
        End If
        If KeyAscii = sep And InStr(TxtKiIcf.Text, sepstr) > 0 Then
            KeyAscii = 0
        Else
            If KeyAscii < 44 Or KeyAscii > 57 Or KeyAscii = 47 Then
                If KeyAscii <> 8 And KeyAscii <> 22 Then KeyAscii = 0
            End If
            If KeyAscii = 45 Then KeyAscii = 0

        End If
        e.KeyChar = Chr(KeyAscii)

    End Sub

    ''' <summary>
    ''' The accepted range here is 0 to 0.5.
    ''' </summary>
    Private Sub TxtguadagnoIcf_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtguadagnoIcf.TextChanged
        If TxtguadagnoIcf.Text = "" Then
            TxtguadagnoIcf.BackColor = Color.Red

        Else
            Call CalcoliTeo()
            Try
                If CDbl(TxtguadagnoIcf.Text) < 0.0 Or
                CDbl(TxtguadagnoIcf.Text) > 0.5 Then
                    TxtguadagnoIcf.BackColor = Color.Red

                Else
                    TxtguadagnoIcf.BackColor = Color.White
                End If
            Catch
                TxtguadagnoIcf.BackColor = Color.Red
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same decimal filter as the pressure box.
    ''' </summary>
    Private Sub TxtguadagnoIcf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtguadagnoIcf.KeyPress
        Dim KeyAscii As Short
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 44 Or KeyAscii = 46 Then
            KeyAscii = sep
        End If
        If KeyAscii = sep And InStr(TxtguadagnoIcf.Text, sepstr) > 0 Then
            KeyAscii = 0
        Else
            If KeyAscii < 44 Or KeyAscii > 57 Or KeyAscii = 47 Then
                If KeyAscii <> 8 And KeyAscii <> 22 Then KeyAscii = 0
            End If
            If KeyAscii = 45 Then KeyAscii = 0

        End If
        e.KeyChar = Chr(KeyAscii)

    End Sub

    ''' <summary>
    ''' The accepted range here is 0 to 1.
    ''' </summary>
    Private Sub TxtOffsetIcf_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtOffsetIcf.TextChanged
        If TxtOffsetIcf.Text = "" Then
            TxtOffsetIcf.BackColor = Color.Red

        Else
            Call CalcoliTeo()
            Try
                If CDbl(TxtOffsetIcf.Text) < 0.0 Or
                      CDbl(TxtOffsetIcf.Text) > 1 Then
                    TxtOffsetIcf.BackColor = Color.Red

                Else
                    TxtOffsetIcf.BackColor = Color.White
                End If
            Catch
                TxtOffsetIcf.BackColor = Color.Red
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same decimal filter as the pressure box.
    ''' </summary>
    Private Sub TxtOffsetIcf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtOffsetIcf.KeyPress
        Dim KeyAscii As Short
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 44 Or KeyAscii = 46 Then
            KeyAscii = sep
        End If
        If KeyAscii = sep And InStr(TxtOffsetIcf.Text, sepstr) > 0 Then
            KeyAscii = 0
        Else
            If KeyAscii < 44 Or KeyAscii > 57 Or KeyAscii = 47 Then
                If KeyAscii <> 8 And KeyAscii <> 22 Then KeyAscii = 0
            End If
            If KeyAscii = 45 Then KeyAscii = 0

        End If
        e.KeyChar = Chr(KeyAscii)

    End Sub


    ''' <summary>
    ''' Because values under 50 already fail, the effective range is 50 to 60000, and the negative
    ''' test never decides the result.
    ''' </summary>
    Private Sub TxtDiamHIcf_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDiamHIcf.TextChanged
        If TxtDiamHIcf.Text = "" Then
            TxtDiamHIcf.BackColor = Color.Red

        Else
            Call CalcoliTeo()
            Try
                If CDbl(TxtDiamHIcf.Text) < 0 Or
                CDbl(TxtDiamHIcf.Text) > 60000 Or
                CDbl(TxtDiamHIcf.Text) < 50 Then
                    TxtDiamHIcf.BackColor = Color.Red

                Else
                    TxtDiamHIcf.BackColor = Color.White
                End If
            Catch
                TxtDiamHIcf.BackColor = Color.Red
            End Try
        End If
    End Sub
    ''' <summary>
    ''' This filter lets comma, minus, period and digits through (44-57 except 47), with no
    ''' single-separator rule. A typed minus gives a negative value that the range check then marks
    ''' red.
    ''' </summary>
    Private Sub TxtDiamHIcf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDiamHIcf.KeyPress
        Dim KeyAscii As Short
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii < 44 Or KeyAscii > 57 Or KeyAscii = 47 Then
            If KeyAscii <> 8 And KeyAscii <> 22 Then KeyAscii = 0
        End If
        e.KeyChar = Chr(KeyAscii)
    End Sub

    ''' <summary>
    ''' The accepted range here is 0.1 to 6000.
    ''' </summary>
    Private Sub TxtScabIcf_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtScabIcf.TextChanged
        If TxtScabIcf.Text = "" Then
            TxtScabIcf.BackColor = Color.Red

        Else
            Call CalcoliTeo()
            Try
                If CDbl(TxtScabIcf.Text) < 0.1 Or
                CDbl(TxtScabIcf.Text) > 6000 Then
                    TxtScabIcf.BackColor = Color.Red

                Else
                    TxtScabIcf.BackColor = Color.White
                End If
            Catch
                TxtScabIcf.BackColor = Color.Red
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same decimal filter as the pressure box.
    ''' </summary>
    Private Sub TxtScabIcf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtScabIcf.KeyPress
        Dim KeyAscii As Short
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii = 44 Or KeyAscii = 46 Then
            KeyAscii = sep
        End If
        If KeyAscii = sep And InStr(TxtScabIcf.Text, sepstr) > 0 Then
            KeyAscii = 0
        Else
            If KeyAscii < 44 Or KeyAscii > 57 Or KeyAscii = 47 Then
                If KeyAscii <> 8 And KeyAscii <> 22 Then KeyAscii = 0
            End If
            If KeyAscii = 45 Then KeyAscii = 0

        End If
        e.KeyChar = Chr(KeyAscii)

    End Sub

    ''' <summary>
    ''' Does nothing until a duct type is chosen (index -1). Duct type 0 always leaves the box white
    ''' without recalculating, whatever it contains. Other types require 50 to 60000.
    ''' </summary>
    Private Sub TxtBaseIcf_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBaseIcf.TextChanged
        If CmbCondottoIcf.SelectedIndex = -1 Then Exit Sub
        If CmbCondottoIcf.SelectedIndex = 0 Then
            TxtBaseIcf.BackColor = Color.White
        Else
            If TxtBaseIcf.Text = "" Then
                TxtBaseIcf.BackColor = Color.Red

            Else
                Call CalcoliTeo()
                Try
                    If CDbl(TxtBaseIcf.Text) < 0 Or
                        CDbl(TxtBaseIcf.Text) > 60000 Or
                        CDbl(TxtBaseIcf.Text) < 50 Then
                        TxtBaseIcf.BackColor = Color.Red

                    Else
                        TxtBaseIcf.BackColor = Color.White
                    End If
                Catch
                    TxtBaseIcf.BackColor = Color.Red
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same loose filter as the other diameter box: digits, comma, period and minus are all
    ''' allowed.
    ''' </summary>
    Private Sub TxtBaseIcf_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtBaseIcf.KeyPress
        Dim KeyAscii As Short
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii < 44 Or KeyAscii > 57 Or KeyAscii = 47 Then
            If KeyAscii <> 8 And KeyAscii <> 22 Then KeyAscii = 0
        End If
        e.KeyChar = Chr(KeyAscii)

    End Sub

    ''' <summary>
    ''' Opens the graph form modally and returns only when it is closed.
    ''' </summary>
    Private Sub BtnOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FrmGraficoIcf.ShowDialog()
    End Sub

    ''' <summary>
    ''' MsgBox returns 7 for No, 2 for Cancel and 6 for Yes. No with Newtamplate set lets the form
    ''' close unsaved; No otherwise ends the whole program at once. Cancel keeps the form open and
    ''' clears Newtamplate. Yes falls through to the save dialog; cancelling that dialog lets the
    ''' form close without writing anything.
    ''' </summary>
    Private Sub FrmIcFlow_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' The dialog is created up front, so every exit path below disposes it.
        Dim CG As New SaveFileDialog


        Dim rispose = MsgBox(msgsalvaconfigevmx, MsgBoxStyle.YesNoCancel, MsgboxTitle)
        If rispose = 7 Then
            If Newtamplate Then
                CG.Dispose()
                Exit Sub
            End If
            End
        ElseIf rispose = 2 Then
            ' Setting Cancel stops the form from closing.
            e.Cancel = True
            Newtamplate = False
            CG.Dispose()
            Exit Sub
        End If

        ' CreateDirectory builds every missing parent folder. Creating the full IcFlow path here
        ' also covers the case checked next.
        If Not Directory.Exists(pathwrite & "\ConfigEvoPlatform") Then
            Directory.CreateDirectory(pathwrite & "\ConfigEvoPlatform\IcFlow")
        End If

        If Not Directory.Exists(pathwrite & "\ConfigEvoPlatform\IcFlow") Then
            Directory.CreateDirectory(pathwrite & "\ConfigEvoPlatform\IcFlow")
        End If

        CG.InitialDirectory = pathwrite & "\ConfigEvoPlatform\IcFlow\"
        CG.Filter = "Tutti i file (*.plt)|*.plt"
        ' The suggested file name includes the serial number text, so each device gets its own
        ' default file.
        CG.FileName = "IcFlow_" & TxtsnIcf.Text

        If CG.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' datiAll is a shared field, set here from the same record that RecordIcFlow also
            ' stores into it.
            datiAll = RecordIcFlow()
            ScriviConfigurazione(CG.FileName, datiAll)
            ' After a successful save, the program ends unless Newtamplate is set. In that case
            ' the form simply closes.
            If Newtamplate = 0 Then End
        End If
        CG.Dispose()
    End Sub

    ''' <summary>The configuration record (.plt) of the form, as the closing and File › Salva write it.</summary>
    Public Function RecordIcFlow() As String
        ' The record is a header followed by 15 fields, each ending in ";" so the string also ends
        ' with one. The position of each field is its only identifier, so reordering or inserting
        ' lines changes where every later value is stored.
        datiAll = "Config IcFlow;"

        ' Combo indexes are stored as integers, -1 when nothing is selected.
        datiAll = datiAll & CmbTipooutIcf.SelectedIndex & ";" 'tipo di unità

        ' Text boxes are stored exactly as shown, including whatever decimal separator the user
        ' typed and any empty value.
        datiAll = datiAll & TxtzeroIcf.Text & ";"

        datiAll = datiAll & TxtFondoIcf.Text & ";"

        datiAll = datiAll & TxtguadagnoIcf.Text & ";" 'guadagno


        datiAll = datiAll & TxtOffsetIcf.Text & ";"

        datiAll = datiAll & TxtPfteoIcf.Text & ";"

        datiAll = datiAll & TxtPfutenteIcf.Text & ";"

        datiAll = datiAll & TxtBarIcf.Text & ";"

        datiAll = datiAll & TxtKiIcf.Text & ";"

        ' The duct type is stored before the dimensions; at index 0 the base value is kept but not
        ' validated.
        datiAll = datiAll & CmbCondottoIcf.SelectedIndex & ";"

        datiAll = datiAll & TxtDiamHIcf.Text & ";"

        datiAll = datiAll & TxtScabIcf.Text & ";"

        datiAll = datiAll & TxtBaseIcf.Text & ";"

        datiAll = datiAll & TxtDiameqIcf.Text & ";"

        datiAll = datiAll & TxtSezIcf.Text & ";"

        Return datiAll
    End Function

    ''' <summary>
    ''' Shows the graph form modally; this is the handler bound to the online button.
    ''' </summary>
    Private Sub BtnOnline_icf_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOnline_icf.Click
        FrmGraficoIcf.ShowDialog()
    End Sub

    ''' <summary>
    ''' Skipped while saltaComini is set. A lone "-" is treated like empty because the filter allows
    ''' minus and CDbl("-") would fail. The accepted range is MinTworkicf to MaxTworkicf.
    ''' </summary>
    Private Sub TxtTlavoro_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTlavoro.TextChanged
        If saltaComini Then Exit Sub
        If TxtTlavoro.Text = "" Or TxtTlavoro.Text = "-" Then
            TxtTlavoro.BackColor = Color.Red
        Else
            Call CalcoliTeo()
            Try
                If CDbl(TxtTlavoro.Text) < MinTworkicf Or
                    CDbl(TxtTlavoro.Text) > MaxTworkicf Then
                    TxtTlavoro.BackColor = Color.Red
                Else
                    TxtTlavoro.BackColor = Color.White
                End If
            Catch
                TxtTlavoro.BackColor = Color.Red
            End Try

        End If

    End Sub

    ''' <summary>
    ''' On leaving an empty box, a default is filled in for unit index 0, 1 or 2. Any other index
    ''' leaves it empty. Assigning Text fires TextChanged, which recalculates and recolours the box.
    ''' </summary>
    Private Sub TxtTlavoro_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTlavoro.LostFocus
        If Cmbunit.SelectedIndex = 0 Then
            If TxtTlavoro.Text = "" Then
                TxtTlavoro.Text = "25"
            End If
        ElseIf Cmbunit.SelectedIndex = 1 Then
            If TxtTlavoro.Text = "" Then
                TxtTlavoro.Text = "77"
            End If
        ElseIf Cmbunit.SelectedIndex = 2 Then
            If TxtTlavoro.Text = "" Then
                TxtTlavoro.Text = "298"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Like the zero filter, but minus is also allowed, at any position. Text such as "1-2" fails
    ''' CDbl in TextChanged and turns red.
    ''' </summary>
    Private Sub TxtTlavoro_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtTlavoro.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        If KeyAscii < 48 Or KeyAscii > 57 Then
            If KeyAscii <> 8 And KeyAscii <> 22 And KeyAscii <> 45 Then KeyAscii = 0
        End If
        e.KeyChar = Chr(KeyAscii)
    End Sub

    ''' <summary>
    ''' Rewrites a numeric value with one integer digit and four decimals, using a pattern built
    ''' with sepstr, so 0.25 is shown as 0.2500. Assigning Text fires TextChanged again, which
    ''' recalculates once more. Non-numeric text is left untouched.
    ''' </summary>
    Private Sub TxtguadagnoIcf_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtguadagnoIcf.LostFocus
        If IsNumeric(TxtguadagnoIcf.Text) Then TxtguadagnoIcf.Text = Format(CDbl(TxtguadagnoIcf.Text), "0" & sepstr & "0000")
    End Sub

    Private Sub TxtOffsetIcf_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtOffsetIcf.LostFocus
        If IsNumeric(TxtOffsetIcf.Text) Then TxtOffsetIcf.Text = Format(CDbl(TxtOffsetIcf.Text), "0" & sepstr & "0000")
    End Sub

    ''' <summary>
    ''' Four decimals, as for the gain.
    ''' </summary>
    Private Sub TxtKiIcf_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKiIcf.LostFocus
        If IsNumeric(TxtKiIcf.Text) Then TxtKiIcf.Text = Format(CDbl(TxtKiIcf.Text), "0" & sepstr & "0000")
    End Sub

    ''' <summary>
    ''' Three decimals here.
    ''' </summary>
    Private Sub TxtBarIcf_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBarIcf.LostFocus
        If IsNumeric(TxtBarIcf.Text) Then TxtBarIcf.Text = Format(CDbl(TxtBarIcf.Text), "0" & sepstr & "000")
    End Sub

    ''' <summary>
    ''' One decimal here, so finer input is rounded when focus leaves the box.
    ''' </summary>
    Private Sub TxtScabIcf_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtScabIcf.LostFocus
        If IsNumeric(TxtScabIcf.Text) Then TxtScabIcf.Text = Format(CDbl(TxtScabIcf.Text), "0" & sepstr & "0")
    End Sub

    ''' <summary>
    ''' Builds the tooltip when the mouse is released over the label, using the shared ToolTip1 of
    ''' FrmEvominiSer. Lingua 0 selects the Italian texts and 1 the English; any other value leaves
    ''' the tooltip unchanged. Output type 0 reports the maximum speed VelMax. Type 1 gives the
    ''' mass-flow text, and every other type the volumetric text, both ending with the unit label's
    ''' current text.
    ''' </summary>
    Private Sub LblMaxfs_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LblMaxfs.MouseUp
        If Lingua = 0 Then
            If CmbTipooutIcf.SelectedIndex = 0 Then
                FrmEvominiSer.ToolTip1.SetToolTip(LblMaxfs, "Massima velocità: " & VelMax & "m/s")

            ElseIf CmbTipooutIcf.SelectedIndex = 1 Then
                FrmEvominiSer.ToolTip1.SetToolTip(LblMaxfs, "Massima portata massica calcolata alla velocità puntale di " & VelMax & "m/s Il dispositivo può gestire fino a 60000" & LblFondounitIcf.Text)

            Else
                FrmEvominiSer.ToolTip1.SetToolTip(LblMaxfs, "Massima portata volumetrica calcolata alla velocità puntale di " & VelMax & "m/s Il dispositivo può gestire fino a 60000" & LblFondounitIcf.Text)

            End If

        ElseIf Lingua = 1 Then
            If CmbTipooutIcf.SelectedIndex = 0 Then
                FrmEvominiSer.ToolTip1.SetToolTip(LblMaxfs, "Max flow: " & VelMax & "m/s")

            ElseIf CmbTipooutIcf.SelectedIndex = 1 Then
                FrmEvominiSer.ToolTip1.SetToolTip(LblMaxfs, "Max mass flow calculated at " & VelMax & "m/s point-velocity. The device can manage a volume flow up to 60000" & LblFondounitIcf.Text)

            Else
                FrmEvominiSer.ToolTip1.SetToolTip(LblMaxfs, "Max volumetric flow calculated at " & VelMax & "m/s point-velocity. The device can manage a volume flow up to 60000" & LblFondounitIcf.Text)

            End If
        End If
    End Sub


End Class
