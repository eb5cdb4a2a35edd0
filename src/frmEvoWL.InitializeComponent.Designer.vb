Partial Class frmEvoWL
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEvoWL))
        Dim ChartArea5 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend5 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series5 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Tab = New System.Windows.Forms.TabControl()
        Me.Tab1 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonWriteID4 = New System.Windows.Forms.Button()
        Me.ButtonWriteID3 = New System.Windows.Forms.Button()
        Me.ButtonWriteID2 = New System.Windows.Forms.Button()
        Me.ButtonWriteID1 = New System.Windows.Forms.Button()
        Me.ButtonReadID4 = New System.Windows.Forms.Button()
        Me.ButtonReadID3 = New System.Windows.Forms.Button()
        Me.ButtonReadID2 = New System.Windows.Forms.Button()
        Me.ButtonReadID1 = New System.Windows.Forms.Button()
        Me.LabelID4 = New System.Windows.Forms.Label()
        Me.TextID4 = New System.Windows.Forms.TextBox()
        Me.TextID3 = New System.Windows.Forms.TextBox()
        Me.TextID2 = New System.Windows.Forms.TextBox()
        Me.TextID1 = New System.Windows.Forms.TextBox()
        Me.LabelID3 = New System.Windows.Forms.Label()
        Me.LabelID2 = New System.Windows.Forms.Label()
        Me.LabelID1 = New System.Windows.Forms.Label()
        Me.Check4Trasm = New System.Windows.Forms.CheckBox()
        Me.Check3Trasm = New System.Windows.Forms.CheckBox()
        Me.Check2Trasm = New System.Windows.Forms.CheckBox()
        Me.Check1Trasm = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Labelfw = New System.Windows.Forms.Label()
        Me.Labelhw = New System.Windows.Forms.Label()
        Me.Labelfw_RF = New System.Windows.Forms.Label()
        Me.Labelhw_RF = New System.Windows.Forms.Label()
        Me.Labelsn = New System.Windows.Forms.Label()
        Me.LabelLotto = New System.Windows.Forms.Label()
        Me.Textfw = New System.Windows.Forms.TextBox()
        Me.Texthw = New System.Windows.Forms.TextBox()
        Me.Textfwrf = New System.Windows.Forms.TextBox()
        Me.Texthwrf = New System.Windows.Forms.TextBox()
        Me.Textsn = New System.Windows.Forms.TextBox()
        Me.Textlotto = New System.Windows.Forms.TextBox()
        Me.ButtonReadfw = New System.Windows.Forms.Button()
        Me.ButtonReadlotto = New System.Windows.Forms.Button()
        Me.ButtonReadhw = New System.Windows.Forms.Button()
        Me.ButtonReadhwrf = New System.Windows.Forms.Button()
        Me.ButtonReadsn = New System.Windows.Forms.Button()
        Me.ButtonReadfwrf = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LabelBR = New System.Windows.Forms.Label()
        Me.LabelTdelay = New System.Windows.Forms.Label()
        Me.ListaIndRicev = New System.Windows.Forms.ComboBox()
        Me.LabelStopBit = New System.Windows.Forms.Label()
        Me.ListaBR = New System.Windows.Forms.ComboBox()
        Me.LabelParita = New System.Windows.Forms.Label()
        Me.ListaParita = New System.Windows.Forms.ComboBox()
        Me.LabelIndRic = New System.Windows.Forms.Label()
        Me.ListaStopbit = New System.Windows.Forms.ComboBox()
        Me.TextTdelay = New System.Windows.Forms.TextBox()
        Me.ButtonWriteTdelay = New System.Windows.Forms.Button()
        Me.ButtonReadIndRic = New System.Windows.Forms.Button()
        Me.ButtonWriteSB = New System.Windows.Forms.Button()
        Me.ButtonReadBR = New System.Windows.Forms.Button()
        Me.ButtonWriteParita = New System.Windows.Forms.Button()
        Me.ButtonReadTdelay = New System.Windows.Forms.Button()
        Me.ButtonWriteBR = New System.Windows.Forms.Button()
        Me.ButtonReadParita = New System.Windows.Forms.Button()
        Me.ButtonWriteIndRic = New System.Windows.Forms.Button()
        Me.ButtonReadSB = New System.Windows.Forms.Button()
        Me.ButtonWrite = New System.Windows.Forms.Button()
        Me.LabelIDTrasm = New System.Windows.Forms.Label()
        Me.ButtonRead = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Tab2 = New System.Windows.Forms.TabPage()
        Me.LabelSleep4 = New System.Windows.Forms.Label()
        Me.LabelSleep3 = New System.Windows.Forms.Label()
        Me.LabelSleep2 = New System.Windows.Forms.Label()
        Me.LabelSleep = New System.Windows.Forms.Label()
        Me.LabelLTEW4 = New System.Windows.Forms.Label()
        Me.LabelLTEW3 = New System.Windows.Forms.Label()
        Me.LabelLTEW2 = New System.Windows.Forms.Label()
        Me.LabelLTEW1 = New System.Windows.Forms.Label()
        Me.T1EvoWL4 = New System.Windows.Forms.Label()
        Me.T2EvoWL4 = New System.Windows.Forms.Label()
        Me.T4EvoWL4 = New System.Windows.Forms.Label()
        Me.T3EvoWL4 = New System.Windows.Forms.Label()
        Me.T1EvoWL3 = New System.Windows.Forms.Label()
        Me.T2EvoWL3 = New System.Windows.Forms.Label()
        Me.T4EvoWL3 = New System.Windows.Forms.Label()
        Me.T3EvoWL3 = New System.Windows.Forms.Label()
        Me.T1EvoWL2 = New System.Windows.Forms.Label()
        Me.T2EvoWL2 = New System.Windows.Forms.Label()
        Me.T4EvoWL2 = New System.Windows.Forms.Label()
        Me.T3EvoWL2 = New System.Windows.Forms.Label()
        Me.T1EvoWL1 = New System.Windows.Forms.Label()
        Me.T2EvoWL1 = New System.Windows.Forms.Label()
        Me.T4EvoWL1 = New System.Windows.Forms.Label()
        Me.T3EvoWL1 = New System.Windows.Forms.Label()
        Me.LabelIDEvoWL2 = New System.Windows.Forms.Label()
        Me.LabelIDEvoWL4 = New System.Windows.Forms.Label()
        Me.LabelIDEvoWL3 = New System.Windows.Forms.Label()
        Me.LabelIDEvoWL1 = New System.Windows.Forms.Label()
        Me.LabelNoise4 = New System.Windows.Forms.Label()
        Me.LivNoise4 = New System.Windows.Forms.Label()
        Me.SignWL4 = New System.Windows.Forms.Label()
        Me.LabelNoise3 = New System.Windows.Forms.Label()
        Me.LabelSignWL3 = New System.Windows.Forms.Label()
        Me.LivNoise3 = New System.Windows.Forms.Label()
        Me.SignWL3 = New System.Windows.Forms.Label()
        Me.LabelNoise2 = New System.Windows.Forms.Label()
        Me.LabelSignWL2 = New System.Windows.Forms.Label()
        Me.LivNoise2 = New System.Windows.Forms.Label()
        Me.SignWL2 = New System.Windows.Forms.Label()
        Me.LabelNoise1 = New System.Windows.Forms.Label()
        Me.LabelSignWL1 = New System.Windows.Forms.Label()
        Me.LivNoise1 = New System.Windows.Forms.Label()
        Me.SignWL1 = New System.Windows.Forms.Label()
        Me.LastTimeEWL4 = New System.Windows.Forms.Label()
        Me.LastTimeEWL3 = New System.Windows.Forms.Label()
        Me.LastTimeEWL2 = New System.Windows.Forms.Label()
        Me.LastTimeEWL1 = New System.Windows.Forms.Label()
        Me.LabelC4Ev4 = New System.Windows.Forms.Label()
        Me.LabelC3Ev4 = New System.Windows.Forms.Label()
        Me.LabelC2Ev4 = New System.Windows.Forms.Label()
        Me.LabelC1Ev4 = New System.Windows.Forms.Label()
        Me.LabelC4Ev3 = New System.Windows.Forms.Label()
        Me.LabelC3Ev3 = New System.Windows.Forms.Label()
        Me.LabelC2Ev3 = New System.Windows.Forms.Label()
        Me.LabelC1Ev3 = New System.Windows.Forms.Label()
        Me.LabelC4Ev2 = New System.Windows.Forms.Label()
        Me.LabelC3Ev2 = New System.Windows.Forms.Label()
        Me.LabelC2Ev2 = New System.Windows.Forms.Label()
        Me.LabelC1Ev2 = New System.Windows.Forms.Label()
        Me.LabelC4Ev1 = New System.Windows.Forms.Label()
        Me.LabelC3Ev1 = New System.Windows.Forms.Label()
        Me.LabelC2Ev1 = New System.Windows.Forms.Label()
        Me.LabelC1Ev1 = New System.Windows.Forms.Label()
        Me.CheckLog = New System.Windows.Forms.CheckBox()
        Me.LabelMexFile = New System.Windows.Forms.Label()
        Me.LabelSignWL4 = New System.Windows.Forms.Label()
        Me.PictureEvowl1 = New System.Windows.Forms.PictureBox()
        Me.PictureEvowl2 = New System.Windows.Forms.PictureBox()
        Me.PictureEvowl3 = New System.Windows.Forms.PictureBox()
        Me.PictureEvowl4 = New System.Windows.Forms.PictureBox()
        Me.Tab3 = New System.Windows.Forms.TabPage()
        Me.GraficoNoise = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.LabelReadNoise = New System.Windows.Forms.Label()
        Me.LabelmV = New System.Windows.Forms.Label()
        Me.LabelMexrumore = New System.Windows.Forms.Label()
        Me.BoxFunzioni = New System.Windows.Forms.GroupBox()
        Me.BoxStrumenti = New System.Windows.Forms.GroupBox()
        Me.btnOnline = New System.Windows.Forms.PictureBox()
        Me.btnAggusb = New System.Windows.Forms.PictureBox()
        Me.BoxOpzioni = New System.Windows.Forms.GroupBox()
        Me.lbllingua = New System.Windows.Forms.Label()
        Me.lblunit = New System.Windows.Forms.Label()
        Me.cmbLingua = New System.Windows.Forms.ComboBox()
        Me.cmbunit = New System.Windows.Forms.ComboBox()
        Me.BoxTrasmettitore = New System.Windows.Forms.GroupBox()
        Me.lblscrivi = New System.Windows.Forms.Label()
        Me.btnLeggi = New System.Windows.Forms.PictureBox()
        Me.lblLeggi = New System.Windows.Forms.Label()
        Me.bntScrivi = New System.Windows.Forms.PictureBox()
        Me.Tab.SuspendLayout()
        Me.Tab1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Tab2.SuspendLayout()
        CType(Me.PictureEvowl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEvowl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEvowl3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEvowl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab3.SuspendLayout()
        CType(Me.GraficoNoise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BoxFunzioni.SuspendLayout()
        Me.BoxStrumenti.SuspendLayout()
        CType(Me.btnOnline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnAggusb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BoxOpzioni.SuspendLayout()
        Me.BoxTrasmettitore.SuspendLayout()
        CType(Me.btnLeggi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bntScrivi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tab
        '
        Me.Tab.Controls.Add(Me.Tab1)
        Me.Tab.Controls.Add(Me.Tab2)
        Me.Tab.Controls.Add(Me.Tab3)
        Me.Tab.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tab.Location = New System.Drawing.Point(11, 106)
        Me.Tab.Name = "Tab"
        Me.Tab.SelectedIndex = 0
        Me.Tab.Size = New System.Drawing.Size(774, 428)
        Me.Tab.TabIndex = 72
        '
        'Tab1
        '
        Me.Tab1.BackColor = System.Drawing.Color.White
        Me.Tab1.Controls.Add(Me.GroupBox3)
        Me.Tab1.Controls.Add(Me.GroupBox2)
        Me.Tab1.Controls.Add(Me.GroupBox1)
        Me.Tab1.Controls.Add(Me.ButtonWrite)
        Me.Tab1.Controls.Add(Me.LabelIDTrasm)
        Me.Tab1.Controls.Add(Me.ButtonRead)
        Me.Tab1.Controls.Add(Me.Label1)
        Me.Tab1.Location = New System.Drawing.Point(4, 29)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab1.Size = New System.Drawing.Size(766, 395)
        Me.Tab1.TabIndex = 0
        Me.Tab1.Text = "Configurazione"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.ButtonWriteID4)
        Me.GroupBox3.Controls.Add(Me.ButtonWriteID3)
        Me.GroupBox3.Controls.Add(Me.ButtonWriteID2)
        Me.GroupBox3.Controls.Add(Me.ButtonWriteID1)
        Me.GroupBox3.Controls.Add(Me.ButtonReadID4)
        Me.GroupBox3.Controls.Add(Me.ButtonReadID3)
        Me.GroupBox3.Controls.Add(Me.ButtonReadID2)
        Me.GroupBox3.Controls.Add(Me.ButtonReadID1)
        Me.GroupBox3.Controls.Add(Me.LabelID4)
        Me.GroupBox3.Controls.Add(Me.TextID4)
        Me.GroupBox3.Controls.Add(Me.TextID3)
        Me.GroupBox3.Controls.Add(Me.TextID2)
        Me.GroupBox3.Controls.Add(Me.TextID1)
        Me.GroupBox3.Controls.Add(Me.LabelID3)
        Me.GroupBox3.Controls.Add(Me.LabelID2)
        Me.GroupBox3.Controls.Add(Me.LabelID1)
        Me.GroupBox3.Controls.Add(Me.Check4Trasm)
        Me.GroupBox3.Controls.Add(Me.Check3Trasm)
        Me.GroupBox3.Controls.Add(Me.Check2Trasm)
        Me.GroupBox3.Controls.Add(Me.Check1Trasm)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(344, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(396, 237)
        Me.GroupBox3.TabIndex = 137
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ID e Numero di EVOWL-Tx"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 208)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(367, 20)
        Me.Label2.TabIndex = 134
        Me.Label2.Text = "ID= FFFF rimuove l' associazione del trasmettitore "
        '
        'ButtonWriteID4
        '
        Me.ButtonWriteID4.BackColor = System.Drawing.Color.Transparent
        Me.ButtonWriteID4.BackgroundImage = CType(resources.GetObject("ButtonWriteID4.BackgroundImage"), System.Drawing.Image)
        Me.ButtonWriteID4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonWriteID4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonWriteID4.Location = New System.Drawing.Point(287, 162)
        Me.ButtonWriteID4.Name = "ButtonWriteID4"
        Me.ButtonWriteID4.Size = New System.Drawing.Size(30, 30)
        Me.ButtonWriteID4.TabIndex = 131
        Me.ButtonWriteID4.UseVisualStyleBackColor = False
        Me.ButtonWriteID4.Visible = False
        '
        'ButtonWriteID3
        '
        Me.ButtonWriteID3.BackColor = System.Drawing.Color.Transparent
        Me.ButtonWriteID3.BackgroundImage = CType(resources.GetObject("ButtonWriteID3.BackgroundImage"), System.Drawing.Image)
        Me.ButtonWriteID3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonWriteID3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonWriteID3.Location = New System.Drawing.Point(287, 118)
        Me.ButtonWriteID3.Name = "ButtonWriteID3"
        Me.ButtonWriteID3.Size = New System.Drawing.Size(30, 30)
        Me.ButtonWriteID3.TabIndex = 130
        Me.ButtonWriteID3.UseVisualStyleBackColor = False
        Me.ButtonWriteID3.Visible = False
        '
        'ButtonWriteID2
        '
        Me.ButtonWriteID2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonWriteID2.BackgroundImage = CType(resources.GetObject("ButtonWriteID2.BackgroundImage"), System.Drawing.Image)
        Me.ButtonWriteID2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonWriteID2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonWriteID2.Location = New System.Drawing.Point(287, 75)
        Me.ButtonWriteID2.Name = "ButtonWriteID2"
        Me.ButtonWriteID2.Size = New System.Drawing.Size(30, 30)
        Me.ButtonWriteID2.TabIndex = 129
        Me.ButtonWriteID2.UseVisualStyleBackColor = False
        Me.ButtonWriteID2.Visible = False
        '
        'ButtonWriteID1
        '
        Me.ButtonWriteID1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonWriteID1.BackgroundImage = CType(resources.GetObject("ButtonWriteID1.BackgroundImage"), System.Drawing.Image)
        Me.ButtonWriteID1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonWriteID1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonWriteID1.Location = New System.Drawing.Point(287, 34)
        Me.ButtonWriteID1.Name = "ButtonWriteID1"
        Me.ButtonWriteID1.Size = New System.Drawing.Size(30, 30)
        Me.ButtonWriteID1.TabIndex = 128
        Me.ButtonWriteID1.UseVisualStyleBackColor = False
        Me.ButtonWriteID1.Visible = False
        '
        'ButtonReadID4
        '
        Me.ButtonReadID4.BackColor = System.Drawing.Color.Transparent
        Me.ButtonReadID4.BackgroundImage = CType(resources.GetObject("ButtonReadID4.BackgroundImage"), System.Drawing.Image)
        Me.ButtonReadID4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonReadID4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReadID4.Location = New System.Drawing.Point(249, 162)
        Me.ButtonReadID4.Name = "ButtonReadID4"
        Me.ButtonReadID4.Size = New System.Drawing.Size(30, 30)
        Me.ButtonReadID4.TabIndex = 127
        Me.ButtonReadID4.UseVisualStyleBackColor = False
        Me.ButtonReadID4.Visible = False
        '
        'ButtonReadID3
        '
        Me.ButtonReadID3.BackColor = System.Drawing.Color.Transparent
        Me.ButtonReadID3.BackgroundImage = CType(resources.GetObject("ButtonReadID3.BackgroundImage"), System.Drawing.Image)
        Me.ButtonReadID3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonReadID3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReadID3.Location = New System.Drawing.Point(249, 118)
        Me.ButtonReadID3.Name = "ButtonReadID3"
        Me.ButtonReadID3.Size = New System.Drawing.Size(30, 30)
        Me.ButtonReadID3.TabIndex = 126
        Me.ButtonReadID3.UseVisualStyleBackColor = False
        Me.ButtonReadID3.Visible = False
        '
        'ButtonReadID2
        '
        Me.ButtonReadID2.BackColor = System.Drawing.Color.Transparent
        Me.ButtonReadID2.BackgroundImage = CType(resources.GetObject("ButtonReadID2.BackgroundImage"), System.Drawing.Image)
        Me.ButtonReadID2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonReadID2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReadID2.Location = New System.Drawing.Point(249, 75)
        Me.ButtonReadID2.Name = "ButtonReadID2"
        Me.ButtonReadID2.Size = New System.Drawing.Size(30, 30)
        Me.ButtonReadID2.TabIndex = 125
        Me.ButtonReadID2.UseVisualStyleBackColor = False
        Me.ButtonReadID2.Visible = False
        '
        'ButtonReadID1
        '
        Me.ButtonReadID1.BackColor = System.Drawing.Color.Transparent
        Me.ButtonReadID1.BackgroundImage = CType(resources.GetObject("ButtonReadID1.BackgroundImage"), System.Drawing.Image)
        Me.ButtonReadID1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonReadID1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReadID1.Location = New System.Drawing.Point(249, 34)
        Me.ButtonReadID1.Name = "ButtonReadID1"
        Me.ButtonReadID1.Size = New System.Drawing.Size(30, 30)
        Me.ButtonReadID1.TabIndex = 124
        Me.ButtonReadID1.UseVisualStyleBackColor = False
        Me.ButtonReadID1.Visible = False
        '
        'LabelID4
        '
        Me.LabelID4.AutoSize = True
        Me.LabelID4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelID4.Location = New System.Drawing.Point(148, 167)
        Me.LabelID4.Name = "LabelID4"
        Me.LabelID4.Size = New System.Drawing.Size(30, 20)
        Me.LabelID4.TabIndex = 108
        Me.LabelID4.Text = "ID:"
        Me.LabelID4.Visible = False
        '
        'TextID4
        '
        Me.TextID4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextID4.Location = New System.Drawing.Point(183, 164)
        Me.TextID4.MaxLength = 4
        Me.TextID4.Name = "TextID4"
        Me.TextID4.Size = New System.Drawing.Size(60, 26)
        Me.TextID4.TabIndex = 107
        Me.TextID4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextID4.Visible = False
        '
        'TextID3
        '
        Me.TextID3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextID3.Location = New System.Drawing.Point(183, 120)
        Me.TextID3.MaxLength = 4
        Me.TextID3.Name = "TextID3"
        Me.TextID3.Size = New System.Drawing.Size(60, 26)
        Me.TextID3.TabIndex = 105
        Me.TextID3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextID3.Visible = False
        '
        'TextID2
        '
        Me.TextID2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextID2.Location = New System.Drawing.Point(183, 77)
        Me.TextID2.MaxLength = 4
        Me.TextID2.Name = "TextID2"
        Me.TextID2.Size = New System.Drawing.Size(60, 26)
        Me.TextID2.TabIndex = 103
        Me.TextID2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextID2.Visible = False
        '
        'TextID1
        '
        Me.TextID1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextID1.Location = New System.Drawing.Point(183, 36)
        Me.TextID1.MaxLength = 4
        Me.TextID1.Name = "TextID1"
        Me.TextID1.Size = New System.Drawing.Size(60, 26)
        Me.TextID1.TabIndex = 101
        Me.TextID1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextID1.Visible = False
        '
        'LabelID3
        '
        Me.LabelID3.AutoSize = True
        Me.LabelID3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelID3.Location = New System.Drawing.Point(148, 123)
        Me.LabelID3.Name = "LabelID3"
        Me.LabelID3.Size = New System.Drawing.Size(30, 20)
        Me.LabelID3.TabIndex = 106
        Me.LabelID3.Text = "ID:"
        Me.LabelID3.Visible = False
        '
        'LabelID2
        '
        Me.LabelID2.AutoSize = True
        Me.LabelID2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelID2.Location = New System.Drawing.Point(148, 80)
        Me.LabelID2.Name = "LabelID2"
        Me.LabelID2.Size = New System.Drawing.Size(30, 20)
        Me.LabelID2.TabIndex = 104
        Me.LabelID2.Text = "ID:"
        Me.LabelID2.Visible = False
        '
        'LabelID1
        '
        Me.LabelID1.AutoSize = True
        Me.LabelID1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelID1.Location = New System.Drawing.Point(148, 39)
        Me.LabelID1.Name = "LabelID1"
        Me.LabelID1.Size = New System.Drawing.Size(30, 20)
        Me.LabelID1.TabIndex = 102
        Me.LabelID1.Text = "ID:"
        Me.LabelID1.Visible = False
        '
        'Check4Trasm
        '
        Me.Check4Trasm.AutoSize = True
        Me.Check4Trasm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check4Trasm.Location = New System.Drawing.Point(6, 165)
        Me.Check4Trasm.Name = "Check4Trasm"
        Me.Check4Trasm.Size = New System.Drawing.Size(125, 24)
        Me.Check4Trasm.TabIndex = 100
        Me.Check4Trasm.Text = "4° EVOWL-Tx"
        Me.Check4Trasm.UseVisualStyleBackColor = True
        '
        'Check3Trasm
        '
        Me.Check3Trasm.AutoSize = True
        Me.Check3Trasm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check3Trasm.Location = New System.Drawing.Point(6, 121)
        Me.Check3Trasm.Name = "Check3Trasm"
        Me.Check3Trasm.Size = New System.Drawing.Size(125, 24)
        Me.Check3Trasm.TabIndex = 99
        Me.Check3Trasm.Text = "3° EVOWL-Tx"
        Me.Check3Trasm.UseVisualStyleBackColor = True
        '
        'Check2Trasm
        '
        Me.Check2Trasm.AutoSize = True
        Me.Check2Trasm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check2Trasm.Location = New System.Drawing.Point(6, 78)
        Me.Check2Trasm.Name = "Check2Trasm"
        Me.Check2Trasm.Size = New System.Drawing.Size(125, 24)
        Me.Check2Trasm.TabIndex = 98
        Me.Check2Trasm.Text = "2° EVOWL-Tx"
        Me.Check2Trasm.UseVisualStyleBackColor = True
        '
        'Check1Trasm
        '
        Me.Check1Trasm.AutoSize = True
        Me.Check1Trasm.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check1Trasm.Location = New System.Drawing.Point(6, 37)
        Me.Check1Trasm.Name = "Check1Trasm"
        Me.Check1Trasm.Size = New System.Drawing.Size(125, 24)
        Me.Check1Trasm.TabIndex = 97
        Me.Check1Trasm.Text = "1° EVOWL-Tx"
        Me.Check1Trasm.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Labelfw)
        Me.GroupBox2.Controls.Add(Me.Labelhw)
        Me.GroupBox2.Controls.Add(Me.Labelfw_RF)
        Me.GroupBox2.Controls.Add(Me.Labelhw_RF)
        Me.GroupBox2.Controls.Add(Me.Labelsn)
        Me.GroupBox2.Controls.Add(Me.LabelLotto)
        Me.GroupBox2.Controls.Add(Me.Textfw)
        Me.GroupBox2.Controls.Add(Me.Texthw)
        Me.GroupBox2.Controls.Add(Me.Textfwrf)
        Me.GroupBox2.Controls.Add(Me.Texthwrf)
        Me.GroupBox2.Controls.Add(Me.Textsn)
        Me.GroupBox2.Controls.Add(Me.Textlotto)
        Me.GroupBox2.Controls.Add(Me.ButtonReadfw)
        Me.GroupBox2.Controls.Add(Me.ButtonReadlotto)
        Me.GroupBox2.Controls.Add(Me.ButtonReadhw)
        Me.GroupBox2.Controls.Add(Me.ButtonReadhwrf)
        Me.GroupBox2.Controls.Add(Me.ButtonReadsn)
        Me.GroupBox2.Controls.Add(Me.ButtonReadfwrf)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 255)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(329, 134)
        Me.GroupBox2.TabIndex = 136
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Informazioni del dispositivo"
        '
        'Labelfw
        '
        Me.Labelfw.AutoSize = True
        Me.Labelfw.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelfw.Location = New System.Drawing.Point(12, 30)
        Me.Labelfw.Name = "Labelfw"
        Me.Labelfw.Size = New System.Drawing.Size(38, 20)
        Me.Labelfw.TabIndex = 85
        Me.Labelfw.Text = "FW:"
        '
        'Labelhw
        '
        Me.Labelhw.AutoSize = True
        Me.Labelhw.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelhw.Location = New System.Drawing.Point(10, 67)
        Me.Labelhw.Name = "Labelhw"
        Me.Labelhw.Size = New System.Drawing.Size(40, 20)
        Me.Labelhw.TabIndex = 86
        Me.Labelhw.Text = "HW:"
        '
        'Labelfw_RF
        '
        Me.Labelfw_RF.AutoSize = True
        Me.Labelfw_RF.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelfw_RF.Location = New System.Drawing.Point(165, 30)
        Me.Labelfw_RF.Name = "Labelfw_RF"
        Me.Labelfw_RF.Size = New System.Drawing.Size(64, 20)
        Me.Labelfw_RF.TabIndex = 87
        Me.Labelfw_RF.Text = "FW RF:"
        '
        'Labelhw_RF
        '
        Me.Labelhw_RF.AutoSize = True
        Me.Labelhw_RF.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelhw_RF.Location = New System.Drawing.Point(163, 67)
        Me.Labelhw_RF.Name = "Labelhw_RF"
        Me.Labelhw_RF.Size = New System.Drawing.Size(66, 20)
        Me.Labelhw_RF.TabIndex = 88
        Me.Labelhw_RF.Text = "HW RF:"
        '
        'Labelsn
        '
        Me.Labelsn.AutoSize = True
        Me.Labelsn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Labelsn.Location = New System.Drawing.Point(11, 102)
        Me.Labelsn.Name = "Labelsn"
        Me.Labelsn.Size = New System.Drawing.Size(39, 20)
        Me.Labelsn.TabIndex = 89
        Me.Labelsn.Text = "S/N:"
        '
        'LabelLotto
        '
        Me.LabelLotto.AutoSize = True
        Me.LabelLotto.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLotto.Location = New System.Drawing.Point(179, 102)
        Me.LabelLotto.Name = "LabelLotto"
        Me.LabelLotto.Size = New System.Drawing.Size(50, 20)
        Me.LabelLotto.TabIndex = 90
        Me.LabelLotto.Text = "Lotto:"
        '
        'Textfw
        '
        Me.Textfw.BackColor = System.Drawing.Color.White
        Me.Textfw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textfw.Enabled = False
        Me.Textfw.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textfw.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Textfw.Location = New System.Drawing.Point(60, 27)
        Me.Textfw.Name = "Textfw"
        Me.Textfw.ReadOnly = True
        Me.Textfw.Size = New System.Drawing.Size(44, 26)
        Me.Textfw.TabIndex = 91
        Me.Textfw.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Texthw
        '
        Me.Texthw.BackColor = System.Drawing.Color.White
        Me.Texthw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Texthw.Enabled = False
        Me.Texthw.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Texthw.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Texthw.Location = New System.Drawing.Point(60, 64)
        Me.Texthw.Name = "Texthw"
        Me.Texthw.ReadOnly = True
        Me.Texthw.Size = New System.Drawing.Size(44, 26)
        Me.Texthw.TabIndex = 92
        Me.Texthw.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Textfwrf
        '
        Me.Textfwrf.BackColor = System.Drawing.Color.White
        Me.Textfwrf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textfwrf.Enabled = False
        Me.Textfwrf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textfwrf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Textfwrf.Location = New System.Drawing.Point(239, 27)
        Me.Textfwrf.Name = "Textfwrf"
        Me.Textfwrf.ReadOnly = True
        Me.Textfwrf.Size = New System.Drawing.Size(44, 26)
        Me.Textfwrf.TabIndex = 93
        Me.Textfwrf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Texthwrf
        '
        Me.Texthwrf.BackColor = System.Drawing.Color.White
        Me.Texthwrf.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Texthwrf.Enabled = False
        Me.Texthwrf.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Texthwrf.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Texthwrf.Location = New System.Drawing.Point(239, 64)
        Me.Texthwrf.Name = "Texthwrf"
        Me.Texthwrf.ReadOnly = True
        Me.Texthwrf.Size = New System.Drawing.Size(44, 26)
        Me.Texthwrf.TabIndex = 94
        Me.Texthwrf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Textsn
        '
        Me.Textsn.BackColor = System.Drawing.Color.White
        Me.Textsn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textsn.Enabled = False
        Me.Textsn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textsn.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Textsn.Location = New System.Drawing.Point(60, 99)
        Me.Textsn.Name = "Textsn"
        Me.Textsn.ReadOnly = True
        Me.Textsn.Size = New System.Drawing.Size(44, 26)
        Me.Textsn.TabIndex = 95
        Me.Textsn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Textlotto
        '
        Me.Textlotto.BackColor = System.Drawing.Color.White
        Me.Textlotto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Textlotto.Enabled = False
        Me.Textlotto.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Textlotto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Textlotto.Location = New System.Drawing.Point(239, 99)
        Me.Textlotto.Name = "Textlotto"
        Me.Textlotto.ReadOnly = True
        Me.Textlotto.Size = New System.Drawing.Size(44, 26)
        Me.Textlotto.TabIndex = 96
        Me.Textlotto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonReadfw
        '
        Me.ButtonReadfw.BackColor = System.Drawing.Color.Transparent
        Me.ButtonReadfw.BackgroundImage = CType(resources.GetObject("ButtonReadfw.BackgroundImage"), System.Drawing.Image)
        Me.ButtonReadfw.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonReadfw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReadfw.Location = New System.Drawing.Point(110, 25)
        Me.ButtonReadfw.Name = "ButtonReadfw"
        Me.ButtonReadfw.Size = New System.Drawing.Size(30, 30)
        Me.ButtonReadfw.TabIndex = 118
        Me.ButtonReadfw.UseVisualStyleBackColor = False
        '
        'ButtonReadlotto
        '
        Me.ButtonReadlotto.BackColor = System.Drawing.Color.Transparent
        Me.ButtonReadlotto.BackgroundImage = CType(resources.GetObject("ButtonReadlotto.BackgroundImage"), System.Drawing.Image)
        Me.ButtonReadlotto.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonReadlotto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReadlotto.Location = New System.Drawing.Point(289, 97)
        Me.ButtonReadlotto.Name = "ButtonReadlotto"
        Me.ButtonReadlotto.Size = New System.Drawing.Size(30, 30)
        Me.ButtonReadlotto.TabIndex = 123
        Me.ButtonReadlotto.UseVisualStyleBackColor = False
        '
        'ButtonReadhw
        '
        Me.ButtonReadhw.BackColor = System.Drawing.Color.Transparent
        Me.ButtonReadhw.BackgroundImage = CType(resources.GetObject("ButtonReadhw.BackgroundImage"), System.Drawing.Image)
        Me.ButtonReadhw.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonReadhw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReadhw.Location = New System.Drawing.Point(110, 62)
        Me.ButtonReadhw.Name = "ButtonReadhw"
        Me.ButtonReadhw.Size = New System.Drawing.Size(30, 30)
        Me.ButtonReadhw.TabIndex = 119
        Me.ButtonReadhw.UseVisualStyleBackColor = False
        '
        'ButtonReadhwrf
        '
        Me.ButtonReadhwrf.BackColor = System.Drawing.Color.Transparent
        Me.ButtonReadhwrf.BackgroundImage = CType(resources.GetObject("ButtonReadhwrf.BackgroundImage"), System.Drawing.Image)
        Me.ButtonReadhwrf.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonReadhwrf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReadhwrf.Location = New System.Drawing.Point(289, 62)
        Me.ButtonReadhwrf.Name = "ButtonReadhwrf"
        Me.ButtonReadhwrf.Size = New System.Drawing.Size(30, 30)
        Me.ButtonReadhwrf.TabIndex = 122
        Me.ButtonReadhwrf.UseVisualStyleBackColor = False
        '
        'ButtonReadsn
        '
        Me.ButtonReadsn.BackColor = System.Drawing.Color.Transparent
        Me.ButtonReadsn.BackgroundImage = CType(resources.GetObject("ButtonReadsn.BackgroundImage"), System.Drawing.Image)
        Me.ButtonReadsn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonReadsn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReadsn.Location = New System.Drawing.Point(110, 97)
        Me.ButtonReadsn.Name = "ButtonReadsn"
        Me.ButtonReadsn.Size = New System.Drawing.Size(30, 30)
        Me.ButtonReadsn.TabIndex = 120
        Me.ButtonReadsn.UseVisualStyleBackColor = False
        '
        'ButtonReadfwrf
        '
        Me.ButtonReadfwrf.BackColor = System.Drawing.Color.Transparent
        Me.ButtonReadfwrf.BackgroundImage = CType(resources.GetObject("ButtonReadfwrf.BackgroundImage"), System.Drawing.Image)
        Me.ButtonReadfwrf.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonReadfwrf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReadfwrf.Location = New System.Drawing.Point(289, 25)
        Me.ButtonReadfwrf.Name = "ButtonReadfwrf"
        Me.ButtonReadfwrf.Size = New System.Drawing.Size(30, 30)
        Me.ButtonReadfwrf.TabIndex = 121
        Me.ButtonReadfwrf.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LabelBR)
        Me.GroupBox1.Controls.Add(Me.LabelTdelay)
        Me.GroupBox1.Controls.Add(Me.ListaIndRicev)
        Me.GroupBox1.Controls.Add(Me.LabelStopBit)
        Me.GroupBox1.Controls.Add(Me.ListaBR)
        Me.GroupBox1.Controls.Add(Me.LabelParita)
        Me.GroupBox1.Controls.Add(Me.ListaParita)
        Me.GroupBox1.Controls.Add(Me.LabelIndRic)
        Me.GroupBox1.Controls.Add(Me.ListaStopbit)
        Me.GroupBox1.Controls.Add(Me.TextTdelay)
        Me.GroupBox1.Controls.Add(Me.ButtonWriteTdelay)
        Me.GroupBox1.Controls.Add(Me.ButtonReadIndRic)
        Me.GroupBox1.Controls.Add(Me.ButtonWriteSB)
        Me.GroupBox1.Controls.Add(Me.ButtonReadBR)
        Me.GroupBox1.Controls.Add(Me.ButtonWriteParita)
        Me.GroupBox1.Controls.Add(Me.ButtonReadTdelay)
        Me.GroupBox1.Controls.Add(Me.ButtonWriteBR)
        Me.GroupBox1.Controls.Add(Me.ButtonReadParita)
        Me.GroupBox1.Controls.Add(Me.ButtonWriteIndRic)
        Me.GroupBox1.Controls.Add(Me.ButtonReadSB)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(319, 237)
        Me.GroupBox1.TabIndex = 135
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Parametri di Comunicazione"
        '
        'LabelBR
        '
        Me.LabelBR.AutoSize = True
        Me.LabelBR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBR.Location = New System.Drawing.Point(43, 81)
        Me.LabelBR.Name = "LabelBR"
        Me.LabelBR.Size = New System.Drawing.Size(90, 20)
        Me.LabelBR.TabIndex = 80
        Me.LabelBR.Text = "Baud Rate:"
        '
        'LabelTdelay
        '
        Me.LabelTdelay.AutoSize = True
        Me.LabelTdelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTdelay.Location = New System.Drawing.Point(4, 204)
        Me.LabelTdelay.Name = "LabelTdelay"
        Me.LabelTdelay.Size = New System.Drawing.Size(129, 20)
        Me.LabelTdelay.TabIndex = 83
        Me.LabelTdelay.Text = "Ritardo (x 10ms):"
        '
        'ListaIndRicev
        '
        Me.ListaIndRicev.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaIndRicev.FormattingEnabled = True
        Me.ListaIndRicev.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59", "60", "61", "62", "63", "64", "65", "66", "67", "68", "69", "70", "71", "72", "73", "74", "75", "76", "77", "78", "79", "80", "81", "82", "83", "84", "85", "86", "87", "88", "89", "90", "91", "92", "93", "94", "95", "96", "97", "98", "99", "100", "101", "102", "103", "104", "105", "106", "107", "108", "109", "110", "111", "112", "113", "114", "115", "116", "117", "118", "119", "120", "121", "122", "123", "124", "125", "126", "127", "128", "129", "130", "131", "132", "133", "134", "135", "136", "137", "138", "139", "140", "141", "142", "143", "144", "145", "146", "147", "148", "149", "150", "151", "152", "153", "154", "155", "156", "157", "158", "159", "160", "161", "162", "163", "164", "165", "166", "167", "168", "169", "170", "171", "172", "173", "174", "175", "176", "177", "178", "179", "180", "181", "182", "183", "184", "185", "186", "187", "188", "189", "190", "191", "192", "193", "194", "195", "196", "197", "198", "199", "200", "201", "202", "203", "204", "205", "206", "207", "208", "209", "210", "211", "212", "213", "214", "215", "216", "217", "218", "219", "220", "221", "222", "223", "224", "225", "226", "227", "228", "229", "230", "231", "232", "233", "234", "235", "236", "237", "238", "239", "240", "241", "242", "243", "244", "245", "246", "247"})
        Me.ListaIndRicev.Location = New System.Drawing.Point(144, 33)
        Me.ListaIndRicev.Name = "ListaIndRicev"
        Me.ListaIndRicev.Size = New System.Drawing.Size(93, 28)
        Me.ListaIndRicev.TabIndex = 76
        '
        'LabelStopBit
        '
        Me.LabelStopBit.AutoSize = True
        Me.LabelStopBit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStopBit.Location = New System.Drawing.Point(63, 163)
        Me.LabelStopBit.Name = "LabelStopBit"
        Me.LabelStopBit.Size = New System.Drawing.Size(70, 20)
        Me.LabelStopBit.TabIndex = 82
        Me.LabelStopBit.Text = "Stop Bit:"
        '
        'ListaBR
        '
        Me.ListaBR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaBR.FormattingEnabled = True
        Me.ListaBR.Items.AddRange(New Object() {"9600", "19200", "38400"})
        Me.ListaBR.Location = New System.Drawing.Point(144, 77)
        Me.ListaBR.Name = "ListaBR"
        Me.ListaBR.Size = New System.Drawing.Size(93, 28)
        Me.ListaBR.TabIndex = 76
        '
        'LabelParita
        '
        Me.LabelParita.AutoSize = True
        Me.LabelParita.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelParita.Location = New System.Drawing.Point(79, 121)
        Me.LabelParita.Name = "LabelParita"
        Me.LabelParita.Size = New System.Drawing.Size(54, 20)
        Me.LabelParita.TabIndex = 81
        Me.LabelParita.Text = "Parità:"
        '
        'ListaParita
        '
        Me.ListaParita.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaParita.FormattingEnabled = True
        Me.ListaParita.Items.AddRange(New Object() {"None", "Odd", "Even"})
        Me.ListaParita.Location = New System.Drawing.Point(144, 117)
        Me.ListaParita.Name = "ListaParita"
        Me.ListaParita.Size = New System.Drawing.Size(93, 28)
        Me.ListaParita.TabIndex = 76
        '
        'LabelIndRic
        '
        Me.LabelIndRic.AutoSize = True
        Me.LabelIndRic.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIndRic.Location = New System.Drawing.Point(61, 37)
        Me.LabelIndRic.Name = "LabelIndRic"
        Me.LabelIndRic.Size = New System.Drawing.Size(72, 20)
        Me.LabelIndRic.TabIndex = 79
        Me.LabelIndRic.Text = "Indirizzo:"
        '
        'ListaStopbit
        '
        Me.ListaStopbit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListaStopbit.FormattingEnabled = True
        Me.ListaStopbit.Items.AddRange(New Object() {"1", "2"})
        Me.ListaStopbit.Location = New System.Drawing.Point(144, 159)
        Me.ListaStopbit.Name = "ListaStopbit"
        Me.ListaStopbit.Size = New System.Drawing.Size(93, 28)
        Me.ListaStopbit.TabIndex = 76
        '
        'TextTdelay
        '
        Me.TextTdelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextTdelay.Location = New System.Drawing.Point(144, 201)
        Me.TextTdelay.MaxLength = 3
        Me.TextTdelay.Name = "TextTdelay"
        Me.TextTdelay.Size = New System.Drawing.Size(93, 26)
        Me.TextTdelay.TabIndex = 77
        '
        'ButtonWriteTdelay
        '
        Me.ButtonWriteTdelay.BackColor = System.Drawing.Color.Transparent
        Me.ButtonWriteTdelay.BackgroundImage = CType(resources.GetObject("ButtonWriteTdelay.BackgroundImage"), System.Drawing.Image)
        Me.ButtonWriteTdelay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonWriteTdelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonWriteTdelay.Location = New System.Drawing.Point(282, 199)
        Me.ButtonWriteTdelay.Name = "ButtonWriteTdelay"
        Me.ButtonWriteTdelay.Size = New System.Drawing.Size(30, 30)
        Me.ButtonWriteTdelay.TabIndex = 117
        Me.ButtonWriteTdelay.UseVisualStyleBackColor = False
        '
        'ButtonReadIndRic
        '
        Me.ButtonReadIndRic.BackColor = System.Drawing.Color.Transparent
        Me.ButtonReadIndRic.BackgroundImage = CType(resources.GetObject("ButtonReadIndRic.BackgroundImage"), System.Drawing.Image)
        Me.ButtonReadIndRic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonReadIndRic.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReadIndRic.Location = New System.Drawing.Point(243, 32)
        Me.ButtonReadIndRic.Name = "ButtonReadIndRic"
        Me.ButtonReadIndRic.Size = New System.Drawing.Size(30, 30)
        Me.ButtonReadIndRic.TabIndex = 109
        Me.ButtonReadIndRic.UseVisualStyleBackColor = False
        '
        'ButtonWriteSB
        '
        Me.ButtonWriteSB.BackColor = System.Drawing.Color.Transparent
        Me.ButtonWriteSB.BackgroundImage = CType(resources.GetObject("ButtonWriteSB.BackgroundImage"), System.Drawing.Image)
        Me.ButtonWriteSB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonWriteSB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonWriteSB.Location = New System.Drawing.Point(282, 158)
        Me.ButtonWriteSB.Name = "ButtonWriteSB"
        Me.ButtonWriteSB.Size = New System.Drawing.Size(30, 30)
        Me.ButtonWriteSB.TabIndex = 116
        Me.ButtonWriteSB.UseVisualStyleBackColor = False
        '
        'ButtonReadBR
        '
        Me.ButtonReadBR.BackColor = System.Drawing.Color.Transparent
        Me.ButtonReadBR.BackgroundImage = CType(resources.GetObject("ButtonReadBR.BackgroundImage"), System.Drawing.Image)
        Me.ButtonReadBR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonReadBR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReadBR.Location = New System.Drawing.Point(243, 76)
        Me.ButtonReadBR.Name = "ButtonReadBR"
        Me.ButtonReadBR.Size = New System.Drawing.Size(30, 30)
        Me.ButtonReadBR.TabIndex = 110
        Me.ButtonReadBR.UseVisualStyleBackColor = False
        '
        'ButtonWriteParita
        '
        Me.ButtonWriteParita.BackColor = System.Drawing.Color.Transparent
        Me.ButtonWriteParita.BackgroundImage = CType(resources.GetObject("ButtonWriteParita.BackgroundImage"), System.Drawing.Image)
        Me.ButtonWriteParita.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonWriteParita.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonWriteParita.Location = New System.Drawing.Point(282, 116)
        Me.ButtonWriteParita.Name = "ButtonWriteParita"
        Me.ButtonWriteParita.Size = New System.Drawing.Size(30, 30)
        Me.ButtonWriteParita.TabIndex = 115
        Me.ButtonWriteParita.UseVisualStyleBackColor = False
        '
        'ButtonReadTdelay
        '
        Me.ButtonReadTdelay.BackColor = System.Drawing.Color.Transparent
        Me.ButtonReadTdelay.BackgroundImage = CType(resources.GetObject("ButtonReadTdelay.BackgroundImage"), System.Drawing.Image)
        Me.ButtonReadTdelay.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonReadTdelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReadTdelay.Location = New System.Drawing.Point(243, 199)
        Me.ButtonReadTdelay.Name = "ButtonReadTdelay"
        Me.ButtonReadTdelay.Size = New System.Drawing.Size(30, 30)
        Me.ButtonReadTdelay.TabIndex = 111
        Me.ButtonReadTdelay.UseVisualStyleBackColor = False
        '
        'ButtonWriteBR
        '
        Me.ButtonWriteBR.BackColor = System.Drawing.Color.Transparent
        Me.ButtonWriteBR.BackgroundImage = CType(resources.GetObject("ButtonWriteBR.BackgroundImage"), System.Drawing.Image)
        Me.ButtonWriteBR.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonWriteBR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonWriteBR.Location = New System.Drawing.Point(282, 76)
        Me.ButtonWriteBR.Name = "ButtonWriteBR"
        Me.ButtonWriteBR.Size = New System.Drawing.Size(30, 30)
        Me.ButtonWriteBR.TabIndex = 114
        Me.ButtonWriteBR.UseVisualStyleBackColor = False
        '
        'ButtonReadParita
        '
        Me.ButtonReadParita.BackColor = System.Drawing.Color.Transparent
        Me.ButtonReadParita.BackgroundImage = CType(resources.GetObject("ButtonReadParita.BackgroundImage"), System.Drawing.Image)
        Me.ButtonReadParita.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonReadParita.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReadParita.Location = New System.Drawing.Point(243, 116)
        Me.ButtonReadParita.Name = "ButtonReadParita"
        Me.ButtonReadParita.Size = New System.Drawing.Size(30, 30)
        Me.ButtonReadParita.TabIndex = 111
        Me.ButtonReadParita.UseVisualStyleBackColor = False
        '
        'ButtonWriteIndRic
        '
        Me.ButtonWriteIndRic.BackColor = System.Drawing.Color.Transparent
        Me.ButtonWriteIndRic.BackgroundImage = CType(resources.GetObject("ButtonWriteIndRic.BackgroundImage"), System.Drawing.Image)
        Me.ButtonWriteIndRic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonWriteIndRic.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonWriteIndRic.Location = New System.Drawing.Point(282, 32)
        Me.ButtonWriteIndRic.Name = "ButtonWriteIndRic"
        Me.ButtonWriteIndRic.Size = New System.Drawing.Size(30, 30)
        Me.ButtonWriteIndRic.TabIndex = 113
        Me.ButtonWriteIndRic.UseVisualStyleBackColor = False
        '
        'ButtonReadSB
        '
        Me.ButtonReadSB.BackColor = System.Drawing.Color.Transparent
        Me.ButtonReadSB.BackgroundImage = CType(resources.GetObject("ButtonReadSB.BackgroundImage"), System.Drawing.Image)
        Me.ButtonReadSB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonReadSB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonReadSB.Location = New System.Drawing.Point(243, 158)
        Me.ButtonReadSB.Name = "ButtonReadSB"
        Me.ButtonReadSB.Size = New System.Drawing.Size(30, 30)
        Me.ButtonReadSB.TabIndex = 112
        Me.ButtonReadSB.UseVisualStyleBackColor = False
        '
        'ButtonWrite
        '
        Me.ButtonWrite.BackColor = System.Drawing.Color.Yellow
        Me.ButtonWrite.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonWrite.Location = New System.Drawing.Point(625, 343)
        Me.ButtonWrite.Name = "ButtonWrite"
        Me.ButtonWrite.Size = New System.Drawing.Size(82, 30)
        Me.ButtonWrite.TabIndex = 133
        Me.ButtonWrite.Text = "SCRIVI"
        Me.ButtonWrite.UseVisualStyleBackColor = False
        '
        'LabelIDTrasm
        '
        Me.LabelIDTrasm.AutoSize = True
        Me.LabelIDTrasm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIDTrasm.Location = New System.Drawing.Point(335, 12)
        Me.LabelIDTrasm.Name = "LabelIDTrasm"
        Me.LabelIDTrasm.Size = New System.Drawing.Size(0, 15)
        Me.LabelIDTrasm.TabIndex = 132
        '
        'ButtonRead
        '
        Me.ButtonRead.BackColor = System.Drawing.Color.Green
        Me.ButtonRead.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRead.Location = New System.Drawing.Point(505, 342)
        Me.ButtonRead.Name = "ButtonRead"
        Me.ButtonRead.Size = New System.Drawing.Size(82, 30)
        Me.ButtonRead.TabIndex = 72
        Me.ButtonRead.Text = "LEGGI"
        Me.ButtonRead.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(311, 295)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 16)
        Me.Label1.TabIndex = 71
        '
        'Tab2
        '
        Me.Tab2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Tab2.Controls.Add(Me.LabelSleep4)
        Me.Tab2.Controls.Add(Me.LabelSleep3)
        Me.Tab2.Controls.Add(Me.LabelSleep2)
        Me.Tab2.Controls.Add(Me.LabelSleep)
        Me.Tab2.Controls.Add(Me.LabelLTEW4)
        Me.Tab2.Controls.Add(Me.LabelLTEW3)
        Me.Tab2.Controls.Add(Me.LabelLTEW2)
        Me.Tab2.Controls.Add(Me.LabelLTEW1)
        Me.Tab2.Controls.Add(Me.T1EvoWL4)
        Me.Tab2.Controls.Add(Me.T2EvoWL4)
        Me.Tab2.Controls.Add(Me.T4EvoWL4)
        Me.Tab2.Controls.Add(Me.T3EvoWL4)
        Me.Tab2.Controls.Add(Me.T1EvoWL3)
        Me.Tab2.Controls.Add(Me.T2EvoWL3)
        Me.Tab2.Controls.Add(Me.T4EvoWL3)
        Me.Tab2.Controls.Add(Me.T3EvoWL3)
        Me.Tab2.Controls.Add(Me.T1EvoWL2)
        Me.Tab2.Controls.Add(Me.T2EvoWL2)
        Me.Tab2.Controls.Add(Me.T4EvoWL2)
        Me.Tab2.Controls.Add(Me.T3EvoWL2)
        Me.Tab2.Controls.Add(Me.T1EvoWL1)
        Me.Tab2.Controls.Add(Me.T2EvoWL1)
        Me.Tab2.Controls.Add(Me.T4EvoWL1)
        Me.Tab2.Controls.Add(Me.T3EvoWL1)
        Me.Tab2.Controls.Add(Me.LabelIDEvoWL2)
        Me.Tab2.Controls.Add(Me.LabelIDEvoWL4)
        Me.Tab2.Controls.Add(Me.LabelIDEvoWL3)
        Me.Tab2.Controls.Add(Me.LabelIDEvoWL1)
        Me.Tab2.Controls.Add(Me.LabelNoise4)
        Me.Tab2.Controls.Add(Me.LivNoise4)
        Me.Tab2.Controls.Add(Me.SignWL4)
        Me.Tab2.Controls.Add(Me.LabelNoise3)
        Me.Tab2.Controls.Add(Me.LabelSignWL3)
        Me.Tab2.Controls.Add(Me.LivNoise3)
        Me.Tab2.Controls.Add(Me.SignWL3)
        Me.Tab2.Controls.Add(Me.LabelNoise2)
        Me.Tab2.Controls.Add(Me.LabelSignWL2)
        Me.Tab2.Controls.Add(Me.LivNoise2)
        Me.Tab2.Controls.Add(Me.SignWL2)
        Me.Tab2.Controls.Add(Me.LabelNoise1)
        Me.Tab2.Controls.Add(Me.LabelSignWL1)
        Me.Tab2.Controls.Add(Me.LivNoise1)
        Me.Tab2.Controls.Add(Me.SignWL1)
        Me.Tab2.Controls.Add(Me.LastTimeEWL4)
        Me.Tab2.Controls.Add(Me.LastTimeEWL3)
        Me.Tab2.Controls.Add(Me.LastTimeEWL2)
        Me.Tab2.Controls.Add(Me.LastTimeEWL1)
        Me.Tab2.Controls.Add(Me.LabelC4Ev4)
        Me.Tab2.Controls.Add(Me.LabelC3Ev4)
        Me.Tab2.Controls.Add(Me.LabelC2Ev4)
        Me.Tab2.Controls.Add(Me.LabelC1Ev4)
        Me.Tab2.Controls.Add(Me.LabelC4Ev3)
        Me.Tab2.Controls.Add(Me.LabelC3Ev3)
        Me.Tab2.Controls.Add(Me.LabelC2Ev3)
        Me.Tab2.Controls.Add(Me.LabelC1Ev3)
        Me.Tab2.Controls.Add(Me.LabelC4Ev2)
        Me.Tab2.Controls.Add(Me.LabelC3Ev2)
        Me.Tab2.Controls.Add(Me.LabelC2Ev2)
        Me.Tab2.Controls.Add(Me.LabelC1Ev2)
        Me.Tab2.Controls.Add(Me.LabelC4Ev1)
        Me.Tab2.Controls.Add(Me.LabelC3Ev1)
        Me.Tab2.Controls.Add(Me.LabelC2Ev1)
        Me.Tab2.Controls.Add(Me.LabelC1Ev1)
        Me.Tab2.Controls.Add(Me.CheckLog)
        Me.Tab2.Controls.Add(Me.LabelMexFile)
        Me.Tab2.Controls.Add(Me.LabelSignWL4)
        Me.Tab2.Controls.Add(Me.PictureEvowl1)
        Me.Tab2.Controls.Add(Me.PictureEvowl2)
        Me.Tab2.Controls.Add(Me.PictureEvowl3)
        Me.Tab2.Controls.Add(Me.PictureEvowl4)
        Me.Tab2.Location = New System.Drawing.Point(4, 29)
        Me.Tab2.Name = "Tab2"
        Me.Tab2.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab2.Size = New System.Drawing.Size(766, 395)
        Me.Tab2.TabIndex = 1
        Me.Tab2.Text = "OnLine"
        '
        'LabelSleep4
        '
        Me.LabelSleep4.BackColor = System.Drawing.Color.Gray
        Me.LabelSleep4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelSleep4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSleep4.Image = CType(resources.GetObject("LabelSleep4.Image"), System.Drawing.Image)
        Me.LabelSleep4.Location = New System.Drawing.Point(470, 10)
        Me.LabelSleep4.Name = "LabelSleep4"
        Me.LabelSleep4.Size = New System.Drawing.Size(59, 36)
        Me.LabelSleep4.TabIndex = 152
        Me.LabelSleep4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelSleep4.Visible = False
        '
        'LabelSleep3
        '
        Me.LabelSleep3.BackColor = System.Drawing.Color.Gray
        Me.LabelSleep3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelSleep3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSleep3.Image = CType(resources.GetObject("LabelSleep3.Image"), System.Drawing.Image)
        Me.LabelSleep3.Location = New System.Drawing.Point(315, 10)
        Me.LabelSleep3.Name = "LabelSleep3"
        Me.LabelSleep3.Size = New System.Drawing.Size(67, 36)
        Me.LabelSleep3.TabIndex = 151
        Me.LabelSleep3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelSleep3.Visible = False
        '
        'LabelSleep2
        '
        Me.LabelSleep2.BackColor = System.Drawing.Color.Gray
        Me.LabelSleep2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelSleep2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSleep2.Image = CType(resources.GetObject("LabelSleep2.Image"), System.Drawing.Image)
        Me.LabelSleep2.Location = New System.Drawing.Point(160, 10)
        Me.LabelSleep2.Name = "LabelSleep2"
        Me.LabelSleep2.Size = New System.Drawing.Size(83, 36)
        Me.LabelSleep2.TabIndex = 150
        Me.LabelSleep2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelSleep2.Visible = False
        '
        'LabelSleep
        '
        Me.LabelSleep.BackColor = System.Drawing.Color.Gray
        Me.LabelSleep.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelSleep.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSleep.ForeColor = System.Drawing.Color.Black
        Me.LabelSleep.Image = CType(resources.GetObject("LabelSleep.Image"), System.Drawing.Image)
        Me.LabelSleep.Location = New System.Drawing.Point(5, 10)
        Me.LabelSleep.Name = "LabelSleep"
        Me.LabelSleep.Size = New System.Drawing.Size(74, 36)
        Me.LabelSleep.TabIndex = 149
        Me.LabelSleep.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelSleep.Visible = False
        '
        'LabelLTEW4
        '
        Me.LabelLTEW4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelLTEW4.AutoSize = True
        Me.LabelLTEW4.BackColor = System.Drawing.Color.White
        Me.LabelLTEW4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLTEW4.Location = New System.Drawing.Point(473, 228)
        Me.LabelLTEW4.Name = "LabelLTEW4"
        Me.LabelLTEW4.Size = New System.Drawing.Size(34, 13)
        Me.LabelLTEW4.TabIndex = 130
        Me.LabelLTEW4.Text = "Time"
        Me.LabelLTEW4.Visible = False
        '
        'LabelLTEW3
        '
        Me.LabelLTEW3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelLTEW3.AutoSize = True
        Me.LabelLTEW3.BackColor = System.Drawing.Color.White
        Me.LabelLTEW3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLTEW3.Location = New System.Drawing.Point(318, 228)
        Me.LabelLTEW3.Name = "LabelLTEW3"
        Me.LabelLTEW3.Size = New System.Drawing.Size(34, 13)
        Me.LabelLTEW3.TabIndex = 128
        Me.LabelLTEW3.Text = "Time"
        Me.LabelLTEW3.Visible = False
        '
        'LabelLTEW2
        '
        Me.LabelLTEW2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelLTEW2.AutoSize = True
        Me.LabelLTEW2.BackColor = System.Drawing.Color.White
        Me.LabelLTEW2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLTEW2.Location = New System.Drawing.Point(163, 228)
        Me.LabelLTEW2.Name = "LabelLTEW2"
        Me.LabelLTEW2.Size = New System.Drawing.Size(34, 13)
        Me.LabelLTEW2.TabIndex = 126
        Me.LabelLTEW2.Text = "Time"
        Me.LabelLTEW2.Visible = False
        '
        'LabelLTEW1
        '
        Me.LabelLTEW1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelLTEW1.AutoSize = True
        Me.LabelLTEW1.BackColor = System.Drawing.Color.White
        Me.LabelLTEW1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelLTEW1.Location = New System.Drawing.Point(8, 228)
        Me.LabelLTEW1.Name = "LabelLTEW1"
        Me.LabelLTEW1.Size = New System.Drawing.Size(34, 13)
        Me.LabelLTEW1.TabIndex = 124
        Me.LabelLTEW1.Text = "Time"
        Me.LabelLTEW1.Visible = False
        '
        'T1EvoWL4
        '
        Me.T1EvoWL4.AutoSize = True
        Me.T1EvoWL4.BackColor = System.Drawing.Color.White
        Me.T1EvoWL4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.T1EvoWL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1EvoWL4.ForeColor = System.Drawing.Color.Black
        Me.T1EvoWL4.Location = New System.Drawing.Point(532, 234)
        Me.T1EvoWL4.Name = "T1EvoWL4"
        Me.T1EvoWL4.Size = New System.Drawing.Size(33, 17)
        Me.T1EvoWL4.TabIndex = 119
        Me.T1EvoWL4.Text = "      "
        Me.T1EvoWL4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.T1EvoWL4.Visible = False
        '
        'T2EvoWL4
        '
        Me.T2EvoWL4.AutoSize = True
        Me.T2EvoWL4.BackColor = System.Drawing.Color.White
        Me.T2EvoWL4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.T2EvoWL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2EvoWL4.ForeColor = System.Drawing.Color.Black
        Me.T2EvoWL4.Location = New System.Drawing.Point(532, 194)
        Me.T2EvoWL4.Name = "T2EvoWL4"
        Me.T2EvoWL4.Size = New System.Drawing.Size(33, 17)
        Me.T2EvoWL4.TabIndex = 116
        Me.T2EvoWL4.Text = "      "
        Me.T2EvoWL4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.T2EvoWL4.Visible = False
        '
        'T4EvoWL4
        '
        Me.T4EvoWL4.AutoSize = True
        Me.T4EvoWL4.BackColor = System.Drawing.Color.White
        Me.T4EvoWL4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.T4EvoWL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4EvoWL4.ForeColor = System.Drawing.Color.Black
        Me.T4EvoWL4.Location = New System.Drawing.Point(532, 124)
        Me.T4EvoWL4.Name = "T4EvoWL4"
        Me.T4EvoWL4.Size = New System.Drawing.Size(33, 17)
        Me.T4EvoWL4.TabIndex = 118
        Me.T4EvoWL4.Text = "      "
        Me.T4EvoWL4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.T4EvoWL4.Visible = False
        '
        'T3EvoWL4
        '
        Me.T3EvoWL4.AutoSize = True
        Me.T3EvoWL4.BackColor = System.Drawing.Color.White
        Me.T3EvoWL4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.T3EvoWL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3EvoWL4.ForeColor = System.Drawing.Color.Black
        Me.T3EvoWL4.Location = New System.Drawing.Point(532, 159)
        Me.T3EvoWL4.Name = "T3EvoWL4"
        Me.T3EvoWL4.Size = New System.Drawing.Size(33, 17)
        Me.T3EvoWL4.TabIndex = 117
        Me.T3EvoWL4.Text = "      "
        Me.T3EvoWL4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.T3EvoWL4.Visible = False
        '
        'T1EvoWL3
        '
        Me.T1EvoWL3.AutoSize = True
        Me.T1EvoWL3.BackColor = System.Drawing.Color.White
        Me.T1EvoWL3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.T1EvoWL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1EvoWL3.ForeColor = System.Drawing.Color.Black
        Me.T1EvoWL3.Location = New System.Drawing.Point(377, 236)
        Me.T1EvoWL3.Name = "T1EvoWL3"
        Me.T1EvoWL3.Size = New System.Drawing.Size(33, 17)
        Me.T1EvoWL3.TabIndex = 105
        Me.T1EvoWL3.Text = "      "
        Me.T1EvoWL3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.T1EvoWL3.Visible = False
        '
        'T2EvoWL3
        '
        Me.T2EvoWL3.AutoSize = True
        Me.T2EvoWL3.BackColor = System.Drawing.Color.White
        Me.T2EvoWL3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.T2EvoWL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2EvoWL3.ForeColor = System.Drawing.Color.Black
        Me.T2EvoWL3.Location = New System.Drawing.Point(377, 196)
        Me.T2EvoWL3.Name = "T2EvoWL3"
        Me.T2EvoWL3.Size = New System.Drawing.Size(33, 17)
        Me.T2EvoWL3.TabIndex = 102
        Me.T2EvoWL3.Text = "      "
        Me.T2EvoWL3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.T2EvoWL3.Visible = False
        '
        'T4EvoWL3
        '
        Me.T4EvoWL3.AutoSize = True
        Me.T4EvoWL3.BackColor = System.Drawing.Color.White
        Me.T4EvoWL3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.T4EvoWL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4EvoWL3.ForeColor = System.Drawing.Color.Black
        Me.T4EvoWL3.Location = New System.Drawing.Point(377, 126)
        Me.T4EvoWL3.Name = "T4EvoWL3"
        Me.T4EvoWL3.Size = New System.Drawing.Size(29, 17)
        Me.T4EvoWL3.TabIndex = 104
        Me.T4EvoWL3.Text = "     "
        Me.T4EvoWL3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.T4EvoWL3.Visible = False
        '
        'T3EvoWL3
        '
        Me.T3EvoWL3.AutoSize = True
        Me.T3EvoWL3.BackColor = System.Drawing.Color.White
        Me.T3EvoWL3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.T3EvoWL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3EvoWL3.ForeColor = System.Drawing.Color.Black
        Me.T3EvoWL3.Location = New System.Drawing.Point(377, 161)
        Me.T3EvoWL3.Name = "T3EvoWL3"
        Me.T3EvoWL3.Size = New System.Drawing.Size(33, 17)
        Me.T3EvoWL3.TabIndex = 103
        Me.T3EvoWL3.Text = "      "
        Me.T3EvoWL3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.T3EvoWL3.Visible = False
        '
        'T1EvoWL2
        '
        Me.T1EvoWL2.AutoSize = True
        Me.T1EvoWL2.BackColor = System.Drawing.Color.White
        Me.T1EvoWL2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.T1EvoWL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1EvoWL2.ForeColor = System.Drawing.Color.Black
        Me.T1EvoWL2.Location = New System.Drawing.Point(222, 236)
        Me.T1EvoWL2.Name = "T1EvoWL2"
        Me.T1EvoWL2.Size = New System.Drawing.Size(33, 17)
        Me.T1EvoWL2.TabIndex = 96
        Me.T1EvoWL2.Text = "      "
        Me.T1EvoWL2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.T1EvoWL2.Visible = False
        '
        'T2EvoWL2
        '
        Me.T2EvoWL2.AutoSize = True
        Me.T2EvoWL2.BackColor = System.Drawing.Color.White
        Me.T2EvoWL2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.T2EvoWL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2EvoWL2.ForeColor = System.Drawing.Color.Black
        Me.T2EvoWL2.Location = New System.Drawing.Point(222, 196)
        Me.T2EvoWL2.Name = "T2EvoWL2"
        Me.T2EvoWL2.Size = New System.Drawing.Size(33, 17)
        Me.T2EvoWL2.TabIndex = 93
        Me.T2EvoWL2.Text = "      "
        Me.T2EvoWL2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.T2EvoWL2.Visible = False
        '
        'T4EvoWL2
        '
        Me.T4EvoWL2.AutoSize = True
        Me.T4EvoWL2.BackColor = System.Drawing.Color.White
        Me.T4EvoWL2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.T4EvoWL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4EvoWL2.ForeColor = System.Drawing.Color.Black
        Me.T4EvoWL2.Location = New System.Drawing.Point(222, 126)
        Me.T4EvoWL2.Name = "T4EvoWL2"
        Me.T4EvoWL2.Size = New System.Drawing.Size(33, 17)
        Me.T4EvoWL2.TabIndex = 95
        Me.T4EvoWL2.Text = "      "
        Me.T4EvoWL2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.T4EvoWL2.Visible = False
        '
        'T3EvoWL2
        '
        Me.T3EvoWL2.AutoSize = True
        Me.T3EvoWL2.BackColor = System.Drawing.Color.White
        Me.T3EvoWL2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.T3EvoWL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3EvoWL2.ForeColor = System.Drawing.Color.Black
        Me.T3EvoWL2.Location = New System.Drawing.Point(222, 161)
        Me.T3EvoWL2.Name = "T3EvoWL2"
        Me.T3EvoWL2.Size = New System.Drawing.Size(33, 17)
        Me.T3EvoWL2.TabIndex = 94
        Me.T3EvoWL2.Text = "      "
        Me.T3EvoWL2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.T3EvoWL2.Visible = False
        '
        'T1EvoWL1
        '
        Me.T1EvoWL1.AutoSize = True
        Me.T1EvoWL1.BackColor = System.Drawing.Color.White
        Me.T1EvoWL1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.T1EvoWL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1EvoWL1.ForeColor = System.Drawing.Color.Black
        Me.T1EvoWL1.Location = New System.Drawing.Point(67, 236)
        Me.T1EvoWL1.Name = "T1EvoWL1"
        Me.T1EvoWL1.Size = New System.Drawing.Size(33, 17)
        Me.T1EvoWL1.TabIndex = 87
        Me.T1EvoWL1.Text = "      "
        Me.T1EvoWL1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.T1EvoWL1.Visible = False
        '
        'T2EvoWL1
        '
        Me.T2EvoWL1.AutoSize = True
        Me.T2EvoWL1.BackColor = System.Drawing.Color.White
        Me.T2EvoWL1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.T2EvoWL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2EvoWL1.ForeColor = System.Drawing.Color.Black
        Me.T2EvoWL1.Location = New System.Drawing.Point(67, 196)
        Me.T2EvoWL1.Name = "T2EvoWL1"
        Me.T2EvoWL1.Size = New System.Drawing.Size(33, 17)
        Me.T2EvoWL1.TabIndex = 82
        Me.T2EvoWL1.Text = "      "
        Me.T2EvoWL1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.T2EvoWL1.Visible = False
        '
        'T4EvoWL1
        '
        Me.T4EvoWL1.AutoSize = True
        Me.T4EvoWL1.BackColor = System.Drawing.Color.White
        Me.T4EvoWL1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.T4EvoWL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4EvoWL1.ForeColor = System.Drawing.Color.Black
        Me.T4EvoWL1.Location = New System.Drawing.Point(67, 126)
        Me.T4EvoWL1.Name = "T4EvoWL1"
        Me.T4EvoWL1.Size = New System.Drawing.Size(33, 17)
        Me.T4EvoWL1.TabIndex = 84
        Me.T4EvoWL1.Text = "      "
        Me.T4EvoWL1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.T4EvoWL1.Visible = False
        '
        'T3EvoWL1
        '
        Me.T3EvoWL1.AutoSize = True
        Me.T3EvoWL1.BackColor = System.Drawing.Color.White
        Me.T3EvoWL1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.T3EvoWL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3EvoWL1.ForeColor = System.Drawing.Color.Black
        Me.T3EvoWL1.Location = New System.Drawing.Point(67, 161)
        Me.T3EvoWL1.Name = "T3EvoWL1"
        Me.T3EvoWL1.Size = New System.Drawing.Size(33, 17)
        Me.T3EvoWL1.TabIndex = 83
        Me.T3EvoWL1.Text = "      "
        Me.T3EvoWL1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.T3EvoWL1.Visible = False
        '
        'LabelIDEvoWL2
        '
        Me.LabelIDEvoWL2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelIDEvoWL2.AutoSize = True
        Me.LabelIDEvoWL2.BackColor = System.Drawing.Color.White
        Me.LabelIDEvoWL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIDEvoWL2.ForeColor = System.Drawing.Color.Black
        Me.LabelIDEvoWL2.Location = New System.Drawing.Point(225, 46)
        Me.LabelIDEvoWL2.Name = "LabelIDEvoWL2"
        Me.LabelIDEvoWL2.Size = New System.Drawing.Size(19, 15)
        Me.LabelIDEvoWL2.TabIndex = 92
        Me.LabelIDEvoWL2.Text = "   "
        Me.LabelIDEvoWL2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelIDEvoWL2.Visible = False
        '
        'LabelIDEvoWL4
        '
        Me.LabelIDEvoWL4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelIDEvoWL4.AutoSize = True
        Me.LabelIDEvoWL4.BackColor = System.Drawing.Color.White
        Me.LabelIDEvoWL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIDEvoWL4.ForeColor = System.Drawing.Color.Black
        Me.LabelIDEvoWL4.Location = New System.Drawing.Point(535, 46)
        Me.LabelIDEvoWL4.Name = "LabelIDEvoWL4"
        Me.LabelIDEvoWL4.Size = New System.Drawing.Size(19, 15)
        Me.LabelIDEvoWL4.TabIndex = 111
        Me.LabelIDEvoWL4.Text = "   "
        Me.LabelIDEvoWL4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelIDEvoWL4.Visible = False
        '
        'LabelIDEvoWL3
        '
        Me.LabelIDEvoWL3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelIDEvoWL3.AutoSize = True
        Me.LabelIDEvoWL3.BackColor = System.Drawing.Color.White
        Me.LabelIDEvoWL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIDEvoWL3.ForeColor = System.Drawing.Color.Black
        Me.LabelIDEvoWL3.Location = New System.Drawing.Point(380, 46)
        Me.LabelIDEvoWL3.Name = "LabelIDEvoWL3"
        Me.LabelIDEvoWL3.Size = New System.Drawing.Size(19, 15)
        Me.LabelIDEvoWL3.TabIndex = 110
        Me.LabelIDEvoWL3.Text = "   "
        Me.LabelIDEvoWL3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelIDEvoWL3.Visible = False
        '
        'LabelIDEvoWL1
        '
        Me.LabelIDEvoWL1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelIDEvoWL1.AutoSize = True
        Me.LabelIDEvoWL1.BackColor = System.Drawing.Color.White
        Me.LabelIDEvoWL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelIDEvoWL1.ForeColor = System.Drawing.Color.Black
        Me.LabelIDEvoWL1.Location = New System.Drawing.Point(70, 46)
        Me.LabelIDEvoWL1.Name = "LabelIDEvoWL1"
        Me.LabelIDEvoWL1.Size = New System.Drawing.Size(19, 15)
        Me.LabelIDEvoWL1.TabIndex = 79
        Me.LabelIDEvoWL1.Text = "   "
        Me.LabelIDEvoWL1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabelIDEvoWL1.Visible = False
        '
        'LabelNoise4
        '
        Me.LabelNoise4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelNoise4.AutoSize = True
        Me.LabelNoise4.BackColor = System.Drawing.Color.White
        Me.LabelNoise4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNoise4.Location = New System.Drawing.Point(474, 120)
        Me.LabelNoise4.Name = "LabelNoise4"
        Me.LabelNoise4.Size = New System.Drawing.Size(39, 13)
        Me.LabelNoise4.TabIndex = 147
        Me.LabelNoise4.Text = "Noise"
        Me.LabelNoise4.Visible = False
        '
        'LivNoise4
        '
        Me.LivNoise4.AutoSize = True
        Me.LivNoise4.BackColor = System.Drawing.Color.White
        Me.LivNoise4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LivNoise4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LivNoise4.ForeColor = System.Drawing.Color.Black
        Me.LivNoise4.Location = New System.Drawing.Point(473, 140)
        Me.LivNoise4.Name = "LivNoise4"
        Me.LivNoise4.Size = New System.Drawing.Size(33, 17)
        Me.LivNoise4.TabIndex = 145
        Me.LivNoise4.Text = "      "
        Me.LivNoise4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LivNoise4.Visible = False
        '
        'SignWL4
        '
        Me.SignWL4.AutoSize = True
        Me.SignWL4.BackColor = System.Drawing.Color.White
        Me.SignWL4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SignWL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SignWL4.ForeColor = System.Drawing.Color.Black
        Me.SignWL4.Location = New System.Drawing.Point(473, 90)
        Me.SignWL4.Name = "SignWL4"
        Me.SignWL4.Size = New System.Drawing.Size(33, 17)
        Me.SignWL4.TabIndex = 144
        Me.SignWL4.Text = "      "
        Me.SignWL4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SignWL4.Visible = False
        '
        'LabelNoise3
        '
        Me.LabelNoise3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelNoise3.AutoSize = True
        Me.LabelNoise3.BackColor = System.Drawing.Color.White
        Me.LabelNoise3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNoise3.Location = New System.Drawing.Point(319, 120)
        Me.LabelNoise3.Name = "LabelNoise3"
        Me.LabelNoise3.Size = New System.Drawing.Size(39, 13)
        Me.LabelNoise3.TabIndex = 143
        Me.LabelNoise3.Text = "Noise"
        Me.LabelNoise3.Visible = False
        '
        'LabelSignWL3
        '
        Me.LabelSignWL3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelSignWL3.AutoSize = True
        Me.LabelSignWL3.BackColor = System.Drawing.Color.White
        Me.LabelSignWL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSignWL3.Location = New System.Drawing.Point(323, 73)
        Me.LabelSignWL3.Name = "LabelSignWL3"
        Me.LabelSignWL3.Size = New System.Drawing.Size(26, 13)
        Me.LabelSignWL3.TabIndex = 142
        Me.LabelSignWL3.Text = "WL"
        Me.LabelSignWL3.Visible = False
        '
        'LivNoise3
        '
        Me.LivNoise3.AutoSize = True
        Me.LivNoise3.BackColor = System.Drawing.Color.White
        Me.LivNoise3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LivNoise3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LivNoise3.ForeColor = System.Drawing.Color.Black
        Me.LivNoise3.Location = New System.Drawing.Point(318, 140)
        Me.LivNoise3.Name = "LivNoise3"
        Me.LivNoise3.Size = New System.Drawing.Size(33, 17)
        Me.LivNoise3.TabIndex = 141
        Me.LivNoise3.Text = "      "
        Me.LivNoise3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LivNoise3.Visible = False
        '
        'SignWL3
        '
        Me.SignWL3.AutoSize = True
        Me.SignWL3.BackColor = System.Drawing.Color.White
        Me.SignWL3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SignWL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SignWL3.ForeColor = System.Drawing.Color.Black
        Me.SignWL3.Location = New System.Drawing.Point(318, 90)
        Me.SignWL3.Name = "SignWL3"
        Me.SignWL3.Size = New System.Drawing.Size(33, 17)
        Me.SignWL3.TabIndex = 140
        Me.SignWL3.Text = "      "
        Me.SignWL3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SignWL3.Visible = False
        '
        'LabelNoise2
        '
        Me.LabelNoise2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelNoise2.AutoSize = True
        Me.LabelNoise2.BackColor = System.Drawing.Color.White
        Me.LabelNoise2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNoise2.Location = New System.Drawing.Point(164, 120)
        Me.LabelNoise2.Name = "LabelNoise2"
        Me.LabelNoise2.Size = New System.Drawing.Size(39, 13)
        Me.LabelNoise2.TabIndex = 139
        Me.LabelNoise2.Text = "Noise"
        Me.LabelNoise2.Visible = False
        '
        'LabelSignWL2
        '
        Me.LabelSignWL2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelSignWL2.AutoSize = True
        Me.LabelSignWL2.BackColor = System.Drawing.Color.White
        Me.LabelSignWL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSignWL2.Location = New System.Drawing.Point(168, 73)
        Me.LabelSignWL2.Name = "LabelSignWL2"
        Me.LabelSignWL2.Size = New System.Drawing.Size(26, 13)
        Me.LabelSignWL2.TabIndex = 138
        Me.LabelSignWL2.Text = "WL"
        Me.LabelSignWL2.Visible = False
        '
        'LivNoise2
        '
        Me.LivNoise2.AutoSize = True
        Me.LivNoise2.BackColor = System.Drawing.Color.White
        Me.LivNoise2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LivNoise2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LivNoise2.ForeColor = System.Drawing.Color.Black
        Me.LivNoise2.Location = New System.Drawing.Point(163, 140)
        Me.LivNoise2.Name = "LivNoise2"
        Me.LivNoise2.Size = New System.Drawing.Size(33, 17)
        Me.LivNoise2.TabIndex = 137
        Me.LivNoise2.Text = "      "
        Me.LivNoise2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LivNoise2.Visible = False
        '
        'SignWL2
        '
        Me.SignWL2.AutoSize = True
        Me.SignWL2.BackColor = System.Drawing.Color.White
        Me.SignWL2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SignWL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SignWL2.ForeColor = System.Drawing.Color.Black
        Me.SignWL2.Location = New System.Drawing.Point(163, 90)
        Me.SignWL2.Name = "SignWL2"
        Me.SignWL2.Size = New System.Drawing.Size(33, 17)
        Me.SignWL2.TabIndex = 136
        Me.SignWL2.Text = "      "
        Me.SignWL2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SignWL2.Visible = False
        '
        'LabelNoise1
        '
        Me.LabelNoise1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelNoise1.AutoSize = True
        Me.LabelNoise1.BackColor = System.Drawing.Color.White
        Me.LabelNoise1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelNoise1.Location = New System.Drawing.Point(9, 120)
        Me.LabelNoise1.Name = "LabelNoise1"
        Me.LabelNoise1.Size = New System.Drawing.Size(39, 13)
        Me.LabelNoise1.TabIndex = 135
        Me.LabelNoise1.Text = "Noise"
        Me.LabelNoise1.Visible = False
        '
        'LabelSignWL1
        '
        Me.LabelSignWL1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelSignWL1.AutoSize = True
        Me.LabelSignWL1.BackColor = System.Drawing.Color.White
        Me.LabelSignWL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSignWL1.Location = New System.Drawing.Point(13, 73)
        Me.LabelSignWL1.Name = "LabelSignWL1"
        Me.LabelSignWL1.Size = New System.Drawing.Size(26, 13)
        Me.LabelSignWL1.TabIndex = 133
        Me.LabelSignWL1.Text = "WL"
        Me.LabelSignWL1.Visible = False
        '
        'LivNoise1
        '
        Me.LivNoise1.AutoSize = True
        Me.LivNoise1.BackColor = System.Drawing.Color.White
        Me.LivNoise1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LivNoise1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LivNoise1.ForeColor = System.Drawing.Color.Black
        Me.LivNoise1.Location = New System.Drawing.Point(8, 140)
        Me.LivNoise1.Name = "LivNoise1"
        Me.LivNoise1.Size = New System.Drawing.Size(33, 17)
        Me.LivNoise1.TabIndex = 132
        Me.LivNoise1.Text = "      "
        Me.LivNoise1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LivNoise1.Visible = False
        '
        'SignWL1
        '
        Me.SignWL1.AutoSize = True
        Me.SignWL1.BackColor = System.Drawing.Color.White
        Me.SignWL1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SignWL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SignWL1.ForeColor = System.Drawing.Color.Black
        Me.SignWL1.Location = New System.Drawing.Point(8, 90)
        Me.SignWL1.Name = "SignWL1"
        Me.SignWL1.Size = New System.Drawing.Size(33, 17)
        Me.SignWL1.TabIndex = 131
        Me.SignWL1.Text = "      "
        Me.SignWL1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.SignWL1.Visible = False
        '
        'LastTimeEWL4
        '
        Me.LastTimeEWL4.AutoSize = True
        Me.LastTimeEWL4.BackColor = System.Drawing.Color.White
        Me.LastTimeEWL4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LastTimeEWL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastTimeEWL4.ForeColor = System.Drawing.Color.Black
        Me.LastTimeEWL4.Location = New System.Drawing.Point(473, 248)
        Me.LastTimeEWL4.Name = "LastTimeEWL4"
        Me.LastTimeEWL4.Size = New System.Drawing.Size(33, 17)
        Me.LastTimeEWL4.TabIndex = 129
        Me.LastTimeEWL4.Text = "      "
        Me.LastTimeEWL4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LastTimeEWL4.Visible = False
        '
        'LastTimeEWL3
        '
        Me.LastTimeEWL3.AutoSize = True
        Me.LastTimeEWL3.BackColor = System.Drawing.Color.White
        Me.LastTimeEWL3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LastTimeEWL3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastTimeEWL3.ForeColor = System.Drawing.Color.Black
        Me.LastTimeEWL3.Location = New System.Drawing.Point(318, 248)
        Me.LastTimeEWL3.Name = "LastTimeEWL3"
        Me.LastTimeEWL3.Size = New System.Drawing.Size(33, 17)
        Me.LastTimeEWL3.TabIndex = 127
        Me.LastTimeEWL3.Text = "      "
        Me.LastTimeEWL3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LastTimeEWL3.Visible = False
        '
        'LastTimeEWL2
        '
        Me.LastTimeEWL2.AutoSize = True
        Me.LastTimeEWL2.BackColor = System.Drawing.Color.White
        Me.LastTimeEWL2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LastTimeEWL2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastTimeEWL2.ForeColor = System.Drawing.Color.Black
        Me.LastTimeEWL2.Location = New System.Drawing.Point(163, 248)
        Me.LastTimeEWL2.Name = "LastTimeEWL2"
        Me.LastTimeEWL2.Size = New System.Drawing.Size(33, 17)
        Me.LastTimeEWL2.TabIndex = 125
        Me.LastTimeEWL2.Text = "      "
        Me.LastTimeEWL2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LastTimeEWL2.Visible = False
        '
        'LastTimeEWL1
        '
        Me.LastTimeEWL1.AutoSize = True
        Me.LastTimeEWL1.BackColor = System.Drawing.Color.White
        Me.LastTimeEWL1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LastTimeEWL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LastTimeEWL1.ForeColor = System.Drawing.Color.Black
        Me.LastTimeEWL1.Location = New System.Drawing.Point(8, 248)
        Me.LastTimeEWL1.Name = "LastTimeEWL1"
        Me.LastTimeEWL1.Size = New System.Drawing.Size(33, 17)
        Me.LastTimeEWL1.TabIndex = 123
        Me.LastTimeEWL1.Text = "      "
        Me.LastTimeEWL1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LastTimeEWL1.Visible = False
        '
        'LabelC4Ev4
        '
        Me.LabelC4Ev4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelC4Ev4.AutoSize = True
        Me.LabelC4Ev4.BackColor = System.Drawing.Color.White
        Me.LabelC4Ev4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelC4Ev4.Location = New System.Drawing.Point(577, 129)
        Me.LabelC4Ev4.Name = "LabelC4Ev4"
        Me.LabelC4Ev4.Size = New System.Drawing.Size(22, 15)
        Me.LabelC4Ev4.TabIndex = 115
        Me.LabelC4Ev4.Text = "°C"
        Me.LabelC4Ev4.Visible = False
        '
        'LabelC3Ev4
        '
        Me.LabelC3Ev4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelC3Ev4.AutoSize = True
        Me.LabelC3Ev4.BackColor = System.Drawing.Color.White
        Me.LabelC3Ev4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelC3Ev4.Location = New System.Drawing.Point(577, 164)
        Me.LabelC3Ev4.Name = "LabelC3Ev4"
        Me.LabelC3Ev4.Size = New System.Drawing.Size(22, 15)
        Me.LabelC3Ev4.TabIndex = 114
        Me.LabelC3Ev4.Text = "°C"
        Me.LabelC3Ev4.Visible = False
        '
        'LabelC2Ev4
        '
        Me.LabelC2Ev4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelC2Ev4.AutoSize = True
        Me.LabelC2Ev4.BackColor = System.Drawing.Color.White
        Me.LabelC2Ev4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelC2Ev4.Location = New System.Drawing.Point(577, 199)
        Me.LabelC2Ev4.Name = "LabelC2Ev4"
        Me.LabelC2Ev4.Size = New System.Drawing.Size(22, 15)
        Me.LabelC2Ev4.TabIndex = 113
        Me.LabelC2Ev4.Text = "°C"
        Me.LabelC2Ev4.Visible = False
        '
        'LabelC1Ev4
        '
        Me.LabelC1Ev4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelC1Ev4.AutoSize = True
        Me.LabelC1Ev4.BackColor = System.Drawing.Color.White
        Me.LabelC1Ev4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelC1Ev4.Location = New System.Drawing.Point(577, 239)
        Me.LabelC1Ev4.Name = "LabelC1Ev4"
        Me.LabelC1Ev4.Size = New System.Drawing.Size(22, 15)
        Me.LabelC1Ev4.TabIndex = 112
        Me.LabelC1Ev4.Text = "°C"
        Me.LabelC1Ev4.Visible = False
        '
        'LabelC4Ev3
        '
        Me.LabelC4Ev3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelC4Ev3.AutoSize = True
        Me.LabelC4Ev3.BackColor = System.Drawing.Color.White
        Me.LabelC4Ev3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelC4Ev3.Location = New System.Drawing.Point(422, 129)
        Me.LabelC4Ev3.Name = "LabelC4Ev3"
        Me.LabelC4Ev3.Size = New System.Drawing.Size(22, 15)
        Me.LabelC4Ev3.TabIndex = 109
        Me.LabelC4Ev3.Text = "°C"
        Me.LabelC4Ev3.Visible = False
        '
        'LabelC3Ev3
        '
        Me.LabelC3Ev3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelC3Ev3.AutoSize = True
        Me.LabelC3Ev3.BackColor = System.Drawing.Color.White
        Me.LabelC3Ev3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelC3Ev3.Location = New System.Drawing.Point(422, 164)
        Me.LabelC3Ev3.Name = "LabelC3Ev3"
        Me.LabelC3Ev3.Size = New System.Drawing.Size(22, 15)
        Me.LabelC3Ev3.TabIndex = 108
        Me.LabelC3Ev3.Text = "°C"
        Me.LabelC3Ev3.Visible = False
        '
        'LabelC2Ev3
        '
        Me.LabelC2Ev3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelC2Ev3.AutoSize = True
        Me.LabelC2Ev3.BackColor = System.Drawing.Color.White
        Me.LabelC2Ev3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelC2Ev3.Location = New System.Drawing.Point(422, 199)
        Me.LabelC2Ev3.Name = "LabelC2Ev3"
        Me.LabelC2Ev3.Size = New System.Drawing.Size(22, 15)
        Me.LabelC2Ev3.TabIndex = 107
        Me.LabelC2Ev3.Text = "°C"
        Me.LabelC2Ev3.Visible = False
        '
        'LabelC1Ev3
        '
        Me.LabelC1Ev3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelC1Ev3.AutoSize = True
        Me.LabelC1Ev3.BackColor = System.Drawing.Color.White
        Me.LabelC1Ev3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelC1Ev3.Location = New System.Drawing.Point(422, 239)
        Me.LabelC1Ev3.Name = "LabelC1Ev3"
        Me.LabelC1Ev3.Size = New System.Drawing.Size(22, 15)
        Me.LabelC1Ev3.TabIndex = 106
        Me.LabelC1Ev3.Text = "°C"
        Me.LabelC1Ev3.Visible = False
        '
        'LabelC4Ev2
        '
        Me.LabelC4Ev2.AutoSize = True
        Me.LabelC4Ev2.BackColor = System.Drawing.Color.White
        Me.LabelC4Ev2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelC4Ev2.Location = New System.Drawing.Point(267, 129)
        Me.LabelC4Ev2.Name = "LabelC4Ev2"
        Me.LabelC4Ev2.Size = New System.Drawing.Size(22, 15)
        Me.LabelC4Ev2.TabIndex = 100
        Me.LabelC4Ev2.Text = "°C"
        Me.LabelC4Ev2.Visible = False
        '
        'LabelC3Ev2
        '
        Me.LabelC3Ev2.AutoSize = True
        Me.LabelC3Ev2.BackColor = System.Drawing.Color.White
        Me.LabelC3Ev2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelC3Ev2.Location = New System.Drawing.Point(267, 164)
        Me.LabelC3Ev2.Name = "LabelC3Ev2"
        Me.LabelC3Ev2.Size = New System.Drawing.Size(22, 15)
        Me.LabelC3Ev2.TabIndex = 99
        Me.LabelC3Ev2.Text = "°C"
        Me.LabelC3Ev2.Visible = False
        '
        'LabelC2Ev2
        '
        Me.LabelC2Ev2.AutoSize = True
        Me.LabelC2Ev2.BackColor = System.Drawing.Color.White
        Me.LabelC2Ev2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelC2Ev2.Location = New System.Drawing.Point(267, 199)
        Me.LabelC2Ev2.Name = "LabelC2Ev2"
        Me.LabelC2Ev2.Size = New System.Drawing.Size(22, 15)
        Me.LabelC2Ev2.TabIndex = 98
        Me.LabelC2Ev2.Text = "°C"
        Me.LabelC2Ev2.Visible = False
        '
        'LabelC1Ev2
        '
        Me.LabelC1Ev2.AutoSize = True
        Me.LabelC1Ev2.BackColor = System.Drawing.Color.White
        Me.LabelC1Ev2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelC1Ev2.Location = New System.Drawing.Point(267, 239)
        Me.LabelC1Ev2.Name = "LabelC1Ev2"
        Me.LabelC1Ev2.Size = New System.Drawing.Size(22, 15)
        Me.LabelC1Ev2.TabIndex = 97
        Me.LabelC1Ev2.Text = "°C"
        Me.LabelC1Ev2.Visible = False
        '
        'LabelC4Ev1
        '
        Me.LabelC4Ev1.AutoSize = True
        Me.LabelC4Ev1.BackColor = System.Drawing.Color.White
        Me.LabelC4Ev1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelC4Ev1.Location = New System.Drawing.Point(112, 129)
        Me.LabelC4Ev1.Name = "LabelC4Ev1"
        Me.LabelC4Ev1.Size = New System.Drawing.Size(22, 15)
        Me.LabelC4Ev1.TabIndex = 91
        Me.LabelC4Ev1.Text = "°C"
        Me.LabelC4Ev1.Visible = False
        '
        'LabelC3Ev1
        '
        Me.LabelC3Ev1.AutoSize = True
        Me.LabelC3Ev1.BackColor = System.Drawing.Color.White
        Me.LabelC3Ev1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelC3Ev1.Location = New System.Drawing.Point(112, 164)
        Me.LabelC3Ev1.Name = "LabelC3Ev1"
        Me.LabelC3Ev1.Size = New System.Drawing.Size(22, 15)
        Me.LabelC3Ev1.TabIndex = 90
        Me.LabelC3Ev1.Text = "°C"
        Me.LabelC3Ev1.Visible = False
        '
        'LabelC2Ev1
        '
        Me.LabelC2Ev1.AutoSize = True
        Me.LabelC2Ev1.BackColor = System.Drawing.Color.White
        Me.LabelC2Ev1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelC2Ev1.Location = New System.Drawing.Point(113, 199)
        Me.LabelC2Ev1.Name = "LabelC2Ev1"
        Me.LabelC2Ev1.Size = New System.Drawing.Size(22, 15)
        Me.LabelC2Ev1.TabIndex = 89
        Me.LabelC2Ev1.Text = "°C"
        Me.LabelC2Ev1.Visible = False
        '
        'LabelC1Ev1
        '
        Me.LabelC1Ev1.AutoSize = True
        Me.LabelC1Ev1.BackColor = System.Drawing.Color.White
        Me.LabelC1Ev1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelC1Ev1.Location = New System.Drawing.Point(112, 239)
        Me.LabelC1Ev1.Name = "LabelC1Ev1"
        Me.LabelC1Ev1.Size = New System.Drawing.Size(22, 15)
        Me.LabelC1Ev1.TabIndex = 88
        Me.LabelC1Ev1.Text = "°C"
        Me.LabelC1Ev1.Visible = False
        '
        'CheckLog
        '
        Me.CheckLog.AutoSize = True
        Me.CheckLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckLog.Location = New System.Drawing.Point(5, 313)
        Me.CheckLog.Name = "CheckLog"
        Me.CheckLog.Size = New System.Drawing.Size(175, 19)
        Me.CheckLog.TabIndex = 122
        Me.CheckLog.Text = "Log dei dati DISATTIVO"
        Me.CheckLog.UseVisualStyleBackColor = True
        Me.CheckLog.Visible = False
        '
        'LabelMexFile
        '
        Me.LabelMexFile.AutoEllipsis = True
        Me.LabelMexFile.AutoSize = True
        Me.LabelMexFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMexFile.Location = New System.Drawing.Point(3, 275)
        Me.LabelMexFile.Name = "LabelMexFile"
        Me.LabelMexFile.Size = New System.Drawing.Size(13, 12)
        Me.LabelMexFile.TabIndex = 148
        Me.LabelMexFile.Text = "    "
        Me.LabelMexFile.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelSignWL4
        '
        Me.LabelSignWL4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LabelSignWL4.AutoSize = True
        Me.LabelSignWL4.BackColor = System.Drawing.Color.White
        Me.LabelSignWL4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSignWL4.Location = New System.Drawing.Point(478, 73)
        Me.LabelSignWL4.Name = "LabelSignWL4"
        Me.LabelSignWL4.Size = New System.Drawing.Size(26, 13)
        Me.LabelSignWL4.TabIndex = 146
        Me.LabelSignWL4.Text = "WL"
        Me.LabelSignWL4.Visible = False
        '
        'PictureEvowl1
        '
        Me.PictureEvowl1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureEvowl1.Image = CType(resources.GetObject("PictureEvowl1.Image"), System.Drawing.Image)
        Me.PictureEvowl1.InitialImage = CType(resources.GetObject("PictureEvowl1.InitialImage"), System.Drawing.Image)
        Me.PictureEvowl1.Location = New System.Drawing.Point(5, 10)
        Me.PictureEvowl1.Name = "PictureEvowl1"
        Me.PictureEvowl1.Size = New System.Drawing.Size(141, 262)
        Me.PictureEvowl1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureEvowl1.TabIndex = 85
        Me.PictureEvowl1.TabStop = False
        Me.PictureEvowl1.Visible = False
        '
        'PictureEvowl2
        '
        Me.PictureEvowl2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureEvowl2.Image = CType(resources.GetObject("PictureEvowl2.Image"), System.Drawing.Image)
        Me.PictureEvowl2.InitialImage = CType(resources.GetObject("PictureEvowl2.InitialImage"), System.Drawing.Image)
        Me.PictureEvowl2.Location = New System.Drawing.Point(160, 10)
        Me.PictureEvowl2.Name = "PictureEvowl2"
        Me.PictureEvowl2.Size = New System.Drawing.Size(141, 262)
        Me.PictureEvowl2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureEvowl2.TabIndex = 101
        Me.PictureEvowl2.TabStop = False
        Me.PictureEvowl2.Visible = False
        '
        'PictureEvowl3
        '
        Me.PictureEvowl3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureEvowl3.Image = CType(resources.GetObject("PictureEvowl3.Image"), System.Drawing.Image)
        Me.PictureEvowl3.InitialImage = CType(resources.GetObject("PictureEvowl3.InitialImage"), System.Drawing.Image)
        Me.PictureEvowl3.Location = New System.Drawing.Point(315, 10)
        Me.PictureEvowl3.Name = "PictureEvowl3"
        Me.PictureEvowl3.Size = New System.Drawing.Size(141, 262)
        Me.PictureEvowl3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureEvowl3.TabIndex = 120
        Me.PictureEvowl3.TabStop = False
        Me.PictureEvowl3.Visible = False
        '
        'PictureEvowl4
        '
        Me.PictureEvowl4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureEvowl4.Image = CType(resources.GetObject("PictureEvowl4.Image"), System.Drawing.Image)
        Me.PictureEvowl4.InitialImage = CType(resources.GetObject("PictureEvowl4.InitialImage"), System.Drawing.Image)
        Me.PictureEvowl4.Location = New System.Drawing.Point(470, 10)
        Me.PictureEvowl4.Name = "PictureEvowl4"
        Me.PictureEvowl4.Size = New System.Drawing.Size(141, 262)
        Me.PictureEvowl4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureEvowl4.TabIndex = 121
        Me.PictureEvowl4.TabStop = False
        Me.PictureEvowl4.Visible = False
        '
        'Tab3
        '
        Me.Tab3.Controls.Add(Me.GraficoNoise)
        Me.Tab3.Controls.Add(Me.LabelReadNoise)
        Me.Tab3.Controls.Add(Me.LabelmV)
        Me.Tab3.Controls.Add(Me.LabelMexrumore)
        Me.Tab3.Location = New System.Drawing.Point(4, 29)
        Me.Tab3.Name = "Tab3"
        Me.Tab3.Padding = New System.Windows.Forms.Padding(3)
        Me.Tab3.Size = New System.Drawing.Size(766, 395)
        Me.Tab3.TabIndex = 2
        Me.Tab3.Text = "Noise"
        Me.Tab3.UseVisualStyleBackColor = True
        '
        'GraficoNoise
        '
        ChartArea5.Area3DStyle.Inclination = 5
        ChartArea5.Area3DStyle.IsRightAngleAxes = False
        ChartArea5.Area3DStyle.LightStyle = System.Windows.Forms.DataVisualization.Charting.LightStyle.Realistic
        ChartArea5.AxisX.Interval = 4.0R
        ChartArea5.AxisX.Maximum = 60.0R
        ChartArea5.AxisX.ScaleView.SmallScrollMinSize = 0.0R
        ChartArea5.AxisX.Title = "Time (s)"
        ChartArea5.AxisY.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea5.AxisY.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Number
        ChartArea5.AxisY.Title = "Noise (mV)"
        ChartArea5.CursorX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Seconds
        ChartArea5.Name = "ChartArea1"
        Me.GraficoNoise.ChartAreas.Add(ChartArea5)
        Legend5.Name = "Legend1"
        Me.GraficoNoise.Legends.Add(Legend5)
        Me.GraficoNoise.Location = New System.Drawing.Point(6, 72)
        Me.GraficoNoise.Name = "GraficoNoise"
        Series5.BorderWidth = 3
        Series5.ChartArea = "ChartArea1"
        Series5.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series5.Legend = "Legend1"
        Series5.Name = "Noise"
        Series5.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Time
        Me.GraficoNoise.Series.Add(Series5)
        Me.GraficoNoise.Size = New System.Drawing.Size(610, 260)
        Me.GraficoNoise.TabIndex = 4
        Me.GraficoNoise.Text = "Chart1"
        '
        'LabelReadNoise
        '
        Me.LabelReadNoise.BackColor = System.Drawing.Color.Black
        Me.LabelReadNoise.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelReadNoise.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelReadNoise.ForeColor = System.Drawing.Color.White
        Me.LabelReadNoise.Location = New System.Drawing.Point(258, 29)
        Me.LabelReadNoise.Name = "LabelReadNoise"
        Me.LabelReadNoise.Size = New System.Drawing.Size(73, 27)
        Me.LabelReadNoise.TabIndex = 4
        Me.LabelReadNoise.Text = "2000"
        Me.LabelReadNoise.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelmV
        '
        Me.LabelmV.AutoSize = True
        Me.LabelmV.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelmV.Location = New System.Drawing.Point(337, 35)
        Me.LabelmV.Name = "LabelmV"
        Me.LabelmV.Size = New System.Drawing.Size(35, 20)
        Me.LabelmV.TabIndex = 3
        Me.LabelmV.Text = "mV"
        '
        'LabelMexrumore
        '
        Me.LabelMexrumore.AutoSize = True
        Me.LabelMexrumore.Location = New System.Drawing.Point(441, 40)
        Me.LabelMexrumore.Name = "LabelMexrumore"
        Me.LabelMexrumore.Size = New System.Drawing.Size(0, 20)
        Me.LabelMexrumore.TabIndex = 2
        '
        'BoxFunzioni
        '
        Me.BoxFunzioni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BoxFunzioni.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.BoxFunzioni.Controls.Add(Me.BoxStrumenti)
        Me.BoxFunzioni.Controls.Add(Me.BoxOpzioni)
        Me.BoxFunzioni.Controls.Add(Me.BoxTrasmettitore)
        Me.BoxFunzioni.Location = New System.Drawing.Point(-1, 0)
        Me.BoxFunzioni.Name = "BoxFunzioni"
        Me.BoxFunzioni.Size = New System.Drawing.Size(796, 95)
        Me.BoxFunzioni.TabIndex = 73
        Me.BoxFunzioni.TabStop = False
        '
        'BoxStrumenti
        '
        Me.BoxStrumenti.Controls.Add(Me.btnOnline)
        Me.BoxStrumenti.Controls.Add(Me.btnAggusb)
        Me.BoxStrumenti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoxStrumenti.Location = New System.Drawing.Point(454, 7)
        Me.BoxStrumenti.Name = "BoxStrumenti"
        Me.BoxStrumenti.Size = New System.Drawing.Size(161, 81)
        Me.BoxStrumenti.TabIndex = 4
        Me.BoxStrumenti.TabStop = False
        Me.BoxStrumenti.Text = "Strumenti"
        '
        'btnOnline
        '
        Me.btnOnline.Image = CType(resources.GetObject("btnOnline.Image"), System.Drawing.Image)
        Me.btnOnline.Location = New System.Drawing.Point(87, 21)
        Me.btnOnline.Name = "btnOnline"
        Me.btnOnline.Size = New System.Drawing.Size(60, 50)
        Me.btnOnline.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnOnline.TabIndex = 13
        Me.btnOnline.TabStop = False
        '
        'btnAggusb
        '
        Me.btnAggusb.Image = CType(resources.GetObject("btnAggusb.Image"), System.Drawing.Image)
        Me.btnAggusb.Location = New System.Drawing.Point(10, 19)
        Me.btnAggusb.Name = "btnAggusb"
        Me.btnAggusb.Size = New System.Drawing.Size(50, 56)
        Me.btnAggusb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnAggusb.TabIndex = 13
        Me.btnAggusb.TabStop = False
        '
        'BoxOpzioni
        '
        Me.BoxOpzioni.Controls.Add(Me.lbllingua)
        Me.BoxOpzioni.Controls.Add(Me.lblunit)
        Me.BoxOpzioni.Controls.Add(Me.cmbLingua)
        Me.BoxOpzioni.Controls.Add(Me.cmbunit)
        Me.BoxOpzioni.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoxOpzioni.Location = New System.Drawing.Point(175, 8)
        Me.BoxOpzioni.Name = "BoxOpzioni"
        Me.BoxOpzioni.Size = New System.Drawing.Size(260, 81)
        Me.BoxOpzioni.TabIndex = 3
        Me.BoxOpzioni.TabStop = False
        Me.BoxOpzioni.Text = "Opzioni"
        '
        'lbllingua
        '
        Me.lbllingua.AutoSize = True
        Me.lbllingua.Location = New System.Drawing.Point(53, 53)
        Me.lbllingua.Name = "lbllingua"
        Me.lbllingua.Size = New System.Drawing.Size(48, 16)
        Me.lbllingua.TabIndex = 3
        Me.lbllingua.Text = "Lingua"
        '
        'lblunit
        '
        Me.lblunit.AutoSize = True
        Me.lblunit.Enabled = False
        Me.lblunit.Location = New System.Drawing.Point(8, 19)
        Me.lblunit.Name = "lblunit"
        Me.lblunit.Size = New System.Drawing.Size(120, 16)
        Me.lblunit.TabIndex = 2
        Me.lblunit.Text = "Unità Temperatura"
        '
        'cmbLingua
        '
        Me.cmbLingua.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLingua.FormattingEnabled = True
        Me.cmbLingua.Items.AddRange(New Object() {"Italiano", "Inglese"})
        Me.cmbLingua.Location = New System.Drawing.Point(139, 49)
        Me.cmbLingua.Name = "cmbLingua"
        Me.cmbLingua.Size = New System.Drawing.Size(107, 24)
        Me.cmbLingua.TabIndex = 1
        '
        'cmbunit
        '
        Me.cmbunit.BackColor = System.Drawing.Color.White
        Me.cmbunit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbunit.Enabled = False
        Me.cmbunit.FormattingEnabled = True
        Me.cmbunit.Items.AddRange(New Object() {"°C", "°F", "K"})
        Me.cmbunit.Location = New System.Drawing.Point(139, 16)
        Me.cmbunit.Name = "cmbunit"
        Me.cmbunit.Size = New System.Drawing.Size(107, 24)
        Me.cmbunit.TabIndex = 0
        '
        'BoxTrasmettitore
        '
        Me.BoxTrasmettitore.Controls.Add(Me.lblscrivi)
        Me.BoxTrasmettitore.Controls.Add(Me.btnLeggi)
        Me.BoxTrasmettitore.Controls.Add(Me.lblLeggi)
        Me.BoxTrasmettitore.Controls.Add(Me.bntScrivi)
        Me.BoxTrasmettitore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BoxTrasmettitore.Location = New System.Drawing.Point(15, 8)
        Me.BoxTrasmettitore.Name = "BoxTrasmettitore"
        Me.BoxTrasmettitore.Size = New System.Drawing.Size(144, 81)
        Me.BoxTrasmettitore.TabIndex = 2
        Me.BoxTrasmettitore.TabStop = False
        Me.BoxTrasmettitore.Text = "Trasmettitore"
        '
        'lblscrivi
        '
        Me.lblscrivi.AutoSize = True
        Me.lblscrivi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblscrivi.Location = New System.Drawing.Point(88, 63)
        Me.lblscrivi.Name = "lblscrivi"
        Me.lblscrivi.Size = New System.Drawing.Size(33, 13)
        Me.lblscrivi.TabIndex = 19
        Me.lblscrivi.Text = "Scrivi"
        '
        'btnLeggi
        '
        Me.btnLeggi.Image = CType(resources.GetObject("btnLeggi.Image"), System.Drawing.Image)
        Me.btnLeggi.Location = New System.Drawing.Point(19, 19)
        Me.btnLeggi.Name = "btnLeggi"
        Me.btnLeggi.Size = New System.Drawing.Size(40, 40)
        Me.btnLeggi.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.btnLeggi.TabIndex = 11
        Me.btnLeggi.TabStop = False
        '
        'lblLeggi
        '
        Me.lblLeggi.AutoSize = True
        Me.lblLeggi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeggi.Location = New System.Drawing.Point(22, 63)
        Me.lblLeggi.Name = "lblLeggi"
        Me.lblLeggi.Size = New System.Drawing.Size(33, 13)
        Me.lblLeggi.TabIndex = 18
        Me.lblLeggi.Text = "Leggi"
        '
        'bntScrivi
        '
        Me.bntScrivi.Image = CType(resources.GetObject("bntScrivi.Image"), System.Drawing.Image)
        Me.bntScrivi.Location = New System.Drawing.Point(84, 19)
        Me.bntScrivi.Name = "bntScrivi"
        Me.bntScrivi.Size = New System.Drawing.Size(40, 40)
        Me.bntScrivi.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bntScrivi.TabIndex = 12
        Me.bntScrivi.TabStop = False
        '
        'frmEvoWL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(792, 537)
        Me.Controls.Add(Me.BoxFunzioni)
        Me.Controls.Add(Me.Tab)
        Me.Name = "frmEvoWL"
        Me.Text = "frmEvoWL"
        Me.Tab.ResumeLayout(False)
        Me.Tab1.ResumeLayout(False)
        Me.Tab1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Tab2.ResumeLayout(False)
        Me.Tab2.PerformLayout()
        CType(Me.PictureEvowl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEvowl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEvowl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEvowl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tab3.ResumeLayout(False)
        Me.Tab3.PerformLayout()
        CType(Me.GraficoNoise, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BoxFunzioni.ResumeLayout(False)
        Me.BoxStrumenti.ResumeLayout(False)
        CType(Me.btnOnline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnAggusb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BoxOpzioni.ResumeLayout(False)
        Me.BoxOpzioni.PerformLayout()
        Me.BoxTrasmettitore.ResumeLayout(False)
        Me.BoxTrasmettitore.PerformLayout()
        CType(Me.btnLeggi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bntScrivi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
