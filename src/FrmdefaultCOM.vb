''' <summary>
''' Lets the user send one of three reset commands to a serial device over Spcom, then reports the
''' outcome back into FrmEvominiSer. A button handler records the chosen reset in ResetFactoryType,
''' sets 9600 baud, no parity and one stop bit, locks the other buttons and starts
''' TmrfastbootFactory. Each timer tick blinks the LED pair, resends the command through
''' TRASMETTIevmser and checks the reply. On success the tick resets FrmEvominiSer's combo boxes and
''' tabs and closes the form; after 45 failed ticks, or once stopboot is set, it gives up and
''' unlocks the buttons. The service reset group stays hidden until the password box matches a fixed
''' string, and closing the form starts FrmEvominiSer.Timerafterdefault unless EsciDefault was set.
''' </summary>
Public Class FrmdefaultCOM
    Private Sub BtnDefault1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDefault1.Click
        ' The timer tick reads this value to choose which command to send, so it must be set
        ' before the timer starts; "1" sends the BAUD command.
        ResetFactoryType = "1"
        Spcom.BaudRate = "9600"
        Spcom.Parity = IO.Ports.Parity.None
        Spcom.StopBits = IO.Ports.StopBits.One
        ' Restarts the retry count that the tick compares against 45.
        repeatboot = 0
        LedGoffboot.Visible = True
        BtnstopBoot.Visible = True
        ' Disabling every start button keeps a second reset from changing ResetFactoryType while
        ' the timer is still running.
        BtnDefault1.Enabled = False
        BtnDefault2.Enabled = False
        btnDeviceReset.Enabled = False
        Btn2outdefoult.Enabled = False
        FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_incorso
        TmrfastbootFactory.Start()
    End Sub
    Private Sub BtnDefault2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDefault2.Click
        ' "2" makes the tick send the B&AD command; otherwise this handler matches
        ' BtnDefault1_Click.
        ResetFactoryType = "2"
        Spcom.BaudRate = "9600"
        Spcom.Parity = IO.Ports.Parity.None
        Spcom.StopBits = IO.Ports.StopBits.One
        repeatboot = 0
        BtnstopBoot.Visible = True
        LedGoffboot.Visible = True
        BtnDefault1.Enabled = False
        BtnDefault2.Enabled = False
        btnDeviceReset.Enabled = False
        Btn2outdefoult.Enabled = False
        FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_incorso
        TmrfastbootFactory.Start()
    End Sub

    Private Sub FrmdefaultCOM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Enabled = True
        Me.Text = "NORRIDOR-Platform"
        BtnDefault1.Enabled = True
        BtnDefault2.Enabled = True
        btnDeviceReset.Enabled = True
        Btn2outdefoult.Enabled = True
        BtnstopBoot.Visible = False
        stopboot = False
        ' "0" matches none of the tick's branches, so no command is sent until a reset button sets
        ' a type.
        ResetFactoryType = "0"
        LbldefaultcomAttiva.Text = ""
        LbldefaultcomAttiva.Refresh()
        ' The label is cleared first so that reopening the form does not append the port name
        ' twice; it ends up as a space followed by the trimmed port chosen in
        ' FrmPrincipale.cmbcom.
        LbldefaultcomAttiva.Text = LbldefaultcomAttiva.Text & " " & Trim(FrmPrincipale.cmbcom.SelectedItem)
        ' The service reset group starts hidden behind the password group on every load;
        ' Btnsbloccaboot_Click swaps the two.
        Grbpsw.Visible = True
        GrbEvmserdefault.Visible = False
        Btn2outdefoult.Visible = True
        Txtpswboot.Text = ""
        Btnsbloccaboot.BackColor = SystemColors.ButtonFace
        Btnsbloccaboot.Enabled = False
        If Lingua = 0 Then  'italiano
            btnDeviceReset.Text = "Imposta valori di default"
        ElseIf Lingua = 1 Then  'inglese
            btnDeviceReset.Text = "Set default values"
        End If
    End Sub
    Private Sub BtnDeviceReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeviceReset.Click
        ResetFactoryType = "3"
        ' The port settings and the counter change before the confirmation, so answering No still
        ' leaves Spcom at 9600 baud, no parity and one stop bit.
        Spcom.BaudRate = "9600"
        Spcom.Parity = IO.Ports.Parity.None
        Spcom.StopBits = IO.Ports.StopBits.One
        repeatboot = 0
        ' Only this reset asks for confirmation; the other two start at once.
        Dim risposta As MsgBoxResult = MsgBox(Mexmsgboxconfermadefault, vbYesNo, MsgboxTitle)
        If risposta = vbNo Then
            Exit Sub
        End If
        LedGoffboot.Visible = True
        BtnstopBoot.Visible = True
        BtnDefault1.Enabled = False
        BtnDefault2.Enabled = False
        btnDeviceReset.Enabled = False
        Btn2outdefoult.Enabled = False
        FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_incorso
        TmrfastbootFactory.Start()
    End Sub
    Private Sub Btnsbloccaboot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnsbloccaboot.Click
        Grbpsw.Visible = False
        GrbEvmserdefault.Visible = True
        Btn2outdefoult.Visible = True
    End Sub

    Private Sub Txtpswboot_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txtpswboot.TextChanged
        ' The unlock button is enabled and turns green only while the text exactly matches the
        ' fixed string; any other keystroke greys it out again.
        If Txtpswboot.Text = "EVO#SER!" Then
            Btnsbloccaboot.Enabled = True
            Btnsbloccaboot.BackColor = Color.Green
        Else
            Btnsbloccaboot.BackColor = SystemColors.ButtonFace
            Btnsbloccaboot.Enabled = False
        End If
    End Sub

    Private Sub Btnoutdefoult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnoutdefoult.Click
        Me.Close()
    End Sub

    Private Sub Btn2outdefoult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn2outdefoult.Click
        ' Setting EsciDefault makes FrmdefaultCOM_Closed skip starting
        ' FrmEvominiSer.Timerafterdefault; the other close button leaves the flag unchanged.
        EsciDefault = True
        Me.Close()
    End Sub

    Private Sub TmrfastbootFactory_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrfastbootFactory.Tick
        Dim myPort As String = ""
        ' Swapping the visibility of the two LED images on each tick makes them blink while
        ' retries go on.
        If LedGoffboot.Visible = True Then
            LedGoffboot.Visible = False
            LedGONboot.Visible = True
        Else
            LedGONboot.Visible = False
            LedGoffboot.Visible = True
        End If
        LedGoffboot.Refresh()
        LedGONboot.Refresh()
        If ResetFactoryType = "1" Then
            ' Each tick sends the command again through TRASMETTIevmser and keeps the string it
            ' returns as the reply for the check below.
            myPort = TRASMETTIevmser(ChrW(29) & "BAUD", 50, "Default1", 0, 0, "13", "0")
        ElseIf ResetFactoryType = "2" Then
            myPort = TRASMETTIevmser(ChrW(29) & "B&AD", 50, "Default2", 0, 0, "13", "0")
        ElseIf ResetFactoryType = "3" Then
            myPort = TRASMETTIevmser(ChrW(29) & "DFLT", 50, "Default", 0, 0, "13", "0")
        End If
        repeatboot = repeatboot + 1
        ' Success means the reply ends in "13". For a reply of "ABC13", Len is 5, so Mid starts at
        ' 4 and takes "13".
        If Mid(myPort, (Len(myPort) - 1), 2) = "13" Then
            TmrfastbootFactory.Stop()
            ' Stopping the timer here means no later tick resends the command after success.
            TmrfastbootFactory.Enabled = False
            FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ok
            If ResetFactoryType = "1" Then
                FrmEvominiSer.CmbIndMbpc.SelectedIndex = 0
                FrmEvominiSer.Cmbbrpc.SelectedIndex = 0
                FrmEvominiSer.Cmbparitambpc.SelectedIndex = 0
                FrmEvominiSer.CmbnrBitstoppc.SelectedIndex = 0
                FrmEvominiSer.GrbEvmserpccom.Visible = True
                MsgBox(Mexmsgboxconfermadefaultok, vbInformation, MsgboxTitle)
            ElseIf ResetFactoryType = "2" Then
                If FrmEvominiSer.GrbEvmserpccom.Visible Then
                    ' Sets the combos on whichever settings group is visible; index 246 is the
                    ' entry the message below reports as address 247.
                    FrmEvominiSer.CmbIndMbpc.SelectedIndex = 246
                    FrmEvominiSer.Cmbbrpc.SelectedIndex = 0
                    FrmEvominiSer.Cmbparitambpc.SelectedIndex = 0
                    FrmEvominiSer.CmbnrBitstoppc.SelectedIndex = 0
                Else
                    FrmEvominiSer.CmbIndMbevmser.SelectedIndex = 246
                    FrmEvominiSer.Cmbbrevmser.SelectedIndex = 0
                    FrmEvominiSer.Cmbparitambevmser.SelectedIndex = 0
                    FrmEvominiSer.CmbnrBitstopevmser.SelectedIndex = 0
                End If
                If Lingua = 0 Then  'italiano
                    MsgBox(Mexmsgboxconfermadefaultok & vbNewLine & "Indirizzo Modbus= 247", vbInformation, MsgboxTitle)
                ElseIf Lingua = 1 Then  'inglese
                    MsgBox(Mexmsgboxconfermadefaultok & vbNewLine & "Modbus address= 247", vbInformation, MsgboxTitle)
                End If
                ' Senstype is cleared after the B&AD and DFLT resets but not after BAUD.
                Senstype = 0
            ElseIf ResetFactoryType = "3" Then
                If FrmEvominiSer.GrbEvmserpccom.Visible Then
                    FrmEvominiSer.CmbIndMbpc.SelectedIndex = 0
                    FrmEvominiSer.Cmbbrpc.SelectedIndex = 0
                    FrmEvominiSer.Cmbparitambpc.SelectedIndex = 0
                    FrmEvominiSer.CmbnrBitstoppc.SelectedIndex = 0
                Else
                    FrmEvominiSer.CmbIndMbevmser.SelectedIndex = 0
                    FrmEvominiSer.Cmbbrevmser.SelectedIndex = 0
                    FrmEvominiSer.Cmbparitambevmser.SelectedIndex = 0
                    FrmEvominiSer.CmbnrBitstopevmser.SelectedIndex = 0
                End If
                If Lingua = 0 Then  'italiano
                    MsgBox(Mexmsgboxconfermadefaultok & vbNewLine & "Indirizzo Modbus= 1, Ritardo modbus= 0, reset dei picchi, correzione offset= 0", vbInformation, MsgboxTitle)
                ElseIf Lingua = 1 Then  'inglese
                    MsgBox(Mexmsgboxconfermadefaultok & vbNewLine & "Modbus address= 1, Modbus delay= 0, Peaks reset, Offset correction= 0", vbInformation, MsgboxTitle)
                End If
                Senstype = 0
            End If

            ' Hiding all five pages and then showing only TabPageCom at position 0 leaves
            ' FrmEvominiSer on its communication page after the reset.
            ExtensionTabControl.HideTabPage(FrmEvominiSer.TabControl_EvominiXser, "TabPageCom", -1)
            ExtensionTabControl.HideTabPage(FrmEvominiSer.TabControl_EvominiXser, "TabPageInfo", -1)
            ExtensionTabControl.HideTabPage(FrmEvominiSer.TabControl_EvominiXser, "TabPageOnline", -1)
            ExtensionTabControl.HideTabPage(FrmEvominiSer.TabControl_EvominiXser, "TabPageSensRTD", -1)
            ExtensionTabControl.HideTabPage(FrmEvominiSer.TabControl_EvominiXser, "TabPageErrRTD", -1)
            ExtensionTabControl.ShowTabPage(FrmEvominiSer.TabControl_EvominiXser, "TabPageCom", 0)
            LedGONboot.Visible = False
            LedGoffboot.Visible = False
            Me.Close()
        ElseIf repeatboot >= 45 Or stopboot = True Then
            TmrfastbootFactory.Stop()
            TmrfastbootFactory.Enabled = False
            FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko
            LedGONboot.Visible = False
            LedGoffboot.Visible = False
            ' stopboot is cleared so that the next attempt does not stop on its first tick.
            stopboot = False
            BtnDefault1.Enabled = True
            BtnDefault2.Enabled = True
            btnDeviceReset.Enabled = True
            Btn2outdefoult.Enabled = True
            MsgBox(Mexmsgboxconfermadefault_1err, vbInformation, MsgboxTitle)
        End If
    End Sub

    Private Sub FrmdefaultCOM_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        stopboot = False
        BtnstopBoot.Visible = False
        ' Timerafterdefault starts on every close except one made through Btn2outdefoult,
        ' including the close after a successful reset.
        If EsciDefault = False Then
            FrmEvominiSer.Timerafterdefault.Start()
        End If

    End Sub

    Private Sub BtnstopBoot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnstopBoot.Click
        stopboot = False
        ' Stops the timer directly instead of waiting for a tick to see stopboot, then unlocks the
        ' buttons as the failure path does, but shows no message.
        TmrfastbootFactory.Stop()
        LedGoffboot.Visible = False
        BtnstopBoot.Visible = False
        BtnDefault1.Enabled = True
        BtnDefault2.Enabled = True
        btnDeviceReset.Enabled = True
        Btn2outdefoult.Enabled = True
    End Sub

End Class
