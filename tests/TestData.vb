Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Makes a program folder and a data root as the program finds them, and edits a value in a tree's
''' grid as a user does.
''' </summary>
Friend Module TestData

    ''' <summary>
    ''' A data root with domains dom1 (project proj1, catalogs proj1-0 and proj1-1) and dom2, and a
    ''' program folder whose gdbscfg.xml names it; returns the program folder.
    ''' </summary>
    Friend Function MakeAppPath(ByRef dataRoot As String) As String
        Dim top As String = Path.Combine(Path.GetTempPath(), "gdbsmgr-" & Guid.NewGuid().ToString("N"))
        dataRoot = MakeDataRoot(Path.Combine(top, "dataroot"))
        Directory.CreateDirectory(Path.Combine(top, "app"))
        Dim cfg = XDocument.Load(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "gdbscfg.xml"))
        cfg.Root.Element("debugLevel").AddAfterSelf(<dataRoot><%= dataRoot %></dataRoot>)
        cfg.Save(Path.Combine(top, "app", "gdbscfg.xml"))
        Return Path.Combine(top, "app")
    End Function

    Friend Function MakeDataRoot(ByVal dataRoot As String) As String
        Directory.CreateDirectory(Path.Combine(dataRoot, "dom1"))
        Directory.CreateDirectory(Path.Combine(dataRoot, "dom2"))
        Dim rootCfg = <DataRootCfg version="1" name="main">
                          <domain name="dom1" originalName="dom1"/>
                          <domain name="dom2" originalName="dom2"/>
                      </DataRootCfg>
        rootCfg.Save(Path.Combine(dataRoot, "dataroot.xml"))
        Dim dom1 = <catstruct version="1" name="dom1" originalName="dom1" frozen="0">
                       <project version="1" name="proj1" alias="P1" base="0" current="1" ubound="2">
                           <catalog version="1" index="0" name="proj1-0" alias="A0" archived="0" frozen="0" projectName="proj1"/>
                           <catalog version="1" index="1" name="proj1-1" alias="A1" archived="0" frozen="0" projectName="proj1"/>
                       </project>
                   </catstruct>
        dom1.Save(Path.Combine(dataRoot, "dom1", "catstruct.xml"))
        Dim dom2 = <catstruct version="1" name="dom2" originalName="dom2" frozen="0"/>
        dom2.Save(Path.Combine(dataRoot, "dom2", "catstruct.xml"))
        Return dataRoot
    End Function

    ''' <summary>
    ''' Shows a tree in a form, as the program's windows do.
    ''' </summary>
    Friend Function Shown(Of T As Control)(ByVal tree As T) As T
        Dim frm As New Form()
        frm.Controls.Add(tree)
        frm.Show()
        Return tree
    End Function

    ''' <summary>
    ''' Selects the node at path (node texts below the first root node) and sets a property of its
    ''' object through the grid, which then raises PropertyValueChanged as after a user's edit.
    ''' </summary>
    Friend Sub EditInGrid(ByVal tree As PropertyGridXTree, ByVal nodePath As String(), ByVal propName As String, ByVal value As Object)
        Dim tNode As TreeNode = tree.TreeView1.Nodes(0)
        For Each text As String In nodePath
            tNode = tNode.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = text)
        Next
        tree.TreeView1.SelectedNode = tNode
        Dim grid As PropertyGrid = tree.PropertyGrid1
        Dim item As GridItem = grid.SelectedGridItem
        While item.Parent IsNot Nothing
            item = item.Parent
        End While
        item = FindItem(item, propName)
        Dim oldValue As Object = item.Value
        item.PropertyDescriptor.SetValue(grid.SelectedObject, value)
        GetType(PropertyGrid).GetMethod("OnPropertyValueChanged", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, New Object() {New PropertyValueChangedEventArgs(item, oldValue)})
    End Sub

    Private Function FindItem(ByVal item As GridItem, ByVal propName As String) As GridItem
        If item.PropertyDescriptor IsNot Nothing AndAlso item.PropertyDescriptor.Name = propName Then Return item
        For Each child As GridItem In item.GridItems
            Dim found As GridItem = FindItem(child, propName)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

End Module
