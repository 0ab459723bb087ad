Imports System
Imports System.Drawing
Imports System.Xml
Imports System.Xml.Serialization
Imports System.ServiceProcess
Imports System.Windows.Forms
Imports Microsoft.VisualBasic

Partial Public Class GdbsCfgXtree : Inherits GdbsMgrXTree
#Region "private variable"
    Dim mGdbsCfgFileName As String
    Dim mDirPath As String
    Private mXmlSerializer As XmlSerializer
#End Region

#Region "custom evnent definition"
    ''' <summary>
    ''' Friend, so only code in this assembly can handle it.
    ''' </summary>
    Friend Event DataRootChanged As DataRootChangedEventHandler
#End Region ' custom event definition

#Region "constructor & destructor"
    Public Sub New()
        InitializeComponent()
        InitializeObject()
    End Sub
#End Region '构造及析构函数

    Private Function HasSysComputer(ByRef siteXmlDoc As XmlDocument) As Boolean
        Return True
    End Function

End Class
