' Tests frmIcFlow against a DeviceLine device configured by the lines of Dati: reading and writing
' the configuration, online values and the graph log, the encrypted configuration file, the
' theoretical calculations, unit and language switches, and range checks that turn fields red and
' refuse writes. Each form test opens the form through Apri, which points Platform.pathwrite at a
' fresh temporary folder, and closes it through Nuovo. A Risponditore wraps each form test,
' pressing the accept button of every modal window and counting them, so a test can check that a
' refused write raised exactly one message. Expected decimal texts pass through Dec so they follow
' the program's decimal separator.
Imports System.IO
Imports Platform.IcflowFunction

Public Class IcFlowTests

    ''' <summary>
    ''' Device configuration served by DeviceLine; tests append lines for other devices. Expected
    ''' values derive from it: firmware 307 shows as 3.07, lotto 15 23 as 15/23, and sn 4321 names
    ''' the saved file IcFlow_4321.plt.
    ''' </summary>
    Private Shared ReadOnly Dati() As String = {"device icflow", "tipo_uscita 2", "zero 10", "fondoscala 200", "diametro 100", "base 0",
                                                "bar 1.013", "ki 1", "scabrosita 50", "guadagno 0", "offset 0", "velocita 4.5",
                                                "temperatura 23.5", "pf 0.8125", "firmware 307", "lotto 15 23", "sn 4321"}

    ''' <summary>
    ''' Answers the modal windows the program opens (message boxes, file dialogs) with their default
    ''' button, and counts them.
    ''' </summary>
    Private Class Risponditore
        Implements IDisposable
        ''' <summary>
        ''' Number of windows answered so far; tests compare it before and after one action.
        ''' </summary>
        Public Risposte As Integer
        ''' <summary>
        ''' Enabled at construction, so answering starts as soon as a Risponditore is created.
        ''' </summary>
        Private WithEvents Tmr As New Timer With {.Interval = 50, .Enabled = True}

        Private Sub Tmr_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tmr.Tick
            ' Only modal windows with an accept button are pressed; ToArray copies the list
            ' because pressing closes the form and changes OpenForms during the loop.
            For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.AcceptButton IsNot Nothing).ToArray()
                Risposte += 1
                CType(f.AcceptButton, Button).PerformClick()
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Stops the answering; windows opened after this stay unanswered.
            Tmr.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' Opens frmIcFlow as the program does (FrmPrincipale, FrmSelini's IcFlow button), with its files
    ''' in a folder of its own.
    ''' </summary>
    Private Shared Function Apri() As Platform.frmIcFlow
        Platform.My.MyProject.Forms.FrmPrincipale.Show()
        ' A new folder for each call, set before the click so the form's configuration and log
        ' files go there and tests never see each other's files.
        Platform.pathwrite = Path.Combine(Path.GetTempPath(), "icflow-" & Guid.NewGuid().ToString("N"))
        Clic(Platform.My.MyProject.Forms.FrmSelini.BtnIcFlow)
        Return Platform.My.MyProject.Forms.frmIcFlow
    End Function

    ''' <summary>Closes it with File › Nuovo, which ends only the form and shows FrmSelini again.</summary>
    Private Shared Sub Nuovo()
        ' Closing this way also writes the configuration file that later tests read back.
        Platform.My.MyProject.Forms.FrmPrincipale.NuovoToolStripMenuItem.PerformClick()
    End Sub

    Private Shared Function Dec(ByVal testo As String) As String
        ' Turns text written with "." into the program's separator, so "1.013" becomes "1,013"
        ' where the separator is a comma.
        Return testo.Replace(".", Platform.sepstr)
    End Function

    <Fact>
    Public Sub ReadShowsTheDeviceConfiguration()
        Using r As New Risponditore
            Dim frm = Apri()
            Using line As New DeviceLine
                line.Start(Dati)
                Clic(frm.BtnLeggi_Icf)
                Assert.Equal(2, frm.CmbTipooutIcf.SelectedIndex)
                Assert.Equal(0, frm.CmbCondottoIcf.SelectedIndex)
                ' Ki 1 shows as 1.0000 and scabrosita 50 as 50.0.
                Assert.Equal({"10", "200", "100", Dec("1.013"), Dec("1.0000"), Dec("50.0"), Dec("0.8125"), "4321", "15/23", Dec("3.07")},
                             {frm.TxtzeroIcf.Text, frm.TxtFondoIcf.Text, frm.TxtDiamHIcf.Text, frm.TxtBarIcf.Text, frm.TxtKiIcf.Text,
                              frm.TxtScabIcf.Text, frm.TxtPfteoIcf.Text, frm.TxtsnIcf.Text, frm.TxtbatchIcf.Text, frm.TxtfwIcf.Text})
                Assert.True(frm.BtnScrivi_Icf.Visible)
                Assert.Equal(Platform.MexRead_ok, Platform.My.MyProject.Forms.FrmPrincipale.ToolStripStatusLabel.Text)
            End Using
            Nuovo()
        End Using
    End Sub

    <Fact>
    Public Sub WriteChangesTheDeviceAndARedFieldRefusesIt()
        Using r As New Risponditore
            Dim frm = Apri()
            Using line As New DeviceLine
                line.Start(Dati)
                Clic(frm.BtnLeggi_Icf)
                ' Values in range: the write goes through and the status bar reports it.
                frm.TxtFondoIcf.Text = "150"
                frm.CmbCondottoIcf.SelectedIndex = 1
                frm.TxtBaseIcf.Text = "80"
                Clic(frm.BtnScrivi_Icf)
                Assert.Equal(Platform.MexWrite_ok, Platform.My.MyProject.Forms.FrmPrincipale.ToolStripStatusLabel.Text)

                ' Bar 20 is out of range, so the whole write is refused with one message and the
                ' new full scale 180 is not sent either.
                frm.TxtFondoIcf.Text = "180"
                frm.TxtBarIcf.Text = "20"
                Dim risposte As Integer = r.Risposte
                Clic(frm.BtnScrivi_Icf)
                Assert.Equal(risposte + 1, r.Risposte)
                Clic(frm.BtnLeggi_Icf)
                ' The read-back shows the first write: full scale 150, base 80, and equivalent
                ' diameter 89, which matches 2·80·100/(80+100) = 88.9 rounded.
                Assert.Equal({"150", "80", "89"}, {frm.TxtFondoIcf.Text, frm.TxtBaseIcf.Text, frm.TxtDiameqIcf.Text})
                Assert.Equal(1, frm.CmbCondottoIcf.SelectedIndex)
            End Using
            Nuovo()
        End Using
    End Sub

    <Fact>
    Public Sub OnlineValuesFollowTheDevice()
        Using r As New Risponditore
            Dim frm = Apri()
            Using line As New DeviceLine
                line.Start(Dati)
                Clic(frm.BtnLeggi_Icf)
                Clic(frm.BtnReadT)
                ' Lets the online read run about 1.2 s before it is stopped.
                Platform.Delaymilsec(1200)
                Clic(frm.Btnstopread)
                ' Mean velocity 3.66 matches the device's 4.5 times pf 0.8125 = 3.656 rounded; the
                ' temperature is the device's 23.5.
                Assert.Equal({"103", Dec("23.5"), Dec("3.66"), Dec("11.863"), Dec("7.164")},
                             {frm.TxtValIcf.Text, frm.TxtTempIcf.Text, frm.TxtVelmediaIcf.Text, frm.TxtmAValIcf.Text, frm.TxtmAtempIcf.Text})
                ' Stopping the online read enables the setup tab again.
                Assert.True(frm.TabPageSetup.Enabled)
            End Using
            Nuovo()
        End Using
    End Sub

    <Fact>
    Public Sub GraphLogsToCsvAndLoadsTheLogBack()
        Using r As New Risponditore
            Dim frm = Apri()
            Dim g As Platform.FrmGraficoIcf = Platform.My.MyProject.Forms.FrmGraficoIcf
            Dim valori As Double() = Nothing, caricati As Double() = Nothing
            Dim letti As String = ""
            ' The graph form is worked from its Shown event, which runs while the online click
            ' below is still showing it; results are kept in locals for the asserts made after
            ' everything is closed.
            AddHandler g.Shown,
                Sub()
                    g.ChkLog.Checked = True
                    Clic(g.BtnStartIcfgraph)
                    ' About 2.5 s of logging yields two or three points, as asserted below.
                    Platform.Delaymilsec(2500)
                    letti = g.TxtVal.Text
                    Clic(g.BtnStartIcfgraph)
                    valori = g.Chart1.Series(1).Points.Select(Function(p) p.YValues(0)).ToArray()
                    ' Single: logging must have written exactly one file in the IcFlow log folder,
                    ' and that file is loaded back.
                    g.OpenFileDialog1.FileName = Directory.GetFiles(Platform.pathwrite & "/DataEvoPlatform/IcFlow").Single()
                    g.CaricaDatiToolStripIcf.PerformClick()
                    ' Series 0 then series 1 of the loaded log, in that order.
                    caricati = g.Chart1.Series(0).Points.Concat(g.Chart1.Series(1).Points).Select(Function(p) p.YValues(0)).ToArray()
                    g.Close()
                End Sub
            Using line As New DeviceLine
                line.Start(Dati)
                Clic(frm.BtnLeggi_Icf)
                Clic(frm.BtnOnline_icf)
            End Using
            Nuovo()
            g.Dispose()
            Assert.Equal(Dec("103.0"), letti)
            Assert.InRange(valori.Length, 2, 3)
            Assert.All(valori, Sub(v) Assert.Equal(103.0, v))
            ' The loaded log holds 23.5 for each logged point, followed by the same 103 values
            ' shown live.
            Assert.Equal(Enumerable.Repeat(23.5, valori.Length).Concat(valori), caricati)
        End Using
    End Sub

    <Fact>
    Public Sub ClosingSavesTheConfigurationEncryptedOnOneLine()
        Using r As New Risponditore
            Dim frm = Apri()
            Using line As New DeviceLine
                line.Start(Dati)
                Clic(frm.BtnLeggi_Icf)
            End Using
            Nuovo()
            ' Nuovo saved the configuration under the device's serial number 4321.
            Dim righe() As String = File.ReadAllLines(Platform.pathwrite & "/ConfigEvoPlatform/IcFlow/IcFlow_4321.plt")
            Assert.Single(righe)
            ' The single line decrypts to a ;-separated record that starts with output type 2,
            ' zero 10 and full scale 200.
            Dim testo As String = Platform.EncryptDecrypt(righe(0), "CONFIG_ENCRYPTION_KEY", False)
            Assert.StartsWith("Config IcFlow;2;10;200;", testo)
            ' The assertion reads Platform.crcstring right after this call, so the check relies on
            ' the call leaving there the checksum of all but the last eight characters.
            Platform.Crc32.ComputeChecksum(Text.Encoding.ASCII.GetBytes(testo.Substring(0, testo.Length - 8)))
            Assert.EndsWith(";" & Platform.crcstring, testo)
        End Using
    End Sub

    <Fact>
    Public Sub CalcoliTeoOnRoundAndRectangularDuctAndRangeChecks()
        Using r As New Risponditore
            Dim frm = Apri()
            ' The fields are filled while saltaComini is set, and it is cleared before the changes
            ' whose results and messages are checked.
            Platform.saltaComini = True
            frm.TxtBarIcf.Text = "1" : frm.TxtKiIcf.Text = "1" : frm.TxtguadagnoIcf.Text = "0"
            frm.TxtOffsetIcf.Text = "0" : frm.TxtScabIcf.Text = "50" : frm.TxtDiamHIcf.Text = "100"
            Platform.saltaComini = False
            Dim risposte As Integer = r.Risposte
            frm.CmbCondottoIcf.SelectedIndex = 0
            frm.CmbTipooutIcf.SelectedIndex = 2
            ' Round duct of diameter 100: equivalent diameter 100 and section 7850, which is 0.785
            ' × 100².
            Assert.Equal({"100", "7850"}, {frm.TxtDiameqIcf.Text, frm.TxtSezIcf.Text})
            frm.CmbCondottoIcf.SelectedIndex = 1
            frm.TxtBaseIcf.Text = "100"
            frm.TxtDiamHIcf.Text = "200"
            ' Rectangular duct 100 by 200: 133 matches 2·100·200/(100+200) = 133.3.
            Assert.Equal({"133", "200"}, {frm.TxtDiameqIcf.Text, frm.TxtSezIcf.Text})
            ' Recalculating raised no message box.
            Assert.Equal(risposte, r.Risposte)

            frm.TxtBarIcf.Text = "20"
            frm.TxtDiamHIcf.Text = "40"
            frm.TxtKiIcf.Text = "2"
            ' Bar 20 and height 40 are out of range and turn red; Ki 2 stays white.
            Assert.Equal({Drawing.Color.Red, Drawing.Color.Red, Drawing.Color.White}, {frm.TxtBarIcf.BackColor, frm.TxtDiamHIcf.BackColor, frm.TxtKiIcf.BackColor})
            ' A lone decimal separator is not a number, so these fields turn red as well.
            frm.TxtBarIcf.Text = Platform.sepstr
            frm.TxtKiIcf.Text = Platform.sepstr
            Assert.Equal({Drawing.Color.Red, Drawing.Color.Red}, {frm.TxtBarIcf.BackColor, frm.TxtKiIcf.BackColor})
            Nuovo()
        End Using
    End Sub

    <Fact>
    Public Sub LanguageAndUnitChangeTheForm()
        Using r As New Risponditore
            Dim frm = Apri()
            frm.Cmbunit.SelectedIndex = 0
            frm.TxtTlavoro.Text = "25"
            frm.Cmbunit.SelectedIndex = 1
            frm.CmbLingua.SelectedIndex = 1
            ' 25 °C becomes 77 °F (25 × 9/5 + 32), and language 1 turns the Leggi label into Read.
            Assert.Equal({"77", "°F", "Read"}, {frm.TxtTlavoro.Text, frm.LblUnitTlavoro.Text, frm.LblLeggi.Text})
            frm.Cmbunit.SelectedIndex = 0
            frm.CmbLingua.SelectedIndex = 0
            Assert.Equal({"25", "°C", "Leggi"}, {frm.TxtTlavoro.Text, frm.LblUnitTlavoro.Text, frm.LblLeggi.Text})
            ' After passing through unit 2 and back to °C, 200 is in range and stays white.
            frm.Cmbunit.SelectedIndex = 2
            frm.Cmbunit.SelectedIndex = 0
            frm.TxtTlavoro.Text = "200"
            Assert.Equal(Drawing.Color.White, frm.TxtTlavoro.BackColor)
            Nuovo()
        End Using
    End Sub

    <Fact>
    Public Sub CorruptOrMissingReplyIsRefused()
        Platform.saltaComini = True
        ' The far end of the line is opened as a stream, so the test itself answers the request.
        Using line As New DeviceLine, far As New FileStream(line.Far, FileMode.Open, FileAccess.ReadWrite)
            Dim risposta(36) As Byte
            ' A 37-byte reply whose first bytes are 2 and 37 and whose last byte is 99.
            risposta(0) = 2 : risposta(1) = 37 : risposta(36) = 99
            ' Answers in the background: reads the 6-byte request, then writes the reply.
            Dim answer = Threading.Tasks.Task.Run(
                Sub()
                    Dim req(5) As Byte
                    far.Read(req, 0, 6)
                    far.Write(risposta, 0, 37)
                    far.Flush()
                End Sub)
            ' For this reply the call gives 3, and the value field shows "- - -" instead of a
            ' number.
            Assert.Equal(3, CInt(ReadIcFlowOnline()))
            answer.Wait()
            Assert.Equal("- - -", Platform.My.MyProject.Forms.frmIcFlow.TxtValIcf.Text)
        End Using
        ' No device started and nobody answering the far end.
        Using line As New DeviceLine
            ' Without a reply the call gives 1 and sets Errfunz.
            Assert.Equal(1, CInt(ReadIcFlowOnline()))
            Assert.True(Platform.Errfunz)
            ' The raw exchange still gives back a buffer whose first byte is &H63, which is 99.
            Assert.Equal(&H63, CInt(TRASMETTIicflow(Platform.cmdread10, 100, 37)(0)))
        End Using
    End Sub

    <Fact>
    Public Sub ConfigurationFileOpensAgainIntoTheForm()
        Using r As New Risponditore
            Dim frm = Apri()
            Using line As New DeviceLine
                line.Start(Dati)
                Clic(frm.BtnLeggi_Icf)
                Dim file As String = Path.GetTempFileName()
                ' Snapshot of the form's configuration as a record string.
                Dim salvato As String = Platform.RecordConfigurazione("IcFlow")
                Platform.ScriviConfigurazione(file, salvato)
                frm.TxtFondoIcf.Text = "150"
                frm.CmbCondottoIcf.SelectedIndex = 1
                ' The edits change the record, so the reload below has something to undo.
                Assert.NotEqual(salvato, Platform.RecordConfigurazione("IcFlow"))
                Platform.ApriConfigurazione("IcFlow", Platform.LeggiConfigurazione(file, "IcFlow"))
                Assert.Equal(salvato, Platform.RecordConfigurazione("IcFlow"))
                ' The file holds an IcFlow configuration, so asking it for EvominiSer gives
                ' Nothing.
                Assert.Null(Platform.LeggiConfigurazione(file, "EvominiSer"))
            End Using
            Nuovo()
        End Using
    End Sub

    <Fact>
    Public Sub AfterAReadAZeroAboveTheFullScaleIsRedAndRefused()
        Using r As New Risponditore
            Dim frm = Apri()
            Using line As New DeviceLine
                line.Start(Dati)
                Clic(frm.BtnLeggi_Icf)
                ' A zero of 300, above the full scale 200 read from the device, turns red at once.
                frm.TxtzeroIcf.Text = "300"
                Assert.Equal(Drawing.Color.Red, frm.TxtzeroIcf.BackColor)
                Dim risposte As Integer = r.Risposte
                Clic(frm.BtnScrivi_Icf)
                ' The write raises one message and the status bar still shows the read, so nothing
                ' was written.
                Assert.Equal(risposte + 1, r.Risposte)
                Assert.Equal(Platform.MexRead_ok, Platform.My.MyProject.Forms.FrmPrincipale.ToolStripStatusLabel.Text)
            End Using
            Nuovo()
        End Using
    End Sub

    <Fact>
    Public Sub AfterNuovoAFirstWriteReadsTheDeviceFirstThenAZeroAboveTheFullScaleIsRefused()
        Using r As New Risponditore
            Dim frm = Apri()
            Dim file As String = Path.GetTempFileName()
            Using line As New DeviceLine
                line.Start(Dati)
                Clic(frm.BtnLeggi_Icf)
                ' Saves the record read from the device to a temporary file.
                Platform.ScriviConfigurazione(file, Platform.RecordConfigurazione("IcFlow"))
            End Using
            Nuovo()
            ' A fresh form that has never read the device, loaded from the file.
            frm = Apri()
            Platform.ApriConfigurazione("IcFlow", Platform.LeggiConfigurazione(file, "IcFlow"))
            Using New DeviceLine
                ' No device answers: the read before the write fails, and nothing is written.
                Clic(frm.BtnScrivi_Icf)
                Assert.Equal(Platform.MexRead_ko, Platform.My.MyProject.Forms.FrmPrincipale.ToolStripStatusLabel.Text)
            End Using
            Using line As New DeviceLine
                line.Start(Dati)
                Clic(frm.BtnScrivi_Icf)
                ' With the device present, the write reads it first and then succeeds.
                Assert.Equal(Platform.MexWrite_ok, Platform.My.MyProject.Forms.FrmPrincipale.ToolStripStatusLabel.Text)
                frm.TxtzeroIcf.Text = "300"
                Dim risposte As Integer = r.Risposte
                Clic(frm.BtnScrivi_Icf)
                Assert.Equal(risposte + 1, r.Risposte)
                Assert.Equal(Drawing.Color.Red, frm.TxtzeroIcf.BackColor)
            End Using
            Nuovo()
        End Using
    End Sub

    <Fact>
    Public Sub AZeroValidUnderItsOwnMaximumStaysWhiteAfterAReadOrAFileWithASmallerOne()
        Using r As New Risponditore
            Dim frm = Apri()
            ' Dati with tipo_uscita 1 added at the end; the test relies on the later line setting
            ' the output type.
            Dim piccolo() As String = Dati.Concat({"tipo_uscita 1"}).ToArray()
            Dim file As String = Path.GetTempFileName()
            Using line As New DeviceLine
                line.Start(piccolo)
                Clic(frm.BtnLeggi_Icf)
            End Using
            Using line As New DeviceLine
                ' A device with diameter 200 and full scale 3000, under which zero 1500 is valid.
                line.Start(piccolo.Concat({"diametro 200", "zero 1500", "fondoscala 3000"}).ToArray())
                Clic(frm.BtnLeggi_Icf)
                Assert.Equal(Drawing.Color.White, frm.TxtzeroIcf.BackColor)
                Clic(frm.BtnScrivi_Icf)
                Assert.Equal(Platform.MexWrite_ok, Platform.My.MyProject.Forms.FrmPrincipale.ToolStripStatusLabel.Text)
                Platform.ScriviConfigurazione(file, Platform.RecordConfigurazione("IcFlow"))
            End Using
            Using line As New DeviceLine
                line.Start(piccolo)
                Clic(frm.BtnLeggi_Icf)
                ' Opening the saved file after reading the smaller device keeps 1500 with a white
                ' field.
                Platform.ApriConfigurazione("IcFlow", Platform.LeggiConfigurazione(file, "IcFlow"))
                Assert.Equal({"1500", "White"}, {frm.TxtzeroIcf.Text, frm.TxtzeroIcf.BackColor.Name})
            End Using
            Nuovo()
        End Using
    End Sub

    <Fact>
    Public Sub ReadOfARoundDuctIntoARectangularOneLeavesNoHiddenRedBase()
        Using r As New Risponditore
            Dim frm = Apri()
            Using line As New DeviceLine
                line.Start(Dati)
                Clic(frm.BtnLeggi_Icf)
                frm.CmbCondottoIcf.SelectedIndex = 1
                ' The read sets the duct back to round from the device, and the base field, which
                ' a round duct does not use, is not left red.
                Clic(frm.BtnLeggi_Icf)
                Assert.Equal(0, frm.CmbCondottoIcf.SelectedIndex)
                Assert.Equal(Drawing.Color.White, frm.TxtBaseIcf.BackColor)
            End Using
            Nuovo()
        End Using
    End Sub

    <Fact>
    Public Sub ReadRaisesNoMessageBox()
        Using r As New Risponditore
            Dim frm = Apri()
            Using line As New DeviceLine
                line.Start(Dati)
                Dim risposte As Integer = r.Risposte
                Clic(frm.BtnLeggi_Icf)
                ' A read raised no modal window.
                Assert.Equal(risposte, r.Risposte)
            End Using
            Nuovo()
        End Using
    End Sub

    <Fact>
    Public Sub SavedConfigurationOpensIntoAFormNeverRead()
        Using r As New Risponditore
            Dim frm = Apri()
            Using line As New DeviceLine
                line.Start(Dati)
                Clic(frm.BtnLeggi_Icf)
            End Using
            Dim salvato As String = Platform.RecordConfigurazione("IcFlow")
            Nuovo()
            ' The file that Nuovo saved from the form that read the device.
            Dim file As String = Platform.pathwrite & "/ConfigEvoPlatform/IcFlow/IcFlow_4321.plt"
            frm = Apri()
            Dim risposte As Integer = r.Risposte
            ' Opening it into a form never read gives the same record and raises no window.
            Platform.ApriConfigurazione("IcFlow", Platform.LeggiConfigurazione(file, "IcFlow"))
            Assert.Equal(salvato, Platform.RecordConfigurazione("IcFlow"))
            Assert.Equal(risposte, r.Risposte)
            Nuovo()
        End Using
    End Sub

End Class
