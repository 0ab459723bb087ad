' Holds the settings for the domain removal dialog: public fields are serialized, and XmlIgnore
' properties show them in a grid with a folder picker.
Imports System.ComponentModel

<Xml.Serialization.XmlType("DomRemoveDlgCfg")> _
Public Class DomRemoveDlgCfg : Inherits DomDlgCfg

    <Xml.Serialization.XmlAttribute("domainName")> Public mDomainName As String    '域名
    ''' <summary>
    ''' Unlike the load-in settings, the folder path is written as a child element, not as an
    ''' attribute.
    ''' </summary>
    <Xml.Serialization.XmlElement("domainFolderPath")> Public mDomainFolderPath As String  '域名文件夹路径

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Shown read-only in the grid, yet code can still set it.
    ''' </summary>
    <ReadOnlyAttribute(True), System.Xml.Serialization.XmlIgnore()> Public Property DomainName() As String
        Get
            Return mDomainName
        End Get
        Set(ByVal Value As String)
            mDomainName = Value
        End Set
    End Property

    <Editor(GetType(System.Windows.Forms.Design.FolderNameEditor), GetType(System.Drawing.Design.UITypeEditor)), System.Xml.Serialization.XmlIgnore()> Public Property DomainFolderPath() As String
        Get
            Return mDomainFolderPath
        End Get
        Set(ByVal Value As String)
            mDomainFolderPath = Value
        End Set
    End Property
End Class
