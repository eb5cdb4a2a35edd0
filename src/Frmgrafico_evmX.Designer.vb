<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmgrafico_evmX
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Lblgradigraph = New System.Windows.Forms.Label()
        Me.BtnStartgraph = New System.Windows.Forms.Button()
        Me.Tmrgraph = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ChartArea1.AxisX.Title = "s"
        ChartArea1.BackColor = System.Drawing.Color.Gainsboro
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Location = New System.Drawing.Point(12, 44)
        Me.Chart1.Name = "Chart1"
        Series1.BorderWidth = 2
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Color = System.Drawing.Color.Red
        Series1.Name = "Temp"
        Series1.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Double
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(660, 300)
        Me.Chart1.TabIndex = 1
        Me.Chart1.Text = "Chart"
        '
        'Lblgradigraph
        '
        Me.Lblgradigraph.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblgradigraph.Location = New System.Drawing.Point(12, 16)
        Me.Lblgradigraph.Name = "Lblgradigraph"
        Me.Lblgradigraph.Size = New System.Drawing.Size(60, 20)
        Me.Lblgradigraph.TabIndex = 2
        Me.Lblgradigraph.Text = "°C"
        '
        'BtnStartgraph
        '
        Me.BtnStartgraph.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStartgraph.Location = New System.Drawing.Point(572, 10)
        Me.BtnStartgraph.Name = "BtnStartgraph"
        Me.BtnStartgraph.Size = New System.Drawing.Size(100, 28)
        Me.BtnStartgraph.TabIndex = 0
        Me.BtnStartgraph.Text = "Start"
        Me.BtnStartgraph.UseVisualStyleBackColor = True
        '
        'Tmrgraph
        '
        Me.Tmrgraph.Interval = 1000
        '
        'Frmgrafico_evmX
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(684, 356)
        Me.Controls.Add(Me.BtnStartgraph)
        Me.Controls.Add(Me.Lblgradigraph)
        Me.Controls.Add(Me.Chart1)
        Me.Name = "Frmgrafico_evmX"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "M12TX"
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Lblgradigraph As System.Windows.Forms.Label
    Friend WithEvents BtnStartgraph As System.Windows.Forms.Button
    Friend WithEvents Tmrgraph As System.Windows.Forms.Timer
End Class
