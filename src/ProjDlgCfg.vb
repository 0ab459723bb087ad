''' <summary>
''' Base for project dialog settings; its protected fields stay outside XML serialization.
''' </summary>
Public Class ProjDlgCfg : Inherits DlgCfg
    Protected method As String
    Protected objDomCfg As DomCfg
    Protected domXtree As DomCfgXtree

    Public Sub New()
    End Sub

End Class
