Partial Class frmIcFlow
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIcFlow))
        Me.BoxFunzioni = New System.Windows.Forms.GroupBox
        Me.BoxStrumenti = New System.Windows.Forms.GroupBox
        Me.BtnOnline_icf = New System.Windows.Forms.Button
        Me.Lblonline = New System.Windows.Forms.Label
        Me.LblComIcflow = New System.Windows.Forms.Label
        Me.CmbComIcflow = New System.Windows.Forms.ComboBox
        Me.BoxOpzioni = New System.Windows.Forms.GroupBox
        Me.Lbllingua = New System.Windows.Forms.Label
        Me.Lblunit = New System.Windows.Forms.Label
        Me.CmbLingua = New System.Windows.Forms.ComboBox
        Me.Cmbunit = New System.Windows.Forms.ComboBox
        Me.BoxTrasmettitore = New System.Windows.Forms.GroupBox
        Me.BtnScrivi_Icf = New System.Windows.Forms.Button
        Me.BtnLeggi_Icf = New System.Windows.Forms.Button
        Me.Lblscrivi = New System.Windows.Forms.Label
        Me.LblLeggi = New System.Windows.Forms.Label
        Me.GrbIcflowDatisensore = New System.Windows.Forms.GroupBox
        Me.LblUnitVelmediaIcf = New System.Windows.Forms.Label
        Me.LblVmediaIcf = New System.Windows.Forms.Label
        Me.TxtVelmediaIcf = New System.Windows.Forms.TextBox
        Me.LbloutTempIcf = New System.Windows.Forms.Label
        Me.LblUnitTempIcf = New System.Windows.Forms.Label
        Me.LbloutValIcf = New System.Windows.Forms.Label
        Me.LblUnitValIcf = New System.Windows.Forms.Label
        Me.LblTempoutIcf = New System.Windows.Forms.Label
        Me.LblValoutIcf = New System.Windows.Forms.Label
        Me.LblTempIcf = New System.Windows.Forms.Label
        Me.LblValIcf = New System.Windows.Forms.Label
        Me.TxtmAtempIcf = New System.Windows.Forms.TextBox
        Me.TxtmAValIcf = New System.Windows.Forms.TextBox
        Me.TxtTempIcf = New System.Windows.Forms.TextBox
        Me.TxtValIcf = New System.Windows.Forms.TextBox
        Me.Grbprofilo = New System.Windows.Forms.GroupBox
        Me.LblOffsetIcflow = New System.Windows.Forms.Label
        Me.LblGuadagnoIcf = New System.Windows.Forms.Label
        Me.LblPfutenteIcf = New System.Windows.Forms.Label
        Me.LblPfteoIcf = New System.Windows.Forms.Label
        Me.TxtPfutenteIcf = New System.Windows.Forms.TextBox
        Me.TxtOffsetIcf = New System.Windows.Forms.TextBox
        Me.TxtPfteoIcf = New System.Windows.Forms.TextBox
        Me.TxtguadagnoIcf = New System.Windows.Forms.TextBox
        Me.GrbPressione = New System.Windows.Forms.GroupBox
        Me.LblKiIcf = New System.Windows.Forms.Label
        Me.LblBarIcf = New System.Windows.Forms.Label
        Me.TxtKiIcf = New System.Windows.Forms.TextBox
        Me.TxtBarIcf = New System.Windows.Forms.TextBox
        Me.Grbcondotto = New System.Windows.Forms.GroupBox
        Me.LblHIcf = New System.Windows.Forms.Label
        Me.Grbquad = New System.Windows.Forms.GroupBox
        Me.LblSezIcf = New System.Windows.Forms.Label
        Me.LblUnitSezIcf = New System.Windows.Forms.Label
        Me.TxtSezIcf = New System.Windows.Forms.TextBox
        Me.LblDiameqIcf = New System.Windows.Forms.Label
        Me.LblUnitDiameqIcf = New System.Windows.Forms.Label
        Me.TxtDiameqIcf = New System.Windows.Forms.TextBox
        Me.LblDiamIcf = New System.Windows.Forms.Label
        Me.LblScabIcf = New System.Windows.Forms.Label
        Me.LblunitScabIcf = New System.Windows.Forms.Label
        Me.LblunitDiamIcf = New System.Windows.Forms.Label
        Me.LblBaseIcf = New System.Windows.Forms.Label
        Me.TxtScabIcf = New System.Windows.Forms.TextBox
        Me.LblunitBaseIcf = New System.Windows.Forms.Label
        Me.TxtDiamHIcf = New System.Windows.Forms.TextBox
        Me.TxtBaseIcf = New System.Windows.Forms.TextBox
        Me.CmbCondottoIcf = New System.Windows.Forms.ComboBox
        Me.GrbTipoOut = New System.Windows.Forms.GroupBox
        Me.LblMaxfs = New System.Windows.Forms.Label
        Me.LblFondoIcf = New System.Windows.Forms.Label
        Me.LblZeroIcf = New System.Windows.Forms.Label
        Me.LblFondounitIcf = New System.Windows.Forms.Label
        Me.LblZerounitIcf = New System.Windows.Forms.Label
        Me.TxtFondoIcf = New System.Windows.Forms.TextBox
        Me.TxtzeroIcf = New System.Windows.Forms.TextBox
        Me.CmbTipooutIcf = New System.Windows.Forms.ComboBox
        Me.Grbinfo = New System.Windows.Forms.GroupBox
        Me.LblSnIcf = New System.Windows.Forms.Label
        Me.LblBatchIcF = New System.Windows.Forms.Label
        Me.LblVfwIcF = New System.Windows.Forms.Label
        Me.TxtsnIcf = New System.Windows.Forms.TextBox
        Me.TxtfwIcf = New System.Windows.Forms.TextBox
        Me.TxtbatchIcf = New System.Windows.Forms.TextBox
        Me.TabControl_IcFlow = New System.Windows.Forms.TabControl
        Me.TabPageSetup = New System.Windows.Forms.TabPage
        Me.GrbTlavoro = New System.Windows.Forms.GroupBox
        Me.LblRangeTlavoro = New System.Windows.Forms.Label
        Me.LblUnitTlavoro = New System.Windows.Forms.Label
        Me.TxtTlavoro = New System.Windows.Forms.TextBox
        Me.TabPageOnline = New System.Windows.Forms.TabPage
        Me.LedGreenoff = New System.Windows.Forms.PictureBox
        Me.Ledgreenon = New System.Windows.Forms.PictureBox
        Me.Btnstopread = New System.Windows.Forms.Button
        Me.lbllettura = New System.Windows.Forms.Label
        Me.BtnReadT = New System.Windows.Forms.Button
        Me.TmrIcflow = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTipIcf = New System.Windows.Forms.ToolTip(Me.components)
        Me.BoxFunzioni.SuspendLayout()
        Me.BoxStrumenti.SuspendLayout()
        Me.BoxOpzioni.SuspendLayout()
        Me.BoxTrasmettitore.SuspendLayout()
        Me.GrbIcflowDatisensore.SuspendLayout()
        Me.Grbprofilo.SuspendLayout()
        Me.GrbPressione.SuspendLayout()
        Me.Grbcondotto.SuspendLayout()
        Me.Grbquad.SuspendLayout()
        Me.GrbTipoOut.SuspendLayout()
        Me.Grbinfo.SuspendLayout()
        Me.TabControl_IcFlow.SuspendLayout()
        Me.TabPageSetup.SuspendLayout()
        Me.GrbTlavoro.SuspendLayout()
        Me.TabPageOnline.SuspendLayout()
        CType(Me.LedGreenoff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ledgreenon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.BoxFunzioni.Size = New System.Drawing.Size(820, 102)
        Me.BoxFunzioni.TabIndex = 12
        Me.BoxFunzioni.TabStop = False
        '
        'BoxStrumenti
        '
        Me.BoxStrumenti.Controls.Add(Me.BtnOnline_icf)
        Me.BoxStrumenti.Controls.Add(Me.Lblonline)
        Me.BoxStrumenti.Controls.Add(Me.LblComIcflow)
        Me.BoxStrumenti.Controls.Add(Me.CmbComIcflow)
        Me.BoxStrumenti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoxStrumenti.Location = New System.Drawing.Point(438, 7)
        Me.BoxStrumenti.Name = "BoxStrumenti"
        Me.BoxStrumenti.Size = New System.Drawing.Size(332, 89)
        Me.BoxStrumenti.TabIndex = 4
        Me.BoxStrumenti.TabStop = False
        Me.BoxStrumenti.Text = "Strumenti"
        '
        'BtnOnline_icf
        '
        Me.BtnOnline_icf.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BtnOnline_icf.BackgroundImage = CType(resources.GetObject("BtnOnline_icf.BackgroundImage"), System.Drawing.Image)
        Me.BtnOnline_icf.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnOnline_icf.FlatAppearance.BorderSize = 0
        Me.BtnOnline_icf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOnline_icf.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!)
        Me.BtnOnline_icf.ForeColor = System.Drawing.Color.Lime
        Me.BtnOnline_icf.Location = New System.Drawing.Point(53, 22)
        Me.BtnOnline_icf.Name = "BtnOnline_icf"
        Me.BtnOnline_icf.Size = New System.Drawing.Size(55, 40)
        Me.BtnOnline_icf.TabIndex = 17
        Me.BtnOnline_icf.Text = "&M"
        Me.BtnOnline_icf.UseVisualStyleBackColor = False
        '
        'Lblonline
        '
        Me.Lblonline.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblonline.Location = New System.Drawing.Point(29, 67)
        Me.Lblonline.Name = "Lblonline"
        Me.Lblonline.Size = New System.Drawing.Size(104, 16)
        Me.Lblonline.TabIndex = 23
        Me.Lblonline.Text = "Monitoraggio dati"
        Me.Lblonline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblComIcflow
        '
        Me.LblComIcflow.Location = New System.Drawing.Point(171, 19)
        Me.LblComIcflow.Name = "LblComIcflow"
        Me.LblComIcflow.Size = New System.Drawing.Size(154, 21)
        Me.LblComIcflow.TabIndex = 34
        Me.LblComIcflow.Text = "Porta di comunicazione"
        Me.LblComIcflow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblComIcflow.Visible = False
        '
        'CmbComIcflow
        '
        Me.CmbComIcflow.BackColor = System.Drawing.Color.White
        Me.CmbComIcflow.FormattingEnabled = True
        Me.CmbComIcflow.Location = New System.Drawing.Point(173, 45)
        Me.CmbComIcflow.Name = "CmbComIcflow"
        Me.CmbComIcflow.Size = New System.Drawing.Size(141, 24)
        Me.CmbComIcflow.TabIndex = 18
        Me.CmbComIcflow.Visible = False
        '
        'BoxOpzioni
        '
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
        Me.Lbllingua.Location = New System.Drawing.Point(48, 55)
        Me.Lbllingua.Name = "Lbllingua"
        Me.Lbllingua.Size = New System.Drawing.Size(95, 20)
        Me.Lbllingua.TabIndex = 3
        Me.Lbllingua.Text = "Lingua"
        Me.Lbllingua.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Lblunit
        '
        Me.Lblunit.Location = New System.Drawing.Point(3, 21)
        Me.Lblunit.Name = "Lblunit"
        Me.Lblunit.Size = New System.Drawing.Size(140, 21)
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
        Me.CmbLingua.TabIndex = 16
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
        Me.Cmbunit.TabIndex = 15
        '
        'BoxTrasmettitore
        '
        Me.BoxTrasmettitore.Controls.Add(Me.BtnScrivi_Icf)
        Me.BoxTrasmettitore.Controls.Add(Me.BtnLeggi_Icf)
        Me.BoxTrasmettitore.Controls.Add(Me.Lblscrivi)
        Me.BoxTrasmettitore.Controls.Add(Me.LblLeggi)
        Me.BoxTrasmettitore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoxTrasmettitore.Location = New System.Drawing.Point(15, 8)
        Me.BoxTrasmettitore.Name = "BoxTrasmettitore"
        Me.BoxTrasmettitore.Size = New System.Drawing.Size(144, 88)
        Me.BoxTrasmettitore.TabIndex = 2
        Me.BoxTrasmettitore.TabStop = False
        Me.BoxTrasmettitore.Text = "Dispositivo"
        '
        'BtnScrivi_Icf
        '
        Me.BtnScrivi_Icf.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.BtnScrivi_Icf.BackgroundImage = CType(resources.GetObject("BtnScrivi_Icf.BackgroundImage"), System.Drawing.Image)
        Me.BtnScrivi_Icf.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnScrivi_Icf.FlatAppearance.BorderSize = 0
        Me.BtnScrivi_Icf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnScrivi_Icf.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!)
        Me.BtnScrivi_Icf.ForeColor = System.Drawing.Color.Transparent
        Me.BtnScrivi_Icf.Location = New System.Drawing.Point(80, 21)
        Me.BtnScrivi_Icf.Name = "BtnScrivi_Icf"
        Me.BtnScrivi_Icf.Size = New System.Drawing.Size(40, 40)
        Me.BtnScrivi_Icf.TabIndex = 14
        Me.BtnScrivi_Icf.Text = "&S"
        Me.ToolTipIcf.SetToolTip(Me.BtnScrivi_Icf, "ALT + S")
        Me.BtnScrivi_Icf.UseVisualStyleBackColor = False
        '
        'BtnLeggi_Icf
        '
        Me.BtnLeggi_Icf.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.BtnLeggi_Icf.BackgroundImage = CType(resources.GetObject("BtnLeggi_Icf.BackgroundImage"), System.Drawing.Image)
        Me.BtnLeggi_Icf.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnLeggi_Icf.FlatAppearance.BorderSize = 0
        Me.BtnLeggi_Icf.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnLeggi_Icf.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!)
        Me.BtnLeggi_Icf.ForeColor = System.Drawing.Color.Transparent
        Me.BtnLeggi_Icf.Location = New System.Drawing.Point(17, 21)
        Me.BtnLeggi_Icf.Name = "BtnLeggi_Icf"
        Me.BtnLeggi_Icf.Size = New System.Drawing.Size(40, 40)
        Me.BtnLeggi_Icf.TabIndex = 13
        Me.BtnLeggi_Icf.Text = "&L"
        Me.ToolTipIcf.SetToolTip(Me.BtnLeggi_Icf, "Alt + L")
        Me.BtnLeggi_Icf.UseVisualStyleBackColor = False
        '
        'Lblscrivi
        '
        Me.Lblscrivi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblscrivi.Location = New System.Drawing.Point(76, 66)
        Me.Lblscrivi.Name = "Lblscrivi"
        Me.Lblscrivi.Size = New System.Drawing.Size(52, 13)
        Me.Lblscrivi.TabIndex = 13
        Me.Lblscrivi.Text = "Scrivi"
        Me.Lblscrivi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblLeggi
        '
        Me.LblLeggi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLeggi.Location = New System.Drawing.Point(10, 66)
        Me.LblLeggi.Name = "LblLeggi"
        Me.LblLeggi.Size = New System.Drawing.Size(52, 13)
        Me.LblLeggi.TabIndex = 4
        Me.LblLeggi.Text = "Leggi"
        Me.LblLeggi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GrbIcflowDatisensore
        '
        Me.GrbIcflowDatisensore.Controls.Add(Me.LblUnitVelmediaIcf)
        Me.GrbIcflowDatisensore.Controls.Add(Me.LblVmediaIcf)
        Me.GrbIcflowDatisensore.Controls.Add(Me.TxtVelmediaIcf)
        Me.GrbIcflowDatisensore.Controls.Add(Me.LbloutTempIcf)
        Me.GrbIcflowDatisensore.Controls.Add(Me.LblUnitTempIcf)
        Me.GrbIcflowDatisensore.Controls.Add(Me.LbloutValIcf)
        Me.GrbIcflowDatisensore.Controls.Add(Me.LblUnitValIcf)
        Me.GrbIcflowDatisensore.Controls.Add(Me.LblTempoutIcf)
        Me.GrbIcflowDatisensore.Controls.Add(Me.LblValoutIcf)
        Me.GrbIcflowDatisensore.Controls.Add(Me.LblTempIcf)
        Me.GrbIcflowDatisensore.Controls.Add(Me.LblValIcf)
        Me.GrbIcflowDatisensore.Controls.Add(Me.TxtmAtempIcf)
        Me.GrbIcflowDatisensore.Controls.Add(Me.TxtmAValIcf)
        Me.GrbIcflowDatisensore.Controls.Add(Me.TxtTempIcf)
        Me.GrbIcflowDatisensore.Controls.Add(Me.TxtValIcf)
        Me.GrbIcflowDatisensore.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.GrbIcflowDatisensore.Location = New System.Drawing.Point(26, 23)
        Me.GrbIcflowDatisensore.Name = "GrbIcflowDatisensore"
        Me.GrbIcflowDatisensore.Size = New System.Drawing.Size(445, 309)
        Me.GrbIcflowDatisensore.TabIndex = 13
        Me.GrbIcflowDatisensore.TabStop = False
        Me.GrbIcflowDatisensore.Text = "Dati Sensore"
        '
        'LblUnitVelmediaIcf
        '
        Me.LblUnitVelmediaIcf.AutoSize = True
        Me.LblUnitVelmediaIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUnitVelmediaIcf.Location = New System.Drawing.Point(132, 151)
        Me.LblUnitVelmediaIcf.Name = "LblUnitVelmediaIcf"
        Me.LblUnitVelmediaIcf.Size = New System.Drawing.Size(34, 20)
        Me.LblUnitVelmediaIcf.TabIndex = 46
        Me.LblUnitVelmediaIcf.Text = "m/s"
        '
        'LblVmediaIcf
        '
        Me.LblVmediaIcf.AutoSize = True
        Me.LblVmediaIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVmediaIcf.Location = New System.Drawing.Point(13, 122)
        Me.LblVmediaIcf.Name = "LblVmediaIcf"
        Me.LblVmediaIcf.Size = New System.Drawing.Size(113, 20)
        Me.LblVmediaIcf.TabIndex = 45
        Me.LblVmediaIcf.Text = "Velocità media"
        '
        'TxtVelmediaIcf
        '
        Me.TxtVelmediaIcf.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TxtVelmediaIcf.Location = New System.Drawing.Point(13, 145)
        Me.TxtVelmediaIcf.Name = "TxtVelmediaIcf"
        Me.TxtVelmediaIcf.ReadOnly = True
        Me.TxtVelmediaIcf.Size = New System.Drawing.Size(116, 26)
        Me.TxtVelmediaIcf.TabIndex = 44
        Me.TxtVelmediaIcf.TabStop = False
        Me.TxtVelmediaIcf.Text = "-"
        Me.TxtVelmediaIcf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LbloutTempIcf
        '
        Me.LbloutTempIcf.AutoSize = True
        Me.LbloutTempIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbloutTempIcf.Location = New System.Drawing.Point(349, 251)
        Me.LbloutTempIcf.Name = "LbloutTempIcf"
        Me.LbloutTempIcf.Size = New System.Drawing.Size(33, 20)
        Me.LbloutTempIcf.TabIndex = 43
        Me.LbloutTempIcf.Text = "mA"
        '
        'LblUnitTempIcf
        '
        Me.LblUnitTempIcf.AutoSize = True
        Me.LblUnitTempIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUnitTempIcf.Location = New System.Drawing.Point(131, 254)
        Me.LblUnitTempIcf.Name = "LblUnitTempIcf"
        Me.LblUnitTempIcf.Size = New System.Drawing.Size(25, 20)
        Me.LblUnitTempIcf.TabIndex = 42
        Me.LblUnitTempIcf.Text = "°C"
        '
        'LbloutValIcf
        '
        Me.LbloutValIcf.AutoSize = True
        Me.LbloutValIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbloutValIcf.Location = New System.Drawing.Point(350, 66)
        Me.LbloutValIcf.Name = "LbloutValIcf"
        Me.LbloutValIcf.Size = New System.Drawing.Size(33, 20)
        Me.LbloutValIcf.TabIndex = 41
        Me.LbloutValIcf.Text = "mA"
        '
        'LblUnitValIcf
        '
        Me.LblUnitValIcf.AutoSize = True
        Me.LblUnitValIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUnitValIcf.Location = New System.Drawing.Point(132, 66)
        Me.LblUnitValIcf.Name = "LblUnitValIcf"
        Me.LblUnitValIcf.Size = New System.Drawing.Size(34, 20)
        Me.LblUnitValIcf.TabIndex = 40
        Me.LblUnitValIcf.Text = "m/s"
        '
        'LblTempoutIcf
        '
        Me.LblTempoutIcf.AutoSize = True
        Me.LblTempoutIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTempoutIcf.Location = New System.Drawing.Point(228, 225)
        Me.LblTempoutIcf.Name = "LblTempoutIcf"
        Me.LblTempoutIcf.Size = New System.Drawing.Size(145, 20)
        Me.LblTempoutIcf.TabIndex = 39
        Me.LblTempoutIcf.Text = "Uscita temperatura"
        '
        'LblValoutIcf
        '
        Me.LblValoutIcf.AutoSize = True
        Me.LblValoutIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValoutIcf.Location = New System.Drawing.Point(231, 37)
        Me.LblValoutIcf.Name = "LblValoutIcf"
        Me.LblValoutIcf.Size = New System.Drawing.Size(104, 20)
        Me.LblValoutIcf.TabIndex = 38
        Me.LblValoutIcf.Text = "Uscita Valore"
        '
        'LblTempIcf
        '
        Me.LblTempIcf.AutoSize = True
        Me.LblTempIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTempIcf.Location = New System.Drawing.Point(6, 226)
        Me.LblTempIcf.Name = "LblTempIcf"
        Me.LblTempIcf.Size = New System.Drawing.Size(100, 20)
        Me.LblTempIcf.TabIndex = 37
        Me.LblTempIcf.Text = "Temperatura"
        '
        'LblValIcf
        '
        Me.LblValIcf.AutoSize = True
        Me.LblValIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblValIcf.Location = New System.Drawing.Point(6, 38)
        Me.LblValIcf.Name = "LblValIcf"
        Me.LblValIcf.Size = New System.Drawing.Size(55, 20)
        Me.LblValIcf.TabIndex = 36
        Me.LblValIcf.Text = "Valore"
        '
        'TxtmAtempIcf
        '
        Me.TxtmAtempIcf.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TxtmAtempIcf.Location = New System.Drawing.Point(232, 248)
        Me.TxtmAtempIcf.Name = "TxtmAtempIcf"
        Me.TxtmAtempIcf.ReadOnly = True
        Me.TxtmAtempIcf.Size = New System.Drawing.Size(116, 26)
        Me.TxtmAtempIcf.TabIndex = 34
        Me.TxtmAtempIcf.TabStop = False
        Me.TxtmAtempIcf.Text = "-"
        Me.TxtmAtempIcf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtmAValIcf
        '
        Me.TxtmAValIcf.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TxtmAValIcf.Location = New System.Drawing.Point(233, 60)
        Me.TxtmAValIcf.Name = "TxtmAValIcf"
        Me.TxtmAValIcf.ReadOnly = True
        Me.TxtmAValIcf.Size = New System.Drawing.Size(115, 26)
        Me.TxtmAValIcf.TabIndex = 33
        Me.TxtmAValIcf.TabStop = False
        Me.TxtmAValIcf.Text = "-"
        Me.TxtmAValIcf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtTempIcf
        '
        Me.TxtTempIcf.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TxtTempIcf.Location = New System.Drawing.Point(13, 248)
        Me.TxtTempIcf.Name = "TxtTempIcf"
        Me.TxtTempIcf.ReadOnly = True
        Me.TxtTempIcf.Size = New System.Drawing.Size(116, 26)
        Me.TxtTempIcf.TabIndex = 32
        Me.TxtTempIcf.TabStop = False
        Me.TxtTempIcf.Text = "-"
        Me.TxtTempIcf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtValIcf
        '
        Me.TxtValIcf.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TxtValIcf.Location = New System.Drawing.Point(13, 60)
        Me.TxtValIcf.Name = "TxtValIcf"
        Me.TxtValIcf.ReadOnly = True
        Me.TxtValIcf.Size = New System.Drawing.Size(116, 26)
        Me.TxtValIcf.TabIndex = 31
        Me.TxtValIcf.TabStop = False
        Me.TxtValIcf.Text = "-"
        Me.TxtValIcf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Grbprofilo
        '
        Me.Grbprofilo.Controls.Add(Me.LblOffsetIcflow)
        Me.Grbprofilo.Controls.Add(Me.LblGuadagnoIcf)
        Me.Grbprofilo.Controls.Add(Me.LblPfutenteIcf)
        Me.Grbprofilo.Controls.Add(Me.LblPfteoIcf)
        Me.Grbprofilo.Controls.Add(Me.TxtPfutenteIcf)
        Me.Grbprofilo.Controls.Add(Me.TxtOffsetIcf)
        Me.Grbprofilo.Controls.Add(Me.TxtPfteoIcf)
        Me.Grbprofilo.Controls.Add(Me.TxtguadagnoIcf)
        Me.Grbprofilo.Location = New System.Drawing.Point(578, 13)
        Me.Grbprofilo.Name = "Grbprofilo"
        Me.Grbprofilo.Size = New System.Drawing.Size(183, 190)
        Me.Grbprofilo.TabIndex = 17
        Me.Grbprofilo.TabStop = False
        Me.Grbprofilo.Text = "Fattore di profilo"
        '
        'LblOffsetIcflow
        '
        Me.LblOffsetIcflow.AutoSize = True
        Me.LblOffsetIcflow.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOffsetIcflow.Location = New System.Drawing.Point(18, 131)
        Me.LblOffsetIcflow.Name = "LblOffsetIcflow"
        Me.LblOffsetIcflow.Size = New System.Drawing.Size(74, 20)
        Me.LblOffsetIcflow.TabIndex = 50
        Me.LblOffsetIcflow.Text = "Offset [q]"
        '
        'LblGuadagnoIcf
        '
        Me.LblGuadagnoIcf.AutoSize = True
        Me.LblGuadagnoIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGuadagnoIcf.Location = New System.Drawing.Point(18, 43)
        Me.LblGuadagnoIcf.Name = "LblGuadagnoIcf"
        Me.LblGuadagnoIcf.Size = New System.Drawing.Size(110, 20)
        Me.LblGuadagnoIcf.TabIndex = 49
        Me.LblGuadagnoIcf.Text = "Guadagno [m]"
        '
        'LblPfutenteIcf
        '
        Me.LblPfutenteIcf.AutoSize = True
        Me.LblPfutenteIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPfutenteIcf.Location = New System.Drawing.Point(153, 130)
        Me.LblPfutenteIcf.Name = "LblPfutenteIcf"
        Me.LblPfutenteIcf.Size = New System.Drawing.Size(74, 20)
        Me.LblPfutenteIcf.TabIndex = 48
        Me.LblPfutenteIcf.Text = "Pf utente"
        Me.LblPfutenteIcf.Visible = False
        '
        'LblPfteoIcf
        '
        Me.LblPfteoIcf.AutoSize = True
        Me.LblPfteoIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPfteoIcf.Location = New System.Drawing.Point(153, 42)
        Me.LblPfteoIcf.Name = "LblPfteoIcf"
        Me.LblPfteoIcf.Size = New System.Drawing.Size(76, 20)
        Me.LblPfteoIcf.TabIndex = 47
        Me.LblPfteoIcf.Text = "Pf teorico"
        Me.LblPfteoIcf.Visible = False
        '
        'TxtPfutenteIcf
        '
        Me.TxtPfutenteIcf.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TxtPfutenteIcf.Location = New System.Drawing.Point(151, 153)
        Me.TxtPfutenteIcf.Name = "TxtPfutenteIcf"
        Me.TxtPfutenteIcf.ReadOnly = True
        Me.TxtPfutenteIcf.Size = New System.Drawing.Size(64, 26)
        Me.TxtPfutenteIcf.TabIndex = 26
        Me.TxtPfutenteIcf.TabStop = False
        Me.TxtPfutenteIcf.Visible = False
        '
        'TxtOffsetIcf
        '
        Me.TxtOffsetIcf.Location = New System.Drawing.Point(22, 153)
        Me.TxtOffsetIcf.MaxLength = 6
        Me.TxtOffsetIcf.Name = "TxtOffsetIcf"
        Me.TxtOffsetIcf.Size = New System.Drawing.Size(115, 26)
        Me.TxtOffsetIcf.TabIndex = 6
        '
        'TxtPfteoIcf
        '
        Me.TxtPfteoIcf.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TxtPfteoIcf.Location = New System.Drawing.Point(151, 65)
        Me.TxtPfteoIcf.Name = "TxtPfteoIcf"
        Me.TxtPfteoIcf.ReadOnly = True
        Me.TxtPfteoIcf.Size = New System.Drawing.Size(64, 26)
        Me.TxtPfteoIcf.TabIndex = 24
        Me.TxtPfteoIcf.TabStop = False
        Me.TxtPfteoIcf.Visible = False
        '
        'TxtguadagnoIcf
        '
        Me.TxtguadagnoIcf.Location = New System.Drawing.Point(22, 65)
        Me.TxtguadagnoIcf.MaxLength = 6
        Me.TxtguadagnoIcf.Name = "TxtguadagnoIcf"
        Me.TxtguadagnoIcf.Size = New System.Drawing.Size(115, 26)
        Me.TxtguadagnoIcf.TabIndex = 5
        '
        'GrbPressione
        '
        Me.GrbPressione.Controls.Add(Me.LblKiIcf)
        Me.GrbPressione.Controls.Add(Me.LblBarIcf)
        Me.GrbPressione.Controls.Add(Me.TxtKiIcf)
        Me.GrbPressione.Controls.Add(Me.TxtBarIcf)
        Me.GrbPressione.Location = New System.Drawing.Point(306, 13)
        Me.GrbPressione.Name = "GrbPressione"
        Me.GrbPressione.Size = New System.Drawing.Size(252, 190)
        Me.GrbPressione.TabIndex = 16
        Me.GrbPressione.TabStop = False
        Me.GrbPressione.Text = "Pressione di Esercizio"
        '
        'LblKiIcf
        '
        Me.LblKiIcf.AutoSize = True
        Me.LblKiIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKiIcf.Location = New System.Drawing.Point(14, 128)
        Me.LblKiIcf.Name = "LblKiIcf"
        Me.LblKiIcf.Size = New System.Drawing.Size(180, 20)
        Me.LblKiIcf.TabIndex = 46
        Me.LblKiIcf.Text = "Fattore di correzione [Ki]"
        '
        'LblBarIcf
        '
        Me.LblBarIcf.AutoSize = True
        Me.LblBarIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBarIcf.Location = New System.Drawing.Point(14, 42)
        Me.LblBarIcf.Name = "LblBarIcf"
        Me.LblBarIcf.Size = New System.Drawing.Size(231, 20)
        Me.LblBarIcf.TabIndex = 45
        Me.LblBarIcf.Text = "Pressione di esercizio [Bar ass.]"
        '
        'TxtKiIcf
        '
        Me.TxtKiIcf.Location = New System.Drawing.Point(18, 150)
        Me.TxtKiIcf.MaxLength = 6
        Me.TxtKiIcf.Name = "TxtKiIcf"
        Me.TxtKiIcf.Size = New System.Drawing.Size(85, 26)
        Me.TxtKiIcf.TabIndex = 4
        '
        'TxtBarIcf
        '
        Me.TxtBarIcf.Location = New System.Drawing.Point(18, 64)
        Me.TxtBarIcf.MaxLength = 5
        Me.TxtBarIcf.Name = "TxtBarIcf"
        Me.TxtBarIcf.Size = New System.Drawing.Size(85, 26)
        Me.TxtBarIcf.TabIndex = 3
        '
        'Grbcondotto
        '
        Me.Grbcondotto.Controls.Add(Me.LblHIcf)
        Me.Grbcondotto.Controls.Add(Me.Grbquad)
        Me.Grbcondotto.Controls.Add(Me.LblDiamIcf)
        Me.Grbcondotto.Controls.Add(Me.LblScabIcf)
        Me.Grbcondotto.Controls.Add(Me.LblunitScabIcf)
        Me.Grbcondotto.Controls.Add(Me.LblunitDiamIcf)
        Me.Grbcondotto.Controls.Add(Me.LblBaseIcf)
        Me.Grbcondotto.Controls.Add(Me.TxtScabIcf)
        Me.Grbcondotto.Controls.Add(Me.LblunitBaseIcf)
        Me.Grbcondotto.Controls.Add(Me.TxtDiamHIcf)
        Me.Grbcondotto.Controls.Add(Me.TxtBaseIcf)
        Me.Grbcondotto.Controls.Add(Me.CmbCondottoIcf)
        Me.Grbcondotto.Location = New System.Drawing.Point(14, 211)
        Me.Grbcondotto.Name = "Grbcondotto"
        Me.Grbcondotto.Size = New System.Drawing.Size(544, 199)
        Me.Grbcondotto.TabIndex = 15
        Me.Grbcondotto.TabStop = False
        Me.Grbcondotto.Text = "Caratterisitiche del condotto"
        Me.Grbcondotto.Visible = False
        '
        'LblHIcf
        '
        Me.LblHIcf.AutoSize = True
        Me.LblHIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHIcf.Location = New System.Drawing.Point(11, 67)
        Me.LblHIcf.Name = "LblHIcf"
        Me.LblHIcf.Size = New System.Drawing.Size(182, 20)
        Me.LblHIcf.TabIndex = 53
        Me.LblHIcf.Text = "Altezza interna condotto"
        '
        'Grbquad
        '
        Me.Grbquad.Controls.Add(Me.LblSezIcf)
        Me.Grbquad.Controls.Add(Me.LblUnitSezIcf)
        Me.Grbquad.Controls.Add(Me.TxtSezIcf)
        Me.Grbquad.Controls.Add(Me.LblDiameqIcf)
        Me.Grbquad.Controls.Add(Me.LblUnitDiameqIcf)
        Me.Grbquad.Controls.Add(Me.TxtDiameqIcf)
        Me.Grbquad.Location = New System.Drawing.Point(207, 123)
        Me.Grbquad.Name = "Grbquad"
        Me.Grbquad.Size = New System.Drawing.Size(317, 73)
        Me.Grbquad.TabIndex = 52
        Me.Grbquad.TabStop = False
        Me.Grbquad.Visible = False
        '
        'LblSezIcf
        '
        Me.LblSezIcf.AutoSize = True
        Me.LblSezIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSezIcf.Location = New System.Drawing.Point(184, 18)
        Me.LblSezIcf.Name = "LblSezIcf"
        Me.LblSezIcf.Size = New System.Drawing.Size(67, 20)
        Me.LblSezIcf.TabIndex = 62
        Me.LblSezIcf.Text = "Sezione"
        '
        'LblUnitSezIcf
        '
        Me.LblUnitSezIcf.AutoSize = True
        Me.LblUnitSezIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUnitSezIcf.Location = New System.Drawing.Point(275, 43)
        Me.LblUnitSezIcf.Name = "LblUnitSezIcf"
        Me.LblUnitSezIcf.Size = New System.Drawing.Size(39, 20)
        Me.LblUnitSezIcf.TabIndex = 61
        Me.LblUnitSezIcf.Text = "cm2"
        '
        'TxtSezIcf
        '
        Me.TxtSezIcf.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TxtSezIcf.Location = New System.Drawing.Point(188, 40)
        Me.TxtSezIcf.Name = "TxtSezIcf"
        Me.TxtSezIcf.ReadOnly = True
        Me.TxtSezIcf.Size = New System.Drawing.Size(85, 26)
        Me.TxtSezIcf.TabIndex = 60
        Me.TxtSezIcf.TabStop = False
        '
        'LblDiameqIcf
        '
        Me.LblDiameqIcf.AutoSize = True
        Me.LblDiameqIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDiameqIcf.Location = New System.Drawing.Point(7, 15)
        Me.LblDiameqIcf.Name = "LblDiameqIcf"
        Me.LblDiameqIcf.Size = New System.Drawing.Size(159, 20)
        Me.LblDiameqIcf.TabIndex = 59
        Me.LblDiameqIcf.Text = "Diametro equivalente"
        '
        'LblUnitDiameqIcf
        '
        Me.LblUnitDiameqIcf.AutoSize = True
        Me.LblUnitDiameqIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUnitDiameqIcf.Location = New System.Drawing.Point(98, 43)
        Me.LblUnitDiameqIcf.Name = "LblUnitDiameqIcf"
        Me.LblUnitDiameqIcf.Size = New System.Drawing.Size(35, 20)
        Me.LblUnitDiameqIcf.TabIndex = 58
        Me.LblUnitDiameqIcf.Text = "mm"
        '
        'TxtDiameqIcf
        '
        Me.TxtDiameqIcf.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TxtDiameqIcf.Location = New System.Drawing.Point(11, 38)
        Me.TxtDiameqIcf.Name = "TxtDiameqIcf"
        Me.TxtDiameqIcf.ReadOnly = True
        Me.TxtDiameqIcf.Size = New System.Drawing.Size(85, 26)
        Me.TxtDiameqIcf.TabIndex = 57
        Me.TxtDiameqIcf.TabStop = False
        '
        'LblDiamIcf
        '
        Me.LblDiamIcf.AutoSize = True
        Me.LblDiamIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDiamIcf.Location = New System.Drawing.Point(11, 67)
        Me.LblDiamIcf.Name = "LblDiamIcf"
        Me.LblDiamIcf.Size = New System.Drawing.Size(74, 20)
        Me.LblDiamIcf.TabIndex = 51
        Me.LblDiamIcf.Text = "Diametro"
        '
        'LblScabIcf
        '
        Me.LblScabIcf.AutoSize = True
        Me.LblScabIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblScabIcf.Location = New System.Drawing.Point(265, 68)
        Me.LblScabIcf.Name = "LblScabIcf"
        Me.LblScabIcf.Size = New System.Drawing.Size(85, 20)
        Me.LblScabIcf.TabIndex = 50
        Me.LblScabIcf.Text = "Scabrosità"
        '
        'LblunitScabIcf
        '
        Me.LblunitScabIcf.AutoSize = True
        Me.LblunitScabIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblunitScabIcf.Location = New System.Drawing.Point(357, 93)
        Me.LblunitScabIcf.Name = "LblunitScabIcf"
        Me.LblunitScabIcf.Size = New System.Drawing.Size(56, 20)
        Me.LblunitScabIcf.TabIndex = 42
        Me.LblunitScabIcf.Text = "micron"
        '
        'LblunitDiamIcf
        '
        Me.LblunitDiamIcf.AutoSize = True
        Me.LblunitDiamIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblunitDiamIcf.Location = New System.Drawing.Point(102, 93)
        Me.LblunitDiamIcf.Name = "LblunitDiamIcf"
        Me.LblunitDiamIcf.Size = New System.Drawing.Size(35, 20)
        Me.LblunitDiamIcf.TabIndex = 41
        Me.LblunitDiamIcf.Text = "mm"
        '
        'LblBaseIcf
        '
        Me.LblBaseIcf.AutoSize = True
        Me.LblBaseIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBaseIcf.Location = New System.Drawing.Point(11, 139)
        Me.LblBaseIcf.Name = "LblBaseIcf"
        Me.LblBaseIcf.Size = New System.Drawing.Size(166, 20)
        Me.LblBaseIcf.TabIndex = 56
        Me.LblBaseIcf.Text = "Base interna condotto"
        Me.LblBaseIcf.Visible = False
        '
        'TxtScabIcf
        '
        Me.TxtScabIcf.Location = New System.Drawing.Point(266, 90)
        Me.TxtScabIcf.MaxLength = 6
        Me.TxtScabIcf.Name = "TxtScabIcf"
        Me.TxtScabIcf.Size = New System.Drawing.Size(85, 26)
        Me.TxtScabIcf.TabIndex = 9
        '
        'LblunitBaseIcf
        '
        Me.LblunitBaseIcf.AutoSize = True
        Me.LblunitBaseIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblunitBaseIcf.Location = New System.Drawing.Point(101, 168)
        Me.LblunitBaseIcf.Name = "LblunitBaseIcf"
        Me.LblunitBaseIcf.Size = New System.Drawing.Size(35, 20)
        Me.LblunitBaseIcf.TabIndex = 55
        Me.LblunitBaseIcf.Text = "mm"
        Me.LblunitBaseIcf.Visible = False
        '
        'TxtDiamHIcf
        '
        Me.TxtDiamHIcf.Location = New System.Drawing.Point(15, 90)
        Me.TxtDiamHIcf.MaxLength = 6
        Me.TxtDiamHIcf.Name = "TxtDiamHIcf"
        Me.TxtDiamHIcf.Size = New System.Drawing.Size(85, 26)
        Me.TxtDiamHIcf.TabIndex = 8
        '
        'TxtBaseIcf
        '
        Me.TxtBaseIcf.Location = New System.Drawing.Point(15, 162)
        Me.TxtBaseIcf.MaxLength = 6
        Me.TxtBaseIcf.Name = "TxtBaseIcf"
        Me.TxtBaseIcf.Size = New System.Drawing.Size(85, 26)
        Me.TxtBaseIcf.TabIndex = 10
        Me.TxtBaseIcf.Visible = False
        '
        'CmbCondottoIcf
        '
        Me.CmbCondottoIcf.FormattingEnabled = True
        Me.CmbCondottoIcf.Items.AddRange(New Object() {"Diametro interno condotto", "Sezione condotto"})
        Me.CmbCondottoIcf.Location = New System.Drawing.Point(16, 28)
        Me.CmbCondottoIcf.Name = "CmbCondottoIcf"
        Me.CmbCondottoIcf.Size = New System.Drawing.Size(263, 28)
        Me.CmbCondottoIcf.TabIndex = 7
        '
        'GrbTipoOut
        '
        Me.GrbTipoOut.Controls.Add(Me.LblMaxfs)
        Me.GrbTipoOut.Controls.Add(Me.LblFondoIcf)
        Me.GrbTipoOut.Controls.Add(Me.LblZeroIcf)
        Me.GrbTipoOut.Controls.Add(Me.LblFondounitIcf)
        Me.GrbTipoOut.Controls.Add(Me.LblZerounitIcf)
        Me.GrbTipoOut.Controls.Add(Me.TxtFondoIcf)
        Me.GrbTipoOut.Controls.Add(Me.TxtzeroIcf)
        Me.GrbTipoOut.Controls.Add(Me.CmbTipooutIcf)
        Me.GrbTipoOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrbTipoOut.Location = New System.Drawing.Point(19, 13)
        Me.GrbTipoOut.Name = "GrbTipoOut"
        Me.GrbTipoOut.Size = New System.Drawing.Size(274, 190)
        Me.GrbTipoOut.TabIndex = 14
        Me.GrbTipoOut.TabStop = False
        Me.GrbTipoOut.Text = "Tipo Uscita"
        '
        'LblMaxfs
        '
        Me.LblMaxfs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMaxfs.Location = New System.Drawing.Point(153, 160)
        Me.LblMaxfs.Name = "LblMaxfs"
        Me.LblMaxfs.Size = New System.Drawing.Size(116, 18)
        Me.LblMaxfs.TabIndex = 46
        Me.LblMaxfs.Text = "massimo F.S ..."
        Me.LblMaxfs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTipIcf.SetToolTip(Me.LblMaxfs, "Max. 60000")
        '
        'LblFondoIcf
        '
        Me.LblFondoIcf.AutoSize = True
        Me.LblFondoIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFondoIcf.Location = New System.Drawing.Point(11, 131)
        Me.LblFondoIcf.Name = "LblFondoIcf"
        Me.LblFondoIcf.Size = New System.Drawing.Size(96, 20)
        Me.LblFondoIcf.TabIndex = 45
        Me.LblFondoIcf.Text = "Fondo scala"
        '
        'LblZeroIcf
        '
        Me.LblZeroIcf.AutoSize = True
        Me.LblZeroIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZeroIcf.Location = New System.Drawing.Point(11, 65)
        Me.LblZeroIcf.Name = "LblZeroIcf"
        Me.LblZeroIcf.Size = New System.Drawing.Size(42, 20)
        Me.LblZeroIcf.TabIndex = 44
        Me.LblZeroIcf.Text = "Zero"
        '
        'LblFondounitIcf
        '
        Me.LblFondounitIcf.AutoSize = True
        Me.LblFondounitIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFondounitIcf.Location = New System.Drawing.Point(98, 159)
        Me.LblFondounitIcf.Name = "LblFondounitIcf"
        Me.LblFondounitIcf.Size = New System.Drawing.Size(33, 20)
        Me.LblFondounitIcf.TabIndex = 43
        Me.LblFondounitIcf.Text = "mA"
        '
        'LblZerounitIcf
        '
        Me.LblZerounitIcf.AutoSize = True
        Me.LblZerounitIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZerounitIcf.Location = New System.Drawing.Point(98, 93)
        Me.LblZerounitIcf.Name = "LblZerounitIcf"
        Me.LblZerounitIcf.Size = New System.Drawing.Size(33, 20)
        Me.LblZerounitIcf.TabIndex = 42
        Me.LblZerounitIcf.Text = "mA"
        '
        'TxtFondoIcf
        '
        Me.TxtFondoIcf.Location = New System.Drawing.Point(11, 153)
        Me.TxtFondoIcf.MaxLength = 2
        Me.TxtFondoIcf.Name = "TxtFondoIcf"
        Me.TxtFondoIcf.Size = New System.Drawing.Size(85, 26)
        Me.TxtFondoIcf.TabIndex = 2
        '
        'TxtzeroIcf
        '
        Me.TxtzeroIcf.Location = New System.Drawing.Point(11, 87)
        Me.TxtzeroIcf.MaxLength = 2
        Me.TxtzeroIcf.Name = "TxtzeroIcf"
        Me.TxtzeroIcf.Size = New System.Drawing.Size(85, 26)
        Me.TxtzeroIcf.TabIndex = 1
        '
        'CmbTipooutIcf
        '
        Me.CmbTipooutIcf.FormattingEnabled = True
        Me.CmbTipooutIcf.Items.AddRange(New Object() {"Velocità flusso [m/s]", "Portata massica [Kg/h]", "Portata volumetrica [mc/h]", "Portata volumetrica [Nmc/h]"})
        Me.CmbTipooutIcf.Location = New System.Drawing.Point(11, 28)
        Me.CmbTipooutIcf.Name = "CmbTipooutIcf"
        Me.CmbTipooutIcf.Size = New System.Drawing.Size(238, 28)
        Me.CmbTipooutIcf.TabIndex = 0
        '
        'Grbinfo
        '
        Me.Grbinfo.Controls.Add(Me.LblSnIcf)
        Me.Grbinfo.Controls.Add(Me.LblBatchIcF)
        Me.Grbinfo.Controls.Add(Me.LblVfwIcF)
        Me.Grbinfo.Controls.Add(Me.TxtsnIcf)
        Me.Grbinfo.Controls.Add(Me.TxtfwIcf)
        Me.Grbinfo.Controls.Add(Me.TxtbatchIcf)
        Me.Grbinfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Grbinfo.Location = New System.Drawing.Point(490, 23)
        Me.Grbinfo.Name = "Grbinfo"
        Me.Grbinfo.Size = New System.Drawing.Size(262, 189)
        Me.Grbinfo.TabIndex = 14
        Me.Grbinfo.TabStop = False
        Me.Grbinfo.Text = "Info Sensore"
        '
        'LblSnIcf
        '
        Me.LblSnIcf.AutoSize = True
        Me.LblSnIcf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSnIcf.Location = New System.Drawing.Point(144, 31)
        Me.LblSnIcf.Name = "LblSnIcf"
        Me.LblSnIcf.Size = New System.Drawing.Size(31, 20)
        Me.LblSnIcf.TabIndex = 36
        Me.LblSnIcf.Text = "SN"
        '
        'LblBatchIcF
        '
        Me.LblBatchIcF.AutoSize = True
        Me.LblBatchIcF.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBatchIcF.Location = New System.Drawing.Point(8, 31)
        Me.LblBatchIcF.Name = "LblBatchIcF"
        Me.LblBatchIcF.Size = New System.Drawing.Size(51, 20)
        Me.LblBatchIcF.TabIndex = 35
        Me.LblBatchIcF.Text = "Batch"
        '
        'LblVfwIcF
        '
        Me.LblVfwIcF.AutoSize = True
        Me.LblVfwIcF.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblVfwIcF.Location = New System.Drawing.Point(8, 121)
        Me.LblVfwIcF.Name = "LblVfwIcF"
        Me.LblVfwIcF.Size = New System.Drawing.Size(53, 20)
        Me.LblVfwIcF.TabIndex = 34
        Me.LblVfwIcF.Text = "V. FW"
        '
        'TxtsnIcf
        '
        Me.TxtsnIcf.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TxtsnIcf.Location = New System.Drawing.Point(145, 53)
        Me.TxtsnIcf.Name = "TxtsnIcf"
        Me.TxtsnIcf.ReadOnly = True
        Me.TxtsnIcf.Size = New System.Drawing.Size(110, 26)
        Me.TxtsnIcf.TabIndex = 33
        Me.TxtsnIcf.TabStop = False
        Me.TxtsnIcf.Text = "-"
        Me.TxtsnIcf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtfwIcf
        '
        Me.TxtfwIcf.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TxtfwIcf.Location = New System.Drawing.Point(12, 142)
        Me.TxtfwIcf.Name = "TxtfwIcf"
        Me.TxtfwIcf.ReadOnly = True
        Me.TxtfwIcf.Size = New System.Drawing.Size(85, 26)
        Me.TxtfwIcf.TabIndex = 32
        Me.TxtfwIcf.TabStop = False
        Me.TxtfwIcf.Text = "-"
        Me.TxtfwIcf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtbatchIcf
        '
        Me.TxtbatchIcf.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.TxtbatchIcf.Location = New System.Drawing.Point(12, 53)
        Me.TxtbatchIcf.Name = "TxtbatchIcf"
        Me.TxtbatchIcf.ReadOnly = True
        Me.TxtbatchIcf.Size = New System.Drawing.Size(110, 26)
        Me.TxtbatchIcf.TabIndex = 31
        Me.TxtbatchIcf.TabStop = False
        Me.TxtbatchIcf.Text = "-"
        Me.TxtbatchIcf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabControl_IcFlow
        '
        Me.TabControl_IcFlow.Controls.Add(Me.TabPageSetup)
        Me.TabControl_IcFlow.Controls.Add(Me.TabPageOnline)
        Me.TabControl_IcFlow.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TabControl_IcFlow.Location = New System.Drawing.Point(12, 108)
        Me.TabControl_IcFlow.Name = "TabControl_IcFlow"
        Me.TabControl_IcFlow.SelectedIndex = 0
        Me.TabControl_IcFlow.Size = New System.Drawing.Size(788, 449)
        Me.TabControl_IcFlow.TabIndex = 15
        '
        'TabPageSetup
        '
        Me.TabPageSetup.Controls.Add(Me.GrbTlavoro)
        Me.TabPageSetup.Controls.Add(Me.Grbprofilo)
        Me.TabPageSetup.Controls.Add(Me.GrbTipoOut)
        Me.TabPageSetup.Controls.Add(Me.Grbcondotto)
        Me.TabPageSetup.Controls.Add(Me.GrbPressione)
        Me.TabPageSetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TabPageSetup.Location = New System.Drawing.Point(4, 29)
        Me.TabPageSetup.Name = "TabPageSetup"
        Me.TabPageSetup.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageSetup.Size = New System.Drawing.Size(780, 416)
        Me.TabPageSetup.TabIndex = 0
        Me.TabPageSetup.Text = "Configurazione Sensore"
        Me.TabPageSetup.UseVisualStyleBackColor = True
        '
        'GrbTlavoro
        '
        Me.GrbTlavoro.Controls.Add(Me.LblRangeTlavoro)
        Me.GrbTlavoro.Controls.Add(Me.LblUnitTlavoro)
        Me.GrbTlavoro.Controls.Add(Me.TxtTlavoro)
        Me.GrbTlavoro.Location = New System.Drawing.Point(578, 211)
        Me.GrbTlavoro.Name = "GrbTlavoro"
        Me.GrbTlavoro.Size = New System.Drawing.Size(183, 199)
        Me.GrbTlavoro.TabIndex = 51
        Me.GrbTlavoro.TabStop = False
        Me.GrbTlavoro.Text = "Temperatura di lavoro"
        '
        'LblRangeTlavoro
        '
        Me.LblRangeTlavoro.AutoSize = True
        Me.LblRangeTlavoro.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.LblRangeTlavoro.Location = New System.Drawing.Point(36, 123)
        Me.LblRangeTlavoro.Name = "LblRangeTlavoro"
        Me.LblRangeTlavoro.Size = New System.Drawing.Size(92, 17)
        Me.LblRangeTlavoro.TabIndex = 52
        Me.LblRangeTlavoro.Text = "-20 ÷ +200°C"
        '
        'LblUnitTlavoro
        '
        Me.LblUnitTlavoro.AutoSize = True
        Me.LblUnitTlavoro.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUnitTlavoro.Location = New System.Drawing.Point(143, 96)
        Me.LblUnitTlavoro.Name = "LblUnitTlavoro"
        Me.LblUnitTlavoro.Size = New System.Drawing.Size(25, 20)
        Me.LblUnitTlavoro.TabIndex = 51
        Me.LblUnitTlavoro.Text = "°C"
        '
        'TxtTlavoro
        '
        Me.TxtTlavoro.Location = New System.Drawing.Point(22, 93)
        Me.TxtTlavoro.MaxLength = 6
        Me.TxtTlavoro.Name = "TxtTlavoro"
        Me.TxtTlavoro.Size = New System.Drawing.Size(115, 26)
        Me.TxtTlavoro.TabIndex = 11
        Me.TxtTlavoro.Text = "25"
        Me.TxtTlavoro.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPageOnline
        '
        Me.TabPageOnline.Controls.Add(Me.LedGreenoff)
        Me.TabPageOnline.Controls.Add(Me.Ledgreenon)
        Me.TabPageOnline.Controls.Add(Me.Btnstopread)
        Me.TabPageOnline.Controls.Add(Me.lbllettura)
        Me.TabPageOnline.Controls.Add(Me.BtnReadT)
        Me.TabPageOnline.Controls.Add(Me.GrbIcflowDatisensore)
        Me.TabPageOnline.Controls.Add(Me.Grbinfo)
        Me.TabPageOnline.Location = New System.Drawing.Point(4, 29)
        Me.TabPageOnline.Name = "TabPageOnline"
        Me.TabPageOnline.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageOnline.Size = New System.Drawing.Size(780, 416)
        Me.TabPageOnline.TabIndex = 1
        Me.TabPageOnline.Text = "Online & Info"
        Me.TabPageOnline.UseVisualStyleBackColor = True
        '
        'LedGreenoff
        '
        Me.LedGreenoff.Image = CType(resources.GetObject("LedGreenoff.Image"), System.Drawing.Image)
        Me.LedGreenoff.Location = New System.Drawing.Point(490, 301)
        Me.LedGreenoff.Name = "LedGreenoff"
        Me.LedGreenoff.Size = New System.Drawing.Size(30, 30)
        Me.LedGreenoff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LedGreenoff.TabIndex = 45
        Me.LedGreenoff.TabStop = False
        '
        'Ledgreenon
        '
        Me.Ledgreenon.Image = CType(resources.GetObject("Ledgreenon.Image"), System.Drawing.Image)
        Me.Ledgreenon.Location = New System.Drawing.Point(490, 301)
        Me.Ledgreenon.Name = "Ledgreenon"
        Me.Ledgreenon.Size = New System.Drawing.Size(30, 30)
        Me.Ledgreenon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Ledgreenon.TabIndex = 44
        Me.Ledgreenon.TabStop = False
        Me.Ledgreenon.Visible = False
        '
        'Btnstopread
        '
        Me.Btnstopread.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Btnstopread.BackgroundImage = CType(resources.GetObject("Btnstopread.BackgroundImage"), System.Drawing.Image)
        Me.Btnstopread.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btnstopread.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnstopread.Location = New System.Drawing.Point(702, 282)
        Me.Btnstopread.Name = "Btnstopread"
        Me.Btnstopread.Size = New System.Drawing.Size(51, 49)
        Me.Btnstopread.TabIndex = 12
        Me.Btnstopread.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Btnstopread.UseVisualStyleBackColor = False
        Me.Btnstopread.Visible = False
        '
        'lbllettura
        '
        Me.lbllettura.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllettura.Location = New System.Drawing.Point(594, 316)
        Me.lbllettura.Name = "lbllettura"
        Me.lbllettura.Size = New System.Drawing.Size(91, 16)
        Me.lbllettura.TabIndex = 43
        Me.lbllettura.Text = "Inizio lettura"
        Me.lbllettura.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnReadT
        '
        Me.BtnReadT.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BtnReadT.BackgroundImage = CType(resources.GetObject("BtnReadT.BackgroundImage"), System.Drawing.Image)
        Me.BtnReadT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnReadT.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnReadT.Location = New System.Drawing.Point(702, 282)
        Me.BtnReadT.Name = "BtnReadT"
        Me.BtnReadT.Size = New System.Drawing.Size(50, 50)
        Me.BtnReadT.TabIndex = 11
        Me.BtnReadT.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.BtnReadT.UseVisualStyleBackColor = False
        '
        'TmrIcflow
        '
        Me.TmrIcflow.Interval = 500
        '
        'frmIcFlow
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(812, 569)
        Me.ControlBox = False
        Me.Controls.Add(Me.TabControl_IcFlow)
        Me.Controls.Add(Me.BoxFunzioni)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIcFlow"
        Me.Text = "IcFlow"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.BoxFunzioni.ResumeLayout(False)
        Me.BoxStrumenti.ResumeLayout(False)
        Me.BoxOpzioni.ResumeLayout(False)
        Me.BoxTrasmettitore.ResumeLayout(False)
        Me.GrbIcflowDatisensore.ResumeLayout(False)
        Me.GrbIcflowDatisensore.PerformLayout()
        Me.Grbprofilo.ResumeLayout(False)
        Me.Grbprofilo.PerformLayout()
        Me.GrbPressione.ResumeLayout(False)
        Me.GrbPressione.PerformLayout()
        Me.Grbcondotto.ResumeLayout(False)
        Me.Grbcondotto.PerformLayout()
        Me.Grbquad.ResumeLayout(False)
        Me.Grbquad.PerformLayout()
        Me.GrbTipoOut.ResumeLayout(False)
        Me.GrbTipoOut.PerformLayout()
        Me.Grbinfo.ResumeLayout(False)
        Me.Grbinfo.PerformLayout()
        Me.TabControl_IcFlow.ResumeLayout(False)
        Me.TabPageSetup.ResumeLayout(False)
        Me.GrbTlavoro.ResumeLayout(False)
        Me.GrbTlavoro.PerformLayout()
        Me.TabPageOnline.ResumeLayout(False)
        CType(Me.LedGreenoff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ledgreenon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
