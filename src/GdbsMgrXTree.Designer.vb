Partial Class GdbsMgrXTree
    Inherits PropertyGridXTree

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
