' Holds the settings for the project removal dialog, built like the load-in ones: public fields
' serialize as the name and projectFilePath attributes, and XmlIgnore properties show them in a
' grid.
Imports System.ComponentModel

<Xml.Serialization.XmlType("ProjRemoveDlgCfg")> _
Public Class ProjRemoveDlgCfg : Inherits ProjDlgCfg

    <Xml.Serialization.XmlAttribute("name")> Public mName As String    '项目名
    <Xml.Serialization.XmlAttribute("projectFilePath")> Public mProjectFilePath As String

    Public Sub New()
    End Sub

    ''' <summary>
    ''' The grid shows it read-only; code can still set it.
    ''' </summary>
    <ReadOnlyAttribute(True), Xml.Serialization.XmlIgnore()> _
    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal Value As String)
            mName = Value
        End Set
    End Property

    ''' <summary>
    ''' The grid opens a file picker for this path.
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
