<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frmgrafico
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.BtnStartgraph = New System.Windows.Forms.Button()
        Me.Lblgradigraph = New System.Windows.Forms.Label()
        Me.TxtTemp = New System.Windows.Forms.TextBox()
        Me.TxtRH = New System.Windows.Forms.TextBox()
        Me.Tmrgraph = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Chart1
        '
        ChartArea1.AxisY.Minimum = -40.0R
        ChartArea1.BackColor = System.Drawing.Color.Gainsboro
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Enabled = False
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(12, 50)
        Me.Chart1.Name = "Chart1"
        Series1.BorderWidth = 2
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series1.Color = System.Drawing.Color.Red
        Series1.Legend = "Legend1"
        Series1.Name = "Temp"
        Series2.BorderWidth = 2
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Line
        Series2.Color = System.Drawing.Color.Blue
        Series2.Legend = "Legend1"
        Series2.Name = "RH"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Size = New System.Drawing.Size(660, 300)
        Me.Chart1.TabIndex = 3
        '
        'BtnStartgraph
        '
        Me.BtnStartgraph.BackColor = System.Drawing.Color.Green
        Me.BtnStartgraph.Location = New System.Drawing.Point(12, 12)
        Me.BtnStartgraph.Name = "BtnStartgraph"
        Me.BtnStartgraph.Size = New System.Drawing.Size(75, 28)
        Me.BtnStartgraph.TabIndex = 0
        Me.BtnStartgraph.Text = "Start"
        Me.BtnStartgraph.UseVisualStyleBackColor = False
        '
        'TxtTemp
        '
        Me.TxtTemp.BackColor = System.Drawing.Color.Red
        Me.TxtTemp.ForeColor = System.Drawing.Color.White
        Me.TxtTemp.Location = New System.Drawing.Point(110, 16)
        Me.TxtTemp.Name = "TxtTemp"
        Me.TxtTemp.ReadOnly = True
        Me.TxtTemp.Size = New System.Drawing.Size(80, 20)
        Me.TxtTemp.TabIndex = 1
        '
        'Lblgradigraph
        '
        Me.Lblgradigraph.Location = New System.Drawing.Point(195, 19)
        Me.Lblgradigraph.Name = "Lblgradigraph"
        Me.Lblgradigraph.Size = New System.Drawing.Size(40, 20)
        Me.Lblgradigraph.TabIndex = 4
        Me.Lblgradigraph.Text = "°C"
        '
        'TxtRH
        '
        Me.TxtRH.BackColor = System.Drawing.Color.Blue
        Me.TxtRH.ForeColor = System.Drawing.Color.White
        Me.TxtRH.Location = New System.Drawing.Point(250, 16)
        Me.TxtRH.Name = "TxtRH"
        Me.TxtRH.ReadOnly = True
        Me.TxtRH.Size = New System.Drawing.Size(80, 20)
        Me.TxtRH.TabIndex = 2
        '
        'Tmrgraph
        '
        Me.Tmrgraph.Interval = 1000
        '
        'Frmgrafico
        '
        Me.ClientSize = New System.Drawing.Size(684, 362)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.TxtRH)
        Me.Controls.Add(Me.Lblgradigraph)
        Me.Controls.Add(Me.TxtTemp)
        Me.Controls.Add(Me.BtnStartgraph)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Frmgrafico"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NORRIDOR-Platform"
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents BtnStartgraph As System.Windows.Forms.Button
    Friend WithEvents Lblgradigraph As System.Windows.Forms.Label
    Friend WithEvents TxtTemp As System.Windows.Forms.TextBox
    Friend WithEvents TxtRH As System.Windows.Forms.TextBox
    Friend WithEvents Tmrgraph As System.Windows.Forms.Timer
End Class
