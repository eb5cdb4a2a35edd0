''' <summary>
''' Answers the program's message boxes while a test runs: each one is recorded (Testi) and closed
''' with the next queued answer (Risposte), OK when none is queued.
''' </summary>
Public Class MsgBoxes
    Implements IDisposable

    Public ReadOnly Testi As New List(Of String)
    Public ReadOnly Risposte As New Queue(Of DialogResult)
    Private WithEvents Orologio As New Timer With {.Interval = 20, .Enabled = True}

    Public Sub New(ByVal ParamArray risposte() As DialogResult)
        For Each r In risposte
            Me.Risposte.Enqueue(r)
        Next
    End Sub

    Private Sub Orologio_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Orologio.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None Then
                Testi.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                f.DialogResult = If(Risposte.Count > 0, Risposte.Dequeue(), DialogResult.OK)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Orologio.Dispose()
    End Sub

End Class
