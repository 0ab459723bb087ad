Public Class PropertyGridXTree

    Friend HshCfgObjs As Hashtable

    ''' <summary>
    ''' Initialize must follow InitializeComponent, because PropertyGrid1 is created there.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call
        Initialize()
    End Sub

    Private Sub Initialize()
        HshCfgObjs = New Hashtable
        AddHandler PropertyGrid1.PropertyValueChanged, AddressOf PropValueChanged
    End Sub

    ''' <summary>
    ''' Shows the selected node's cfg object in PropertyGrid1.
    ''' </summary>
    Public Overrides Sub RefreshRightCtrl(ByRef xNode As System.Xml.XmlElement)
        PropertyGrid1.SelectedObject = HshCfgObjs(CurrentTNode)
    End Sub

    ' overridden by the child classes to note what an edit in the grid changed
    Protected Overridable Sub PropValueChanged(ByVal O As Object, ByVal a As PropertyValueChangedEventArgs)
    End Sub
End Class
