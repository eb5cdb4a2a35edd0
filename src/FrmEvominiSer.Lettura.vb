' Handles the form's number entry and the read button, and talks to the device over the serial
' port Spcom. KeyPress filters on several numeric text boxes let through only digits, minus and
' one decimal separator. TextChanged handlers trim extra decimals and either clamp the value or
' colour the box red when it is out of range. BtnLeggi_evmser_Click sets up Spcom and then calls a
' chain of read routines on Address, stopping at the first one that sets Errfunz. It then updates
' pictures, tab pages and the status bar through shared module state such as Senstype, Lettura,
' sep, sepstr and Gradi.
Imports System.Math
Partial Public Class FrmEvominiSer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks the value against TxtCorrErr_TrefL_evmser plus or minus a tolerance that depends on
    ''' Gradi: red means the value is rejected and white means it is accepted.
    ''' </summary>
    Private Sub TxtCorrErr_TL_evmser_TextChanged(sender As Object, e As EventArgs) Handles TxtCorrErr_TL_evmser.TextChanged
        ' When no correction is selected, the check is skipped and the box keeps whatever colour
        ' it last had.
        If RBtn_Nocorr_evmser.Checked = True Then Exit Sub
        Dim arrayofstring As String(), val As Double
        If TxtCorrErr_TL_evmser.Text = "" Or TxtCorrErr_TL_evmser.Text = "-" Or TxtCorrErr_TL_evmser.Text = "-" Then
            TxtCorrErr_TL_evmser.BackColor = Color.Red
            Exit Sub
        End If

        ' InStr is 1-based, so a result above 1 means a minus that is not the first character. For
        ' example "5-" gives 2 and turns red, while "-5" gives 1 and goes on.
        If InStr(TxtCorrErr_TL_evmser.Text, "-") > 1 Then
            TxtCorrErr_TL_evmser.BackColor = Color.Red
            Exit Sub
        End If


        ' A lone separator is cleared. Setting Text raises TextChanged again, and the re-entered
        ' call then finds the empty text and paints the box red.
        If Len(TxtCorrErr_TL_evmser.Text) = 1 And Mid(TxtCorrErr_TL_evmser.Text, 1, 1) = sepstr Then
            TxtCorrErr_TL_evmser.Text = ""
            Exit Sub
        End If

        ' Without both limits entered, the box returns with its colour unchanged.
        If TxtLlimit_evmser.Text = "" Or TxtHlimit_evmser.Text = "" Then Exit Sub


        Try
            ' After splitting on sepstr, element 1 holds the decimal digits, if there are any.
            arrayofstring = Split(TxtCorrErr_TL_evmser.Text, sepstr)
            If arrayofstring.Length > 1 Then
                If Gradi = 0 Or Gradi = 1 Then
                    ' More than two decimals removes the last character, so "12,345" becomes
                    ' "12,34". The assignment re-raises this handler on the shorter text, and that
                    ' nested call sets the colour. Gradi 0, 1 and 2 all use the same two-digit
                    ' limit.
                    If Not arrayofstring(1) = "" And Len(arrayofstring(1)) > 2 Then
                        TxtCorrErr_TL_evmser.Text = Mid(TxtCorrErr_TL_evmser.Text, 1, (Len(TxtCorrErr_TL_evmser.Text) - 1))
                        ' Moves the caret to the end so typing continues after the last digit
                        ' rather than at the start.
                        TxtCorrErr_TL_evmser.SelectionStart = TxtCorrErr_TL_evmser.Text.Length()
                        Exit Sub
                    End If
                Else
                    If Gradi = 2 Then
                        If Not arrayofstring(1) = "" And Len(arrayofstring(1)) > 2 Then
                            TxtCorrErr_TL_evmser.Text = Mid(TxtCorrErr_TL_evmser.Text, 1, (Len(TxtCorrErr_TL_evmser.Text) - 1))
                            TxtCorrErr_TL_evmser.SelectionStart = TxtCorrErr_TL_evmser.Text.Length()
                            Exit Sub
                        End If
                    End If
                End If

            End If

            ' The tolerance is 10 for Gradi 0 or 2 and 18 for Gradi 1. Any other Gradi leaves val
            ' at 0, so only an exact match with the reference passes.
            If Gradi = 0 Then
                val = 10
            Else
                If Gradi = 1 Then
                    val = 18
                Else
                    If Gradi = 2 Then
                        val = 10
                    End If
                End If
            End If
            ' The text is converted to a number for the comparison. With a reference of 20 and
            ' Gradi 1 the accepted range is 2 to 38, so "40" turns red and "25" turns white. A
            ' non-numeric reference throws and ends up in the Catch.
            If TxtCorrErr_TL_evmser.Text < CDbl(TxtCorrErr_TrefL_evmser.Text) - val Or TxtCorrErr_TL_evmser.Text > CDbl(TxtCorrErr_TrefL_evmser.Text) + val Then
                TxtCorrErr_TL_evmser.BackColor = Color.Red
                Exit Sub
            End If
            TxtCorrErr_TL_evmser.BackColor = Color.White
        Catch
            ' Any conversion failure, from either box, marks the value as invalid.
            TxtCorrErr_TL_evmser.BackColor = Color.Red
        End Try

    End Sub

    ''' <summary>
    ''' Both comma and period are mapped to sep, so either key types the separator in use. Setting
    ''' KeyChar to code 0 suppresses the key.
    ''' </summary>
    Private Sub Txt40ohm_evmser_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Txt40ohm_evmser.KeyPress
        Dim iOutput As Short = Asc(e.KeyChar)

        If iOutput = 44 Or iOutput = 46 Then iOutput = sep
        ' A second separator is rejected because InStr finds one already in the text.
        If (iOutput = sep) And (InStr(Txt40ohm_evmser.Text, sepstr) > 0) Then
            iOutput = 0
        Else
            ' Codes 44 to 57 but the slash (47) cover comma, minus, period and the digits. Code 8 is Backspace
            ' and 22 is Ctrl+V, so editing and pasting still work.
            If (iOutput < 44 Or iOutput > 57 Or iOutput = 47) Then
                If (iOutput <> 8) And (iOutput <> 22) Then
                    iOutput = 0
                End If
            End If

            ' This box also refuses minus, so no negative value can be typed into it.
            If iOutput = 45 Then
                iOutput = 0
            End If

        End If
        e.KeyChar = Chr(iOutput)

    End Sub
    ''' <summary>
    ''' Same filter as the 40 ohm box except that minus passes; where the minus may sit is not
    ''' checked here.
    ''' </summary>
    Private Sub TxtHlimit_evmser_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtHlimit_evmser.KeyPress
        Dim iOutput As Short = Asc(e.KeyChar)

        If iOutput = 44 Or iOutput = 46 Then iOutput = sep
        If (iOutput = sep) And (InStr(TxtHlimit_evmser.Text, sepstr) > 0) Then
            iOutput = 0
        Else
            If (iOutput < 44 Or iOutput > 57 Or iOutput = 47) Then
                If (iOutput <> 8) And (iOutput <> 22) Then
                    iOutput = 0
                End If
            End If

        End If
        e.KeyChar = Chr(iOutput)

    End Sub

    ''' <summary>
    ''' Same key filter as TxtHlimit_evmser_KeyPress, applied to this box.
    ''' </summary>
    Private Sub TxtCorrErr_TrefH_evmser_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCorrErr_TrefH_evmser.KeyPress
        Dim iOutput As Short = Asc(e.KeyChar)

        If iOutput = 44 Or iOutput = 46 Then iOutput = sep
        If (iOutput = sep) And (InStr(TxtCorrErr_TrefH_evmser.Text, sepstr) > 0) Then
            iOutput = 0
        Else
            If (iOutput < 44 Or iOutput > 57 Or iOutput = 47) Then
                If (iOutput <> 8) And (iOutput <> 22) Then
                    iOutput = 0
                End If
            End If

        End If
        e.KeyChar = Chr(iOutput)

    End Sub

    ''' <summary>
    ''' Same key filter as TxtHlimit_evmser_KeyPress, applied to this box.
    ''' </summary>
    Private Sub TxtCorrErr_TH_evmser_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCorrErr_TH_evmser.KeyPress

        Dim iOutput As Short = Asc(e.KeyChar)

        If iOutput = 44 Or iOutput = 46 Then iOutput = sep
        If (iOutput = sep) And (InStr(TxtCorrErr_TH_evmser.Text, sepstr) > 0) Then
            iOutput = 0
        Else
            If (iOutput < 44 Or iOutput > 57 Or iOutput = 47) Then
                If (iOutput <> 8) And (iOutput <> 22) Then
                    iOutput = 0
                End If
            End If

        End If
        e.KeyChar = Chr(iOutput)

    End Sub

    ''' <summary>
    ''' Same key filter as TxtHlimit_evmser_KeyPress, applied to this box.
    ''' </summary>
    Private Sub TxtCorrErr_TrefL_evmser_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCorrErr_TrefL_evmser.KeyPress
        Dim iOutput As Short = Asc(e.KeyChar)

        If iOutput = 44 Or iOutput = 46 Then iOutput = sep
        If (iOutput = sep) And (InStr(TxtCorrErr_TrefL_evmser.Text, sepstr) > 0) Then
            iOutput = 0
        Else
            If (iOutput < 44 Or iOutput > 57 Or iOutput = 47) Then
                If (iOutput <> 8) And (iOutput <> 22) Then
                    iOutput = 0
                End If
            End If

        End If
        e.KeyChar = Chr(iOutput)

    End Sub

    ''' <summary>
    ''' Same key filter, feeding the TextChanged range check of the same box above.
    ''' </summary>
    Private Sub TxtCorrErr_TL_evmser_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtCorrErr_TL_evmser.KeyPress
        Dim iOutput As Short = Asc(e.KeyChar)

        If iOutput = 44 Or iOutput = 46 Then iOutput = sep
        If (iOutput = sep) And (InStr(TxtCorrErr_TL_evmser.Text, sepstr) > 0) Then
            iOutput = 0
        Else
            If (iOutput < 44 Or iOutput > 57 Or iOutput = 47) Then
                If (iOutput <> 8) And (iOutput <> 22) Then
                    iOutput = 0
                End If
            End If

        End If
        e.KeyChar = Chr(iOutput)

    End Sub

    Private Sub TxttempoLavoroevmXser_TextChanged(sender As Object, e As EventArgs) Handles TxttempoLavoroevmXser.TextChanged


    End Sub

    ''' <summary>
    ''' Keeps the value between 0 and 40 with at most three decimals. Each rewrite of Text re-runs
    ''' this handler on the new text.
    ''' </summary>
    Private Sub Txt40ohm_evmser_TextChanged(sender As Object, e As EventArgs) Handles Txt40ohm_evmser.TextChanged
        Dim arrayofstring As String()

        Try
            ' The string is compared as a number, so "45" is replaced by "40". Empty or
            ' non-numeric text throws and the Catch puts back "0".
            If Txt40ohm_evmser.Text > 40 Then Txt40ohm_evmser.Text = "40"
            If Txt40ohm_evmser.Text < 0 Then Txt40ohm_evmser.Text = "0"


            arrayofstring = Split(Txt40ohm_evmser.Text, sepstr)
            If arrayofstring.Length > 1 Then
                ' Four or more decimals drops the last character, so "12,3456" becomes "12,345".
                If Not arrayofstring(1) = "" And Len(arrayofstring(1)) > 3 Then
                    Txt40ohm_evmser.Text = Mid(Txt40ohm_evmser.Text, 1, (Len(Txt40ohm_evmser.Text) - 1))
                    Txt40ohm_evmser.SelectionStart = Txt40ohm_evmser.Text.Length()
                    Exit Sub
                End If
            End If
        Catch
            Txt40ohm_evmser.Text = "0"
        End Try


    End Sub

    Private Sub TxtLlimit_evmser_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtLlimit_evmser.KeyDown


    End Sub

    ''' <summary>
    ''' Reads the whole configuration from the device. Spcom must be set before the reads, and the
    ''' sensor type must be read before anything that tests Senstype.
    ''' </summary>
    Private Sub BtnLeggi_evmser_Click(sender As Object, e As EventArgs) Handles BtnLeggi_evmser.Click
        'recupero configurazione PCcom
        Dim  temp As UShort = Senstype 
        ' Reset at the start of every read; the tab-page selection further down tests it.
        ResetFactoryType = CStr(0)
        cercaInd = False

        ' Stays True for the whole read; every exit path shown sets it back to False.
        Lettura = True
        TabControl_EvominiXser.SelectedIndex = 0 
        
        ' Port settings come from the PC group while it is visible, otherwise from the device
        ' group. A successful read hides the PC group, so later reads use the device combos.
        if GrbEvmserpccom.Visible = true 
            brpc = Trim(Cmbbrpc.SelectedItem)
            addpc = Trim(CmbIndMbpc.SelectedItem)  
            ' Indexes 0 to 2 become parity codes. Any other index, such as -1 with nothing
            ' selected, leaves paritapc at its previous value.
            Select Case Cmbparitambpc.SelectedIndex
                Case 0 : paritapc = CStr(0)
                Case 1 : paritapc = CStr(1)
                Case 2 : paritapc = CStr(2)
                Case Else
            End Select

        
            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_incorso
            FrmPrincipale.progbarcom.Visible = True
            ' The form is disabled while the blocking reads run; the error paths and the success
            ' path turn it back on.
            Me.Enabled = False

            stopbitpc =Trim(CmbnrBitstoppc.SelectedItem)
       
            Spcom.BaudRate = CInt(brpc)
            Address = CShort(addpc)
      
            ' The parity index and the stop-bit text are passed to Spcom as plain integers.
            Spcom.Parity = CInt(paritapc)
            Spcom.StopBits = CInt(stopbitpc)
        else
            'recupero configurazione PCint
            brpc = Trim(Cmbbrevmser.SelectedItem)
            addpc = Trim(CmbIndMbevmser.SelectedItem)  
            Select Case Cmbparitambevmser.SelectedIndex
                Case 0 : paritapc = CStr(0)
                Case 1 : paritapc = CStr(1)
                Case 2 : paritapc = CStr(2)
                Case Else
            End Select

        
            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_incorso
            FrmPrincipale.progbarcom.Visible = True
            Me.Enabled = False

            stopbitpc =Trim(CmbnrBitstopevmser.SelectedItem)
       
            Spcom.BaudRate = CInt(brpc)
            Address = CShort(addpc)
      
            Spcom.Parity = CInt(paritapc)
            Spcom.StopBits = CInt(stopbitpc)
        end if


        ' Hides every sensor picture and related control so that only those matching the newly
        ' read type are shown later.
        PictureEvo032_040.Visible = False
        PictureEOSI.Visible = false 
        PictureESTP.Visible = false 
        PictureLUX.Visible = False
        PictureRH.Visible = False
        PictureEVOserUI.visible = false 
        BtnCompatibility.Visible = False
        LblComp.Visible = False
        
        ' Both branches hide lblmodello, and Lblfam is hidden as well when the current type is 10
        ' or more; both are shown again after a successful read.
        if Senstype >= 10 
            Lblfam.Visible = false
            lblmodello.Visible = false
        else
            lblmodello.Visible = false
        end if 
        LblVfwupdate.Visible = False
        BtnFWup.Visible = False

        ' Repaints now so the hidden controls and the status text show before the blocking reads
        ' begin.
        Refresh()
   
        'Lettura della versione FW e del tipo di sensore
        ReadEvmcompatibilityandsenstype(Address) 

        ' Each read routine reports failure through Errfunz. This block restores the interface and
        ' clears Errfunz and errmb so the next read starts from a clean state.
        If Errfunz = True Then   'errore a monte
            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
            FrmPrincipale.progbarcom.Visible = False
            Me.Enabled = True
            MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle) 
            Errfunz = False
            errmb = False
            BtnLeggi_evmser.Enabled = True
            BoxFunzioni.Enabled = True
            Imgstopind.Visible = False
            lblstocerca.Visible = False
            Imgcercaind.Visible = True
            lblcercaadd.Visible = True
            Lettura = False
            Return 
        end if 
        
        
        'Gestione del sensore
        GestioneSensortype()
        ' Runs only after the sensor type has been read, so any text it sets follows the new
        ' Senstype.
        Translateevominiser()

        'Lettura della config com del sensore
        ReadEvoserParcom(Address)
        If Errfunz = True Then   'errore a monte
            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
            FrmPrincipale.progbarcom.Visible = False
            Me.Enabled = True
            MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle) 
            Errfunz = False
            errmb = False
            BtnLeggi_evmser.Enabled = True
            BoxFunzioni.Enabled = True
            Imgstopind.Visible = False
            lblstocerca.Visible = False
            Imgcercaind.Visible = True
            lblcercaadd.Visible = True
            Lettura = False
            Return 
        
        end If 

        'Lettura della parte relativa all'RTD
        If Senstype >= 10 Then    'terminal board
           
            ' The RTD parameters, sensor limits and parameter CRC are read only for sensor types
            ' 10 and above, each followed by the same error check.
            ReadEvoserRTDParameter(Address)
            If Errfunz = True Then    'errore a monte
                FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
                FrmPrincipale.progbarcom.Visible = False
                Me.Enabled = True
                MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle) 
                Errfunz = False
                errmb = False
                BtnLeggi_evmser.Enabled = True
                BoxFunzioni.Enabled = True
                Imgstopind.Visible = False
                lblstocerca.Visible = False
                Imgcercaind.Visible = True
                lblcercaadd.Visible = True
                Lettura = False
                Return
       
        
            End If
    
            ReadEvoserRTDsensorLimit(Address)
            If Errfunz = True Then    'errore a monte
                FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
                FrmPrincipale.progbarcom.Visible = False
                Me.Enabled = True
                MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle) 
                Errfunz = False
                errmb = False
                BtnLeggi_evmser.Enabled = True
                BoxFunzioni.Enabled = True
                Imgstopind.Visible = False
                lblstocerca.Visible = False
                Imgcercaind.Visible = True
                lblcercaadd.Visible = True
                Lettura = False
                Return
       
        
            End If
            ReadEvoserRTDParameterCRC(Address)
            If Errfunz = True Then    'errore a monte
                FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
                FrmPrincipale.progbarcom.Visible = False
                Me.Enabled = True
                MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle) 
                Errfunz = False
                errmb = False
                BtnLeggi_evmser.Enabled = True
                BoxFunzioni.Enabled = True
                Imgstopind.Visible = False
                lblstocerca.Visible = False
                Imgcercaind.Visible = True
                lblcercaadd.Visible = True
                Lettura = False
                Return
       
        
            End If
        End If
        
        'Lettura di tutte le informazioni 
        ReadEvoserInfo_Setup()
        If Errfunz = True Then    'errore a monte
            FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
            FrmPrincipale.progbarcom.Visible = False
            Errfunz = False
            Me.Enabled = True
            MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle) 
            Lettura = False
            Exit Sub
        End If
        
        If Senstype >= 10 Then
            ' Removes the dots from Vswevmser and reads its first three characters as a number.
            ' "1.0.2" gives 102 and reads the extra data, while "1.0.1" gives 101 and skips it;
            ' non-numeric text gives 0.
            If Val(Mid(Replace(Vswevmser, ".", ""), 1, 3)) >= 102 Then
                
                ReadEvoserVboot(Address)
            
                ReadEvoserPonumber(Address)
                If Errfunz = True Then    'errore a monte
                    FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ko
                    FrmPrincipale.progbarcom.Visible = False
                    TxtPoNum.Visible = false 
                    LblPoNum.Visible = false 
                    Me.Enabled = True
                    MsgBox(Mexmsgboxerrcom, MsgBoxStyle.Critical, MsgboxTitle) 
                    Errfunz = False
                    errmb = False
                    BtnLeggi_evmser.Enabled = True
                    BoxFunzioni.Enabled = True
                    Imgstopind.Visible = False
                    lblstocerca.Visible = False
                    Imgcercaind.Visible = True
                    lblcercaadd.Visible = True
                    Lettura = False
                    Return
                End If
            end if 
        Else
            TxtPoNum.Visible = false 
            LblPoNum.Visible = false 
        End If

        ' Shows again the labels hidden before the read, now that the model data is loaded.
        If Senstype >= 10 Then   
            Lblfam.Visible = True
            lblmodello.Visible = True 
        Else
            lblmodello.Visible = True
        End If 
        If senstype = 1 Then
        
            ' For example "2.0.2" gives 202, and EvmSercompatibility then makes exactly one of
            ' PictureRH and PictureEVOserUI visible.
            If Val(Mid(Replace(Vswevmser, ".", ""), 1, 3)) > 201 Then    'EVO-SER UI 
                PictureRH.Visible = EvmSercompatibility <> 1
                PictureEVOserUI.Visible = EvmSercompatibility = 1
            Else
                BtnCompatibility.Visible = False
                LblComp.Visible = False
                PictureRH.Visible = True
                PictureEVOserUI.Visible = False    
            End If     
        
        Else
            ' Types 2, 3 and 10 to 12 each show one picture; any other type shows none.
            If Senstype = 2 Then PictureEvo032_040.Visible = True
            If Senstype = 3 Then PictureLUX.Visible = True 
            If Senstype = 10 Then PictureEvo032_040.Visible = True
            If Senstype = 11 Then PictureEOSI.Visible = True
            If Senstype = 12 Then PictureESTP.Visible = True
        End If


        FrmPrincipale.ToolStripStatusLabel.Text = MexRead_ok
        MsgBox(MexRead_ok, MsgBoxStyle.Information, MsgboxTitle)
        FrmPrincipale.progbarcom.Visible = False
        Me.Enabled = True
        Errfunz = False

        BtnScrivi_evmser.Visible = True
        BtnScrivi_evmser.Enabled = True
        Lblscrivi.Visible = True
        Lblscrivi.Enabled = True
        ' Rebuilds the tabs from the old type in temp and the new type. Moving from type 1 to 9 up
        ' to type 10 or more hides Online and Info and shows all four pages with the RTD pages
        ' first. Moving from type 10 or more down to type 1 to 9 hides all four and shows Info and
        ' Online in positions 1 and 2. Any combination no branch covers leaves the tabs as they
        ' are.
        If Senstype >= 10 And temp = 0 Then   
            ShowTabPage(TabControl_EvominiXser, "TabPageSensRTD", 1)
            ShowTabPage(TabControl_EvominiXser, "TabPageErrRTD", 2)
            ShowTabPage(TabControl_EvominiXser, "TabPageInfo", 3)
            ShowTabPage(TabControl_EvominiXser, "TabPageOnline", 4)
        elseIf  Senstype >= 10 And temp < 10   
            HideTabPage(TabControl_EvominiXser,"TabPageOnline",2)
            HideTabPage(TabControl_EvominiXser,"TabPageInfo",1)
            ShowTabPage(TabControl_EvominiXser, "TabPageSensRTD", 1)
            ShowTabPage(TabControl_EvominiXser, "TabPageErrRTD", 2)
            ShowTabPage(TabControl_EvominiXser, "TabPageInfo", 3)
            ShowTabPage(TabControl_EvominiXser, "TabPageOnline", 4)
        elseIf  Senstype < 10 And temp >= 10   
            HideTabPage(TabControl_EvominiXser,"TabPageOnline",4)
            HideTabPage(TabControl_EvominiXser,"TabPageInfo",3)
            HideTabPage(TabControl_EvominiXser,"TabPageErrRTD",2)
            HideTabPage(TabControl_EvominiXser,"TabPageSensRTD",1)
            ShowTabPage(TabControl_EvominiXser, "TabPageInfo", 1) 
            ShowTabPage(TabControl_EvominiXser, "TabPageOnline", 2)
        Elseif Senstype >= 10 And temp >= 10 and ResetFactoryType <> "0"
            'nothing to do
        elseIf  Senstype < 10 And temp = 0   
            ShowTabPage(TabControl_EvominiXser, "TabPageInfo", 1) 
            ShowTabPage(TabControl_EvominiXser, "TabPageOnline", 2)
        
        End If 
    
       
        CmbSensorwire_evmser.SelectionLength = 0
        CmbSensortype_evmser.SelectionLength = 0
    
        BoxStrumenti.Visible = True
   
        ' Swapping the group boxes means the next click takes its settings from the device combos.
        GrbEvmserpccom.Visible = false
        GrbEvmsercom.Visible = True
   
        BtnOnline_evmSer.Visible = True
        Lblonline.Visible = True 
        FrmdefaultCOM.btnDeviceReset.Visible = True
        FrmPrincipale.SaveToolStripMenuItem.Enabled = False
        FrmPrincipale.SaveAsToolStripMenuItem.Enabled = True
    
   
        Dim str As String = ""
        ' Derived the same way as the version gate above, so "1.0.2" stores 102.
        Vfw = Val(Mid(Replace(Vswevmser, ".", ""), 1, 3))
        If Senstype >= 10 Then

     
            ' The family key depends only on whether the type is 10 or above; the comparison runs
            ' only when CheckVersFWomega returns 1.
            str = "EvominiSER_RTD"
       
        Else
            If Senstype < 10 Then
            
                str = "EvominiSER_I2C"
         
            End If
        End If
   
        Dim fwupdate As UShort = CheckVersFWomega(str)
     
        If fwupdate = 1 Then CompareVersFWomega()
           
        BtnDeviceReset.Visible = True
        Grbdefault.Visible = True

        ' The parity text shown here comes from Cmbparitambevmser even when the port was set up
        ' from the PC group.
        FrmPrincipale.lblsetcom.Text = Comport & " " & brpc & ", " & LCase(Trim(Cmbparitambevmser.SelectedItem)) & ", 8, " & stopbitpc & " " & "#" & CStr(Address)
        
        ' Cleared only after all the interface updates, so the flag covers the whole read.
        Lettura = False
    End Sub

End Class
