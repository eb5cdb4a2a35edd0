<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmpswBoot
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmpswBoot))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Txtpswboot = New System.Windows.Forms.TextBox()
        Me.Btnsbloccaboot = New System.Windows.Forms.Button()
        Me.Btncancbootpsw = New System.Windows.Forms.Button()
        Me.Lblmex = New System.Windows.Forms.Label()
        Me.Lblbootonmex = New System.Windows.Forms.Label()
        Me.TmrBoot = New System.Windows.Forms.Timer(Me.components)
        Me.LedGoffboot = New System.Windows.Forms.PictureBox()
        Me.LedGONboot = New System.Windows.Forms.PictureBox()
        CType(Me.LedGoffboot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedGONboot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(35, 284)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Password"
        '
        'Txtpswboot
        '
        Me.Txtpswboot.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Txtpswboot.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txtpswboot.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txtpswboot.Location = New System.Drawing.Point(135, 282)
        Me.Txtpswboot.Name = "Txtpswboot"
        Me.Txtpswboot.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Txtpswboot.Size = New System.Drawing.Size(173, 26)
        Me.Txtpswboot.TabIndex = 0
        Me.Txtpswboot.UseSystemPasswordChar = True
        '
        'Btnsbloccaboot
        '
        Me.Btnsbloccaboot.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Btnsbloccaboot.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btnsbloccaboot.Enabled = False
        Me.Btnsbloccaboot.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btnsbloccaboot.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btnsbloccaboot.Location = New System.Drawing.Point(326, 265)
        Me.Btnsbloccaboot.Name = "Btnsbloccaboot"
        Me.Btnsbloccaboot.Size = New System.Drawing.Size(76, 59)
        Me.Btnsbloccaboot.TabIndex = 3
        Me.Btnsbloccaboot.Text = "OK"
        Me.Btnsbloccaboot.UseVisualStyleBackColor = False
        '
        'Btncancbootpsw
        '
        Me.Btncancbootpsw.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Btncancbootpsw.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btncancbootpsw.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Btncancbootpsw.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Btncancbootpsw.Location = New System.Drawing.Point(326, 282)
        Me.Btncancbootpsw.Name = "Btncancbootpsw"
        Me.Btncancbootpsw.Size = New System.Drawing.Size(95, 26)
        Me.Btncancbootpsw.TabIndex = 4
        Me.Btncancbootpsw.Text = "Stop Boot"
        Me.Btncancbootpsw.UseVisualStyleBackColor = False
        Me.Btncancbootpsw.Visible = False
        '
        'Lblmex
        '
        Me.Lblmex.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmex.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Lblmex.Location = New System.Drawing.Point(9, 17)
        Me.Lblmex.Name = "Lblmex"
        Me.Lblmex.Size = New System.Drawing.Size(424, 86)
        Me.Lblmex.TabIndex = 5
        Me.Lblmex.Text = "NON eseguire l'aggiornametno FW con i dispositivi in rete: DEVE ESSERE CONNESSO U" & _
            "N SOLO DISPOSITIVO!"
        Me.Lblmex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lblbootonmex
        '
        Me.Lblbootonmex.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblbootonmex.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lblbootonmex.Location = New System.Drawing.Point(25, 112)
        Me.Lblbootonmex.Name = "Lblbootonmex"
        Me.Lblbootonmex.Size = New System.Drawing.Size(393, 131)
        Me.Lblbootonmex.TabIndex = 58
        Me.Lblbootonmex.Text = resources.GetString("Lblbootonmex.Text")
        Me.Lblbootonmex.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TmrBoot
        '
        Me.TmrBoot.Interval = 200
        '
        'LedGoffboot
        '
        Me.LedGoffboot.Image = CType(resources.GetObject("LedGoffboot.Image"), System.Drawing.Image)
        Me.LedGoffboot.Location = New System.Drawing.Point(386, 246)
        Me.LedGoffboot.Name = "LedGoffboot"
        Me.LedGoffboot.Size = New System.Drawing.Size(35, 36)
        Me.LedGoffboot.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LedGoffboot.TabIndex = 60
        Me.LedGoffboot.TabStop = False
        Me.LedGoffboot.Visible = False
        '
        'LedGONboot
        '
        Me.LedGONboot.Image = CType(resources.GetObject("LedGONboot.Image"), System.Drawing.Image)
        Me.LedGONboot.Location = New System.Drawing.Point(386, 246)
        Me.LedGONboot.Name = "LedGONboot"
        Me.LedGONboot.Size = New System.Drawing.Size(36, 36)
        Me.LedGONboot.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LedGONboot.TabIndex = 59
        Me.LedGONboot.TabStop = False
        Me.LedGONboot.Visible = False
        '
        'FrmpswBoot
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(443, 347)
        Me.Controls.Add(Me.LedGoffboot)
        Me.Controls.Add(Me.LedGONboot)
        Me.Controls.Add(Me.Lblbootonmex)
        Me.Controls.Add(Me.Lblmex)
        Me.Controls.Add(Me.Btncancbootpsw)
        Me.Controls.Add(Me.Btnsbloccaboot)
        Me.Controls.Add(Me.Txtpswboot)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmpswBoot"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = PublicVar.MsgboxTitle
        CType(Me.LedGoffboot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedGONboot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Btncancbootpsw As System.Windows.Forms.Button
    Friend WithEvents Btnsbloccaboot As System.Windows.Forms.Button
    Friend WithEvents Txtpswboot As System.Windows.Forms.TextBox
    Friend WithEvents Lblmex As System.Windows.Forms.Label
    Friend WithEvents Lblbootonmex As System.Windows.Forms.Label
    Friend WithEvents TmrBoot As System.Windows.Forms.Timer
    Friend WithEvents LedGoffboot As System.Windows.Forms.PictureBox
    Friend WithEvents LedGONboot As System.Windows.Forms.PictureBox
End Class
