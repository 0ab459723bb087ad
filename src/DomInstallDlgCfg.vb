' Holds a domain install dialog's settings on top of DomDlgCfg in a form that XML serialization
' can store. Each value lives in a public field marked XmlAttribute, and a matching property
' marked XmlIgnore wraps it. The serializer therefore writes only the fields, while a property
' grid sees only the properties. Every property here is read-only in the grid, and all but
' DomainName are hidden.
Imports System
Imports System.Xml
Imports System.Xml.Serialization
Imports System.ComponentModel
<XmlType("DomInstallDlgCfg")> Public Class DomInstallDlgCfg : Inherits DomDlgCfg
#Region "变量定义"
    ''' <summary>
    ''' Without an assigned value this stays Nothing, and the serializer then leaves the attribute
    ''' out.
    ''' </summary>
    <XmlAttribute("domainName")> Public mDomainName As String 'string 
    ''' <summary>
    ''' Stored as the Int32 value of XsBool so it serializes as a number. Defaults to
    ''' XsBool.Yes, matching DefaultValue on UsingCatStructXml.
    ''' </summary>
    <XmlAttribute("usingCatStructXml")> Public mUsingCatStructXml As Int32 = XsBool.Yes 'bool 
    <XmlAttribute("srcDomainName")> Public mSrcDomainName As String 'string 
    <XmlAttribute("domainPath")> Public mDomainPath As String 'string 
    <XmlAttribute("srcDomainPath")> Public mSrcDomainPath As String 'string 
    ''' <summary>
    ''' Starts at 0 and is written to XML like any other field, even if nothing sets it.
    ''' </summary>
    <XmlAttribute("installResult")> Public mInstallResult As Int32 = 0 'int 
#End Region '变量定义
#Region "属性定义"
    ''' <summary>
    ''' Unlike the other properties, this one has no Browsable(False), so a property grid shows it,
    ''' read-only.
    ''' </summary>
    <System.ComponentModel.ReadOnly(True)> <XmlIgnore()> Public Property DomainName() As String
        Get
            Return mDomainName
        End Get
        Set(ByVal Value As String)
            mDomainName = Value
        End Set
    End Property ' string 
    ''' <summary>
    ''' Converts between the stored Int32 and XsBool on every access.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> <System.ComponentModel.ReadOnly(True)> <System.ComponentModel.DefaultValue(XsBool.Yes)> <XmlIgnore()> Public Property UsingCatStructXml() As XsBool
        Get
            ' CType accepts any Int32. A stored 5 comes back as XsBool 5, even if XsBool has no
            ' member with that value.
            Return CType(mUsingCatStructXml, XsBool)
        End Get
        Set(ByVal Value As XsBool)
            ' The enum widens to its Int32 value, so the field keeps a plain number for the
            ' attribute.
            mUsingCatStructXml = Value
        End Set
    End Property ' bool
    <System.ComponentModel.Browsable(False)> <System.ComponentModel.ReadOnly(True)> <XmlIgnore()> Public Property SrcDomainName() As String
        Get
            Return mSrcDomainName
        End Get
        Set(ByVal Value As String)
            mSrcDomainName = Value
        End Set
    End Property ' string 
    <System.ComponentModel.Browsable(False)> <System.ComponentModel.ReadOnly(True)> <XmlIgnore()> Public Property DomainPath() As String
        Get
            Return mDomainPath
        End Get
        Set(ByVal Value As String)
            mDomainPath = Value
        End Set
    End Property ' string 
    <System.ComponentModel.Browsable(False)> <System.ComponentModel.ReadOnly(True)> <XmlIgnore()> Public Property SrcDomainPath() As String
        Get
            Return mSrcDomainPath
        End Get
        Set(ByVal Value As String)
            mSrcDomainPath = Value
        End Set
    End Property ' string 
    <System.ComponentModel.Browsable(False)> <System.ComponentModel.ReadOnly(True)> <XmlIgnore()> Public Property InstallResult() As Integer
        Get
            Return mInstallResult
        End Get
        Set(ByVal Value As Integer)
            mInstallResult = Value
        End Set
    End Property ' int 
#End Region '属性定义
End Class
