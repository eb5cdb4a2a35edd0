Imports System.Reflection

''' <summary>What a user does on the forms: a click, and the answers to the message boxes.</summary>
Public Module Interfaccia

    Public Sub Clic(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Runs azione answering its message boxes in turn (OK past the answers given); gives their texts.</summary>
    Public Function Rispondi(ByVal azione As Action, ByVal ParamArray risposte() As DialogResult) As List(Of String)
        Dim testi As New List(Of String)
        Dim fatti As New HashSet(Of Form)
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick,
                Sub()
                    For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "MessageBoxForm" AndAlso x.Visible).ToList()
                        If Not fatti.Add(f) Then Continue For
                        testi.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                        f.DialogResult = If(testi.Count <= risposte.Length, risposte(testi.Count - 1), DialogResult.OK)
                    Next
                End Sub
            t.Start()
            azione()
        End Using
        Return testi
    End Function

End Module
