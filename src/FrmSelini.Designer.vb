<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSelini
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LblSelini = New System.Windows.Forms.Label()
        Me.BtnEvoWL = New System.Windows.Forms.Button()
        Me.BtnEvominiSer = New System.Windows.Forms.Button()
        Me.BtnM12TXLeggi = New System.Windows.Forms.Button()
        Me.BtnM12TXNuovo = New System.Windows.Forms.Button()
        Me.BtnIcFlow = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LblSelini
        '
        Me.LblSelini.AutoSize = True
        Me.LblSelini.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LblSelini.Location = New System.Drawing.Point(40, 30)
        Me.LblSelini.Name = "LblSelini"
        Me.LblSelini.Text = "Selezionare il dispositivo"
        '
        'BtnEvoWL
        '
        Me.BtnEvoWL.Location = New System.Drawing.Point(40, 80)
        Me.BtnEvoWL.Name = "BtnEvoWL"
        Me.BtnEvoWL.Size = New System.Drawing.Size(160, 60)
        Me.BtnEvoWL.TabIndex = 3
        Me.BtnEvoWL.Text = "EvoWL"
        Me.BtnEvoWL.UseVisualStyleBackColor = True
        '
        'BtnEvominiSer
        '
        Me.BtnEvominiSer.Location = New System.Drawing.Point(220, 80)
        Me.BtnEvominiSer.Name = "BtnEvominiSer"
        Me.BtnEvominiSer.Size = New System.Drawing.Size(160, 60)
        Me.BtnEvominiSer.TabIndex = 4
        Me.BtnEvominiSer.Text = "EvominiSer"
        Me.BtnEvominiSer.UseVisualStyleBackColor = True
        'BtnM12TXLeggi
        '
        Me.BtnM12TXLeggi.Location = New System.Drawing.Point(40, 160)
        Me.BtnM12TXLeggi.Name = "BtnM12TXLeggi"
        Me.BtnM12TXLeggi.Size = New System.Drawing.Size(160, 60)
        Me.BtnM12TXLeggi.TabIndex = 5
        Me.BtnM12TXLeggi.Text = "M12TX - Leggi"
        Me.BtnM12TXLeggi.UseVisualStyleBackColor = True
        '
        'BtnM12TXNuovo
        '
        Me.BtnM12TXNuovo.Location = New System.Drawing.Point(220, 160)
        Me.BtnM12TXNuovo.Name = "BtnM12TXNuovo"
        Me.BtnM12TXNuovo.Size = New System.Drawing.Size(160, 60)
        Me.BtnM12TXNuovo.TabIndex = 6
        Me.BtnM12TXNuovo.Text = "M12TX - Nuovo progetto"
        Me.BtnM12TXNuovo.UseVisualStyleBackColor = True
        'BtnIcFlow
        '
        Me.BtnIcFlow.Location = New System.Drawing.Point(400, 80)
        Me.BtnIcFlow.Name = "BtnIcFlow"
        Me.BtnIcFlow.Size = New System.Drawing.Size(160, 60)
        Me.BtnIcFlow.TabIndex = 7
        Me.BtnIcFlow.Text = "IcFlow"
        Me.BtnIcFlow.UseVisualStyleBackColor = True
        '
        'FrmSelini
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.ControlBox = False
        Me.Controls.Add(Me.LblSelini)
        Me.Controls.Add(Me.BtnEvoWL)
        Me.Controls.Add(Me.BtnEvominiSer)
        Me.Controls.Add(Me.BtnM12TXLeggi)
        Me.Controls.Add(Me.BtnM12TXNuovo)
        Me.Controls.Add(Me.BtnIcFlow)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmSelini"
        Me.Text = "Selezione iniziale"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LblSelini As System.Windows.Forms.Label
    Friend WithEvents BtnEvoWL As System.Windows.Forms.Button
    Friend WithEvents BtnEvominiSer As System.Windows.Forms.Button
    Friend WithEvents BtnM12TXLeggi As System.Windows.Forms.Button
    Friend WithEvents BtnM12TXNuovo As System.Windows.Forms.Button
    Friend WithEvents BtnIcFlow As System.Windows.Forms.Button
End Class
