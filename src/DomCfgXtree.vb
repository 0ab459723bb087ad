Imports System.Xml.Serialization

Public Class DomCfgXtree

    Friend DataRootCfgChanged As Boolean ' for new page create check and on mainfrm.closing save
    Friend ObjDataRootCfg As DataRootCfg

    ''' <summary>
    ''' The serializers are kept in fields so each is built once. Constructing an XmlSerializer is
    ''' costly.
    ''' </summary>
    Private Serializer As XmlSerializer
    Private Serializer4NewPage As XmlSerializer
    Private CatalogSerializer As XmlSerializer
    Private ProjectSerializer As XmlSerializer
    Friend OpenNow As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Initialize()
    End Sub

    'Check the xml document's version
    Friend Shared Function CheckVersion(ByRef Xdoc As System.Xml.XmlDocument) As Boolean

        Return True

    End Function

End Class
