Partial Class GdbsMgrXTree
    Inherits PropertyGridXTree

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Name = "GdbsMgrXTree"
    End Sub

End Class
