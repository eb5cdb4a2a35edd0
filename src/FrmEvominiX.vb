' Reads the configuration from the device into this form and reports the outcome on the main form.
' The sensor connection fields are cleared first, then GestioneEvmX does the read, and the
' resolution text is rounded. The result is chosen from the shared Errfunz and ErrGestione flags,
' with ErrGestionemex adding detail. On success it may rebuild the log and info tabs and query the
' version once.
Partial Public Class FrmEvominiX
    Inherits System.Windows.Forms.Form

    Private Sub BtnLeggi_Click(sender As Object, e As EventArgs)

        'pulisce la label 
        ErrGestione = False
        ' Cleared so that only a message raised during this read is shown.
        ErrGestionemex = ""

        'visualizza mex sul form principale
        FrmPrincipale.ToolStripStatusLabel.Text = MexRead_incorso
        FrmPrincipale.progbarcom.Visible = True
        FrmPrincipale.Refresh()

        ' The form stays disabled for the whole read and is enabled again on every exit path.
        Me.Enabled = False
        ' Unitmeaschange is raised and defaultoption lowered only while the connection fields are
        ' cleared, then both are set back.
        Unitmeaschange = True
        defaultoption = False
        ' annulla selezione filo sensore
        CmbSensorwire.SelectedIndex = -1
        'annulla valori selezionati connessione sensore
        txtHlimit.Text = ""
        txtLlimit.Text = ""
        txtHoutinv.Text = ""
        txtLoutinv.Text = ""
        checkOutinv.Checked = False
        checkSensorsc.Checked = True
        TxtSensorsc.Text = ""
        CheckSensorbreak.Checked = True
        TxtSensorbreak.Text = ""
        TxtHlimitlock.Text = ""
        TxtLlimitlock.Text = ""
        Unitmeaschange = False
        defaultoption = True


        'visualizza la pagina configurazione
        TabControl_EvominiX.SelectedIndex = 0

        'chiama funzione gestione evmX
        GestioneEvmX()
        'arrotonda valore risoluzione

        If CmbSensortype.SelectedIndex = 0 Then
            ' TxtRes must hold a number after GestioneEvmX, because CDbl raises on other text. For
            ' example, 1.23456 shows as "1.23" for sensor type 0 and as "1.2" for any other type.
            TxtRes.Text = Format(Math.Round(CDbl(TxtRes.Text), 2), "0.00")
        Else
            TxtRes.Text = Format(Math.Round(CDbl(TxtRes.Text), 1), "0.0")
        End If


        'messaggio rispota scheda
        If Errfunz = True And ErrGestione = False Then
            ' Errfunz alone is a communication failure. ErrGestione set without Errfunz falls
            ' through to the success branch, where ErrGestionemex is appended to the status.
            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko

            'nasconde la progress bar
            FrmPrincipale.progbarcom.Visible = False
            Me.Enabled = True
            MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle)
        Else
            If ErrGestione = True And Errfunz = True Then
                FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko & " - " & ErrGestionemex
                'nasconde la progress bar
                FrmPrincipale.progbarcom.Visible = False
                Me.Enabled = True
                MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle)
            Else

                If Newproject = True Then
                    'adeguamento interfaccia se apro una configurazione non salvata
                    HideTabPage(TabControl_EvominiX, "TabPage5_LogSim", -1)
                    HideTabPage(TabControl_EvominiX, "TabPage6_Info", -1)
                    'aggiorna interfaccia grafica
                    TabControl_EvominiX.Refresh()
                    ShowTabPage(TabControl_EvominiX, "TabPage5_LogSim", -1)
                    'aggiorna interfaccia grafica
                    TabControl_EvominiX.Refresh()
                    ShowTabPage(TabControl_EvominiX, "TabPage6_Info", -1)
                    Grbinfodeviceonlyread.Visible = True
                End If
                Opencofig = False

                'versione set
                If LblVerevmset.Text = "" And (Ledevmsetevmx.Visible = True) Then
                    ' The version is asked for only while its label is empty and the LED is
                    ' visible. Line feeds are stripped from the reply. On failure the label shows
                    ' "? ? ?" and Errfunz is cleared so that later checks do not see it.
                    Dim Comando As String
                    Dim tcom As String
                    'comando lettura versione
                    Comando = vbCr & "Ver CONF" & vbTab & vbLf
                    tcom = TRASMETTIevmx(Comando, 2000, "evm", 200, 0, vbCr)
                    LblVerevmset.Text = Replace(tcom, vbLf, "")
                    FrmSelini.Refresh()
                    If Errfunz = True Then
                        LblVerevmset.Text = "? ? ?"
                        Errfunz = False
                    End If
                End If

                If ErrGestionemex = "" Then
                    FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ok
                Else
                    FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ok & " - " & ErrGestionemex
                End If
                Newproject = False
                MsgBox(MexRead_ok, MsgBoxStyle.Information, MsgboxTitle)
                'nasconde la progress bar
                FrmPrincipale.progbarcom.Visible = False
                Me.Enabled = True
                FrmPrincipale.Refresh()

                defaultoption = False
                Lettura = False
                If RBtn_Nocorr.Checked = False Then
                    Grb_Correrr.Enabled = True
                End If
                If Newproject = True Then
                    Newproject = False
                End If
                ' Leaves before the shared tail below, whose cleanup this branch has already done.
                Exit Sub
            End If

        End If

        'nasconde la progress bar
        FrmPrincipale.progbarcom.Visible = False
        Me.Enabled = True
        FrmPrincipale.Refresh()

        defaultoption = False
        Lettura = False
    End Sub


End Class
