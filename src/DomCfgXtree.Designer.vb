Partial Class DomCfgXtree

#Region " Windows 窗体设计器生成的代码 "

    Inherits gdbsmgr.GdbsMgrXTree

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Name = "DomCfgXtree"
    End Sub

#End Region

End Class
