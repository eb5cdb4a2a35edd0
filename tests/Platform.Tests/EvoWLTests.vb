''' <summary>
''' Reads an EvoWL device through frmEvoWL and checks each field against sixteen holding registers
''' given to the device program at address 1, with Platform.Address set to match. The read button's
''' protected OnClick is called through reflection to raise its Click. As an example of the expected
''' mapping, registers 8 = 777 and 9 = 923 appear as serial 777 and lot 9/23, and register 12 = 0x1A
''' appears as 001A.
''' </summary>
Public Class EvoWLTests

    <Fact>
    Public Sub ReadFillsTheFormFromTheDevice()
        Using line As New DeviceLine
            line.Start("address 1", "holding 0 12", "holding 1 2", "holding 2 1", "holding 3 1", "holding 4 30",
                       "holding 5 0", "holding 6 15", "holding 7 20", "holding 8 777", "holding 9 923",
                       "holding 10 11", "holding 11 7", "holding 12 0x1A", "holding 13 0xFFFF",
                       "holding 14 0xBEEF", "holding 15 0xFFFF")
            Platform.Address = 1
            Using frm As New Platform.frmEvoWL
                frm.Show()
                GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.btnLeggi, {EventArgs.Empty})
                Assert.Equal("12", frm.ListaIndRicev.Text)
                Assert.Equal("38400", frm.ListaBR.Text)
                Assert.Equal("Odd", frm.ListaParita.Text)
                Assert.Equal("2", frm.ListaStopbit.Text)
                Assert.Equal("30", frm.TextTdelay.Text)
                Assert.Equal("777", frm.Textsn.Text)
                Assert.Equal("9/23", frm.Textlotto.Text)
                Assert.Equal("001A", frm.TextID1.Text)
                Assert.True(frm.Check1Trasm.Checked)
                Assert.False(frm.Check2Trasm.Checked)
                Assert.Equal("BEEF", frm.TextID3.Text)
                Assert.True(frm.Tab.Enabled)
            End Using
        End Using
    End Sub

End Class
