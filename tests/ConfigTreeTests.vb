Imports System.Xml.Serialization

''' <summary>
''' Opens the two configuration trees over a temporary data root made by TestData and checks what
''' they show, what Close writes back, and that the settings classes keep their XML names. Each tree
''' is placed in a shown form through Shown before it opens. The DOM tree is opened on the data root
''' folder itself, while the gdbs tree reads it from gdbscfg.xml in its AppPath. Edits go through
''' EditInGrid, so each tree sees them as a user's change in its grid.
''' </summary>
Public Class ConfigTreeTests

    Private Function OpenDomTree(ByVal dataRoot As String) As DomCfgXtree
        Dim tree As DomCfgXtree = Shown(New DomCfgXtree())
        tree.Open(dataRoot)
        Return tree
    End Function

    ''' <summary>
    ''' ByRef hands the caller the data root that MakeAppPath made, which the tests then compare
    ''' with what the tree shows.
    ''' </summary>
    Private Function OpenGdbsTree(ByRef dataRoot As String) As GdbsCfgXtree
        Dim tree As GdbsCfgXtree = Shown(New GdbsCfgXtree())
        ' AppPath is set before Open, so the tree reads the gdbscfg.xml that MakeAppPath wrote,
        ' whose dataRoot element names the new data root.
        tree.AppPath = MakeAppPath(dataRoot)
        tree.Open()
        Return tree
    End Function

    <Fact>
    Public Sub OpenShowsDataRootDomainsProjectsAndCatalogs()
        Dim dataRoot As String = Nothing
        Dim gdbsTree As GdbsCfgXtree = OpenGdbsTree(dataRoot)
        Assert.Equal(1, gdbsTree.TreeView1.Nodes.Count)
        Assert.Equal(dataRoot, CType(gdbsTree.PropertyGrid1.SelectedObject, GdbsCfg).DataRoot)

        Dim domTree As DomCfgXtree = OpenDomTree(dataRoot)
        Assert.True(domTree.OpenNow)
        Dim rootNode As TreeNode = domTree.TreeView1.Nodes(0)
        Assert.Same(domTree.ObjDataRootCfg, domTree.PropertyGrid1.SelectedObject)
        ' The domains appear in the order dataroot.xml lists them, dom1 then dom2.
        Assert.Equal({"dom1", "dom2"}, rootNode.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
        ' rootNode.Nodes(0) is dom1, and its first child is proj1; the catalog nodes hang below
        ' the project node.
        Dim projNode As TreeNode = rootNode.Nodes(0).Nodes(0)
        Assert.Equal({"proj1-0", "proj1-1"}, projNode.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))

        ' Selecting the second catalog node puts its DomProjCatCfg in the grid; alias A1 and the
        ' links back to proj1 and dom1 come from dom1's catstruct.xml.
        domTree.TreeView1.SelectedNode = projNode.Nodes(1)
        Dim catCfg As DomProjCatCfg = domTree.PropertyGrid1.SelectedObject
        Assert.Equal("A1", catCfg.AliasName)
        Assert.Equal("proj1", catCfg.mProject.Name)
        Assert.Equal("dom1", catCfg.mProject.mDomain.Name)
    End Sub

    <Fact>
    Public Sub CloseWritesOnlyTheFilesOfWhatWasEdited()
        Dim dataRoot As String = MakeDataRoot(Path.Combine(Path.GetTempPath(), "gdbsmgr-" & Guid.NewGuid().ToString("N")))
        ' dom2's file is read before Open, so that comparing the text after Close shows the file
        ' was not rewritten.
        Dim untouched As String = File.ReadAllText(Path.Combine(dataRoot, "dom2", "catstruct.xml"))
        Dim tree As DomCfgXtree = OpenDomTree(dataRoot)
        ' An empty path edits the object of the root node itself, which the check on the name in
        ' dataroot.xml reads back below.
        EditInGrid(tree, {}, "Name", "renamed")
        ' Forbid_all_to_write is expected to reach the file as frozen="10" on the second catalog.
        EditInGrid(tree, {"dom1", "proj1", "proj1-1"}, "Frozen", FrozenType.Forbid_all_to_write)
        tree.Close()

        Assert.Equal(0, tree.TreeView1.Nodes.Count)
        Assert.False(tree.Changed)
        Assert.Equal("renamed", XDocument.Load(Path.Combine(dataRoot, "dataroot.xml")).Root.@name)
        ' <catalog>(1) is the second catalog in document order, proj1-1.
        Dim catalog = XDocument.Load(Path.Combine(dataRoot, "dom1", "catstruct.xml")).Root.<project>.<catalog>(1)
        Assert.Equal("10", catalog.@frozen)
        Assert.Equal(untouched, File.ReadAllText(Path.Combine(dataRoot, "dom2", "catstruct.xml")))

        ' After a reopen with no edits, Close must not write dataroot.xml back, even though the
        ' file has been deleted.
        tree = OpenDomTree(dataRoot)
        File.Delete(Path.Combine(dataRoot, "dataroot.xml"))
        tree.Close()
        Assert.False(File.Exists(Path.Combine(dataRoot, "dataroot.xml")))
    End Sub

    <Fact>
    Public Sub EditOfDataRootRaisesDataRootChangedAndCloseSavesIt()
        Dim dataRoot As String = Nothing
        Dim tree As GdbsCfgXtree = OpenGdbsTree(dataRoot)
        Dim raised As String = Nothing
        ' The handler records the value during the grid edit itself, before Close runs.
        AddHandler tree.DataRootChanged, Sub(newDataRoot) raised = newDataRoot
        EditInGrid(tree, {}, "DataRoot", "/srv/other")
        Assert.Equal("/srv/other", raised)
        tree.Close()
        Assert.Equal("/srv/other", XDocument.Load(Path.Combine(tree.AppPath, "gdbscfg.xml")).Root.<dataRoot>.Value)
    End Sub

    <Fact>
    Public Sub SettingsKeepTheirXmlNamesThroughARoundTrip()
        Dim dataRoot As String = Nothing
        Dim appPath As String = MakeAppPath(dataRoot)
        For Each pair In {Tuple.Create(GetType(GdbsCfg), Path.Combine(appPath, "gdbscfg.xml")),
                          Tuple.Create(GetType(DomCfg), Path.Combine(dataRoot, "dom1", "catstruct.xml")),
                          Tuple.Create(GetType(DataRootCfg), Path.Combine(dataRoot, "dataroot.xml"))}
            Dim serializer As New XmlSerializer(pair.Item1)
            Dim cfg As Object
            Using reader As New StreamReader(pair.Item2)
                cfg = serializer.Deserialize(reader)
            End Using
            Dim written As New StringWriter()
            serializer.Serialize(written, cfg)
            Dim before = XDocument.Load(pair.Item2).Root
            Dim after = XDocument.Parse(written.ToString()).Root
            Assert.Equal(before.Name, after.Name)
            For Each element In before.DescendantsAndSelf()
                ' The twin is picked by name and by how many earlier siblings share that name; for
                ' the second catalog that count is 1, so the second catalog in the output is
                ' taken.
                Dim twin = after.DescendantsAndSelf(element.Name).ElementAt(element.ElementsBeforeSelf(element.Name).Count())
                ' Elements that have children are compared only through their attributes and their
                ' descendants.
                If Not element.HasElements Then Assert.Equal(element.Value, twin.Value)
                For Each attr In element.Attributes()
                    Assert.Equal(attr.Value, twin.Attribute(attr.Name).Value)
                Next
            Next
        Next
    End Sub

End Class
