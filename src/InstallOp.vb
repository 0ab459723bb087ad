' Carries the shared state of one install operation. The constructor takes the data root
' configuration and path from the given tree, and the remaining fields start at their defaults for
' callers to fill.
Option Explicit On

Public Class InstallOp
    Friend DomXtree As DomCfgXtree
    Friend ObjDataRootCfg As DataRootCfg
    Friend ObjDomainCfg As DomCfg
    Friend ObjProjectCfg As DomProjCfg
    Friend ObjCatalogCfg As DomProjCatCfg

    Friend DataRootPath As String
    Friend InstSiteDir As String
    Friend SetupDir As String
    Friend SetupINIPath As String
    Friend SetupINIFile As String
    Friend InstallType As String
    Friend ReportFormat As String
    Friend SrcDomain As String
    Friend Domain As String
    Friend Project As String
    Friend Catalog As String
    Friend UsingCatStructXml As Boolean
    Friend UseGlobCgiDir As Boolean

    Public Sub New(ByRef objXtree As DomCfgXtree)
        DomXtree = objXtree
        ObjDataRootCfg = DomXtree.ObjDataRootCfg
        DataRootPath = DomXtree.DataRootPath
        ' Checked once, at construction. With DataRootPath "D:\Data" it looks for
        ' "D:\Data\cgi-bin\UseGlobCgiDir.cfg".
        UseGlobCgiDir = System.IO.File.Exists(DataRootPath & "\cgi-bin\UseGlobCgiDir.cfg")
    End Sub
End Class
