' Defines the settings objects that XmlSerializer reads from and writes to the data root's XML
' files, and that a PropertyGrid shows for editing. Each class pairs public m-fields, which carry
' the XML attributes or elements, with XmlIgnore'd properties that the grid displays, so the saved
' form depends on the fields alone. ReadOnly(True) and Browsable(False) limit what the grid
' offers, and properties without a setter cannot be edited at all. Parent links from project to
' domain and from catalog to project are XmlIgnore'd, so they are rebuilt after loading by the
' tree's loader.
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Windows.Forms

Public Class BaseCfg
    <XmlIgnore()> Protected ObjId As String     'each class instance' Id, which is wrote in the xml file
    ''' <summary>
    ''' Set when the grid edits something under a domain; closing the tree writes a domain's
    ''' catstruct.xml only when its cfg has this flag, and XmlIgnore keeps the flag itself out of
    ''' that file.
    ''' </summary>
    <XmlIgnore()> Friend Changed As Boolean     'if class been changed manually

    <XmlIgnore()> Protected PropGridXTree As PropertyGridXTree ' The tree control which includes the PropertyGrid to show this cfg's props
End Class

''' <summary>
''' XmlSerializer never writes this dialog state, since it serializes only public members and these
''' fields are Protected Friend.
''' </summary>
Public Class CatDlgCfg
    Inherits DlgCfg

    Protected Friend method As String
    Protected Friend objProjCfg As DomProjCfg    'catalog's parent , when modify, it is catalog's parent; when create, it is the domain project
    Protected Friend domXtree As DomCfgXtree
    Protected Friend newCatalogName As String

End Class

<XmlType("CatCreateDlgCfg")> _
Public Class CatCreateDlgCfg
    Inherits CatDlgCfg

    <XmlElement("Mode")> Public mMode As Integer                ' 0 - modify, 1 - create

    ''' <summary>
    ''' Nothing assigned to an Integer is 0, so this field starts at 0, the same as MaxIndex.
    ''' </summary>
    <XmlElement("Index")> Public mIndex As Integer = Nothing    ' current catalog index, only for catalog creating
    <XmlElement("MaxIndex")> Public mMaxIndex As Integer        ' the catalog count, only for catalog creating, because it should not be null it is not define as nullable
    <XmlElement("Name")> Public mName As String
    <XmlElement("AliasName")> Public mAliasName As String
    <XmlElement("FolderPath")> Public mFolderPath As String
    <XmlElement("ProjectName")> Public mProjectName As String
    <XmlElement("DomainName")> Public mDomainName As String

    ' specified either source is project or the DomainProject
    <XmlElement("SourceIndex")> Public mSourceIndex As Integer = Nothing

    ''' <summary>
    ''' This property converts between ModeCreate and the Integer field through implicit enum
    ''' conversion; the saved XML holds only the Integer.
    ''' </summary>
    <XmlIgnore()> _
   Public Property Mode() As ModeCreate
        Get
            Return mMode
        End Get
        Set(ByVal Value As ModeCreate)
            mMode = Value
        End Set
    End Property

    ''' <summary>
    ''' Having no setter, it shows as read-only in the grid, and only code that writes mIndex can
    ''' change it.
    ''' </summary>
    <XmlIgnore()> _
    Public ReadOnly Property Index() As Integer
        Get
            Return mIndex
        End Get
    End Property

    <XmlIgnore(), [ReadOnly](True)> _
    Public ReadOnly Property MaxIndex() As Integer
        Get
            Return mMaxIndex
        End Get
    End Property

    ''' <summary>
    ''' ReadOnly(True) only stops edits in the PropertyGrid; code can still use the setter, as with
    ''' the other ReadOnly-marked properties below.
    ''' </summary>
    <XmlIgnore(), [ReadOnly](True)> _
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

    ''' <summary>
    ''' Browsable(False) hides it from the grid altogether, unlike the ReadOnly(True) properties,
    ''' which stay visible.
    ''' </summary>
    <Browsable(False), XmlIgnore(), [ReadOnly](True)> _
    Public ReadOnly Property SourceIndex() As Integer
        Get
            Return mSourceIndex
        End Get
    End Property

End Class

