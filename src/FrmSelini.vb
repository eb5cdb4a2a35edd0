'Selezione iniziale: sceglie il dispositivo e ne apre la finestra dentro FrmPrincipale
Public Class FrmSelini

    Private Sub ApriDispositivo(ByVal frm As Form)
        frm.MdiParent = FrmPrincipale
        frm.Show()
        Me.Hide()
    End Sub

End Class
