Partial Class FrmEvominiX
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata mediante l'utilizzo di Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEvominiX))
        Me.TabControl_EvominiX = New System.Windows.Forms.TabControl()
        Me.TabPage1_Sensore = New System.Windows.Forms.TabPage()
        Me.LblResmark = New System.Windows.Forms.Label()
        Me.Imgres = New System.Windows.Forms.PictureBox()
        Me.GrbConfiginput = New System.Windows.Forms.GroupBox()
        Me.LblRescavoMax = New System.Windows.Forms.Label()
        Me.LblRescavo = New System.Windows.Forms.Label()
        Me.TxtRescav = New System.Windows.Forms.TextBox()
        Me.LblRes0gradi = New System.Windows.Forms.Label()
        Me.LlblResohm0gradi = New System.Windows.Forms.Label()
        Me.LblResohm = New System.Windows.Forms.Label()
        Me.TxtRes = New System.Windows.Forms.TextBox()
        Me.Lblsens = New System.Windows.Forms.Label()
        Me.CmbSensortype = New System.Windows.Forms.ComboBox()
        Me.Lblcoll = New System.Windows.Forms.Label()
        Me.CmbSensorwire = New System.Windows.Forms.ComboBox()
        Me.GrpCollegamenti = New System.Windows.Forms.GroupBox()
        Me.Lblconnettore = New System.Windows.Forms.Label()
        Me.Picture4W = New System.Windows.Forms.PictureBox()
        Me.Picture2W = New System.Windows.Forms.PictureBox()
        Me.Picture3W = New System.Windows.Forms.PictureBox()
        Me.TabPage2_Range = New System.Windows.Forms.TabPage()
        Me.Grbfiltro = New System.Windows.Forms.GroupBox()
        Me.cmbfilter = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Grbconnout = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtHoutinv = New System.Windows.Forms.TextBox()
        Me.Lowoutma = New System.Windows.Forms.Label()
        Me.checkOutinv = New System.Windows.Forms.CheckBox()
        Me.Highoutma = New System.Windows.Forms.Label()
        Me.txtLoutinv = New System.Windows.Forms.TextBox()
        Me.PictureoutENG = New System.Windows.Forms.PictureBox()
        Me.pictureoutITA = New System.Windows.Forms.PictureBox()
        Me.Grbrange = New System.Windows.Forms.GroupBox()
        Me.Lblspanmin = New System.Windows.Forms.Label()
        Me.LblRangeEvmx = New System.Windows.Forms.Label()
        Me.RedLedrangeevmX = New System.Windows.Forms.PictureBox()
        Me.LblC_3 = New System.Windows.Forms.Label()
        Me.LblC_4 = New System.Windows.Forms.Label()
        Me.LblC_1 = New System.Windows.Forms.Label()
        Me.LblC_2 = New System.Windows.Forms.Label()
        Me.LblLimitHighmax = New System.Windows.Forms.Label()
        Me.TxtHlimitlock = New System.Windows.Forms.TextBox()
        Me.LblLimitHigh = New System.Windows.Forms.Label()
        Me.txtHlimit = New System.Windows.Forms.TextBox()
        Me.TxtLlimitlock = New System.Windows.Forms.TextBox()
        Me.txtLlimit = New System.Windows.Forms.TextBox()
        Me.LblLimitLowmax = New System.Windows.Forms.Label()
        Me.LblLimitLow = New System.Windows.Forms.Label()
        Me.TabPage3_Errori = New System.Windows.Forms.TabPage()
        Me.Grbmonitoraggioerr = New System.Windows.Forms.GroupBox()
        Me.Grbsensorerotto = New System.Windows.Forms.GroupBox()
        Me.ChkMaxRotturaSens = New System.Windows.Forms.CheckBox()
        Me.ChkMinRotturaSens = New System.Windows.Forms.CheckBox()
        Me.CheckSensorbreak = New System.Windows.Forms.CheckBox()
        Me.TxtSensorbreak = New System.Windows.Forms.TextBox()
        Me.GrbCC = New System.Windows.Forms.GroupBox()
        Me.ChkMaxCCSens = New System.Windows.Forms.CheckBox()
        Me.ChkMinCCSens = New System.Windows.Forms.CheckBox()
        Me.checkSensorsc = New System.Windows.Forms.CheckBox()
        Me.TxtSensorsc = New System.Windows.Forms.TextBox()
        Me.TabPage4_Correzione = New System.Windows.Forms.TabPage()
        Me.Grb_Moderr = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.RBtn_CorrErrSist = New System.Windows.Forms.RadioButton()
        Me.RBtn_CorrErrSens = New System.Windows.Forms.RadioButton()
        Me.RBtn_Nocorr = New System.Windows.Forms.RadioButton()
        Me.Grb_Correrr = New System.Windows.Forms.GroupBox()
        Me.BtnReadMin = New System.Windows.Forms.Button()
        Me.BtnReadMax = New System.Windows.Forms.Button()
        Me.Lblunit_TL = New System.Windows.Forms.Label()
        Me.TxtCorrErr_TL = New System.Windows.Forms.TextBox()
        Me.Lblunit_TrefL = New System.Windows.Forms.Label()
        Me.TxtCorrErr_TrefL = New System.Windows.Forms.TextBox()
        Me.Lblunit_TH = New System.Windows.Forms.Label()
        Me.TxtCorrErr_TH = New System.Windows.Forms.TextBox()
        Me.Lblunit_TrefH = New System.Windows.Forms.Label()
        Me.TxtCorrErr_TrefH = New System.Windows.Forms.TextBox()
        Me.LblCorrErr_Maxcorr = New System.Windows.Forms.Label()
        Me.LblCorrErr_TL = New System.Windows.Forms.Label()
        Me.LblCorrErr_TrefL = New System.Windows.Forms.Label()
        Me.LblCorrErr_TH = New System.Windows.Forms.Label()
        Me.LblCorrErr_TrefH = New System.Windows.Forms.Label()
        Me.TabPage5_LogSim = New System.Windows.Forms.TabPage()
        Me.Grbsimulazione = New System.Windows.Forms.GroupBox()
        Me.Ledsimoff = New System.Windows.Forms.PictureBox()
        Me.Ledsimon = New System.Windows.Forms.PictureBox()
        Me.BtnAggsim = New System.Windows.Forms.Button()
        Me.Lblmexsim_2 = New System.Windows.Forms.Label()
        Me.Lblmexsim_1 = New System.Windows.Forms.Label()
        Me.BtnStopSim = New System.Windows.Forms.Button()
        Me.BtnStartSim = New System.Windows.Forms.Button()
        Me.Lblunitsimcorrente = New System.Windows.Forms.Label()
        Me.LblSimcorrente = New System.Windows.Forms.Label()
        Me.TxtSimcorrente = New System.Windows.Forms.TextBox()
        Me.GrbMonitor = New System.Windows.Forms.GroupBox()
        Me.btnMondatievmx = New System.Windows.Forms.Button()
        Me.Ledmonoff = New System.Windows.Forms.PictureBox()
        Me.Ledmonon = New System.Windows.Forms.PictureBox()
        Me.lblC_5 = New System.Windows.Forms.Label()
        Me.Lblmexmon = New System.Windows.Forms.Label()
        Me.Lblloopcorrente = New System.Windows.Forms.Label()
        Me.Txtstato = New System.Windows.Forms.TextBox()
        Me.Lblstatomon = New System.Windows.Forms.Label()
        Me.Txtlooponline = New System.Windows.Forms.TextBox()
        Me.LblTemponline = New System.Windows.Forms.Label()
        Me.BtnReadTevmX = New System.Windows.Forms.Button()
        Me.TxtTemponline = New System.Windows.Forms.TextBox()
        Me.TabPage6_Info = New System.Windows.Forms.TabPage()
        Me.Grbinfodevice = New System.Windows.Forms.GroupBox()
        Me.Grbinfodeviceonlyread = New System.Windows.Forms.GroupBox()
        Me.Txtcrcfw = New System.Windows.Forms.TextBox()
        Me.lblcrcFW = New System.Windows.Forms.Label()
        Me.Txtcambiconfig = New System.Windows.Forms.TextBox()
        Me.Lblcambiconfig = New System.Windows.Forms.Label()
        Me.Txtorelavoro = New System.Windows.Forms.TextBox()
        Me.LblworkH = New System.Windows.Forms.Label()
        Me.TxtApievmx = New System.Windows.Forms.TextBox()
        Me.Lblapi = New System.Windows.Forms.Label()
        Me.TxtVonumevmx = New System.Windows.Forms.TextBox()
        Me.LblVonumber = New System.Windows.Forms.Label()
        Me.Txtbatchsnevmx = New System.Windows.Forms.TextBox()
        Me.Lbllottopevmser = New System.Windows.Forms.Label()
        Me.TxtHwevmx = New System.Windows.Forms.TextBox()
        Me.LblVhwevmser = New System.Windows.Forms.Label()
        Me.TxtFwevmx = New System.Windows.Forms.TextBox()
        Me.LblVswevmser = New System.Windows.Forms.Label()
        Me.TxtProdIDevmX = New System.Windows.Forms.TextBox()
        Me.Lblnomeevmser = New System.Windows.Forms.Label()
        Me.Txtdataconfig = New System.Windows.Forms.TextBox()
        Me.Lbldataconfig = New System.Windows.Forms.Label()
        Me.Txtrifutente = New System.Windows.Forms.TextBox()
        Me.Lblutente = New System.Windows.Forms.Label()
        Me.Txtmexemvx = New System.Windows.Forms.TextBox()
        Me.Lblmexdevice = New System.Windows.Forms.Label()
        Me.TxtDesc = New System.Windows.Forms.TextBox()
        Me.Lbldesc = New System.Windows.Forms.Label()
        Me.Txtetichetta = New System.Windows.Forms.TextBox()
        Me.Lbletichetta = New System.Windows.Forms.Label()
        Me.LblVerevmset = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BoxTrasmettitore = New System.Windows.Forms.GroupBox()
        Me.BtnScrivi_evmX = New System.Windows.Forms.Button()
        Me.Lblscrivi = New System.Windows.Forms.Label()
        Me.BtnLeggi_evmX = New System.Windows.Forms.Button()
        Me.LblLeggi = New System.Windows.Forms.Label()
        Me.BoxOpzioni = New System.Windows.Forms.GroupBox()
        Me.Lbllingua = New System.Windows.Forms.Label()
        Me.Lblunit = New System.Windows.Forms.Label()
        Me.CmbLingua = New System.Windows.Forms.ComboBox()
        Me.Cmbunit = New System.Windows.Forms.ComboBox()
        Me.BoxStrumenti = New System.Windows.Forms.GroupBox()
        Me.BtnOnline_evmx = New System.Windows.Forms.Button()
        Me.Lblonline = New System.Windows.Forms.Label()
        Me.lblfw = New System.Windows.Forms.Label()
        Me.btnAggusb = New System.Windows.Forms.PictureBox()
        Me.BoxFunzioni = New System.Windows.Forms.GroupBox()
        Me.Groupcom = New System.Windows.Forms.GroupBox()
        Me.LedRedevoplatevmx = New System.Windows.Forms.PictureBox()
        Me.LedRedevmsetevmx = New System.Windows.Forms.PictureBox()
        Me.Ledevmsetevmx = New System.Windows.Forms.PictureBox()
        Me.Ledevoplatevmx = New System.Windows.Forms.PictureBox()
        Me.lblcomevmx = New System.Windows.Forms.Label()
        Me.CmbComevmx1 = New System.Windows.Forms.ComboBox()
        Me.TmrLog = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Tmrmonit = New System.Windows.Forms.Timer(Me.components)
        Me.TmrLedsim = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl_EvominiX.SuspendLayout()
        Me.TabPage1_Sensore.SuspendLayout()
        CType(Me.Imgres, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrbConfiginput.SuspendLayout()
        Me.GrpCollegamenti.SuspendLayout()
        CType(Me.Picture4W, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture2W, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture3W, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2_Range.SuspendLayout()
        Me.Grbfiltro.SuspendLayout()
        Me.Grbconnout.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureoutENG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictureoutITA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Grbrange.SuspendLayout()
        CType(Me.RedLedrangeevmX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3_Errori.SuspendLayout()
        Me.Grbmonitoraggioerr.SuspendLayout()
        Me.Grbsensorerotto.SuspendLayout()
        Me.GrbCC.SuspendLayout()
        Me.TabPage4_Correzione.SuspendLayout()
        Me.Grb_Moderr.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Grb_Correrr.SuspendLayout()
        Me.TabPage5_LogSim.SuspendLayout()
        Me.Grbsimulazione.SuspendLayout()
        CType(Me.Ledsimoff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ledsimon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrbMonitor.SuspendLayout()
        CType(Me.Ledmonoff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ledmonon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6_Info.SuspendLayout()
        Me.Grbinfodevice.SuspendLayout()
        Me.Grbinfodeviceonlyread.SuspendLayout()
        Me.BoxTrasmettitore.SuspendLayout()
        Me.BoxOpzioni.SuspendLayout()
        Me.BoxStrumenti.SuspendLayout()
        CType(Me.btnAggusb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BoxFunzioni.SuspendLayout()
        Me.Groupcom.SuspendLayout()
        CType(Me.LedRedevoplatevmx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedRedevmsetevmx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ledevmsetevmx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ledevoplatevmx, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl_EvominiX
        '
        Me.TabControl_EvominiX.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl_EvominiX.Controls.Add(Me.TabPage1_Sensore)
        Me.TabControl_EvominiX.Controls.Add(Me.TabPage2_Range)
        Me.TabControl_EvominiX.Controls.Add(Me.TabPage3_Errori)
        Me.TabControl_EvominiX.Controls.Add(Me.TabPage4_Correzione)
        Me.TabControl_EvominiX.Controls.Add(Me.TabPage5_LogSim)
        Me.TabControl_EvominiX.Controls.Add(Me.TabPage6_Info)
        Me.TabControl_EvominiX.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl_EvominiX.Location = New System.Drawing.Point(11, 101)
        Me.TabControl_EvominiX.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl_EvominiX.Name = "TabControl_EvominiX"
        Me.TabControl_EvominiX.SelectedIndex = 0
        Me.TabControl_EvominiX.Size = New System.Drawing.Size(758, 428)
        Me.TabControl_EvominiX.TabIndex = 0
        '
        'TabPage1_Sensore
        '
        Me.TabPage1_Sensore.Controls.Add(Me.LblResmark)
        Me.TabPage1_Sensore.Controls.Add(Me.Imgres)
        Me.TabPage1_Sensore.Controls.Add(Me.GrbConfiginput)
        Me.TabPage1_Sensore.Controls.Add(Me.GrpCollegamenti)
        Me.TabPage1_Sensore.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1_Sensore.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage1_Sensore.Name = "TabPage1_Sensore"
        Me.TabPage1_Sensore.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage1_Sensore.Size = New System.Drawing.Size(750, 397)
        Me.TabPage1_Sensore.TabIndex = 0
        Me.TabPage1_Sensore.Text = "Sensore"
        Me.TabPage1_Sensore.UseVisualStyleBackColor = True
        '
        'LblResmark
        '
        Me.LblResmark.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblResmark.Location = New System.Drawing.Point(562, 263)
        Me.LblResmark.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblResmark.Name = "LblResmark"
        Me.LblResmark.Size = New System.Drawing.Size(179, 80)
        Me.LblResmark.TabIndex = 36
        Me.LblResmark.Text = "Impostare il valore di calibrazione indicato sulla sonda di temperatura"
        Me.LblResmark.Visible = False
        '
        'Imgres
        '
        Me.Imgres.Image = CType(resources.GetObject("Imgres.Image"), System.Drawing.Image)
        Me.Imgres.Location = New System.Drawing.Point(488, 189)
        Me.Imgres.Name = "Imgres"
        Me.Imgres.Size = New System.Drawing.Size(67, 183)
        Me.Imgres.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Imgres.TabIndex = 35
        Me.Imgres.TabStop = False
        Me.Imgres.Visible = False
        '
        'GrbConfiginput
        '
        Me.GrbConfiginput.Controls.Add(Me.LblRescavoMax)
        Me.GrbConfiginput.Controls.Add(Me.LblRescavo)
        Me.GrbConfiginput.Controls.Add(Me.TxtRescav)
        Me.GrbConfiginput.Controls.Add(Me.LblRes0gradi)
        Me.GrbConfiginput.Controls.Add(Me.LlblResohm0gradi)
        Me.GrbConfiginput.Controls.Add(Me.LblResohm)
        Me.GrbConfiginput.Controls.Add(Me.TxtRes)
        Me.GrbConfiginput.Controls.Add(Me.Lblsens)
        Me.GrbConfiginput.Controls.Add(Me.CmbSensortype)
        Me.GrbConfiginput.Controls.Add(Me.Lblcoll)
        Me.GrbConfiginput.Controls.Add(Me.CmbSensorwire)
        Me.GrbConfiginput.Location = New System.Drawing.Point(17, 25)
        Me.GrbConfiginput.Name = "GrbConfiginput"
        Me.GrbConfiginput.Size = New System.Drawing.Size(717, 138)
        Me.GrbConfiginput.TabIndex = 35
        Me.GrbConfiginput.TabStop = False
        Me.GrbConfiginput.Text = "Configurazione ingresso"
        '
        'LblRescavoMax
        '
        Me.LblRescavoMax.AutoSize = True
        Me.LblRescavoMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRescavoMax.Location = New System.Drawing.Point(560, 85)
        Me.LblRescavoMax.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblRescavoMax.Name = "LblRescavoMax"
        Me.LblRescavoMax.Size = New System.Drawing.Size(63, 16)
        Me.LblRescavoMax.TabIndex = 24
        Me.LblRescavoMax.Text = "Max 40 Ω"
        Me.LblRescavoMax.Visible = False
        '
        'LblRescavo
        '
        Me.LblRescavo.AutoSize = True
        Me.LblRescavo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRescavo.Location = New System.Drawing.Point(553, 32)
        Me.LblRescavo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblRescavo.Name = "LblRescavo"
        Me.LblRescavo.Size = New System.Drawing.Size(144, 18)
        Me.LblRescavo.TabIndex = 23
        Me.LblRescavo.Text = "Resistenza cavo (Ω)"
        Me.ToolTip1.SetToolTip(Me.LblRescavo, "0÷40 Ω")
        Me.LblRescavo.Visible = False
        '
        'TxtRescav
        '
        Me.TxtRescav.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRescav.Location = New System.Drawing.Point(556, 56)
        Me.TxtRescav.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRescav.MaxLength = 5
        Me.TxtRescav.Name = "TxtRescav"
        Me.TxtRescav.Size = New System.Drawing.Size(123, 24)
        Me.TxtRescav.TabIndex = 4
        Me.TxtRescav.Text = "0"
        Me.TxtRescav.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TxtRescav, "0÷40 Ω")
        Me.TxtRescav.Visible = False
        '
        'LblRes0gradi
        '
        Me.LblRes0gradi.AutoSize = True
        Me.LblRes0gradi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRes0gradi.Location = New System.Drawing.Point(253, 104)
        Me.LblRes0gradi.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblRes0gradi.Name = "LblRes0gradi"
        Me.LblRes0gradi.Size = New System.Drawing.Size(108, 16)
        Me.LblRes0gradi.TabIndex = 21
        Me.LblRes0gradi.Text = "(99.00 - 101.00 Ω)"
        '
        'LlblResohm0gradi
        '
        Me.LlblResohm0gradi.AutoSize = True
        Me.LlblResohm0gradi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LlblResohm0gradi.Location = New System.Drawing.Point(255, 84)
        Me.LlblResohm0gradi.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LlblResohm0gradi.Name = "LlblResohm0gradi"
        Me.LlblResohm0gradi.Size = New System.Drawing.Size(109, 16)
        Me.LlblResohm0gradi.TabIndex = 20
        Me.LlblResohm0gradi.Text = "Resistenza a 0°C"
        '
        'LblResohm
        '
        Me.LblResohm.AutoSize = True
        Me.LblResohm.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblResohm.Location = New System.Drawing.Point(248, 32)
        Me.LblResohm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblResohm.Name = "LblResohm"
        Me.LblResohm.Size = New System.Drawing.Size(108, 18)
        Me.LblResohm.TabIndex = 19
        Me.LblResohm.Text = "Resistenza (Ω)"
        '
        'TxtRes
        '
        Me.TxtRes.BackColor = System.Drawing.SystemColors.Window
        Me.TxtRes.Location = New System.Drawing.Point(251, 56)
        Me.TxtRes.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtRes.MaxLength = 8
        Me.TxtRes.Name = "TxtRes"
        Me.TxtRes.Size = New System.Drawing.Size(123, 24)
        Me.TxtRes.TabIndex = 2
        Me.TxtRes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lblsens
        '
        Me.Lblsens.AutoSize = True
        Me.Lblsens.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblsens.Location = New System.Drawing.Point(21, 32)
        Me.Lblsens.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblsens.Name = "Lblsens"
        Me.Lblsens.Size = New System.Drawing.Size(118, 18)
        Me.Lblsens.TabIndex = 17
        Me.Lblsens.Text = "Cambio sensore"
        '
        'CmbSensortype
        '
        Me.CmbSensortype.FormattingEnabled = True
        Me.CmbSensortype.Items.AddRange(New Object() {"Pt100 (α=0.003850)", "Pt1000 (α=0.003850)"})
        Me.CmbSensortype.Location = New System.Drawing.Point(24, 54)
        Me.CmbSensortype.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbSensortype.Name = "CmbSensortype"
        Me.CmbSensortype.Size = New System.Drawing.Size(166, 26)
        Me.CmbSensortype.TabIndex = 1
        '
        'Lblcoll
        '
        Me.Lblcoll.AutoSize = True
        Me.Lblcoll.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblcoll.Location = New System.Drawing.Point(419, 32)
        Me.Lblcoll.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblcoll.Name = "Lblcoll"
        Me.Lblcoll.Size = New System.Drawing.Size(100, 18)
        Me.Lblcoll.TabIndex = 13
        Me.Lblcoll.Text = "Collegamento"
        '
        'CmbSensorwire
        '
        Me.CmbSensorwire.FormattingEnabled = True
        Me.CmbSensorwire.ItemHeight = 18
        Me.CmbSensorwire.Items.AddRange(New Object() {"RTD 2 wire", "RTD 3 wire", "RTD 4 wire"})
        Me.CmbSensorwire.Location = New System.Drawing.Point(416, 54)
        Me.CmbSensorwire.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbSensorwire.Name = "CmbSensorwire"
        Me.CmbSensorwire.Size = New System.Drawing.Size(103, 26)
        Me.CmbSensorwire.TabIndex = 3
        '
        'GrpCollegamenti
        '
        Me.GrpCollegamenti.Controls.Add(Me.Lblconnettore)
        Me.GrpCollegamenti.Controls.Add(Me.Picture4W)
        Me.GrpCollegamenti.Controls.Add(Me.Picture2W)
        Me.GrpCollegamenti.Controls.Add(Me.Picture3W)
        Me.GrpCollegamenti.Location = New System.Drawing.Point(18, 187)
        Me.GrpCollegamenti.Margin = New System.Windows.Forms.Padding(4)
        Me.GrpCollegamenti.Name = "GrpCollegamenti"
        Me.GrpCollegamenti.Padding = New System.Windows.Forms.Padding(4)
        Me.GrpCollegamenti.Size = New System.Drawing.Size(460, 185)
        Me.GrpCollegamenti.TabIndex = 34
        Me.GrpCollegamenti.TabStop = False
        Me.GrpCollegamenti.Text = "Schema di connessione"
        '
        'Lblconnettore
        '
        Me.Lblconnettore.AutoSize = True
        Me.Lblconnettore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblconnettore.Location = New System.Drawing.Point(301, 146)
        Me.Lblconnettore.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblconnettore.Name = "Lblconnettore"
        Me.Lblconnettore.Size = New System.Drawing.Size(158, 16)
        Me.Lblconnettore.TabIndex = 34
        Me.Lblconnettore.Text = "Connetttore M12 femmina"
        '
        'Picture4W
        '
        Me.Picture4W.Image = CType(resources.GetObject("Picture4W.Image"), System.Drawing.Image)
        Me.Picture4W.Location = New System.Drawing.Point(8, 40)
        Me.Picture4W.Margin = New System.Windows.Forms.Padding(4)
        Me.Picture4W.Name = "Picture4W"
        Me.Picture4W.Size = New System.Drawing.Size(288, 122)
        Me.Picture4W.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture4W.TabIndex = 33
        Me.Picture4W.TabStop = False
        Me.Picture4W.Visible = False
        '
        'Picture2W
        '
        Me.Picture2W.Image = CType(resources.GetObject("Picture2W.Image"), System.Drawing.Image)
        Me.Picture2W.Location = New System.Drawing.Point(55, 34)
        Me.Picture2W.Margin = New System.Windows.Forms.Padding(4)
        Me.Picture2W.Name = "Picture2W"
        Me.Picture2W.Size = New System.Drawing.Size(189, 122)
        Me.Picture2W.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture2W.TabIndex = 31
        Me.Picture2W.TabStop = False
        Me.Picture2W.Visible = False
        '
        'Picture3W
        '
        Me.Picture3W.Image = CType(resources.GetObject("Picture3W.Image"), System.Drawing.Image)
        Me.Picture3W.Location = New System.Drawing.Point(25, 40)
        Me.Picture3W.Margin = New System.Windows.Forms.Padding(4)
        Me.Picture3W.Name = "Picture3W"
        Me.Picture3W.Size = New System.Drawing.Size(247, 122)
        Me.Picture3W.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Picture3W.TabIndex = 32
        Me.Picture3W.TabStop = False
        Me.Picture3W.Visible = False
        '
        'TabPage2_Range
        '
        Me.TabPage2_Range.Controls.Add(Me.Grbfiltro)
        Me.TabPage2_Range.Controls.Add(Me.Grbconnout)
        Me.TabPage2_Range.Controls.Add(Me.Grbrange)
        Me.TabPage2_Range.Location = New System.Drawing.Point(4, 27)
        Me.TabPage2_Range.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage2_Range.Name = "TabPage2_Range"
        Me.TabPage2_Range.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage2_Range.Size = New System.Drawing.Size(750, 397)
        Me.TabPage2_Range.TabIndex = 1
        Me.TabPage2_Range.Text = "Range di misura"
        Me.TabPage2_Range.UseVisualStyleBackColor = True
        '
        'Grbfiltro
        '
        Me.Grbfiltro.Controls.Add(Me.cmbfilter)
        Me.Grbfiltro.Controls.Add(Me.Label16)
        Me.Grbfiltro.Location = New System.Drawing.Point(519, 26)
        Me.Grbfiltro.Name = "Grbfiltro"
        Me.Grbfiltro.Size = New System.Drawing.Size(191, 167)
        Me.Grbfiltro.TabIndex = 34
        Me.Grbfiltro.TabStop = False
        Me.Grbfiltro.Text = "Filtro"
        '
        'cmbfilter
        '
        Me.cmbfilter.FormattingEnabled = True
        Me.cmbfilter.Items.AddRange(New Object() {"0.4", "1.0", "1.3", "1.9", "2.4", "3.7", "4.7", "7.2", "9.4"})
        Me.cmbfilter.Location = New System.Drawing.Point(28, 64)
        Me.cmbfilter.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbfilter.Name = "cmbfilter"
        Me.cmbfilter.Size = New System.Drawing.Size(78, 26)
        Me.cmbfilter.TabIndex = 7
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(124, 71)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(17, 20)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "s"
        '
        'Grbconnout
        '
        Me.Grbconnout.Controls.Add(Me.GroupBox2)
        Me.Grbconnout.Controls.Add(Me.PictureoutENG)
        Me.Grbconnout.Controls.Add(Me.pictureoutITA)
        Me.Grbconnout.Location = New System.Drawing.Point(36, 212)
        Me.Grbconnout.Name = "Grbconnout"
        Me.Grbconnout.Size = New System.Drawing.Size(674, 166)
        Me.Grbconnout.TabIndex = 33
        Me.Grbconnout.TabStop = False
        Me.Grbconnout.Text = "Connessione Uscita"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.txtHoutinv)
        Me.GroupBox2.Controls.Add(Me.Lowoutma)
        Me.GroupBox2.Controls.Add(Me.checkOutinv)
        Me.GroupBox2.Controls.Add(Me.Highoutma)
        Me.GroupBox2.Controls.Add(Me.txtLoutinv)
        Me.GroupBox2.Location = New System.Drawing.Point(414, 21)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(209, 129)
        Me.GroupBox2.TabIndex = 37
        Me.GroupBox2.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(163, 52)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(30, 18)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "mA"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(163, 98)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(30, 18)
        Me.Label23.TabIndex = 19
        Me.Label23.Text = "mA"
        '
        'txtHoutinv
        '
        Me.txtHoutinv.Location = New System.Drawing.Point(111, 94)
        Me.txtHoutinv.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHoutinv.Name = "txtHoutinv"
        Me.txtHoutinv.ReadOnly = True
        Me.txtHoutinv.Size = New System.Drawing.Size(44, 24)
        Me.txtHoutinv.TabIndex = 7
        Me.txtHoutinv.TabStop = False
        Me.txtHoutinv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lowoutma
        '
        Me.Lowoutma.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lowoutma.Location = New System.Drawing.Point(4, 52)
        Me.Lowoutma.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lowoutma.Name = "Lowoutma"
        Me.Lowoutma.Size = New System.Drawing.Size(103, 18)
        Me.Lowoutma.TabIndex = 10
        Me.Lowoutma.Text = "Valore basso"
        '
        'checkOutinv
        '
        Me.checkOutinv.AutoSize = True
        Me.checkOutinv.Location = New System.Drawing.Point(42, 15)
        Me.checkOutinv.Margin = New System.Windows.Forms.Padding(4)
        Me.checkOutinv.Name = "checkOutinv"
        Me.checkOutinv.Size = New System.Drawing.Size(126, 22)
        Me.checkOutinv.TabIndex = 8
        Me.checkOutinv.Text = "Output Inverted"
        Me.checkOutinv.UseVisualStyleBackColor = True
        '
        'Highoutma
        '
        Me.Highoutma.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Highoutma.Location = New System.Drawing.Point(7, 98)
        Me.Highoutma.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Highoutma.Name = "Highoutma"
        Me.Highoutma.Size = New System.Drawing.Size(100, 18)
        Me.Highoutma.TabIndex = 9
        Me.Highoutma.Text = "Valore alto"
        '
        'txtLoutinv
        '
        Me.txtLoutinv.Location = New System.Drawing.Point(111, 50)
        Me.txtLoutinv.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLoutinv.Name = "txtLoutinv"
        Me.txtLoutinv.ReadOnly = True
        Me.txtLoutinv.Size = New System.Drawing.Size(44, 24)
        Me.txtLoutinv.TabIndex = 8
        Me.txtLoutinv.TabStop = False
        Me.txtLoutinv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureoutENG
        '
        Me.PictureoutENG.Image = CType(resources.GetObject("PictureoutENG.Image"), System.Drawing.Image)
        Me.PictureoutENG.Location = New System.Drawing.Point(32, 30)
        Me.PictureoutENG.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureoutENG.Name = "PictureoutENG"
        Me.PictureoutENG.Size = New System.Drawing.Size(283, 125)
        Me.PictureoutENG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureoutENG.TabIndex = 35
        Me.PictureoutENG.TabStop = False
        Me.PictureoutENG.Visible = False
        '
        'pictureoutITA
        '
        Me.pictureoutITA.Image = CType(resources.GetObject("pictureoutITA.Image"), System.Drawing.Image)
        Me.pictureoutITA.Location = New System.Drawing.Point(32, 30)
        Me.pictureoutITA.Margin = New System.Windows.Forms.Padding(4)
        Me.pictureoutITA.Name = "pictureoutITA"
        Me.pictureoutITA.Size = New System.Drawing.Size(276, 125)
        Me.pictureoutITA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pictureoutITA.TabIndex = 34
        Me.pictureoutITA.TabStop = False
        Me.pictureoutITA.Visible = False
        '
        'Grbrange
        '
        Me.Grbrange.Controls.Add(Me.Lblspanmin)
        Me.Grbrange.Controls.Add(Me.LblRangeEvmx)
        Me.Grbrange.Controls.Add(Me.RedLedrangeevmX)
        Me.Grbrange.Controls.Add(Me.LblC_3)
        Me.Grbrange.Controls.Add(Me.LblC_4)
        Me.Grbrange.Controls.Add(Me.LblC_1)
        Me.Grbrange.Controls.Add(Me.LblC_2)
        Me.Grbrange.Controls.Add(Me.LblLimitHighmax)
        Me.Grbrange.Controls.Add(Me.TxtHlimitlock)
        Me.Grbrange.Controls.Add(Me.LblLimitHigh)
        Me.Grbrange.Controls.Add(Me.txtHlimit)
        Me.Grbrange.Controls.Add(Me.TxtLlimitlock)
        Me.Grbrange.Controls.Add(Me.txtLlimit)
        Me.Grbrange.Controls.Add(Me.LblLimitLowmax)
        Me.Grbrange.Controls.Add(Me.LblLimitLow)
        Me.Grbrange.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grbrange.Location = New System.Drawing.Point(36, 26)
        Me.Grbrange.Margin = New System.Windows.Forms.Padding(4)
        Me.Grbrange.Name = "Grbrange"
        Me.Grbrange.Padding = New System.Windows.Forms.Padding(4)
        Me.Grbrange.Size = New System.Drawing.Size(441, 167)
        Me.Grbrange.TabIndex = 32
        Me.Grbrange.TabStop = False
        Me.Grbrange.Text = "Range"
        '
        'Lblspanmin
        '
        Me.Lblspanmin.AutoSize = True
        Me.Lblspanmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblspanmin.Location = New System.Drawing.Point(10, 147)
        Me.Lblspanmin.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblspanmin.Name = "Lblspanmin"
        Me.Lblspanmin.Size = New System.Drawing.Size(111, 15)
        Me.Lblspanmin.TabIndex = 78
        Me.Lblspanmin.Text = "Span minimo 20°C"
        '
        'LblRangeEvmx
        '
        Me.LblRangeEvmx.AutoSize = True
        Me.LblRangeEvmx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRangeEvmx.Location = New System.Drawing.Point(37, 27)
        Me.LblRangeEvmx.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblRangeEvmx.Name = "LblRangeEvmx"
        Me.LblRangeEvmx.Size = New System.Drawing.Size(67, 15)
        Me.LblRangeEvmx.TabIndex = 77
        Me.LblRangeEvmx.Text = "Attenzione!"
        Me.LblRangeEvmx.Visible = False
        '
        'RedLedrangeevmX
        '
        Me.RedLedrangeevmX.Image = CType(resources.GetObject("RedLedrangeevmX.Image"), System.Drawing.Image)
        Me.RedLedrangeevmX.Location = New System.Drawing.Point(16, 27)
        Me.RedLedrangeevmX.Name = "RedLedrangeevmX"
        Me.RedLedrangeevmX.Size = New System.Drawing.Size(15, 15)
        Me.RedLedrangeevmX.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.RedLedrangeevmX.TabIndex = 76
        Me.RedLedrangeevmX.TabStop = False
        Me.RedLedrangeevmX.Visible = False
        '
        'LblC_3
        '
        Me.LblC_3.AutoSize = True
        Me.LblC_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_3.Location = New System.Drawing.Point(111, 129)
        Me.LblC_3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblC_3.Name = "LblC_3"
        Me.LblC_3.Size = New System.Drawing.Size(20, 15)
        Me.LblC_3.TabIndex = 24
        Me.LblC_3.Text = "°C"
        '
        'LblC_4
        '
        Me.LblC_4.AutoSize = True
        Me.LblC_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_4.Location = New System.Drawing.Point(383, 129)
        Me.LblC_4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblC_4.Name = "LblC_4"
        Me.LblC_4.Size = New System.Drawing.Size(20, 15)
        Me.LblC_4.TabIndex = 23
        Me.LblC_4.Text = "°C"
        '
        'LblC_1
        '
        Me.LblC_1.AutoSize = True
        Me.LblC_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_1.Location = New System.Drawing.Point(112, 78)
        Me.LblC_1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblC_1.Name = "LblC_1"
        Me.LblC_1.Size = New System.Drawing.Size(25, 18)
        Me.LblC_1.TabIndex = 22
        Me.LblC_1.Text = "°C"
        '
        'LblC_2
        '
        Me.LblC_2.AutoSize = True
        Me.LblC_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblC_2.Location = New System.Drawing.Point(384, 78)
        Me.LblC_2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblC_2.Name = "LblC_2"
        Me.LblC_2.Size = New System.Drawing.Size(25, 18)
        Me.LblC_2.TabIndex = 21
        Me.LblC_2.Text = "°C"
        '
        'LblLimitHighmax
        '
        Me.LblLimitHighmax.AutoSize = True
        Me.LblLimitHighmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimitHighmax.Location = New System.Drawing.Point(285, 107)
        Me.LblLimitHighmax.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLimitHighmax.Name = "LblLimitHighmax"
        Me.LblLimitHighmax.Size = New System.Drawing.Size(71, 15)
        Me.LblLimitHighmax.TabIndex = 15
        Me.LblLimitHighmax.Text = "Upper Limit"
        '
        'TxtHlimitlock
        '
        Me.TxtHlimitlock.BackColor = System.Drawing.SystemColors.Window
        Me.TxtHlimitlock.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtHlimitlock.Enabled = False
        Me.TxtHlimitlock.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TxtHlimitlock.Location = New System.Drawing.Point(288, 130)
        Me.TxtHlimitlock.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHlimitlock.Name = "TxtHlimitlock"
        Me.TxtHlimitlock.Size = New System.Drawing.Size(91, 16)
        Me.TxtHlimitlock.TabIndex = 13
        Me.TxtHlimitlock.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblLimitHigh
        '
        Me.LblLimitHigh.AutoSize = True
        Me.LblLimitHigh.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimitHigh.Location = New System.Drawing.Point(278, 51)
        Me.LblLimitHigh.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLimitHigh.Name = "LblLimitHigh"
        Me.LblLimitHigh.Size = New System.Drawing.Size(116, 18)
        Me.LblLimitHigh.TabIndex = 5
        Me.LblLimitHigh.Text = "Valore massimo"
        '
        'txtHlimit
        '
        Me.txtHlimit.BackColor = System.Drawing.SystemColors.Window
        Me.txtHlimit.Location = New System.Drawing.Point(288, 75)
        Me.txtHlimit.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHlimit.MaxLength = 9
        Me.txtHlimit.Name = "txtHlimit"
        Me.txtHlimit.Size = New System.Drawing.Size(91, 24)
        Me.txtHlimit.TabIndex = 6
        Me.txtHlimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtLlimitlock
        '
        Me.TxtLlimitlock.BackColor = System.Drawing.SystemColors.Window
        Me.TxtLlimitlock.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtLlimitlock.Enabled = False
        Me.TxtLlimitlock.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TxtLlimitlock.Location = New System.Drawing.Point(16, 130)
        Me.TxtLlimitlock.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtLlimitlock.Name = "TxtLlimitlock"
        Me.TxtLlimitlock.Size = New System.Drawing.Size(91, 16)
        Me.TxtLlimitlock.TabIndex = 14
        Me.TxtLlimitlock.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLlimit
        '
        Me.txtLlimit.BackColor = System.Drawing.SystemColors.Window
        Me.txtLlimit.Location = New System.Drawing.Point(16, 75)
        Me.txtLlimit.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLlimit.MaxLength = 9
        Me.txtLlimit.Name = "txtLlimit"
        Me.txtLlimit.Size = New System.Drawing.Size(91, 24)
        Me.txtLlimit.TabIndex = 5
        Me.txtLlimit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblLimitLowmax
        '
        Me.LblLimitLowmax.AutoSize = True
        Me.LblLimitLowmax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimitLowmax.Location = New System.Drawing.Point(10, 107)
        Me.LblLimitLowmax.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLimitLowmax.Name = "LblLimitLowmax"
        Me.LblLimitLowmax.Size = New System.Drawing.Size(71, 15)
        Me.LblLimitLowmax.TabIndex = 16
        Me.LblLimitLowmax.Text = "Lower Limit"
        '
        'LblLimitLow
        '
        Me.LblLimitLow.AutoSize = True
        Me.LblLimitLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLimitLow.Location = New System.Drawing.Point(9, 51)
        Me.LblLimitLow.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLimitLow.Name = "LblLimitLow"
        Me.LblLimitLow.Size = New System.Drawing.Size(103, 18)
        Me.LblLimitLow.TabIndex = 6
        Me.LblLimitLow.Text = "Valore minimo"
        '
        'TabPage3_Errori
        '
        Me.TabPage3_Errori.Controls.Add(Me.Grbmonitoraggioerr)
        Me.TabPage3_Errori.Location = New System.Drawing.Point(4, 27)
        Me.TabPage3_Errori.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPage3_Errori.Name = "TabPage3_Errori"
        Me.TabPage3_Errori.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPage3_Errori.Size = New System.Drawing.Size(750, 397)
        Me.TabPage3_Errori.TabIndex = 2
        Me.TabPage3_Errori.Text = "Monitoraggio errori"
        Me.TabPage3_Errori.UseVisualStyleBackColor = True
        '
        'Grbmonitoraggioerr
        '
        Me.Grbmonitoraggioerr.Controls.Add(Me.Grbsensorerotto)
        Me.Grbmonitoraggioerr.Controls.Add(Me.GrbCC)
        Me.Grbmonitoraggioerr.Location = New System.Drawing.Point(36, 29)
        Me.Grbmonitoraggioerr.Name = "Grbmonitoraggioerr"
        Me.Grbmonitoraggioerr.Size = New System.Drawing.Size(678, 334)
        Me.Grbmonitoraggioerr.TabIndex = 36
        Me.Grbmonitoraggioerr.TabStop = False
        Me.Grbmonitoraggioerr.Text = "Monitoraggio errori"
        '
        'Grbsensorerotto
        '
        Me.Grbsensorerotto.Controls.Add(Me.ChkMaxRotturaSens)
        Me.Grbsensorerotto.Controls.Add(Me.ChkMinRotturaSens)
        Me.Grbsensorerotto.Controls.Add(Me.CheckSensorbreak)
        Me.Grbsensorerotto.Controls.Add(Me.TxtSensorbreak)
        Me.Grbsensorerotto.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grbsensorerotto.Location = New System.Drawing.Point(30, 81)
        Me.Grbsensorerotto.Margin = New System.Windows.Forms.Padding(4)
        Me.Grbsensorerotto.Name = "Grbsensorerotto"
        Me.Grbsensorerotto.Padding = New System.Windows.Forms.Padding(4)
        Me.Grbsensorerotto.Size = New System.Drawing.Size(250, 150)
        Me.Grbsensorerotto.TabIndex = 29
        Me.Grbsensorerotto.TabStop = False
        Me.Grbsensorerotto.Text = "Rottura sensore"
        '
        'ChkMaxRotturaSens
        '
        Me.ChkMaxRotturaSens.AutoSize = True
        Me.ChkMaxRotturaSens.Location = New System.Drawing.Point(32, 102)
        Me.ChkMaxRotturaSens.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkMaxRotturaSens.Name = "ChkMaxRotturaSens"
        Me.ChkMaxRotturaSens.Size = New System.Drawing.Size(183, 22)
        Me.ChkMaxRotturaSens.TabIndex = 10
        Me.ChkMaxRotturaSens.Text = "Limite superiore >21mA"
        Me.ChkMaxRotturaSens.UseVisualStyleBackColor = True
        '
        'ChkMinRotturaSens
        '
        Me.ChkMinRotturaSens.AutoSize = True
        Me.ChkMinRotturaSens.Location = New System.Drawing.Point(32, 48)
        Me.ChkMinRotturaSens.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkMinRotturaSens.Name = "ChkMinRotturaSens"
        Me.ChkMinRotturaSens.Size = New System.Drawing.Size(178, 22)
        Me.ChkMinRotturaSens.TabIndex = 9
        Me.ChkMinRotturaSens.Text = "Limite inferiore <3,6mA"
        Me.ChkMinRotturaSens.UseVisualStyleBackColor = True
        '
        'CheckSensorbreak
        '
        Me.CheckSensorbreak.AutoSize = True
        Me.CheckSensorbreak.Checked = True
        Me.CheckSensorbreak.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckSensorbreak.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckSensorbreak.Location = New System.Drawing.Point(12, 21)
        Me.CheckSensorbreak.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckSensorbreak.Name = "CheckSensorbreak"
        Me.CheckSensorbreak.Size = New System.Drawing.Size(89, 17)
        Me.CheckSensorbreak.TabIndex = 11
        Me.CheckSensorbreak.Text = "Sensor break"
        Me.CheckSensorbreak.UseVisualStyleBackColor = True
        Me.CheckSensorbreak.Visible = False
        '
        'TxtSensorbreak
        '
        Me.TxtSensorbreak.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSensorbreak.Location = New System.Drawing.Point(109, 17)
        Me.TxtSensorbreak.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSensorbreak.Name = "TxtSensorbreak"
        Me.TxtSensorbreak.Size = New System.Drawing.Size(83, 20)
        Me.TxtSensorbreak.TabIndex = 7
        Me.TxtSensorbreak.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtSensorbreak.Visible = False
        '
        'GrbCC
        '
        Me.GrbCC.Controls.Add(Me.ChkMaxCCSens)
        Me.GrbCC.Controls.Add(Me.ChkMinCCSens)
        Me.GrbCC.Controls.Add(Me.checkSensorsc)
        Me.GrbCC.Controls.Add(Me.TxtSensorsc)
        Me.GrbCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrbCC.Location = New System.Drawing.Point(394, 81)
        Me.GrbCC.Margin = New System.Windows.Forms.Padding(4)
        Me.GrbCC.Name = "GrbCC"
        Me.GrbCC.Padding = New System.Windows.Forms.Padding(4)
        Me.GrbCC.Size = New System.Drawing.Size(250, 150)
        Me.GrbCC.TabIndex = 28
        Me.GrbCC.TabStop = False
        Me.GrbCC.Text = "Corto circuito sensore"
        '
        'ChkMaxCCSens
        '
        Me.ChkMaxCCSens.AutoSize = True
        Me.ChkMaxCCSens.Location = New System.Drawing.Point(27, 102)
        Me.ChkMaxCCSens.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkMaxCCSens.Name = "ChkMaxCCSens"
        Me.ChkMaxCCSens.Size = New System.Drawing.Size(183, 22)
        Me.ChkMaxCCSens.TabIndex = 12
        Me.ChkMaxCCSens.Text = "Limite superiore >21mA"
        Me.ChkMaxCCSens.UseVisualStyleBackColor = True
        '
        'ChkMinCCSens
        '
        Me.ChkMinCCSens.AutoSize = True
        Me.ChkMinCCSens.Location = New System.Drawing.Point(27, 48)
        Me.ChkMinCCSens.Margin = New System.Windows.Forms.Padding(4)
        Me.ChkMinCCSens.Name = "ChkMinCCSens"
        Me.ChkMinCCSens.Size = New System.Drawing.Size(178, 22)
        Me.ChkMinCCSens.TabIndex = 11
        Me.ChkMinCCSens.Text = "Limite inferiore <3,6mA"
        Me.ChkMinCCSens.UseVisualStyleBackColor = True
        '
        'checkSensorsc
        '
        Me.checkSensorsc.AutoSize = True
        Me.checkSensorsc.Checked = True
        Me.checkSensorsc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkSensorsc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkSensorsc.Location = New System.Drawing.Point(9, 21)
        Me.checkSensorsc.Margin = New System.Windows.Forms.Padding(4)
        Me.checkSensorsc.Name = "checkSensorsc"
        Me.checkSensorsc.Size = New System.Drawing.Size(116, 17)
        Me.checkSensorsc.TabIndex = 11
        Me.checkSensorsc.Text = "Sensor short circuit"
        Me.checkSensorsc.UseVisualStyleBackColor = True
        Me.checkSensorsc.Visible = False
        '
        'TxtSensorsc
        '
        Me.TxtSensorsc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSensorsc.Location = New System.Drawing.Point(138, 18)
        Me.TxtSensorsc.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSensorsc.Name = "TxtSensorsc"
        Me.TxtSensorsc.Size = New System.Drawing.Size(57, 20)
        Me.TxtSensorsc.TabIndex = 7
        Me.TxtSensorsc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TxtSensorsc.Visible = False
        '
        'TabPage4_Correzione
        '
        Me.TabPage4_Correzione.Controls.Add(Me.Grb_Moderr)
        Me.TabPage4_Correzione.Location = New System.Drawing.Point(4, 27)
        Me.TabPage4_Correzione.Name = "TabPage4_Correzione"
        Me.TabPage4_Correzione.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4_Correzione.Size = New System.Drawing.Size(750, 397)
        Me.TabPage4_Correzione.TabIndex = 3
        Me.TabPage4_Correzione.Text = "Correzione Errore"
        Me.TabPage4_Correzione.UseVisualStyleBackColor = True
        '
        'Grb_Moderr
        '
        Me.Grb_Moderr.Controls.Add(Me.PictureBox2)
        Me.Grb_Moderr.Controls.Add(Me.PictureBox1)
        Me.Grb_Moderr.Controls.Add(Me.RBtn_CorrErrSist)
        Me.Grb_Moderr.Controls.Add(Me.RBtn_CorrErrSens)
        Me.Grb_Moderr.Controls.Add(Me.RBtn_Nocorr)
        Me.Grb_Moderr.Controls.Add(Me.Grb_Correrr)
        Me.Grb_Moderr.Location = New System.Drawing.Point(15, 18)
        Me.Grb_Moderr.Name = "Grb_Moderr"
        Me.Grb_Moderr.Size = New System.Drawing.Size(714, 361)
        Me.Grb_Moderr.TabIndex = 0
        Me.Grb_Moderr.TabStop = False
        Me.Grb_Moderr.Text = "Modalità di correzione"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(612, 22)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(72, 85)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(359, 22)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(27, 84)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'RBtn_CorrErrSist
        '
        Me.RBtn_CorrErrSist.Location = New System.Drawing.Point(474, 31)
        Me.RBtn_CorrErrSist.Name = "RBtn_CorrErrSist"
        Me.RBtn_CorrErrSist.Size = New System.Drawing.Size(132, 66)
        Me.RBtn_CorrErrSist.TabIndex = 15
        Me.RBtn_CorrErrSist.Text = "Correzione errore sistema"
        Me.RBtn_CorrErrSist.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBtn_CorrErrSist.UseVisualStyleBackColor = True
        '
        'RBtn_CorrErrSens
        '
        Me.RBtn_CorrErrSens.Location = New System.Drawing.Point(224, 38)
        Me.RBtn_CorrErrSens.Name = "RBtn_CorrErrSens"
        Me.RBtn_CorrErrSens.Size = New System.Drawing.Size(125, 53)
        Me.RBtn_CorrErrSens.TabIndex = 14
        Me.RBtn_CorrErrSens.Text = "Correzione errore sensore"
        Me.RBtn_CorrErrSens.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBtn_CorrErrSens.UseVisualStyleBackColor = True
        '
        'RBtn_Nocorr
        '
        Me.RBtn_Nocorr.Location = New System.Drawing.Point(33, 41)
        Me.RBtn_Nocorr.Name = "RBtn_Nocorr"
        Me.RBtn_Nocorr.Size = New System.Drawing.Size(98, 47)
        Me.RBtn_Nocorr.TabIndex = 13
        Me.RBtn_Nocorr.Text = "Nessuna correzione"
        Me.RBtn_Nocorr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RBtn_Nocorr.UseVisualStyleBackColor = True
        '
        'Grb_Correrr
        '
        Me.Grb_Correrr.Controls.Add(Me.BtnReadMin)
        Me.Grb_Correrr.Controls.Add(Me.BtnReadMax)
        Me.Grb_Correrr.Controls.Add(Me.Lblunit_TL)
        Me.Grb_Correrr.Controls.Add(Me.TxtCorrErr_TL)
        Me.Grb_Correrr.Controls.Add(Me.Lblunit_TrefL)
        Me.Grb_Correrr.Controls.Add(Me.TxtCorrErr_TrefL)
        Me.Grb_Correrr.Controls.Add(Me.Lblunit_TH)
        Me.Grb_Correrr.Controls.Add(Me.TxtCorrErr_TH)
        Me.Grb_Correrr.Controls.Add(Me.Lblunit_TrefH)
        Me.Grb_Correrr.Controls.Add(Me.TxtCorrErr_TrefH)
        Me.Grb_Correrr.Controls.Add(Me.LblCorrErr_Maxcorr)
        Me.Grb_Correrr.Controls.Add(Me.LblCorrErr_TL)
        Me.Grb_Correrr.Controls.Add(Me.LblCorrErr_TrefL)
        Me.Grb_Correrr.Controls.Add(Me.LblCorrErr_TH)
        Me.Grb_Correrr.Controls.Add(Me.LblCorrErr_TrefH)
        Me.Grb_Correrr.Location = New System.Drawing.Point(33, 112)
        Me.Grb_Correrr.Name = "Grb_Correrr"
        Me.Grb_Correrr.Size = New System.Drawing.Size(651, 228)
        Me.Grb_Correrr.TabIndex = 1
        Me.Grb_Correrr.TabStop = False
        Me.Grb_Correrr.Text = "Correzione errore"
        '
        'BtnReadMin
        '
        Me.BtnReadMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReadMin.Location = New System.Drawing.Point(402, 156)
        Me.BtnReadMin.Name = "BtnReadMin"
        Me.BtnReadMin.Size = New System.Drawing.Size(85, 23)
        Me.BtnReadMin.TabIndex = 20
        Me.BtnReadMin.Text = "Misura"
        Me.BtnReadMin.UseVisualStyleBackColor = True
        '
        'BtnReadMax
        '
        Me.BtnReadMax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReadMax.Location = New System.Drawing.Point(402, 64)
        Me.BtnReadMax.Name = "BtnReadMax"
        Me.BtnReadMax.Size = New System.Drawing.Size(85, 23)
        Me.BtnReadMax.TabIndex = 17
        Me.BtnReadMax.Text = "Misura"
        Me.BtnReadMax.UseVisualStyleBackColor = True
        '
        'Lblunit_TL
        '
        Me.Lblunit_TL.AutoSize = True
        Me.Lblunit_TL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblunit_TL.Location = New System.Drawing.Point(596, 159)
        Me.Lblunit_TL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblunit_TL.Name = "Lblunit_TL"
        Me.Lblunit_TL.Size = New System.Drawing.Size(25, 18)
        Me.Lblunit_TL.TabIndex = 30
        Me.Lblunit_TL.Text = "°C"
        '
        'TxtCorrErr_TL
        '
        Me.TxtCorrErr_TL.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCorrErr_TL.Location = New System.Drawing.Point(497, 156)
        Me.TxtCorrErr_TL.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCorrErr_TL.MaxLength = 9
        Me.TxtCorrErr_TL.Name = "TxtCorrErr_TL"
        Me.TxtCorrErr_TL.Size = New System.Drawing.Size(91, 24)
        Me.TxtCorrErr_TL.TabIndex = 21
        Me.TxtCorrErr_TL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lblunit_TrefL
        '
        Me.Lblunit_TrefL.AutoSize = True
        Me.Lblunit_TrefL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblunit_TrefL.Location = New System.Drawing.Point(596, 120)
        Me.Lblunit_TrefL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblunit_TrefL.Name = "Lblunit_TrefL"
        Me.Lblunit_TrefL.Size = New System.Drawing.Size(25, 18)
        Me.Lblunit_TrefL.TabIndex = 28
        Me.Lblunit_TrefL.Text = "°C"
        '
        'TxtCorrErr_TrefL
        '
        Me.TxtCorrErr_TrefL.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCorrErr_TrefL.Location = New System.Drawing.Point(497, 117)
        Me.TxtCorrErr_TrefL.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCorrErr_TrefL.MaxLength = 9
        Me.TxtCorrErr_TrefL.Name = "TxtCorrErr_TrefL"
        Me.TxtCorrErr_TrefL.Size = New System.Drawing.Size(91, 24)
        Me.TxtCorrErr_TrefL.TabIndex = 19
        Me.TxtCorrErr_TrefL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lblunit_TH
        '
        Me.Lblunit_TH.AutoSize = True
        Me.Lblunit_TH.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblunit_TH.Location = New System.Drawing.Point(596, 66)
        Me.Lblunit_TH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblunit_TH.Name = "Lblunit_TH"
        Me.Lblunit_TH.Size = New System.Drawing.Size(25, 18)
        Me.Lblunit_TH.TabIndex = 26
        Me.Lblunit_TH.Text = "°C"
        '
        'TxtCorrErr_TH
        '
        Me.TxtCorrErr_TH.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCorrErr_TH.Location = New System.Drawing.Point(497, 63)
        Me.TxtCorrErr_TH.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCorrErr_TH.MaxLength = 9
        Me.TxtCorrErr_TH.Name = "TxtCorrErr_TH"
        Me.TxtCorrErr_TH.Size = New System.Drawing.Size(91, 24)
        Me.TxtCorrErr_TH.TabIndex = 18
        Me.TxtCorrErr_TH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lblunit_TrefH
        '
        Me.Lblunit_TrefH.AutoSize = True
        Me.Lblunit_TrefH.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblunit_TrefH.Location = New System.Drawing.Point(596, 27)
        Me.Lblunit_TrefH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblunit_TrefH.Name = "Lblunit_TrefH"
        Me.Lblunit_TrefH.Size = New System.Drawing.Size(25, 18)
        Me.Lblunit_TrefH.TabIndex = 24
        Me.Lblunit_TrefH.Text = "°C"
        '
        'TxtCorrErr_TrefH
        '
        Me.TxtCorrErr_TrefH.BackColor = System.Drawing.SystemColors.Window
        Me.TxtCorrErr_TrefH.Location = New System.Drawing.Point(497, 24)
        Me.TxtCorrErr_TrefH.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtCorrErr_TrefH.MaxLength = 9
        Me.TxtCorrErr_TrefH.Name = "TxtCorrErr_TrefH"
        Me.TxtCorrErr_TrefH.Size = New System.Drawing.Size(91, 24)
        Me.TxtCorrErr_TrefH.TabIndex = 16
        Me.TxtCorrErr_TrefH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblCorrErr_Maxcorr
        '
        Me.LblCorrErr_Maxcorr.AutoSize = True
        Me.LblCorrErr_Maxcorr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCorrErr_Maxcorr.Location = New System.Drawing.Point(29, 199)
        Me.LblCorrErr_Maxcorr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCorrErr_Maxcorr.Name = "LblCorrErr_Maxcorr"
        Me.LblCorrErr_Maxcorr.Size = New System.Drawing.Size(226, 16)
        Me.LblCorrErr_Maxcorr.TabIndex = 10
        Me.LblCorrErr_Maxcorr.Text = "Massima correzione permessa ± 5°C"
        '
        'LblCorrErr_TL
        '
        Me.LblCorrErr_TL.AutoSize = True
        Me.LblCorrErr_TL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCorrErr_TL.Location = New System.Drawing.Point(29, 156)
        Me.LblCorrErr_TL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCorrErr_TL.Name = "LblCorrErr_TL"
        Me.LblCorrErr_TL.Size = New System.Drawing.Size(234, 18)
        Me.LblCorrErr_TL.TabIndex = 9
        Me.LblCorrErr_TL.Text = "Temperatura misurata dal sensore"
        '
        'LblCorrErr_TrefL
        '
        Me.LblCorrErr_TrefL.AutoSize = True
        Me.LblCorrErr_TrefL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCorrErr_TrefL.Location = New System.Drawing.Point(29, 120)
        Me.LblCorrErr_TrefL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCorrErr_TrefL.Name = "LblCorrErr_TrefL"
        Me.LblCorrErr_TrefL.Size = New System.Drawing.Size(270, 18)
        Me.LblCorrErr_TrefL.TabIndex = 8
        Me.LblCorrErr_TrefL.Text = "Temperatura di riferimento valore basso"
        '
        'LblCorrErr_TH
        '
        Me.LblCorrErr_TH.AutoSize = True
        Me.LblCorrErr_TH.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCorrErr_TH.Location = New System.Drawing.Point(30, 66)
        Me.LblCorrErr_TH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCorrErr_TH.Name = "LblCorrErr_TH"
        Me.LblCorrErr_TH.Size = New System.Drawing.Size(234, 18)
        Me.LblCorrErr_TH.TabIndex = 7
        Me.LblCorrErr_TH.Text = "Temperatura misurata dal sensore"
        '
        'LblCorrErr_TrefH
        '
        Me.LblCorrErr_TrefH.AutoSize = True
        Me.LblCorrErr_TrefH.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCorrErr_TrefH.Location = New System.Drawing.Point(30, 30)
        Me.LblCorrErr_TrefH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblCorrErr_TrefH.Name = "LblCorrErr_TrefH"
        Me.LblCorrErr_TrefH.Size = New System.Drawing.Size(253, 18)
        Me.LblCorrErr_TrefH.TabIndex = 6
        Me.LblCorrErr_TrefH.Text = "Temperatura di riferimento valore alto"
        '
        'TabPage5_LogSim
        '
        Me.TabPage5_LogSim.Controls.Add(Me.Grbsimulazione)
        Me.TabPage5_LogSim.Controls.Add(Me.GrbMonitor)
        Me.TabPage5_LogSim.Location = New System.Drawing.Point(4, 27)
        Me.TabPage5_LogSim.Name = "TabPage5_LogSim"
        Me.TabPage5_LogSim.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5_LogSim.Size = New System.Drawing.Size(750, 397)
        Me.TabPage5_LogSim.TabIndex = 4
        Me.TabPage5_LogSim.Text = "Simulazione"
        Me.TabPage5_LogSim.UseVisualStyleBackColor = True
        '
        'Grbsimulazione
        '
        Me.Grbsimulazione.Controls.Add(Me.Ledsimoff)
        Me.Grbsimulazione.Controls.Add(Me.Ledsimon)
        Me.Grbsimulazione.Controls.Add(Me.BtnAggsim)
        Me.Grbsimulazione.Controls.Add(Me.Lblmexsim_2)
        Me.Grbsimulazione.Controls.Add(Me.Lblmexsim_1)
        Me.Grbsimulazione.Controls.Add(Me.BtnStopSim)
        Me.Grbsimulazione.Controls.Add(Me.BtnStartSim)
        Me.Grbsimulazione.Controls.Add(Me.Lblunitsimcorrente)
        Me.Grbsimulazione.Controls.Add(Me.LblSimcorrente)
        Me.Grbsimulazione.Controls.Add(Me.TxtSimcorrente)
        Me.Grbsimulazione.Location = New System.Drawing.Point(17, 8)
        Me.Grbsimulazione.Name = "Grbsimulazione"
        Me.Grbsimulazione.Size = New System.Drawing.Size(716, 138)
        Me.Grbsimulazione.TabIndex = 18
        Me.Grbsimulazione.TabStop = False
        Me.Grbsimulazione.Text = "Simulazione"
        '
        'Ledsimoff
        '
        Me.Ledsimoff.Image = CType(resources.GetObject("Ledsimoff.Image"), System.Drawing.Image)
        Me.Ledsimoff.Location = New System.Drawing.Point(530, 42)
        Me.Ledsimoff.Name = "Ledsimoff"
        Me.Ledsimoff.Size = New System.Drawing.Size(30, 30)
        Me.Ledsimoff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ledsimoff.TabIndex = 43
        Me.Ledsimoff.TabStop = False
        Me.Ledsimoff.Visible = False
        '
        'Ledsimon
        '
        Me.Ledsimon.Image = CType(resources.GetObject("Ledsimon.Image"), System.Drawing.Image)
        Me.Ledsimon.Location = New System.Drawing.Point(530, 42)
        Me.Ledsimon.Name = "Ledsimon"
        Me.Ledsimon.Size = New System.Drawing.Size(30, 30)
        Me.Ledsimon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ledsimon.TabIndex = 42
        Me.Ledsimon.TabStop = False
        Me.Ledsimon.Visible = False
        '
        'BtnAggsim
        '
        Me.BtnAggsim.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BtnAggsim.Location = New System.Drawing.Point(152, 39)
        Me.BtnAggsim.Name = "BtnAggsim"
        Me.BtnAggsim.Size = New System.Drawing.Size(91, 33)
        Me.BtnAggsim.TabIndex = 24
        Me.BtnAggsim.Text = "Aggiorna"
        Me.BtnAggsim.UseVisualStyleBackColor = False
        Me.BtnAggsim.Visible = False
        '
        'Lblmexsim_2
        '
        Me.Lblmexsim_2.AutoSize = True
        Me.Lblmexsim_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmexsim_2.ForeColor = System.Drawing.Color.Red
        Me.Lblmexsim_2.Location = New System.Drawing.Point(16, 114)
        Me.Lblmexsim_2.Name = "Lblmexsim_2"
        Me.Lblmexsim_2.Size = New System.Drawing.Size(674, 15)
        Me.Lblmexsim_2.TabIndex = 18
        Me.Lblmexsim_2.Text = "Questa funzione è disponibile solamente connettendo l'apposito adattatore. Consult" & _
    "are la guida per maggiori informazioni."
        '
        'Lblmexsim_1
        '
        Me.Lblmexsim_1.AutoSize = True
        Me.Lblmexsim_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmexsim_1.Location = New System.Drawing.Point(16, 92)
        Me.Lblmexsim_1.Name = "Lblmexsim_1"
        Me.Lblmexsim_1.Size = New System.Drawing.Size(485, 15)
        Me.Lblmexsim_1.TabIndex = 17
        Me.Lblmexsim_1.Text = "La simulazione termina automaticamente dopo 15 minuti se non fermata manualmente"
        '
        'BtnStopSim
        '
        Me.BtnStopSim.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BtnStopSim.BackgroundImage = CType(resources.GetObject("BtnStopSim.BackgroundImage"), System.Drawing.Image)
        Me.BtnStopSim.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnStopSim.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnStopSim.Location = New System.Drawing.Point(88, 29)
        Me.BtnStopSim.Name = "BtnStopSim"
        Me.BtnStopSim.Size = New System.Drawing.Size(50, 50)
        Me.BtnStopSim.TabIndex = 25
        Me.BtnStopSim.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnStopSim.UseVisualStyleBackColor = False
        Me.BtnStopSim.Visible = False
        '
        'BtnStartSim
        '
        Me.BtnStartSim.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BtnStartSim.BackgroundImage = CType(resources.GetObject("BtnStartSim.BackgroundImage"), System.Drawing.Image)
        Me.BtnStartSim.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnStartSim.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnStartSim.Location = New System.Drawing.Point(19, 29)
        Me.BtnStartSim.Name = "BtnStartSim"
        Me.BtnStartSim.Size = New System.Drawing.Size(50, 50)
        Me.BtnStartSim.TabIndex = 22
        Me.BtnStartSim.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnStartSim.UseVisualStyleBackColor = False
        '
        'Lblunitsimcorrente
        '
        Me.Lblunitsimcorrente.AutoSize = True
        Me.Lblunitsimcorrente.Location = New System.Drawing.Point(477, 47)
        Me.Lblunitsimcorrente.Name = "Lblunitsimcorrente"
        Me.Lblunitsimcorrente.Size = New System.Drawing.Size(30, 18)
        Me.Lblunitsimcorrente.TabIndex = 13
        Me.Lblunitsimcorrente.Text = "mA"
        '
        'LblSimcorrente
        '
        Me.LblSimcorrente.AutoSize = True
        Me.LblSimcorrente.Location = New System.Drawing.Point(252, 47)
        Me.LblSimcorrente.Name = "LblSimcorrente"
        Me.LblSimcorrente.Size = New System.Drawing.Size(129, 18)
        Me.LblSimcorrente.TabIndex = 12
        Me.LblSimcorrente.Text = "Corrente 4-20 mA:"
        '
        'TxtSimcorrente
        '
        Me.TxtSimcorrente.BackColor = System.Drawing.SystemColors.Window
        Me.TxtSimcorrente.Location = New System.Drawing.Point(398, 44)
        Me.TxtSimcorrente.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtSimcorrente.MaxLength = 6
        Me.TxtSimcorrente.Name = "TxtSimcorrente"
        Me.TxtSimcorrente.Size = New System.Drawing.Size(71, 24)
        Me.TxtSimcorrente.TabIndex = 23
        Me.TxtSimcorrente.Text = "12"
        Me.TxtSimcorrente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GrbMonitor
        '
        Me.GrbMonitor.Controls.Add(Me.btnMondatievmx)
        Me.GrbMonitor.Controls.Add(Me.Ledmonoff)
        Me.GrbMonitor.Controls.Add(Me.Ledmonon)
        Me.GrbMonitor.Controls.Add(Me.lblC_5)
        Me.GrbMonitor.Controls.Add(Me.Lblmexmon)
        Me.GrbMonitor.Controls.Add(Me.Lblloopcorrente)
        Me.GrbMonitor.Controls.Add(Me.Txtstato)
        Me.GrbMonitor.Controls.Add(Me.Lblstatomon)
        Me.GrbMonitor.Controls.Add(Me.Txtlooponline)
        Me.GrbMonitor.Controls.Add(Me.LblTemponline)
        Me.GrbMonitor.Controls.Add(Me.BtnReadTevmX)
        Me.GrbMonitor.Controls.Add(Me.TxtTemponline)
        Me.GrbMonitor.Location = New System.Drawing.Point(17, 152)
        Me.GrbMonitor.Name = "GrbMonitor"
        Me.GrbMonitor.Size = New System.Drawing.Size(716, 230)
        Me.GrbMonitor.TabIndex = 17
        Me.GrbMonitor.TabStop = False
        Me.GrbMonitor.Text = "Monitoraggio"
        '
        'btnMondatievmx
        '
        Me.btnMondatievmx.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnMondatievmx.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMondatievmx.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMondatievmx.Location = New System.Drawing.Point(225, 146)
        Me.btnMondatievmx.Name = "btnMondatievmx"
        Me.btnMondatievmx.Size = New System.Drawing.Size(121, 50)
        Me.btnMondatievmx.TabIndex = 27
        Me.btnMondatievmx.Text = "Monitoraggio dati"
        Me.btnMondatievmx.UseVisualStyleBackColor = False
        '
        'Ledmonoff
        '
        Me.Ledmonoff.Image = CType(resources.GetObject("Ledmonoff.Image"), System.Drawing.Image)
        Me.Ledmonoff.Location = New System.Drawing.Point(169, 166)
        Me.Ledmonoff.Name = "Ledmonoff"
        Me.Ledmonoff.Size = New System.Drawing.Size(30, 30)
        Me.Ledmonoff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ledmonoff.TabIndex = 45
        Me.Ledmonoff.TabStop = False
        Me.Ledmonoff.Visible = False
        '
        'Ledmonon
        '
        Me.Ledmonon.Image = CType(resources.GetObject("Ledmonon.Image"), System.Drawing.Image)
        Me.Ledmonon.Location = New System.Drawing.Point(169, 166)
        Me.Ledmonon.Name = "Ledmonon"
        Me.Ledmonon.Size = New System.Drawing.Size(30, 30)
        Me.Ledmonon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ledmonon.TabIndex = 44
        Me.Ledmonon.TabStop = False
        Me.Ledmonon.Visible = False
        '
        'lblC_5
        '
        Me.lblC_5.AutoSize = True
        Me.lblC_5.Location = New System.Drawing.Point(253, 35)
        Me.lblC_5.Name = "lblC_5"
        Me.lblC_5.Size = New System.Drawing.Size(25, 18)
        Me.lblC_5.TabIndex = 20
        Me.lblC_5.Text = "°C"
        '
        'Lblmexmon
        '
        Me.Lblmexmon.AutoSize = True
        Me.Lblmexmon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmexmon.ForeColor = System.Drawing.Color.Red
        Me.Lblmexmon.Location = New System.Drawing.Point(16, 207)
        Me.Lblmexmon.Name = "Lblmexmon"
        Me.Lblmexmon.Size = New System.Drawing.Size(674, 15)
        Me.Lblmexmon.TabIndex = 19
        Me.Lblmexmon.Text = "Questa funzione è disponibile solamente connettendo l'apposito adattatore. Consult" & _
    "are la guida per maggiori informazioni."
        '
        'Lblloopcorrente
        '
        Me.Lblloopcorrente.AutoSize = True
        Me.Lblloopcorrente.Location = New System.Drawing.Point(20, 115)
        Me.Lblloopcorrente.Name = "Lblloopcorrente"
        Me.Lblloopcorrente.Size = New System.Drawing.Size(105, 18)
        Me.Lblloopcorrente.TabIndex = 18
        Me.Lblloopcorrente.Text = "Loop corrente:"
        '
        'Txtstato
        '
        Me.Txtstato.BackColor = System.Drawing.SystemColors.Window
        Me.Txtstato.Location = New System.Drawing.Point(143, 75)
        Me.Txtstato.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtstato.Name = "Txtstato"
        Me.Txtstato.ReadOnly = True
        Me.Txtstato.Size = New System.Drawing.Size(238, 24)
        Me.Txtstato.TabIndex = 17
        Me.Txtstato.TabStop = False
        '
        'Lblstatomon
        '
        Me.Lblstatomon.AutoSize = True
        Me.Lblstatomon.Location = New System.Drawing.Point(20, 75)
        Me.Lblstatomon.Name = "Lblstatomon"
        Me.Lblstatomon.Size = New System.Drawing.Size(47, 18)
        Me.Lblstatomon.TabIndex = 16
        Me.Lblstatomon.Text = "Stato:"
        '
        'Txtlooponline
        '
        Me.Txtlooponline.BackColor = System.Drawing.SystemColors.Window
        Me.Txtlooponline.Location = New System.Drawing.Point(143, 112)
        Me.Txtlooponline.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtlooponline.Name = "Txtlooponline"
        Me.Txtlooponline.ReadOnly = True
        Me.Txtlooponline.Size = New System.Drawing.Size(103, 24)
        Me.Txtlooponline.TabIndex = 15
        Me.Txtlooponline.TabStop = False
        '
        'LblTemponline
        '
        Me.LblTemponline.AutoSize = True
        Me.LblTemponline.Location = New System.Drawing.Point(20, 35)
        Me.LblTemponline.Name = "LblTemponline"
        Me.LblTemponline.Size = New System.Drawing.Size(96, 18)
        Me.LblTemponline.TabIndex = 12
        Me.LblTemponline.Text = "Temperatura:"
        '
        'BtnReadTevmX
        '
        Me.BtnReadTevmX.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BtnReadTevmX.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnReadTevmX.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReadTevmX.Location = New System.Drawing.Point(23, 146)
        Me.BtnReadTevmX.Name = "BtnReadTevmX"
        Me.BtnReadTevmX.Size = New System.Drawing.Size(121, 50)
        Me.BtnReadTevmX.TabIndex = 26
        Me.BtnReadTevmX.Text = "Inizio lettura"
        Me.BtnReadTevmX.UseVisualStyleBackColor = False
        '
        'TxtTemponline
        '
        Me.TxtTemponline.BackColor = System.Drawing.SystemColors.Window
        Me.TxtTemponline.Location = New System.Drawing.Point(143, 35)
        Me.TxtTemponline.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtTemponline.Name = "TxtTemponline"
        Me.TxtTemponline.ReadOnly = True
        Me.TxtTemponline.Size = New System.Drawing.Size(103, 24)
        Me.TxtTemponline.TabIndex = 11
        Me.TxtTemponline.TabStop = False
        '
        'TabPage6_Info
        '
        Me.TabPage6_Info.Controls.Add(Me.Grbinfodevice)
        Me.TabPage6_Info.Location = New System.Drawing.Point(4, 27)
        Me.TabPage6_Info.Name = "TabPage6_Info"
        Me.TabPage6_Info.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6_Info.Size = New System.Drawing.Size(750, 397)
        Me.TabPage6_Info.TabIndex = 5
        Me.TabPage6_Info.Text = "Informazioni"
        Me.TabPage6_Info.UseVisualStyleBackColor = True
        '
        'Grbinfodevice
        '
        Me.Grbinfodevice.Controls.Add(Me.Grbinfodeviceonlyread)
        Me.Grbinfodevice.Controls.Add(Me.Txtdataconfig)
        Me.Grbinfodevice.Controls.Add(Me.Lbldataconfig)
        Me.Grbinfodevice.Controls.Add(Me.Txtrifutente)
        Me.Grbinfodevice.Controls.Add(Me.Lblutente)
        Me.Grbinfodevice.Controls.Add(Me.Txtmexemvx)
        Me.Grbinfodevice.Controls.Add(Me.Lblmexdevice)
        Me.Grbinfodevice.Controls.Add(Me.TxtDesc)
        Me.Grbinfodevice.Controls.Add(Me.Lbldesc)
        Me.Grbinfodevice.Controls.Add(Me.Txtetichetta)
        Me.Grbinfodevice.Controls.Add(Me.Lbletichetta)
        Me.Grbinfodevice.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grbinfodevice.Location = New System.Drawing.Point(16, 15)
        Me.Grbinfodevice.Margin = New System.Windows.Forms.Padding(4)
        Me.Grbinfodevice.Name = "Grbinfodevice"
        Me.Grbinfodevice.Padding = New System.Windows.Forms.Padding(4)
        Me.Grbinfodevice.Size = New System.Drawing.Size(716, 349)
        Me.Grbinfodevice.TabIndex = 21
        Me.Grbinfodevice.TabStop = False
        Me.Grbinfodevice.Text = "Info Dispositivo"
        '
        'Grbinfodeviceonlyread
        '
        Me.Grbinfodeviceonlyread.Controls.Add(Me.Txtcrcfw)
        Me.Grbinfodeviceonlyread.Controls.Add(Me.lblcrcFW)
        Me.Grbinfodeviceonlyread.Controls.Add(Me.Txtcambiconfig)
        Me.Grbinfodeviceonlyread.Controls.Add(Me.Lblcambiconfig)
        Me.Grbinfodeviceonlyread.Controls.Add(Me.Txtorelavoro)
        Me.Grbinfodeviceonlyread.Controls.Add(Me.LblworkH)
        Me.Grbinfodeviceonlyread.Controls.Add(Me.TxtApievmx)
        Me.Grbinfodeviceonlyread.Controls.Add(Me.Lblapi)
        Me.Grbinfodeviceonlyread.Controls.Add(Me.TxtVonumevmx)
        Me.Grbinfodeviceonlyread.Controls.Add(Me.LblVonumber)
        Me.Grbinfodeviceonlyread.Controls.Add(Me.Txtbatchsnevmx)
        Me.Grbinfodeviceonlyread.Controls.Add(Me.Lbllottopevmser)
        Me.Grbinfodeviceonlyread.Controls.Add(Me.TxtHwevmx)
        Me.Grbinfodeviceonlyread.Controls.Add(Me.LblVhwevmser)
        Me.Grbinfodeviceonlyread.Controls.Add(Me.TxtFwevmx)
        Me.Grbinfodeviceonlyread.Controls.Add(Me.LblVswevmser)
        Me.Grbinfodeviceonlyread.Controls.Add(Me.TxtProdIDevmX)
        Me.Grbinfodeviceonlyread.Controls.Add(Me.Lblnomeevmser)
        Me.Grbinfodeviceonlyread.Location = New System.Drawing.Point(0, 156)
        Me.Grbinfodeviceonlyread.Name = "Grbinfodeviceonlyread"
        Me.Grbinfodeviceonlyread.Size = New System.Drawing.Size(716, 193)
        Me.Grbinfodeviceonlyread.TabIndex = 39
        Me.Grbinfodeviceonlyread.TabStop = False
        '
        'Txtcrcfw
        '
        Me.Txtcrcfw.Enabled = False
        Me.Txtcrcfw.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtcrcfw.Location = New System.Drawing.Point(283, 101)
        Me.Txtcrcfw.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtcrcfw.Name = "Txtcrcfw"
        Me.Txtcrcfw.ReadOnly = True
        Me.Txtcrcfw.Size = New System.Drawing.Size(124, 24)
        Me.Txtcrcfw.TabIndex = 40
        Me.Txtcrcfw.TabStop = False
        Me.Txtcrcfw.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblcrcFW
        '
        Me.lblcrcFW.AutoSize = True
        Me.lblcrcFW.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcrcFW.Location = New System.Drawing.Point(282, 80)
        Me.lblcrcFW.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblcrcFW.Name = "lblcrcFW"
        Me.lblcrcFW.Size = New System.Drawing.Size(69, 18)
        Me.lblcrcFW.TabIndex = 39
        Me.lblcrcFW.Text = "CRC FW"
        '
        'Txtcambiconfig
        '
        Me.Txtcambiconfig.Enabled = False
        Me.Txtcambiconfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtcambiconfig.Location = New System.Drawing.Point(530, 159)
        Me.Txtcambiconfig.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtcambiconfig.Name = "Txtcambiconfig"
        Me.Txtcambiconfig.ReadOnly = True
        Me.Txtcambiconfig.Size = New System.Drawing.Size(124, 24)
        Me.Txtcambiconfig.TabIndex = 38
        Me.Txtcambiconfig.TabStop = False
        Me.Txtcambiconfig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Txtcambiconfig.Visible = False
        '
        'Lblcambiconfig
        '
        Me.Lblcambiconfig.AutoSize = True
        Me.Lblcambiconfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblcambiconfig.Location = New System.Drawing.Point(529, 138)
        Me.Lblcambiconfig.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblcambiconfig.Name = "Lblcambiconfig"
        Me.Lblcambiconfig.Size = New System.Drawing.Size(171, 18)
        Me.Lblcambiconfig.TabIndex = 37
        Me.Lblcambiconfig.Text = "Cambi di configurazione:"
        Me.Lblcambiconfig.Visible = False
        '
        'Txtorelavoro
        '
        Me.Txtorelavoro.Enabled = False
        Me.Txtorelavoro.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtorelavoro.Location = New System.Drawing.Point(283, 47)
        Me.Txtorelavoro.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtorelavoro.Name = "Txtorelavoro"
        Me.Txtorelavoro.ReadOnly = True
        Me.Txtorelavoro.Size = New System.Drawing.Size(124, 24)
        Me.Txtorelavoro.TabIndex = 36
        Me.Txtorelavoro.TabStop = False
        Me.Txtorelavoro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblworkH
        '
        Me.LblworkH.AutoSize = True
        Me.LblworkH.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblworkH.Location = New System.Drawing.Point(280, 24)
        Me.LblworkH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblworkH.Name = "LblworkH"
        Me.LblworkH.Size = New System.Drawing.Size(97, 18)
        Me.LblworkH.TabIndex = 35
        Me.LblworkH.Text = "Ore di lavoro:"
        '
        'TxtApievmx
        '
        Me.TxtApievmx.Enabled = False
        Me.TxtApievmx.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtApievmx.Location = New System.Drawing.Point(283, 159)
        Me.TxtApievmx.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtApievmx.Name = "TxtApievmx"
        Me.TxtApievmx.ReadOnly = True
        Me.TxtApievmx.Size = New System.Drawing.Size(124, 24)
        Me.TxtApievmx.TabIndex = 34
        Me.TxtApievmx.TabStop = False
        Me.TxtApievmx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lblapi
        '
        Me.Lblapi.AutoSize = True
        Me.Lblapi.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblapi.Location = New System.Drawing.Point(283, 135)
        Me.Lblapi.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblapi.Name = "Lblapi"
        Me.Lblapi.Size = New System.Drawing.Size(94, 18)
        Me.Lblapi.TabIndex = 33
        Me.Lblapi.Text = "Versione Api:"
        '
        'TxtVonumevmx
        '
        Me.TxtVonumevmx.Enabled = False
        Me.TxtVonumevmx.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVonumevmx.Location = New System.Drawing.Point(13, 101)
        Me.TxtVonumevmx.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtVonumevmx.Name = "TxtVonumevmx"
        Me.TxtVonumevmx.ReadOnly = True
        Me.TxtVonumevmx.Size = New System.Drawing.Size(124, 24)
        Me.TxtVonumevmx.TabIndex = 32
        Me.TxtVonumevmx.TabStop = False
        Me.TxtVonumevmx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblVonumber
        '
        Me.LblVonumber.AutoSize = True
        Me.LblVonumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVonumber.Location = New System.Drawing.Point(12, 80)
        Me.LblVonumber.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblVonumber.Name = "LblVonumber"
        Me.LblVonumber.Size = New System.Drawing.Size(92, 18)
        Me.LblVonumber.TabIndex = 27
        Me.LblVonumber.Text = "Numero PO:"
        '
        'Txtbatchsnevmx
        '
        Me.Txtbatchsnevmx.Enabled = False
        Me.Txtbatchsnevmx.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtbatchsnevmx.Location = New System.Drawing.Point(13, 159)
        Me.Txtbatchsnevmx.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtbatchsnevmx.Name = "Txtbatchsnevmx"
        Me.Txtbatchsnevmx.ReadOnly = True
        Me.Txtbatchsnevmx.Size = New System.Drawing.Size(124, 24)
        Me.Txtbatchsnevmx.TabIndex = 31
        Me.Txtbatchsnevmx.TabStop = False
        Me.Txtbatchsnevmx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbllottopevmser
        '
        Me.Lbllottopevmser.AutoSize = True
        Me.Lbllottopevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbllottopevmser.Location = New System.Drawing.Point(15, 135)
        Me.Lbllottopevmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbllottopevmser.Name = "Lbllottopevmser"
        Me.Lbllottopevmser.Size = New System.Drawing.Size(113, 18)
        Me.Lbllottopevmser.TabIndex = 26
        Me.Lbllottopevmser.Text = "Numero seriale:"
        '
        'TxtHwevmx
        '
        Me.TxtHwevmx.Enabled = False
        Me.TxtHwevmx.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtHwevmx.Location = New System.Drawing.Point(557, 47)
        Me.TxtHwevmx.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtHwevmx.Name = "TxtHwevmx"
        Me.TxtHwevmx.ReadOnly = True
        Me.TxtHwevmx.Size = New System.Drawing.Size(124, 24)
        Me.TxtHwevmx.TabIndex = 30
        Me.TxtHwevmx.TabStop = False
        Me.TxtHwevmx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblVhwevmser
        '
        Me.LblVhwevmser.AutoSize = True
        Me.LblVhwevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVhwevmser.Location = New System.Drawing.Point(554, 24)
        Me.LblVhwevmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblVhwevmser.Name = "LblVhwevmser"
        Me.LblVhwevmser.Size = New System.Drawing.Size(100, 18)
        Me.LblVhwevmser.TabIndex = 25
        Me.LblVhwevmser.Text = "Versione HW:"
        '
        'TxtFwevmx
        '
        Me.TxtFwevmx.Enabled = False
        Me.TxtFwevmx.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtFwevmx.Location = New System.Drawing.Point(557, 101)
        Me.TxtFwevmx.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtFwevmx.Name = "TxtFwevmx"
        Me.TxtFwevmx.ReadOnly = True
        Me.TxtFwevmx.Size = New System.Drawing.Size(124, 24)
        Me.TxtFwevmx.TabIndex = 29
        Me.TxtFwevmx.TabStop = False
        Me.TxtFwevmx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblVswevmser
        '
        Me.LblVswevmser.AutoSize = True
        Me.LblVswevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVswevmser.Location = New System.Drawing.Point(556, 80)
        Me.LblVswevmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblVswevmser.Name = "LblVswevmser"
        Me.LblVswevmser.Size = New System.Drawing.Size(98, 18)
        Me.LblVswevmser.TabIndex = 24
        Me.LblVswevmser.Text = "Versione FW:"
        '
        'TxtProdIDevmX
        '
        Me.TxtProdIDevmX.BackColor = System.Drawing.SystemColors.Control
        Me.TxtProdIDevmX.Enabled = False
        Me.TxtProdIDevmX.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtProdIDevmX.Location = New System.Drawing.Point(13, 47)
        Me.TxtProdIDevmX.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtProdIDevmX.MaxLength = 4
        Me.TxtProdIDevmX.Name = "TxtProdIDevmX"
        Me.TxtProdIDevmX.Size = New System.Drawing.Size(124, 24)
        Me.TxtProdIDevmX.TabIndex = 28
        Me.TxtProdIDevmX.TabStop = False
        Me.TxtProdIDevmX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lblnomeevmser
        '
        Me.Lblnomeevmser.AutoSize = True
        Me.Lblnomeevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblnomeevmser.Location = New System.Drawing.Point(18, 24)
        Me.Lblnomeevmser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblnomeevmser.Name = "Lblnomeevmser"
        Me.Lblnomeevmser.Size = New System.Drawing.Size(82, 18)
        Me.Lblnomeevmser.TabIndex = 23
        Me.Lblnomeevmser.Text = "ID prodotto"
        '
        'Txtdataconfig
        '
        Me.Txtdataconfig.BackColor = System.Drawing.SystemColors.Control
        Me.Txtdataconfig.Enabled = False
        Me.Txtdataconfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtdataconfig.Location = New System.Drawing.Point(451, 50)
        Me.Txtdataconfig.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtdataconfig.MaxLength = 8
        Me.Txtdataconfig.Name = "Txtdataconfig"
        Me.Txtdataconfig.ReadOnly = True
        Me.Txtdataconfig.Size = New System.Drawing.Size(247, 24)
        Me.Txtdataconfig.TabIndex = 16
        Me.Txtdataconfig.TabStop = False
        Me.Txtdataconfig.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbldataconfig
        '
        Me.Lbldataconfig.AutoSize = True
        Me.Lbldataconfig.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbldataconfig.Location = New System.Drawing.Point(448, 28)
        Me.Lbldataconfig.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbldataconfig.Name = "Lbldataconfig"
        Me.Lbldataconfig.Size = New System.Drawing.Size(253, 18)
        Me.Lbldataconfig.TabIndex = 6
        Me.Lbldataconfig.Text = "Data di configurazione (DDMMYYYY)"
        '
        'Txtrifutente
        '
        Me.Txtrifutente.BackColor = System.Drawing.SystemColors.Window
        Me.Txtrifutente.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtrifutente.Location = New System.Drawing.Point(232, 50)
        Me.Txtrifutente.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtrifutente.MaxLength = 8
        Me.Txtrifutente.Name = "Txtrifutente"
        Me.Txtrifutente.Size = New System.Drawing.Size(170, 24)
        Me.Txtrifutente.TabIndex = 29
        Me.Txtrifutente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lblutente
        '
        Me.Lblutente.AutoSize = True
        Me.Lblutente.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblutente.Location = New System.Drawing.Point(232, 28)
        Me.Lblutente.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblutente.Name = "Lblutente"
        Me.Lblutente.Size = New System.Drawing.Size(74, 18)
        Me.Lblutente.TabIndex = 4
        Me.Lblutente.Text = "Rif utente:"
        '
        'Txtmexemvx
        '
        Me.Txtmexemvx.BackColor = System.Drawing.SystemColors.Window
        Me.Txtmexemvx.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtmexemvx.Location = New System.Drawing.Point(398, 108)
        Me.Txtmexemvx.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtmexemvx.MaxLength = 32
        Me.Txtmexemvx.Name = "Txtmexemvx"
        Me.Txtmexemvx.Size = New System.Drawing.Size(300, 24)
        Me.Txtmexemvx.TabIndex = 31
        Me.Txtmexemvx.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lblmexdevice
        '
        Me.Lblmexdevice.AutoSize = True
        Me.Lblmexdevice.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmexdevice.Location = New System.Drawing.Point(395, 86)
        Me.Lblmexdevice.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblmexdevice.Name = "Lblmexdevice"
        Me.Lblmexdevice.Size = New System.Drawing.Size(85, 18)
        Me.Lblmexdevice.TabIndex = 3
        Me.Lblmexdevice.Text = "Messaggio:"
        '
        'TxtDesc
        '
        Me.TxtDesc.BackColor = System.Drawing.SystemColors.Window
        Me.TxtDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtDesc.Location = New System.Drawing.Point(14, 108)
        Me.TxtDesc.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtDesc.MaxLength = 32
        Me.TxtDesc.Name = "TxtDesc"
        Me.TxtDesc.Size = New System.Drawing.Size(300, 24)
        Me.TxtDesc.TabIndex = 30
        Me.TxtDesc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbldesc
        '
        Me.Lbldesc.AutoSize = True
        Me.Lbldesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbldesc.Location = New System.Drawing.Point(11, 86)
        Me.Lbldesc.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbldesc.Name = "Lbldesc"
        Me.Lbldesc.Size = New System.Drawing.Size(91, 18)
        Me.Lbldesc.TabIndex = 2
        Me.Lbldesc.Text = "Descrizione:"
        '
        'Txtetichetta
        '
        Me.Txtetichetta.BackColor = System.Drawing.SystemColors.Window
        Me.Txtetichetta.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtetichetta.Location = New System.Drawing.Point(14, 50)
        Me.Txtetichetta.Margin = New System.Windows.Forms.Padding(4)
        Me.Txtetichetta.MaxLength = 16
        Me.Txtetichetta.Name = "Txtetichetta"
        Me.Txtetichetta.Size = New System.Drawing.Size(170, 24)
        Me.Txtetichetta.TabIndex = 28
        Me.Txtetichetta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Lbletichetta
        '
        Me.Lbletichetta.AutoSize = True
        Me.Lbletichetta.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbletichetta.Location = New System.Drawing.Point(11, 28)
        Me.Lbletichetta.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbletichetta.Name = "Lbletichetta"
        Me.Lbletichetta.Size = New System.Drawing.Size(65, 18)
        Me.Lbletichetta.TabIndex = 1
        Me.Lbletichetta.Text = "Etichetta"
        '
        'LblVerevmset
        '
        Me.LblVerevmset.AutoSize = True
        Me.LblVerevmset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVerevmset.Location = New System.Drawing.Point(19, 63)
        Me.LblVerevmset.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblVerevmset.Name = "LblVerevmset"
        Me.LblVerevmset.Size = New System.Drawing.Size(0, 13)
        Me.LblVerevmset.TabIndex = 44
        '
        'BoxTrasmettitore
        '
        Me.BoxTrasmettitore.Controls.Add(Me.BtnScrivi_evmX)
        Me.BoxTrasmettitore.Controls.Add(Me.Lblscrivi)
        Me.BoxTrasmettitore.Controls.Add(Me.BtnLeggi_evmX)
        Me.BoxTrasmettitore.Controls.Add(Me.LblLeggi)
        Me.BoxTrasmettitore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoxTrasmettitore.Location = New System.Drawing.Point(15, 8)
        Me.BoxTrasmettitore.Margin = New System.Windows.Forms.Padding(4)
        Me.BoxTrasmettitore.Name = "BoxTrasmettitore"
        Me.BoxTrasmettitore.Padding = New System.Windows.Forms.Padding(4)
        Me.BoxTrasmettitore.Size = New System.Drawing.Size(125, 81)
        Me.BoxTrasmettitore.TabIndex = 2
        Me.BoxTrasmettitore.TabStop = False
        Me.BoxTrasmettitore.Text = "Trasmettitore"
        '
        'BtnScrivi_evmX
        '
        Me.BtnScrivi_evmX.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BtnScrivi_evmX.BackgroundImage = CType(resources.GetObject("BtnScrivi_evmX.BackgroundImage"), System.Drawing.Image)
        Me.BtnScrivi_evmX.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnScrivi_evmX.FlatAppearance.BorderSize = 0
        Me.BtnScrivi_evmX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnScrivi_evmX.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!)
        Me.BtnScrivi_evmX.ForeColor = System.Drawing.Color.Transparent
        Me.BtnScrivi_evmX.Location = New System.Drawing.Point(74, 19)
        Me.BtnScrivi_evmX.Name = "BtnScrivi_evmX"
        Me.BtnScrivi_evmX.Size = New System.Drawing.Size(40, 40)
        Me.BtnScrivi_evmX.TabIndex = 33
        Me.BtnScrivi_evmX.Text = "&S"
        Me.BtnScrivi_evmX.UseVisualStyleBackColor = False
        '
        'Lblscrivi
        '
        Me.Lblscrivi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblscrivi.Location = New System.Drawing.Point(73, 62)
        Me.Lblscrivi.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblscrivi.Name = "Lblscrivi"
        Me.Lblscrivi.Size = New System.Drawing.Size(44, 16)
        Me.Lblscrivi.TabIndex = 19
        Me.Lblscrivi.Text = "Scrivi"
        Me.Lblscrivi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnLeggi_evmX
        '
        Me.BtnLeggi_evmX.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BtnLeggi_evmX.BackgroundImage = CType(resources.GetObject("BtnLeggi_evmX.BackgroundImage"), System.Drawing.Image)
        Me.BtnLeggi_evmX.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnLeggi_evmX.FlatAppearance.BorderSize = 0
        Me.BtnLeggi_evmX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnLeggi_evmX.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!)
        Me.BtnLeggi_evmX.ForeColor = System.Drawing.Color.Transparent
        Me.BtnLeggi_evmX.Location = New System.Drawing.Point(11, 19)
        Me.BtnLeggi_evmX.Name = "BtnLeggi_evmX"
        Me.BtnLeggi_evmX.Size = New System.Drawing.Size(40, 40)
        Me.BtnLeggi_evmX.TabIndex = 32
        Me.BtnLeggi_evmX.Text = "&L"
        Me.BtnLeggi_evmX.UseVisualStyleBackColor = False
        '
        'LblLeggi
        '
        Me.LblLeggi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLeggi.Location = New System.Drawing.Point(7, 62)
        Me.LblLeggi.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblLeggi.Name = "LblLeggi"
        Me.LblLeggi.Size = New System.Drawing.Size(44, 16)
        Me.LblLeggi.TabIndex = 18
        Me.LblLeggi.Text = "Leggi"
        Me.LblLeggi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BoxOpzioni
        '
        Me.BoxOpzioni.Controls.Add(Me.Lbllingua)
        Me.BoxOpzioni.Controls.Add(Me.Lblunit)
        Me.BoxOpzioni.Controls.Add(Me.CmbLingua)
        Me.BoxOpzioni.Controls.Add(Me.Cmbunit)
        Me.BoxOpzioni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoxOpzioni.Location = New System.Drawing.Point(147, 8)
        Me.BoxOpzioni.Margin = New System.Windows.Forms.Padding(4)
        Me.BoxOpzioni.Name = "BoxOpzioni"
        Me.BoxOpzioni.Padding = New System.Windows.Forms.Padding(4)
        Me.BoxOpzioni.Size = New System.Drawing.Size(253, 81)
        Me.BoxOpzioni.TabIndex = 3
        Me.BoxOpzioni.TabStop = False
        Me.BoxOpzioni.Text = "Opzioni"
        '
        'Lbllingua
        '
        Me.Lbllingua.AutoSize = True
        Me.Lbllingua.Location = New System.Drawing.Point(53, 53)
        Me.Lbllingua.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lbllingua.Name = "Lbllingua"
        Me.Lbllingua.Size = New System.Drawing.Size(48, 16)
        Me.Lbllingua.TabIndex = 3
        Me.Lbllingua.Text = "Lingua"
        '
        'Lblunit
        '
        Me.Lblunit.AutoSize = True
        Me.Lblunit.Location = New System.Drawing.Point(8, 19)
        Me.Lblunit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblunit.Name = "Lblunit"
        Me.Lblunit.Size = New System.Drawing.Size(120, 16)
        Me.Lblunit.TabIndex = 2
        Me.Lblunit.Text = "Unità Temperatura"
        '
        'CmbLingua
        '
        Me.CmbLingua.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLingua.FormattingEnabled = True
        Me.CmbLingua.Items.AddRange(New Object() {"Italiano", "Inglese"})
        Me.CmbLingua.Location = New System.Drawing.Point(147, 49)
        Me.CmbLingua.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbLingua.Name = "CmbLingua"
        Me.CmbLingua.Size = New System.Drawing.Size(99, 24)
        Me.CmbLingua.TabIndex = 35
        '
        'Cmbunit
        '
        Me.Cmbunit.BackColor = System.Drawing.Color.White
        Me.Cmbunit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmbunit.FormattingEnabled = True
        Me.Cmbunit.Items.AddRange(New Object() {"°C", "°F", "K"})
        Me.Cmbunit.Location = New System.Drawing.Point(147, 16)
        Me.Cmbunit.Margin = New System.Windows.Forms.Padding(4)
        Me.Cmbunit.Name = "Cmbunit"
        Me.Cmbunit.Size = New System.Drawing.Size(99, 24)
        Me.Cmbunit.TabIndex = 34
        '
        'BoxStrumenti
        '
        Me.BoxStrumenti.Controls.Add(Me.BtnOnline_evmx)
        Me.BoxStrumenti.Controls.Add(Me.Lblonline)
        Me.BoxStrumenti.Controls.Add(Me.lblfw)
        Me.BoxStrumenti.Controls.Add(Me.btnAggusb)
        Me.BoxStrumenti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoxStrumenti.Location = New System.Drawing.Point(408, 8)
        Me.BoxStrumenti.Margin = New System.Windows.Forms.Padding(4)
        Me.BoxStrumenti.Name = "BoxStrumenti"
        Me.BoxStrumenti.Padding = New System.Windows.Forms.Padding(4)
        Me.BoxStrumenti.Size = New System.Drawing.Size(105, 82)
        Me.BoxStrumenti.TabIndex = 4
        Me.BoxStrumenti.TabStop = False
        Me.BoxStrumenti.Text = "Strumenti"
        '
        'BtnOnline_evmx
        '
        Me.BtnOnline_evmx.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BtnOnline_evmx.BackgroundImage = CType(resources.GetObject("BtnOnline_evmx.BackgroundImage"), System.Drawing.Image)
        Me.BtnOnline_evmx.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnOnline_evmx.FlatAppearance.BorderSize = 0
        Me.BtnOnline_evmx.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOnline_evmx.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!)
        Me.BtnOnline_evmx.ForeColor = System.Drawing.Color.Lime
        Me.BtnOnline_evmx.Location = New System.Drawing.Point(25, 19)
        Me.BtnOnline_evmx.Name = "BtnOnline_evmx"
        Me.BtnOnline_evmx.Size = New System.Drawing.Size(55, 40)
        Me.BtnOnline_evmx.TabIndex = 36
        Me.BtnOnline_evmx.Text = "&M"
        Me.BtnOnline_evmx.UseVisualStyleBackColor = False
        '
        'Lblonline
        '
        Me.Lblonline.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblonline.Location = New System.Drawing.Point(9, 60)
        Me.Lblonline.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Lblonline.Name = "Lblonline"
        Me.Lblonline.Size = New System.Drawing.Size(92, 19)
        Me.Lblonline.TabIndex = 21
        Me.Lblonline.Text = "Monitoraggio dati"
        Me.Lblonline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblfw
        '
        Me.lblfw.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblfw.Location = New System.Drawing.Point(101, 59)
        Me.lblfw.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblfw.Name = "lblfw"
        Me.lblfw.Size = New System.Drawing.Size(102, 18)
        Me.lblfw.TabIndex = 20
        Me.lblfw.Text = "Aggiornamento FW"
        Me.lblfw.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblfw.Visible = False
        '
        'btnAggusb
        '
        Me.btnAggusb.Image = CType(resources.GetObject("btnAggusb.Image"), System.Drawing.Image)
        Me.btnAggusb.Location = New System.Drawing.Point(125, 11)
        Me.btnAggusb.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAggusb.Name = "btnAggusb"
        Me.btnAggusb.Size = New System.Drawing.Size(40, 46)
        Me.btnAggusb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnAggusb.TabIndex = 13
        Me.btnAggusb.TabStop = False
        Me.btnAggusb.Visible = False
        '
        'BoxFunzioni
        '
        Me.BoxFunzioni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BoxFunzioni.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BoxFunzioni.Controls.Add(Me.Groupcom)
        Me.BoxFunzioni.Controls.Add(Me.BoxStrumenti)
        Me.BoxFunzioni.Controls.Add(Me.BoxOpzioni)
        Me.BoxFunzioni.Controls.Add(Me.BoxTrasmettitore)
        Me.BoxFunzioni.Location = New System.Drawing.Point(-2, 0)
        Me.BoxFunzioni.Margin = New System.Windows.Forms.Padding(4)
        Me.BoxFunzioni.Name = "BoxFunzioni"
        Me.BoxFunzioni.Padding = New System.Windows.Forms.Padding(4)
        Me.BoxFunzioni.Size = New System.Drawing.Size(788, 95)
        Me.BoxFunzioni.TabIndex = 16
        Me.BoxFunzioni.TabStop = False
        '
        'Groupcom
        '
        Me.Groupcom.Controls.Add(Me.LblVerevmset)
        Me.Groupcom.Controls.Add(Me.LedRedevoplatevmx)
        Me.Groupcom.Controls.Add(Me.LedRedevmsetevmx)
        Me.Groupcom.Controls.Add(Me.Ledevmsetevmx)
        Me.Groupcom.Controls.Add(Me.Ledevoplatevmx)
        Me.Groupcom.Controls.Add(Me.lblcomevmx)
        Me.Groupcom.Controls.Add(Me.CmbComevmx1)
        Me.Groupcom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Groupcom.Location = New System.Drawing.Point(521, 8)
        Me.Groupcom.Margin = New System.Windows.Forms.Padding(4)
        Me.Groupcom.Name = "Groupcom"
        Me.Groupcom.Padding = New System.Windows.Forms.Padding(4)
        Me.Groupcom.Size = New System.Drawing.Size(250, 81)
        Me.Groupcom.TabIndex = 22
        Me.Groupcom.TabStop = False
        Me.Groupcom.Text = "COM"
        Me.Groupcom.Visible = False
        '
        'LedRedevoplatevmx
        '
        Me.LedRedevoplatevmx.Image = CType(resources.GetObject("LedRedevoplatevmx.Image"), System.Drawing.Image)
        Me.LedRedevoplatevmx.Location = New System.Drawing.Point(2, 20)
        Me.LedRedevoplatevmx.Name = "LedRedevoplatevmx"
        Me.LedRedevoplatevmx.Size = New System.Drawing.Size(14, 14)
        Me.LedRedevoplatevmx.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LedRedevoplatevmx.TabIndex = 43
        Me.LedRedevoplatevmx.TabStop = False
        Me.LedRedevoplatevmx.Visible = False
        '
        'LedRedevmsetevmx
        '
        Me.LedRedevmsetevmx.Image = CType(resources.GetObject("LedRedevmsetevmx.Image"), System.Drawing.Image)
        Me.LedRedevmsetevmx.Location = New System.Drawing.Point(2, 45)
        Me.LedRedevmsetevmx.Name = "LedRedevmsetevmx"
        Me.LedRedevmsetevmx.Size = New System.Drawing.Size(14, 14)
        Me.LedRedevmsetevmx.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LedRedevmsetevmx.TabIndex = 42
        Me.LedRedevmsetevmx.TabStop = False
        Me.LedRedevmsetevmx.Visible = False
        '
        'Ledevmsetevmx
        '
        Me.Ledevmsetevmx.Image = CType(resources.GetObject("Ledevmsetevmx.Image"), System.Drawing.Image)
        Me.Ledevmsetevmx.Location = New System.Drawing.Point(2, 45)
        Me.Ledevmsetevmx.Name = "Ledevmsetevmx"
        Me.Ledevmsetevmx.Size = New System.Drawing.Size(14, 14)
        Me.Ledevmsetevmx.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ledevmsetevmx.TabIndex = 41
        Me.Ledevmsetevmx.TabStop = False
        Me.Ledevmsetevmx.Visible = False
        '
        'Ledevoplatevmx
        '
        Me.Ledevoplatevmx.Image = CType(resources.GetObject("Ledevoplatevmx.Image"), System.Drawing.Image)
        Me.Ledevoplatevmx.Location = New System.Drawing.Point(2, 20)
        Me.Ledevoplatevmx.Name = "Ledevoplatevmx"
        Me.Ledevoplatevmx.Size = New System.Drawing.Size(14, 14)
        Me.Ledevoplatevmx.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ledevoplatevmx.TabIndex = 40
        Me.Ledevoplatevmx.TabStop = False
        Me.Ledevoplatevmx.Visible = False
        '
        'lblcomevmx
        '
        Me.lblcomevmx.AutoSize = True
        Me.lblcomevmx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcomevmx.ForeColor = System.Drawing.Color.Black
        Me.lblcomevmx.Location = New System.Drawing.Point(19, 19)
        Me.lblcomevmx.Name = "lblcomevmx"
        Me.lblcomevmx.Size = New System.Drawing.Size(22, 13)
        Me.lblcomevmx.TabIndex = 39
        Me.lblcomevmx.Text = "- - -"
        '
        'CmbComevmx1
        '
        Me.CmbComevmx1.FormattingEnabled = True
        Me.CmbComevmx1.Location = New System.Drawing.Point(177, 35)
        Me.CmbComevmx1.Name = "CmbComevmx1"
        Me.CmbComevmx1.Size = New System.Drawing.Size(69, 24)
        Me.CmbComevmx1.TabIndex = 33
        Me.CmbComevmx1.Visible = False
        '
        'TmrLog
        '
        Me.TmrLog.Interval = 500
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Tmrmonit
        '
        Me.Tmrmonit.Interval = 500
        '
        'TmrLedsim
        '
        Me.TmrLedsim.Interval = 500
        '
        'FrmEvominiX
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(780, 537)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl_EvominiX)
        Me.Controls.Add(Me.BoxFunzioni)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEvominiX"
        Me.Text = "Evomini X"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabControl_EvominiX.ResumeLayout(False)
        Me.TabPage1_Sensore.ResumeLayout(False)
        CType(Me.Imgres, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrbConfiginput.ResumeLayout(False)
        Me.GrbConfiginput.PerformLayout()
        Me.GrpCollegamenti.ResumeLayout(False)
        Me.GrpCollegamenti.PerformLayout()
        CType(Me.Picture4W, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture2W, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture3W, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2_Range.ResumeLayout(False)
        Me.Grbfiltro.ResumeLayout(False)
        Me.Grbfiltro.PerformLayout()
        Me.Grbconnout.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureoutENG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureoutITA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Grbrange.ResumeLayout(False)
        Me.Grbrange.PerformLayout()
        CType(Me.RedLedrangeevmX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3_Errori.ResumeLayout(False)
        Me.Grbmonitoraggioerr.ResumeLayout(False)
        Me.Grbsensorerotto.ResumeLayout(False)
        Me.Grbsensorerotto.PerformLayout()
        Me.GrbCC.ResumeLayout(False)
        Me.GrbCC.PerformLayout()
        Me.TabPage4_Correzione.ResumeLayout(False)
        Me.Grb_Moderr.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Grb_Correrr.ResumeLayout(False)
        Me.Grb_Correrr.PerformLayout()
        Me.TabPage5_LogSim.ResumeLayout(False)
        Me.Grbsimulazione.ResumeLayout(False)
        Me.Grbsimulazione.PerformLayout()
        CType(Me.Ledsimoff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ledsimon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrbMonitor.ResumeLayout(False)
        Me.GrbMonitor.PerformLayout()
        CType(Me.Ledmonoff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ledmonon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6_Info.ResumeLayout(False)
        Me.Grbinfodevice.ResumeLayout(False)
        Me.Grbinfodevice.PerformLayout()
        Me.Grbinfodeviceonlyread.ResumeLayout(False)
        Me.Grbinfodeviceonlyread.PerformLayout()
        Me.BoxTrasmettitore.ResumeLayout(False)
        Me.BoxOpzioni.ResumeLayout(False)
        Me.BoxOpzioni.PerformLayout()
        Me.BoxStrumenti.ResumeLayout(False)
        CType(Me.btnAggusb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BoxFunzioni.ResumeLayout(False)
        Me.Groupcom.ResumeLayout(False)
        Me.Groupcom.PerformLayout()
        CType(Me.LedRedevoplatevmx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedRedevmsetevmx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ledevmsetevmx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ledevoplatevmx, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
