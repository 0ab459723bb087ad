Partial Class FormInst

    Public Sub New()
        InitializeComponent()
        InitializeObject()
    End Sub

    Private Sub InitializeObject()
        Text = g_ProductDesc
        GdbsCfgXtree1.AppPath = gs_AppPath
        DomCfgXtree1.AppPath = gs_AppPath
    End Sub

    ''' <summary>
    ''' Opens the server settings and their data root; InstallOp reads the open data root.
    ''' </summary>
    Private Sub FormInst_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        GdbsCfgXtree1.Open()
        DomCfgXtree1.Open(GdbsCfgXtree1.ObjGdbsCfg.DataRoot)
        g_InstallOp = New InstallOp(DomCfgXtree1)
    End Sub

    Private Sub GdbsCfgXtree1_DataRootChanged(ByVal newDataRoot As String) Handles GdbsCfgXtree1.DataRootChanged
        DomCfgXtree1.Open(newDataRoot)
    End Sub

End Class
