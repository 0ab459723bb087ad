' Holds the settings for the project creation dialog. Each value lives in a public field that
' XmlSerializer writes as an attribute. A matching XmlIgnore property shows the value in a
' property grid, with a description or a read-only flag, so the grid and the XML never hold the
' value twice.
Imports System.ComponentModel

<Xml.Serialization.XmlType("ProjCreateDlgCfg")> _
Public Class ProjCreateDlgCfg : Inherits ProjDlgCfg
    <Xml.Serialization.XmlAttribute("name")> Public mName As String    '目录名
    <Xml.Serialization.XmlAttribute("alias")> Public mAliasName As String  'alias
    <Xml.Serialization.XmlAttribute("nameFormat")> Public mNameFormat As String  '名称默认值
    <Xml.Serialization.XmlAttribute("aliasFormat")> Public mAliasFormat As String  'alias默认值
    <Xml.Serialization.XmlAttribute("scriptsFolder")> Public mScriptsFolder As String
    ''' <summary>
    ''' Frozen is kept as an integer in the XML and seen as FrozenType through its property; it is 0
    ''' by default.
    ''' </summary>
    <Xml.Serialization.XmlAttribute("frozen")> Public mFrozen As Integer = 0
    ''' <summary>
    ''' Base, current and ubound start at 0. Their properties have no setter, so only
    ''' deserialization or direct field access changes them.
    ''' </summary>
    <Xml.Serialization.XmlAttribute("base")> Public mBase As Integer = 0
    <Xml.Serialization.XmlAttribute("current")> Public mCurrent As Integer = 0
    <Xml.Serialization.XmlAttribute("ubound")> Public mUbound As Integer = 0

    ''' <summary>
    ''' Field initializers run after this base constructor call, leaving frozen and the counters at
    ''' 0.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    <Xml.Serialization.XmlIgnore()> Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal Value As String)
            mName = Value
        End Set
    End Property

    ''' <summary>
    ''' The grid shows this description text in its help pane.
    ''' </summary>
    <Description("Aliasname will show on client instead of project name on server."), Xml.Serialization.XmlIgnore()> Public Property AliasName() As String
        Get
            Return mAliasName
        End Get
        Set(ByVal Value As String)
            mAliasName = Value
        End Set
    End Property

    ''' <summary>
    ''' The character rules in this description differ from those on the new-install settings, which
    ''' allow more punctuation.
    ''' </summary>
    <Description("Indicates how to create a name for new catalog, it must consist of '%P','%I',characters from 'A' to 'Z','a' to 'z', '0' to '9',and one of '.-_', '%P' stands for project name, '%I' stands for index of catalog, setting a digit between '%I' will decide the width of index. For example, If project name is 'test', index of catalog is 3, format '%P-%4I' will create a new name 'test-0001'."), Xml.Serialization.XmlIgnore()> Public Property NameFormat() As String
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
    ''' Editable here, unlike the read-only scripts folder in the new-install settings.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnore()> Public Property ScriptsFolder() As String
        Get
            Return mScriptsFolder
        End Get
        Set(ByVal Value As String)
            mScriptsFolder = Value
        End Set
    End Property
    <System.Xml.Serialization.XmlIgnore()> Public Property Frozen() As FrozenType
        Get
            Return mFrozen
        End Get
        Set(ByVal Value As FrozenType)
            mFrozen = Value
        End Set
    End Property

    ''' <summary>
    ''' A ReadOnly property with ReadOnlyAttribute: the grid shows it read-only, and code cannot
    ''' assign through it.
    ''' </summary>
    <ReadOnlyAttribute(True), System.Xml.Serialization.XmlIgnore()> Public ReadOnly Property Base() As Integer
        Get
            Return mBase
        End Get
    End Property

    <ReadOnlyAttribute(True), System.Xml.Serialization.XmlIgnore()> Public ReadOnly Property Current() As Integer
        Get
            Return mCurrent
        End Get
    End Property

    <ReadOnlyAttribute(True), System.Xml.Serialization.XmlIgnore()> Public ReadOnly Property Ubound() As Integer
        Get
            Return mUbound
        End Get
    End Property
End Class
