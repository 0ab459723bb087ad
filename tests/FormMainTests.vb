''' <summary>
''' Drives FormMain through its menu items as a user would and checks the trees, the status bar and
''' the About box it shows. ShowFormMain sets the globals gs_AppPath and g_gdbsmgrSPName before it
''' constructs and shows the form. Each test closes the form when it ends.
''' </summary>
Public Class FormMainTests

    Private Function ShowFormMain(ByVal appPath As String) As FormMain
        gs_AppPath = appPath
        ' The GUID gives each form a g_gdbsmgrSPName that no earlier test has used.
        g_gdbsmgrSPName = "gdbsmgr-" & Guid.NewGuid().ToString("N")
        Dim frm As New FormMain()
        frm.Show()
        Return frm
    End Function

    <Fact>
    Public Sub ConfigureOpenFillsBothTreesAndCloseKeepsTheEdit()
        Dim dataRoot As String = Nothing
        Dim frm As FormMain = ShowFormMain(MakeAppPath(dataRoot))
        Dim resized As Boolean = False
        AddHandler frm.Resize, Sub() resized = True
        ' Widening the form must raise Resize, after which the tab control is expected to span the
        ' whole client width.
        frm.Width += 100
        Assert.True(resized)
        Assert.Equal(frm.ClientSize.Width, frm.TabControl1.Width)
        ' Open fills the gdbs tree from gs_AppPath and the DOM tree from the data root that file
        ' names; that root shows as the text of the DOM tree's root node, with dom1 and dom2 below
        ' it.
        frm.MenuItemOpen.PerformClick()
        Assert.Equal(1, frm.GdbsCfgXtree1.TreeView1.Nodes.Count)
        Assert.Equal(dataRoot, frm.DomCfgXtree1.TreeView1.Nodes(0).Text)
        Assert.Equal(2, frm.DomCfgXtree1.TreeView1.Nodes(0).Nodes.Count)

        Dim otherRoot As String = MakeDataRoot(dataRoot & "-other")
        ' Changing DataRoot in the gdbs grid is expected to reopen the DOM tree on the new root
        ' without another click on Open.
        EditInGrid(frm.GdbsCfgXtree1, {}, "DataRoot", otherRoot)
        Assert.Equal(otherRoot, frm.DomCfgXtree1.TreeView1.Nodes(0).Text)
        ' Close empties the DOM tree and saves the new data root to gdbscfg.xml under gs_AppPath.
        frm.MenuItemClose.PerformClick()
        Assert.Equal(0, frm.DomCfgXtree1.TreeView1.Nodes.Count)
        Assert.Equal(otherRoot, XDocument.Load(Path.Combine(gs_AppPath, "gdbscfg.xml")).Root.<dataRoot>.Value)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ServiceStartPauseContinueStopShowsTheStatus()
        Dim dataRoot As String = Nothing
        Dim frm As FormMain = ShowFormMain(MakeAppPath(dataRoot))
        ' The status shows in upper case; each click below moves it one step, and the Enabled
        ' state of the menu items follows it.
        Assert.Equal("STOPPED", frm.StatusBarPanelSvcStatus.Text)
        frm.MenuItemServiceStart.PerformClick()
        Assert.Equal("RUNNING", frm.StatusBarPanelSvcStatus.Text)
        Assert.False(frm.MenuItemServiceStart.Enabled)
        Assert.True(frm.CMenuItemStop.Enabled)
        frm.MenuItemServicePause.PerformClick()
        Assert.Equal("PAUSED", frm.StatusBarPanelSvcStatus.Text)
        Assert.True(frm.MenuItemServiceContinue.Enabled)
        Assert.False(frm.MenuItemServicePause.Enabled)
        frm.MenuItemServiceContinue.PerformClick()
        Assert.Equal("RUNNING", frm.StatusBarPanelSvcStatus.Text)
        frm.MenuItemServiceStop.PerformClick()
        Assert.Equal("STOPPED", frm.StatusBarPanelSvcStatus.Text)
        ' Stop also leaves the status text in g_gdbsmgrServiceStatus.
        Assert.Equal("STOPPED", g_gdbsmgrServiceStatus)
        frm.Close()
    End Sub

    <Fact>
    Public Sub HelpAboutShowsNameVersionCopyrightAndOkClosesIt()
        g_ProductDesc = "Test product"
        g_PublishVersion = "9.8.7"
        g_CopyrightDesc = "Copyright test line"
        Dim dataRoot As String = Nothing
        Dim frm As FormMain = ShowFormMain(MakeAppPath(dataRoot))
        Dim texts As String() = Nothing
        ' The About box is expected to be modal, so PerformClick returns only once the box closes;
        ' the timer's Tick still runs within the dialog's message loop, reads the labels and
        ' presses OK.
        Using timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       Dim about As CFrmAbout = Application.OpenForms.OfType(Of CFrmAbout)().FirstOrDefault()
                                       ' Ticks that come before the dialog opens do nothing; Stop
                                       ' keeps the timer from firing again once the box has been
                                       ' found.
                                       If about Is Nothing Then Return
                                       timer.Stop()
                                       texts = {about.LblName.Text, about.LblVersion.Text, about.LblCopyright.Text}
                                       about.BtnConfirm.PerformClick()
                                   End Sub
            timer.Start()
            frm.MenuItemAbout.PerformClick()
        End Using
        Assert.Equal({"Test product", "9.8.7", "Copyright test line"}, texts)
        ' No CFrmAbout may stay open after OK is pressed.
        Assert.Empty(Application.OpenForms.OfType(Of CFrmAbout)())
        frm.Close()
    End Sub

End Class
