<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGraficoIcf
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGraficoIcf))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Lblpath = New System.Windows.Forms.Label()
        Me.Lblmexsystegraph = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LedOff = New System.Windows.Forms.PictureBox()
        Me.BtnStartIcfgraph = New System.Windows.Forms.Button()
        Me.LedOn = New System.Windows.Forms.PictureBox()
        Me.ChkLog = New System.Windows.Forms.CheckBox()
        Me.GrbIcfGraph = New System.Windows.Forms.GroupBox()
        Me.lblVal = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LblsystgraphIcf = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.LblunitVal = New System.Windows.Forms.Label()
        Me.TxtVal = New System.Windows.Forms.TextBox()
        Me.TxtTemp = New System.Windows.Forms.TextBox()
        Me.Lblgradigraph = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.MenùToolStripgraficoIcf = New System.Windows.Forms.ToolStripMenuItem()
        Me.CaricaDatiToolStripIcf = New System.Windows.Forms.ToolStripMenuItem()
        Me.Tmrgraph = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.LedOff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LedOn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrbIcfGraph.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lblpath
        '
        Me.Lblpath.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lblpath.AutoSize = True
        Me.Lblpath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblpath.Location = New System.Drawing.Point(188, 386)
        Me.Lblpath.Name = "Lblpath"
        Me.Lblpath.Size = New System.Drawing.Size(10, 13)
        Me.Lblpath.TabIndex = 64
        Me.Lblpath.Text = "-"
        '
        'Lblmexsystegraph
        '
        Me.Lblmexsystegraph.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Lblmexsystegraph.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblmexsystegraph.Location = New System.Drawing.Point(12, 405)
        Me.Lblmexsystegraph.Name = "Lblmexsystegraph"
        Me.Lblmexsystegraph.Size = New System.Drawing.Size(583, 46)
        Me.Lblmexsystegraph.TabIndex = 63
        Me.Lblmexsystegraph.Text = "-"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(744, 371)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 16)
        Me.Label3.TabIndex = 57
        Me.Label3.Text = "(s)"
        '
        'LedOff
        '
        Me.LedOff.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LedOff.Image = CType(resources.GetObject("LedOff.Image"), System.Drawing.Image)
        Me.LedOff.Location = New System.Drawing.Point(601, 404)
        Me.LedOff.Name = "LedOff"
        Me.LedOff.Size = New System.Drawing.Size(45, 45)
        Me.LedOff.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LedOff.TabIndex = 61
        Me.LedOff.TabStop = False
        '
        'BtnStartIcfgraph
        '
        Me.BtnStartIcfgraph.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStartIcfgraph.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BtnStartIcfgraph.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnStartIcfgraph.Location = New System.Drawing.Point(657, 400)
        Me.BtnStartIcfgraph.Name = "BtnStartIcfgraph"
        Me.BtnStartIcfgraph.Size = New System.Drawing.Size(128, 49)
        Me.BtnStartIcfgraph.TabIndex = 56
        Me.BtnStartIcfgraph.Text = "Start"
        Me.BtnStartIcfgraph.UseVisualStyleBackColor = False
        '
        'LedOn
        '
        Me.LedOn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LedOn.Image = CType(resources.GetObject("LedOn.Image"), System.Drawing.Image)
        Me.LedOn.Location = New System.Drawing.Point(601, 404)
        Me.LedOn.Name = "LedOn"
        Me.LedOn.Size = New System.Drawing.Size(45, 45)
        Me.LedOn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LedOn.TabIndex = 59
        Me.LedOn.TabStop = False
        Me.LedOn.Visible = False
        '
        'ChkLog
        '
        Me.ChkLog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChkLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLog.Location = New System.Drawing.Point(14, 384)
        Me.ChkLog.Name = "ChkLog"
        Me.ChkLog.Size = New System.Drawing.Size(205, 20)
        Me.ChkLog.TabIndex = 60
        Me.ChkLog.Text = "Salvataggio dati (*.csv)"
        Me.ChkLog.UseVisualStyleBackColor = True
        '
        'GrbIcfGraph
        '
        Me.GrbIcfGraph.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrbIcfGraph.BackColor = System.Drawing.Color.Transparent
        Me.GrbIcfGraph.Controls.Add(Me.lblVal)
        Me.GrbIcfGraph.Controls.Add(Me.Label2)
        Me.GrbIcfGraph.Controls.Add(Me.LblsystgraphIcf)
        Me.GrbIcfGraph.Controls.Add(Me.Label1)
        Me.GrbIcfGraph.Controls.Add(Me.Chart1)
        Me.GrbIcfGraph.Controls.Add(Me.LblunitVal)
        Me.GrbIcfGraph.Controls.Add(Me.TxtVal)
        Me.GrbIcfGraph.Controls.Add(Me.TxtTemp)
        Me.GrbIcfGraph.Controls.Add(Me.Lblgradigraph)
        Me.GrbIcfGraph.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GrbIcfGraph.Location = New System.Drawing.Point(12, 30)
        Me.GrbIcfGraph.Name = "GrbIcfGraph"
        Me.GrbIcfGraph.Size = New System.Drawing.Size(773, 338)
        Me.GrbIcfGraph.TabIndex = 58
        Me.GrbIcfGraph.TabStop = False
        Me.GrbIcfGraph.Text = "Icflow"
        '
        'lblVal
        '
        Me.lblVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVal.Location = New System.Drawing.Point(195, 23)
        Me.lblVal.Name = "lblVal"
        Me.lblVal.Size = New System.Drawing.Size(77, 20)
        Me.lblVal.TabIndex = 29
        Me.lblVal.Text = "Velocità"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(5, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 20)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Temp."
        '
        'LblsystgraphIcf
        '
        Me.LblsystgraphIcf.Location = New System.Drawing.Point(444, 26)
        Me.LblsystgraphIcf.Name = "LblsystgraphIcf"
        Me.LblsystgraphIcf.Size = New System.Drawing.Size(120, 18)
        Me.LblsystgraphIcf.TabIndex = 27
        Me.LblsystgraphIcf.Text = "System state OK"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 16)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "()"
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.AxisX.MaximumAutoSize = 25.0!
        ChartArea1.AxisX.ScrollBar.BackColor = System.Drawing.Color.White
        ChartArea1.AxisX.ScrollBar.ButtonColor = System.Drawing.Color.White
        ChartArea1.AxisX.ScrollBar.IsPositionedInside = False
        ChartArea1.AxisY.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea1.AxisY.Minimum = -40.0R
        ChartArea1.BackColor = System.Drawing.Color.Gainsboro
        ChartArea1.BackGradientStyle = System.Windows.Forms.DataVisualization.Charting.GradientStyle.HorizontalCenter
        ChartArea1.CursorX.IntervalOffsetType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Seconds
        ChartArea1.CursorX.IntervalType = System.Windows.Forms.DataVisualization.Charting.DateTimeIntervalType.Seconds
        ChartArea1.CursorX.IsUserEnabled = True
        ChartArea1.CursorX.IsUserSelectionEnabled = True
        ChartArea1.CursorX.LineWidth = 0
        ChartArea1.CursorY.IsUserEnabled = True
        ChartArea1.CursorY.IsUserSelectionEnabled = True
        ChartArea1.CursorY.LineWidth = 0
        ChartArea1.Name = "ChartArea1"
        ChartArea1.ShadowOffset = 10
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Enabled = False
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(9, 66)
        Me.Chart1.Name = "Chart1"
        Series1.BorderWidth = 2
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Color = System.Drawing.Color.Red
        Series1.Legend = "Legend1"
        Series1.Name = "Temp"
        Series1.ToolTip = "#VAL"
        Series1.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Series2.BorderWidth = 2
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Color = System.Drawing.Color.Blue
        Series2.Legend = "Legend1"
        Series2.Name = "RH"
        Series2.ToolTip = "#VAL"
        Series2.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Size = New System.Drawing.Size(756, 265)
        Me.Chart1.TabIndex = 24
        Me.Chart1.Text = "Chart"
        '
        'LblunitVal
        '
        Me.LblunitVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblunitVal.Location = New System.Drawing.Point(374, 24)
        Me.LblunitVal.Name = "LblunitVal"
        Me.LblunitVal.Size = New System.Drawing.Size(63, 20)
        Me.LblunitVal.TabIndex = 22
        Me.LblunitVal.Text = "m/s"
        '
        'TxtVal
        '
        Me.TxtVal.BackColor = System.Drawing.Color.Blue
        Me.TxtVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtVal.ForeColor = System.Drawing.Color.White
        Me.TxtVal.Location = New System.Drawing.Point(274, 20)
        Me.TxtVal.Name = "TxtVal"
        Me.TxtVal.ReadOnly = True
        Me.TxtVal.Size = New System.Drawing.Size(94, 26)
        Me.TxtVal.TabIndex = 21
        '
        'TxtTemp
        '
        Me.TxtTemp.BackColor = System.Drawing.Color.Red
        Me.TxtTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTemp.ForeColor = System.Drawing.Color.White
        Me.TxtTemp.Location = New System.Drawing.Point(65, 20)
        Me.TxtTemp.Name = "TxtTemp"
        Me.TxtTemp.ReadOnly = True
        Me.TxtTemp.Size = New System.Drawing.Size(94, 26)
        Me.TxtTemp.TabIndex = 20
        '
        'Lblgradigraph
        '
        Me.Lblgradigraph.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblgradigraph.Location = New System.Drawing.Point(164, 23)
        Me.Lblgradigraph.Name = "Lblgradigraph"
        Me.Lblgradigraph.Size = New System.Drawing.Size(25, 20)
        Me.Lblgradigraph.TabIndex = 8
        Me.Lblgradigraph.Text = "°C"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenùToolStripgraficoIcf})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(800, 25)
        Me.MenuStrip1.TabIndex = 62
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MenùToolStripgraficoIcf
        '
        Me.MenùToolStripgraficoIcf.AutoSize = False
        Me.MenùToolStripgraficoIcf.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CaricaDatiToolStripIcf})
        Me.MenùToolStripgraficoIcf.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenùToolStripgraficoIcf.Name = "MenùToolStripgraficoIcf"
        Me.MenùToolStripgraficoIcf.Size = New System.Drawing.Size(55, 21)
        Me.MenùToolStripgraficoIcf.Text = "Menù"
        '
        'CaricaDatiToolStripIcf
        '
        Me.CaricaDatiToolStripIcf.AutoSize = False
        Me.CaricaDatiToolStripIcf.Name = "CaricaDatiToolStripIcf"
        Me.CaricaDatiToolStripIcf.Size = New System.Drawing.Size(180, 22)
        Me.CaricaDatiToolStripIcf.Text = "Carica dati"
        '
        'Tmrgraph
        '
        Me.Tmrgraph.Interval = 1000
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'FrmGraficoIcf
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 456)
        Me.Controls.Add(Me.Lblpath)
        Me.Controls.Add(Me.Lblmexsystegraph)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.LedOff)
        Me.Controls.Add(Me.BtnStartIcfgraph)
        Me.Controls.Add(Me.LedOn)
        Me.Controls.Add(Me.ChkLog)
        Me.Controls.Add(Me.GrbIcfGraph)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmGraficoIcf"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = PublicVar.MsgboxTitle
        CType(Me.LedOff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LedOn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrbIcfGraph.ResumeLayout(False)
        Me.GrbIcfGraph.PerformLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lblpath As System.Windows.Forms.Label
    Friend WithEvents Lblmexsystegraph As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LedOff As System.Windows.Forms.PictureBox
    Friend WithEvents BtnStartIcfgraph As System.Windows.Forms.Button
    Friend WithEvents LedOn As System.Windows.Forms.PictureBox
    Friend WithEvents ChkLog As System.Windows.Forms.CheckBox
    Friend WithEvents GrbIcfGraph As System.Windows.Forms.GroupBox
    Friend WithEvents LblsystgraphIcf As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents LblunitVal As System.Windows.Forms.Label
    Friend WithEvents TxtVal As System.Windows.Forms.TextBox
    Friend WithEvents TxtTemp As System.Windows.Forms.TextBox
    Friend WithEvents Lblgradigraph As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MenùToolStripgraficoIcf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CaricaDatiToolStripIcf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblVal As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Tmrgraph As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
