Partial Class FrmEvominiSer
    Inherits System.Windows.Forms.Form

    'NOTE: THE FOLLOWING PROCEDURE IS REQUIRED BY THE WINDOWS FORM DESIGNER
    'IT CAN BE MODIFIED USING THE WINDOWS FORM DESIGNER.  
    'DO NOT MODIFY IT USING THE CODE EDITOR.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEvominiSer))
        Me.TabControl_EvominiXser = New System.Windows.Forms.TabControl()
        Me.TabPageCom = New System.Windows.Forms.TabPage()
        Me.BtnFWup = New System.Windows.Forms.Button()
        Me.LblVfwupdate = New System.Windows.Forms.Label()
        Me.Grbdefault = New System.Windows.Forms.GroupBox()
        Me.LbldfltFactory = New System.Windows.Forms.Label()
        Me.BtnDeviceReset = New System.Windows.Forms.Button()
        Me.BtnFastStart = New System.Windows.Forms.Button()
        Me.LblFaststart = New System.Windows.Forms.Label()
        Me.PictureEVOserUI = New System.Windows.Forms.PictureBox()
        Me.Lblfam = New System.Windows.Forms.Label()
        Me.lblmodello = New System.Windows.Forms.Label()
        Me.LblComp = New System.Windows.Forms.Label()
        Me.BtnCompatibility = New System.Windows.Forms.Button()
        Me.PictureLUX = New System.Windows.Forms.PictureBox()
        Me.PictureRH = New System.Windows.Forms.PictureBox()
        Me.PictureEvo032_040 = New System.Windows.Forms.PictureBox()
        Me.PictureESTP = New System.Windows.Forms.PictureBox()
        Me.PictureEOSI = New System.Windows.Forms.PictureBox()
        Me.grbCOM = New System.Windows.Forms.GroupBox()
        Me.LedRedevoplatevmser = New System.Windows.Forms.PictureBox()
        Me.Ledevoplatevmser = New System.Windows.Forms.PictureBox()
        Me.lblcomactive = New System.Windows.Forms.Label()
        Me.CmbCom = New System.Windows.Forms.ComboBox()
        Me.GrbEvmserpccom = New System.Windows.Forms.GroupBox()
        Me.TxtDelayMBpc = New System.Windows.Forms.NumericUpDown()
        Me.LblDelayMBpc = New System.Windows.Forms.Label()
        Me.lblcercaadd = New System.Windows.Forms.Label()
        Me.lblstocerca = New System.Windows.Forms.Label()
        Me.Imgstopind = New System.Windows.Forms.PictureBox()
        Me.Imgcercaind = New System.Windows.Forms.PictureBox()
        Me.CmbnrBitstoppc = New System.Windows.Forms.ComboBox()
        Me.Lblbitstop = New System.Windows.Forms.Label()
        Me.Lblpar = New System.Windows.Forms.Label()
        Me.Cmbbrpc = New System.Windows.Forms.ComboBox()
        Me.Cmbparitambpc = New System.Windows.Forms.ComboBox()
        Me.LblBr = New System.Windows.Forms.Label()
        Me.Lblmb = New System.Windows.Forms.Label()
        Me.CmbIndMbpc = New System.Windows.Forms.ComboBox()
        Me.GrbEvmsercom = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txtritardombevmser = New System.Windows.Forms.NumericUpDown()
        Me.CmbnrBitstopevmser = New System.Windows.Forms.ComboBox()
        Me.Lblbitstopevmser = New System.Windows.Forms.Label()
        Me.Lblparevmser = New System.Windows.Forms.Label()
        Me.Cmbbrevmser = New System.Windows.Forms.ComboBox()
        Me.Cmbparitambevmser = New System.Windows.Forms.ComboBox()
        Me.LblBrevmser = New System.Windows.Forms.Label()
        Me.Lblmbevmser = New System.Windows.Forms.Label()
        Me.CmbIndMbevmser = New System.Windows.Forms.ComboBox()
        Me.Lbldelaymbevmser = New System.Windows.Forms.Label()
        Me.TabPageInfo = New System.Windows.Forms.TabPage()
        Me.Grbinfoextra = New System.Windows.Forms.GroupBox()
        Me.LblTminCPU_unit = New System.Windows.Forms.Label()
        Me.LblTmaxCPU_unit = New System.Windows.Forms.Label()
        Me.TxtmaxCPU = New System.Windows.Forms.TextBox()
        Me.LblTminCPU = New System.Windows.Forms.Label()
        Me.TxtminCPU = New System.Windows.Forms.TextBox()
        Me.LblTmaxCPU = New System.Windows.Forms.Label()
        Me.Grbinfoevmser = New System.Windows.Forms.GroupBox()
        Me.TxtPoNum = New System.Windows.Forms.TextBox()
        Me.Lblnsevmser = New System.Windows.Forms.Label()
        Me.TxtCPIrtd = New System.Windows.Forms.TextBox()
        Me.LblCPIrtd = New System.Windows.Forms.Label()
        Me.LblPoNum = New System.Windows.Forms.Label()
        Me.TxtSNevmXser = New System.Windows.Forms.TextBox()
        Me.LblVboot = New System.Windows.Forms.Label()
        Me.Lbllottopevmser = New System.Windows.Forms.Label()
        Me.TxtVboo = New System.Windows.Forms.TextBox()
        Me.TxtCrcevmserRTD = New System.Windows.Forms.TextBox()
        Me.LblCrcevmserRTD = New System.Windows.Forms.Label()
        Me.TxtprodNumevmXser = New System.Windows.Forms.TextBox()
        Me.Txtcompatibilitaevmser = New System.Windows.Forms.TextBox()
        Me.Lblcompatibilitaevmser = New System.Windows.Forms.Label()
        Me.TxttempoLavoroevmXser = New System.Windows.Forms.TextBox()
        Me.LblTlavoroevmser = New System.Windows.Forms.Label()
        Me.TxtvHWevmXser = New System.Windows.Forms.TextBox()
        Me.LblVhwevmser = New System.Windows.Forms.Label()
        Me.TxtvSWevmXser = New System.Windows.Forms.TextBox()
        Me.LblVswevmser = New System.Windows.Forms.Label()
        Me.TxtnomeevmXser = New System.Windows.Forms.TextBox()
        Me.Lblnomeevmser = New System.Windows.Forms.Label()
        Me.GrbSetevmser = New System.Windows.Forms.GroupBox()
        Me.Lbltwatch = New System.Windows.Forms.Label()
        Me.Txtwatchdog = New System.Windows.Forms.NumericUpDown()
        Me.Lblwtchvmser = New System.Windows.Forms.Label()
        Me.CmbledPWRon = New System.Windows.Forms.ComboBox()
        Me.LblledONevmser = New System.Windows.Forms.Label()
        Me.CmbledTXRX = New System.Windows.Forms.ComboBox()
        Me.Lblledevmser = New System.Windows.Forms.Label()
        Me.TabPageOnline = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Lblm100 = New System.Windows.Forms.Label()
        Me.Lblm400 = New System.Windows.Forms.Label()
        Me.Lblm200 = New System.Windows.Forms.Label()
        Me.Lblm300 = New System.Windows.Forms.Label()
        Me.Lblp400 = New System.Windows.Forms.Label()
        Me.Lblp100 = New System.Windows.Forms.Label()
        Me.Lblp300 = New System.Windows.Forms.Label()
        Me.Lblp200 = New System.Windows.Forms.Label()
        Me.Lblzero = New System.Windows.Forms.Label()
        Me.Lblp500 = New System.Windows.Forms.Label()
        Me.Lblm500 = New System.Windows.Forms.Label()
        Me.TrackBarsens3 = New System.Windows.Forms.TrackBar()
        Me.redLedbiasU = New System.Windows.Forms.PictureBox()
        Me.redLedbiasT = New System.Windows.Forms.PictureBox()
        Me.lblpercRHbias = New System.Windows.Forms.Label()
        Me.TxtBiasURevmser = New System.Windows.Forms.NumericUpDown()
        Me.lblbiasRHevmser = New System.Windows.Forms.Label()
        Me.lblgrTbias = New System.Windows.Forms.Label()
        Me.TxtBiasTempevmser = New System.Windows.Forms.NumericUpDown()
        Me.lblbiasTevmser = New System.Windows.Forms.Label()
        Me.GroupBoxreset = New System.Windows.Forms.GroupBox()
        Me.Resetpicchi = New System.Windows.Forms.PictureBox()
        Me.Btnstopread = New System.Windows.Forms.Button()
        Me.lbllettura = New System.Windows.Forms.Label()
        Me.LedredoffOnlineevmser = New System.Windows.Forms.PictureBox()
        Me.LedredonOnlineevmser = New System.Windows.Forms.PictureBox()
        Me.grbCoils = New System.Windows.Forms.GroupBox()
        Me.Chkpwon = New System.Windows.Forms.CheckBox()
        Me.Chkwatch = New System.Windows.Forms.CheckBox()
        Me.Chkwatchstate = New System.Windows.Forms.CheckBox()
        Me.LedoffOnlineevmser = New System.Windows.Forms.PictureBox()
        Me.LedonOnlineevmser = New System.Windows.Forms.PictureBox()
        Me.Grbonline = New System.Windows.Forms.GroupBox()
        Me.Txtonlineersistema = New System.Windows.Forms.TextBox()
        Me.LblonlineTMin = New System.Windows.Forms.Label()
        Me.LblonlineTMax = New System.Windows.Forms.Label()
        Me.LblonlineRhMin = New System.Windows.Forms.Label()
        Me.LblonlineRhMax = New System.Windows.Forms.Label()
        Me.Lblonlinedwpoint = New System.Windows.Forms.Label()
        Me.LblonlineRh = New System.Windows.Forms.Label()
        Me.LblOnlineTemp = New System.Windows.Forms.Label()
        Me.lblgrrugiadaonline = New System.Windows.Forms.Label()
        Me.lblTminonline = New System.Windows.Forms.Label()
        Me.lblTmaxonline = New System.Windows.Forms.Label()
        Me.lblpercRHminonline = New System.Windows.Forms.Label()
        Me.lblpercRHmaxonline = New System.Windows.Forms.Label()
        Me.lblpercRHonline = New System.Windows.Forms.Label()
        Me.lblgrTonline = New System.Windows.Forms.Label()
        Me.lblErrsyst = New System.Windows.Forms.Label()
        Me.lblMinRHonline = New System.Windows.Forms.Label()
        Me.lblMinTonline = New System.Windows.Forms.Label()
        Me.lblMaxTonline = New System.Windows.Forms.Label()
        Me.lblMaxRHonline = New System.Windows.Forms.Label()
        Me.lblrugiadaonline = New System.Windows.Forms.Label()
        Me.lblRHonline = New System.Windows.Forms.Label()
        Me.lblTonline = New System.Windows.Forms.Label()
        Me.BtnReadT = New System.Windows.Forms.Button()
        Me.TabPageSensRTD = New System.Windows.Forms.TabPage()
        Me.Grbrange_evmser = New System.Windows.Forms.GroupBox()
        Me.LblC_3_evmser = New System.Windows.Forms.Label()
        Me.LblC_4_evmser = New System.Windows.Forms.Label()
        Me.LblC_1_evmser = New System.Windows.Forms.Label()
        Me.LblC_2_evmser = New System.Windows.Forms.Label()
        Me.LblLimitHighmax_evmser = New System.Windows.Forms.Label()
        Me.TxtHlimitlock_evmser = New System.Windows.Forms.TextBox()
        Me.LblLimitHigh_evmser = New System.Windows.Forms.Label()
        Me.TxtHlimit_evmser = New System.Windows.Forms.TextBox()
        Me.TxtLlimitlock_evmser = New System.Windows.Forms.TextBox()
        Me.TxtLlimit_evmser = New System.Windows.Forms.TextBox()
        Me.LblLimitLowmax_evmser = New System.Windows.Forms.Label()
        Me.LblLimitLow_evmser = New System.Windows.Forms.Label()
        Me.Grbfiltro_evmser = New System.Windows.Forms.GroupBox()
        Me.Cmbfilter_evmser = New System.Windows.Forms.ComboBox()
        Me.GrbConfiginput_evmser = New System.Windows.Forms.GroupBox()
        Me.LblResmark_evmser = New System.Windows.Forms.Label()
        Me.LblRes40ohm_evmser = New System.Windows.Forms.Label()
        Me.Imgres_evmser = New System.Windows.Forms.PictureBox()
        Me.Txt40ohm_evmser = New System.Windows.Forms.TextBox()
        Me.lbl40ohm_evmser = New System.Windows.Forms.Label()
        Me.LblRes0gradi_evmser = New System.Windows.Forms.Label()
        Me.LlblResohm0gradi_evmser = New System.Windows.Forms.Label()
        Me.LblResohm_evmser = New System.Windows.Forms.Label()
        Me.TxtRes_evmser = New System.Windows.Forms.TextBox()
        Me.Lblsens_evmser = New System.Windows.Forms.Label()
        Me.CmbSensortype_evmser = New System.Windows.Forms.ComboBox()
        Me.Lblcoll_evmser = New System.Windows.Forms.Label()
        Me.CmbSensorwire_evmser = New System.Windows.Forms.ComboBox()
        Me.GrpCollegamenti_evmser = New System.Windows.Forms.GroupBox()
        Me.Lblconnettore_evmser = New System.Windows.Forms.Label()
        Me.Picture4W_evmser = New System.Windows.Forms.PictureBox()
        Me.Picture2W_evmser = New System.Windows.Forms.PictureBox()
        Me.Picture3W_evmser = New System.Windows.Forms.PictureBox()
        Me.TabPageErrRTD = New System.Windows.Forms.TabPage()
        Me.Grb_Moderr_evmser = New System.Windows.Forms.GroupBox()
        Me.Lbl1 = New System.Windows.Forms.Label()
        Me.TxtBiasTevmserRTD = New System.Windows.Forms.NumericUpDown()
        Me.RBtnoffsetevmRTD = New System.Windows.Forms.RadioButton()
        Me.Picturecorr_2_evmser = New System.Windows.Forms.PictureBox()
        Me.Picturecorr_1_evmser = New System.Windows.Forms.PictureBox()
        Me.RBtn_CorrErrSist_evmser = New System.Windows.Forms.RadioButton()
        Me.RBtn_CorrErrSens_evmser = New System.Windows.Forms.RadioButton()
        Me.RBtn_Nocorr_evmser = New System.Windows.Forms.RadioButton()
        Me.Grb_Correrr_evmser = New System.Windows.Forms.GroupBox()
        Me.BtnReadMin_evmser = New System.Windows.Forms.Button()
        Me.BtnReadMax_evmser = New System.Windows.Forms.Button()
        Me.Lblunit_TL_evmser = New System.Windows.Forms.Label()
        Me.TxtCorrErr_TL_evmser = New System.Windows.Forms.TextBox()
        Me.Lblunit_TrefL_evmser = New System.Windows.Forms.Label()
        Me.TxtCorrErr_TrefL_evmser = New System.Windows.Forms.TextBox()
        Me.Lblunit_TH_evmser = New System.Windows.Forms.Label()
        Me.TxtCorrErr_TH_evmser = New System.Windows.Forms.TextBox()
        Me.Lblunit_TrefH_evmser = New System.Windows.Forms.Label()
        Me.TxtCorrErr_TrefH_evmser = New System.Windows.Forms.TextBox()
        Me.LblCorrErr_Maxcorr_evmser = New System.Windows.Forms.Label()
        Me.LblCorrErr_TL_evmser = New System.Windows.Forms.Label()
        Me.LblCorrErr_TrefL_evmser = New System.Windows.Forms.Label()
        Me.LblCorrErr_TH_evmser = New System.Windows.Forms.Label()
        Me.LblCorrErr_TrefH_evmser = New System.Windows.Forms.Label()
        Me.BoxFunzioni = New System.Windows.Forms.GroupBox()
        Me.BoxStrumenti = New System.Windows.Forms.GroupBox()
        Me.BtnDefault_evmSer = New System.Windows.Forms.Button()
        Me.BtnAggusb_evmSer = New System.Windows.Forms.Button()
        Me.BtnOnline_evmSer = New System.Windows.Forms.Button()
        Me.LblDefault = New System.Windows.Forms.Label()
        Me.Lblonline = New System.Windows.Forms.Label()
        Me.Lblfw = New System.Windows.Forms.Label()
        Me.BoxOpzioni = New System.Windows.Forms.GroupBox()
        Me.Lbllingua = New System.Windows.Forms.Label()
        Me.Lblunit = New System.Windows.Forms.Label()
        Me.CmbLingua = New System.Windows.Forms.ComboBox()
        Me.Cmbunit = New System.Windows.Forms.ComboBox()
        Me.BoxTrasmettitore = New System.Windows.Forms.GroupBox()
        Me.BtnScrivi_evmser = New System.Windows.Forms.Button()
        Me.Lblscrivi = New System.Windows.Forms.Label()
        Me.BtnLeggi_evmser = New System.Windows.Forms.Button()
        Me.LblLeggi = New System.Windows.Forms.Label()
        Me.TmrTemp = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timerafterdefault = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl_EvominiXser.SuspendLayout()
        Me.TabPageCom.SuspendLayout()
        Me.Grbdefault.SuspendLayout()
        CType(Me.PictureEVOserUI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureLUX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureRH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEvo032_040, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureESTP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEOSI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbCOM.SuspendLayout()
        CType(Me.LedRedevoplatevmser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ledevoplatevmser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrbEvmserpccom.SuspendLayout()
        CType(Me.TxtDelayMBpc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imgstopind, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Imgcercaind, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrbEvmsercom.SuspendLayout()
        CType(Me.Txtritardombevmser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageInfo.SuspendLayout()
        Me.Grbinfoextra.SuspendLayout()
        Me.Grbinfoevmser.SuspendLayout()
        Me.GrbSetevmser.SuspendLayout()
        CType(Me.Txtwatchdog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageOnline.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TrackBarsens3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.redLedbiasU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.redLedbiasT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBiasURevmser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBiasTempevmser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxreset.SuspendLayout()
        CType(Me.Resetpicchi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedredoffOnlineevmser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedredonOnlineevmser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grbCoils.SuspendLayout()
        CType(Me.LedoffOnlineevmser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedonOnlineevmser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Grbonline.SuspendLayout()
        Me.TabPageSensRTD.SuspendLayout()
        Me.Grbrange_evmser.SuspendLayout()
        Me.Grbfiltro_evmser.SuspendLayout()
        Me.GrbConfiginput_evmser.SuspendLayout()
        CType(Me.Imgres_evmser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpCollegamenti_evmser.SuspendLayout()
        CType(Me.Picture4W_evmser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture2W_evmser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture3W_evmser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageErrRTD.SuspendLayout()
        Me.Grb_Moderr_evmser.SuspendLayout()
        CType(Me.TxtBiasTevmserRTD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picturecorr_2_evmser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picturecorr_1_evmser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Grb_Correrr_evmser.SuspendLayout()
        Me.BoxFunzioni.SuspendLayout()
        Me.BoxStrumenti.SuspendLayout()
        Me.BoxOpzioni.SuspendLayout()
        Me.BoxTrasmettitore.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl_EvominiXser
        '
        Me.TabControl_EvominiXser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl_EvominiXser.Controls.Add(Me.TabPageCom)
        Me.TabControl_EvominiXser.Controls.Add(Me.TabPageInfo)
        Me.TabControl_EvominiXser.Controls.Add(Me.TabPageOnline)
        Me.TabControl_EvominiXser.Controls.Add(Me.TabPageSensRTD)
        Me.TabControl_EvominiXser.Controls.Add(Me.TabPageErrRTD)
        Me.TabControl_EvominiXser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl_EvominiXser.Location = New System.Drawing.Point(9, 109)
        Me.TabControl_EvominiXser.Name = "TabControl_EvominiXser"
        Me.TabControl_EvominiXser.SelectedIndex = 0
        Me.TabControl_EvominiXser.Size = New System.Drawing.Size(795, 448)
        Me.TabControl_EvominiXser.TabIndex = 0
        '
        'TabPageCom
        '
        Me.TabPageCom.Controls.Add(Me.BtnFWup)
        Me.TabPageCom.Controls.Add(Me.LblVfwupdate)
        Me.TabPageCom.Controls.Add(Me.Grbdefault)
        Me.TabPageCom.Controls.Add(Me.BtnFastStart)
        Me.TabPageCom.Controls.Add(Me.LblFaststart)
        Me.TabPageCom.Controls.Add(Me.PictureEVOserUI)
        Me.TabPageCom.Controls.Add(Me.Lblfam)
        Me.TabPageCom.Controls.Add(Me.lblmodello)
        Me.TabPageCom.Controls.Add(Me.LblComp)
        Me.TabPageCom.Controls.Add(Me.BtnCompatibility)
        Me.TabPageCom.Controls.Add(Me.PictureLUX)
        Me.TabPageCom.Controls.Add(Me.PictureRH)
        Me.TabPageCom.Controls.Add(Me.PictureEvo032_040)
        Me.TabPageCom.Controls.Add(Me.PictureESTP)
        Me.TabPageCom.Controls.Add(Me.PictureEOSI)
        Me.TabPageCom.Controls.Add(Me.grbCOM)
        Me.TabPageCom.Controls.Add(Me.GrbEvmserpccom)
        Me.TabPageCom.Controls.Add(Me.GrbEvmsercom)
        Me.TabPageCom.Location = New System.Drawing.Point(4, 27)
        Me.TabPageCom.Name = "TabPageCom"
        Me.TabPageCom.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageCom.Size = New System.Drawing.Size(787, 417)
        Me.TabPageCom.TabIndex = 2
        Me.TabPageCom.Text = "Comunicazione"
        Me.TabPageCom.UseVisualStyleBackColor = True
        '
        'BtnFWup
        '
        Me.BtnFWup.BackColor = System.Drawing.Color.Transparent
        Me.BtnFWup.BackgroundImage = CType(resources.GetObject("BtnFWup.BackgroundImage"), System.Drawing.Image)
        Me.BtnFWup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnFWup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnFWup.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnFWup.ForeColor = System.Drawing.Color.Transparent
        Me.BtnFWup.Location = New System.Drawing.Point(737, 368)
        Me.BtnFWup.Name = "BtnFWup"
        Me.BtnFWup.Size = New System.Drawing.Size(35, 35)
        Me.BtnFWup.TabIndex = 89
        Me.BtnFWup.UseVisualStyleBackColor = False
        Me.BtnFWup.Visible = False
        '
        'LblVfwupdate
        '
        Me.LblVfwupdate.BackColor = System.Drawing.SystemColors.Info
        Me.LblVfwupdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVfwupdate.Location = New System.Drawing.Point(459, 379)
        Me.LblVfwupdate.Name = "LblVfwupdate"
        Me.LblVfwupdate.Size = New System.Drawing.Size(275, 18)
        Me.LblVfwupdate.TabIndex = 90
        Me.LblVfwupdate.Text = "Aggiornamento firmware disponibile"
        Me.LblVfwupdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblVfwupdate.Visible = False
        '
        'Grbdefault
        '
        Me.Grbdefault.Controls.Add(Me.LbldfltFactory)
        Me.Grbdefault.Controls.Add(Me.BtnDeviceReset)
        Me.Grbdefault.Location = New System.Drawing.Point(339, 13)
        Me.Grbdefault.Name = "Grbdefault"
        Me.Grbdefault.Size = New System.Drawing.Size(84, 96)
        Me.Grbdefault.TabIndex = 88
        Me.Grbdefault.TabStop = False
        Me.Grbdefault.Visible = False
        '
        'LbldfltFactory
        '
        Me.LbldfltFactory.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LbldfltFactory.Location = New System.Drawing.Point(0, 9)
        Me.LbldfltFactory.Name = "LbldfltFactory"
        Me.LbldfltFactory.Size = New System.Drawing.Size(84, 39)
        Me.LbldfltFactory.TabIndex = 88
        Me.LbldfltFactory.Text = "Default di fabbrica"
        Me.LbldfltFactory.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnDeviceReset
        '
        Me.BtnDeviceReset.BackColor = System.Drawing.Color.Transparent
        Me.BtnDeviceReset.BackgroundImage = CType(resources.GetObject("BtnDeviceReset.BackgroundImage"), System.Drawing.Image)
        Me.BtnDeviceReset.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnDeviceReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDeviceReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnDeviceReset.ForeColor = System.Drawing.Color.Transparent
        Me.BtnDeviceReset.Location = New System.Drawing.Point(12, 48)
        Me.BtnDeviceReset.Name = "BtnDeviceReset"
        Me.BtnDeviceReset.Size = New System.Drawing.Size(52, 45)
        Me.BtnDeviceReset.TabIndex = 87
        Me.BtnDeviceReset.UseVisualStyleBackColor = False
        Me.BtnDeviceReset.Visible = False
        '
        'BtnFastStart
        '
        Me.BtnFastStart.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BtnFastStart.Location = New System.Drawing.Point(16, 323)
        Me.BtnFastStart.Name = "BtnFastStart"
        Me.BtnFastStart.Size = New System.Drawing.Size(99, 31)
        Me.BtnFastStart.TabIndex = 86
        Me.BtnFastStart.Text = "Attiva"
        Me.BtnFastStart.UseVisualStyleBackColor = False
        Me.BtnFastStart.Visible = False
        '
        'LblFaststart
        '
        Me.LblFaststart.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFaststart.Location = New System.Drawing.Point(128, 329)
        Me.LblFaststart.Name = "LblFaststart"
        Me.LblFaststart.Size = New System.Drawing.Size(277, 18)
        Me.LblFaststart.TabIndex = 85
        Me.LblFaststart.Text = "Avvio veloce"
        Me.LblFaststart.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblFaststart.Visible = False
        '
        'PictureEVOserUI
        '
        Me.PictureEVOserUI.Image = CType(resources.GetObject("PictureEVOserUI.Image"), System.Drawing.Image)
        Me.PictureEVOserUI.Location = New System.Drawing.Point(444, 82)
        Me.PictureEVOserUI.Name = "PictureEVOserUI"
        Me.PictureEVOserUI.Size = New System.Drawing.Size(329, 294)
        Me.PictureEVOserUI.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureEVOserUI.TabIndex = 83
        Me.PictureEVOserUI.TabStop = False
        Me.PictureEVOserUI.Visible = False
        '
        'Lblfam
        '
        Me.Lblfam.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Lblfam.Location = New System.Drawing.Point(464, 87)
        Me.Lblfam.Name = "Lblfam"
        Me.Lblfam.Size = New System.Drawing.Size(279, 26)
        Me.Lblfam.TabIndex = 78
        Me.Lblfam.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lblfam.Visible = False
        '
        'lblmodello
        '
        Me.lblmodello.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblmodello.Location = New System.Drawing.Point(429, 2)
        Me.lblmodello.Name = "lblmodello"
        Me.lblmodello.Size = New System.Drawing.Size(352, 84)
        Me.lblmodello.TabIndex = 75
        Me.lblmodello.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblComp
        '
        Me.LblComp.Location = New System.Drawing.Point(76, 375)
        Me.LblComp.Name = "LblComp"
        Me.LblComp.Size = New System.Drawing.Size(339, 20)
        Me.LblComp.TabIndex = 84
        Me.LblComp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblComp.Visible = False
        '
        'BtnCompatibility
        '
        Me.BtnCompatibility.BackColor = System.Drawing.Color.LightGray
        Me.BtnCompatibility.BackgroundImage = CType(resources.GetObject("BtnCompatibility.BackgroundImage"), System.Drawing.Image)
        Me.BtnCompatibility.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnCompatibility.FlatAppearance.BorderSize = 0
        Me.BtnCompatibility.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCompatibility.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!)
        Me.BtnCompatibility.ForeColor = System.Drawing.Color.LightGray
        Me.BtnCompatibility.Location = New System.Drawing.Point(16, 365)
        Me.BtnCompatibility.Name = "BtnCompatibility"
        Me.BtnCompatibility.Size = New System.Drawing.Size(40, 40)
        Me.BtnCompatibility.TabIndex = 82
        Me.BtnCompatibility.Text = "&C"
        Me.BtnCompatibility.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ToolTip1.SetToolTip(Me.BtnCompatibility, "ALT+C")
        Me.BtnCompatibility.UseVisualStyleBackColor = False
        Me.BtnCompatibility.Visible = False
        '
        'PictureLUX
        '
        Me.PictureLUX.Image = CType(resources.GetObject("PictureLUX.Image"), System.Drawing.Image)
        Me.PictureLUX.Location = New System.Drawing.Point(429, 117)
        Me.PictureLUX.Name = "PictureLUX"
        Me.PictureLUX.Size = New System.Drawing.Size(358, 223)
        Me.PictureLUX.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureLUX.TabIndex = 80
        Me.PictureLUX.TabStop = False
        Me.PictureLUX.Visible = False
        '
        'PictureRH
        '
        Me.PictureRH.Image = CType(resources.GetObject("PictureRH.Image"), System.Drawing.Image)
        Me.PictureRH.Location = New System.Drawing.Point(429, 117)
        Me.PictureRH.Name = "PictureRH"
        Me.PictureRH.Size = New System.Drawing.Size(358, 223)
        Me.PictureRH.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureRH.TabIndex = 79
        Me.PictureRH.TabStop = False
        Me.PictureRH.Visible = False
        '
        'PictureEvo032_040
        '
        Me.PictureEvo032_040.Image = CType(resources.GetObject("PictureEvo032_040.Image"), System.Drawing.Image)
        Me.PictureEvo032_040.Location = New System.Drawing.Point(500, 173)
        Me.PictureEvo032_040.Name = "PictureEvo032_040"
        Me.PictureEvo032_040.Size = New System.Drawing.Size(218, 126)
        Me.PictureEvo032_040.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureEvo032_040.TabIndex = 14
        Me.PictureEvo032_040.TabStop = False
        '
        'PictureESTP
        '
        Me.PictureESTP.Image = CType(resources.GetObject("PictureESTP.Image"), System.Drawing.Image)
        Me.PictureESTP.Location = New System.Drawing.Point(495, 173)
        Me.PictureESTP.Name = "PictureESTP"
        Me.PictureESTP.Size = New System.Drawing.Size(229, 126)
        Me.PictureESTP.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureESTP.TabIndex = 77
        Me.PictureESTP.TabStop = False
        Me.PictureESTP.Visible = False
        '
        'PictureEOSI
        '
        Me.PictureEOSI.Image = CType(resources.GetObject("PictureEOSI.Image"), System.Drawing.Image)
        Me.PictureEOSI.Location = New System.Drawing.Point(429, 117)
        Me.PictureEOSI.Name = "PictureEOSI"
        Me.PictureEOSI.Size = New System.Drawing.Size(356, 223)
        Me.PictureEOSI.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureEOSI.TabIndex = 76
        Me.PictureEOSI.TabStop = False
        Me.PictureEOSI.Visible = False
        '
        'grbCOM
        '
        Me.grbCOM.Controls.Add(Me.LedRedevoplatevmser)
        Me.grbCOM.Controls.Add(Me.Ledevoplatevmser)
        Me.grbCOM.Controls.Add(Me.lblcomactive)
        Me.grbCOM.Controls.Add(Me.CmbCom)
        Me.grbCOM.Location = New System.Drawing.Point(13, 13)
        Me.grbCOM.Name = "grbCOM"
        Me.grbCOM.Size = New System.Drawing.Size(320, 96)
        Me.grbCOM.TabIndex = 13
        Me.grbCOM.TabStop = False
        Me.grbCOM.Text = "Seleziona porta COM"
        '
        'LedRedevoplatevmser
        '
        Me.LedRedevoplatevmser.Image = CType(resources.GetObject("LedRedevoplatevmser.Image"), System.Drawing.Image)
        Me.LedRedevoplatevmser.Location = New System.Drawing.Point(41, 26)
        Me.LedRedevoplatevmser.Name = "LedRedevoplatevmser"
        Me.LedRedevoplatevmser.Size = New System.Drawing.Size(18, 18)
        Me.LedRedevoplatevmser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LedRedevoplatevmser.TabIndex = 76
        Me.LedRedevoplatevmser.TabStop = False
        Me.LedRedevoplatevmser.Visible = False
        '
        'Ledevoplatevmser
        '
        Me.Ledevoplatevmser.Image = CType(resources.GetObject("Ledevoplatevmser.Image"), System.Drawing.Image)
        Me.Ledevoplatevmser.Location = New System.Drawing.Point(41, 26)
        Me.Ledevoplatevmser.Name = "Ledevoplatevmser"
        Me.Ledevoplatevmser.Size = New System.Drawing.Size(18, 18)
        Me.Ledevoplatevmser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ledevoplatevmser.TabIndex = 75
        Me.Ledevoplatevmser.TabStop = False
        Me.Ledevoplatevmser.Visible = False
        '
        'lblcomactive
        '
        Me.lblcomactive.AutoSize = True
        Me.lblcomactive.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblcomactive.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcomactive.Location = New System.Drawing.Point(69, 26)
        Me.lblcomactive.Name = "lblcomactive"
        Me.lblcomactive.Size = New System.Drawing.Size(33, 20)
        Me.lblcomactive.TabIndex = 74
        Me.lblcomactive.Text = "- - -"
        '
        'CmbCom
        '
        Me.CmbCom.CausesValidation = False
        Me.CmbCom.FormattingEnabled = True
        Me.CmbCom.Location = New System.Drawing.Point(96, 55)
        Me.CmbCom.Name = "CmbCom"
        Me.CmbCom.Size = New System.Drawing.Size(121, 26)
        Me.CmbCom.TabIndex = 1
        '
        'GrbEvmserpccom
        '
        Me.GrbEvmserpccom.Controls.Add(Me.TxtDelayMBpc)
        Me.GrbEvmserpccom.Controls.Add(Me.LblDelayMBpc)
        Me.GrbEvmserpccom.Controls.Add(Me.lblcercaadd)
        Me.GrbEvmserpccom.Controls.Add(Me.lblstocerca)
        Me.GrbEvmserpccom.Controls.Add(Me.Imgstopind)
        Me.GrbEvmserpccom.Controls.Add(Me.Imgcercaind)
        Me.GrbEvmserpccom.Controls.Add(Me.CmbnrBitstoppc)
        Me.GrbEvmserpccom.Controls.Add(Me.Lblbitstop)
        Me.GrbEvmserpccom.Controls.Add(Me.Lblpar)
        Me.GrbEvmserpccom.Controls.Add(Me.Cmbbrpc)
        Me.GrbEvmserpccom.Controls.Add(Me.Cmbparitambpc)
        Me.GrbEvmserpccom.Controls.Add(Me.LblBr)
        Me.GrbEvmserpccom.Controls.Add(Me.Lblmb)
        Me.GrbEvmserpccom.Controls.Add(Me.CmbIndMbpc)
        Me.GrbEvmserpccom.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrbEvmserpccom.Location = New System.Drawing.Point(13, 117)
        Me.GrbEvmserpccom.Name = "GrbEvmserpccom"
        Me.GrbEvmserpccom.Size = New System.Drawing.Size(410, 201)
        Me.GrbEvmserpccom.TabIndex = 11
        Me.GrbEvmserpccom.TabStop = False
        Me.GrbEvmserpccom.Text = "Parametri di comunicazione"
        '
        'TxtDelayMBpc
        '
        Me.TxtDelayMBpc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDelayMBpc.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.TxtDelayMBpc.Location = New System.Drawing.Point(196, 171)
        Me.TxtDelayMBpc.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.TxtDelayMBpc.Name = "TxtDelayMBpc"
        Me.TxtDelayMBpc.Size = New System.Drawing.Size(108, 24)
        Me.TxtDelayMBpc.TabIndex = 6
        Me.TxtDelayMBpc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblDelayMBpc
        '
        Me.LblDelayMBpc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDelayMBpc.Location = New System.Drawing.Point(6, 174)
        Me.LblDelayMBpc.Name = "LblDelayMBpc"
        Me.LblDelayMBpc.Size = New System.Drawing.Size(168, 18)
        Me.LblDelayMBpc.TabIndex = 74
        Me.LblDelayMBpc.Text = "Ritardo Modbus:"
        Me.LblDelayMBpc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblcercaadd
        '
        Me.lblcercaadd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcercaadd.Location = New System.Drawing.Point(316, 24)
        Me.lblcercaadd.Name = "lblcercaadd"
        Me.lblcercaadd.Size = New System.Drawing.Size(86, 16)
        Me.lblcercaadd.TabIndex = 71
        Me.lblcercaadd.Text = "ricerca indirizzo"
        Me.lblcercaadd.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblstocerca
        '
        Me.lblstocerca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstocerca.Location = New System.Drawing.Point(319, 24)
        Me.lblstocerca.Name = "lblstocerca"
        Me.lblstocerca.Size = New System.Drawing.Size(86, 16)
        Me.lblstocerca.TabIndex = 73
        Me.lblstocerca.Text = "stop ricerca"
        Me.lblstocerca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblstocerca.Visible = False
        '
        'Imgstopind
        '
        Me.Imgstopind.Image = CType(resources.GetObject("Imgstopind.Image"), System.Drawing.Image)
        Me.Imgstopind.Location = New System.Drawing.Point(341, 50)
        Me.Imgstopind.Name = "Imgstopind"
        Me.Imgstopind.Size = New System.Drawing.Size(40, 40)
        Me.Imgstopind.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Imgstopind.TabIndex = 72
        Me.Imgstopind.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Imgstopind, "Doppio Click. Stop ricerca indirizzo")
        Me.Imgstopind.Visible = False
        '
        'Imgcercaind
        '
        Me.Imgcercaind.Image = CType(resources.GetObject("Imgcercaind.Image"), System.Drawing.Image)
        Me.Imgcercaind.Location = New System.Drawing.Point(333, 42)
        Me.Imgcercaind.Name = "Imgcercaind"
        Me.Imgcercaind.Size = New System.Drawing.Size(56, 56)
        Me.Imgcercaind.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Imgcercaind.TabIndex = 70
        Me.Imgcercaind.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Imgcercaind, "Cerca indirizzo")
        '
        'CmbnrBitstoppc
        '
        Me.CmbnrBitstoppc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbnrBitstoppc.FormattingEnabled = True
        Me.CmbnrBitstoppc.Items.AddRange(New Object() {"1", "2"})
        Me.CmbnrBitstoppc.Location = New System.Drawing.Point(196, 134)
        Me.CmbnrBitstoppc.Name = "CmbnrBitstoppc"
        Me.CmbnrBitstoppc.Size = New System.Drawing.Size(108, 26)
        Me.CmbnrBitstoppc.TabIndex = 5
        '
        'Lblbitstop
        '
        Me.Lblbitstop.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblbitstop.Location = New System.Drawing.Point(20, 137)
        Me.Lblbitstop.Name = "Lblbitstop"
        Me.Lblbitstop.Size = New System.Drawing.Size(154, 18)
        Me.Lblbitstop.TabIndex = 64
        Me.Lblbitstop.Text = "Nr. bit stop:"
        Me.Lblbitstop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lblpar
        '
        Me.Lblpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblpar.Location = New System.Drawing.Point(54, 103)
        Me.Lblpar.Name = "Lblpar"
        Me.Lblpar.Size = New System.Drawing.Size(120, 18)
        Me.Lblpar.TabIndex = 66
        Me.Lblpar.Text = "Parità:"
        Me.Lblpar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmbbrpc
        '
        Me.Cmbbrpc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmbbrpc.FormattingEnabled = True
        Me.Cmbbrpc.Items.AddRange(New Object() {"9600", "19200", "38400"})
        Me.Cmbbrpc.Location = New System.Drawing.Point(196, 66)
        Me.Cmbbrpc.Name = "Cmbbrpc"
        Me.Cmbbrpc.Size = New System.Drawing.Size(108, 26)
        Me.Cmbbrpc.TabIndex = 3
        '
        'Cmbparitambpc
        '
        Me.Cmbparitambpc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmbparitambpc.FormattingEnabled = True
        Me.Cmbparitambpc.Items.AddRange(New Object() {"None", "Odd", "Even"})
        Me.Cmbparitambpc.Location = New System.Drawing.Point(196, 100)
        Me.Cmbparitambpc.Name = "Cmbparitambpc"
        Me.Cmbparitambpc.Size = New System.Drawing.Size(108, 26)
        Me.Cmbparitambpc.TabIndex = 4
        '
        'LblBr
        '
        Me.LblBr.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBr.Location = New System.Drawing.Point(23, 69)
        Me.LblBr.Name = "LblBr"
        Me.LblBr.Size = New System.Drawing.Size(151, 18)
        Me.LblBr.TabIndex = 62
        Me.LblBr.Text = "Baud Rate:"
        Me.LblBr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lblmb
        '
        Me.Lblmb.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmb.Location = New System.Drawing.Point(10, 34)
        Me.Lblmb.Name = "Lblmb"
        Me.Lblmb.Size = New System.Drawing.Size(164, 18)
        Me.Lblmb.TabIndex = 68
        Me.Lblmb.Text = "Indirizzo Modbus:"
        Me.Lblmb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbIndMbpc
        '
        Me.CmbIndMbpc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbIndMbpc.FormattingEnabled = True
        Me.CmbIndMbpc.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100", "101", "102", "103", "104", "105", "106", "107", "108", "109", "110", "111", "112", "113", "114", "115", "116", "117", "118", "119", "120", "121", "122", "123", "124", "125", "126", "127", "128", "129", "130", "131", "132", "133", "134", "135", "136", "137", "138", "139", "140", "141", "142", "143", "144", "145", "146", "147", "148", "149", "150", "151", "152", "153", "154", "155", "156", "157", "158", "159", "160", "161", "162", "163", "164", "165", "166", "167", "168", "169", "170", "171", "172", "173", "174", "175", "176", "177", "178", "179", "180", "181", "182", "183", "184", "185", "186", "187", "188", "189", "190", "191", "192", "193", "194", "195", "196", "197", "198", "199", "200", "201", "202", "203", "204", "205", "206", "207", "208", "209", "210", "211", "212", "213", "214", "215", "216", "217", "218", "219", "220", "221", "222", "223", "224", "225", "226", "227", "228", "229", "230", "231", "232", "233", "234", "235", "236", "237", "238", "239", "240", "241", "242", "243", "244", "245", "246", "247"})
        Me.CmbIndMbpc.Location = New System.Drawing.Point(196, 32)
        Me.CmbIndMbpc.Name = "CmbIndMbpc"
        Me.CmbIndMbpc.Size = New System.Drawing.Size(108, 26)
        Me.CmbIndMbpc.TabIndex = 2
        '
        'GrbEvmsercom
        '
        Me.GrbEvmsercom.Controls.Add(Me.Label1)
        Me.GrbEvmsercom.Controls.Add(Me.Txtritardombevmser)
        Me.GrbEvmsercom.Controls.Add(Me.CmbnrBitstopevmser)
        Me.GrbEvmsercom.Controls.Add(Me.Lblbitstopevmser)
        Me.GrbEvmsercom.Controls.Add(Me.Lblparevmser)
        Me.GrbEvmsercom.Controls.Add(Me.Cmbbrevmser)
        Me.GrbEvmsercom.Controls.Add(Me.Cmbparitambevmser)
        Me.GrbEvmsercom.Controls.Add(Me.LblBrevmser)
        Me.GrbEvmsercom.Controls.Add(Me.Lblmbevmser)
        Me.GrbEvmsercom.Controls.Add(Me.CmbIndMbevmser)
        Me.GrbEvmsercom.Controls.Add(Me.Lbldelaymbevmser)
        Me.GrbEvmsercom.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrbEvmsercom.Location = New System.Drawing.Point(15, 114)
        Me.GrbEvmsercom.Name = "GrbEvmsercom"
        Me.GrbEvmsercom.Size = New System.Drawing.Size(408, 204)
        Me.GrbEvmsercom.TabIndex = 0
        Me.GrbEvmsercom.TabStop = False
        Me.GrbEvmsercom.Text = "Parametri di comunicazione"
        Me.GrbEvmsercom.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(275, 174)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 18)
        Me.Label1.TabIndex = 59
        Me.Label1.Text = "ms"
        '
        'Txtritardombevmser
        '
        Me.Txtritardombevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtritardombevmser.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.Txtritardombevmser.Location = New System.Drawing.Point(174, 171)
        Me.Txtritardombevmser.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.Txtritardombevmser.Name = "Txtritardombevmser"
        Me.Txtritardombevmser.Size = New System.Drawing.Size(95, 24)
        Me.Txtritardombevmser.TabIndex = 11
        Me.Txtritardombevmser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CmbnrBitstopevmser
        '
        Me.CmbnrBitstopevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbnrBitstopevmser.FormattingEnabled = True
        Me.CmbnrBitstopevmser.Items.AddRange(New Object() {"1", "2"})
        Me.CmbnrBitstopevmser.Location = New System.Drawing.Point(174, 133)
        Me.CmbnrBitstopevmser.Name = "CmbnrBitstopevmser"
        Me.CmbnrBitstopevmser.Size = New System.Drawing.Size(95, 26)
        Me.CmbnrBitstopevmser.TabIndex = 10
        '
        'Lblbitstopevmser
        '
        Me.Lblbitstopevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblbitstopevmser.Location = New System.Drawing.Point(26, 136)
        Me.Lblbitstopevmser.Name = "Lblbitstopevmser"
        Me.Lblbitstopevmser.Size = New System.Drawing.Size(129, 18)
        Me.Lblbitstopevmser.TabIndex = 54
        Me.Lblbitstopevmser.Text = "Nr bit stop"
        Me.Lblbitstopevmser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lblparevmser
        '
        Me.Lblparevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblparevmser.Location = New System.Drawing.Point(95, 103)
        Me.Lblparevmser.Name = "Lblparevmser"
        Me.Lblparevmser.Size = New System.Drawing.Size(60, 18)
        Me.Lblparevmser.TabIndex = 56
        Me.Lblparevmser.Text = "Parità:"
        Me.Lblparevmser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Cmbbrevmser
        '
        Me.Cmbbrevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmbbrevmser.FormattingEnabled = True
        Me.Cmbbrevmser.Items.AddRange(New Object() {"9600", "19200", "38400"})
        Me.Cmbbrevmser.Location = New System.Drawing.Point(174, 67)
        Me.Cmbbrevmser.Name = "Cmbbrevmser"
        Me.Cmbbrevmser.Size = New System.Drawing.Size(95, 26)
        Me.Cmbbrevmser.TabIndex = 8
        '
        'Cmbparitambevmser
        '
        Me.Cmbparitambevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmbparitambevmser.FormattingEnabled = True
        Me.Cmbparitambevmser.Items.AddRange(New Object() {"None", "Odd", "Even"})
        Me.Cmbparitambevmser.Location = New System.Drawing.Point(174, 100)
        Me.Cmbparitambevmser.Name = "Cmbparitambevmser"
        Me.Cmbparitambevmser.Size = New System.Drawing.Size(95, 26)
        Me.Cmbparitambevmser.TabIndex = 9
        '
        'LblBrevmser
        '
        Me.LblBrevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBrevmser.Location = New System.Drawing.Point(64, 70)
        Me.LblBrevmser.Name = "LblBrevmser"
        Me.LblBrevmser.Size = New System.Drawing.Size(91, 18)
        Me.LblBrevmser.TabIndex = 36
        Me.LblBrevmser.Text = "Baud Rate:"
        Me.LblBrevmser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lblmbevmser
        '
        Me.Lblmbevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmbevmser.Location = New System.Drawing.Point(9, 36)
        Me.Lblmbevmser.Name = "Lblmbevmser"
        Me.Lblmbevmser.Size = New System.Drawing.Size(146, 18)
        Me.Lblmbevmser.TabIndex = 58
        Me.Lblmbevmser.Text = "Indirizzo Modbus:"
        Me.Lblmbevmser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbIndMbevmser
        '
        Me.CmbIndMbevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbIndMbevmser.FormattingEnabled = True
        Me.CmbIndMbevmser.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100", "101", "102", "103", "104", "105", "106", "107", "108", "109", "110", "111", "112", "113", "114", "115", "116", "117", "118", "119", "120", "121", "122", "123", "124", "125", "126", "127", "128", "129", "130", "131", "132", "133", "134", "135", "136", "137", "138", "139", "140", "141", "142", "143", "144", "145", "146", "147", "148", "149", "150", "151", "152", "153", "154", "155", "156", "157", "158", "159", "160", "161", "162", "163", "164", "165", "166", "167", "168", "169", "170", "171", "172", "173", "174", "175", "176", "177", "178", "179", "180", "181", "182", "183", "184", "185", "186", "187", "188", "189", "190", "191", "192", "193", "194", "195", "196", "197", "198", "199", "200", "201", "202", "203", "204", "205", "206", "207", "208", "209", "210", "211", "212", "213", "214", "215", "216", "217", "218", "219", "220", "221", "222", "223", "224", "225", "226", "227", "228", "229", "230", "231", "232", "233", "234", "235", "236", "237", "238", "239", "240", "241", "242", "243", "244", "245", "246", "247"})
        Me.CmbIndMbevmser.Location = New System.Drawing.Point(174, 34)
        Me.CmbIndMbevmser.Name = "CmbIndMbevmser"
        Me.CmbIndMbevmser.Size = New System.Drawing.Size(95, 26)
        Me.CmbIndMbevmser.TabIndex = 7
        '
        'Lbldelaymbevmser
        '
        Me.Lbldelaymbevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbldelaymbevmser.Location = New System.Drawing.Point(6, 174)
        Me.Lbldelaymbevmser.Name = "Lbldelaymbevmser"
        Me.Lbldelaymbevmser.Size = New System.Drawing.Size(149, 18)
        Me.Lbldelaymbevmser.TabIndex = 5
        Me.Lbldelaymbevmser.Text = "Ritardo Modbus:"
        Me.Lbldelaymbevmser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPageInfo
        '
        Me.TabPageInfo.Controls.Add(Me.Grbinfoextra)
        Me.TabPageInfo.Controls.Add(Me.Grbinfoevmser)
        Me.TabPageInfo.Controls.Add(Me.GrbSetevmser)
        Me.TabPageInfo.Location = New System.Drawing.Point(4, 27)
        Me.TabPageInfo.Name = "TabPageInfo"
        Me.TabPageInfo.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageInfo.Size = New System.Drawing.Size(787, 417)
        Me.TabPageInfo.TabIndex = 0
        Me.TabPageInfo.UseVisualStyleBackColor = True
        '
        'Grbinfoextra
        '
        Me.Grbinfoextra.Controls.Add(Me.LblTminCPU_unit)
        Me.Grbinfoextra.Controls.Add(Me.LblTmaxCPU_unit)
        Me.Grbinfoextra.Controls.Add(Me.TxtmaxCPU)
        Me.Grbinfoextra.Controls.Add(Me.LblTminCPU)
        Me.Grbinfoextra.Controls.Add(Me.TxtminCPU)
        Me.Grbinfoextra.Controls.Add(Me.LblTmaxCPU)
        Me.Grbinfoextra.Location = New System.Drawing.Point(16, 252)
        Me.Grbinfoextra.Name = "Grbinfoextra"
        Me.Grbinfoextra.Size = New System.Drawing.Size(355, 144)
        Me.Grbinfoextra.TabIndex = 5
        Me.Grbinfoextra.TabStop = False
        Me.Grbinfoextra.Text = "CPU"
        Me.Grbinfoextra.Visible = False
        '
        'LblTminCPU_unit
        '
        Me.LblTminCPU_unit.AutoSize = True
        Me.LblTminCPU_unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTminCPU_unit.Location = New System.Drawing.Point(311, 45)
        Me.LblTminCPU_unit.Name = "LblTminCPU_unit"
        Me.LblTminCPU_unit.Size = New System.Drawing.Size(25, 18)
        Me.LblTminCPU_unit.TabIndex = 40
        Me.LblTminCPU_unit.Text = "°C"
        '
        'LblTmaxCPU_unit
        '
        Me.LblTmaxCPU_unit.AutoSize = True
        Me.LblTmaxCPU_unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTmaxCPU_unit.Location = New System.Drawing.Point(311, 90)
        Me.LblTmaxCPU_unit.Name = "LblTmaxCPU_unit"
        Me.LblTmaxCPU_unit.Size = New System.Drawing.Size(25, 18)
        Me.LblTmaxCPU_unit.TabIndex = 39
        Me.LblTmaxCPU_unit.Text = "°C"
        '
        'TxtmaxCPU
        '
        Me.TxtmaxCPU.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtmaxCPU.Location = New System.Drawing.Point(194, 86)
        Me.TxtmaxCPU.Name = "TxtmaxCPU"
        Me.TxtmaxCPU.ReadOnly = True
        Me.TxtmaxCPU.Size = New System.Drawing.Size(111, 24)
        Me.TxtmaxCPU.TabIndex = 22
        Me.TxtmaxCPU.TabStop = False
        Me.TxtmaxCPU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblTminCPU
        '
        Me.LblTminCPU.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTminCPU.Location = New System.Drawing.Point(9, 44)
        Me.LblTminCPU.Name = "LblTminCPU"
        Me.LblTminCPU.Size = New System.Drawing.Size(168, 18)
        Me.LblTminCPU.TabIndex = 21
        Me.LblTminCPU.Text = "T. min CPU:"
        Me.LblTminCPU.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtminCPU
        '
        Me.TxtminCPU.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtminCPU.Location = New System.Drawing.Point(194, 41)
        Me.TxtminCPU.Name = "TxtminCPU"
        Me.TxtminCPU.ReadOnly = True
        Me.TxtminCPU.Size = New System.Drawing.Size(111, 24)
        Me.TxtminCPU.TabIndex = 20
        Me.TxtminCPU.TabStop = False
        Me.TxtminCPU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblTmaxCPU
        '
        Me.LblTmaxCPU.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTmaxCPU.Location = New System.Drawing.Point(7, 90)
        Me.LblTmaxCPU.Name = "LblTmaxCPU"
        Me.LblTmaxCPU.Size = New System.Drawing.Size(170, 18)
        Me.LblTmaxCPU.TabIndex = 19
        Me.LblTmaxCPU.Text = "T. max CPU:"
        Me.LblTmaxCPU.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Grbinfoevmser
        '
        Me.Grbinfoevmser.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Grbinfoevmser.Controls.Add(Me.TxtPoNum)
        Me.Grbinfoevmser.Controls.Add(Me.Lblnsevmser)
        Me.Grbinfoevmser.Controls.Add(Me.TxtCPIrtd)
        Me.Grbinfoevmser.Controls.Add(Me.LblCPIrtd)
        Me.Grbinfoevmser.Controls.Add(Me.LblPoNum)
        Me.Grbinfoevmser.Controls.Add(Me.TxtSNevmXser)
        Me.Grbinfoevmser.Controls.Add(Me.LblVboot)
        Me.Grbinfoevmser.Controls.Add(Me.Lbllottopevmser)
        Me.Grbinfoevmser.Controls.Add(Me.TxtVboo)
        Me.Grbinfoevmser.Controls.Add(Me.TxtCrcevmserRTD)
        Me.Grbinfoevmser.Controls.Add(Me.LblCrcevmserRTD)
        Me.Grbinfoevmser.Controls.Add(Me.TxtprodNumevmXser)
        Me.Grbinfoevmser.Controls.Add(Me.Txtcompatibilitaevmser)
        Me.Grbinfoevmser.Controls.Add(Me.Lblcompatibilitaevmser)
        Me.Grbinfoevmser.Controls.Add(Me.TxttempoLavoroevmXser)
        Me.Grbinfoevmser.Controls.Add(Me.LblTlavoroevmser)
        Me.Grbinfoevmser.Controls.Add(Me.TxtvHWevmXser)
        Me.Grbinfoevmser.Controls.Add(Me.LblVhwevmser)
        Me.Grbinfoevmser.Controls.Add(Me.TxtvSWevmXser)
        Me.Grbinfoevmser.Controls.Add(Me.LblVswevmser)
        Me.Grbinfoevmser.Controls.Add(Me.TxtnomeevmXser)
        Me.Grbinfoevmser.Controls.Add(Me.Lblnomeevmser)
        Me.Grbinfoevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grbinfoevmser.Location = New System.Drawing.Point(400, 19)
        Me.Grbinfoevmser.Name = "Grbinfoevmser"
        Me.Grbinfoevmser.Size = New System.Drawing.Size(370, 377)
        Me.Grbinfoevmser.TabIndex = 2
        Me.Grbinfoevmser.TabStop = False
        Me.Grbinfoevmser.Text = "Info Dispositivo"
        '
        'TxtPoNum
        '
        Me.TxtPoNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPoNum.Location = New System.Drawing.Point(173, 342)
        Me.TxtPoNum.Name = "TxtPoNum"
        Me.TxtPoNum.ReadOnly = True
        Me.TxtPoNum.Size = New System.Drawing.Size(178, 24)
        Me.TxtPoNum.TabIndex = 26
        Me.TxtPoNum.TabStop = False
        Me.TxtPoNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtPoNum.Visible = False
        '
        'Lblnsevmser
        '
        Me.Lblnsevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblnsevmser.Location = New System.Drawing.Point(49, 152)
        Me.Lblnsevmser.Name = "Lblnsevmser"
        Me.Lblnsevmser.Size = New System.Drawing.Size(118, 18)
        Me.Lblnsevmser.TabIndex = 4
        Me.Lblnsevmser.Text = "Numero seriale:"
        Me.Lblnsevmser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtCPIrtd
        '
        Me.TxtCPIrtd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCPIrtd.Location = New System.Drawing.Point(173, 214)
        Me.TxtCPIrtd.Name = "TxtCPIrtd"
        Me.TxtCPIrtd.ReadOnly = True
        Me.TxtCPIrtd.Size = New System.Drawing.Size(178, 24)
        Me.TxtCPIrtd.TabIndex = 22
        Me.TxtCPIrtd.TabStop = False
        Me.TxtCPIrtd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtCPIrtd.Visible = False
        '
        'LblCPIrtd
        '
        Me.LblCPIrtd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCPIrtd.Location = New System.Drawing.Point(80, 216)
        Me.LblCPIrtd.Name = "LblCPIrtd"
        Me.LblCPIrtd.Size = New System.Drawing.Size(87, 18)
        Me.LblCPIrtd.TabIndex = 21
        Me.LblCPIrtd.Text = "CPI:"
        Me.LblCPIrtd.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblCPIrtd.Visible = False
        '
        'LblPoNum
        '
        Me.LblPoNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPoNum.Location = New System.Drawing.Point(49, 345)
        Me.LblPoNum.Name = "LblPoNum"
        Me.LblPoNum.Size = New System.Drawing.Size(118, 18)
        Me.LblPoNum.TabIndex = 23
        Me.LblPoNum.Text = "Numero PO:"
        Me.LblPoNum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblPoNum.Visible = False
        '
        'TxtSNevmXser
        '
        Me.TxtSNevmXser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSNevmXser.Location = New System.Drawing.Point(173, 150)
        Me.TxtSNevmXser.Name = "TxtSNevmXser"
        Me.TxtSNevmXser.ReadOnly = True
        Me.TxtSNevmXser.Size = New System.Drawing.Size(178, 24)
        Me.TxtSNevmXser.TabIndex = 15
        Me.TxtSNevmXser.TabStop = False
        Me.TxtSNevmXser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblVboot
        '
        Me.LblVboot.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVboot.Location = New System.Drawing.Point(23, 313)
        Me.LblVboot.Name = "LblVboot"
        Me.LblVboot.Size = New System.Drawing.Size(144, 18)
        Me.LblVboot.TabIndex = 24
        Me.LblVboot.Text = "Versione boot:"
        Me.LblVboot.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblVboot.Visible = False
        '
        'Lbllottopevmser
        '
        Me.Lbllottopevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbllottopevmser.Location = New System.Drawing.Point(23, 184)
        Me.Lbllottopevmser.Name = "Lbllottopevmser"
        Me.Lbllottopevmser.Size = New System.Drawing.Size(144, 18)
        Me.Lbllottopevmser.TabIndex = 5
        Me.Lbllottopevmser.Text = "Lotto di produzione:"
        Me.Lbllottopevmser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtVboo
        '
        Me.TxtVboo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVboo.Location = New System.Drawing.Point(173, 310)
        Me.TxtVboo.Name = "TxtVboo"
        Me.TxtVboo.ReadOnly = True
        Me.TxtVboo.Size = New System.Drawing.Size(178, 24)
        Me.TxtVboo.TabIndex = 25
        Me.TxtVboo.TabStop = False
        Me.TxtVboo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtVboo.Visible = False
        '
        'TxtCrcevmserRTD
        '
        Me.TxtCrcevmserRTD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCrcevmserRTD.Location = New System.Drawing.Point(173, 278)
        Me.TxtCrcevmserRTD.Name = "TxtCrcevmserRTD"
        Me.TxtCrcevmserRTD.ReadOnly = True
        Me.TxtCrcevmserRTD.Size = New System.Drawing.Size(178, 24)
        Me.TxtCrcevmserRTD.TabIndex = 20
        Me.TxtCrcevmserRTD.TabStop = False
        Me.TxtCrcevmserRTD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtCrcevmserRTD.Visible = False
        '
        'LblCrcevmserRTD
        '
        Me.LblCrcevmserRTD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCrcevmserRTD.Location = New System.Drawing.Point(8, 281)
        Me.LblCrcevmserRTD.Name = "LblCrcevmserRTD"
        Me.LblCrcevmserRTD.Size = New System.Drawing.Size(159, 18)
        Me.LblCrcevmserRTD.TabIndex = 19
        Me.LblCrcevmserRTD.Text = "CRC 32:"
        Me.LblCrcevmserRTD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblCrcevmserRTD.Visible = False
        '
        'TxtprodNumevmXser
        '
        Me.TxtprodNumevmXser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtprodNumevmXser.Location = New System.Drawing.Point(173, 182)
        Me.TxtprodNumevmXser.Name = "TxtprodNumevmXser"
        Me.TxtprodNumevmXser.ReadOnly = True
        Me.TxtprodNumevmXser.Size = New System.Drawing.Size(178, 24)
        Me.TxtprodNumevmXser.TabIndex = 12
        Me.TxtprodNumevmXser.TabStop = False
        Me.TxtprodNumevmXser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txtcompatibilitaevmser
        '
        Me.Txtcompatibilitaevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtcompatibilitaevmser.Location = New System.Drawing.Point(173, 86)
        Me.Txtcompatibilitaevmser.Name = "Txtcompatibilitaevmser"
        Me.Txtcompatibilitaevmser.ReadOnly = True
        Me.Txtcompatibilitaevmser.Size = New System.Drawing.Size(178, 24)
        Me.Txtcompatibilitaevmser.TabIndex = 18
        Me.Txtcompatibilitaevmser.TabStop = False
        Me.Txtcompatibilitaevmser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lblcompatibilitaevmser
        '
        Me.Lblcompatibilitaevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblcompatibilitaevmser.Location = New System.Drawing.Point(65, 88)
        Me.Lblcompatibilitaevmser.Name = "Lblcompatibilitaevmser"
        Me.Lblcompatibilitaevmser.Size = New System.Drawing.Size(102, 18)
        Me.Lblcompatibilitaevmser.TabIndex = 17
        Me.Lblcompatibilitaevmser.Text = "Compatibilità:"
        Me.Lblcompatibilitaevmser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxttempoLavoroevmXser
        '
        Me.TxttempoLavoroevmXser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxttempoLavoroevmXser.Location = New System.Drawing.Point(173, 246)
        Me.TxttempoLavoroevmXser.Name = "TxttempoLavoroevmXser"
        Me.TxttempoLavoroevmXser.ReadOnly = True
        Me.TxttempoLavoroevmXser.Size = New System.Drawing.Size(178, 24)
        Me.TxttempoLavoroevmXser.TabIndex = 16
        Me.TxttempoLavoroevmXser.TabStop = False
        Me.TxttempoLavoroevmXser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblTlavoroevmser
        '
        Me.LblTlavoroevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTlavoroevmser.Location = New System.Drawing.Point(8, 249)
        Me.LblTlavoroevmser.Name = "LblTlavoroevmser"
        Me.LblTlavoroevmser.Size = New System.Drawing.Size(159, 18)
        Me.LblTlavoroevmser.TabIndex = 6
        Me.LblTlavoroevmser.Text = "Ore di funzionamento:"
        Me.LblTlavoroevmser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtvHWevmXser
        '
        Me.TxtvHWevmXser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtvHWevmXser.Location = New System.Drawing.Point(173, 118)
        Me.TxtvHWevmXser.Name = "TxtvHWevmXser"
        Me.TxtvHWevmXser.ReadOnly = True
        Me.TxtvHWevmXser.Size = New System.Drawing.Size(178, 24)
        Me.TxtvHWevmXser.TabIndex = 14
        Me.TxtvHWevmXser.TabStop = False
        Me.TxtvHWevmXser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblVhwevmser
        '
        Me.LblVhwevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVhwevmser.Location = New System.Drawing.Point(62, 120)
        Me.LblVhwevmser.Name = "LblVhwevmser"
        Me.LblVhwevmser.Size = New System.Drawing.Size(105, 18)
        Me.LblVhwevmser.TabIndex = 3
        Me.LblVhwevmser.Text = "Versione HW:"
        Me.LblVhwevmser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtvSWevmXser
        '
        Me.TxtvSWevmXser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtvSWevmXser.Location = New System.Drawing.Point(173, 54)
        Me.TxtvSWevmXser.Name = "TxtvSWevmXser"
        Me.TxtvSWevmXser.ReadOnly = True
        Me.TxtvSWevmXser.Size = New System.Drawing.Size(178, 24)
        Me.TxtvSWevmXser.TabIndex = 13
        Me.TxtvSWevmXser.TabStop = False
        Me.TxtvSWevmXser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblVswevmser
        '
        Me.LblVswevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVswevmser.Location = New System.Drawing.Point(63, 56)
        Me.LblVswevmser.Name = "LblVswevmser"
        Me.LblVswevmser.Size = New System.Drawing.Size(104, 18)
        Me.LblVswevmser.TabIndex = 2
        Me.LblVswevmser.Text = "Versione SW:"
        Me.LblVswevmser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TxtnomeevmXser
        '
        Me.TxtnomeevmXser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtnomeevmXser.Location = New System.Drawing.Point(173, 21)
        Me.TxtnomeevmXser.MaxLength = 4
        Me.TxtnomeevmXser.Name = "TxtnomeevmXser"
        Me.TxtnomeevmXser.Size = New System.Drawing.Size(178, 24)
        Me.TxtnomeevmXser.TabIndex = 15
        Me.TxtnomeevmXser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lblnomeevmser
        '
        Me.Lblnomeevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblnomeevmser.Location = New System.Drawing.Point(35, 24)
        Me.Lblnomeevmser.Name = "Lblnomeevmser"
        Me.Lblnomeevmser.Size = New System.Drawing.Size(132, 18)
        Me.Lblnomeevmser.TabIndex = 1
        Me.Lblnomeevmser.Text = "Nome dispositivo:"
        Me.Lblnomeevmser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GrbSetevmser
        '
        Me.GrbSetevmser.Controls.Add(Me.Lbltwatch)
        Me.GrbSetevmser.Controls.Add(Me.Txtwatchdog)
        Me.GrbSetevmser.Controls.Add(Me.Lblwtchvmser)
        Me.GrbSetevmser.Controls.Add(Me.CmbledPWRon)
        Me.GrbSetevmser.Controls.Add(Me.LblledONevmser)
        Me.GrbSetevmser.Controls.Add(Me.CmbledTXRX)
        Me.GrbSetevmser.Controls.Add(Me.Lblledevmser)
        Me.GrbSetevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrbSetevmser.Location = New System.Drawing.Point(16, 16)
        Me.GrbSetevmser.Name = "GrbSetevmser"
        Me.GrbSetevmser.Size = New System.Drawing.Size(355, 192)
        Me.GrbSetevmser.TabIndex = 0
        Me.GrbSetevmser.TabStop = False
        Me.GrbSetevmser.Text = "Setup dispositivo"
        '
        'Lbltwatch
        '
        Me.Lbltwatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbltwatch.Location = New System.Drawing.Point(307, 146)
        Me.Lbltwatch.Name = "Lbltwatch"
        Me.Lbltwatch.Size = New System.Drawing.Size(36, 18)
        Me.Lbltwatch.TabIndex = 62
        Me.Lbltwatch.Text = "s"
        '
        'Txtwatchdog
        '
        Me.Txtwatchdog.BackColor = System.Drawing.SystemColors.Window
        Me.Txtwatchdog.DecimalPlaces = 1
        Me.Txtwatchdog.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtwatchdog.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.Txtwatchdog.Location = New System.Drawing.Point(199, 140)
        Me.Txtwatchdog.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.Txtwatchdog.Name = "Txtwatchdog"
        Me.Txtwatchdog.ReadOnly = True
        Me.Txtwatchdog.Size = New System.Drawing.Size(94, 24)
        Me.Txtwatchdog.TabIndex = 14
        Me.Txtwatchdog.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lblwtchvmser
        '
        Me.Lblwtchvmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblwtchvmser.Location = New System.Drawing.Point(39, 143)
        Me.Lblwtchvmser.Name = "Lblwtchvmser"
        Me.Lblwtchvmser.Size = New System.Drawing.Size(143, 18)
        Me.Lblwtchvmser.TabIndex = 59
        Me.Lblwtchvmser.Text = "Watchdog time"
        Me.Lblwtchvmser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbledPWRon
        '
        Me.CmbledPWRon.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbledPWRon.FormattingEnabled = True
        Me.CmbledPWRon.Items.AddRange(New Object() {"      ON", "      OFF"})
        Me.CmbledPWRon.Location = New System.Drawing.Point(199, 91)
        Me.CmbledPWRon.Name = "CmbledPWRon"
        Me.CmbledPWRon.Size = New System.Drawing.Size(95, 26)
        Me.CmbledPWRon.TabIndex = 13
        '
        'LblledONevmser
        '
        Me.LblledONevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblledONevmser.Location = New System.Drawing.Point(31, 95)
        Me.LblledONevmser.Name = "LblledONevmser"
        Me.LblledONevmser.Size = New System.Drawing.Size(151, 18)
        Me.LblledONevmser.TabIndex = 58
        Me.LblledONevmser.Text = "Stato LED PWR:"
        Me.LblledONevmser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbledTXRX
        '
        Me.CmbledTXRX.BackColor = System.Drawing.Color.White
        Me.CmbledTXRX.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbledTXRX.FormattingEnabled = True
        Me.CmbledTXRX.Items.AddRange(New Object() {"      ON", "      OFF"})
        Me.CmbledTXRX.Location = New System.Drawing.Point(199, 43)
        Me.CmbledTXRX.Name = "CmbledTXRX"
        Me.CmbledTXRX.Size = New System.Drawing.Size(95, 26)
        Me.CmbledTXRX.TabIndex = 12
        '
        'Lblledevmser
        '
        Me.Lblledevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblledevmser.Location = New System.Drawing.Point(11, 48)
        Me.Lblledevmser.Name = "Lblledevmser"
        Me.Lblledevmser.Size = New System.Drawing.Size(171, 18)
        Me.Lblledevmser.TabIndex = 56
        Me.Lblledevmser.Text = "Stato LED TX e RX:"
        Me.Lblledevmser.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPageOnline
        '
        Me.TabPageOnline.Controls.Add(Me.GroupBox1)
        Me.TabPageOnline.Controls.Add(Me.GroupBoxreset)
        Me.TabPageOnline.Controls.Add(Me.Btnstopread)
        Me.TabPageOnline.Controls.Add(Me.lbllettura)
        Me.TabPageOnline.Controls.Add(Me.LedredoffOnlineevmser)
        Me.TabPageOnline.Controls.Add(Me.LedredonOnlineevmser)
        Me.TabPageOnline.Controls.Add(Me.grbCoils)
        Me.TabPageOnline.Controls.Add(Me.LedoffOnlineevmser)
        Me.TabPageOnline.Controls.Add(Me.LedonOnlineevmser)
        Me.TabPageOnline.Controls.Add(Me.Grbonline)
        Me.TabPageOnline.Controls.Add(Me.BtnReadT)
        Me.TabPageOnline.Location = New System.Drawing.Point(4, 27)
        Me.TabPageOnline.Name = "TabPageOnline"
        Me.TabPageOnline.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageOnline.Size = New System.Drawing.Size(787, 417)
        Me.TabPageOnline.TabIndex = 1
        Me.TabPageOnline.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Lblm100)
        Me.GroupBox1.Controls.Add(Me.Lblm400)
        Me.GroupBox1.Controls.Add(Me.Lblm200)
        Me.GroupBox1.Controls.Add(Me.Lblm300)
        Me.GroupBox1.Controls.Add(Me.Lblp400)
        Me.GroupBox1.Controls.Add(Me.Lblp100)
        Me.GroupBox1.Controls.Add(Me.Lblp300)
        Me.GroupBox1.Controls.Add(Me.Lblp200)
        Me.GroupBox1.Controls.Add(Me.Lblzero)
        Me.GroupBox1.Controls.Add(Me.Lblp500)
        Me.GroupBox1.Controls.Add(Me.Lblm500)
        Me.GroupBox1.Controls.Add(Me.TrackBarsens3)
        Me.GroupBox1.Controls.Add(Me.redLedbiasU)
        Me.GroupBox1.Controls.Add(Me.redLedbiasT)
        Me.GroupBox1.Controls.Add(Me.lblpercRHbias)
        Me.GroupBox1.Controls.Add(Me.TxtBiasURevmser)
        Me.GroupBox1.Controls.Add(Me.lblbiasRHevmser)
        Me.GroupBox1.Controls.Add(Me.lblgrTbias)
        Me.GroupBox1.Controls.Add(Me.TxtBiasTempevmser)
        Me.GroupBox1.Controls.Add(Me.lblbiasTevmser)
        Me.GroupBox1.Location = New System.Drawing.Point(441, 135)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(311, 112)
        Me.GroupBox1.TabIndex = 72
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Offset"
        '
        'Lblm100
        '
        Me.Lblm100.BackColor = System.Drawing.Color.White
        Me.Lblm100.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lblm100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblm100.Location = New System.Drawing.Point(116, 89)
        Me.Lblm100.Name = "Lblm100"
        Me.Lblm100.Size = New System.Drawing.Size(29, 19)
        Me.Lblm100.TabIndex = 87
        Me.Lblm100.Text = "-100"
        Me.Lblm100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lblm100.Visible = False
        '
        'Lblm400
        '
        Me.Lblm400.BackColor = System.Drawing.Color.White
        Me.Lblm400.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lblm400.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblm400.Location = New System.Drawing.Point(36, 89)
        Me.Lblm400.Name = "Lblm400"
        Me.Lblm400.Size = New System.Drawing.Size(29, 19)
        Me.Lblm400.TabIndex = 86
        Me.Lblm400.Text = "-400"
        Me.Lblm400.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lblm400.Visible = False
        '
        'Lblm200
        '
        Me.Lblm200.BackColor = System.Drawing.Color.White
        Me.Lblm200.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lblm200.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblm200.Location = New System.Drawing.Point(87, 89)
        Me.Lblm200.Name = "Lblm200"
        Me.Lblm200.Size = New System.Drawing.Size(32, 19)
        Me.Lblm200.TabIndex = 85
        Me.Lblm200.Text = "-200"
        Me.Lblm200.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lblm200.Visible = False
        '
        'Lblm300
        '
        Me.Lblm300.BackColor = System.Drawing.Color.White
        Me.Lblm300.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lblm300.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblm300.Location = New System.Drawing.Point(63, 89)
        Me.Lblm300.Name = "Lblm300"
        Me.Lblm300.Size = New System.Drawing.Size(29, 19)
        Me.Lblm300.TabIndex = 84
        Me.Lblm300.Text = "-300"
        Me.Lblm300.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lblm300.Visible = False
        '
        'Lblp400
        '
        Me.Lblp400.BackColor = System.Drawing.Color.White
        Me.Lblp400.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lblp400.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblp400.Location = New System.Drawing.Point(248, 89)
        Me.Lblp400.Name = "Lblp400"
        Me.Lblp400.Size = New System.Drawing.Size(29, 19)
        Me.Lblp400.TabIndex = 83
        Me.Lblp400.Text = "400"
        Me.Lblp400.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lblp400.Visible = False
        '
        'Lblp100
        '
        Me.Lblp100.BackColor = System.Drawing.Color.White
        Me.Lblp100.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lblp100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblp100.Location = New System.Drawing.Point(168, 89)
        Me.Lblp100.Name = "Lblp100"
        Me.Lblp100.Size = New System.Drawing.Size(29, 19)
        Me.Lblp100.TabIndex = 82
        Me.Lblp100.Text = "100"
        Me.Lblp100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lblp100.Visible = False
        '
        'Lblp300
        '
        Me.Lblp300.BackColor = System.Drawing.Color.White
        Me.Lblp300.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lblp300.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblp300.Location = New System.Drawing.Point(222, 89)
        Me.Lblp300.Name = "Lblp300"
        Me.Lblp300.Size = New System.Drawing.Size(26, 19)
        Me.Lblp300.TabIndex = 81
        Me.Lblp300.Text = "300"
        Me.Lblp300.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lblp300.Visible = False
        '
        'Lblp200
        '
        Me.Lblp200.BackColor = System.Drawing.Color.White
        Me.Lblp200.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lblp200.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblp200.Location = New System.Drawing.Point(195, 89)
        Me.Lblp200.Name = "Lblp200"
        Me.Lblp200.Size = New System.Drawing.Size(29, 19)
        Me.Lblp200.TabIndex = 80
        Me.Lblp200.Text = "200"
        Me.Lblp200.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lblp200.Visible = False
        '
        'Lblzero
        '
        Me.Lblzero.BackColor = System.Drawing.Color.White
        Me.Lblzero.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lblzero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblzero.Location = New System.Drawing.Point(147, 89)
        Me.Lblzero.Name = "Lblzero"
        Me.Lblzero.Size = New System.Drawing.Size(19, 19)
        Me.Lblzero.TabIndex = 79
        Me.Lblzero.Text = "0"
        Me.Lblzero.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lblzero.Visible = False
        '
        'Lblp500
        '
        Me.Lblp500.BackColor = System.Drawing.Color.White
        Me.Lblp500.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lblp500.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblp500.Location = New System.Drawing.Point(274, 89)
        Me.Lblp500.Name = "Lblp500"
        Me.Lblp500.Size = New System.Drawing.Size(29, 19)
        Me.Lblp500.TabIndex = 78
        Me.Lblp500.Text = "500"
        Me.Lblp500.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lblp500.Visible = False
        '
        'Lblm500
        '
        Me.Lblm500.BackColor = System.Drawing.Color.White
        Me.Lblm500.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lblm500.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblm500.Location = New System.Drawing.Point(7, 89)
        Me.Lblm500.Name = "Lblm500"
        Me.Lblm500.Size = New System.Drawing.Size(34, 19)
        Me.Lblm500.TabIndex = 73
        Me.Lblm500.Text = "-500"
        Me.Lblm500.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lblm500.Visible = False
        '
        'TrackBarsens3
        '
        Me.TrackBarsens3.AutoSize = False
        Me.TrackBarsens3.BackColor = System.Drawing.Color.White
        Me.TrackBarsens3.LargeChange = 1
        Me.TrackBarsens3.Location = New System.Drawing.Point(11, 50)
        Me.TrackBarsens3.Name = "TrackBarsens3"
        Me.TrackBarsens3.Size = New System.Drawing.Size(291, 35)
        Me.TrackBarsens3.TabIndex = 23
        Me.TrackBarsens3.Visible = False
        '
        'redLedbiasU
        '
        Me.redLedbiasU.Image = CType(resources.GetObject("redLedbiasU.Image"), System.Drawing.Image)
        Me.redLedbiasU.Location = New System.Drawing.Point(287, 60)
        Me.redLedbiasU.Name = "redLedbiasU"
        Me.redLedbiasU.Size = New System.Drawing.Size(15, 15)
        Me.redLedbiasU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.redLedbiasU.TabIndex = 77
        Me.redLedbiasU.TabStop = False
        Me.redLedbiasU.Visible = False
        '
        'redLedbiasT
        '
        Me.redLedbiasT.Image = CType(resources.GetObject("redLedbiasT.Image"), System.Drawing.Image)
        Me.redLedbiasT.Location = New System.Drawing.Point(287, 27)
        Me.redLedbiasT.Name = "redLedbiasT"
        Me.redLedbiasT.Size = New System.Drawing.Size(15, 15)
        Me.redLedbiasT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.redLedbiasT.TabIndex = 75
        Me.redLedbiasT.TabStop = False
        Me.redLedbiasT.Visible = False
        '
        'lblpercRHbias
        '
        Me.lblpercRHbias.AutoSize = True
        Me.lblpercRHbias.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpercRHbias.Location = New System.Drawing.Point(248, 58)
        Me.lblpercRHbias.Name = "lblpercRHbias"
        Me.lblpercRHbias.Size = New System.Drawing.Size(21, 18)
        Me.lblpercRHbias.TabIndex = 71
        Me.lblpercRHbias.Text = "%"
        '
        'TxtBiasURevmser
        '
        Me.TxtBiasURevmser.BackColor = System.Drawing.SystemColors.Window
        Me.TxtBiasURevmser.DecimalPlaces = 1
        Me.TxtBiasURevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBiasURevmser.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.TxtBiasURevmser.Location = New System.Drawing.Point(172, 55)
        Me.TxtBiasURevmser.Maximum = New Decimal(New Integer() {2000, 0, 0, 65536})
        Me.TxtBiasURevmser.Minimum = New Decimal(New Integer() {2000, 0, 0, -2147418112})
        Me.TxtBiasURevmser.Name = "TxtBiasURevmser"
        Me.TxtBiasURevmser.ReadOnly = True
        Me.TxtBiasURevmser.Size = New System.Drawing.Size(72, 24)
        Me.TxtBiasURevmser.TabIndex = 22
        Me.TxtBiasURevmser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblbiasRHevmser
        '
        Me.lblbiasRHevmser.AutoSize = True
        Me.lblbiasRHevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblbiasRHevmser.Location = New System.Drawing.Point(8, 58)
        Me.lblbiasRHevmser.Name = "lblbiasRHevmser"
        Me.lblbiasRHevmser.Size = New System.Drawing.Size(153, 18)
        Me.lblbiasRHevmser.TabIndex = 70
        Me.lblbiasRHevmser.Text = "Offset umidità relativa:"
        '
        'lblgrTbias
        '
        Me.lblgrTbias.AutoSize = True
        Me.lblgrTbias.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgrTbias.Location = New System.Drawing.Point(247, 25)
        Me.lblgrTbias.Name = "lblgrTbias"
        Me.lblgrTbias.Size = New System.Drawing.Size(25, 18)
        Me.lblgrTbias.TabIndex = 69
        Me.lblgrTbias.Text = "°C"
        '
        'TxtBiasTempevmser
        '
        Me.TxtBiasTempevmser.BackColor = System.Drawing.SystemColors.Window
        Me.TxtBiasTempevmser.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TxtBiasTempevmser.DecimalPlaces = 1
        Me.TxtBiasTempevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBiasTempevmser.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.TxtBiasTempevmser.Location = New System.Drawing.Point(171, 22)
        Me.TxtBiasTempevmser.Maximum = New Decimal(New Integer() {125, 0, 0, 65536})
        Me.TxtBiasTempevmser.Minimum = New Decimal(New Integer() {125, 0, 0, -2147418112})
        Me.TxtBiasTempevmser.Name = "TxtBiasTempevmser"
        Me.TxtBiasTempevmser.ReadOnly = True
        Me.TxtBiasTempevmser.Size = New System.Drawing.Size(72, 24)
        Me.TxtBiasTempevmser.TabIndex = 21
        Me.TxtBiasTempevmser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblbiasTevmser
        '
        Me.lblbiasTevmser.AutoSize = True
        Me.lblbiasTevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblbiasTevmser.Location = New System.Drawing.Point(7, 24)
        Me.lblbiasTevmser.Name = "lblbiasTevmser"
        Me.lblbiasTevmser.Size = New System.Drawing.Size(135, 18)
        Me.lblbiasTevmser.TabIndex = 68
        Me.lblbiasTevmser.Text = "Offset temperatura:"
        '
        'GroupBoxreset
        '
        Me.GroupBoxreset.BackColor = System.Drawing.Color.Transparent
        Me.GroupBoxreset.Controls.Add(Me.Resetpicchi)
        Me.GroupBoxreset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBoxreset.Location = New System.Drawing.Point(441, 254)
        Me.GroupBoxreset.Name = "GroupBoxreset"
        Me.GroupBoxreset.Size = New System.Drawing.Size(309, 74)
        Me.GroupBoxreset.TabIndex = 65
        Me.GroupBoxreset.TabStop = False
        Me.GroupBoxreset.Text = "Reset dei picchi di temperatura e umidità"
        '
        'Resetpicchi
        '
        Me.Resetpicchi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Resetpicchi.Image = CType(resources.GetObject("Resetpicchi.Image"), System.Drawing.Image)
        Me.Resetpicchi.Location = New System.Drawing.Point(134, 23)
        Me.Resetpicchi.Name = "Resetpicchi"
        Me.Resetpicchi.Size = New System.Drawing.Size(46, 46)
        Me.Resetpicchi.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Resetpicchi.TabIndex = 41
        Me.Resetpicchi.TabStop = False
        '
        'Btnstopread
        '
        Me.Btnstopread.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Btnstopread.BackgroundImage = CType(resources.GetObject("Btnstopread.BackgroundImage"), System.Drawing.Image)
        Me.Btnstopread.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btnstopread.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnstopread.Location = New System.Drawing.Point(699, 330)
        Me.Btnstopread.Name = "Btnstopread"
        Me.Btnstopread.Size = New System.Drawing.Size(51, 50)
        Me.Btnstopread.TabIndex = 17
        Me.Btnstopread.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btnstopread.UseVisualStyleBackColor = False
        Me.Btnstopread.Visible = False
        '
        'lbllettura
        '
        Me.lbllettura.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllettura.Location = New System.Drawing.Point(591, 349)
        Me.lbllettura.Name = "lbllettura"
        Me.lbllettura.Size = New System.Drawing.Size(91, 16)
        Me.lbllettura.TabIndex = 40
        Me.lbllettura.Text = "Inizio lettura"
        Me.lbllettura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LedredoffOnlineevmser
        '
        Me.LedredoffOnlineevmser.Image = CType(resources.GetObject("LedredoffOnlineevmser.Image"), System.Drawing.Image)
        Me.LedredoffOnlineevmser.Location = New System.Drawing.Point(439, 342)
        Me.LedredoffOnlineevmser.Name = "LedredoffOnlineevmser"
        Me.LedredoffOnlineevmser.Size = New System.Drawing.Size(36, 36)
        Me.LedredoffOnlineevmser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LedredoffOnlineevmser.TabIndex = 37
        Me.LedredoffOnlineevmser.TabStop = False
        Me.LedredoffOnlineevmser.Visible = False
        '
        'LedredonOnlineevmser
        '
        Me.LedredonOnlineevmser.Image = CType(resources.GetObject("LedredonOnlineevmser.Image"), System.Drawing.Image)
        Me.LedredonOnlineevmser.Location = New System.Drawing.Point(440, 342)
        Me.LedredonOnlineevmser.Name = "LedredonOnlineevmser"
        Me.LedredonOnlineevmser.Size = New System.Drawing.Size(36, 36)
        Me.LedredonOnlineevmser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LedredonOnlineevmser.TabIndex = 36
        Me.LedredonOnlineevmser.TabStop = False
        Me.LedredonOnlineevmser.Visible = False
        '
        'grbCoils
        '
        Me.grbCoils.Controls.Add(Me.Chkpwon)
        Me.grbCoils.Controls.Add(Me.Chkwatch)
        Me.grbCoils.Controls.Add(Me.Chkwatchstate)
        Me.grbCoils.Location = New System.Drawing.Point(441, 18)
        Me.grbCoils.Name = "grbCoils"
        Me.grbCoils.Size = New System.Drawing.Size(312, 111)
        Me.grbCoils.TabIndex = 35
        Me.grbCoils.TabStop = False
        Me.grbCoils.Text = "Coils"
        '
        'Chkpwon
        '
        Me.Chkpwon.AutoSize = True
        Me.Chkpwon.Location = New System.Drawing.Point(17, 80)
        Me.Chkpwon.Name = "Chkpwon"
        Me.Chkpwon.Size = New System.Drawing.Size(146, 22)
        Me.Chkpwon.TabIndex = 20
        Me.Chkpwon.Text = "Evento Power-UP"
        Me.Chkpwon.UseVisualStyleBackColor = True
        '
        'Chkwatch
        '
        Me.Chkwatch.AutoSize = True
        Me.Chkwatch.Location = New System.Drawing.Point(17, 51)
        Me.Chkwatch.Name = "Chkwatch"
        Me.Chkwatch.Size = New System.Drawing.Size(141, 22)
        Me.Chkwatch.TabIndex = 19
        Me.Chkwatch.Text = "Evento watchdog"
        Me.Chkwatch.UseVisualStyleBackColor = True
        '
        'Chkwatchstate
        '
        Me.Chkwatchstate.AutoSize = True
        Me.Chkwatchstate.Location = New System.Drawing.Point(17, 23)
        Me.Chkwatchstate.Name = "Chkwatchstate"
        Me.Chkwatchstate.Size = New System.Drawing.Size(223, 22)
        Me.Chkwatchstate.TabIndex = 18
        Me.Chkwatchstate.Text = "Abilitazione Evento Watchdog"
        Me.Chkwatchstate.UseVisualStyleBackColor = True
        '
        'LedoffOnlineevmser
        '
        Me.LedoffOnlineevmser.Image = CType(resources.GetObject("LedoffOnlineevmser.Image"), System.Drawing.Image)
        Me.LedoffOnlineevmser.Location = New System.Drawing.Point(439, 342)
        Me.LedoffOnlineevmser.Name = "LedoffOnlineevmser"
        Me.LedoffOnlineevmser.Size = New System.Drawing.Size(36, 36)
        Me.LedoffOnlineevmser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LedoffOnlineevmser.TabIndex = 34
        Me.LedoffOnlineevmser.TabStop = False
        Me.LedoffOnlineevmser.Visible = False
        '
        'LedonOnlineevmser
        '
        Me.LedonOnlineevmser.Image = CType(resources.GetObject("LedonOnlineevmser.Image"), System.Drawing.Image)
        Me.LedonOnlineevmser.Location = New System.Drawing.Point(440, 342)
        Me.LedonOnlineevmser.Name = "LedonOnlineevmser"
        Me.LedonOnlineevmser.Size = New System.Drawing.Size(36, 36)
        Me.LedonOnlineevmser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LedonOnlineevmser.TabIndex = 33
        Me.LedonOnlineevmser.TabStop = False
        '
        'Grbonline
        '
        Me.Grbonline.Controls.Add(Me.Txtonlineersistema)
        Me.Grbonline.Controls.Add(Me.LblonlineTMin)
        Me.Grbonline.Controls.Add(Me.LblonlineTMax)
        Me.Grbonline.Controls.Add(Me.LblonlineRhMin)
        Me.Grbonline.Controls.Add(Me.LblonlineRhMax)
        Me.Grbonline.Controls.Add(Me.Lblonlinedwpoint)
        Me.Grbonline.Controls.Add(Me.LblonlineRh)
        Me.Grbonline.Controls.Add(Me.LblOnlineTemp)
        Me.Grbonline.Controls.Add(Me.lblgrrugiadaonline)
        Me.Grbonline.Controls.Add(Me.lblTminonline)
        Me.Grbonline.Controls.Add(Me.lblTmaxonline)
        Me.Grbonline.Controls.Add(Me.lblpercRHminonline)
        Me.Grbonline.Controls.Add(Me.lblpercRHmaxonline)
        Me.Grbonline.Controls.Add(Me.lblpercRHonline)
        Me.Grbonline.Controls.Add(Me.lblgrTonline)
        Me.Grbonline.Controls.Add(Me.lblErrsyst)
        Me.Grbonline.Controls.Add(Me.lblMinRHonline)
        Me.Grbonline.Controls.Add(Me.lblMinTonline)
        Me.Grbonline.Controls.Add(Me.lblMaxTonline)
        Me.Grbonline.Controls.Add(Me.lblMaxRHonline)
        Me.Grbonline.Controls.Add(Me.lblrugiadaonline)
        Me.Grbonline.Controls.Add(Me.lblRHonline)
        Me.Grbonline.Controls.Add(Me.lblTonline)
        Me.Grbonline.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grbonline.Location = New System.Drawing.Point(34, 19)
        Me.Grbonline.Name = "Grbonline"
        Me.Grbonline.Size = New System.Drawing.Size(363, 358)
        Me.Grbonline.TabIndex = 10
        Me.Grbonline.TabStop = False
        Me.Grbonline.Text = "Dati Online"
        '
        'Txtonlineersistema
        '
        Me.Txtonlineersistema.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Txtonlineersistema.Location = New System.Drawing.Point(212, 291)
        Me.Txtonlineersistema.Multiline = True
        Me.Txtonlineersistema.Name = "Txtonlineersistema"
        Me.Txtonlineersistema.ReadOnly = True
        Me.Txtonlineersistema.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Txtonlineersistema.Size = New System.Drawing.Size(134, 55)
        Me.Txtonlineersistema.TabIndex = 48
        Me.Txtonlineersistema.TabStop = False
        Me.Txtonlineersistema.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblonlineTMin
        '
        Me.LblonlineTMin.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblonlineTMin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblonlineTMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblonlineTMin.Location = New System.Drawing.Point(212, 145)
        Me.LblonlineTMin.Name = "LblonlineTMin"
        Me.LblonlineTMin.Size = New System.Drawing.Size(96, 25)
        Me.LblonlineTMin.TabIndex = 103
        Me.LblonlineTMin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblonlineTMax
        '
        Me.LblonlineTMax.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblonlineTMax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblonlineTMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblonlineTMax.Location = New System.Drawing.Point(212, 179)
        Me.LblonlineTMax.Name = "LblonlineTMax"
        Me.LblonlineTMax.Size = New System.Drawing.Size(96, 25)
        Me.LblonlineTMax.TabIndex = 104
        Me.LblonlineTMax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblonlineRhMin
        '
        Me.LblonlineRhMin.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblonlineRhMin.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblonlineRhMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblonlineRhMin.Location = New System.Drawing.Point(212, 213)
        Me.LblonlineRhMin.Name = "LblonlineRhMin"
        Me.LblonlineRhMin.Size = New System.Drawing.Size(96, 25)
        Me.LblonlineRhMin.TabIndex = 105
        Me.LblonlineRhMin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblonlineRhMax
        '
        Me.LblonlineRhMax.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblonlineRhMax.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblonlineRhMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblonlineRhMax.Location = New System.Drawing.Point(212, 247)
        Me.LblonlineRhMax.Name = "LblonlineRhMax"
        Me.LblonlineRhMax.Size = New System.Drawing.Size(96, 25)
        Me.LblonlineRhMax.TabIndex = 106
        Me.LblonlineRhMax.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lblonlinedwpoint
        '
        Me.Lblonlinedwpoint.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Lblonlinedwpoint.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lblonlinedwpoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblonlinedwpoint.Location = New System.Drawing.Point(212, 110)
        Me.Lblonlinedwpoint.Name = "Lblonlinedwpoint"
        Me.Lblonlinedwpoint.Size = New System.Drawing.Size(96, 25)
        Me.Lblonlinedwpoint.TabIndex = 102
        Me.Lblonlinedwpoint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblonlineRh
        '
        Me.LblonlineRh.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblonlineRh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblonlineRh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblonlineRh.Location = New System.Drawing.Point(212, 74)
        Me.LblonlineRh.Name = "LblonlineRh"
        Me.LblonlineRh.Size = New System.Drawing.Size(96, 25)
        Me.LblonlineRh.TabIndex = 101
        Me.LblonlineRh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblOnlineTemp
        '
        Me.LblOnlineTemp.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblOnlineTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblOnlineTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOnlineTemp.Location = New System.Drawing.Point(212, 38)
        Me.LblOnlineTemp.Name = "LblOnlineTemp"
        Me.LblOnlineTemp.Size = New System.Drawing.Size(96, 25)
        Me.LblOnlineTemp.TabIndex = 100
        Me.LblOnlineTemp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblgrrugiadaonline
        '
        Me.lblgrrugiadaonline.AutoSize = True
        Me.lblgrrugiadaonline.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgrrugiadaonline.Location = New System.Drawing.Point(323, 113)
        Me.lblgrrugiadaonline.Name = "lblgrrugiadaonline"
        Me.lblgrrugiadaonline.Size = New System.Drawing.Size(25, 18)
        Me.lblgrrugiadaonline.TabIndex = 39
        Me.lblgrrugiadaonline.Text = "°C"
        '
        'lblTminonline
        '
        Me.lblTminonline.AutoSize = True
        Me.lblTminonline.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTminonline.Location = New System.Drawing.Point(323, 146)
        Me.lblTminonline.Name = "lblTminonline"
        Me.lblTminonline.Size = New System.Drawing.Size(25, 18)
        Me.lblTminonline.TabIndex = 38
        Me.lblTminonline.Text = "°C"
        '
        'lblTmaxonline
        '
        Me.lblTmaxonline.AutoSize = True
        Me.lblTmaxonline.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTmaxonline.Location = New System.Drawing.Point(323, 180)
        Me.lblTmaxonline.Name = "lblTmaxonline"
        Me.lblTmaxonline.Size = New System.Drawing.Size(25, 18)
        Me.lblTmaxonline.TabIndex = 37
        Me.lblTmaxonline.Text = "°C"
        '
        'lblpercRHminonline
        '
        Me.lblpercRHminonline.AutoSize = True
        Me.lblpercRHminonline.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpercRHminonline.Location = New System.Drawing.Point(325, 216)
        Me.lblpercRHminonline.Name = "lblpercRHminonline"
        Me.lblpercRHminonline.Size = New System.Drawing.Size(21, 18)
        Me.lblpercRHminonline.TabIndex = 36
        Me.lblpercRHminonline.Text = "%"
        '
        'lblpercRHmaxonline
        '
        Me.lblpercRHmaxonline.AutoSize = True
        Me.lblpercRHmaxonline.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpercRHmaxonline.Location = New System.Drawing.Point(325, 248)
        Me.lblpercRHmaxonline.Name = "lblpercRHmaxonline"
        Me.lblpercRHmaxonline.Size = New System.Drawing.Size(21, 18)
        Me.lblpercRHmaxonline.TabIndex = 35
        Me.lblpercRHmaxonline.Text = "%"
        '
        'lblpercRHonline
        '
        Me.lblpercRHonline.AutoSize = True
        Me.lblpercRHonline.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpercRHonline.Location = New System.Drawing.Point(325, 78)
        Me.lblpercRHonline.Name = "lblpercRHonline"
        Me.lblpercRHonline.Size = New System.Drawing.Size(21, 18)
        Me.lblpercRHonline.TabIndex = 34
        Me.lblpercRHonline.Text = "%"
        '
        'lblgrTonline
        '
        Me.lblgrTonline.AutoSize = True
        Me.lblgrTonline.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgrTonline.Location = New System.Drawing.Point(323, 42)
        Me.lblgrTonline.Name = "lblgrTonline"
        Me.lblgrTonline.Size = New System.Drawing.Size(25, 18)
        Me.lblgrTonline.TabIndex = 33
        Me.lblgrTonline.Text = "°C"
        '
        'lblErrsyst
        '
        Me.lblErrsyst.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrsyst.Location = New System.Drawing.Point(37, 291)
        Me.lblErrsyst.Name = "lblErrsyst"
        Me.lblErrsyst.Size = New System.Drawing.Size(155, 18)
        Me.lblErrsyst.TabIndex = 31
        Me.lblErrsyst.Text = "Stato del dispositivo:"
        Me.lblErrsyst.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMinRHonline
        '
        Me.lblMinRHonline.AutoSize = True
        Me.lblMinRHonline.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinRHonline.Location = New System.Drawing.Point(56, 216)
        Me.lblMinRHonline.Name = "lblMinRHonline"
        Me.lblMinRHonline.Size = New System.Drawing.Size(136, 18)
        Me.lblMinRHonline.TabIndex = 30
        Me.lblMinRHonline.Text = "Picco Min. Umidità:"
        Me.lblMinRHonline.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMinTonline
        '
        Me.lblMinTonline.AutoSize = True
        Me.lblMinTonline.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinTonline.Location = New System.Drawing.Point(22, 148)
        Me.lblMinTonline.Name = "lblMinTonline"
        Me.lblMinTonline.Size = New System.Drawing.Size(170, 18)
        Me.lblMinTonline.TabIndex = 29
        Me.lblMinTonline.Text = "Picco Min. Temperatura:"
        Me.lblMinTonline.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMaxTonline
        '
        Me.lblMaxTonline.AutoSize = True
        Me.lblMaxTonline.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxTonline.Location = New System.Drawing.Point(18, 182)
        Me.lblMaxTonline.Name = "lblMaxTonline"
        Me.lblMaxTonline.Size = New System.Drawing.Size(174, 18)
        Me.lblMaxTonline.TabIndex = 28
        Me.lblMaxTonline.Text = "Picco Max. Temperatura:"
        Me.lblMaxTonline.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMaxRHonline
        '
        Me.lblMaxRHonline.AutoSize = True
        Me.lblMaxRHonline.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxRHonline.Location = New System.Drawing.Point(52, 250)
        Me.lblMaxRHonline.Name = "lblMaxRHonline"
        Me.lblMaxRHonline.Size = New System.Drawing.Size(140, 18)
        Me.lblMaxRHonline.TabIndex = 27
        Me.lblMaxRHonline.Text = "Picco Max. Umidità:"
        Me.lblMaxRHonline.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblrugiadaonline
        '
        Me.lblrugiadaonline.AutoSize = True
        Me.lblrugiadaonline.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblrugiadaonline.Location = New System.Drawing.Point(74, 113)
        Me.lblrugiadaonline.Name = "lblrugiadaonline"
        Me.lblrugiadaonline.Size = New System.Drawing.Size(118, 18)
        Me.lblrugiadaonline.TabIndex = 26
        Me.lblrugiadaonline.Text = "Punto di rugiada:"
        Me.lblrugiadaonline.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRHonline
        '
        Me.lblRHonline.AutoSize = True
        Me.lblRHonline.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRHonline.Location = New System.Drawing.Point(80, 77)
        Me.lblRHonline.Name = "lblRHonline"
        Me.lblRHonline.Size = New System.Drawing.Size(112, 18)
        Me.lblRHonline.TabIndex = 25
        Me.lblRHonline.Text = "Umidità relativa:"
        Me.lblRHonline.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTonline
        '
        Me.lblTonline.AutoSize = True
        Me.lblTonline.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTonline.Location = New System.Drawing.Point(96, 40)
        Me.lblTonline.Name = "lblTonline"
        Me.lblTonline.Size = New System.Drawing.Size(96, 18)
        Me.lblTonline.TabIndex = 24
        Me.lblTonline.Text = "Temperatura:"
        Me.lblTonline.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnReadT
        '
        Me.BtnReadT.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BtnReadT.BackgroundImage = CType(resources.GetObject("BtnReadT.BackgroundImage"), System.Drawing.Image)
        Me.BtnReadT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnReadT.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReadT.Location = New System.Drawing.Point(699, 330)
        Me.BtnReadT.Name = "BtnReadT"
        Me.BtnReadT.Size = New System.Drawing.Size(50, 50)
        Me.BtnReadT.TabIndex = 16
        Me.BtnReadT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnReadT.UseVisualStyleBackColor = False
        '
        'TabPageSensRTD
        '
        Me.TabPageSensRTD.Controls.Add(Me.Grbrange_evmser)
        Me.TabPageSensRTD.Controls.Add(Me.Grbfiltro_evmser)
        Me.TabPageSensRTD.Controls.Add(Me.GrbConfiginput_evmser)
        Me.TabPageSensRTD.Controls.Add(Me.GrpCollegamenti_evmser)
        Me.TabPageSensRTD.Location = New System.Drawing.Point(4, 27)
        Me.TabPageSensRTD.Name = "TabPageSensRTD"
        Me.TabPageSensRTD.Size = New System.Drawing.Size(787, 417)
        Me.TabPageSensRTD.TabIndex = 3
        Me.TabPageSensRTD.UseVisualStyleBackColor = True
        '
        'Grbrange_evmser
        '
        Me.Grbrange_evmser.Controls.Add(Me.LblC_3_evmser)
        Me.Grbrange_evmser.Controls.Add(Me.LblC_4_evmser)
        Me.Grbrange_evmser.Controls.Add(Me.LblC_1_evmser)
        Me.Grbrange_evmser.Controls.Add(Me.LblC_2_evmser)
        Me.Grbrange_evmser.Controls.Add(Me.LblLimitHighmax_evmser)
        Me.Grbrange_evmser.Controls.Add(Me.TxtHlimitlock_evmser)
        Me.Grbrange_evmser.Controls.Add(Me.LblLimitHigh_evmser)
        Me.Grbrange_evmser.Controls.Add(Me.TxtHlimit_evmser)
        Me.Grbrange_evmser.Controls.Add(Me.TxtLlimitlock_evmser)
        Me.Grbrange_evmser.Controls.Add(Me.TxtLlimit_evmser)
        Me.Grbrange_evmser.Controls.Add(Me.LblLimitLowmax_evmser)
        Me.Grbrange_evmser.Controls.Add(Me.LblLimitLow_evmser)
        Me.Grbrange_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grbrange_evmser.Location = New System.Drawing.Point(371, 10)
        Me.Grbrange_evmser.Margin = New System.Windows.Forms.Padding(4)
        Me.Grbrange_evmser.Name = "Grbrange_evmser"
        Me.Grbrange_evmser.Padding = New System.Windows.Forms.Padding(4)
        Me.Grbrange_evmser.Size = New System.Drawing.Size(401, 180)
        Me.Grbrange_evmser.TabIndex = 41
        Me.Grbrange_evmser.TabStop = False
        Me.Grbrange_evmser.Text = "Range"
        '
        'LblC_3_evmser
        '
        Me.LblC_3_evmser.AutoSize = True
        Me.LblC_3_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_3_evmser.Location = New System.Drawing.Point(115, 129)
        Me.LblC_3_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblC_3_evmser.Name = "LblC_3_evmser"
        Me.LblC_3_evmser.Size = New System.Drawing.Size(20, 15)
        Me.LblC_3_evmser.TabIndex = 24
        Me.LblC_3_evmser.Text = "°C"
        '
        'LblC_4_evmser
        '
        Me.LblC_4_evmser.AutoSize = True
        Me.LblC_4_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_4_evmser.Location = New System.Drawing.Point(312, 126)
        Me.LblC_4_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblC_4_evmser.Name = "LblC_4_evmser"
        Me.LblC_4_evmser.Size = New System.Drawing.Size(20, 15)
        Me.LblC_4_evmser.TabIndex = 23
        Me.LblC_4_evmser.Text = "°C"
        '
        'LblC_1_evmser
        '
        Me.LblC_1_evmser.AutoSize = True
        Me.LblC_1_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_1_evmser.Location = New System.Drawing.Point(116, 67)
        Me.LblC_1_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblC_1_evmser.Name = "LblC_1_evmser"
        Me.LblC_1_evmser.Size = New System.Drawing.Size(25, 18)
        Me.LblC_1_evmser.TabIndex = 22
        Me.LblC_1_evmser.Text = "°C"
        '
        'LblC_2_evmser
        '
        Me.LblC_2_evmser.AutoSize = True
        Me.LblC_2_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_2_evmser.Location = New System.Drawing.Point(313, 64)
        Me.LblC_2_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblC_2_evmser.Name = "LblC_2_evmser"
        Me.LblC_2_evmser.Size = New System.Drawing.Size(25, 18)
        Me.LblC_2_evmser.TabIndex = 21
        Me.LblC_2_evmser.Text = "°C"
        '
        'LblLimitHighmax_evmser
        '
        Me.LblLimitHighmax_evmser.AutoSize = True
        Me.LblLimitHighmax_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimitHighmax_evmser.Location = New System.Drawing.Point(214, 104)
        Me.LblLimitHighmax_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLimitHighmax_evmser.Name = "LblLimitHighmax_evmser"
        Me.LblLimitHighmax_evmser.Size = New System.Drawing.Size(63, 15)
        Me.LblLimitHighmax_evmser.TabIndex = 15
        Me.LblLimitHighmax_evmser.Text = "High Limit"
        '
        'TxtHlimitlock_evmser
        '
        Me.TxtHlimitlock_evmser.BackColor = System.Drawing.SystemColors.Window
        Me.TxtHlimitlock_evmser.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtHlimitlock_evmser.Enabled = False
        Me.TxtHlimitlock_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TxtHlimitlock_evmser.Location = New System.Drawing.Point(217, 127)
        Me.TxtHlimitlock_evmser.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHlimitlock_evmser.Name = "TxtHlimitlock_evmser"
        Me.TxtHlimitlock_evmser.Size = New System.Drawing.Size(91, 16)
        Me.TxtHlimitlock_evmser.TabIndex = 13
        Me.TxtHlimitlock_evmser.Text = "850.0"
        Me.TxtHlimitlock_evmser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblLimitHigh_evmser
        '
        Me.LblLimitHigh_evmser.AutoSize = True
        Me.LblLimitHigh_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimitHigh_evmser.Location = New System.Drawing.Point(207, 37)
        Me.LblLimitHigh_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLimitHigh_evmser.Name = "LblLimitHigh_evmser"
        Me.LblLimitHigh_evmser.Size = New System.Drawing.Size(116, 18)
        Me.LblLimitHigh_evmser.TabIndex = 5
        Me.LblLimitHigh_evmser.Text = "Valore massimo"
        '
        'TxtHlimit_evmser
        '
        Me.TxtHlimit_evmser.BackColor = System.Drawing.SystemColors.Window
        Me.TxtHlimit_evmser.Location = New System.Drawing.Point(217, 61)
        Me.TxtHlimit_evmser.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHlimit_evmser.MaxLength = 7
        Me.TxtHlimit_evmser.Name = "TxtHlimit_evmser"
        Me.TxtHlimit_evmser.Size = New System.Drawing.Size(91, 24)
        Me.TxtHlimit_evmser.TabIndex = 9
        Me.TxtHlimit_evmser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLlimitlock_evmser
        '
        Me.TxtLlimitlock_evmser.BackColor = System.Drawing.SystemColors.Window
        Me.TxtLlimitlock_evmser.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtLlimitlock_evmser.Enabled = False
        Me.TxtLlimitlock_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TxtLlimitlock_evmser.Location = New System.Drawing.Point(20, 130)
        Me.TxtLlimitlock_evmser.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLlimitlock_evmser.Name = "TxtLlimitlock_evmser"
        Me.TxtLlimitlock_evmser.Size = New System.Drawing.Size(91, 16)
        Me.TxtLlimitlock_evmser.TabIndex = 14
        Me.TxtLlimitlock_evmser.Text = "-200.0"
        Me.TxtLlimitlock_evmser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLlimit_evmser
        '
        Me.TxtLlimit_evmser.BackColor = System.Drawing.SystemColors.Window
        Me.TxtLlimit_evmser.Location = New System.Drawing.Point(16, 64)
        Me.TxtLlimit_evmser.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLlimit_evmser.MaxLength = 7
        Me.TxtLlimit_evmser.Name = "TxtLlimit_evmser"
        Me.TxtLlimit_evmser.Size = New System.Drawing.Size(91, 24)
        Me.TxtLlimit_evmser.TabIndex = 8
        Me.TxtLlimit_evmser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblLimitLowmax_evmser
        '
        Me.LblLimitLowmax_evmser.AutoSize = True
        Me.LblLimitLowmax_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimitLowmax_evmser.Location = New System.Drawing.Point(14, 107)
        Me.LblLimitLowmax_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLimitLowmax_evmser.Name = "LblLimitLowmax_evmser"
        Me.LblLimitLowmax_evmser.Size = New System.Drawing.Size(60, 15)
        Me.LblLimitLowmax_evmser.TabIndex = 16
        Me.LblLimitLowmax_evmser.Text = "Low Limit"
        '
        'LblLimitLow_evmser
        '
        Me.LblLimitLow_evmser.AutoSize = True
        Me.LblLimitLow_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimitLow_evmser.Location = New System.Drawing.Point(13, 40)
        Me.LblLimitLow_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLimitLow_evmser.Name = "LblLimitLow_evmser"
        Me.LblLimitLow_evmser.Size = New System.Drawing.Size(103, 18)
        Me.LblLimitLow_evmser.TabIndex = 6
        Me.LblLimitLow_evmser.Text = "Valore minimo"
        '
        'Grbfiltro_evmser
        '
        Me.Grbfiltro_evmser.Controls.Add(Me.Cmbfilter_evmser)
        Me.Grbfiltro_evmser.Location = New System.Drawing.Point(13, 323)
        Me.Grbfiltro_evmser.Name = "Grbfiltro_evmser"
        Me.Grbfiltro_evmser.Size = New System.Drawing.Size(345, 69)
        Me.Grbfiltro_evmser.TabIndex = 40
        Me.Grbfiltro_evmser.TabStop = False
        Me.Grbfiltro_evmser.Text = "Filtro"
        Me.Grbfiltro_evmser.Visible = False
        '
        'Cmbfilter_evmser
        '
        Me.Cmbfilter_evmser.FormattingEnabled = True
        Me.Cmbfilter_evmser.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8"})
        Me.Cmbfilter_evmser.Location = New System.Drawing.Point(122, 30)
        Me.Cmbfilter_evmser.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmbfilter_evmser.Name = "Cmbfilter_evmser"
        Me.Cmbfilter_evmser.Size = New System.Drawing.Size(78, 26)
        Me.Cmbfilter_evmser.TabIndex = 14
        '
        'GrbConfiginput_evmser
        '
        Me.GrbConfiginput_evmser.Controls.Add(Me.LblResmark_evmser)
        Me.GrbConfiginput_evmser.Controls.Add(Me.LblRes40ohm_evmser)
        Me.GrbConfiginput_evmser.Controls.Add(Me.Imgres_evmser)
        Me.GrbConfiginput_evmser.Controls.Add(Me.Txt40ohm_evmser)
        Me.GrbConfiginput_evmser.Controls.Add(Me.lbl40ohm_evmser)
        Me.GrbConfiginput_evmser.Controls.Add(Me.LblRes0gradi_evmser)
        Me.GrbConfiginput_evmser.Controls.Add(Me.LlblResohm0gradi_evmser)
        Me.GrbConfiginput_evmser.Controls.Add(Me.LblResohm_evmser)
        Me.GrbConfiginput_evmser.Controls.Add(Me.TxtRes_evmser)
        Me.GrbConfiginput_evmser.Controls.Add(Me.Lblsens_evmser)
        Me.GrbConfiginput_evmser.Controls.Add(Me.CmbSensortype_evmser)
        Me.GrbConfiginput_evmser.Controls.Add(Me.Lblcoll_evmser)
        Me.GrbConfiginput_evmser.Controls.Add(Me.CmbSensorwire_evmser)
        Me.GrbConfiginput_evmser.Location = New System.Drawing.Point(12, 10)
        Me.GrbConfiginput_evmser.Name = "GrbConfiginput_evmser"
        Me.GrbConfiginput_evmser.Size = New System.Drawing.Size(347, 382)
        Me.GrbConfiginput_evmser.TabIndex = 39
        Me.GrbConfiginput_evmser.TabStop = False
        Me.GrbConfiginput_evmser.Text = "Configurazione ingresso"
        '
        'LblResmark_evmser
        '
        Me.LblResmark_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblResmark_evmser.Location = New System.Drawing.Point(77, 197)
        Me.LblResmark_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblResmark_evmser.Name = "LblResmark_evmser"
        Me.LblResmark_evmser.Size = New System.Drawing.Size(250, 80)
        Me.LblResmark_evmser.TabIndex = 40
        Me.LblResmark_evmser.Text = "Impostare il valore di calibrazione indicato sulla sonda di temperatura"
        Me.LblResmark_evmser.Visible = False
        '
        'LblRes40ohm_evmser
        '
        Me.LblRes40ohm_evmser.AutoSize = True
        Me.LblRes40ohm_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRes40ohm_evmser.Location = New System.Drawing.Point(207, 81)
        Me.LblRes40ohm_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblRes40ohm_evmser.Name = "LblRes40ohm_evmser"
        Me.LblRes40ohm_evmser.Size = New System.Drawing.Size(101, 18)
        Me.LblRes40ohm_evmser.TabIndex = 24
        Me.LblRes40ohm_evmser.Text = "Res. cavo (Ω)"
        '
        'Imgres_evmser
        '
        Me.Imgres_evmser.Image = CType(resources.GetObject("Imgres_evmser.Image"), System.Drawing.Image)
        Me.Imgres_evmser.Location = New System.Drawing.Point(17, 178)
        Me.Imgres_evmser.Name = "Imgres_evmser"
        Me.Imgres_evmser.Size = New System.Drawing.Size(53, 129)
        Me.Imgres_evmser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Imgres_evmser.TabIndex = 38
        Me.Imgres_evmser.TabStop = False
        Me.Imgres_evmser.Visible = False
        '
        'Txt40ohm_evmser
        '
        Me.Txt40ohm_evmser.BackColor = System.Drawing.SystemColors.Window
        Me.Txt40ohm_evmser.Location = New System.Drawing.Point(214, 103)
        Me.Txt40ohm_evmser.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt40ohm_evmser.MaxLength = 5
        Me.Txt40ohm_evmser.Name = "Txt40ohm_evmser"
        Me.Txt40ohm_evmser.Size = New System.Drawing.Size(103, 24)
        Me.Txt40ohm_evmser.TabIndex = 13
        Me.Txt40ohm_evmser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lbl40ohm_evmser
        '
        Me.lbl40ohm_evmser.AutoSize = True
        Me.lbl40ohm_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl40ohm_evmser.Location = New System.Drawing.Point(214, 131)
        Me.lbl40ohm_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl40ohm_evmser.Name = "lbl40ohm_evmser"
        Me.lbl40ohm_evmser.Size = New System.Drawing.Size(66, 16)
        Me.lbl40ohm_evmser.TabIndex = 22
        Me.lbl40ohm_evmser.Text = "Max. 40 Ω"
        '
        'LblRes0gradi_evmser
        '
        Me.LblRes0gradi_evmser.AutoSize = True
        Me.LblRes0gradi_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRes0gradi_evmser.Location = New System.Drawing.Point(14, 153)
        Me.LblRes0gradi_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblRes0gradi_evmser.Name = "LblRes0gradi_evmser"
        Me.LblRes0gradi_evmser.Size = New System.Drawing.Size(74, 16)
        Me.LblRes0gradi_evmser.TabIndex = 21
        Me.LblRes0gradi_evmser.Text = "(99 - 101 Ω)"
        '
        'LlblResohm0gradi_evmser
        '
        Me.LlblResohm0gradi_evmser.AutoSize = True
        Me.LlblResohm0gradi_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LlblResohm0gradi_evmser.Location = New System.Drawing.Point(14, 131)
        Me.LlblResohm0gradi_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LlblResohm0gradi_evmser.Name = "LlblResohm0gradi_evmser"
        Me.LlblResohm0gradi_evmser.Size = New System.Drawing.Size(109, 16)
        Me.LlblResohm0gradi_evmser.TabIndex = 20
        Me.LlblResohm0gradi_evmser.Text = "Resistenza a 0°C"
        '
        'LblResohm_evmser
        '
        Me.LblResohm_evmser.AutoSize = True
        Me.LblResohm_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblResohm_evmser.Location = New System.Drawing.Point(14, 79)
        Me.LblResohm_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblResohm_evmser.Name = "LblResohm_evmser"
        Me.LblResohm_evmser.Size = New System.Drawing.Size(108, 18)
        Me.LblResohm_evmser.TabIndex = 19
        Me.LblResohm_evmser.Text = "Resistenza (Ω)"
        '
        'TxtRes_evmser
        '
        Me.TxtRes_evmser.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRes_evmser.Location = New System.Drawing.Point(17, 103)
        Me.TxtRes_evmser.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRes_evmser.MaxLength = 6
        Me.TxtRes_evmser.Name = "TxtRes_evmser"
        Me.TxtRes_evmser.Size = New System.Drawing.Size(123, 24)
        Me.TxtRes_evmser.TabIndex = 12
        Me.TxtRes_evmser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lblsens_evmser
        '
        Me.Lblsens_evmser.AutoSize = True
        Me.Lblsens_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblsens_evmser.Location = New System.Drawing.Point(14, 26)
        Me.Lblsens_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblsens_evmser.Name = "Lblsens_evmser"
        Me.Lblsens_evmser.Size = New System.Drawing.Size(118, 18)
        Me.Lblsens_evmser.TabIndex = 17
        Me.Lblsens_evmser.Text = "Cambio sensore"
        '
        'CmbSensortype_evmser
        '
        Me.CmbSensortype_evmser.CausesValidation = False
        Me.CmbSensortype_evmser.FormattingEnabled = True
        Me.CmbSensortype_evmser.Items.AddRange(New Object() {"Pt100 α= 0.003850", "Pt1000 α= 0.003850", "Pt100 α= 0.003916"})
        Me.CmbSensortype_evmser.Location = New System.Drawing.Point(17, 48)
        Me.CmbSensortype_evmser.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbSensortype_evmser.Name = "CmbSensortype_evmser"
        Me.CmbSensortype_evmser.Size = New System.Drawing.Size(171, 26)
        Me.CmbSensortype_evmser.TabIndex = 10
        '
        'Lblcoll_evmser
        '
        Me.Lblcoll_evmser.AutoSize = True
        Me.Lblcoll_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblcoll_evmser.Location = New System.Drawing.Point(209, 26)
        Me.Lblcoll_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblcoll_evmser.Name = "Lblcoll_evmser"
        Me.Lblcoll_evmser.Size = New System.Drawing.Size(100, 18)
        Me.Lblcoll_evmser.TabIndex = 13
        Me.Lblcoll_evmser.Text = "Collegamento"
        '
        'CmbSensorwire_evmser
        '
        Me.CmbSensorwire_evmser.FormattingEnabled = True
        Me.CmbSensorwire_evmser.Items.AddRange(New Object() {"RTD 2 wire", "RTD 3 wire", "RTD 4 wire"})
        Me.CmbSensorwire_evmser.Location = New System.Drawing.Point(214, 48)
        Me.CmbSensorwire_evmser.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbSensorwire_evmser.Name = "CmbSensorwire_evmser"
        Me.CmbSensorwire_evmser.Size = New System.Drawing.Size(103, 26)
        Me.CmbSensorwire_evmser.TabIndex = 11
        '
        'GrpCollegamenti_evmser
        '
        Me.GrpCollegamenti_evmser.Controls.Add(Me.Lblconnettore_evmser)
        Me.GrpCollegamenti_evmser.Controls.Add(Me.Picture4W_evmser)
        Me.GrpCollegamenti_evmser.Controls.Add(Me.Picture2W_evmser)
        Me.GrpCollegamenti_evmser.Controls.Add(Me.Picture3W_evmser)
        Me.GrpCollegamenti_evmser.Location = New System.Drawing.Point(371, 190)
        Me.GrpCollegamenti_evmser.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpCollegamenti_evmser.Name = "GrpCollegamenti_evmser"
        Me.GrpCollegamenti_evmser.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpCollegamenti_evmser.Size = New System.Drawing.Size(401, 202)
        Me.GrpCollegamenti_evmser.TabIndex = 37
        Me.GrpCollegamenti_evmser.TabStop = False
        Me.GrpCollegamenti_evmser.Text = "Schema di connessione"
        '
        'Lblconnettore_evmser
        '
        Me.Lblconnettore_evmser.AutoSize = True
        Me.Lblconnettore_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblconnettore_evmser.Location = New System.Drawing.Point(198, 175)
        Me.Lblconnettore_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblconnettore_evmser.Name = "Lblconnettore_evmser"
        Me.Lblconnettore_evmser.Size = New System.Drawing.Size(158, 16)
        Me.Lblconnettore_evmser.TabIndex = 34
        Me.Lblconnettore_evmser.Text = "Connetttore M12 femmina"
        '
        'Picture4W_evmser
        '
        Me.Picture4W_evmser.Image = CType(resources.GetObject("Picture4W_evmser.Image"), System.Drawing.Image)
        Me.Picture4W_evmser.Location = New System.Drawing.Point(57, 41)
        Me.Picture4W_evmser.Margin = New System.Windows.Forms.Padding(4)
        Me.Picture4W_evmser.Name = "Picture4W_evmser"
        Me.Picture4W_evmser.Size = New System.Drawing.Size(299, 128)
        Me.Picture4W_evmser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture4W_evmser.TabIndex = 33
        Me.Picture4W_evmser.TabStop = False
        Me.Picture4W_evmser.Visible = False
        '
        'Picture2W_evmser
        '
        Me.Picture2W_evmser.Image = CType(resources.GetObject("Picture2W_evmser.Image"), System.Drawing.Image)
        Me.Picture2W_evmser.Location = New System.Drawing.Point(102, 29)
        Me.Picture2W_evmser.Margin = New System.Windows.Forms.Padding(4)
        Me.Picture2W_evmser.Name = "Picture2W_evmser"
        Me.Picture2W_evmser.Size = New System.Drawing.Size(210, 134)
        Me.Picture2W_evmser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture2W_evmser.TabIndex = 31
        Me.Picture2W_evmser.TabStop = False
        Me.Picture2W_evmser.Visible = False
        '
        'Picture3W_evmser
        '
        Me.Picture3W_evmser.Image = CType(resources.GetObject("Picture3W_evmser.Image"), System.Drawing.Image)
        Me.Picture3W_evmser.Location = New System.Drawing.Point(68, 35)
        Me.Picture3W_evmser.Margin = New System.Windows.Forms.Padding(4)
        Me.Picture3W_evmser.Name = "Picture3W_evmser"
        Me.Picture3W_evmser.Size = New System.Drawing.Size(281, 134)
        Me.Picture3W_evmser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture3W_evmser.TabIndex = 32
        Me.Picture3W_evmser.TabStop = False
        Me.Picture3W_evmser.Visible = False
        '
        'TabPageErrRTD
        '
        Me.TabPageErrRTD.Controls.Add(Me.Grb_Moderr_evmser)
        Me.TabPageErrRTD.Location = New System.Drawing.Point(4, 27)
        Me.TabPageErrRTD.Name = "TabPageErrRTD"
        Me.TabPageErrRTD.Size = New System.Drawing.Size(787, 417)
        Me.TabPageErrRTD.TabIndex = 4
        Me.TabPageErrRTD.UseVisualStyleBackColor = True
        '
        'Grb_Moderr_evmser
        '
        Me.Grb_Moderr_evmser.Controls.Add(Me.Lbl1)
        Me.Grb_Moderr_evmser.Controls.Add(Me.TxtBiasTevmserRTD)
        Me.Grb_Moderr_evmser.Controls.Add(Me.RBtnoffsetevmRTD)
        Me.Grb_Moderr_evmser.Controls.Add(Me.Picturecorr_2_evmser)
        Me.Grb_Moderr_evmser.Controls.Add(Me.Picturecorr_1_evmser)
        Me.Grb_Moderr_evmser.Controls.Add(Me.RBtn_CorrErrSist_evmser)
        Me.Grb_Moderr_evmser.Controls.Add(Me.RBtn_CorrErrSens_evmser)
        Me.Grb_Moderr_evmser.Controls.Add(Me.RBtn_Nocorr_evmser)
        Me.Grb_Moderr_evmser.Controls.Add(Me.Grb_Correrr_evmser)
        Me.Grb_Moderr_evmser.Location = New System.Drawing.Point(17, 17)
        Me.Grb_Moderr_evmser.Name = "Grb_Moderr_evmser"
        Me.Grb_Moderr_evmser.Size = New System.Drawing.Size(752, 373)
        Me.Grb_Moderr_evmser.TabIndex = 1
        Me.Grb_Moderr_evmser.TabStop = False
        Me.Grb_Moderr_evmser.Text = "Modalità di correzione"
        '
        'Lbl1
        '
        Me.Lbl1.AutoSize = True
        Me.Lbl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbl1.Location = New System.Drawing.Point(701, 96)
        Me.Lbl1.Name = "Lbl1"
        Me.Lbl1.Size = New System.Drawing.Size(25, 18)
        Me.Lbl1.TabIndex = 71
        Me.Lbl1.Text = "°C"
        Me.Lbl1.Visible = False
        '
        'TxtBiasTevmserRTD
        '
        Me.TxtBiasTevmserRTD.BackColor = System.Drawing.SystemColors.Window
        Me.TxtBiasTevmserRTD.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.TxtBiasTevmserRTD.DecimalPlaces = 1
        Me.TxtBiasTevmserRTD.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtBiasTevmserRTD.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.TxtBiasTevmserRTD.Location = New System.Drawing.Point(625, 93)
        Me.TxtBiasTevmserRTD.Maximum = New Decimal(New Integer() {125, 0, 0, 65536})
        Me.TxtBiasTevmserRTD.Minimum = New Decimal(New Integer() {125, 0, 0, -2147418112})
        Me.TxtBiasTevmserRTD.Name = "TxtBiasTevmserRTD"
        Me.TxtBiasTevmserRTD.ReadOnly = True
        Me.TxtBiasTevmserRTD.Size = New System.Drawing.Size(72, 24)
        Me.TxtBiasTevmserRTD.TabIndex = 19
        Me.TxtBiasTevmserRTD.TabStop = False
        Me.TxtBiasTevmserRTD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtBiasTevmserRTD.Visible = False
        '
        'RBtnoffsetevmRTD
        '
        Me.RBtnoffsetevmRTD.Location = New System.Drawing.Point(591, 42)
        Me.RBtnoffsetevmRTD.Name = "RBtnoffsetevmRTD"
        Me.RBtnoffsetevmRTD.Size = New System.Drawing.Size(132, 44)
        Me.RBtnoffsetevmRTD.TabIndex = 18
        Me.RBtnoffsetevmRTD.Text = "Correzione temperatura"
        Me.RBtnoffsetevmRTD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBtnoffsetevmRTD.UseVisualStyleBackColor = True
        '
        'Picturecorr_2_evmser
        '
        Me.Picturecorr_2_evmser.Image = CType(resources.GetObject("Picturecorr_2_evmser.Image"), System.Drawing.Image)
        Me.Picturecorr_2_evmser.Location = New System.Drawing.Point(478, 20)
        Me.Picturecorr_2_evmser.Name = "Picturecorr_2_evmser"
        Me.Picturecorr_2_evmser.Size = New System.Drawing.Size(80, 95)
        Me.Picturecorr_2_evmser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picturecorr_2_evmser.TabIndex = 6
        Me.Picturecorr_2_evmser.TabStop = False
        '
        'Picturecorr_1_evmser
        '
        Me.Picturecorr_1_evmser.Image = CType(resources.GetObject("Picturecorr_1_evmser.Image"), System.Drawing.Image)
        Me.Picturecorr_1_evmser.Location = New System.Drawing.Point(269, 20)
        Me.Picturecorr_1_evmser.Name = "Picturecorr_1_evmser"
        Me.Picturecorr_1_evmser.Size = New System.Drawing.Size(37, 95)
        Me.Picturecorr_1_evmser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picturecorr_1_evmser.TabIndex = 5
        Me.Picturecorr_1_evmser.TabStop = False
        '
        'RBtn_CorrErrSist_evmser
        '
        Me.RBtn_CorrErrSist_evmser.Location = New System.Drawing.Point(340, 29)
        Me.RBtn_CorrErrSist_evmser.Name = "RBtn_CorrErrSist_evmser"
        Me.RBtn_CorrErrSist_evmser.Size = New System.Drawing.Size(132, 66)
        Me.RBtn_CorrErrSist_evmser.TabIndex = 17
        Me.RBtn_CorrErrSist_evmser.Text = "Correzione errore sistema"
        Me.RBtn_CorrErrSist_evmser.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBtn_CorrErrSist_evmser.UseVisualStyleBackColor = True
        '
        'RBtn_CorrErrSens_evmser
        '
        Me.RBtn_CorrErrSens_evmser.Location = New System.Drawing.Point(134, 36)
        Me.RBtn_CorrErrSens_evmser.Name = "RBtn_CorrErrSens_evmser"
        Me.RBtn_CorrErrSens_evmser.Size = New System.Drawing.Size(125, 53)
        Me.RBtn_CorrErrSens_evmser.TabIndex = 16
        Me.RBtn_CorrErrSens_evmser.Text = "Correzione errore sensore"
        Me.RBtn_CorrErrSens_evmser.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBtn_CorrErrSens_evmser.UseVisualStyleBackColor = True
        '
        'RBtn_Nocorr_evmser
        '
        Me.RBtn_Nocorr_evmser.Location = New System.Drawing.Point(13, 39)
        Me.RBtn_Nocorr_evmser.Name = "RBtn_Nocorr_evmser"
        Me.RBtn_Nocorr_evmser.Size = New System.Drawing.Size(98, 47)
        Me.RBtn_Nocorr_evmser.TabIndex = 15
        Me.RBtn_Nocorr_evmser.Text = "Nessuna correzione"
        Me.RBtn_Nocorr_evmser.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBtn_Nocorr_evmser.UseVisualStyleBackColor = True
        '
        'Grb_Correrr_evmser
        '
        Me.Grb_Correrr_evmser.Controls.Add(Me.BtnReadMin_evmser)
        Me.Grb_Correrr_evmser.Controls.Add(Me.BtnReadMax_evmser)
        Me.Grb_Correrr_evmser.Controls.Add(Me.Lblunit_TL_evmser)
        Me.Grb_Correrr_evmser.Controls.Add(Me.TxtCorrErr_TL_evmser)
        Me.Grb_Correrr_evmser.Controls.Add(Me.Lblunit_TrefL_evmser)
        Me.Grb_Correrr_evmser.Controls.Add(Me.TxtCorrErr_TrefL_evmser)
        Me.Grb_Correrr_evmser.Controls.Add(Me.Lblunit_TH_evmser)
        Me.Grb_Correrr_evmser.Controls.Add(Me.TxtCorrErr_TH_evmser)
        Me.Grb_Correrr_evmser.Controls.Add(Me.Lblunit_TrefH_evmser)
        Me.Grb_Correrr_evmser.Controls.Add(Me.TxtCorrErr_TrefH_evmser)
        Me.Grb_Correrr_evmser.Controls.Add(Me.LblCorrErr_Maxcorr_evmser)
        Me.Grb_Correrr_evmser.Controls.Add(Me.LblCorrErr_TL_evmser)
        Me.Grb_Correrr_evmser.Controls.Add(Me.LblCorrErr_TrefL_evmser)
        Me.Grb_Correrr_evmser.Controls.Add(Me.LblCorrErr_TH_evmser)
        Me.Grb_Correrr_evmser.Controls.Add(Me.LblCorrErr_TrefH_evmser)
        Me.Grb_Correrr_evmser.Location = New System.Drawing.Point(42, 123)
        Me.Grb_Correrr_evmser.Name = "Grb_Correrr_evmser"
        Me.Grb_Correrr_evmser.Size = New System.Drawing.Size(668, 238)
        Me.Grb_Correrr_evmser.TabIndex = 1
        Me.Grb_Correrr_evmser.TabStop = False
        Me.Grb_Correrr_evmser.Text = "Correzione errore"
        '
        'BtnReadMin_evmser
        '
        Me.BtnReadMin_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReadMin_evmser.Location = New System.Drawing.Point(409, 162)
        Me.BtnReadMin_evmser.Name = "BtnReadMin_evmser"
        Me.BtnReadMin_evmser.Size = New System.Drawing.Size(85, 23)
        Me.BtnReadMin_evmser.TabIndex = 24
        Me.BtnReadMin_evmser.Text = "Misura"
        Me.BtnReadMin_evmser.UseVisualStyleBackColor = True
        '
        'BtnReadMax_evmser
        '
        Me.BtnReadMax_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReadMax_evmser.Location = New System.Drawing.Point(409, 70)
        Me.BtnReadMax_evmser.Name = "BtnReadMax_evmser"
        Me.BtnReadMax_evmser.Size = New System.Drawing.Size(85, 23)
        Me.BtnReadMax_evmser.TabIndex = 21
        Me.BtnReadMax_evmser.Text = "Misura"
        Me.BtnReadMax_evmser.UseVisualStyleBackColor = True
        '
        'Lblunit_TL_evmser
        '
        Me.Lblunit_TL_evmser.AutoSize = True
        Me.Lblunit_TL_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblunit_TL_evmser.Location = New System.Drawing.Point(603, 165)
        Me.Lblunit_TL_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblunit_TL_evmser.Name = "Lblunit_TL_evmser"
        Me.Lblunit_TL_evmser.Size = New System.Drawing.Size(25, 18)
        Me.Lblunit_TL_evmser.TabIndex = 30
        Me.Lblunit_TL_evmser.Text = "°C"
        '
        'TxtCorrErr_TL_evmser
        '
        Me.TxtCorrErr_TL_evmser.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCorrErr_TL_evmser.Location = New System.Drawing.Point(504, 162)
        Me.TxtCorrErr_TL_evmser.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCorrErr_TL_evmser.Name = "TxtCorrErr_TL_evmser"
        Me.TxtCorrErr_TL_evmser.Size = New System.Drawing.Size(91, 24)
        Me.TxtCorrErr_TL_evmser.TabIndex = 25
        Me.TxtCorrErr_TL_evmser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lblunit_TrefL_evmser
        '
        Me.Lblunit_TrefL_evmser.AutoSize = True
        Me.Lblunit_TrefL_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblunit_TrefL_evmser.Location = New System.Drawing.Point(603, 126)
        Me.Lblunit_TrefL_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblunit_TrefL_evmser.Name = "Lblunit_TrefL_evmser"
        Me.Lblunit_TrefL_evmser.Size = New System.Drawing.Size(25, 18)
        Me.Lblunit_TrefL_evmser.TabIndex = 28
        Me.Lblunit_TrefL_evmser.Text = "°C"
        '
        'TxtCorrErr_TrefL_evmser
        '
        Me.TxtCorrErr_TrefL_evmser.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCorrErr_TrefL_evmser.Location = New System.Drawing.Point(504, 123)
        Me.TxtCorrErr_TrefL_evmser.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCorrErr_TrefL_evmser.Name = "TxtCorrErr_TrefL_evmser"
        Me.TxtCorrErr_TrefL_evmser.Size = New System.Drawing.Size(91, 24)
        Me.TxtCorrErr_TrefL_evmser.TabIndex = 23
        Me.TxtCorrErr_TrefL_evmser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lblunit_TH_evmser
        '
        Me.Lblunit_TH_evmser.AutoSize = True
        Me.Lblunit_TH_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblunit_TH_evmser.Location = New System.Drawing.Point(603, 72)
        Me.Lblunit_TH_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblunit_TH_evmser.Name = "Lblunit_TH_evmser"
        Me.Lblunit_TH_evmser.Size = New System.Drawing.Size(25, 18)
        Me.Lblunit_TH_evmser.TabIndex = 26
        Me.Lblunit_TH_evmser.Text = "°C"
        '
        'TxtCorrErr_TH_evmser
        '
        Me.TxtCorrErr_TH_evmser.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCorrErr_TH_evmser.Location = New System.Drawing.Point(504, 69)
        Me.TxtCorrErr_TH_evmser.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCorrErr_TH_evmser.Name = "TxtCorrErr_TH_evmser"
        Me.TxtCorrErr_TH_evmser.Size = New System.Drawing.Size(91, 24)
        Me.TxtCorrErr_TH_evmser.TabIndex = 22
        Me.TxtCorrErr_TH_evmser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lblunit_TrefH_evmser
        '
        Me.Lblunit_TrefH_evmser.AutoSize = True
        Me.Lblunit_TrefH_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblunit_TrefH_evmser.Location = New System.Drawing.Point(603, 32)
        Me.Lblunit_TrefH_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblunit_TrefH_evmser.Name = "Lblunit_TrefH_evmser"
        Me.Lblunit_TrefH_evmser.Size = New System.Drawing.Size(25, 18)
        Me.Lblunit_TrefH_evmser.TabIndex = 24
        Me.Lblunit_TrefH_evmser.Text = "°C"
        '
        'TxtCorrErr_TrefH_evmser
        '
        Me.TxtCorrErr_TrefH_evmser.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCorrErr_TrefH_evmser.Location = New System.Drawing.Point(504, 29)
        Me.TxtCorrErr_TrefH_evmser.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCorrErr_TrefH_evmser.Name = "TxtCorrErr_TrefH_evmser"
        Me.TxtCorrErr_TrefH_evmser.Size = New System.Drawing.Size(91, 24)
        Me.TxtCorrErr_TrefH_evmser.TabIndex = 20
        Me.TxtCorrErr_TrefH_evmser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblCorrErr_Maxcorr_evmser
        '
        Me.LblCorrErr_Maxcorr_evmser.AutoSize = True
        Me.LblCorrErr_Maxcorr_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCorrErr_Maxcorr_evmser.Location = New System.Drawing.Point(36, 204)
        Me.LblCorrErr_Maxcorr_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCorrErr_Maxcorr_evmser.Name = "LblCorrErr_Maxcorr_evmser"
        Me.LblCorrErr_Maxcorr_evmser.Size = New System.Drawing.Size(233, 16)
        Me.LblCorrErr_Maxcorr_evmser.TabIndex = 10
        Me.LblCorrErr_Maxcorr_evmser.Text = "Massima correzione permessa ± 10°C"
        '
        'LblCorrErr_TL_evmser
        '
        Me.LblCorrErr_TL_evmser.AutoSize = True
        Me.LblCorrErr_TL_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCorrErr_TL_evmser.Location = New System.Drawing.Point(36, 161)
        Me.LblCorrErr_TL_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCorrErr_TL_evmser.Name = "LblCorrErr_TL_evmser"
        Me.LblCorrErr_TL_evmser.Size = New System.Drawing.Size(234, 18)
        Me.LblCorrErr_TL_evmser.TabIndex = 9
        Me.LblCorrErr_TL_evmser.Text = "Temperatura misurata dal sensore"
        '
        'LblCorrErr_TrefL_evmser
        '
        Me.LblCorrErr_TrefL_evmser.AutoSize = True
        Me.LblCorrErr_TrefL_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCorrErr_TrefL_evmser.Location = New System.Drawing.Point(36, 125)
        Me.LblCorrErr_TrefL_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCorrErr_TrefL_evmser.Name = "LblCorrErr_TrefL_evmser"
        Me.LblCorrErr_TrefL_evmser.Size = New System.Drawing.Size(270, 18)
        Me.LblCorrErr_TrefL_evmser.TabIndex = 8
        Me.LblCorrErr_TrefL_evmser.Text = "Temperatura di riferimento valore basso"
        '
        'LblCorrErr_TH_evmser
        '
        Me.LblCorrErr_TH_evmser.AutoSize = True
        Me.LblCorrErr_TH_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCorrErr_TH_evmser.Location = New System.Drawing.Point(37, 71)
        Me.LblCorrErr_TH_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCorrErr_TH_evmser.Name = "LblCorrErr_TH_evmser"
        Me.LblCorrErr_TH_evmser.Size = New System.Drawing.Size(234, 18)
        Me.LblCorrErr_TH_evmser.TabIndex = 7
        Me.LblCorrErr_TH_evmser.Text = "Temperatura misurata dal sensore"
        '
        'LblCorrErr_TrefH_evmser
        '
        Me.LblCorrErr_TrefH_evmser.AutoSize = True
        Me.LblCorrErr_TrefH_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCorrErr_TrefH_evmser.Location = New System.Drawing.Point(37, 35)
        Me.LblCorrErr_TrefH_evmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCorrErr_TrefH_evmser.Name = "LblCorrErr_TrefH_evmser"
        Me.LblCorrErr_TrefH_evmser.Size = New System.Drawing.Size(253, 18)
        Me.LblCorrErr_TrefH_evmser.TabIndex = 6
        Me.LblCorrErr_TrefH_evmser.Text = "Temperatura di riferimento valore alto"
        '
        'BoxFunzioni
        '
        Me.BoxFunzioni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BoxFunzioni.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BoxFunzioni.Controls.Add(Me.BoxStrumenti)
        Me.BoxFunzioni.Controls.Add(Me.BoxOpzioni)
        Me.BoxFunzioni.Controls.Add(Me.BoxTrasmettitore)
        Me.BoxFunzioni.Location = New System.Drawing.Point(-2, 0)
        Me.BoxFunzioni.Name = "BoxFunzioni"
        Me.BoxFunzioni.Size = New System.Drawing.Size(823, 102)
        Me.BoxFunzioni.TabIndex = 11
        Me.BoxFunzioni.TabStop = False
        '
        'BoxStrumenti
        '
        Me.BoxStrumenti.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BoxStrumenti.Controls.Add(Me.BtnDefault_evmSer)
        Me.BoxStrumenti.Controls.Add(Me.BtnAggusb_evmSer)
        Me.BoxStrumenti.Controls.Add(Me.BtnOnline_evmSer)
        Me.BoxStrumenti.Controls.Add(Me.LblDefault)
        Me.BoxStrumenti.Controls.Add(Me.Lblonline)
        Me.BoxStrumenti.Controls.Add(Me.Lblfw)
        Me.BoxStrumenti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoxStrumenti.Location = New System.Drawing.Point(438, 7)
        Me.BoxStrumenti.Name = "BoxStrumenti"
        Me.BoxStrumenti.Size = New System.Drawing.Size(364, 89)
        Me.BoxStrumenti.TabIndex = 4
        Me.BoxStrumenti.TabStop = False
        Me.BoxStrumenti.Text = "Strumenti"
        '
        'BtnDefault_evmSer
        '
        Me.BtnDefault_evmSer.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BtnDefault_evmSer.BackgroundImage = CType(resources.GetObject("BtnDefault_evmSer.BackgroundImage"), System.Drawing.Image)
        Me.BtnDefault_evmSer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnDefault_evmSer.FlatAppearance.BorderSize = 0
        Me.BtnDefault_evmSer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDefault_evmSer.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!)
        Me.BtnDefault_evmSer.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnDefault_evmSer.Location = New System.Drawing.Point(266, 16)
        Me.BtnDefault_evmSer.Name = "BtnDefault_evmSer"
        Me.BtnDefault_evmSer.Size = New System.Drawing.Size(50, 50)
        Me.BtnDefault_evmSer.TabIndex = 32
        Me.BtnDefault_evmSer.Text = "&C"
        Me.BtnDefault_evmSer.UseVisualStyleBackColor = False
        '
        'BtnAggusb_evmSer
        '
        Me.BtnAggusb_evmSer.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BtnAggusb_evmSer.BackgroundImage = CType(resources.GetObject("BtnAggusb_evmSer.BackgroundImage"), System.Drawing.Image)
        Me.BtnAggusb_evmSer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnAggusb_evmSer.FlatAppearance.BorderSize = 0
        Me.BtnAggusb_evmSer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnAggusb_evmSer.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!)
        Me.BtnAggusb_evmSer.ForeColor = System.Drawing.Color.RoyalBlue
        Me.BtnAggusb_evmSer.Location = New System.Drawing.Point(33, 16)
        Me.BtnAggusb_evmSer.Name = "BtnAggusb_evmSer"
        Me.BtnAggusb_evmSer.Size = New System.Drawing.Size(40, 50)
        Me.BtnAggusb_evmSer.TabIndex = 30
        Me.BtnAggusb_evmSer.Text = "&A"
        Me.BtnAggusb_evmSer.UseVisualStyleBackColor = False
        '
        'BtnOnline_evmSer
        '
        Me.BtnOnline_evmSer.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BtnOnline_evmSer.BackgroundImage = CType(resources.GetObject("BtnOnline_evmSer.BackgroundImage"), System.Drawing.Image)
        Me.BtnOnline_evmSer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnOnline_evmSer.FlatAppearance.BorderSize = 0
        Me.BtnOnline_evmSer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOnline_evmSer.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!)
        Me.BtnOnline_evmSer.ForeColor = System.Drawing.Color.Lime
        Me.BtnOnline_evmSer.Location = New System.Drawing.Point(134, 16)
        Me.BtnOnline_evmSer.Name = "BtnOnline_evmSer"
        Me.BtnOnline_evmSer.Size = New System.Drawing.Size(62, 50)
        Me.BtnOnline_evmSer.TabIndex = 31
        Me.BtnOnline_evmSer.Text = "&M"
        Me.BtnOnline_evmSer.UseVisualStyleBackColor = False
        Me.BtnOnline_evmSer.Visible = False
        '
        'LblDefault
        '
        Me.LblDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDefault.Location = New System.Drawing.Point(225, 67)
        Me.LblDefault.Name = "LblDefault"
        Me.LblDefault.Size = New System.Drawing.Size(125, 16)
        Me.LblDefault.TabIndex = 25
        Me.LblDefault.Text = "Configurazioni di fabbrica"
        Me.LblDefault.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lblonline
        '
        Me.Lblonline.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblonline.Location = New System.Drawing.Point(114, 67)
        Me.Lblonline.Name = "Lblonline"
        Me.Lblonline.Size = New System.Drawing.Size(95, 16)
        Me.Lblonline.TabIndex = 23
        Me.Lblonline.Text = "Monitoraggio dati"
        Me.Lblonline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lblonline.Visible = False
        '
        'Lblfw
        '
        Me.Lblfw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblfw.Location = New System.Drawing.Point(3, 67)
        Me.Lblfw.Name = "Lblfw"
        Me.Lblfw.Size = New System.Drawing.Size(98, 16)
        Me.Lblfw.TabIndex = 22
        Me.Lblfw.Text = "Aggiornamento FW"
        Me.Lblfw.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BoxOpzioni
        '
        Me.BoxOpzioni.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BoxOpzioni.Controls.Add(Me.Lbllingua)
        Me.BoxOpzioni.Controls.Add(Me.Lblunit)
        Me.BoxOpzioni.Controls.Add(Me.CmbLingua)
        Me.BoxOpzioni.Controls.Add(Me.Cmbunit)
        Me.BoxOpzioni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoxOpzioni.Location = New System.Drawing.Point(168, 8)
        Me.BoxOpzioni.Name = "BoxOpzioni"
        Me.BoxOpzioni.Size = New System.Drawing.Size(260, 88)
        Me.BoxOpzioni.TabIndex = 3
        Me.BoxOpzioni.TabStop = False
        Me.BoxOpzioni.Text = "Opzioni"
        '
        'Lbllingua
        '
        Me.Lbllingua.Location = New System.Drawing.Point(26, 55)
        Me.Lbllingua.Name = "Lbllingua"
        Me.Lbllingua.Size = New System.Drawing.Size(117, 20)
        Me.Lbllingua.TabIndex = 3
        Me.Lbllingua.Text = "Lingua"
        Me.Lbllingua.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lblunit
        '
        Me.Lblunit.Location = New System.Drawing.Point(3, 21)
        Me.Lblunit.Name = "Lblunit"
        Me.Lblunit.Size = New System.Drawing.Size(140, 20)
        Me.Lblunit.TabIndex = 2
        Me.Lblunit.Text = "Unità Temperatura"
        Me.Lblunit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CmbLingua
        '
        Me.CmbLingua.BackColor = System.Drawing.Color.White
        Me.CmbLingua.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLingua.FormattingEnabled = True
        Me.CmbLingua.Items.AddRange(New Object() {"Italiano", "Inglese"})
        Me.CmbLingua.Location = New System.Drawing.Point(162, 52)
        Me.CmbLingua.Name = "CmbLingua"
        Me.CmbLingua.Size = New System.Drawing.Size(84, 24)
        Me.CmbLingua.TabIndex = 29
        '
        'Cmbunit
        '
        Me.Cmbunit.BackColor = System.Drawing.Color.White
        Me.Cmbunit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmbunit.FormattingEnabled = True
        Me.Cmbunit.Items.AddRange(New Object() {"°C", "°F", "K"})
        Me.Cmbunit.Location = New System.Drawing.Point(162, 19)
        Me.Cmbunit.Name = "Cmbunit"
        Me.Cmbunit.Size = New System.Drawing.Size(84, 24)
        Me.Cmbunit.TabIndex = 28
        '
        'BoxTrasmettitore
        '
        Me.BoxTrasmettitore.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BoxTrasmettitore.Controls.Add(Me.BtnScrivi_evmser)
        Me.BoxTrasmettitore.Controls.Add(Me.Lblscrivi)
        Me.BoxTrasmettitore.Controls.Add(Me.BtnLeggi_evmser)
        Me.BoxTrasmettitore.Controls.Add(Me.LblLeggi)
        Me.BoxTrasmettitore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoxTrasmettitore.Location = New System.Drawing.Point(15, 8)
        Me.BoxTrasmettitore.Name = "BoxTrasmettitore"
        Me.BoxTrasmettitore.Size = New System.Drawing.Size(144, 88)
        Me.BoxTrasmettitore.TabIndex = 2
        Me.BoxTrasmettitore.TabStop = False
        Me.BoxTrasmettitore.Text = "Dispositivo"
        '
        'BtnScrivi_evmser
        '
        Me.BtnScrivi_evmser.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.BtnScrivi_evmser.BackgroundImage = CType(resources.GetObject("BtnScrivi_evmser.BackgroundImage"), System.Drawing.Image)
        Me.BtnScrivi_evmser.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnScrivi_evmser.FlatAppearance.BorderSize = 0
        Me.BtnScrivi_evmser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnScrivi_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!)
        Me.BtnScrivi_evmser.ForeColor = System.Drawing.Color.Transparent
        Me.BtnScrivi_evmser.Location = New System.Drawing.Point(81, 21)
        Me.BtnScrivi_evmser.Name = "BtnScrivi_evmser"
        Me.BtnScrivi_evmser.Size = New System.Drawing.Size(40, 40)
        Me.BtnScrivi_evmser.TabIndex = 27
        Me.BtnScrivi_evmser.Text = "&S"
        Me.BtnScrivi_evmser.UseVisualStyleBackColor = False
        Me.BtnScrivi_evmser.Visible = False
        '
        'Lblscrivi
        '
        Me.Lblscrivi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblscrivi.Location = New System.Drawing.Point(78, 66)
        Me.Lblscrivi.Name = "Lblscrivi"
        Me.Lblscrivi.Size = New System.Drawing.Size(46, 16)
        Me.Lblscrivi.TabIndex = 13
        Me.Lblscrivi.Text = "Scrivi"
        Me.Lblscrivi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lblscrivi.Visible = False
        '
        'BtnLeggi_evmser
        '
        Me.BtnLeggi_evmser.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.BtnLeggi_evmser.BackgroundImage = CType(resources.GetObject("BtnLeggi_evmser.BackgroundImage"), System.Drawing.Image)
        Me.BtnLeggi_evmser.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnLeggi_evmser.FlatAppearance.BorderSize = 0
        Me.BtnLeggi_evmser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnLeggi_evmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!)
        Me.BtnLeggi_evmser.ForeColor = System.Drawing.Color.Transparent
        Me.BtnLeggi_evmser.Location = New System.Drawing.Point(16, 21)
        Me.BtnLeggi_evmser.Name = "BtnLeggi_evmser"
        Me.BtnLeggi_evmser.Size = New System.Drawing.Size(40, 40)
        Me.BtnLeggi_evmser.TabIndex = 26
        Me.BtnLeggi_evmser.Text = "&L"
        Me.BtnLeggi_evmser.UseVisualStyleBackColor = False
        '
        'LblLeggi
        '
        Me.LblLeggi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLeggi.Location = New System.Drawing.Point(12, 66)
        Me.LblLeggi.Name = "LblLeggi"
        Me.LblLeggi.Size = New System.Drawing.Size(46, 16)
        Me.LblLeggi.TabIndex = 4
        Me.LblLeggi.Text = "Leggi"
        Me.LblLeggi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TmrTemp
        '
        Me.TmrTemp.Interval = 200
        '
        'Timerafterdefault
        '
        Me.Timerafterdefault.Interval = 500
        '
        'FrmEvominiSer
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(812, 569)
        Me.ControlBox = False
        Me.Controls.Add(Me.BoxFunzioni)
        Me.Controls.Add(Me.TabControl_EvominiXser)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEvominiSer"
        Me.Text = "EvominiSER"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl_EvominiXser.ResumeLayout(False)
        Me.TabPageCom.ResumeLayout(False)
        Me.Grbdefault.ResumeLayout(False)
        CType(Me.PictureEVOserUI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureLUX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureRH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEvo032_040, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureESTP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEOSI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbCOM.ResumeLayout(False)
        Me.grbCOM.PerformLayout()
        CType(Me.LedRedevoplatevmser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ledevoplatevmser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrbEvmserpccom.ResumeLayout(False)
        CType(Me.TxtDelayMBpc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imgstopind, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Imgcercaind, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrbEvmsercom.ResumeLayout(False)
        CType(Me.Txtritardombevmser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageInfo.ResumeLayout(False)
        Me.Grbinfoextra.ResumeLayout(False)
        Me.Grbinfoextra.PerformLayout()
        Me.Grbinfoevmser.ResumeLayout(False)
        Me.Grbinfoevmser.PerformLayout()
        Me.GrbSetevmser.ResumeLayout(False)
        CType(Me.Txtwatchdog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageOnline.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TrackBarsens3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.redLedbiasU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.redLedbiasT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBiasURevmser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBiasTempevmser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxreset.ResumeLayout(False)
        CType(Me.Resetpicchi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedredoffOnlineevmser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedredonOnlineevmser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grbCoils.ResumeLayout(False)
        Me.grbCoils.PerformLayout()
        CType(Me.LedoffOnlineevmser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedonOnlineevmser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Grbonline.ResumeLayout(False)
        Me.Grbonline.PerformLayout()
        Me.TabPageSensRTD.ResumeLayout(False)
        Me.Grbrange_evmser.ResumeLayout(False)
        Me.Grbrange_evmser.PerformLayout()
        Me.Grbfiltro_evmser.ResumeLayout(False)
        Me.GrbConfiginput_evmser.ResumeLayout(False)
        Me.GrbConfiginput_evmser.PerformLayout()
        CType(Me.Imgres_evmser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpCollegamenti_evmser.ResumeLayout(False)
        Me.GrpCollegamenti_evmser.PerformLayout()
        CType(Me.Picture4W_evmser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture2W_evmser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture3W_evmser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageErrRTD.ResumeLayout(False)
        Me.Grb_Moderr_evmser.ResumeLayout(False)
        Me.Grb_Moderr_evmser.PerformLayout()
        CType(Me.TxtBiasTevmserRTD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picturecorr_2_evmser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picturecorr_1_evmser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Grb_Correrr_evmser.ResumeLayout(False)
        Me.Grb_Correrr_evmser.PerformLayout()
        Me.BoxFunzioni.ResumeLayout(False)
        Me.BoxStrumenti.ResumeLayout(False)
        Me.BoxOpzioni.ResumeLayout(False)
        Me.BoxTrasmettitore.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
