'Selezione iniziale: sceglie il dispositivo e ne apre la finestra dentro FrmPrincipale
Public Class FrmSelini

    Private Sub ApriDispositivo(ByVal frm As Form)
        'configurazioni (.plt) del dispositivo aperto
        FrmPrincipale.ApriConfigurazioneToolStripMenuItem.Enabled = Dispositivo(frm) <> ""
        FrmPrincipale.SaveAsToolStripMenuItem.Enabled = Dispositivo(frm) <> ""
        frm.MdiParent = FrmPrincipale
        frm.Show()
        Me.Hide()
    End Sub

    Private Sub BtnEvoWL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEvoWL.Click
        ApriDispositivo(frmEvoWL)
    End Sub

    'EvominiSer: parametri PC di default, unità e lingua salvate, pagine del dispositivo nascoste fino alla lettura
    Private Sub BtnEvominiSer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEvominiSer.Click
        ' Mono: a maximized MDI child that sizes itself to its content resizes without end
        FrmEvominiSer.AutoSize = False
        saltaComini = False
        FrmEvominiSer.Cmbunit.SelectedIndex = Gradi
        FrmEvominiSer.CmbLingua.SelectedIndex = Lingua
        FrmEvominiSer.CmbIndMbpc.SelectedIndex = 0
        FrmEvominiSer.Cmbbrpc.SelectedIndex = 0
        FrmEvominiSer.Cmbparitambpc.SelectedIndex = 0
        FrmEvominiSer.CmbnrBitstoppc.SelectedIndex = 0
        For Each pagina As String In {"TabPageInfo", "TabPageOnline", "TabPageSensRTD", "TabPageErrRTD"}
            HideTabPage(FrmEvominiSer.TabControl_EvominiXser, pagina, -1)
        Next
        GestioneCOM()
        ApriDispositivo(FrmEvominiSer)
    End Sub

    'M12TX: lettura, il form così com'è
    Private Sub BtnM12TXLeggi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnM12TXLeggi.Click
        ApriM12TX()
    End Sub

    'M12TX: nuovo progetto, FrmEvominiX_Load carica i valori di default
    Private Sub BtnM12TXNuovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnM12TXNuovo.Click
        Newproject = True
        ApriM12TX()
    End Sub

    'Il form si crea e carica con i controlli saltati, poi lingua e unità salvate (i loro eventi lo traducono)
    Private Sub ApriM12TX()
        saltaComini = True
        ApriDispositivo(FrmEvominiX)
        saltaComini = False
        FrmEvominiX.CmbLingua.SelectedIndex = Lingua
        FrmEvominiX.Cmbunit.SelectedIndex = Gradi
    End Sub

    'IcFlow: FrmIcFlow_Load imposta il form con i controlli saltati (e li riattiva)
    Private Sub BtnIcFlow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIcFlow.Click
        saltaComini = True
        ApriDispositivo(frmIcFlow)
    End Sub

End Class
