' Event handlers for a form that talks to a device over Modbus at the shared Address. The
' fast-start handler toggles coil 7 and then makes two register writes, and the reset handler
' writes register 103 and restores the combo boxes. After each Modbus call the handlers read the
' shared Errmb flag as the result and stop further writes when it is set. Lingua picks the Italian
' text (0) or the English text (1). FastStart records the coil state and also sets the wait after
' a reset.
Imports System.IO.Ports
Imports System.Threading
Imports System.ComponentModel
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Partial Public Class FrmEvominiSer
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private Sub BtnFastStart_Click(sender As Object, e As EventArgs) Handles BtnFastStart.Click
        ' Writing 128 to register 1001 comes first. The coil is only touched when that write
        ' leaves Errmb clear.
        Modbus_Write_Single_Register(messaggio, CByte(Address), 1001, 128, "sbloccowritecoil")
        If Errmb = True Then
            MsgBox("Err.mb: " & LblFaststart.Text, MsgBoxStyle.Exclamation, MsgboxTitle)
        Else
            ' FastStart picks the direction: False sets coil 7 on, True sets it off. The labels
            ' and the flag change only after a successful write, so a failed write keeps both as
            ' they were. If Lingua is neither 0 nor 1, the text stays unchanged but FastStart
            ' still flips.
            If FastStart = False Then
                Modbus_Write_Single_Coil(messaggio, Address, 7, True, "coil6_on")
                If Errmb = True Then
                    MsgBox("Err.mb: " & LblFaststart.Text, MsgBoxStyle.Exclamation, MsgboxTitle)
                    ' Exit Sub skips the register 1001 and 104 writes that follow.
                    Exit Sub
                End If
                If Lingua = 0 Then
                    BtnFastStart.Text = "Disattiva"
                    LblFaststart.Text = "Avvio veloce attivo"
                ElseIf Lingua = 1 Then
                    BtnFastStart.Text = "Disable"
                    LblFaststart.Text = "Fast start enabled"
                End If
                FastStart = True
            ElseIf FastStart = True Then
                Modbus_Write_Single_Coil(messaggio, Address, 7, False, "coil6_off")
                If Errmb = True Then
                    MsgBox("Err.mb: " & LblFaststart.Text, MsgBoxStyle.Exclamation, MsgboxTitle)
                    Exit Sub
                End If
                If Lingua = 0 Then
                    BtnFastStart.Text = "Attiva"
                    LblFaststart.Text = "Avvio veloce disabilitato"
                ElseIf Lingua = 1 Then
                    BtnFastStart.Text = "Enable"
                    LblFaststart.Text = "Fast start disabled"
                End If
                FastStart = False
            End If

            ' This runs after either coil write succeeds. Register 1001 gets 1, then register 104 gets
            ' 1432, and each write runs only if the previous one left Errmb clear.
            Modbus_Write_Single_Register(messaggio, CByte(Address), 1001, 1, "sbloccopsw")
            If Errmb = True Then
                MsgBox("Err.mb: " & LblFaststart.Text, MsgBoxStyle.Exclamation, MsgboxTitle)
            Else
                Modbus_Write_Single_Register(messaggio, CByte(Address), 104, 1432, "pswReboot")
                If Errmb = True Then
                    MsgBox("Err.mb: " & LblFaststart.Text, MsgBoxStyle.Exclamation, MsgboxTitle)
                Else


                End If 'errmb
            End If 'errmb
        End If 'errmb
    End Sub

    Private Sub BtnDeviceReset_Click_1(sender As Object, e As EventArgs) Handles BtnDeviceReset.Click
        Dim result As MsgBoxResult

        result = MsgBox(Mexmsgboxconfermadefault, MsgBoxStyle.YesNo, MsgboxTitle)

        ' Answering No returns before the form is disabled or anything is written.
        If result = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The form stays disabled during the write. Only the error branch re-enables it. The
        ' success branch leaves it disabled and starts Timerafterdefault.
        Me.Enabled = False


        FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_incorso
        Modbus_Write_Single_Register(messaggio, CByte(Address), 103, 43690, "RESET DEVICE") '43690
        If Errmb = True Then
            FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ko
            FrmPrincipale.progbarcom.Visible = False
            MsgBox(Mexmsgboxconfermadefaulterr, MsgBoxStyle.Critical, MsgboxTitle)
            Me.Enabled = True
            ' Errmb is cleared here so the next operation does not see this failure. The
            ' fast-start handler never clears it.
            Errmb = False
        Else
            FrmPrincipale.ToolStripStatusLabel.Text = MexWrite_ok
            If Lingua = 0 Then
                MsgBox(Mexmsgboxconfermadefaultok & vbCrLf & "Indirizzo Modbus= 1, Ritardo modbus= 0, reset dei picchi, correzione offset= 0", MsgBoxStyle.Information, MsgboxTitle)
            ElseIf Lingua = 1 Then
                MsgBox(Mexmsgboxconfermadefaultok & vbCrLf & "Modbus address= 1, Modbus delay= 0, Peaks reset, Offset correction= 0", MsgBoxStyle.Information, MsgboxTitle)
            End If
            FrmPrincipale.progbarcom.Visible = True
            ' Each combo is set to index 0, matching the defaults just reported to the user.
            CmbIndMbevmser.SelectedIndex = 0
            Cmbbrevmser.SelectedIndex = 0
            Cmbparitambevmser.SelectedIndex = 0
            CmbnrBitstopevmser.SelectedIndex = 0
            ' The wait before starting the timer is 1000 ms with fast start on and 4500 ms
            ' otherwise.
            If FastStart = True Then
                Delaymilsec(1000)
            Else
                Delaymilsec(4500)
            End If

            Timerafterdefault.Start()
            FrmPrincipale.progbarcom.Visible = False
        End If
    End Sub

    Private Sub LblVfwupdate_Click(sender As Object, e As EventArgs) Handles LblVfwupdate.Click
        ' The label and BtnFWup both open pathwriteDownloads through the shell.
        Process.Start(pathwriteDownloads)
    End Sub

    Private Sub BtnFWup_Click(sender As Object, e As EventArgs) Handles BtnFWup.Click
        Process.Start(pathwriteDownloads)
    End Sub

    Private Sub LblFaststart_Click(sender As Object, e As EventArgs) Handles LblFaststart.Click

    End Sub

    Private Sub TxtDelayMBpc_ValueChanged(sender As Object, e As EventArgs) Handles TxtDelayMBpc.ValueChanged
        ' Mbdelay is always 50 above the control value, so a value of 100 gives 150.
        Mbdelay = TxtDelayMBpc.Value + 50
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The component list is released only on an explicit dispose. The Finally block runs
            ' the base Dispose even if that call throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
