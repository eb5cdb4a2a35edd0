'Grafico della temperatura del M12TX: a ogni tick LeggitemperaturaEvmX e un punto (secondi, temperatura)
Public Class Frmgrafico_evmX

    ''' <summary>
    ''' Start time of the current run. A tick 2.46 s after Start plots at x = 2.5.
    ''' </summary>
    Private inizio As DateTime

    Private Sub Frmgrafico_evmX_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Chart1.Series(0).Points.Clear()
        If Gradi = 0 Then
            Lblgradigraph.Text = "°C"
        ElseIf Gradi = 1 Then
            Lblgradigraph.Text = "°F"
        ElseIf Gradi = 2 Then
            Lblgradigraph.Text = "K"
        End If
    End Sub

    Private Sub BtnStartgraph_Click(sender As Object, e As EventArgs) Handles BtnStartgraph.Click
        ' The button text is the run state. Each start clears the old points, so every run begins
        ' near x = 0.
        If BtnStartgraph.Text = "Start" Then
            BtnStartgraph.Text = "Stop"
            Chart1.Series(0).Points.Clear()
            inizio = Date.Now
            Tmrgraph.Start()
        Else
            Tmrgraph.Stop()
            BtnStartgraph.Text = "Start"
        End If
    End Sub

    Private Sub Tmrgraph_Tick(sender As Object, e As EventArgs) Handles Tmrgraph.Tick
        LeggitemperaturaEvmX()
        'una lettura fallita lascia vuota la temperatura e non dà punto
        If FrmEvominiX.TxtTemponline.Text <> "" Then
            ' CDbl parses with the current culture, so the label text must use its separator.
            Chart1.Series(0).Points.AddXY(Math.Round(Date.Now.Subtract(inizio).TotalSeconds, 1), CDbl(FrmEvominiX.TxtTemponline.Text))
        End If
    End Sub

    Private Sub Frmgrafico_evmX_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Stopping here keeps ticks from reading the device after closing, and the reset text lets
        ' the next opening start a fresh run.
        Tmrgraph.Stop()
        BtnStartgraph.Text = "Start"
    End Sub

End Class
