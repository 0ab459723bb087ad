Partial Class PropertyGridXTree
    Inherits BaseXTree

#Region " Windows 窗体设计器生成的代码 "

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    Friend WithEvents PropertyGrid1 As System.Windows.Forms.PropertyGrid

    Private components As System.ComponentModel.IContainer

#End Region

End Class
