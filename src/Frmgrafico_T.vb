''' <summary>Graph of the temperature (types 2 and from 10) or of the illuminance (type 3).</summary>
Public Class Frmgrafico_T
    Inherits Frmgrafico

    Protected Overrides Sub Leggi()
        If Senstype = 3 Then
            ReadvalueonlineLux(Address)
        ElseIf Senstype >= 10 Then
            ReadTempRTD(Address)
        Else
            ReadvalueonlineTemp(Address)
        End If
    End Sub

End Class
