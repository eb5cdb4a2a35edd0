' Event handlers that keep the IcFlow setup screen consistent with the operator's choices. The
' output-type handler sets captions, units and the allowed zero and full-scale ranges, and the
' duct-shape handler shows either diameter or height-plus-base fields. Both finish by calling
' CalcoliTeo. The load handler sets the serial speed, the tabs, the working-temperature range and
' the language selection before its own CalcoliTeo call. All of these handlers share module-level
' values such as Lingua, MaxZeroicf, MaxFondoicf and the port settings.
Option Strict Off
Option Explicit On


#Disable Warning BC42016 ' Conversione implicita in 'String'.
Partial Public Class frmIcFlow
    Inherits System.Windows.Forms.Form

    Private Sub CmbTipooutIcf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbTipooutIcf.SelectedIndexChanged

        ' Index 0 is the velocity branch in the Else part. Every other index is a flow output,
        ' which also shows the working-temperature and duct groups.
        If (CmbTipooutIcf.SelectedIndex <> 0) Then
            GrbTlavoro.Visible = True
            Grbcondotto.Visible = True
            ' Flow limits can reach 60000, which has five digits. The velocity branch uses 2
            ' because its largest limit is 33.
            TxtzeroIcf.MaxLength = 5
            If (CmbTipooutIcf.SelectedIndex = 1) Then 'massica
                If Lingua = 0 Then
                    LblValIcf.Text = "Portata massica"
                    LblValoutIcf.Text = "Uscita portata massica"

                ElseIf Lingua = 1 Then
                    LblValIcf.Text = "Mass flow"
                    LblValoutIcf.Text = "Mass flow output"

                End If
                LblUnitValIcf.Text = "Kg/h"
                LblZerounitIcf.Text = "Kg/h"
                LblFondounitIcf.Text = "Kg/h"

                ' The limit is capped at 60000, but the label still shows the real value. For
                ' example, M = 75000 shows "Max. 75000 Kg/h" in red while both limits become
                ' 60000. M = 40000 sets both limits to 40000 on white.
                If M > 60000 Then
                    LblMaxfs.Text = "Max. " & M & " Kg/h"
                    MaxZeroicf = 60000 'INSERITO PER NON FAR INSERIRE VALORI TROPPO ALTI
                    MaxFondoicf = 60000 'INSERITO PER NON FAR INSERIRE VALORI TROPPO ALTI
                    LblMaxfs.BackColor = Color.Red
                Else
                    LblMaxfs.Text = "Max. " & M & " Kg/h"
                    MaxZeroicf = M
                    MaxFondoicf = M
                    LblMaxfs.BackColor = Color.White
                End If


            ElseIf (CmbTipooutIcf.SelectedIndex = 2) Then 'volumetrica
                If Lingua = 0 Then
                    LblValIcf.Text = "Portata volumetrica"
                    LblValoutIcf.Text = "Uscita portata volumetrica"
                ElseIf Lingua = 1 Then

                    LblValIcf.Text = "Volumetric flow"
                    LblValoutIcf.Text = "Volumetric flow output"

                End If
                LblUnitValIcf.Text = "mc/h"
                LblZerounitIcf.Text = "mc/h"
                LblFondounitIcf.Text = "mc/h"

                If Q > 60000 Then
                    LblMaxfs.Text = "Max. " & Q & " mc/h"
                    MaxZeroicf = 60000 'INSERITO PER NON FAR INSERIRE VALORI TROPPO ALTI
                    MaxFondoicf = 60000 'INSERITO PER NON FAR INSERIRE VALORI TROPPO ALTI
                    LblMaxfs.BackColor = Color.Red
                Else
                    LblMaxfs.Text = "Max. " & Q & " mc/h"
                    MaxZeroicf = Q
                    MaxFondoicf = Q
                    LblMaxfs.BackColor = Color.White
                End If


            ElseIf (CmbTipooutIcf.SelectedIndex = 3) Then 'volumetrica
                If Lingua = 0 Then
                    LblValIcf.Text = "Portata volumetrica"
                    LblValoutIcf.Text = "Uscita portata volumetrica"
                ElseIf Lingua = 1 Then

                    LblValIcf.Text = "Volumetric flow"
                    LblValoutIcf.Text = "Volumetric flow output"

                End If
                LblUnitValIcf.Text = "Nmc/h"
                LblZerounitIcf.Text = "Nmc/h"
                LblFondounitIcf.Text = "Nmc/h"

                If Qn > 60000 Then
                    LblMaxfs.Text = "Max. " & Qn & " Nmc/h"
                    MaxZeroicf = 60000
                    MaxFondoicf = 60000
                    LblMaxfs.BackColor = Color.Red
                Else
                    LblMaxfs.Text = "Max. " & Qn & " Nmc/h"
                    MaxZeroicf = Qn
                    MaxFondoicf = Qn
                    LblMaxfs.BackColor = Color.White
                End If
            End If

            ' Every flow output allows a minimum of 1 for both zero and full scale.
            MinZeroicf = 1
            MinFondoicf = 1

            TxtFondoIcf.MaxLength = 5
        Else

            TxtzeroIcf.MaxLength = 2
            GrbTlavoro.Visible = False
            Grbcondotto.Visible = False

            If Lingua = 0 Then
                LblValIcf.Text = "Velocità"
                LblValoutIcf.Text = "Uscita velocità"
            ElseIf Lingua = 1 Then

                LblValIcf.Text = "Velocity"
                LblValoutIcf.Text = "Velocity output"

            End If

            LblUnitValIcf.Text = "m/s"
            LblZerounitIcf.Text = "m/s"
            LblFondounitIcf.Text = "m/s"
            ' Vfwicf = 306 gives a 25 m/s limit. The value 307 and any other value give 33 m/s.
            If Vfwicf = 306 Then
                MaxZeroicf = 25
                MaxFondoicf = 25
                LblMaxfs.Text = "Max. 25 m/s"
            ElseIf Vfwicf = 307 Then
                MaxZeroicf = 33
                MaxFondoicf = 33
                LblMaxfs.Text = "Max. 33 m/s"
            Else
                MaxZeroicf = 33
                MaxFondoicf = 33
                LblMaxfs.Text = "Max. 33 m/s"
            End If
            MinZeroicf = 1
            MinFondoicf = 1

            TxtFondoIcf.MaxLength = 2
        End If
        ' Outside the StartIcflow phase, the zero and full-scale boxes are emptied, so numbers
        ' typed under the previous unit do not stay in place.
        If Not StartIcflow Then

            TxtzeroIcf.Text = ""
            TxtFondoIcf.Text = ""
        End If
        ' The graph form's caption and unit are copied from this form's labels so both screens
        ' name the same quantity.
        FrmGraficoIcf.lblVal.Text = LblValIcf.Text
        FrmGraficoIcf.LblunitVal.Text = LblUnitValIcf.Text
        ' Called only after labels and limits are final, so CalcoliTeo sees the new output type.
        Call CalcoliTeo()
    End Sub

    Private Sub CmbTipooutIcf_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbTipooutIcf.KeyPress
        Dim KeyASCII As Short = 0
        ' Every typed character is replaced with Chr(0), so the combo can only be changed by
        ' selecting from its list.
        e.KeyChar = Chr(KeyASCII)
    End Sub

    Private Sub CmbCondottoIcf_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCondottoIcf.SelectedIndexChanged

        If (CmbCondottoIcf.SelectedIndex = 0) Then 'CIRCOLARE
            LblHIcf.Visible = False
            LblDiamIcf.Visible = True
            ' The text is read with Val for this comparison, so empty or non-numeric text counts
            ' as 0. Sizes below 50 are raised to 50.
            If Val(TxtDiamHIcf.Text) < 50 Then TxtDiamHIcf.Text = "50"
            ' A circular duct has no base, so the base is forced to 0, hidden and never red (a 0
            ' set while the duct was rectangular may have turned it red).
            TxtBaseIcf.Text = "0"
            TxtBaseIcf.BackColor = Color.White
            LblBaseIcf.Visible = False
            TxtBaseIcf.Visible = False
            LblunitBaseIcf.Visible = False

        Else 'QUADRATA
            LblDiamIcf.Visible = False
            LblHIcf.Visible = True
            LblBaseIcf.Visible = True
            ' A rectangular duct needs a base, so a base below 50 (or non-numeric, read as 0 by
            ' Val) is raised to 50. The height field is left as typed.
            If Val(TxtBaseIcf.Text) < 50 Then TxtBaseIcf.Text = "50"
            TxtBaseIcf.Visible = True
            LblunitBaseIcf.Visible = True
        End If
        Call CalcoliTeo()


    End Sub

    Private Sub CmbCondottoIcf_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbCondottoIcf.KeyPress
        Dim KeyASCII As Short = 0
        e.KeyChar = Chr(KeyASCII)
    End Sub

    Private Sub BtnLeggi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Result codes 1 to 4 each show a specific error box. Only 0 refreshes the screen, and any
        ' other value does nothing.
        Dim Esito As UShort = ReadIcFlow()
        If Esito = 1 Then
            MsgBox("Errore durante la lettura dell' IcFlow", MsgBoxStyle.Critical)
        ElseIf Esito = 2 Then
            MsgBox("Errore di time out durante la lettura dell' IcFlow", MsgBoxStyle.Critical)
        ElseIf Esito = 3 Then
            MsgBox("Errore di CRC nella lettura dell' IcFlow", MsgBoxStyle.Critical)
        ElseIf Esito = 4 Then
            MsgBox("Errore avvio lettura IcFlow", MsgBoxStyle.Critical)
        ElseIf Esito = 0 Then
            Call RefreshIcFlow()
        End If
    End Sub

    Private Sub CmbComIcflow_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbComIcflow.SelectedIndexChanged
        ' An empty selection or a set saltaCom flag leaves the port and saved settings untouched.
        If Trim(CmbComIcflow.SelectedItem) = "" Then Exit Sub
        If saltaCom = True Then Exit Sub
        Comport = Trim(CmbComIcflow.SelectedItem)

        ' The same port name goes to the serial component and to both settings entries, and Save
        ' writes them out immediately.
        Spcom.PortName = Comport
        My.Settings.ComPort_Set = Comport
        My.Settings.Portacom = Comport
        My.Settings.Save()
    End Sub


    Private Sub FrmIcFlow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The baud rate is set here on load, independent of the chosen port.
        Spcom.BaudRate = 38400

        ExtensionTabControl.ShowTabPage(TabControl_IcFlow, "TabPageSetup", 1)
        ExtensionTabControl.ShowTabPage(TabControl_IcFlow, "TabPageOnline", 2)

        ' Each unit gets the same physical range and a 25 °C default. For example, -20..200 °C is
        ' -4..392 °F and 253..473 K, with 25 °C matching 77 °F and 298 K. A Gradi outside 0–2 sets
        ' no range or default.
        If Gradi = 0 Then
            MinTworkicf = -20
            MaxTworkicf = 200
            TxtTlavoro.Text = "25" '25 °C di default
            Cmbunit.SelectedIndex = 0

        ElseIf Gradi = 1 Then
            MinTworkicf = -4
            MaxTworkicf = 392
            TxtTlavoro.Text = "77"
            Cmbunit.SelectedIndex = 1

        ElseIf Gradi = 2 Then
            MinTworkicf = 253
            MaxTworkicf = 473
            TxtTlavoro.Text = "298"
            Cmbunit.SelectedIndex = 2

        End If
        ' Only languages 0 and 1 are mapped to the language combo; other values leave its
        ' selection unchanged.
        If Lingua = 0 Then
            CmbLingua.SelectedIndex = 0
        ElseIf Lingua = 1 Then
            CmbLingua.SelectedIndex = 1
        End If
        saltaComini = False
        ' CalcoliTeo runs last, after the temperature default and unit are in place.
        Call CalcoliTeo()

    End Sub

End Class
