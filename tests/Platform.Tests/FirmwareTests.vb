' Drives the EvominiSer firmware update through the program's forms: each test starts a DeviceLine
' device from a data file, reads it on FrmEvominiSer, then runs the update on FrmEvominiSerBoot
' and checks the message texts and what was flashed. The constructor serves stubs/FirmwareService
' with Python's http.server and points the program's firmware-service URL and download folder at
' per-test places, and Dispose undoes all of it. xUnit builds a new instance for each test, so
' every test gets its own server, folder and flash file. Rispondi answers and collects the message
' boxes, and Aggiorna and Scegli reach the modal boot form and the file dialog through 50 ms
' timers that act once those windows are visible.
Imports System.IO
Imports System.Reflection
Imports Platform

''' <summary>
''' The EvominiSer firmware update (FrmEvominiSerBoot) against the device stand-in, with the
''' version service stand-in (stubs/FirmwareService) served on a free port of 127.0.0.1.
''' </summary>
Public Class FirmwareTests
    Implements IDisposable

    ''' <summary>
    ''' Shared shortcut to the program's My.Forms collection, whose properties give the default
    ''' instance of each form.
    ''' </summary>
    Private Shared ReadOnly Forms As Platform.My.MyProject.MyForms = Platform.My.MyProject.Forms
    Private ReadOnly servizio As Process
    ''' <summary>
    ''' GetTempFileName creates the file empty, so a test that flashes nothing finds an empty string
    ''' in it.
    ''' </summary>
    Private ReadOnly flash As String = Path.GetTempFileName()
    ''' <summary>
    ''' Per-instance download folder; the constructor creates it and Dispose deletes it with its
    ''' contents.
    ''' </summary>
    Private ReadOnly cartella As String = Path.Combine(Path.GetTempPath(), "fw-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        ' Port 0 lets the OS pick a free port; -u keeps Python's output unbuffered so the startup
        ' line can be read at once.
        servizio = Process.Start(New ProcessStartInfo("python3", $"-u -m http.server 0 --bind 127.0.0.1 --directory ""{DeviceLine.Radice("stubs/FirmwareService")}""") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        ' Draining stderr in the background keeps the server from blocking when it logs requests
        ' into a full pipe.
        servizio.BeginErrorReadLine()
        ' Blocks until http.server prints its first line, which carries the URL it listens on
        ' inside parentheses.
        Dim riga As String = servizio.StandardOutput.ReadLine()
        Platform.My.Settings.URLServizioFW = riga.Substring(riga.IndexOf("(") + 1).Split(")"c)(0)
        Directory.CreateDirectory(cartella)
        ' Packages the program downloads land in the per-test folder, which the first test checks
        ' for the fetched file.
        pathwriteDownloads = cartella & "/"
        ' Pins the language so the message texts compared below do not depend on what an earlier
        ' test left.
        Lingua = 0
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closes the device form through File › Nuovo before the server is stopped and the folders
        ' removed.
        Forms.FrmPrincipale.NuovoToolStripMenuItem.PerformClick()
        servizio.Kill()
        ' Waits for the killed server to end before the folder it may still use is deleted.
        servizio.WaitForExit()
        Directory.Delete(cartella, True)
        File.Delete(flash)
    End Sub

    ''' <summary>The device at address 1 from a data file of stubs/Device, writing what it flashes to flash.</summary>
    Private Sub Avvia(ByVal line As DeviceLine, ByVal nome As String)
        ' Adds to the data file's lines the settings these tests need; the flash line makes the
        ' device write what it is flashed into this test's flash file.
        line.Start(DeviceLine.Dati(nome, "holding 51 1", "address 1", "flash " & flash))
    End Sub

    ''' <summary>FrmSelini's EvominiSer button on the line's port, then Leggi: the texts of the messages.</summary>
    Private Shared Function Letto(ByVal line As DeviceLine, ByRef frm As FrmEvominiSer) As List(Of String)
        ' The main form must be shown and the port set before FrmSelini's button opens
        ' FrmEvominiSer on that port.
        Forms.FrmPrincipale.Show()
        Spcom.PortName = line.Port
        Clic(Forms.FrmSelini.BtnEvominiSer)
        ' The form is handed back through frm so the update step can press its buttons.
        frm = Forms.FrmEvominiSer
        ' A VB lambda cannot use a ByRef parameter, so the click below captures this local copy.
        Dim f = frm
        ' Each message the read raises is answered OK and its text returned.
        Return Rispondi(Sub() Clic(f.BtnLeggi_evmser))
    End Function

    ''' <summary>
    ''' FrmEvominiSer's update button: on the FrmEvominiSerBoot it opens, the package is chosen in
    ''' the file dialog of "Carica file .evp", then the buttons are pressed in turn: the texts of
    ''' the messages, the read the form starts after an update included.
    ''' </summary>
    Private Shared Function Aggiorna(ByVal frm As FrmEvominiSer, ByVal pacchetto As String, ByVal ParamArray pulsanti() As Func(Of FrmEvominiSerBoot, Control)) As List(Of String)
        ' Taken before the click so the timer can test the boot form's visibility.
        Dim boot As FrmEvominiSerBoot = Forms.FrmEvominiSerBoot
        Return Rispondi(
            Sub()
                ' The tick fires while the click below is still in progress, inside the loop of
                ' the window it opened, polling every 50 ms until the boot form is visible.
                Using t As New Timer With {.Interval = 50}
                    AddHandler t.Tick,
                        Sub()
                            If Not boot.Visible Then Return
                            ' Stopped first so a tick firing during the long clicks below cannot
                            ' start the sequence a second time.
                            t.Stop()
                            Scegli(boot.Btnloadsrec, pacchetto)
                            ' Each button is looked up on the boot form only now that it exists; a
                            ' full update passes BtnBoot then BtnAvvia.
                            For Each p In pulsanti
                                Clic(p(boot))
                            Next
                            ' Closes the form if the buttons left it open, so the update click can
                            ' return.
                            If boot.Visible Then boot.Close()
                        End Sub
                    t.Start()
                    ' Opens FrmEvominiSerBoot; the Using disposes the timer only after this click
                    ' has returned.
                    Clic(frm.BtnAggusb_evmSer)
                End Using
                ' Gives the read the form starts after an update time to show its messages while
                ' Rispondi is still collecting them.
                Delaymilsec(1000)
            End Sub)
    End Function

    ''' <summary>Clicks pulsante and picks file in the open-file dialog it shows (Mono's: its file name box and Open).</summary>
    Private Shared Sub Scegli(ByVal pulsante As Control, ByVal file As String)
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick,
                Sub()
                    ' Finds Mono's visible file-dialog window by type name, since that type is not
                    ' public.
                    Dim d = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = "DialogForm" AndAlso f.Visible)
                    If d Is Nothing Then Return
                    t.Stop()
                    ' Its private owner field holds the FileDialog that showed the window.
                    Dim dialogo = d.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)
                    ' Reads a private FileDialog field of that dialog by name.
                    Dim campo = Function(nome As String) GetType(FileDialog).GetField(nome, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialogo)
                    ' Typing the path and pressing Open is what a user does; the dialog then
                    ' closes with that file chosen.
                    CType(campo("fileNameComboBox"), ComboBox).Text = file
                    CType(campo("openSaveButton"), Button).PerformClick()
                End Sub
            t.Start()
            ' The click shows the dialog modally, so the timer does its work while this call
            ' waits.
            Clic(pulsante)
        End Using
    End Sub

    <Fact>
    Public Sub ReadOfAnRtdDeviceFindsNewerFirmwareAndItsPackageUpdatesIt()
        Using line As New DeviceLine
            Avvia(line, "evominiser-rtd.txt")
            Dim frm As FrmEvominiSer = Nothing
            ' The RTD device's firmware is older than the service's, so the read adds the
            ' new-firmware message.
            Assert.Equal({"Lettura OK", msgFWdisponibile}, Letto(line, frm))
            Assert.True(frm.LblVfwupdate.Visible)
            ' The read also downloaded the newer package from the local service into the test
            ' folder.
            Assert.True(File.Exists(Path.Combine(cartella, "EvominiSER_RTD-10400.evp")))
            ' Boot mode on, a good download, then the read the form repeats after the update.
            Assert.Equal({Mexmsgbooton, mexmsgerrdownsrec_ok, "Lettura OK", msgFWdisponibile},
                         Aggiorna(frm, DeviceLine.Radice("tests/Platform.Tests/Dati/EvominiSER_RTD.evp"), Function(b) b.BtnBoot, Function(b) b.BtnAvvia))
            Assert.Equal(Allbyte, File.ReadAllText(flash))
        End Using
    End Sub

    <Fact>
    Public Sub I2cPackageUpdatesADeviceWithNoNewerFirmware()
        Using line As New DeviceLine
            Avvia(line, "evominiser-rh.txt")
            Dim frm As FrmEvominiSer = Nothing
            Assert.Equal({"Lettura OK"}, Letto(line, frm))
            Assert.False(frm.LblVfwupdate.Visible)
            ' With no newer firmware, nothing was downloaded.
            Assert.Empty(Directory.GetFiles(cartella))
            ' For the I2C package the download message and MexbootPWRondefault arrive in one box,
            ' joined by a CRLF.
            Assert.Equal({Mexmsgbooton, mexmsgerrdownsrec_ok & vbCrLf & MexbootPWRondefault, "Lettura OK"},
                         Aggiorna(frm, DeviceLine.Radice("tests/Platform.Tests/Dati/EvominiSER_I2C.evp"), Function(b) b.BtnBoot, Function(b) b.BtnAvvia))
            Assert.Equal(Allbyte, File.ReadAllText(flash))
        End Using
    End Sub

    <Fact>
    Public Sub PackageOfTheOtherModelIsRefused()
        Using line As New DeviceLine
            Avvia(line, "evominiser-rh.txt")
            Dim frm As FrmEvominiSer = Nothing
            Letto(line, frm)
            ' Only BtnBoot is pressed: the refusal naming both models is the only message, and the
            ' update stops there.
            Assert.Equal({MexAggfwNo & "(EvominiSER_I2C ) " & MexAggfwNo_1 & "(EvominiSER_RTD)"},
                         Aggiorna(frm, DeviceLine.Radice("tests/Platform.Tests/Dati/EvominiSER_RTD.evp"), Function(b) b.BtnBoot))
            ' Nothing reached the flash file, still empty since GetTempFileName made it.
            Assert.Equal("", File.ReadAllText(flash))
        End Using
    End Sub

    <Fact>
    Public Sub BootloaderOnlyRouteWorksAfterARefusedPackage()
        Using line As New DeviceLine
            ' Started with boot 1 and no address, unlike Avvia; no read comes before the update.
            line.Start(DeviceLine.Dati("evominiser-rh.txt", "boot 1", "flash " & flash))
            Forms.FrmPrincipale.Show()
            Spcom.PortName = line.Port
            Clic(Forms.FrmSelini.BtnEvominiSer)
            Dim boot As FrmEvominiSerBoot = Forms.FrmEvominiSerBoot
            Dim testi = Rispondi(
                Sub()
                    Using t As New Timer With {.Interval = 50}
                        AddHandler t.Tick,
                            Sub()
                                If Not boot.Visible Then Return
                                t.Stop()
                                ' The RTD package is tried first and refused, then the I2C one, on
                                ' the same open boot form.
                                For Each pacchetto In {"EvominiSER_RTD.evp", "EvominiSER_I2C.evp"}
                                    Scegli(boot.Btnloadsrec, DeviceLine.Radice("tests/Platform.Tests/Dati/" & pacchetto))
                                    ' Unchecking then checking makes the checkbox raise its change
                                    ' event even if it was already checked.
                                    boot.Chkbootonly.Checked = False
                                    boot.Chkbootonly.Checked = True
                                    Clic(boot.Btnbootonly)
                                Next
                                Clic(boot.BtnAvvia)
                                If boot.Visible Then boot.Close()
                            End Sub
                        t.Start()
                        Clic(Forms.FrmEvominiSer.BtnAggusb_evmSer)
                    End Using
                End Sub, DialogResult.No, DialogResult.OK, DialogResult.Yes, DialogResult.OK, DialogResult.No, DialogResult.OK, DialogResult.Yes)
            ' The seven answers go to the message boxes in the order they appear; the fourth box
            ' holds the refusal of the RTD package.
            Assert.Equal(MexAggfwNo & "(EvominiSER_I2C) " & MexAggfwNo_1 & "(EvominiSER_RTD)", testi(3))
            ' No box in the whole run is the communication-error message.
            Assert.DoesNotContain(Mexmsgboxerrcom, testi)
            Assert.Equal(Allbyte, File.ReadAllText(flash))
        End Using
    End Sub

    <Fact>
    Public Sub PackageWithABadCrcIsRefused()
        Using line As New DeviceLine
            Avvia(line, "evominiser-rtd.txt")
            Dim frm As FrmEvominiSer = Nothing
            Letto(line, frm)
            ' Decrypts the first line of the good package with the package key.
            Dim testo As String = EncryptDecrypt(File.ReadLines(DeviceLine.Radice("tests/Platform.Tests/Dati/EvominiSER_RTD.evp")).First(), "ICSMO_!", False)
            Dim pacchetto As String = Path.Combine(cartella, "EvominiSER_RTD.evp")
            ' The last eight characters are replaced with zeros and the line encrypted back, so
            ' the package no longer passes its CRC32 check.
            File.WriteAllText(pacchetto, EncryptDecrypt(testo.Substring(0, testo.Length - 8) & "00000000", "ICSMO_!", True))
            ' No buttons are pressed: choosing the package alone gives the CRC message.
            Assert.Equal({"CRC32 non corretto"}, Aggiorna(frm, pacchetto))
        End Using
    End Sub

End Class
