' A Windows Forms window that plots two live series, a temperature and a second value, on Chart1
' and can log them to a CSV file. The Start/Stop button's caption is the run-state flag. Start
' clears the chart, sets the unit label from Gradi, builds a time-and-serial file name, writes a
' CSV header if logging is checked and starts Tmrgraph. Each tick calls ReadIcFlowGraph, blinks
' the LED and empties the chart once an hour. Saved CSVs can be reloaded into the same two series,
' and while stopped, hovering a point shows its value using sepstr as the decimal mark.
Imports System.IO
Imports System.Windows.Forms.DataVisualization.Charting
Public Class FrmGraficoIcf
    Private Sub BtnStartIcfgraph_Click(sender As Object, e As EventArgs) Handles BtnStartIcfgraph.Click
        ' The caption doubles as the running flag: Tmrgraph_Tick and Chart1_MouseMove compare
        ' against the same "Start" text, so changing the caption string breaks them.
        If BtnStartIcfgraph.Text = "Start" Then
            Lblmexsystegraph.Text = "-"
            cntTimerLedgraph = 0S

            BtnStartIcfgraph.Text = "Stop"

            ' The log checkbox is hidden while running so the logging choice cannot change
            ' mid-run.
            ChkLog.Visible = False

            BtnStartIcfgraph.BackColor = Color.Red
            TxtTemp.Text = ""
            TxtVal.Text = ""
            Chart1.Series(0).Points.Clear()
            Chart1.Series(1).Points.Clear()

            ' Gradi 0, 1 and 2 select °C, °F and K; any other value leaves the label as it was.
            If Gradi = 0 Then
                Lblgradigraph.Text = "°C"
            ElseIf Gradi = 1 Then
                Lblgradigraph.Text = "°F"
            ElseIf Gradi = 2 Then
                Lblgradigraph.Text = "K"
            End If


            Me.Refresh()
            ' Date.Now.ToString depends on the current culture; slashes are dropped and colons and
            ' spaces become underscores so the text can be used in a file name.
            datafile = Replace(Date.Now.ToString, "/", "")
            datafile = Replace(datafile, ":", "_")
            datafile = Replace(datafile, " ", "_")
            ' The serial number is joined to the product number with its slashes removed, for the
            ' same file-name reason.
            Dim snevm As String = FrmEvominiSer.TxtSNevmXser.Text & Replace(FrmEvominiSer.TxtprodNumevmXser.Text, "/", "")
            datafile = datafile & "_" & snevm
            Dim snicf As String = frmIcFlow.TxtsnIcf.Text
            If ChkLog.Checked = True Then
                If Not Directory.Exists(pathwrite) Then
                    Directory.CreateDirectory(pathwrite)
                End If
                If Not Directory.Exists(pathwrite & "\DataEvoPlatform\IcFlow") Then
                    Directory.CreateDirectory(pathwrite & "\DataEvoPlatform\IcFlow")
                End If
                ' The full name is the timestamp, the EVM serial, the IcFlow serial and ".csv";
                ' because it includes seconds it is normally new, and the header is written only
                ' when the file does not yet exist.
                If Not File.Exists(pathwrite & "\DataEvoPlatform\IcFlow\" & datafile & snicf & ".csv") Then
                    Dim pathtemp As String = pathwrite & "\DataEvoPlatform\IcFlow\" & datafile & snicf & ".csv"
                    Dim sw As StreamWriter
                    sw = File.AppendText(pathtemp)
                    ' Lingua 0 writes an Italian header and 1 an English one; any other value
                    ' leaves only the blank line. The columns are semicolon-separated, so
                    ' temperature is field 2 and the value field 3, which is what the loader
                    ' reads.
                    If Lingua = 0 Then
                        ' "°" is spelled out, giving for example "gradi C"; the loader recovers
                        ' the unit from the last character of this field.
                        sw.WriteLine("Data;Ora;Temperatura " & Replace(Lblgradigraph.Text, "°", "gradi ") & ";" & lblVal.Text & " " & LblunitVal.Text & ";Tipo Errore;")
                    ElseIf Lingua = 1 Then
                        sw.WriteLine("Date;Hour;Temperature " & Replace(Lblgradigraph.Text, "°", "degrees ") & ";" & lblVal.Text & " " & LblunitVal.Text & ";Error type;")
                    End If
                    sw.WriteLine("")
                    sw.Flush()
                    sw.Close()
                End If
            End If
            ' Startlog marks the start of the current one-hour chart window checked in each tick.
            Startlog = Date.Now

            Tmrgraph.Start()
        Else
            ' The stop branch restores the idle UI, the same steps FrmGraficoIcf_FormClosed
            ' performs.
            Tmrgraph.Stop()
            Lblmexsystegraph.Text = "-"
            BtnStartIcfgraph.BackColor = Color.Green

            BtnStartIcfgraph.Text = "Start"

            ChkLog.Visible = True

            LedOff.Visible = True

            LedOn.Visible = False
            TxtTemp.Text = ""
            TxtVal.Text = ""
            LblsystgraphIcf.Text = ""
        End If
    End Sub

    Private Sub FrmGraficoIcf_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TxtTemp.Text = ""
        TxtVal.Text = ""
        ' The caption shows the two units as read from labels on frmIcFlow.
        Label1.Text = "(" & frmIcFlow.LblUnitTlavoro.Text & " - " & frmIcFlow.LblUnitValIcf.Text & ")"
        cntTimerLedgraph = 0S
        Chart1.Series(0).Points.Clear()
        Chart1.Series(1).Points.Clear()
        ' The Y range is fixed at 0 to 200 for the chart area both series share and is not changed
        ' elsewhere in this form.
        Chart1.ChartAreas(0).AxisY.Minimum = 0
        Chart1.ChartAreas(0).AxisY.Maximum = 200

        ' Lblpath shows the log folder only while logging is checked, and Lblpath_Click opens
        ' whatever it holds.
        If ChkLog.Checked = True Then
            Lblpath.Text = pathwrite & "\DataEvoPlatform\IcFlow"
        Else
            Lblpath.Text = ""
        End If

        LblsystgraphIcf.Text = ""

        Lblmexsystegraph.Text = "-"

        If Gradi = 0 Then
            Lblgradigraph.Text = "°C"
        ElseIf Gradi = 1 Then
            Lblgradigraph.Text = "°F"
        ElseIf Gradi = 2 Then
            Lblgradigraph.Text = "K"
        End If
    End Sub

    Private Sub Tmrgraph_Tick(sender As Object, e As EventArgs) Handles Tmrgraph.Tick
        ReadIcFlowGraph()
        ' Traced from 0, the counter shows the LED on for three ticks and off on the fourth, when
        ' it resets to 0 and is then bumped to 1, so later cycles are two ticks on and one off.
        If cntTimerLedgraph < 3S Then
            LedOn.Visible = True
            LedOff.Visible = False
        Else
            cntTimerLedgraph = 0S
            LedOff.Visible = True
            LedOn.Visible = False
        End If
        cntTimerLedgraph = cntTimerLedgraph + 1S

        ' Once an hour has passed since Startlog, both series are emptied and the window restarts;
        ' the CSV is not touched here.
        Msgprova = Date.Now.Subtract(Startlog)
        If Msgprova.Hours >= 1 Then
            Chart1.Series(0).Points.Clear()
            Chart1.Series(1).Points.Clear()
            Chart1.Refresh()
            Startlog = Date.Now
        End If

        ' Stops the timer if a tick runs after the caption has already gone back to "Start".
        If BtnStartIcfgraph.Text = "Start" Then
            Tmrgraph.Stop()
        End If
    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub
    
    Private Sub CaricaDatiToolStripIcf_Click(sender As Object, e As EventArgs) Handles CaricaDatiToolStripIcf.Click
        Dim pathfile As String
        Dim sA As String()
        Dim i As Integer = 0
        Try
            OpenFileDialog1.InitialDirectory = pathwrite & "\DataEvoPlatform\IcFlow"
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                pathfile = OpenFileDialog1.FileName
                Chart1.Series(0).Points.Clear()
                Chart1.Series(1).Points.Clear()
                Me.Refresh()

                ' With "*" as the only delimiter a line normally comes back as a single field,
                ' which is then split on semicolons below.
                Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(pathfile)
                    MyReader.TextFieldType = FileIO.FieldType.Delimited
                    MyReader.Delimiters = New String() {"*"}
                    Dim currentRow As String()
                    Do While Not MyReader.EndOfData
                        Try
                            i = i + 1
                            currentRow = MyReader.ReadFields()

                            sA = currentRow(0).Split(";"c)
                            ' Row 1 is the header, used only for the unit; every later row is a
                            ' data row.
                            If i > 1 Then
                                Try
                                    ' Rows where either column is not numeric, such as the blank
                                    ' line after the header, are skipped; commas become dots
                                    ' before the values are added.
                                    If IsNumeric(sA(2)) AndAlso IsNumeric(sA(3)) Then
                                        If InStr(sA(2), ",") > 0 Then
                                            sA(2) = Replace(sA(2), ",", ".")
                                        End If
                                        Chart1.Series(0).Points.AddY(sA(2))
                                        If InStr(sA(3), ",") > 0 Then
                                            sA(3) = Replace(sA(3), ",", ".")
                                        End If
                                        Chart1.Series(1).Points.AddY(sA(3))
                                    End If
                                Catch

                                End Try

                            Else
                                ' Mid with start Len(s) and length 1 takes the last character, for
                                ' example "C" from "Temperature degrees C".
                                Dim unitm As String = Mid(sA(2), Len(sA(2)), 1)
                                Select Case unitm
                                    Case "C"
                                        Lblgradigraph.Text = "°C"
                                    Case "F"
                                        Lblgradigraph.Text = "°F"
                                    Case "K"
                                        Lblgradigraph.Text = "K"
                                    Case Else
                                        'nop
                                End Select
                            End If

                        Catch ex As Microsoft.VisualBasic.FileIO.MalformedLineException
                            ' A malformed line is reported and the loop goes on with the next
                            ' line.
                            MsgBox("Line not found: " & ex.ToString, MsgBoxStyle.Exclamation, MsgboxTitle)
                        End Try
                    Loop
                End Using

            Else
                MsgBox("The user has canceled the selection.", MsgBoxStyle.Information, MsgboxTitle)
            End If
        Catch ex As Exception
            MsgBox("EvoPlatform: " & ex.ToString, MsgBoxStyle.Information, MsgboxTitle)
        End Try
    End Sub

    Private Sub ChkLog_CheckedChanged(sender As Object, e As EventArgs) Handles ChkLog.CheckedChanged
        If ChkLog.Checked = True Then
            Lblpath.Text = pathwrite & "\DataEvoPlatform\IcFlow"
        Else
            Lblpath.Text = ""
        End If
    End Sub

    Private Sub Lblpath_Click(sender As Object, e As EventArgs) Handles Lblpath.Click
        Try
            If Not Directory.Exists(pathwrite) Then
                Directory.CreateDirectory(pathwrite)
            End If

            If Not Directory.Exists(Lblpath.Text) Then
                Directory.CreateDirectory(Lblpath.Text)
            End If

            ' Given a folder path, Process.Start opens it in the shell's file browser.
            Process.Start(Lblpath.Text)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, MsgboxTitle)
        End Try
    End Sub

    Private Sub Chart1_Click(sender As Object, e As EventArgs) Handles Chart1.Click

    End Sub

    Private Sub Chart1_MouseMove(sender As Object, e As MouseEventArgs) Handles Chart1.MouseMove
        ' The hover readout works only while acquisition is stopped.
        If BtnStartIcfgraph.Text = "Start" Then
            Try
                Dim result As HitTestResult = Me.Chart1.HitTest(e.X, e.Y)
                If Not result.Series Is Nothing Then
                    Dim pointval As String
                    If result.Series.Name = "Temp" Then
                        ' If the hit object is not a DataPoint, for example a legend item, the
                        ' cast fails and the empty Catch ignores it.
                        pointval = CType(result.Object, DataVisualization.Charting.DataPoint).YValues(0).ToString
                        ' ToString follows the current culture, so whichever decimal mark appears
                        ' is swapped for sepstr; for example, "23.5" with sepstr "," becomes
                        ' "23,5".
                        If InStr(pointval, ",") > 0 Then
                            If Not sepstr = "," Then
                                pointval = Replace(pointval, ",", sepstr)
                            End If
                        ElseIf InStr(pointval, ".") > 0 Then
                            If Not sepstr = "." Then
                                pointval = Replace(pointval, ".", sepstr)
                            End If
                        End If
                        TxtTemp.Text = pointval
                    ElseIf result.Series.Name = "RH" Then
                        Dim rhval As String = CType(result.Object, DataVisualization.Charting.DataPoint).YValues(0).ToString
                        If InStr(rhval, ",") > 0 Then
                            If Not sepstr = "," Then
                                rhval = Replace(rhval, ",", sepstr)
                            End If
                        ElseIf InStr(rhval, ".") > 0 Then
                            If Not sepstr = "." Then
                                rhval = Replace(rhval, ".", sepstr)
                            End If
                        End If
                        TxtVal.Text = rhval
                    End If
                End If
            Catch ex As Exception

            End Try
        End If
    End Sub


    Private Sub FrmGraficoIcf_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closing resets the form to its idle state so that it reopens stopped, with logging
        ' selectable again.
        Tmrgraph.Stop()
        Lblmexsystegraph.Text = "-"
        BtnStartIcfgraph.BackColor = Color.Green
        
        BtnStartIcfgraph.Text = "Start"
       
        ChkLog.Visible = True

        LedOff.Visible = True
        
        LedOn.Visible = False
        TxtTemp.Text = ""
        TxtVal.Text = ""
        LblsystgraphIcf.Text = ""
    End Sub

End Class
