' Tests that device configurations survive a save and a reopen, and that bad files are refused,
' working on the program's shared default forms. SalvaEApri takes the current form's record,
' writes it with ScriviConfigurazione, changes the form, then reads the file back with
' LeggiConfigurazione and loads it with ApriConfigurazione, expecting the first record again.
' Dispose presses File › Nuovo and deletes the temporary file, so the next test begins from the
' selection form with no file left behind.
Imports System.IO
Imports Platform

Public Class ConfigTests
    Implements IDisposable

    ''' <summary>
    ''' The default form instances are shared by every test, so anything left on them carries over
    ''' unless Dispose resets it.
    ''' </summary>
    Private Shared ReadOnly Forms As Platform.My.MyProject.MyForms = Platform.My.MyProject.Forms
    ''' <summary>
    ''' Each test gets its own temporary file, because xUnit creates a new instance of the class for
    ''' every test.
    ''' </summary>
    Private ReadOnly File As String = Path.GetTempFileName()

    Public Sub Dispose() Implements IDisposable.Dispose
        Forms.FrmPrincipale.NuovoToolStripMenuItem.PerformClick()
        IO.File.Delete(File)
    End Sub

    ''' <summary>Saves the form's record, changes the form, opens the file: the form gives back the record saved.</summary>
    Private Sub SalvaEApri(ByVal device As String, ByVal cambia As Action)
        Dim salvato As String = RecordConfigurazione(device)
        ScriviConfigurazione(File, salvato)
        ' A record is written as exactly one line of the file.
        Assert.Single(IO.File.ReadAllLines(File))
        cambia()
        ' The change must alter the record; otherwise the final equality would hold whether or not
        ' opening works.
        Assert.NotEqual(salvato, RecordConfigurazione(device))
        ' LeggiConfigurazione gives this device's fields from the file, and ApriConfigurazione
        ' loads them back into the form.
        ApriConfigurazione(device, LeggiConfigurazione(File, device))
        Assert.Equal(salvato, RecordConfigurazione(device))
    End Sub

    <Fact>
    Public Sub EvominiSerConfigurationSavedAndOpenedAgain()
        Using line As New DeviceLine
            ' The lines added after the rtd data set holding register 51 and the answering address
            ' both to 1.
            line.Start(DeviceLine.Dati("evominiser-rtd.txt", "holding 51 1", "address 1"))
            Forms.FrmPrincipale.Show()
            Spcom.PortName = line.Port
            Platform.My.Settings.URLServizioFW = "http://127.0.0.1:9/"
            Clic(Forms.FrmSelini.BtnEvominiSer)
            Dim frm = Forms.FrmEvominiSer
            ' The form is filled by a real read first, so the saved record holds values that came
            ' from the device.
            Rispondi(Sub() Clic(frm.BtnLeggi_evmser))
            SalvaEApri("EvominiSer", Sub()
                                         frm.TxtHlimit_evmser.Text = "120"
                                         frm.RBtn_Nocorr_evmser.Checked = True
                                         frm.TxtnomeevmXser.Text = "X"
                                         frm.CmbIndMbevmser.SelectedIndex = 9
                                     End Sub)
            ' The change chose no correction, but reopening brings back the sensor correction that
            ' was saved.
            Assert.True(frm.RBtn_CorrErrSens_evmser.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub M12TXConfigurationSavedAndOpenedIntoANewProject()
        Forms.FrmPrincipale.Show()
        Clic(Forms.FrmSelini.BtnM12TXNuovo)
        Dim frm = Forms.FrmEvominiX
        frm.Txtetichetta.Text = "TT-101"
        SalvaEApri("M12TX", Sub()
                                frm.CmbSensorwire.SelectedIndex = 0
                                frm.Txtetichetta.Text = "TT-202"
                                frm.RBtn_CorrErrSist.Checked = True
                            End Sub)
        ' Opening a file into a project that was just created must set the global Opencofig flag.
        Assert.True(Opencofig)
    End Sub

    <Fact>
    Public Sub NuovoOpensTheNextDeviceAsAtStart()
        Forms.FrmPrincipale.Show()
        Clic(Forms.FrmSelini.BtnM12TXNuovo)
        ' This fakes a project that already has a file and a pending save, so Nuovo has state to
        ' clear.
        FileConfig = File
        Forms.FrmPrincipale.SaveToolStripMenuItem.Enabled = True
        Forms.FrmPrincipale.NuovoToolStripMenuItem.PerformClick()
        Assert.False(Forms.FrmPrincipale.SaveAsToolStripMenuItem.Enabled Or Forms.FrmPrincipale.ApriConfigurazioneToolStripMenuItem.Enabled)
        Clic(Forms.FrmSelini.BtnM12TXLeggi)
        ' After Nuovo, the next device is opened as at start-up: no new-project flag, the port
        ' menu shown, saving disabled and no file name kept.
        Assert.False(Newproject)
        Assert.True(Forms.FrmPrincipale.PortaDiComunicazioneToolStripMenuItem.Available)
        Assert.False(Forms.FrmPrincipale.SaveToolStripMenuItem.Enabled)
        Assert.Equal("", FileConfig)
    End Sub

    <Fact>
    Public Sub FileOfAnotherDeviceOrDamagedIsRefused()
        ' A record of device M12TX with fields "1;2;", where the trailing semicolon gives a third,
        ' empty field.
        ScriviConfigurazione(File, "Config M12TX;1;2;")
        Assert.Equal({"1", "2", ""}, LeggiConfigurazione(File, "M12TX"))
        Assert.Null(LeggiConfigurazione(File, "EvominiSer"))
        ' The file is decrypted, field 2 becomes 3 and the text is encrypted again, so the file
        ' still decrypts but no longer matches its content, and reading gives Nothing.
        Dim testo As String = EncryptDecrypt(IO.File.ReadAllText(File).Trim(), "CONFIG_ENCRYPTION_KEY", False)
        IO.File.WriteAllText(File, EncryptDecrypt(testo.Replace(";2;", ";3;"), "CONFIG_ENCRYPTION_KEY", True))
        Assert.Null(LeggiConfigurazione(File, "M12TX"))
    End Sub

End Class