''' <summary>
''' Base for dialog settings objects, adding a result code and a cancel hook to BaseCfg.
''' </summary>
Public Class DlgCfg
    Inherits BaseCfg

    Friend FailCode As Integer = 0 ' 0 - ok; 1 - cancel; > 1 other fail code

    ''' <summary>
    ''' Empty here, so cancelling with a plain DlgCfg restores nothing; any reset comes from an
    ''' override.
    ''' </summary>
    Friend Overridable Sub OnCancel()
        ' reset the cfgprops of this diaglogcfg
    End Sub

End Class

''' <summary>
''' One project in a domain's catstruct.xml; its scalar settings are XML attributes and its catalogs
''' are child elements.
''' </summary>
<XmlType("project")> _
Public Class DomProjCfg
    Inherits BaseCfg

    <XmlAttribute("version")> Public mVersion As String = "1"
    <XmlAttribute("name")> Public mName As String
    <XmlAttribute("alias")> Public mAliasName As String
    <XmlAttribute("nameFormat")> Public mNameFormat As String
    <XmlAttribute("aliasFormat")> Public mAliasFormat As String
    <XmlAttribute("scriptsFolder")> Public mScriptsFolder As String
    <XmlAttribute("forwardingFolderPath")> Public mForwardingFolderPath As String
    ''' <summary>
    ''' Kept as an Integer for the file; the Frozen property reads and writes it as FrozenType.
    ''' </summary>
    <XmlAttribute("frozen")> Public mFrozen As Integer
    <XmlAttribute("base")> Public mBase As Integer = 0
    <XmlAttribute("current")> Public mCurrent As Integer = 0
    <XmlAttribute("ubound")> Public mUbound As Integer = 0
    ''' <summary>
    ''' An XmlElement on an array writes each catalog as its own catalog element directly under the
    ''' project, with no wrapper; Nothing when there are none, which the tree's loader treats as an
    ''' empty array.
    ''' </summary>
    <XmlElement("catalog")> Public mCatalog As DomProjCatCfg()
    ''' <summary>
    ''' XmlIgnore wins over XmlElement, so the parent domain is never written or read; the tree's
    ''' loader sets it after deserializing, and it stays Nothing until then.
    ''' </summary>
    <XmlIgnore(), XmlElement("domain")> Public mDomain As DomCfg

    <DefaultValue("1.1"), XmlIgnore(), Browsable(False)> _
      Public Property Version() As String
        Get
            Return mVersion
        End Get
        Set(ByVal Value As String)
            mVersion = Value
        End Set
    End Property

    <XmlIgnore(), [ReadOnly](True)> _
    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal Value As String)
            mName = Value
        End Set
    End Property

    <XmlIgnore()> _
     Public Property AliasName() As String
        Get
            Return mAliasName
        End Get
        Set(ByVal Value As String)
            mAliasName = Value
        End Set
    End Property

    <XmlIgnore(), [ReadOnly](True)> _
    Public Property NameFormat() As String
        Get
            Return mNameFormat
        End Get
        Set(ByVal Value As String)
            mNameFormat = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property AliasFormat() As String
        Get
            Return mAliasFormat
        End Get
        Set(ByVal Value As String)
            mAliasFormat = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property ScriptsFolder() As String
        Get
            Return mScriptsFolder
        End Get
        Set(ByVal Value As String)
            mScriptsFolder = Value
        End Set
    End Property

    ''' <summary>
    ''' The FolderNameEditor gives this property a folder browse button in the PropertyGrid.
    ''' </summary>
    <XmlIgnore(), Editor(GetType(System.Windows.Forms.Design.FolderNameEditor), GetType(System.Drawing.Design.UITypeEditor))> _
    Public Property ForwardingFolderPath() As String
        Get
            Return mForwardingFolderPath
        End Get
        Set(ByVal Value As String)
            mForwardingFolderPath = Value
        End Set
    End Property

    <XmlIgnore()> _
     Public Property Frozen() As FrozenType
        Get
            Return mFrozen
        End Get
        Set(ByVal Value As FrozenType)
            mFrozen = Value
        End Set
    End Property

    ''' <summary>
    ''' Base, Current and Ubound have only getters, so the grid cannot change them; their values
    ''' come from the file through the m-fields.
    ''' </summary>
    <XmlIgnore()> _
     Public ReadOnly Property Base() As Integer
        Get
            Return mBase
        End Get
    End Property

    <XmlIgnore()> _
     Public ReadOnly Property Current() As Integer
        Get
            Return mCurrent
        End Get
    End Property

    <XmlIgnore(), [ReadOnly](True)> _
    Public ReadOnly Property Ubound() As Integer
        Get
            Return mUbound
        End Get
    End Property

End Class

''' <summary>
''' One catalog of a project, read and written as a catalog element nested in its project.
''' </summary>
<XmlType("catalog")> _
Public Class DomProjCatCfg
    Inherits BaseCfg

    ''' <summary>
    ''' Browsable(False) keeps the version out of the grid; the saved value comes from mVersion,
    ''' which starts at "1".
    ''' </summary>
    <Browsable(False), XmlIgnore(), DefaultValue("1")> _
    Public Property Version() As String
        Get
            Return mVersion
        End Get
        Set(ByVal Value As String)
            mVersion = Value
        End Set
    End Property

    <XmlAttribute("version")> Public mVersion As String = "1"
    <XmlAttribute("index")> Public mIndex As Integer
    <XmlAttribute("name")> Public mName As String
    <XmlAttribute("alias")> Public mAliasName As String
    ''' <summary>
    ''' Stored as an Integer attribute; the Archived property views it as XsBool.
    ''' </summary>
    <XmlAttribute("archived")> Public mArchived As Integer
    <XmlAttribute("frozen")> Public mFrozen As Integer
    <XmlAttribute("projectName")> Public mProjectName As String

    ''' <summary>
    ''' Back link to the owning project, never serialized; the tree's loader sets it after reading,
    ''' and it is Nothing before that.
    ''' </summary>
    <XmlIgnore(), XmlElement("project")> Public mProject As DomProjCfg

    <XmlIgnore(), [ReadOnly](True)> _
    Public ReadOnly Property Index() As Integer
        Get
            Return mIndex
        End Get
    End Property

    <XmlIgnore(), [ReadOnly](True)> _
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

    <XmlIgnore()> _
    Public Property Archived() As XsBool
        Get
            Return mArchived
        End Get
        Set(ByVal Value As XsBool)
            mArchived = Value
        End Set
    End Property

    <XmlIgnore()> _
     Public Property Frozen() As FrozenType
        Get
            Return mFrozen
        End Get
        Set(ByVal Value As FrozenType)
            mFrozen = Value
        End Set
    End Property

    ''' <summary>
    ''' Hidden from the grid yet still saved, since serialization uses mProjectName rather than this
    ''' property.
    ''' </summary>
    <Browsable(False), XmlIgnore()> _
    Public Property ProjectName() As String
        Get
            Return mProjectName
        End Get
        Set(ByVal Value As String)
            mProjectName = Value
        End Set
    End Property

End Class
