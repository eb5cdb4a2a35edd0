<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEvominiSerBoot
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEvominiSerBoot))
        Me.GbrEvmSerboot = New System.Windows.Forms.GroupBox()
        Me.Chkbootonly = New System.Windows.Forms.CheckBox()
        Me.Btnbootonly = New System.Windows.Forms.Button()
        Me.LblWpag = New System.Windows.Forms.Label()
        Me.Lblload = New System.Windows.Forms.Label()
        Me.Btnloadsrec = New System.Windows.Forms.Button()
        Me.ChkbootPWR = New System.Windows.Forms.CheckBox()
        Me.BtnbootPWR = New System.Windows.Forms.Button()
        Me.Chkboot = New System.Windows.Forms.CheckBox()
        Me.BtnBoot = New System.Windows.Forms.Button()
        Me.Chkcontrollo = New System.Windows.Forms.CheckBox()
        Me.grbinfoboot = New System.Windows.Forms.GroupBox()
        Me.LbltxtAddress = New System.Windows.Forms.Label()
        Me.LbltxtNrPag = New System.Windows.Forms.Label()
        Me.lblVboot = New System.Windows.Forms.Label()
        Me.Lblchk = New System.Windows.Forms.Label()
        Me.LblLastAdd = New System.Windows.Forms.Label()
        Me.Lblchkinfo = New System.Windows.Forms.Label()
        Me.Lbllastaddinf = New System.Windows.Forms.Label()
        Me.LblInfo = New System.Windows.Forms.Label()
        Me.Lblinfoboot = New System.Windows.Forms.Label()
        Me.Lblnrpag = New System.Windows.Forms.Label()
        Me.Lblstartadd = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Lblrx = New System.Windows.Forms.Label()
        Me.Lblsrec = New System.Windows.Forms.Label()
        Me.Lblpercorso = New System.Windows.Forms.Label()
        Me.PrgBar = New System.Windows.Forms.ProgressBar()
        Me.BtnAvvia = New System.Windows.Forms.Button()
        Me.LblBaudboot = New System.Windows.Forms.Label()
        Me.CmbBaudbootevmser = New System.Windows.Forms.ComboBox()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.cmbAddress = New System.Windows.Forms.ComboBox()
        Me.lblparita = New System.Windows.Forms.Label()
        Me.cmbparita = New System.Windows.Forms.ComboBox()
        Me.lblnrbitstop = New System.Windows.Forms.Label()
        Me.cmbnrBitstop = New System.Windows.Forms.ComboBox()
        Me.lblBaudIni = New System.Windows.Forms.Label()
        Me.cmbBaudInievmser = New System.Windows.Forms.ComboBox()
        Me.mnuMainEvmser = New System.Windows.Forms.MenuStrip()
        Me.MenùToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CaricaFilesrecToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GbrEvmSerboot.SuspendLayout()
        Me.grbinfoboot.SuspendLayout()
        Me.mnuMainEvmser.SuspendLayout()
        Me.SuspendLayout()
        '
        'GbrEvmSerboot
        '
        Me.GbrEvmSerboot.BackColor = System.Drawing.Color.White
        Me.GbrEvmSerboot.Controls.Add(Me.Chkbootonly)
        Me.GbrEvmSerboot.Controls.Add(Me.Btnbootonly)
        Me.GbrEvmSerboot.Controls.Add(Me.LblWpag)
        Me.GbrEvmSerboot.Controls.Add(Me.Lblload)
        Me.GbrEvmSerboot.Controls.Add(Me.Btnloadsrec)
        Me.GbrEvmSerboot.Controls.Add(Me.ChkbootPWR)
        Me.GbrEvmSerboot.Controls.Add(Me.BtnbootPWR)
        Me.GbrEvmSerboot.Controls.Add(Me.Chkboot)
        Me.GbrEvmSerboot.Controls.Add(Me.BtnBoot)
        Me.GbrEvmSerboot.Controls.Add(Me.Chkcontrollo)
        Me.GbrEvmSerboot.Controls.Add(Me.grbinfoboot)
        Me.GbrEvmSerboot.Controls.Add(Me.Lblsrec)
        Me.GbrEvmSerboot.Controls.Add(Me.Lblpercorso)
        Me.GbrEvmSerboot.Controls.Add(Me.PrgBar)
        Me.GbrEvmSerboot.Controls.Add(Me.BtnAvvia)
        Me.GbrEvmSerboot.Controls.Add(Me.LblBaudboot)
        Me.GbrEvmSerboot.Controls.Add(Me.CmbBaudbootevmser)
        Me.GbrEvmSerboot.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GbrEvmSerboot.Location = New System.Drawing.Point(15, 18)
        Me.GbrEvmSerboot.Name = "GbrEvmSerboot"
        Me.GbrEvmSerboot.Size = New System.Drawing.Size(620, 398)
        Me.GbrEvmSerboot.TabIndex = 1
        Me.GbrEvmSerboot.TabStop = False
        Me.GbrEvmSerboot.Text = "Aggiornamento Fw"
        Me.GbrEvmSerboot.Visible = False
        '
        'Chkbootonly
        '
        Me.Chkbootonly.Enabled = False
        Me.Chkbootonly.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkbootonly.Location = New System.Drawing.Point(5, 241)
        Me.Chkbootonly.Name = "Chkbootonly"
        Me.Chkbootonly.Size = New System.Drawing.Size(173, 22)
        Me.Chkbootonly.TabIndex = 61
        Me.Chkbootonly.Text = "Agg. FW da boot"
        Me.Chkbootonly.UseVisualStyleBackColor = True
        Me.Chkbootonly.Visible = False
        '
        'Btnbootonly
        '
        Me.Btnbootonly.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Btnbootonly.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnbootonly.Location = New System.Drawing.Point(184, 229)
        Me.Btnbootonly.Name = "Btnbootonly"
        Me.Btnbootonly.Size = New System.Drawing.Size(136, 45)
        Me.Btnbootonly.TabIndex = 62
        Me.Btnbootonly.Text = "Aggiornamento FW"
        Me.Btnbootonly.UseVisualStyleBackColor = False
        Me.Btnbootonly.Visible = False
        '
        'LblWpag
        '
        Me.LblWpag.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWpag.Location = New System.Drawing.Point(13, 334)
        Me.LblWpag.Name = "LblWpag"
        Me.LblWpag.Size = New System.Drawing.Size(269, 18)
        Me.LblWpag.TabIndex = 60
        Me.LblWpag.Text = "Scrittura pagina "
        Me.LblWpag.Visible = False
        '
        'Lblload
        '
        Me.Lblload.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lblload.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblload.Location = New System.Drawing.Point(10, 301)
        Me.Lblload.Name = "Lblload"
        Me.Lblload.Size = New System.Drawing.Size(596, 30)
        Me.Lblload.TabIndex = 59
        Me.Lblload.Text = "Il processo può durare fino a 30 s Attendere . . ."
        Me.Lblload.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Lblload.Visible = False
        '
        'Btnloadsrec
        '
        Me.Btnloadsrec.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Btnloadsrec.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnloadsrec.Location = New System.Drawing.Point(10, 27)
        Me.Btnloadsrec.Name = "Btnloadsrec"
        Me.Btnloadsrec.Size = New System.Drawing.Size(164, 32)
        Me.Btnloadsrec.TabIndex = 58
        Me.Btnloadsrec.Text = "Carica file .evp"
        Me.Btnloadsrec.UseVisualStyleBackColor = False
        '
        'ChkbootPWR
        '
        Me.ChkbootPWR.Enabled = False
        Me.ChkbootPWR.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkbootPWR.Location = New System.Drawing.Point(5, 182)
        Me.ChkbootPWR.Name = "ChkbootPWR"
        Me.ChkbootPWR.Size = New System.Drawing.Size(164, 22)
        Me.ChkbootPWR.TabIndex = 3
        Me.ChkbootPWR.Text = "Agg. FW da PWR"
        Me.ChkbootPWR.UseVisualStyleBackColor = True
        Me.ChkbootPWR.Visible = False
        '
        'BtnbootPWR
        '
        Me.BtnbootPWR.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BtnbootPWR.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnbootPWR.Location = New System.Drawing.Point(184, 170)
        Me.BtnbootPWR.Name = "BtnbootPWR"
        Me.BtnbootPWR.Size = New System.Drawing.Size(136, 45)
        Me.BtnbootPWR.TabIndex = 4
        Me.BtnbootPWR.Text = "Aggiornamento FW"
        Me.BtnbootPWR.UseVisualStyleBackColor = False
        Me.BtnbootPWR.Visible = False
        '
        'Chkboot
        '
        Me.Chkboot.Checked = True
        Me.Chkboot.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chkboot.Enabled = False
        Me.Chkboot.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkboot.Location = New System.Drawing.Point(5, 122)
        Me.Chkboot.Name = "Chkboot"
        Me.Chkboot.Size = New System.Drawing.Size(136, 22)
        Me.Chkboot.TabIndex = 1
        Me.Chkboot.Text = "Agg. FW da app."
        Me.Chkboot.UseVisualStyleBackColor = True
        Me.Chkboot.Visible = False
        '
        'BtnBoot
        '
        Me.BtnBoot.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BtnBoot.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBoot.Location = New System.Drawing.Point(184, 111)
        Me.BtnBoot.Name = "BtnBoot"
        Me.BtnBoot.Size = New System.Drawing.Size(136, 45)
        Me.BtnBoot.TabIndex = 2
        Me.BtnBoot.Text = "Aggiornamento FW"
        Me.BtnBoot.UseVisualStyleBackColor = False
        Me.BtnBoot.Visible = False
        '
        'Chkcontrollo
        '
        Me.Chkcontrollo.Checked = True
        Me.Chkcontrollo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Chkcontrollo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chkcontrollo.Location = New System.Drawing.Point(388, 273)
        Me.Chkcontrollo.Name = "Chkcontrollo"
        Me.Chkcontrollo.Size = New System.Drawing.Size(125, 22)
        Me.Chkcontrollo.TabIndex = 6
        Me.Chkcontrollo.Text = "Verifica dei dati"
        Me.Chkcontrollo.UseVisualStyleBackColor = True
        Me.Chkcontrollo.Visible = False
        '
        'grbinfoboot
        '
        Me.grbinfoboot.Controls.Add(Me.LbltxtAddress)
        Me.grbinfoboot.Controls.Add(Me.LbltxtNrPag)
        Me.grbinfoboot.Controls.Add(Me.lblVboot)
        Me.grbinfoboot.Controls.Add(Me.Lblchk)
        Me.grbinfoboot.Controls.Add(Me.LblLastAdd)
        Me.grbinfoboot.Controls.Add(Me.Lblchkinfo)
        Me.grbinfoboot.Controls.Add(Me.Lbllastaddinf)
        Me.grbinfoboot.Controls.Add(Me.LblInfo)
        Me.grbinfoboot.Controls.Add(Me.Lblinfoboot)
        Me.grbinfoboot.Controls.Add(Me.Lblnrpag)
        Me.grbinfoboot.Controls.Add(Me.Lblstartadd)
        Me.grbinfoboot.Controls.Add(Me.Label2)
        Me.grbinfoboot.Controls.Add(Me.Lblrx)
        Me.grbinfoboot.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grbinfoboot.Location = New System.Drawing.Point(323, 15)
        Me.grbinfoboot.Margin = New System.Windows.Forms.Padding(2)
        Me.grbinfoboot.Name = "grbinfoboot"
        Me.grbinfoboot.Padding = New System.Windows.Forms.Padding(2)
        Me.grbinfoboot.Size = New System.Drawing.Size(288, 199)
        Me.grbinfoboot.TabIndex = 47
        Me.grbinfoboot.TabStop = False
        Me.grbinfoboot.Text = "Informazioni"
        '
        'LbltxtAddress
        '
        Me.LbltxtAddress.AutoSize = True
        Me.LbltxtAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbltxtAddress.Location = New System.Drawing.Point(144, 45)
        Me.LbltxtAddress.Name = "LbltxtAddress"
        Me.LbltxtAddress.Size = New System.Drawing.Size(31, 18)
        Me.LbltxtAddress.TabIndex = 47
        Me.LbltxtAddress.Text = "- - -"
        '
        'LbltxtNrPag
        '
        Me.LbltxtNrPag.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbltxtNrPag.Location = New System.Drawing.Point(92, 20)
        Me.LbltxtNrPag.Name = "LbltxtNrPag"
        Me.LbltxtNrPag.Size = New System.Drawing.Size(53, 18)
        Me.LbltxtNrPag.TabIndex = 46
        Me.LbltxtNrPag.Text = "- - -"
        '
        'lblVboot
        '
        Me.lblVboot.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVboot.Location = New System.Drawing.Point(8, 173)
        Me.lblVboot.Name = "lblVboot"
        Me.lblVboot.Size = New System.Drawing.Size(98, 18)
        Me.lblVboot.TabIndex = 44
        '
        'Lblchk
        '
        Me.Lblchk.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblchk.Location = New System.Drawing.Point(93, 90)
        Me.Lblchk.Name = "Lblchk"
        Me.Lblchk.Size = New System.Drawing.Size(190, 18)
        Me.Lblchk.TabIndex = 26
        Me.Lblchk.Text = "- - -"
        '
        'LblLastAdd
        '
        Me.LblLastAdd.AutoSize = True
        Me.LblLastAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLastAdd.Location = New System.Drawing.Point(148, 67)
        Me.LblLastAdd.Name = "LblLastAdd"
        Me.LblLastAdd.Size = New System.Drawing.Size(31, 18)
        Me.LblLastAdd.TabIndex = 25
        Me.LblLastAdd.Text = "- - -"
        '
        'Lblchkinfo
        '
        Me.Lblchkinfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblchkinfo.Location = New System.Drawing.Point(8, 90)
        Me.Lblchkinfo.Name = "Lblchkinfo"
        Me.Lblchkinfo.Size = New System.Drawing.Size(98, 18)
        Me.Lblchkinfo.TabIndex = 24
        Me.Lblchkinfo.Text = "Checksum (h):"
        '
        'Lbllastaddinf
        '
        Me.Lbllastaddinf.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbllastaddinf.Location = New System.Drawing.Point(8, 67)
        Me.Lbllastaddinf.Name = "Lbllastaddinf"
        Me.Lbllastaddinf.Size = New System.Drawing.Size(140, 18)
        Me.Lbllastaddinf.TabIndex = 23
        Me.Lbllastaddinf.Text = "Ultimo indirizzo  (h):"
        '
        'LblInfo
        '
        Me.LblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblInfo.Location = New System.Drawing.Point(60, 120)
        Me.LblInfo.Name = "LblInfo"
        Me.LblInfo.Size = New System.Drawing.Size(218, 53)
        Me.LblInfo.TabIndex = 22
        Me.LblInfo.Text = "- - -"
        '
        'Lblinfoboot
        '
        Me.Lblinfoboot.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblinfoboot.Location = New System.Drawing.Point(8, 120)
        Me.Lblinfoboot.Name = "Lblinfoboot"
        Me.Lblinfoboot.Size = New System.Drawing.Size(47, 18)
        Me.Lblinfoboot.TabIndex = 21
        Me.Lblinfoboot.Text = "INFO:"
        '
        'Lblnrpag
        '
        Me.Lblnrpag.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblnrpag.Location = New System.Drawing.Point(8, 19)
        Me.Lblnrpag.Name = "Lblnrpag"
        Me.Lblnrpag.Size = New System.Drawing.Size(79, 18)
        Me.Lblnrpag.TabIndex = 37
        Me.Lblnrpag.Text = "Nr. pagine:"
        '
        'Lblstartadd
        '
        Me.Lblstartadd.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblstartadd.Location = New System.Drawing.Point(8, 44)
        Me.Lblstartadd.Name = "Lblstartadd"
        Me.Lblstartadd.Size = New System.Drawing.Size(137, 18)
        Me.Lblstartadd.TabIndex = 39
        Me.Lblstartadd.Text = "Indirizzo iniziale (h):"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(226, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 20)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "Step:"
        Me.Label2.Visible = False
        '
        'Lblrx
        '
        Me.Lblrx.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblrx.Location = New System.Drawing.Point(241, 32)
        Me.Lblrx.Name = "Lblrx"
        Me.Lblrx.Size = New System.Drawing.Size(37, 20)
        Me.Lblrx.TabIndex = 43
        Me.Lblrx.Text = "- - -"
        Me.Lblrx.Visible = False
        '
        'Lblsrec
        '
        Me.Lblsrec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblsrec.Location = New System.Drawing.Point(80, 310)
        Me.Lblsrec.Name = "Lblsrec"
        Me.Lblsrec.Size = New System.Drawing.Size(526, 41)
        Me.Lblsrec.TabIndex = 46
        Me.Lblsrec.Text = "- - -"
        '
        'Lblpercorso
        '
        Me.Lblpercorso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblpercorso.Location = New System.Drawing.Point(7, 310)
        Me.Lblpercorso.Name = "Lblpercorso"
        Me.Lblpercorso.Size = New System.Drawing.Size(71, 13)
        Me.Lblpercorso.TabIndex = 45
        Me.Lblpercorso.Text = "Percorso File:"
        '
        'PrgBar
        '
        Me.PrgBar.Location = New System.Drawing.Point(15, 358)
        Me.PrgBar.Name = "PrgBar"
        Me.PrgBar.Size = New System.Drawing.Size(591, 25)
        Me.PrgBar.TabIndex = 44
        '
        'BtnAvvia
        '
        Me.BtnAvvia.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BtnAvvia.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAvvia.Location = New System.Drawing.Point(388, 219)
        Me.BtnAvvia.Name = "BtnAvvia"
        Me.BtnAvvia.Size = New System.Drawing.Size(164, 48)
        Me.BtnAvvia.TabIndex = 5
        Me.BtnAvvia.Text = "Download"
        Me.BtnAvvia.UseVisualStyleBackColor = False
        Me.BtnAvvia.Visible = False
        '
        'LblBaudboot
        '
        Me.LblBaudboot.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBaudboot.Location = New System.Drawing.Point(7, 62)
        Me.LblBaudboot.Name = "LblBaudboot"
        Me.LblBaudboot.Size = New System.Drawing.Size(167, 18)
        Me.LblBaudboot.TabIndex = 36
        Me.LblBaudboot.Text = "Baudrate download FW:"
        Me.LblBaudboot.Visible = False
        '
        'CmbBaudbootevmser
        '
        Me.CmbBaudbootevmser.BackColor = System.Drawing.Color.White
        Me.CmbBaudbootevmser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbBaudbootevmser.Enabled = False
        Me.CmbBaudbootevmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbBaudbootevmser.ForeColor = System.Drawing.SystemColors.WindowText
        Me.CmbBaudbootevmser.FormattingEnabled = True
        Me.CmbBaudbootevmser.Items.AddRange(New Object() {"9600", "19200", "38400"})
        Me.CmbBaudbootevmser.Location = New System.Drawing.Point(190, 58)
        Me.CmbBaudbootevmser.Name = "CmbBaudbootevmser"
        Me.CmbBaudbootevmser.Size = New System.Drawing.Size(113, 26)
        Me.CmbBaudbootevmser.TabIndex = 0
        Me.CmbBaudbootevmser.Visible = False
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.Location = New System.Drawing.Point(198, 73)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(67, 18)
        Me.lblAddress.TabIndex = 56
        Me.lblAddress.Text = "Indirizzo:"
        Me.lblAddress.Visible = False
        '
        'cmbAddress
        '
        Me.cmbAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAddress.FormattingEnabled = True
        Me.cmbAddress.Location = New System.Drawing.Point(201, 73)
        Me.cmbAddress.Name = "cmbAddress"
        Me.cmbAddress.Size = New System.Drawing.Size(86, 26)
        Me.cmbAddress.TabIndex = 55
        Me.cmbAddress.Visible = False
        '
        'lblparita
        '
        Me.lblparita.AutoSize = True
        Me.lblparita.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblparita.Location = New System.Drawing.Point(176, 65)
        Me.lblparita.Name = "lblparita"
        Me.lblparita.Size = New System.Drawing.Size(50, 18)
        Me.lblparita.TabIndex = 54
        Me.lblparita.Text = "Parità:"
        Me.lblparita.Visible = False
        '
        'cmbparita
        '
        Me.cmbparita.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbparita.FormattingEnabled = True
        Me.cmbparita.Items.AddRange(New Object() {"None", "Odd", "Even"})
        Me.cmbparita.Location = New System.Drawing.Point(179, 65)
        Me.cmbparita.Name = "cmbparita"
        Me.cmbparita.Size = New System.Drawing.Size(86, 26)
        Me.cmbparita.TabIndex = 53
        Me.cmbparita.Visible = False
        '
        'lblnrbitstop
        '
        Me.lblnrbitstop.AutoSize = True
        Me.lblnrbitstop.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblnrbitstop.Location = New System.Drawing.Point(229, 88)
        Me.lblnrbitstop.Name = "lblnrbitstop"
        Me.lblnrbitstop.Size = New System.Drawing.Size(76, 18)
        Me.lblnrbitstop.TabIndex = 52
        Me.lblnrbitstop.Text = "Nr bit stop"
        Me.lblnrbitstop.Visible = False
        '
        'cmbnrBitstop
        '
        Me.cmbnrBitstop.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbnrBitstop.FormattingEnabled = True
        Me.cmbnrBitstop.Items.AddRange(New Object() {"1", "2"})
        Me.cmbnrBitstop.Location = New System.Drawing.Point(247, 85)
        Me.cmbnrBitstop.Name = "cmbnrBitstop"
        Me.cmbnrBitstop.Size = New System.Drawing.Size(86, 26)
        Me.cmbnrBitstop.TabIndex = 51
        Me.cmbnrBitstop.Visible = False
        '
        'lblBaudIni
        '
        Me.lblBaudIni.AutoSize = True
        Me.lblBaudIni.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaudIni.Location = New System.Drawing.Point(164, 62)
        Me.lblBaudIni.Name = "lblBaudIni"
        Me.lblBaudIni.Size = New System.Drawing.Size(154, 18)
        Me.lblBaudIni.TabIndex = 34
        Me.lblBaudIni.Text = "Baud Rate applicativo:"
        Me.lblBaudIni.Visible = False
        '
        'cmbBaudInievmser
        '
        Me.cmbBaudInievmser.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBaudInievmser.FormattingEnabled = True
        Me.cmbBaudInievmser.Items.AddRange(New Object() {"9600", "19200", "38400"})
        Me.cmbBaudInievmser.Location = New System.Drawing.Point(232, 59)
        Me.cmbBaudInievmser.Name = "cmbBaudInievmser"
        Me.cmbBaudInievmser.Size = New System.Drawing.Size(86, 26)
        Me.cmbBaudInievmser.TabIndex = 33
        Me.cmbBaudInievmser.Visible = False
        '
        'mnuMainEvmser
        '
        Me.mnuMainEvmser.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.mnuMainEvmser.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuMainEvmser.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenùToolStripMenuItem})
        Me.mnuMainEvmser.Location = New System.Drawing.Point(0, 0)
        Me.mnuMainEvmser.Name = "mnuMainEvmser"
        Me.mnuMainEvmser.Size = New System.Drawing.Size(680, 25)
        Me.mnuMainEvmser.TabIndex = 2
        Me.mnuMainEvmser.Text = "Menù"
        Me.mnuMainEvmser.Visible = False
        '
        'MenùToolStripMenuItem
        '
        Me.MenùToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CaricaFilesrecToolStripMenuItem})
        Me.MenùToolStripMenuItem.Name = "MenùToolStripMenuItem"
        Me.MenùToolStripMenuItem.Size = New System.Drawing.Size(55, 21)
        Me.MenùToolStripMenuItem.Text = "Menù"
        '
        'CaricaFilesrecToolStripMenuItem
        '
        Me.CaricaFilesrecToolStripMenuItem.Name = "CaricaFilesrecToolStripMenuItem"
        Me.CaricaFilesrecToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.CaricaFilesrecToolStripMenuItem.Text = "Carica file .evp"
        '
        'FrmEvominiSerBoot
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(647, 431)
        Me.Controls.Add(Me.mnuMainEvmser)
        Me.Controls.Add(Me.GbrEvmSerboot)
        Me.Controls.Add(Me.lblparita)
        Me.Controls.Add(Me.lblAddress)
        Me.Controls.Add(Me.cmbBaudInievmser)
        Me.Controls.Add(Me.cmbAddress)
        Me.Controls.Add(Me.lblBaudIni)
        Me.Controls.Add(Me.cmbnrBitstop)
        Me.Controls.Add(Me.cmbparita)
        Me.Controls.Add(Me.lblnrbitstop)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmEvominiSerBoot"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = PublicVar.MsgboxTitle
        Me.GbrEvmSerboot.ResumeLayout(False)
        Me.grbinfoboot.ResumeLayout(False)
        Me.grbinfoboot.PerformLayout()
        Me.mnuMainEvmser.ResumeLayout(False)
        Me.mnuMainEvmser.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GbrEvmSerboot As System.Windows.Forms.GroupBox
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents cmbAddress As System.Windows.Forms.ComboBox
    Friend WithEvents lblparita As System.Windows.Forms.Label
    Friend WithEvents cmbparita As System.Windows.Forms.ComboBox
    Friend WithEvents lblnrbitstop As System.Windows.Forms.Label
    Friend WithEvents cmbnrBitstop As System.Windows.Forms.ComboBox
    Friend WithEvents Chkboot As System.Windows.Forms.CheckBox
    Friend WithEvents BtnBoot As System.Windows.Forms.Button
    Friend WithEvents Chkcontrollo As System.Windows.Forms.CheckBox
    Friend WithEvents grbinfoboot As System.Windows.Forms.GroupBox
    Friend WithEvents Lblchk As System.Windows.Forms.Label
    Friend WithEvents LblLastAdd As System.Windows.Forms.Label
    Friend WithEvents Lblchkinfo As System.Windows.Forms.Label
    Friend WithEvents Lbllastaddinf As System.Windows.Forms.Label
    Friend WithEvents LblInfo As System.Windows.Forms.Label
    Friend WithEvents Lblinfoboot As System.Windows.Forms.Label
    Friend WithEvents Lblsrec As System.Windows.Forms.Label
    Friend WithEvents Lblpercorso As System.Windows.Forms.Label
    Friend WithEvents PrgBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Lblrx As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnAvvia As System.Windows.Forms.Button
    Friend WithEvents Lblstartadd As System.Windows.Forms.Label
    Friend WithEvents Lblnrpag As System.Windows.Forms.Label
    Friend WithEvents LblBaudboot As System.Windows.Forms.Label
    Friend WithEvents CmbBaudbootevmser As System.Windows.Forms.ComboBox
    Friend WithEvents lblBaudIni As System.Windows.Forms.Label
    Friend WithEvents cmbBaudInievmser As System.Windows.Forms.ComboBox
    Friend WithEvents mnuMainEvmser As System.Windows.Forms.MenuStrip
    Friend WithEvents MenùToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CaricaFilesrecToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChkbootPWR As System.Windows.Forms.CheckBox
    Friend WithEvents BtnbootPWR As System.Windows.Forms.Button
    Friend WithEvents lblVboot As System.Windows.Forms.Label
    Friend WithEvents LbltxtAddress As System.Windows.Forms.Label
    Friend WithEvents LbltxtNrPag As System.Windows.Forms.Label
    Friend WithEvents Btnloadsrec As System.Windows.Forms.Button
    Friend WithEvents Lblload As System.Windows.Forms.Label
    Friend WithEvents LblWpag As System.Windows.Forms.Label
    Friend WithEvents Chkbootonly As System.Windows.Forms.CheckBox
    Friend WithEvents Btnbootonly As System.Windows.Forms.Button
End Class
