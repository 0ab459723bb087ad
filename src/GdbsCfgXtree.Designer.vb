Partial Class GdbsCfgXtree

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Name = "GdbsCfgXtree"
    End Sub

End Class
