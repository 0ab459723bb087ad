''' <summary>
''' Settings for the domain creation dialog: the public field is written to XML as the domainName
''' attribute, and the XmlIgnore property shows the same value in a property grid.
''' </summary>
<Xml.Serialization.XmlType("DomCreateDlgCfg")> _
Public Class DomCreateDlgCfg : Inherits DomDlgCfg

    <Xml.Serialization.XmlAttribute("domainName")> Public mDomainName As String    '域名
    Public Sub New()
    End Sub

    <System.Xml.Serialization.XmlIgnore()> Public Property DomainName() As String
        Get
            Return mDomainName
        End Get
        Set(ByVal Value As String)
            mDomainName = Value
        End Set
    End Property
End Class
