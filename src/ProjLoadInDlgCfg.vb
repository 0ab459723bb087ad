' Holds the settings for the project load-in dialog. The name and the project file path are XML
' attributes through public fields, and the XmlIgnore properties show them in a grid.
Imports System.ComponentModel

<Xml.Serialization.XmlType("ProjLoadinDlgCfg")> _
Public Class ProjLoadinDlgCfg : Inherits ProjDlgCfg

    <Xml.Serialization.XmlAttribute("name")> Public mName As String    '项目名
    <Xml.Serialization.XmlAttribute("projectFilePath")> Public mProjectFilePath As String '项目文件地址

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Read-only in the grid only; code may still assign it.
    ''' </summary>
    <ReadOnlyAttribute(True), System.Xml.Serialization.XmlIgnore()> _
    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal Value As String)
            mName = Value
        End Set
    End Property

    ''' <summary>
    ''' The grid offers a file-open dialog for this path.
    ''' </summary>
    <Description("ProjectFile is a xml file with project name under domain folder. for example, domain is 'abc.com', project name is 'test', project file path should be like 'abc.com\test.xml'"), Xml.Serialization.XmlIgnore(), Editor(GetType(System.Windows.Forms.Design.FileNameEditor), GetType(System.Drawing.Design.UITypeEditor))> _
    Public Property ProjectFilePath() As String
        Get
            Return mProjectFilePath
        End Get
        Set(ByVal Value As String)
            mProjectFilePath = Value
        End Set
    End Property
End Class
