' Holds the server settings and a catalog entry as XML-serializable objects. Each value lives in a
' public field mapped to an XML element or attribute, and a matching property marked XmlIgnore
' exposes it to a property grid with display hints. Serialization reads and writes only the
' fields, so values behind getter-only properties change only through the XML or the field itself.
' Properties typed as enums keep a plain Integer in the field and cast it on every get.
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Windows.Forms.Design

''' <summary>
''' When the XML omits an element, its field keeps the initializer value, because the serializer
''' builds the object first. The DefaultValue on each matching property repeats that initializer, so
''' the grid treats unchanged values as defaults.
''' </summary>
<XmlType("gdbsCfg")> Public Class GdbsCfg
    Inherits BaseCfg
    ''' <summary>
    ''' Written as a version attribute on the element rather than as a child element.
    ''' </summary>
    <XmlAttribute("version")> Public mVersion As String = "1"

    ''' <summary>
    ''' XmlIgnore keeps the property out of the XML, so the value is written once, through mVersion.
    ''' Browsable(False) hides it from the grid.
    ''' </summary>
    <DefaultValue("1"), Browsable(False)> <XmlIgnore()> _
    Public Property Version() As String
        Get
            Return mVersion
        End Get
        Set(ByVal value As String)
            mVersion = value
        End Set
    End Property

    ''' <summary>
    ''' There is only a getter, so the grid shows the port but cannot change it. The value comes
    ''' from the sockPort element or the initializer 8719.
    ''' </summary>
    <DefaultValue(8719)> <XmlIgnore()> _
    Public ReadOnly Property SockPort() As Integer
        Get
            Return mSockPort
        End Get
    End Property
    <XmlElement("sockPort")> Public mSockPort As Integer = 8719

    ''' <summary>
    ''' ReadOnly(True) marks this read-only for the grid, on top of it having no setter and being
    ''' hidden by Browsable(False).
    ''' </summary>
    <DefaultValue(2), Browsable(False), [ReadOnly](True)> <XmlIgnore()> _
    Public ReadOnly Property SockThreads() As Integer
        Get
            Return mSockThreads
        End Get
    End Property
    <XmlElement("sockThreads")> Public mSockThreads As Integer = 2

    <DefaultValue(8000000)> <XmlIgnore()> _
    Public ReadOnly Property SockMaxDataSize() As Integer
        Get
            Return mSockMaxDataSize
        End Get
    End Property
    <XmlElement("sockMaxDataSize")> Public mSockMaxDataSize As Integer = 8000000

    <DefaultValue(7200), [ReadOnly](True)> <XmlIgnore()> _
    Public ReadOnly Property SockThreadLifeTime() As Integer
        Get
            Return mSockThreadLifeTime
        End Get
    End Property
    <XmlElement("sockThreadLifeTime")> Public mSockThreadLifeTime As Integer = 7200

    <DefaultValue(40), Browsable(False), [ReadOnly](True)> <XmlIgnore()> _
    Public ReadOnly Property SockMaxThreads() As Integer
        Get
            Return mSockMaxThreads
        End Get
    End Property
    <XmlElement("sockMaxThreads")> Public mSockMaxThreads As Integer = 40

    ''' <summary>
    ''' No code in this class ties the high mark (default 4) and the low mark (default 2) to each
    ''' other or to SockMaxThreads (default 40), so any numbers read from the XML are kept as they
    ''' are.
    ''' </summary>
    <DefaultValue(4), Browsable(False), [ReadOnly](True)> <XmlIgnore()> _
    Public ReadOnly Property SockThreadsHighMark() As Integer
        Get
            Return mSockThreadsHighMark
        End Get
    End Property
    <XmlElement("sockThreadsHighMark")> Public mSockThreadsHighMark As Integer = 4

    <DefaultValue(2), Browsable(False), [ReadOnly](True)> <XmlIgnore()> _
    Public ReadOnly Property SockThreadsLowMark() As Integer
        Get
            Return mSockThreadsLowMark
        End Get
    End Property
    <XmlElement("sockThreadsLowMark")> Public mSockThreadsLowMark As Integer = 2

    <DefaultValue(9178)> <XmlIgnore()> _
    Public ReadOnly Property CmdPort() As Integer
        Get
            Return mCmdPort
        End Get
    End Property
    <XmlElement("cmdPort")> Public mCmdPort As Integer = 9178

    <DefaultValue(5), Browsable(False)> <XmlIgnore()> _
    Public ReadOnly Property DebugLevel() As Integer
        Get
            Return mDebugLevel
        End Get
    End Property
    <XmlElement("debugLevel")> Public mDebugLevel As Integer = 5

    ' public field for datares
    <XmlElement("dataRoot")> Public mDataRoot As String
    ''' <summary>
    ''' FolderNameEditor gives the grid a folder browse dialog for this value. With no initializer
    ''' and no DefaultValue, DataRoot stays Nothing when the XML has no dataRoot element.
    ''' </summary>
    <Editor(GetType(FolderNameEditor), GetType(UITypeEditor))> <XmlIgnore()> _
    Public Property DataRoot() As String
        Get
            Return mDataRoot
        End Get
        Set(ByVal value As String)
            mDataRoot = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the socket settings, this has a setter, so code and the grid can change the thread
    ''' count before the object is serialized again.
    ''' </summary>
    <DefaultValue(1), Browsable(False)> <XmlIgnore()> _
    Public Property TaskThreads() As Integer
        Get
            Return mTaskThreads
        End Get
        Set(ByVal value As Integer)
            mTaskThreads = value
        End Set
    End Property
    <XmlElement("taskThreads")> Public mTaskThreads As Integer = 1

    <DefaultValue(10), Browsable(False)> <XmlIgnore()> _
    Public ReadOnly Property SchedulePrecise() As Integer
        Get
            Return mSchedulePrecise
        End Get
    End Property
    <XmlElement("schedulePrecise")> Public mSchedulePrecise As Integer = 10

    ''' <summary>
    ''' The Integer field is cast to XsBool on each get, so an XML value other than 0 or 1, such as
    ''' 3, comes back as an XsBool holding 3 rather than No or Yes.
    ''' </summary>
    <DefaultValue(1), Browsable(False)> <XmlIgnore()> _
    Public Property ScheduleSaving() As XsBool
        Get
            Return CType(mScheduleSaving, XsBool)
        End Get
        Set(ByVal value As XsBool)
            ' Assigning the enum to the Integer field stores its underlying number, 0 for No or 1
            ' for Yes.
            mScheduleSaving = value
        End Set
    End Property
    <XmlElement("scheduleSaving")> Public mScheduleSaving As Integer = 1

    <DefaultValue(40), Browsable(False), [ReadOnly](True)> <XmlIgnore()> _
    Public ReadOnly Property ServicePendingStop() As Integer
        Get
            Return mServicePendingStop
        End Get
    End Property
    <XmlElement("servicePendingStop")> Public mServicePendingStop As Integer = 40

    ''' <summary>
    ''' Unlike ScheduleSaving, this has no DefaultValue, though its field starts at 0, which reads
    ''' as No.
    ''' </summary>
    <Browsable(False)> <XmlIgnore()> _
    Public Property EnableRA() As XsBool
        Get
            Return CType(mEnableRA, XsBool)
        End Get
        Set(ByVal value As XsBool)
            mEnableRA = value
        End Set
    End Property
    <XmlElement("enableRA")> Public mEnableRA As Integer = 0

    <Browsable(False)> <XmlIgnore()> _
    Public Property Holiday() As Integer
        Get
            Return mHoliday
        End Get
        Set(ByVal value As Integer)
            mHoliday = value
        End Set
    End Property
    <XmlElement("holiday")> Public mHoliday As Integer = 0

    <DefaultValue(60)> <XmlIgnore()> _
    Public ReadOnly Property DbMaxDroppingDays() As Integer
        Get
            Return mDbMaxDroppingDays
        End Get
    End Property
    <XmlElement("dbMaxDroppingDays")> Public mDbMaxDroppingDays As Integer = 60

    <DefaultValue(30000)> <XmlIgnore()> _
    Public ReadOnly Property DbMaxDroppingRows() As Integer
        Get
            Return mDbMaxDroppingRows
        End Get
    End Property
    <XmlElement("dbMaxDroppingRows")> Public mDbMaxDroppingRows As Integer = 30000

    <DefaultValue(2700)> <XmlIgnore()> _
    Public ReadOnly Property CgiLifeTime() As Integer
        Get
            Return mCgiLifeTime
        End Get
    End Property
    <XmlElement("cgiLifeTime")> Public mCgiLifeTime As Integer = 2700

End Class

''' <summary>
''' One catalog entry, with XML type name catalog. Index, name, alias, frozen state and owning
''' project name are all written as attributes of one element.
''' </summary>
<XmlType("catalog")> Public Class ProjCatNewInstallDlgCfg
    Inherits BaseCfg
    <XmlAttribute("version")> Public mVersion As String = "1"

    <Browsable(False), DefaultValue("1")> <XmlIgnore()> _
    Public Property Version() As String
        Get
            Return mVersion
        End Get
        Set(ByVal value As String)
            mVersion = value
        End Set
    End Property

    ''' <summary>
    ''' Index has no setter, so it changes only through mIndex, for example when the index attribute
    ''' is read. If the attribute is absent, it stays 0.
    ''' </summary>
    <XmlAttribute("index")> Public mIndex As Integer '序号
    <XmlIgnore()> _
    Public ReadOnly Property Index() As Integer
        Get
            Return mIndex
        End Get
    End Property

    <XmlAttribute("name")> Public mName As String '目录名称
    <XmlIgnore()> _
    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal value As String)
            mName = value
        End Set
    End Property

    <XmlAttribute("alias")> Public mAliasName As String '目录别名
    <XmlIgnore()> _
    Public Property AliasName() As String
        Get
            Return mAliasName
        End Get
        Set(ByVal value As String)
            mAliasName = value
        End Set
    End Property

    ''' <summary>
    ''' Kept as Integer and cast to FrozenType on read. For example, 9 reads back as
    ''' Only_administrator_can_read and 5 as Forbid_all_to_read_or_write. A number with no named
    ''' member is kept as it is.
    ''' </summary>
    <XmlAttribute("frozen")> Public mFrozen As Integer '目录的冻结状态
    <XmlIgnore()> _
       Public Property Frozen() As gdbsmgr.FrozenType
        Get
            Return CType(mFrozen, gdbsmgr.FrozenType)
        End Get
        Set(ByVal value As gdbsmgr.FrozenType)
            mFrozen = value
        End Set
    End Property

    <XmlAttribute("projectName")> Public mProjectName As String '所属工程名称
    <Browsable(False)> <XmlIgnore()> _
    Public Property ProjectName() As String
        Get
            Return mProjectName
        End Get
        Set(ByVal value As String)
            mProjectName = value
        End Set
    End Property

    ''' <summary>
    ''' XmlIgnore makes the serializer skip this field even though XmlElement is also present.
    ''' Within this class, only mProjectName names the project in the XML.
    ''' </summary>
    <XmlIgnore(), XmlElement("project")> Public mProject As ProjNewInstallDlgCfg '该目录下属的工程信息


End Class
