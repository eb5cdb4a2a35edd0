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

    Private Sub BtnIcFlow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnIcFlow.Click
        ApriDispositivo(frmIcFlow)
    End Sub

End Class
