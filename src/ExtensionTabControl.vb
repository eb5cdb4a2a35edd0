''' <summary>
''' Hides and shows the pages of a TabControl by name: a hidden page is kept here and comes
''' back at the index it is shown at (at the end for -1).
''' </summary>
Module ExtensionTabControl

    Private ReadOnly hiddenPages As New Dictionary(Of TabControl, Dictionary(Of String, TabPage))

    Public Sub HideTabPage(ByVal tc As TabControl, ByVal pageName As String, ByVal index As Integer)
        Dim page As TabPage = tc.TabPages(pageName)
        If page Is Nothing Then Exit Sub
        If Not hiddenPages.ContainsKey(tc) Then hiddenPages(tc) = New Dictionary(Of String, TabPage)
        hiddenPages(tc)(pageName) = page
        tc.TabPages.Remove(page)
    End Sub

    Public Sub ShowTabPage(ByVal tc As TabControl, ByVal pageName As String, ByVal index As Integer)
        If tc.TabPages.ContainsKey(pageName) Then Exit Sub
        If Not hiddenPages.ContainsKey(tc) OrElse Not hiddenPages(tc).ContainsKey(pageName) Then Exit Sub
        Dim page As TabPage = hiddenPages(tc)(pageName)
        hiddenPages(tc).Remove(pageName)
        If index < 0 OrElse index > tc.TabPages.Count Then
            tc.TabPages.Add(page)
        Else
            tc.TabPages.Insert(index, page)
        End If
    End Sub

End Module
