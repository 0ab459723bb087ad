' Holds the settings for the domain load-in dialog. Public fields carry the values as XML
' attributes, and the XmlIgnore properties show the same values in a property grid, so each value
' is written once.
Imports System.ComponentModel

<Xml.Serialization.XmlType("DomLoadinDlgCfg")> _
Public Class DomLoadinDlgCfg : Inherits DomDlgCfg

    <Xml.Serialization.XmlAttribute("domainName")> Public mDomainName As String    '域名
    <Xml.Serialization.XmlAttribute("domainFolderPath")> Public mDomainFolderPath As String  '域名文件夹路径
    ''' <summary>
    ''' Kept as an integer so the XML holds a number; it stays 0 unless the XML or the property sets
    ''' it.
    ''' </summary>
    <Xml.Serialization.XmlAttribute("usingCatStructXml")> Public mUsingCatStructXml As Integer = 0

    Public Sub New()

    End Sub

    <ReadOnlyAttribute(True), System.Xml.Serialization.XmlIgnore()> Public Property DomainName() As String
        Get
            Return mDomainName
        End Get
        Set(ByVal Value As String)
            mDomainName = Value
        End Set
    End Property

    ''' <summary>
    ''' The grid offers a folder browser for this path.
    ''' </summary>
    <Editor(GetType(System.Windows.Forms.Design.FolderNameEditor), GetType(System.Drawing.Design.UITypeEditor)), System.Xml.Serialization.XmlIgnore()> Public Property DomainFolderPath() As String
        Get
            Return mDomainFolderPath
        End Get
        Set(ByVal Value As String)
            mDomainFolderPath = Value
        End Set
    End Property

    ''' <summary>
    ''' Presents the integer field as XsBool in the grid.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> Public Property UsingCatStructXml() As XsBool
        Get
            Return mUsingCatStructXml
        End Get
        Set(ByVal Value As XsBool)
            mUsingCatStructXml = Value
        End Set
    End Property

End Class
