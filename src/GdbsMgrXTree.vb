Imports System.Xml.Serialization

Public Class GdbsMgrXTree
    Inherits PropertyGridXTree

    Friend AppPath As String
    Friend DataRootPath As String

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        InitXTree()
    End Sub

    ''' <summary>
    ''' Empties the tree and the grid; nothing is changed then.
    ''' </summary>
    Private Sub InitXTree()
        TreeView1.Nodes.Clear()
        HshCfgObjs.Clear()
        PropertyGrid1.SelectedObject = Nothing
        _Changed = False
    End Sub

    Public Overridable Sub Open()
    End Sub

    ''' <summary>
    ''' The trees that derive from this one save what changed, then call this.
    ''' </summary>
    Public Overridable Sub Close()
        InitXTree()
    End Sub

    Public ReadOnly Property Changed As Boolean

    Protected Overrides Sub PropValueChanged(ByVal O As Object, ByVal a As PropertyValueChangedEventArgs)
        _Changed = True
    End Sub


End Class
