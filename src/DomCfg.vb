' XML settings for one domain, serialized under the type name catstruct. The version, names and
' frozen flag are attributes, and its projects are repeated project elements.
Imports System.Xml.Serialization
Imports System.ComponentModel

<XmlType("catstruct")> _
Public Class DomCfg
    Inherits BaseCfg
    <XmlAttribute("version")> _
    Public mVersion As String = "1"
    <XmlAttribute("name")> _
    Public mName As String
    <XmlAttribute("originalName")> _
    Public mOriginalName As String
    ''' <summary>
    ''' Stored as a plain integer so the XML holds a number; the Frozen property maps it to and from
    ''' FrozenType.
    ''' </summary>
    <XmlAttribute("frozen")> _
    Public mFrozen As Integer
    <XmlElement("project")> _
    Public mProject() As DomProjCfg

    <DefaultValue("1"), XmlIgnore(), Browsable(False)> _
    Public Property Version() As String
        Get
            Return mVersion
        End Get
        Set(ByVal Value As String)
            mVersion = Value
        End Set
    End Property

    <[ReadOnly](True), XmlIgnore()> _
    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal Value As String)
            mName = Value
        End Set
    End Property

    <[ReadOnly](True), Browsable(False), XmlIgnore()> _
    Public Property OriginalName() As String
        Get
            Return mOriginalName
        End Get
        Set(ByVal Value As String)
            mOriginalName = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property Frozen() As FrozenType
        Get
            ' The cast does no range check, so a number read from XML that matches no FrozenType
            ' member comes back unchanged.
            Return CType(mFrozen, FrozenType)
        End Get
        Set(ByVal Value As FrozenType)
            mFrozen = Value
        End Set
    End Property

End Class
