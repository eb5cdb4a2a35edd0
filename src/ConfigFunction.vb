Imports System.IO

''' <summary>
''' Configuration files (.plt) of the device forms: the record "Config &lt;device&gt;;" with each field
''' ending in ";", then Crc32's crcstring of the record, the whole through EncryptDecrypt with
''' "CONFIG_ENCRYPTION_KEY" written as one line (the layout frmIcFlow's closing writes).
''' frmIcFlow builds its record (RecordIcFlow); EvominiSer and M12TX keep the fields their write
''' sends to the device, in that order.
''' </summary>
Module ConfigFunction

    ''' <summary>The file of the last Save As, that Save writes again.</summary>
    Public FileConfig As String = ""

    ''' <summary>Adds the CRC32 of the record's bytes and writes it encrypted as one line of file.</summary>
    Sub ScriviConfigurazione(ByVal file As String, ByVal datiAll As String)
        ' One byte per character, taken from Asc. A character whose Asc code is above 255
        ' cannot be stored in a Byte and raises an OverflowException here.
        Dim tst() As Byte = New Byte(Len(datiAll) - 1) {}
        Dim idx As Integer
        For idx = 0 To Len(datiAll) - 1
            If idx = 0 Then
                tst(idx) = Asc(Mid(datiAll, idx + 1, 1))
            Else
                tst(idx) = Asc(Mid(datiAll, idx + 1, 1))
            End If
        Next
        Dim DSPApp As ULong
        DSPApp = Len(datiAll)
        ' The bytes were taken before crcstring is appended, so the checksummed data is
        ' exactly the field list ending with the last ';'.
        Crc32.ComputeChecksum(tst)
        datiAll += crcstring

        ' This StreamWriter constructor overwrites an existing file instead of appending to
        ' it.
        Dim bw As New System.IO.StreamWriter(file)
        bw.WriteLine(EncryptDecrypt(datiAll, "CONFIG_ENCRYPTION_KEY", True))


        bw.Close()
        bw.Dispose()
    End Sub

    ''' <summary>
    ''' The fields of file's record for device, or Nothing when the file can't be read, is of
    ''' another device or its CRC doesn't match.
    ''' </summary>
    Function LeggiConfigurazione(ByVal file As String, ByVal device As String) As String()
        Try
            Dim testo As String = EncryptDecrypt(IO.File.ReadAllLines(file)(0), "CONFIG_ENCRYPTION_KEY", False)
            Dim record As String = Left(testo, testo.LastIndexOf(";") + 1)
            Dim tst(Len(record) - 1) As Byte
            For i As Integer = 0 To Len(record) - 1
                tst(i) = CByte(Asc(record(i)))
            Next
            Crc32.ComputeChecksum(tst)
            If Not record.StartsWith("Config " & device & ";") Or Mid(testo, Len(record) + 1) <> crcstring Then Return Nothing
            Return Split(Mid(record, Len("Config " & device & ";") + 1), ";")
        Catch
            Return Nothing
        End Try
    End Function

    ''' <summary>The device of an open form, as the record's header names it ("" for none).</summary>
    Function Dispositivo(ByVal frm As Form) As String
        If TypeOf frm Is FrmEvominiSer Then Return "EvominiSer"
        If TypeOf frm Is FrmEvominiX Then Return "M12TX"
        If TypeOf frm Is frmIcFlow Then Return "IcFlow"
        Return ""
    End Function

    ''' <summary>The default file name: the device and its serial number or name.</summary>
    Function NomeConfigurazione(ByVal device As String) As String
        If device = "EvominiSer" Then Return "EvominiSer_" & FrmEvominiSer.TxtSNevmXser.Text
        If device = "IcFlow" Then Return "IcFlow_" & frmIcFlow.TxtsnIcf.Text
        Return "M12TX_" & FrmEvominiX.Txtetichetta.Text
    End Function

    Function RecordConfigurazione(ByVal device As String) As String
        If device = "IcFlow" Then Return frmIcFlow.RecordIcFlow()
        Dim campi As New List(Of String)
        If device = "EvominiSer" Then
            With FrmEvominiSer
                campi.AddRange({ .CmbSensortype_evmser.SelectedIndex, .CmbSensorwire_evmser.SelectedIndex, .TxtRes_evmser.Text,
                                .Txt40ohm_evmser.Text, .TxtLlimit_evmser.Text, .TxtHlimit_evmser.Text, CorrectionTypeRTD,
                                .TxtCorrErr_TrefL_evmser.Text, .TxtCorrErr_TrefH_evmser.Text, .TxtCorrErr_TL_evmser.Text,
                                .TxtCorrErr_TH_evmser.Text, .TxtBiasTevmserRTD.Value, .CmbIndMbevmser.SelectedIndex,
                                .Cmbbrevmser.SelectedIndex, .Cmbparitambevmser.SelectedIndex, .CmbnrBitstopevmser.SelectedIndex,
                                .Txtritardombevmser.Value, .TxtnomeevmXser.Text, .Txtwatchdog.Value, .CmbledTXRX.SelectedIndex,
                                .CmbledPWRon.SelectedIndex})
            End With
        ElseIf device = "M12TX" Then
            With FrmEvominiX
                campi.AddRange({ .CmbSensortype.SelectedIndex, .CmbSensorwire.SelectedIndex, .TxtRes.Text, .TxtRescav.Text,
                                .cmbfilter.SelectedIndex, .checkOutinv.Checked, .txtLlimit.Text, .txtHlimit.Text, .TxtSensorbreak.Text,
                                .TxtSensorsc.Text, CorrezioneEvmX(),
                                .TxtCorrErr_TrefH.Text, .TxtCorrErr_TH.Text, .TxtCorrErr_TrefL.Text, .TxtCorrErr_TL.Text,
                                .Txtetichetta.Text, .Txtrifutente.Text, .TxtDesc.Text, .Txtmexemvx.Text})
            End With
        End If
        Dim record As String = "Config " & device & ";"
        For Each campo As String In campi
            record &= campo & ";"
        Next
        Return record
    End Function

    ''' <summary>Fills the device form with the fields of a record, in the order RecordConfigurazione takes them.</summary>
    Sub ApriConfigurazione(ByVal device As String, ByVal c() As String)
        If device = "EvominiSer" Then
            With FrmEvominiSer
                .CmbSensortype_evmser.SelectedIndex = c(0)
                .CmbSensorwire_evmser.SelectedIndex = c(1)
                .TxtRes_evmser.Text = c(2)
                .Txt40ohm_evmser.Text = c(3)
                .TxtLlimit_evmser.Text = c(4)
                .TxtHlimit_evmser.Text = c(5)
                .RBtn_Nocorr_evmser.Checked = c(6) = 0
                .RBtn_CorrErrSens_evmser.Checked = c(6) = 1
                .RBtn_CorrErrSist_evmser.Checked = c(6) = 2
                .RBtnoffsetevmRTD.Checked = c(6) = 3
                .TxtCorrErr_TrefL_evmser.Text = c(7)
                .TxtCorrErr_TrefH_evmser.Text = c(8)
                .TxtCorrErr_TL_evmser.Text = c(9)
                .TxtCorrErr_TH_evmser.Text = c(10)
                .TxtBiasTevmserRTD.Value = c(11)
                .CmbIndMbevmser.SelectedIndex = c(12)
                .Cmbbrevmser.SelectedIndex = c(13)
                .Cmbparitambevmser.SelectedIndex = c(14)
                .CmbnrBitstopevmser.SelectedIndex = c(15)
                .Txtritardombevmser.Value = c(16)
                .TxtnomeevmXser.Text = c(17)
                .Txtwatchdog.Value = c(18)
                .CmbledTXRX.SelectedIndex = c(19)
                .CmbledPWRon.SelectedIndex = c(20)
            End With
        ElseIf device = "M12TX" Then
            Opencofig = True
            With FrmEvominiX
                .CmbSensortype.SelectedIndex = c(0)
                .CmbSensorwire.SelectedIndex = c(1)
                .TxtRes.Text = c(2)
                .TxtRescav.Text = c(3)
                .cmbfilter.SelectedIndex = c(4)
                .checkOutinv.Checked = c(5)
                .txtLlimit.Text = c(6)
                .txtHlimit.Text = c(7)
                .TxtSensorbreak.Text = c(8)
                .TxtSensorsc.Text = c(9)
                .RBtn_Nocorr.Checked = c(10) = 0
                .RBtn_CorrErrSens.Checked = c(10) = 1
                .RBtn_CorrErrSist.Checked = c(10) = 2
                .TxtCorrErr_TrefH.Text = c(11)
                .TxtCorrErr_TH.Text = c(12)
                .TxtCorrErr_TrefL.Text = c(13)
                .TxtCorrErr_TL.Text = c(14)
                .Txtetichetta.Text = c(15)
                .Txtrifutente.Text = c(16)
                .TxtDesc.Text = c(17)
                .Txtmexemvx.Text = c(18)
            End With
        ElseIf device = "IcFlow" Then
            ' As RefreshIcFlow: the duct's sizes before its type, whose change compares them with 50,
            ' and CalcoliTeo once the fields it takes are set, then the zero and full scale checked
            ' against the limits it sets.
            saltaComini = True
            With frmIcFlow
                .CmbTipooutIcf.SelectedIndex = c(0)
                .TxtzeroIcf.Text = c(1)
                .TxtFondoIcf.Text = c(2)
                .TxtguadagnoIcf.Text = c(3)
                .TxtOffsetIcf.Text = c(4)
                .TxtPfteoIcf.Text = c(5)
                .TxtPfutenteIcf.Text = c(6)
                .TxtBarIcf.Text = c(7)
                .TxtKiIcf.Text = c(8)
                .TxtDiamHIcf.Text = c(10)
                .TxtScabIcf.Text = c(11)
                .TxtBaseIcf.Text = c(12)
                .CmbCondottoIcf.SelectedIndex = c(9)
                saltaComini = False
                Call CalcoliTeo()
                .TxtzeroIcf_TextChanged(Nothing, EventArgs.Empty)
                .TxtFondoIcf_TextChanged(Nothing, EventArgs.Empty)
                .TxtDiameqIcf.Text = c(13)
                .TxtSezIcf.Text = c(14)
            End With
        End If
    End Sub

End Module
