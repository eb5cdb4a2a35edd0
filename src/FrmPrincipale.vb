' The main MDI window. At load it creates the working folder under My Documents and reads the
' decimal separator, language, temperature unit and serial port from the settings. It then fills
' the port list and shows FrmSelini as the first child. Choosing a port repoints Spcom and saves
' it. The File menu items act on the device child that DispositivoAperto finds: Salva con nome
' writes a .plt file and remembers it in FileConfig, Salva rewrites that file, and Apri
' configurazione loads one back. Nuovo resets the shared flags, closes the device child and shows
' FrmSelini again.
Imports System.IO.Ports

Public Class FrmPrincipale

    Private Sub FrmPrincipale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MsgboxTitle = "NORRIDOR-Platform"
        Me.Text = MsgboxTitle
        'cartella di lavoro, log e configurazioni
        pathwrite = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "NORRIDOR-Platform")
        If Not IO.Directory.Exists(pathwrite) Then IO.Directory.CreateDirectory(pathwrite)
        sepstr = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        ' Asc keeps only the first character of the separator, so sep is a character code (44 when
        ' the culture uses ","), which the KeyPress handlers map ',' and '.' to.
        sep = Asc(sepstr)
        Lingua = My.Settings.Lingua_Set
        Gradi = My.Settings.Gradi_Set
        Comport = My.Settings.ComPort_Set
        Spcom.PortName = Comport
        lblsetcom.Text = Comport

        ' Setting SelectedItem below raises SelectedIndexChanged, and this flag stops that handler
        ' from closing the port and saving the settings during load.
        saltaCom = True
        cmbcom.Items.AddRange(SerialPort.GetPortNames())
        ' A saved port that is not present leaves nothing selected, but Spcom and the label still
        ' hold the saved name.
        If cmbcom.Items.Contains(Comport) Then cmbcom.SelectedItem = Comport
        saltaCom = False

        FrmSelini.MdiParent = Me
        FrmSelini.Show()
    End Sub

    Private Sub cmbcom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbcom.SelectedIndexChanged
        If saltaCom = True Or Trim(cmbcom.SelectedItem) = "" Then Exit Sub
        Comport = Trim(cmbcom.SelectedItem)
        ' SerialPort does not allow PortName to change while the port is open, so it is closed
        ' first.
        Spcom.Close()
        Spcom.PortName = Comport
        lblsetcom.Text = Comport
        My.Settings.ComPort_Set = Comport
        My.Settings.Portacom = Comport
        My.Settings.Save()
    End Sub

    'Nuovo: chiude il dispositivo aperto e ripropone la selezione iniziale
    Private Sub NuovoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuovoToolStripMenuItem.Click
        ' This is set before the children close, so that a device form's FormClosing (frmIcFlow)
        ' closes only that form on No instead of ending the application.
        Newtamplate = True
        Newproject = False
        CorrezioAttiva = False
        IcFlowLetto = False
        StartIcflow = True
        FileConfig = ""
        SaveToolStripMenuItem.Enabled = False
        SaveAsToolStripMenuItem.Enabled = False
        ApriConfigurazioneToolStripMenuItem.Enabled = False
        PortaDiComunicazioneToolStripMenuItem.Visible = True
        ' FrmSelini is kept because it is shown again below, and it already hid itself when the
        ' device opened.
        For Each child As Form In Me.MdiChildren
            If child IsNot FrmSelini Then child.Close()
        Next
        FrmSelini.MdiParent = Me
        FrmSelini.Show()
    End Sub

    'Il dispositivo aperto dentro la finestra principale
    Private Function DispositivoAperto() As String
        For Each f As Form In MdiChildren
            ' Returns the first visible child other than FrmSelini, or "" when there is none or
            ' when Dispositivo gives "" for it.
            If f.Visible AndAlso f IsNot FrmSelini Then Return Dispositivo(f)
        Next
        Return ""
    End Function

    'Salva con nome: la configurazione del dispositivo aperto in un file .plt scelto
    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Dim device As String = DispositivoAperto()
        If device = "" Then Exit Sub
        Dim CG As New SaveFileDialog
        ' CreateDirectory also builds missing parents and does nothing when the folder exists, so
        ' the dialog always opens in the device folder.
        IO.Directory.CreateDirectory(pathwrite & "\ConfigEvoPlatform\" & device)
        CG.InitialDirectory = pathwrite & "\ConfigEvoPlatform\" & device & "\"
        CG.Filter = "Tutti i file (*.plt)|*.plt"
        CG.FileName = NomeConfigurazione(device)
        If CG.ShowDialog(Me) = DialogResult.OK Then
            FileConfig = CG.FileName
            ' FileConfig is kept so that Salva can later rewrite the same file without a dialog.
            ScriviConfigurazione(FileConfig, RecordConfigurazione(device))
            SaveToolStripMenuItem.Enabled = True
        End If
        CG.Dispose()
    End Sub

    'Salva: di nuovo nel file dell'ultimo Salva con nome
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Dim device As String = DispositivoAperto()
        ' Nothing is written after Nuovo until a Salva con nome sets FileConfig again.
        If device <> "" And FileConfig <> "" Then ScriviConfigurazione(FileConfig, RecordConfigurazione(device))
    End Sub

    'Apri configurazione: un file .plt del dispositivo aperto nei campi del suo form
    Private Sub ApriConfigurazioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApriConfigurazioneToolStripMenuItem.Click
        Dim device As String = DispositivoAperto()
        If device = "" Then Exit Sub
        Dim AF As New OpenFileDialog
        AF.InitialDirectory = pathwrite & "\ConfigEvoPlatform\" & device & "\"
        AF.Filter = "Tutti i file (*.plt)|*.plt"
        If AF.ShowDialog(Me) = DialogResult.OK Then
            Dim campi() As String = LeggiConfigurazione(AF.FileName, device)
            ' Nothing from LeggiConfigurazione means the file does not fit this device, and the
            ' form fields are left unchanged.
            If campi Is Nothing Then
                MsgBox(MexFileNocomp, MsgBoxStyle.Critical, MsgboxTitle)
            Else
                ApriConfigurazione(device, campi)
            End If
        End If
        AF.Dispose()
    End Sub

End Class
