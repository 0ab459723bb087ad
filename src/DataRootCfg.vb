' XML root settings that store a version and a name as attributes and a list of domains as
' repeated child elements.
Imports System.Xml.Serialization
Imports System.ComponentModel

<XmlType("DataRootCfg")> _
Public Class DataRootCfg
    Inherits BaseCfg
    <XmlAttribute("version")> _
        Public mVersion As String = "1"
    <XmlAttribute("name")> _
    Public mName As String
    ''' <summary>
    ''' Each DomName becomes its own domain element with no wrapper element, and a Nothing array
    ''' writes none.
    ''' </summary>
    <XmlElement("domain")> _
    Public mDomain() As DomName


    <Browsable(False), DefaultValue("1"), XmlIgnore()> _
    Public Property Version() As String
        Get
            Return mVersion
        End Get
        Set(ByVal Value As String)
            mVersion = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal Value As String)
            mName = Value
        End Set
    End Property

End Class
