''' <summary>
''' Base for domain dialog settings; its protected fields stay outside XML serialization.
''' </summary>
Public Class DomDlgCfg : Inherits DlgCfg
    Protected method As String
    Protected domXtree As DomCfgXtree

    Public Sub New()
    End Sub

End Class
