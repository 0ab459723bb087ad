''' <summary>
''' Checks that FormInst opens the data root for the install operation and that DlgProjPack lists
''' the catalogs of a loaded project.
''' </summary>
Public Class InstallTests

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub FormInstOpensTheDataRootForTheInstallOp(ByVal useGlobCgiDir As Boolean)
        ' The test runs with and without cgi-bin/UseGlobCgiDir.cfg; even an empty file must set
        ' UseGlobCgiDir.
        Dim dataRoot As String = Nothing
        gs_AppPath = MakeAppPath(dataRoot)
        If useGlobCgiDir Then
            Directory.CreateDirectory(Path.Combine(dataRoot, "cgi-bin"))
            File.WriteAllText(Path.Combine(dataRoot, "cgi-bin", "UseGlobCgiDir.cfg"), "")
        End If
        Dim frm As New FormInst()
        frm.Show()
        ' The form's tree and g_InstallOp must share one DataRootCfg object, named main as in
        ' dataroot.xml.
        Assert.Same(frm.DomCfgXtree1.ObjDataRootCfg, g_InstallOp.ObjDataRootCfg)
        Assert.Equal("main", g_InstallOp.ObjDataRootCfg.Name)
        Assert.Equal(useGlobCgiDir, g_InstallOp.UseGlobCgiDir)
        frm.Close()
    End Sub

    <Fact>
    Public Sub DlgProjPackListsTheCatalogsOfALoadedProject()
        Dim dataRoot As String = Nothing
        MakeAppPath(dataRoot)
        Dim tree As New DomCfgXtree()
        tree.Open(dataRoot)
        ' Below the root node, the first child is dom1 and its first child is proj1; HshCfgObjs
        ' maps that node to its DomProjCfg.
        Dim projCfg As DomProjCfg = tree.HshCfgObjs(tree.TreeView1.Nodes(0).Nodes(0).Nodes(0))
        Using dlg As New DlgProjPack("proj1", projCfg)
            dlg.Show()
            Assert.Equal("dom1\proj1", dlg.LblProj.Text)
            ' Every catalog of proj1 is listed, and each is checked.
            Assert.Equal({"proj1-0", "proj1-1"}, dlg.LstCats.CheckedItems.Cast(Of String)())
        End Using
    End Sub

End Class
