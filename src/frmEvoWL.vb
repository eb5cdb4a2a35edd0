' Reads sixteen 16-bit holding registers from a device through a Modbus read call and spreads the
' decoded values across this form's lists, text boxes and check boxes. The read handler shares the
' messaggio buffer and Address with the rest of the program. The decoding below assumes that
' buffer holds a read-holding-registers reply: a function-code byte, a byte count, then two bytes
' per register. The KeyPress handlers swallow typed characters, so the lists and the delay box
' change only through selection or a read.
Imports System.IO.File
Partial Public Class frmEvoWL
    Inherits System.Windows.Forms.Form

    Private Sub BtnLeggi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ListaCom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' non permetto di scrivere in listcom
    ''' </summary>
    Private Sub ListaCom_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Setting KeyChar to character 0 cancels the key, so the combo box text cannot be edited
        ' by typing. The Asc result is overwritten at once and does not affect the outcome.
        Dim KeyAscii As Short
        KeyAscii = Asc(e.KeyChar)
        KeyAscii = 0
        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub ListaIndRicev_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaIndRicev.SelectedIndexChanged

    End Sub

    Private Sub ListaIndRicev_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListaIndRicev.KeyPress
        Dim KeyAscii As Short
        ' Same key-swallowing as the other KeyPress handlers: Chr(0) replaces whatever was typed.
        KeyAscii = Asc(e.KeyChar)
        KeyAscii = 0
        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub ListaBR_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaBR.SelectedIndexChanged

    End Sub

    Private Sub ListaBR_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListaBR.KeyPress
        Dim KeyAscii As Short
        KeyAscii = Asc(e.KeyChar)
        KeyAscii = 0
        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub ListaParita_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaParita.SelectedIndexChanged

    End Sub

    Private Sub ListaParita_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListaParita.KeyPress
        Dim KeyAscii As Short
        KeyAscii = Asc(e.KeyChar)
        KeyAscii = 0
        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub ListaStopbit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaStopbit.SelectedIndexChanged

    End Sub

    Private Sub ListaStopbit_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListaStopbit.KeyPress
        Dim KeyAscii As Short
        KeyAscii = Asc(e.KeyChar)
        KeyAscii = 0
        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub TextTdelay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextTdelay.TextChanged

    End Sub

    Private Sub TextTdelay_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextTdelay.KeyPress
        Dim KeyAscii As Short
        ' For TextTdelay this means the delay value cannot be typed in and only changes when a
        ' read fills it.
        KeyAscii = Asc(e.KeyChar)
        KeyAscii = 0
        e.KeyChar = Chr(KeyAscii)
    End Sub

    Private Sub ButtonRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRead.Click

    End Sub

    Private Sub BtnLeggi_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeggi.Click
        Dim a As Integer
        Dim risultato, temp As String
        ' Disabling the tab container during the blocking read stops the user from starting
        ' another action. The request asks for 16 registers starting at register 0. The tab is
        ' re-enabled on both paths below.
        Tab.Enabled = False
        'Leggo parametri
        Modbus_Read_Holding_Register(messaggio, Address, 0, 16, "EvoWL")
        'leggo buffer
        If (messaggio(1) And &H80) Then     'attento errore lettura allora decido da solo

            ' In the error branch no editing control is enabled here, so they stay as they were
            ' until a good reply arrives.
            Tab.Enabled = True
        Else
            ' A reply without the 0x80 error bit in its function-code byte unlocks the read/write
            ' controls before the values are loaded.
            ButtonWrite.Enabled = True
            ListaIndRicev.Enabled = True
            ButtonReadIndRic.Enabled = True
            ButtonWriteIndRic.Enabled = True
            ListaBR.Enabled = True
            ButtonReadBR.Enabled = True
            ButtonWriteBR.Enabled = True
            ListaParita.Enabled = True
            ButtonReadParita.Enabled = True
            ButtonWriteParita.Enabled = True
            ListaStopbit.Enabled = True
            ButtonReadSB.Enabled = True
            ButtonWriteSB.Enabled = True
            TextTdelay.Enabled = True
            ButtonReadTdelay.Enabled = True
            ButtonWriteTdelay.Enabled = True
            ButtonReadfw.Enabled = True
            ButtonReadhw.Enabled = True
            ButtonReadsn.Enabled = True
            ButtonReadfwrf.Enabled = True
            ButtonReadhwrf.Enabled = True
            ButtonReadlotto.Enabled = True
            Check1Trasm.Enabled = True
            ButtonReadID1.Enabled = True
            ButtonWriteID1.Enabled = True
            Check2Trasm.Enabled = True
            ButtonReadID2.Enabled = True
            ButtonWriteID2.Enabled = True
            Check3Trasm.Enabled = True
            ButtonReadID3.Enabled = True
            ButtonWriteID3.Enabled = True
            Check4Trasm.Enabled = True
            ButtonReadID4.Enabled = True
            ButtonWriteID4.Enabled = True
            ' messaggio(2) is the reply byte count, so 16 registers give 32 and a runs 1, 3, ...,
            ' 31. Each register is two bytes starting at messaggio(3), high byte first. For
            ' example, bytes 0x01 and 0x2C give 256*1+44 = 300. temp is a String, so the number is
            ' held as text and converted back where it is used numerically.
            For a = 1 To messaggio(2) Step 2
                temp = 256 * messaggio(a + 2) + messaggio(a + 3)
                risultato = temp
                ' a identifies the register as (a-1)/2, so a=1 is register 0 and a=31 is register
                ' 15. a=11 (register 5) has no case and is ignored.
                Select Case a
                    Case 1
                        ' The first register is one-based, so value 1 selects the first list
                        ' entry. The next three registers are used directly as zero-based indexes.
                        ListaIndRicev.SelectedIndex = temp - 1
                    Case 3
                        ListaBR.SelectedIndex = temp
                    Case 5
                        ListaParita.SelectedIndex = temp
                    Case 7
                        ListaStopbit.SelectedIndex = temp
                    Case 9
                        TextTdelay.Text = temp
                    Case 13
                        ' These version-style values carry one implied decimal: raw 123 becomes
                        ' 12.3, printed through a pattern with one digit after sepstr.
                        Textfw.Text = Format((risultato / 10), "##" & sepstr & "0")
                    Case 15
                        Texthw.Text = Format((risultato / 10), "##" & sepstr & "0")
                    Case 17
                        Textsn.Text = temp
                    Case 19
                        ' The lot value is split as text around a slash: 1223 gives "12/23", and a
                        ' three-digit 523 gives "5/23".
                        If Len(risultato) > 3 Then
                            Textlotto.Text = Mid(risultato, 1, 2) & "/" & Mid(risultato, 3, 2)
                        Else
                            Textlotto.Text = Mid(risultato, 1, 1) & "/" & Mid(risultato, 2, 2)

                        End If

                    Case 21
                        Textfwrf.Text = Format((risultato / 10), "##" & sepstr & "0")
                    Case 23
                        ' Unlike the other version fields, this pattern forces a leading digit, so
                        ' raw 5 shows as 0.5 rather than .5.
                        Texthwrf.Text = Format((risultato / 10), "0" & sepstr & "0")
                    Case 25
                        ' Hex gives no leading zeros, so the three length checks pad the ID to
                        ' four digits: 0x1A becomes "001A". Each check pads straight to four
                        ' characters, so at most one of them fires.
                        TextID1.Text = Hex(temp)
                        If Len(TextID1.Text) = 1 Then
                            TextID1.Text = "000" & TextID1.Text
                        End If
                        If Len(TextID1.Text) = 2 Then
                            TextID1.Text = "00" & TextID1.Text
                        End If
                        If Len(TextID1.Text) = 3 Then
                            TextID1.Text = "0" & TextID1.Text
                        End If
                        ' FFFF marks an empty ID slot: the transmitter check box is cleared for it
                        ' and set for any other value. The same padding and FFFF rule repeat for
                        ' IDs 2 to 4.
                        If Hex(temp) <> "FFFF" Then
                            Check1Trasm.Checked = True
                        Else
                            Check1Trasm.Checked = False
                        End If
                    Case 27
                        TextID2.Text = Hex(temp)
                        If Len(TextID2.Text) = 1 Then
                            TextID2.Text = "000" & TextID2.Text
                        End If
                        If Len(TextID2.Text) = 2 Then
                            TextID2.Text = "00" & TextID2.Text
                        End If
                        If Len(TextID2.Text) = 3 Then
                            TextID2.Text = "0" & TextID2.Text
                        End If
                        If Hex(temp) <> "FFFF" Then
                            Check2Trasm.Checked = True
                        Else
                            Check2Trasm.Checked = False
                        End If
                    Case 29
                        TextID3.Text = Hex(temp)
                        If Len(TextID3.Text) = 1 Then
                            TextID3.Text = "000" & TextID3.Text
                        End If
                        If Len(TextID3.Text) = 2 Then
                            TextID3.Text = "00" & TextID3.Text
                        End If
                        If Len(TextID3.Text) = 3 Then
                            TextID3.Text = "0" & TextID3.Text
                        End If
                        If Hex(temp) <> "FFFF" Then
                            Check3Trasm.Checked = True
                        Else
                            Check3Trasm.Checked = False
                        End If
                    Case 31
                        TextID4.Text = Hex(temp)
                        If Len(TextID4.Text) = 1 Then
                            TextID4.Text = "000" & TextID4.Text
                        End If
                        If Len(TextID4.Text) = 2 Then
                            TextID4.Text = "00" & TextID4.Text
                        End If
                        If Len(TextID4.Text) = 3 Then
                            TextID4.Text = "0" & TextID4.Text
                        End If
                        If Hex(temp) <> "FFFF" Then
                            Check4Trasm.Checked = True
                        Else
                            Check4Trasm.Checked = False
                        End If
                End Select
            Next
        End If
        ' Re-enabled here for both outcomes; in the error branch this repeats the earlier
        ' assignment.
        Tab.Enabled = True
    End Sub


End Class
