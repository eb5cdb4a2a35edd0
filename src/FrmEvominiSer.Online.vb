' Ends online reading from the sensor: stops the read timer, pushes any bias value still marked as
' pending to the device over Modbus, then closes the serial port and puts the form back in its
' idle, unlocked state. The red bias LEDs act as the pending-write markers and are only hidden
' once a write reports no error.
Partial Public Class FrmEvominiSer
    Inherits System.Windows.Forms.Form

    'quando torno su sblocca menu e funzioni e ferma il timer di lettura e stoppa lettura

    'la bias  temp e rh può essere scritta singolarmente

    Private Sub Btnstopread_Click(sender As Object, e As EventArgs) Handles Btnstopread.Click
        ' Stopping the timer first means no further read ticks run during the bias writes or after
        ' the port is closed.
        TmrTemp.Stop()
        ' Lingua 0 gives the Italian text and 1 the English text; any other value leaves the label
        ' as it was.
        If PublicVar.Lingua = 0 Then
            lbllettura.Text = "Inizia lettura"
        ElseIf PublicVar.Lingua = 1 Then
            lbllettura.Text = "Start reading"
        End If
        ' Senstype 1 writes both temperature and RH bias, 2 or 3 only temperature; any other type
        ' writes nothing.
        If PublicVar.Senstype = 1 Then
            If redLedbiasT.Visible = True Then
                Modbus_Write_Single_Register(PublicVar.messaggio, PublicVar.Address, PublicVar.Sensore.TempBias, PublicVar.ValbiasTemp, "Write Tbias")
                ' The LED is cleared only when both ErrMb and Errfunz are False, so a failed write
                ' keeps it red and it is retried on the next stop.
                If ModbusFunction.ErrMb = False And PublicVar.Errfunz = False Then
                    redLedbiasT.Visible = False
                End If
            End If
            If redLedbiasU.Visible = True Then

                Modbus_Write_Single_Register(PublicVar.messaggio, PublicVar.Address, PublicVar.Sensore.URbias, PublicVar.ValbiasRH, "Write URbias")
                If ModbusFunction.ErrMb = False And PublicVar.Errfunz = False Then
                    redLedbiasU.Visible = False
                End If
            End If
        ElseIf PublicVar.Senstype = 2 Or PublicVar.Senstype = 3 Then
            If redLedbiasT.Visible = True Then
                Modbus_Write_Single_Register(PublicVar.messaggio, PublicVar.Address, PublicVar.Sensore.TempBias, PublicVar.ValbiasTemp, "Write Tbias")
                If ModbusFunction.ErrMb = False And PublicVar.Errfunz = False Then
                    redLedbiasT.Visible = False
                End If
            End If
        End If
        ' Both flags are reset whether or not the writes succeeded; only the LED visibility still
        ' records a failed write.
        PublicVar.writebiasT = False
        PublicVar.writebiasUR = False
        If PublicVar.Spcom.IsOpen = True Then
            PublicVar.Spcom.Close()
        End If
        Me.Btnstopread.Visible = False
        Me.BtnReadT.Visible = True
        FrmPrincipale.ToolStripStatusLabel.Text = "          "
        LedoffOnlineevmser.Visible = False
        LedonOnlineevmser.Visible = False
        LedredonOnlineevmser.Visible = False
        LedredoffOnlineevmser.Visible = False
        FrmPrincipale.progbarcom.Visible = False

        ' This re-enables the controls again.
        FrmPrincipale.MenuStrip.Enabled = True
        BoxFunzioni.Enabled = True
        TabPageInfo.Enabled = True
        TabPageCom.Enabled = True
        Txtonlineersistema.BackColor = SystemColors.Control
        Txtonlineersistema.Text = ""
    End Sub
    Private Sub Grbonline_Enter(sender As Object, e As EventArgs) Handles Grbonline.Enter

    End Sub
End Class
