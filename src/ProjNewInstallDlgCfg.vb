' Describes a project to install, serialized under the XML type name project. The public fields
' become its attributes, and each catalog becomes a repeated catalog element. XmlIgnore properties
' present the same values in a property grid, with the version and the two source fields hidden.
' The source domain folder and the source project name are written to the XML as well.
Imports System.ComponentModel

<Xml.Serialization.XmlType("project")> _
Public Class ProjNewInstallDlgCfg : Inherits ProjDlgCfg
    ''' <summary>
    ''' The field has no DefaultValue, so the serializer writes version even when it equals 1.
    ''' </summary>
    <Xml.Serialization.XmlAttribute("version")> Public mVersion As String = "1"    'XML版本
    <Xml.Serialization.XmlAttribute("name")> Public mName As String    '目录名
    <Xml.Serialization.XmlAttribute("alias")> Public mAliasName As String  'alias
    <Xml.Serialization.XmlAttribute("nameFormat")> Public mNameFormat As String  '名称默认值
    <Xml.Serialization.XmlAttribute("aliasFormat")> Public mAliasFormat As String  'alias默认值
    <Xml.Serialization.XmlAttribute("scriptsFolder")> Public mScriptsFolder As String
    ''' <summary>
    ''' It has no initializer, but as an integer field it still starts at 0.
    ''' </summary>
    <Xml.Serialization.XmlAttribute("frozen")> Public mFrozen As Integer
    <Xml.Serialization.XmlAttribute("base")> Public mBase As Integer = 0
    <Xml.Serialization.XmlAttribute("current")> Public mCurrent As Integer = 0
    <Xml.Serialization.XmlAttribute("ubound")> Public mUbound As Integer = 0
    ''' <summary>
    ''' Each array item becomes its own catalog element with no wrapper element; a Nothing array
    ''' writes none.
    ''' </summary>
    <Xml.Serialization.XmlElement("catalog")> Public mCatalog() As ProjCatNewInstallDlgCfg


    ''' <summary>
    ''' These are serialized as attributes, although their properties are hidden from the grid.
    ''' </summary>
    <Xml.Serialization.XmlAttribute("srcDomainDir")> Public mSrcDomainDir As String
    <Xml.Serialization.XmlAttribute("srcProjectName")> Public mSrcProjectName As String
    ''' <summary>
    ''' Field initializers run after this base constructor call.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' DefaultValue here only informs the grid and component tools, and Browsable(False) keeps the
    ''' property out of the grid.
    ''' </summary>
    <Browsable(False), Xml.Serialization.XmlIgnore(), DefaultValue("1")> Public Property Version() As String
        Get
            Return mVersion
        End Get
        Set(ByVal Value As String)
            mVersion = Value
        End Set
    End Property

    <Xml.Serialization.XmlIgnore()> Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal Value As String)
            mName = Value
        End Set
    End Property

    <Description("Aliasname will show on client instead of project name on server."), Xml.Serialization.XmlIgnore()> Public Property AliasName() As String
        Get
            Return mAliasName
        End Get
        Set(ByVal Value As String)
            mAliasName = Value
        End Set
    End Property

    ''' <summary>
    ''' This description allows more punctuation than the one on ProjCreateDlgCfg.
    ''' </summary>
    <Description("Indicates how to create a name for new catalog, it must consist of '%P','%I',characters from 'A' to 'Z','a' to 'z', '0' to '9',and one of '.-}]+{[@^$'!#&,;=_', '%P' stands for project name, '%I' stands for index of catalog, setting a digit between '%I' will decide the width of index. For example, If project name is 'test', index of catalog is 3, format '%P-%4I' will create a new name 'test-0001'."), Xml.Serialization.XmlIgnore()> Public Property NameFormat() As String
        Get
            Return mNameFormat
        End Get
        Set(ByVal Value As String)
            mNameFormat = Value
        End Set
    End Property

    <Description("Indicates how to create alias for a new catalog, it must consist of '%P','%I',and other characters which XML tags permit, '%P' stands for project alias, '%I' stands for index of catalog, setting a digit between '%I' will decide the width of index. For example, if project alias is 'TEST', index of catalog is 3, format '%P-%4I' will create a new name 'TEST-0001'."), Xml.Serialization.XmlIgnore()> Public Property AliasFormat() As String
        Get
            Return mAliasFormat
        End Get
        Set(ByVal Value As String)
            mAliasFormat = Value
        End Set
    End Property

    ''' <summary>
    ''' Shown read-only here, unlike the editable scripts folder in ProjCreateDlgCfg.
    ''' </summary>
    <ReadOnlyAttribute(True), System.Xml.Serialization.XmlIgnore()> Public Property ScriptsFolder() As String
        Get
            Return mScriptsFolder
        End Get
        Set(ByVal Value As String)
            mScriptsFolder = Value
        End Set
    End Property

    ''' <summary>
    ''' The integer field is viewed as FrozenType, so the XML holds the number.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> Public Property Frozen() As FrozenType
        Get
            Return mFrozen
        End Get
        Set(ByVal Value As FrozenType)
            mFrozen = Value
        End Set
    End Property

    ''' <summary>
    ''' Base and Current lack ReadOnlyAttribute, but with no setter the grid still shows them
    ''' read-only.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> Public ReadOnly Property Base() As Integer
        Get
            Return mBase
        End Get
    End Property

    <System.Xml.Serialization.XmlIgnore()> Public ReadOnly Property Current() As Integer
        Get
            Return mCurrent
        End Get
    End Property

    <ReadOnlyAttribute(True), System.Xml.Serialization.XmlIgnore()> Public ReadOnly Property Ubound() As Integer
        Get
            Return mUbound
        End Get
    End Property

    <System.Xml.Serialization.XmlIgnore(), Browsable(False)> Public Property SrcDomainDir() As String
        Get
            Return mSrcDomainDir
        End Get
        Set(ByVal Value As String)
            mSrcDomainDir = Value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnore(), Browsable(False)> Public Property SrcProjectName() As String
        Get
            Return mSrcProjectName
        End Get
        Set(ByVal Value As String)
            mSrcProjectName = Value
        End Set
    End Property
End Class
