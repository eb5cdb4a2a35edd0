<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmdefaultCOM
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
    'Non modificarla nell'editor del codice sorgente.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmdefaultCOM))
        Me.GrbEvmserdefault = New System.Windows.Forms.GroupBox()
        Me.BtnstopBoot = New System.Windows.Forms.Button()
        Me.BtnDefault2 = New System.Windows.Forms.Button()
        Me.BtnDefault1 = New System.Windows.Forms.Button()
        Me.lblAvvisodefault = New System.Windows.Forms.Label()
        Me.btnDeviceReset = New System.Windows.Forms.Button()
        Me.Lbltitolodefault = New System.Windows.Forms.Label()
        Me.LbldefaultcomAttiva = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBoxAttenzione = New System.Windows.Forms.PictureBox()
        Me.Grbpsw = New System.Windows.Forms.GroupBox()
        Me.btnoutdefoult = New System.Windows.Forms.Button()
        Me.Btnsbloccaboot = New System.Windows.Forms.Button()
        Me.Txtpswboot = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Btn2outdefoult = New System.Windows.Forms.Button()
        Me.TmrfastbootFactory = New System.Windows.Forms.Timer(Me.components)
        Me.LedGoffboot = New System.Windows.Forms.PictureBox()
        Me.LedGONboot = New System.Windows.Forms.PictureBox()
        Me.GrbEvmserdefault.SuspendLayout()
        CType(Me.PictureBoxAttenzione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Grbpsw.SuspendLayout()
        CType(Me.LedGoffboot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedGONboot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GrbEvmserdefault
        '
        Me.GrbEvmserdefault.Controls.Add(Me.BtnstopBoot)
        Me.GrbEvmserdefault.Controls.Add(Me.BtnDefault2)
        Me.GrbEvmserdefault.Controls.Add(Me.BtnDefault1)
        Me.GrbEvmserdefault.Controls.Add(Me.lblAvvisodefault)
        Me.GrbEvmserdefault.Controls.Add(Me.btnDeviceReset)
        Me.GrbEvmserdefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrbEvmserdefault.Location = New System.Drawing.Point(12, 89)
        Me.GrbEvmserdefault.Name = "GrbEvmserdefault"
        Me.GrbEvmserdefault.Size = New System.Drawing.Size(672, 216)
        Me.GrbEvmserdefault.TabIndex = 13
        Me.GrbEvmserdefault.TabStop = False
        Me.GrbEvmserdefault.Visible = False
        '
        'BtnstopBoot
        '
        Me.BtnstopBoot.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BtnstopBoot.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BtnstopBoot.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnstopBoot.ForeColor = System.Drawing.SystemColors.ControlText
        Me.BtnstopBoot.Location = New System.Drawing.Point(541, 177)
        Me.BtnstopBoot.Name = "BtnstopBoot"
        Me.BtnstopBoot.Size = New System.Drawing.Size(125, 33)
        Me.BtnstopBoot.TabIndex = 3
        Me.BtnstopBoot.Text = "Stop default"
        Me.BtnstopBoot.UseVisualStyleBackColor = False
        Me.BtnstopBoot.Visible = False
        '
        'BtnDefault2
        '
        Me.BtnDefault2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BtnDefault2.Location = New System.Drawing.Point(354, 87)
        Me.BtnDefault2.Name = "BtnDefault2"
        Me.BtnDefault2.Size = New System.Drawing.Size(233, 41)
        Me.BtnDefault2.TabIndex = 1
        Me.BtnDefault2.Text = "Imposta 9600, N 8, 1 #247"
        Me.BtnDefault2.UseVisualStyleBackColor = False
        '
        'BtnDefault1
        '
        Me.BtnDefault1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.BtnDefault1.Location = New System.Drawing.Point(79, 87)
        Me.BtnDefault1.Name = "BtnDefault1"
        Me.BtnDefault1.Size = New System.Drawing.Size(232, 41)
        Me.BtnDefault1.TabIndex = 0
        Me.BtnDefault1.Text = "Imposta 9600, N 8, 1"
        Me.BtnDefault1.UseVisualStyleBackColor = False
        '
        'lblAvvisodefault
        '
        Me.lblAvvisodefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.lblAvvisodefault.Location = New System.Drawing.Point(7, 16)
        Me.lblAvvisodefault.Name = "lblAvvisodefault"
        Me.lblAvvisodefault.Size = New System.Drawing.Size(659, 58)
        Me.lblAvvisodefault.TabIndex = 5
        Me.lblAvvisodefault.Text = "Selezionare l’opzione desiderata e connettere il dispositivo al EVOPLATFORMSET. S" & _
    "connettere/connettere più volte il dispositivo se il default non viene eseguito" & _
    "."
        Me.lblAvvisodefault.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDeviceReset
        '
        Me.btnDeviceReset.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnDeviceReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeviceReset.Location = New System.Drawing.Point(240, 150)
        Me.btnDeviceReset.Name = "btnDeviceReset"
        Me.btnDeviceReset.Size = New System.Drawing.Size(183, 60)
        Me.btnDeviceReset.TabIndex = 2
        Me.btnDeviceReset.Text = "Imposta valori di default"
        Me.btnDeviceReset.UseVisualStyleBackColor = False
        '
        'Lbltitolodefault
        '
        Me.Lbltitolodefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lbltitolodefault.Location = New System.Drawing.Point(80, 15)
        Me.Lbltitolodefault.Name = "Lbltitolodefault"
        Me.Lbltitolodefault.Size = New System.Drawing.Size(603, 54)
        Me.Lbltitolodefault.TabIndex = 6
        Me.Lbltitolodefault.Text = "ATTENZIONE! Queste operazioni imposta i parametri di fabbrica. COLLEGARE UN SOLO " & _
    "DISPOSITIVO SULLA RETE"
        Me.Lbltitolodefault.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LbldefaultcomAttiva
        '
        Me.LbldefaultcomAttiva.AutoSize = True
        Me.LbldefaultcomAttiva.Location = New System.Drawing.Point(16, 327)
        Me.LbldefaultcomAttiva.Name = "LbldefaultcomAttiva"
        Me.LbldefaultcomAttiva.Size = New System.Drawing.Size(149, 13)
        Me.LbldefaultcomAttiva.TabIndex = 14
        Me.LbldefaultcomAttiva.Text = "Porta di comunicazione attiva:"
        Me.LbldefaultcomAttiva.Visible = False
        '
        'PictureBoxAttenzione
        '
        Me.PictureBoxAttenzione.Image = CType(resources.GetObject("PictureBoxAttenzione.Image"), System.Drawing.Image)
        Me.PictureBoxAttenzione.Location = New System.Drawing.Point(11, 14)
        Me.PictureBoxAttenzione.Name = "PictureBoxAttenzione"
        Me.PictureBoxAttenzione.Size = New System.Drawing.Size(73, 61)
        Me.PictureBoxAttenzione.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxAttenzione.TabIndex = 17
        Me.PictureBoxAttenzione.TabStop = False
        '
        'Grbpsw
        '
        Me.Grbpsw.Controls.Add(Me.btnoutdefoult)
        Me.Grbpsw.Controls.Add(Me.Btnsbloccaboot)
        Me.Grbpsw.Controls.Add(Me.Txtpswboot)
        Me.Grbpsw.Controls.Add(Me.Label1)
        Me.Grbpsw.Location = New System.Drawing.Point(51, 89)
        Me.Grbpsw.Name = "Grbpsw"
        Me.Grbpsw.Size = New System.Drawing.Size(591, 184)
        Me.Grbpsw.TabIndex = 19
        Me.Grbpsw.TabStop = False
        '
        'btnoutdefoult
        '
        Me.btnoutdefoult.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnoutdefoult.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnoutdefoult.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnoutdefoult.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnoutdefoult.Location = New System.Drawing.Point(509, 165)
        Me.btnoutdefoult.Name = "btnoutdefoult"
        Me.btnoutdefoult.Size = New System.Drawing.Size(76, 33)
        Me.btnoutdefoult.TabIndex = 2
        Me.btnoutdefoult.Text = "Esci"
        Me.btnoutdefoult.UseVisualStyleBackColor = False
        Me.btnoutdefoult.Visible = False
        '
        'Btnsbloccaboot
        '
        Me.Btnsbloccaboot.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Btnsbloccaboot.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btnsbloccaboot.Enabled = False
        Me.Btnsbloccaboot.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnsbloccaboot.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btnsbloccaboot.Location = New System.Drawing.Point(414, 53)
        Me.Btnsbloccaboot.Name = "Btnsbloccaboot"
        Me.Btnsbloccaboot.Size = New System.Drawing.Size(76, 59)
        Me.Btnsbloccaboot.TabIndex = 1
        Me.Btnsbloccaboot.Text = "OK"
        Me.Btnsbloccaboot.UseVisualStyleBackColor = False
        '
        'Txtpswboot
        '
        Me.Txtpswboot.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Txtpswboot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtpswboot.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtpswboot.Location = New System.Drawing.Point(211, 72)
        Me.Txtpswboot.Name = "Txtpswboot"
        Me.Txtpswboot.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Txtpswboot.Size = New System.Drawing.Size(173, 26)
        Me.Txtpswboot.TabIndex = 0
        Me.Txtpswboot.UseSystemPasswordChar = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(95, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Password"
        '
        'Btn2outdefoult
        '
        Me.Btn2outdefoult.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Btn2outdefoult.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn2outdefoult.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btn2outdefoult.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btn2outdefoult.Location = New System.Drawing.Point(602, 311)
        Me.Btn2outdefoult.Name = "Btn2outdefoult"
        Me.Btn2outdefoult.Size = New System.Drawing.Size(76, 33)
        Me.Btn2outdefoult.TabIndex = 4
        Me.Btn2outdefoult.Text = "Esci"
        Me.Btn2outdefoult.UseVisualStyleBackColor = False
        '
        'TmrfastbootFactory
        '
        Me.TmrfastbootFactory.Interval = 200
        '
        'LedGoffboot
        '
        Me.LedGoffboot.Image = CType(resources.GetObject("LedGoffboot.Image"), System.Drawing.Image)
        Me.LedGoffboot.Location = New System.Drawing.Point(549, 308)
        Me.LedGoffboot.Name = "LedGoffboot"
        Me.LedGoffboot.Size = New System.Drawing.Size(35, 36)
        Me.LedGoffboot.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LedGoffboot.TabIndex = 62
        Me.LedGoffboot.TabStop = False
        Me.LedGoffboot.Visible = False
        '
        'LedGONboot
        '
        Me.LedGONboot.Image = CType(resources.GetObject("LedGONboot.Image"), System.Drawing.Image)
        Me.LedGONboot.Location = New System.Drawing.Point(549, 308)
        Me.LedGONboot.Name = "LedGONboot"
        Me.LedGONboot.Size = New System.Drawing.Size(36, 36)
        Me.LedGONboot.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LedGONboot.TabIndex = 61
        Me.LedGONboot.TabStop = False
        Me.LedGONboot.Visible = False
        '
        'FrmdefaultCOM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(693, 353)
        Me.ControlBox = False
        Me.Controls.Add(Me.LedGoffboot)
        Me.Controls.Add(Me.LedGONboot)
        Me.Controls.Add(Me.Btn2outdefoult)
        Me.Controls.Add(Me.GrbEvmserdefault)
        Me.Controls.Add(Me.Grbpsw)
        Me.Controls.Add(Me.PictureBoxAttenzione)
        Me.Controls.Add(Me.LbldefaultcomAttiva)
        Me.Controls.Add(Me.Lbltitolodefault)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmdefaultCOM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = PublicVar.MsgboxTitle
        Me.GrbEvmserdefault.ResumeLayout(False)
        CType(Me.PictureBoxAttenzione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Grbpsw.ResumeLayout(False)
        Me.Grbpsw.PerformLayout()
        CType(Me.LedGoffboot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedGONboot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GrbEvmserdefault As System.Windows.Forms.GroupBox
    Friend WithEvents BtnDefault2 As System.Windows.Forms.Button
    Friend WithEvents BtnDefault1 As System.Windows.Forms.Button
    Friend WithEvents lblAvvisodefault As System.Windows.Forms.Label
    Friend WithEvents Lbltitolodefault As System.Windows.Forms.Label
    Friend WithEvents LbldefaultcomAttiva As System.Windows.Forms.Label
    Friend WithEvents btnDeviceReset As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents PictureBoxAttenzione As System.Windows.Forms.PictureBox
    Friend WithEvents Grbpsw As System.Windows.Forms.GroupBox
    Friend WithEvents Btnsbloccaboot As System.Windows.Forms.Button
    Friend WithEvents Txtpswboot As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnoutdefoult As System.Windows.Forms.Button
    Friend WithEvents Btn2outdefoult As System.Windows.Forms.Button
    Friend WithEvents TmrfastbootFactory As System.Windows.Forms.Timer
    Friend WithEvents LedGoffboot As System.Windows.Forms.PictureBox
    Friend WithEvents LedGONboot As System.Windows.Forms.PictureBox
    Friend WithEvents BtnstopBoot As System.Windows.Forms.Button
End Class
