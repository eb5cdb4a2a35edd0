Imports System.IO
Imports Platform

Public Class EvominiSerTests

    Private Shared Function Dati(ByVal nome As String) As String()
        Dim dir As String = Path.GetDirectoryName(GetType(EvominiSerTests).Assembly.Location)
        Do Until Directory.Exists(Path.Combine(dir, "stubs"))
            dir = Path.GetDirectoryName(dir.TrimEnd("/"c))
        Loop
        Return File.ReadAllLines(Path.Combine(dir, "stubs/Device", nome))
    End Function

    ''' <summary>FrmSelini's EvominiSer button on the line's port, as a user starts it.</summary>
    Private Shared Function Apri(ByVal line As DeviceLine) As FrmEvominiSer
        Platform.My.MyProject.Forms.FrmPrincipale.Show()
        Spcom.PortName = line.Port
        Clic(Platform.My.MyProject.Forms.FrmSelini.BtnEvominiSer)
        Return Platform.My.MyProject.Forms.FrmEvominiSer
    End Function

    ''' <summary>File › Nuovo: closes the device form and shows FrmSelini again.</summary>
    Private Shared Sub Chiudi()
        Platform.My.MyProject.Forms.FrmPrincipale.NuovoToolStripMenuItem.PerformClick()
    End Sub

    <Fact>
    Public Sub ReadFillsTheFormFromATemperatureAndHumidityDevice()
        Using line As New DeviceLine
            line.Start(Dati("evominiser-rh.txt"))
            Dim frm = Apri(line)
            Assert.Equal({"Lettura OK"}, Rispondi(Sub() Clic(frm.BtnLeggi_evmser)))
            Assert.Equal("TRH1", frm.TxtnomeevmXser.Text)
            Assert.Equal("2.02", frm.TxtvSWevmXser.Text)
            Assert.Equal("54321", frm.TxtSNevmXser.Text)
            Assert.Equal("15/23", frm.TxtprodNumevmXser.Text)
            Assert.Equal("10", frm.Txtritardombevmser.Text)
            Assert.Equal(30D, frm.Txtwatchdog.Value)
            Assert.True(frm.Chkwatchstate.Checked)
            Assert.Equal(1, frm.CmbledPWRon.SelectedIndex)
            Chiudi()
        End Using
    End Sub

End Class
