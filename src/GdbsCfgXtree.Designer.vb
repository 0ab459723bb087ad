Partial Class GdbsCfgXtree

    Private components As System.ComponentModel.IContainer

End Class
