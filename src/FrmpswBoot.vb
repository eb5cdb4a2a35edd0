''' <summary>
''' Gates a device's boot mode behind a typed password, then polls the device over the shared serial
''' port on a timer until it answers or the attempts run out. Typing the password enables the unlock
''' button. Clicking it resets the shared stopboot flag and retry counter, clears DeviceTypeboot and
''' starts TmrBoot. Each tick blinks two LED images and sends a boot command and a baud-rate command
''' through TRASMETTIevmser. Polling finishes by setting up FrmEvominiSerBoot and closing this form.
''' Cancel and closing both set stopboot and stop the timer.
''' </summary>
Public Class FrmpswBoot
    ''' <summary>
    ''' The exact, case-sensitive comparison means the button is enabled and green only while the
    ''' box holds exactly the expected text, and any further keystroke disables it again.
    ''' </summary>
    Private Sub Txtpswboot_TextChanged(sender As Object, e As EventArgs) Handles Txtpswboot.TextChanged
        If Txtpswboot.Text = "EVO#SER!" Then
            Btnsbloccaboot.Enabled = True
            Btnsbloccaboot.BackColor = Color.Green
        Else
            Btnsbloccaboot.BackColor = SystemColors.ButtonFace
            Btnsbloccaboot.Enabled = False
        End If

    End Sub
    Private Sub Txtpswboot_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txtpswboot.KeyPress

    End Sub
    ''' <summary>
    ''' stopboot and repeatboot are reset before the password check, so a restart after a cancel
    ''' counts its attempts from zero again. DeviceTypeboot is cleared because the tick ends polling
    ''' as soon as it is non-empty.
    ''' </summary>
    Private Sub Btnsbloccaboot_Click(sender As Object, e As EventArgs) Handles Btnsbloccaboot.Click
        stopboot = False
        repeatboot = 0
        LedGoffboot.Visible = True
        LedGONboot.Visible = False
        If Txtpswboot.Text = "EVO#SER!" Then
            DeviceTypeboot = ""
            Btncancbootpsw.Visible = True
            Btnsbloccaboot.Visible = False
            Btnsbloccaboot.BackColor = SystemColors.ButtonFace
            TmrBoot.Start()
        End If

    End Sub
    ''' <summary>
    ''' The box starts empty and the button disabled, so the password has to be typed again each
    ''' time the form opens.
    ''' </summary>
    Private Sub FrmpswBoot_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "NORRIDOR-Platform"
        Txtpswboot.Text = ""
        Btnsbloccaboot.BackColor = SystemColors.ButtonFace
        Btnsbloccaboot.Enabled = False
        Lblmex.Text = MexbootPWRon
    End Sub

    ''' <summary>
    ''' The button turns green again because the password is still in the box, so polling can be
    ''' restarted without retyping it.
    ''' </summary>
    Private Sub Btncancbootpsw_Click(sender As Object, e As EventArgs) Handles Btncancbootpsw.Click
        stopboot = True
        TmrBoot.Stop()
        Btnsbloccaboot.Visible = True
        Btncancbootpsw.Visible = False
        Btnsbloccaboot.BackColor = Color.Green
        LedGoffboot.Visible = False
        LedGONboot.Visible = False
    End Sub

    ''' <summary>
    ''' Each tick swaps which LED image is visible, so it blinks once per tick while the device is
    ''' polled.
    ''' </summary>
    Private Sub TmrBoot_Tick(sender As Object, e As EventArgs) Handles TmrBoot.Tick
        Dim btnboot As String
        Try
            If LedGoffboot.Visible = True Then
                LedGoffboot.Visible = False
                LedGONboot.Visible = True
            Else
                LedGONboot.Visible = False
                LedGoffboot.Visible = True
            End If
        Catch
        End Try
        ' The repaint is forced here because the serial calls that follow block the UI thread
        ' until they return.
        LedGoffboot.Refresh()
        LedGONboot.Refresh()
        Try
            ' The boot command goes out at 9600 baud with no parity and one stop bit.
            Spcom.StopBits = System.IO.Ports.StopBits.One
            Spcom.Parity = System.IO.Ports.Parity.None
            Spcom.BaudRate = "9600"
            ' The reply is compared with two fixed codes, each paired with the firmware file name
            ' that does not match it.
            btnboot = TRASMETTIevmser(Chr(&H1D) + "BOOT", 20, "Boot Accensione", 0, 0, "13", "0")
            ' A mismatch between the reply and the loaded file stops polling, shows a warning
            ' naming both variants and jumps to the ErrBoot1 reset.
            If btnboot = "7313" And Devicefilename = "EvominiSER_RTD" Then
                TmrBoot.Stop()
                MsgBox(MexAggfwNo + "(EvominiSER_I2C) " + MexAggfwNo_1 + "(EvominiSER_RTD)", MsgBoxStyle.Exclamation, MsgboxTitle)
                GoTo ErrBoot1
            End If
            If btnboot = "8213" And Devicefilename = "EvominiSER_I2C" Then
                TmrBoot.Stop()
                MsgBox(MexAggfwNo + " (EvominiSER_RTD) " + MexAggfwNo_1 + "(EvominiSER_I2C)", MsgBoxStyle.Exclamation, MsgboxTitle)
                GoTo ErrBoot1
            End If
            btnboot = ""
            ' Both branches send the same "@S" command with BaudRatecmd and a carriage return.
            ' Only an RTD file switches the port to 38400 first.
            If Devicefilename = "EvominiSER_RTD" Then
                Spcom.BaudRate = "38400"
                btnboot = TRASMETTIevmser("@S" + BaudRatecmd + vbCr, 50, "BOOT", 0, 0, "13", "0")
            Else
                btnboot = TRASMETTIevmser("@S" + BaudRatecmd + vbCr, 50, "BOOT", 0, 0, "13", "0")
            End If
            repeatboot = repeatboot + 1
            ' Polling ends on the 91st tick, when repeatboot reaches 91 > 90, or earlier once
            ' DeviceTypeboot has been set.
            If ((repeatboot > 90) Or (DeviceTypeboot <> "")) Then
                TmrBoot.Stop()
                LedGONboot.Visible = False
                LedGoffboot.Visible = False
                Btnsbloccaboot.Visible = True
                Btncancbootpsw.Visible = False
                Btnsbloccaboot.BackColor = Color.Green
                ' Only a "Timeout" reply on the final tick counts as a failure. Any other reply
                ' takes the success path below.
                If btnboot = "Timeout" Then
                    MsgBox(MexmsgboxerrcomBoot, MsgBoxStyle.Critical, MsgboxTitle)
                    ErrMb = False
                    GoTo ErrBoot1
                End If

                ' BootVers is shown in tenths, so a value of 23 displays "V. boot: 2.3".
                FrmEvominiSerBoot.lblVboot.Text = "V. boot: " + Format(BootVers / 10, "0.0")
                btnboot = ""
                FrmEvominiSerBoot.BtnAvvia.Visible = True
                FrmEvominiSerBoot.BtnbootPWR.Visible = False
                FrmEvominiSerBoot.ChkbootPWR.Visible = False
                FrmEvominiSerBoot.Chkboot.Visible = False
                FrmEvominiSerBoot.Chkbootonly.Visible = False
                FrmEvominiSerBoot.Btnbootonly.Visible = False
                FrmEvominiSerBoot.LblBaudboot.Visible = True
                FrmEvominiSerBoot.CmbBaudbootevmser.Visible = True
                FrmEvominiSerBoot.CmbBaudbootevmser.Enabled = False
                Me.Close()

            End If
            ' This keeps ticks that neither stop nor fail from falling through into the ErrBoot1
            ' reset.
            Exit Sub
' This is reached only by GoTo after a firmware mismatch or timeout. It returns FrmEvominiSerBoot
' to its file-loading state: no file is marked as loaded, its labels show dashes and the load
' button is visible.
ErrBoot1:
            TmrBoot.Stop()
            LedGONboot.Visible = False
            LedGoffboot.Visible = False
            Btnsbloccaboot.Visible = True
            Btncancbootpsw.Visible = False
            Btnsbloccaboot.BackColor = Color.Green
            btnboot = ""
            FrmEvominiSerBoot.BtnAvvia.Visible = True
            FrmEvominiSerBoot.BtnbootPWR.Visible = False
            FrmEvominiSerBoot.ChkbootPWR.Visible = False
            FrmEvominiSerBoot.Chkboot.Visible = False
            FrmEvominiSerBoot.Chkbootonly.Visible = False
            FrmEvominiSerBoot.Btnbootonly.Visible = False
            FrmEvominiSerBoot.LblBaudboot.Visible = True
            FrmEvominiSerBoot.CmbBaudbootevmser.Visible = True
            FrmEvominiSerBoot.CmbBaudbootevmser.Enabled = False
            filesreccaricato = False
            FrmEvominiSerBoot.LbltxtNrPag.Text = "- - -"
            FrmEvominiSerBoot.LbltxtAddress.Text = "- - -"
            FrmEvominiSerBoot.LblLastAdd.Text = "- - -"
            FrmEvominiSerBoot.Lblchk.Text = "- - -"
            FrmEvominiSerBoot.LblInfo.Text = "- - -"
            FrmEvominiSerBoot.Lblsrec.Text = "- - -"
            FrmEvominiSerBoot.Btnloadsrec.Visible = True
            FrmEvominiSerBoot.Lblload.Visible = False
            FrmEvominiSerBoot.Chkboot.Visible = False
            FrmEvominiSerBoot.LblWpag.Visible = False
            FrmEvominiSerBoot.BtnbootPWR.Visible = False
            FrmEvominiSerBoot.ChkbootPWR.Visible = False
            FrmEvominiSerBoot.Chkbootonly.Visible = False
            FrmEvominiSerBoot.Btnbootonly.Visible = False
            FrmEvominiSerBoot.LblBaudboot.Visible = False
            FrmEvominiSerBoot.CmbBaudbootevmser.Visible = False
            FrmEvominiSerBoot.Chkboot.Checked = True
            FrmEvominiSerBoot.BtnAvvia.Visible = False
            FrmEvominiSerBoot.BtnBoot.Visible = False
            pathfilesrec = My.Settings.Path
            nomefilsave = My.Settings.NomeFile
            ' Because the baud rate is fixed here, only the third check matches. It selects combo
            ' index 2 and sets BaudRatecmd to "2".
            BaudRateBoot = "38400"

            If (BaudRateBoot = "9600") Then
                FrmEvominiSerBoot.CmbBaudbootevmser.SelectedIndex = 0
                BaudRatecmd = "0"
            End If
            If (BaudRateBoot = "19200") Then
                FrmEvominiSerBoot.CmbBaudbootevmser.SelectedIndex = 1
                BaudRatecmd = "1"
            End If
            If (BaudRateBoot = "38400") Then
                FrmEvominiSerBoot.CmbBaudbootevmser.SelectedIndex = 2
                BaudRatecmd = "2"
            End If
            ' Code page 1252 maps each character to one byte on the port.
            Spcom.Encoding = System.Text.Encoding.GetEncoding(1252)
            FrmEvominiSerBoot.CmbBaudbootevmser.Enabled = True
            My.Settings.Save()
            FrmEvominiSerBoot.GbrEvmSerboot.Visible = True
            ' The address comes from the PC combo when that group is visible, otherwise from the
            ' device combo.
            If FrmEvominiSer.GrbEvmserpccom.Visible = True Then
                addpc = Trim(FrmEvominiSer.CmbIndMbpc.SelectedItem)
            Else
                addpc = Trim(FrmEvominiSer.CmbIndMbevmser.SelectedItem)

            End If
            Address = addpc
            Me.Close()
        Catch
            TmrBoot.Stop()
            MsgBox(MexmsgboxerrcomBoot, MsgBoxStyle.Critical, MsgboxTitle)
            ErrMb = False
            Errfunz = False
            LedGONboot.Visible = False
            LedGoffboot.Visible = False
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' This also runs after each Me.Close() in the tick, so every way of closing ends with stopboot
    ''' set and the timer stopped.
    ''' </summary>
    Private Sub FrmpswBoot_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        stopboot = True
        TmrBoot.Stop()
        Btnsbloccaboot.Visible = True
        Btncancbootpsw.Visible = False
        Btnsbloccaboot.BackColor = Color.Green
        LedGoffboot.Visible = False
        LedGONboot.Visible = False
    End Sub
End Class
