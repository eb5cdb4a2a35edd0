' Parallel runs are turned off for the whole test assembly because every test shares the form
' default instances and Platform globals. The test then checks the main MDI window, its start
' child and some module settings.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    <Fact>
    Public Sub StartShowsFrmPrincipaleWithFrmSelini()
        Dim main As Platform.FrmPrincipale = Platform.My.MyProject.Forms.FrmPrincipale
        main.Show()
        Application.DoEvents()
        Assert.True(main.IsMdiContainer)
        Assert.Contains(Platform.My.MyProject.Forms.FrmSelini, main.MdiChildren)
        Assert.True(Platform.My.MyProject.Forms.FrmSelini.Visible)
        Assert.Equal("NORRIDOR-Platform", Platform.MsgboxTitle)
        Assert.True(IO.Directory.Exists(Platform.pathwrite))
        Assert.Equal(Platform.sepstr, Chr(Platform.sep))
    End Sub

End Class
