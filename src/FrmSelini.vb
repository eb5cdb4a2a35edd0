'Selezione iniziale: sceglie il dispositivo e ne apre la finestra dentro FrmPrincipale
Public Class FrmSelini

    Private Sub ApriDispositivo(ByVal frm As Form)
        frm.MdiParent = FrmPrincipale
        frm.Show()
        Me.Hide()
    End Sub

    Private Sub BtnEvoWL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEvoWL.Click
        ApriDispositivo(frmEvoWL)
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

End Class
