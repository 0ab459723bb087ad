Imports System.Xml.Serialization

Public Class DomCfgXtree

    Friend DataRootCfgChanged As Boolean ' for new page create check and on mainfrm.closing save
    Friend ObjDataRootCfg As DataRootCfg

    ''' <summary>
    ''' The serializers are kept in fields so each is built once. Constructing an XmlSerializer is
    ''' costly.
    ''' </summary>
    Private Serializer As XmlSerializer
    Private Serializer4NewPage As XmlSerializer
    Private CatalogSerializer As XmlSerializer
    Private ProjectSerializer As XmlSerializer
    Friend OpenNow As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Initialize()
    End Sub

    Private Sub Initialize()
        Serializer = New XmlSerializer(GetType(DataRootCfg))
        CatalogSerializer = New XmlSerializer(GetType(DomCfg))
    End Sub

    ''' <summary>
    ''' Reads DataRootPath\dataroot.xml and each domain's catstruct.xml, and shows the data root, its
    ''' domains, their projects and catalogs as nodes.
    ''' </summary>
    Public Overrides Sub Open()
        Dim fileName As String = DataRootPath & "\dataroot.xml"
        If Not IO.File.Exists(fileName) Then
            MsgBox(GetLangStr("DataRootNotFound") & " " & DataRootPath)
            Return
        End If
        Using reader As New IO.StreamReader(fileName)
            ObjDataRootCfg = Serializer.Deserialize(reader)
        End Using
        Dim rootNode As TreeNode = TreeView1.Nodes.Add(DataRootPath)
        HshCfgObjs.Add(rootNode, ObjDataRootCfg)
        For Each domName As DomName In If(ObjDataRootCfg.mDomain, New DomName() {})
            Dim domCfg As DomCfg
            Using reader As New IO.StreamReader(DataRootPath & "\" & domName.Name & "\catstruct.xml")
                domCfg = CatalogSerializer.Deserialize(reader)
            End Using
            Dim domNode As TreeNode = rootNode.Nodes.Add(domName.Name)
            HshCfgObjs.Add(domNode, domCfg)
            For Each projCfg As DomProjCfg In If(domCfg.mProject, New DomProjCfg() {})
                projCfg.mDomain = domCfg
                Dim projNode As TreeNode = domNode.Nodes.Add(projCfg.Name)
                HshCfgObjs.Add(projNode, projCfg)
                For Each catCfg As DomProjCatCfg In If(projCfg.mCatalog, New DomProjCatCfg() {})
                    catCfg.mProject = projCfg
                    HshCfgObjs.Add(projNode.Nodes.Add(catCfg.Name), catCfg)
                Next
            Next
        Next
        OpenNow = True
        TreeView1.ExpandAll()
        TreeView1.SelectedNode = rootNode
    End Sub

    ''' <summary>
    ''' Closes the data root that is open, then opens the one given.
    ''' </summary>
    Friend Overloads Sub Open(ByVal dataRoot As String)
        Close()
        DataRootPath = dataRoot
        Open()
    End Sub

    ''' <summary>
    ''' Writes dataroot.xml when the data root's own settings changed, and catstruct.xml of each
    ''' domain that changed.
    ''' </summary>
    Public Overrides Sub Close()
        If Changed Then
            If DataRootCfgChanged Then
                Using writer As New IO.StreamWriter(DataRootPath & "\dataroot.xml")
                    Serializer.Serialize(writer, ObjDataRootCfg)
                End Using
            End If
            For Each domNode As TreeNode In TreeView1.Nodes(0).Nodes
                Dim domCfg As DomCfg = HshCfgObjs(domNode)
                If domCfg.Changed Then
                    Using writer As New IO.StreamWriter(DataRootPath & "\" & domNode.Text & "\catstruct.xml")
                        CatalogSerializer.Serialize(writer, domCfg)
                    End Using
                End If
            Next
        End If
        DataRootCfgChanged = False
        OpenNow = False
        MyBase.Close()
    End Sub

    ''' <summary>
    ''' An edit under a domain node marks that domain's cfg changed; one of the root node marks the
    ''' data root's own settings.
    ''' </summary>
    Protected Overrides Sub PropValueChanged(ByVal O As Object, ByVal a As PropertyValueChangedEventArgs)
        MyBase.PropValueChanged(O, a)
        Dim tNode As TreeNode = CurrentTNode
        While tNode.Level > 1
            tNode = tNode.Parent
        End While
        If tNode.Level = 0 Then
            DataRootCfgChanged = True
        Else
            CType(HshCfgObjs(tNode), DomCfg).Changed = True
        End If
    End Sub

    'Check the xml document's version
    Friend Shared Function CheckVersion(ByRef Xdoc As System.Xml.XmlDocument) As Boolean

        Return True

    End Function

End Class
