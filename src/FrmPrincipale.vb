Imports System.IO.Ports

Public Class FrmPrincipale

    Private Sub FrmPrincipale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MsgboxTitle = "NORRIDOR-Platform"
        Me.Text = MsgboxTitle
        'cartella di lavoro, log e configurazioni
        pathwrite = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "NORRIDOR-Platform")
        If Not IO.Directory.Exists(pathwrite) Then IO.Directory.CreateDirectory(pathwrite)
        sepstr = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        sep = Asc(sepstr)
        Lingua = My.Settings.Lingua_Set
        Gradi = My.Settings.Gradi_Set
        Comport = My.Settings.ComPort_Set
        If Comport <> "" Then Spcom.PortName = Comport
        lblsetcom.Text = Comport

        saltaCom = True
        cmbcom.Items.AddRange(SerialPort.GetPortNames())
        If cmbcom.Items.Contains(Comport) Then cmbcom.SelectedItem = Comport
        saltaCom = False

        FrmSelini.MdiParent = Me
        FrmSelini.Show()
    End Sub

    Private Sub cmbcom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbcom.SelectedIndexChanged
        If saltaCom = True Or Trim(cmbcom.SelectedItem) = "" Then Exit Sub
        Comport = Trim(cmbcom.SelectedItem)
        Spcom.Close()
        Spcom.PortName = Comport
        lblsetcom.Text = Comport
        My.Settings.ComPort_Set = Comport
        My.Settings.Portacom = Comport
        My.Settings.Save()
    End Sub

    'Nuovo: chiude il dispositivo aperto e ripropone la selezione iniziale
    Private Sub NuovoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuovoToolStripMenuItem.Click
        Newtamplate = True
        For Each child As Form In Me.MdiChildren
            If child IsNot FrmSelini Then child.Close()
        Next
        FrmSelini.MdiParent = Me
        FrmSelini.Show()
    End Sub

End Class
