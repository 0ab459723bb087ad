' Two XML-serializable dialog settings classes of identical shape. Each keeps its data in public
' fields, which XmlSerializer writes as child elements, and wraps them in XmlIgnore properties so
' the same values are not written twice. The properties carry ReadOnly(True), so a PropertyGrid
' shows them as read-only, yet code can still set every one except Index through its setter.
' Distinct XmlType names record in the XML whether a remove or a load-in configuration was saved,
' although both derive from CatDlgCfg.
Imports System.Xml.Serialization
Imports System.ComponentModel

<XmlType("CatRemoveDlgCfg")> _
Public Class CatRemoveDlgCfg
    Inherits CatDlgCfg

    ''' <summary>
    ''' Index has no property setter, so code changes it only through this field. It starts at 0,
    ''' and XmlSerializer fills it from the Index element on load.
    ''' </summary>
    <XmlElement("Index")> Public mIndex As Integer = 0
    <XmlElement("Name")> Public mName As String
    <XmlElement("AliasName")> Public mAliasName As String
    <XmlElement("FolderPath")> Public mFolderPath As String
    <XmlElement("ProjectName")> Public mProjectName As String
    <XmlElement("DomainName")> Public mDomainName As String

    ''' <summary>
    ''' Marked XmlIgnore because the value already travels as the Index element of mIndex. With no
    ''' setter, the grid cannot edit it.
    ''' </summary>
    <XmlIgnore()> Public ReadOnly Property Index() As Integer
        Get
            Return mIndex
        End Get
    End Property

    <Xml.Serialization.XmlIgnore(), [ReadOnly](True)> _
    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal Value As String)
            mName = Value
        End Set
    End Property

    <XmlIgnore(), [ReadOnly](True)> _
    Public Property AliasName() As String
        Get
            Return mAliasName
        End Get
        Set(ByVal Value As String)
            mAliasName = Value
        End Set
    End Property

    <XmlIgnore(), [ReadOnly](True)> _
    Public Property FolderPath() As String
        Get
            Return mFolderPath
        End Get
        Set(ByVal Value As String)
            mFolderPath = Value
        End Set
    End Property

    <XmlIgnore(), [ReadOnly](True)> _
    Public Property ProjectName() As String
        Get
            Return mProjectName
        End Get
        Set(ByVal Value As String)
            mProjectName = Value
        End Set
    End Property

    <XmlIgnore(), [ReadOnly](True)> _
    Public Property DomainName() As String
        Get
            Return mDomainName
        End Get
        Set(ByVal Value As String)
            mDomainName = Value
        End Set
    End Property
End Class

''' <summary>
''' Same fields and properties as CatRemoveDlgCfg, but serialized under its own XML type name so
''' saved data records which of the two it is.
''' </summary>
<XmlType("CatLoadinDlgCfg")> _
Public Class CatLoadinDlgCfg
    Inherits CatDlgCfg

    <XmlElement("Index")> Public mIndex As Integer = 0
    <XmlElement("Name")> Public mName As String
    <XmlElement("AliasName")> Public mAliasName As String
    <XmlElement("FolderPath")> Public mFolderPath As String
    <XmlElement("ProjectName")> Public mProjectName As String
    <XmlElement("DomainName")> Public mDomainName As String

    <XmlIgnore()> Public ReadOnly Property Index() As Integer
        Get
            Return mIndex
        End Get
    End Property

    ''' <summary>
    ''' The attribute order differs from the other properties, but the effect is the same.
    ''' </summary>
    <[ReadOnly](True), XmlIgnore()> _
    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal Value As String)
            mName = Value
        End Set
    End Property

    <XmlIgnore(), [ReadOnly](True)> _
    Public Property AliasName() As String
        Get
            Return mAliasName
        End Get
        Set(ByVal Value As String)
            mAliasName = Value
        End Set
    End Property

    <XmlIgnore(), [ReadOnly](True)> _
    Public Property FolderPath() As String
        Get
            Return mFolderPath
        End Get
        Set(ByVal Value As String)
            mFolderPath = Value
        End Set
    End Property

    <[ReadOnly](True), XmlIgnore()> _
    Public Property ProjectName() As String
        Get
            Return mProjectName
        End Get
        Set(ByVal Value As String)
            mProjectName = Value
        End Set
    End Property

    <XmlIgnore(), [ReadOnly](True)> _
    Public Property DomainName() As String
        Get
            Return mDomainName
        End Get
        Set(ByVal Value As String)
            mDomainName = Value
        End Set
    End Property

End Class
