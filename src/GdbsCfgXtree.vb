Imports System
Imports System.Drawing
Imports System.Xml
Imports System.Xml.Serialization
Imports System.ServiceProcess
Imports System.Windows.Forms
Imports Microsoft.VisualBasic

Partial Public Class GdbsCfgXtree : Inherits GdbsMgrXTree
#Region "private variable"
    ''' <summary>
    ''' Path of the settings file, set by Open and reused by Close so that the save overwrites the
    ''' same file that was read.
    ''' </summary>
    Dim mGdbsCfgFileName As String
    Dim mDirPath As String
    ''' <summary>
    ''' One serializer for GdbsCfg, built once in the constructor and shared by Open and Close.
    ''' </summary>
    Private mXmlSerializer As XmlSerializer
#End Region

    Friend ObjGdbsCfg As GdbsCfg

#Region "custom event definition"
    ''' <summary>
    ''' Friend, so only code in this assembly can handle it.
    ''' </summary>
    Friend Event DataRootChanged As DataRootChangedEventHandler
    ''' <summary>
    ''' Passes the new data root folder.
    ''' </summary>
    Public Delegate Sub DataRootChangedEventHandler(ByVal newDataRoot As String)
#End Region ' custom event definition

#Region "constructor & destructor"
    Public Sub New()
        InitializeComponent()
        ' The serializer must exist before Open or Close is called.
        InitializeObject()
    End Sub
#End Region '构造及析构函数

    Private Sub InitializeObject()
        mXmlSerializer = New XmlSerializer(GetType(GdbsCfg))
    End Sub

    ''' <summary>
    ''' Reads AppPath\gdbscfg.xml and shows it as one node.
    ''' </summary>
    Public Overrides Sub Open()
        mGdbsCfgFileName = AppPath & "\gdbscfg.xml"
        Using reader As New IO.StreamReader(mGdbsCfgFileName)
            ' If the file is missing or malformed, the exception leaves Open before any tree node
            ' is added.
            ObjGdbsCfg = mXmlSerializer.Deserialize(reader)
        End Using
        Dim tNode As TreeNode = TreeView1.Nodes.Add(GetLangStr("ServerSettings"))
        ' Keyed by the node, so the selected node can be mapped back to the settings object.
        HshCfgObjs.Add(tNode, ObjGdbsCfg)
        TreeView1.SelectedNode = tNode
    End Sub

    Public Overrides Sub Close()
        ' Saves only when Changed is set; the StreamWriter replaces the file's previous contents.
        If Changed Then
            Using writer As New IO.StreamWriter(mGdbsCfgFileName)
                mXmlSerializer.Serialize(writer, ObjGdbsCfg)
            End Using
        End If
        MyBase.Close()
    End Sub

    Protected Overrides Sub PropValueChanged(ByVal O As Object, ByVal a As PropertyValueChangedEventArgs)
        MyBase.PropValueChanged(O, a)
        ' Matches by property name only, so the event is raised for an edit to any item named
        ' DataRoot.
        If a.ChangedItem.PropertyDescriptor.Name = "DataRoot" Then
            RaiseEvent DataRootChanged(ObjGdbsCfg.DataRoot)
        End If
    End Sub

    Private Function HasSysComputer(ByRef siteXmlDoc As XmlDocument) As Boolean
        Return True
    End Function

End Class
