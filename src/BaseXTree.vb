' Holds a TreeView and shared selection state: selecting a node records the node and the
' XmlElement in its Tag, then passes that element to an overridable refresh hook, which, like the
' add and delete hooks, does nothing until a derived class overrides it.
Imports System.Xml

Public Class BaseXTree

    Public XMLDoc As XmlDocument
    Public NodeName As String
    Public NodeText As String
    Public NodeDecl As String
    Public Nsmgr As XmlNamespaceManager
    Public CanReset As Boolean
    Public CloneTNode As TreeNode
    Public CloneXNode As XmlElement
    Public CurrentTNode As TreeNode
    Public CurrentXNode As XmlElement
    Public Fcolor As Color
    Public Bcolor As Color
    Public SelFcolor As Color
    Public SelBcolor As Color
    Public RootPos As String
    Public KeepRootName As Boolean
    Public Unique As Boolean
    Public NewNodeName As String
    Protected KeyAttrName As String
    Protected UseKeyAttrAsTnode As Boolean
    Protected BindWhenNeed As Boolean

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call
        Initialize()
    End Sub

    Private Sub Initialize()
        ' InitializeComponent must run before this, since TreeView1 has to exist when the handler
        ' is attached.
        AddHandler TreeView1.AfterSelect, AddressOf TreeView1_AfterSelect
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As TreeViewEventArgs)
        CurrentTNode = e.Node
        ' Nothing when the Tag holds no XmlElement, so overrides of RefreshRightCtrl must cope
        ' with a null element.
        CurrentXNode = TryCast(e.Node.Tag, XmlElement)
        RefreshRightCtrl(CurrentXNode)
    End Sub

    Public Overridable Sub RefreshRightCtrl(ByRef xNode As XmlElement)
    End Sub

    Private Sub NoOpHandler(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Public Overridable Sub AddNewNodeEx(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Public Overridable Sub DelNode(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

End Class
