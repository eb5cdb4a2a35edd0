''' <summary>
''' Graph of a type-1 EvominiSer: every second it reads the device as the Online tab does and
''' plots temperature (red) and relative humidity (blue). Frmgrafico_T plots the temperature
''' (or the illuminance) alone.
''' </summary>
Public Class Frmgrafico

    Private Sub Frmgrafico_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Chart1.Series(0).Points.Clear()
        Chart1.Series(1).Points.Clear()
        TxtRH.Visible = Me.GetType() Is GetType(Frmgrafico)
        TxtTemp.Text = ""
        TxtRH.Text = ""
        Lblgradigraph.Text = FrmEvominiSer.lblgrTonline.Text
    End Sub

    Private Sub BtnStartgraph_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnStartgraph.Click
        If Tmrgraph.Enabled Then
            Tmrgraph.Stop()
            BtnStartgraph.Text = "Start"
            BtnStartgraph.BackColor = Color.Green
        Else
            Errincorso(8) = False
            FrmEvominiSer.Txtonlineersistema.BackColor = Color.Green
            BtnStartgraph.Text = "Stop"
            BtnStartgraph.BackColor = Color.Red
            Tmrgraph.Start()
        End If
    End Sub

    Private Sub Tmrgraph_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tmrgraph.Tick
        Leggi()
        If Errfunz Then
            Errfunz = False
            Exit Sub
        End If
        Dim valore As Double
        TxtTemp.Text = FrmEvominiSer.LblOnlineTemp.Text
        If Double.TryParse(TxtTemp.Text, valore) Then Chart1.Series(0).Points.AddY(valore)
        If TxtRH.Visible Then
            TxtRH.Text = FrmEvominiSer.LblonlineRh.Text
            If Double.TryParse(TxtRH.Text, valore) Then Chart1.Series(1).Points.AddY(valore)
        End If
    End Sub

    ''' <summary>One read of the device into FrmEvominiSer's Online labels.</summary>
    Protected Overridable Sub Leggi()
        If EvmSercompatibility = 1 Then
            ReadvalueonlineEVOSER(Address)
        Else
            Readvalueonline(Address)
        End If
    End Sub

    Private Sub Frmgrafico_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        Tmrgraph.Stop()
        BtnStartgraph.Text = "Start"
        BtnStartgraph.BackColor = Color.Green
    End Sub

End Class
