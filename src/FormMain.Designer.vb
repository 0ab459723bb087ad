Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents GdbsCfgXtree1 As GdbsCfgXtree
    Friend WithEvents DomCfgXtree1 As DomCfgXtree
    Friend WithEvents MenuItemDeliter As System.Windows.Forms.MenuItem
    Friend WithEvents TabPageGdbsMgr As System.Windows.Forms.TabPage
    Friend WithEvents TabPageDBMgr As System.Windows.Forms.TabPage
    Friend WithEvents MenuItemServiceStart As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemServicePause As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemServiceContinue As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemServiceStop As System.Windows.Forms.MenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents StatusBarPanelSvcStatus As System.Windows.Forms.StatusBarPanel
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenu1 As System.Windows.Forms.ContextMenu
    Friend WithEvents CMenuItemStart As System.Windows.Forms.MenuItem
    Friend WithEvents CMenuItemPause As System.Windows.Forms.MenuItem
    Friend WithEvents CMenuItemContinue As System.Windows.Forms.MenuItem
    Friend WithEvents CMenuItemStop As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents CMenuItemExit As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDeliter2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemAbout As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemConfigur As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemOpen As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemClose As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemSave As System.Windows.Forms.MenuItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ToolBarButtonOpen As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonSave As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonClose As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonRun As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonPause As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonContinue As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButtonStop As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents MenuItemBrkReg As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemHelpManual As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemHelpForum As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemService As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDeliter3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemRID As System.Windows.Forms.MenuItem

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItemConfigur = New System.Windows.Forms.MenuItem
        Me.MenuItemOpen = New System.Windows.Forms.MenuItem
        Me.MenuItemClose = New System.Windows.Forms.MenuItem
        Me.MenuItemService = New System.Windows.Forms.MenuItem
        Me.MenuItemServiceStart = New System.Windows.Forms.MenuItem
        Me.MenuItemServicePause = New System.Windows.Forms.MenuItem
        Me.MenuItemServiceContinue = New System.Windows.Forms.MenuItem
        Me.MenuItemServiceStop = New System.Windows.Forms.MenuItem
        Me.MenuItemHelp = New System.Windows.Forms.MenuItem
        Me.MenuItemAbout = New System.Windows.Forms.MenuItem
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPageGdbsMgr = New System.Windows.Forms.TabPage
        Me.GdbsCfgXtree1 = New GdbsCfgXtree
        Me.TabPageDBMgr = New System.Windows.Forms.TabPage
        Me.DomCfgXtree1 = New DomCfgXtree
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.StatusBarPanelSvcStatus = New System.Windows.Forms.StatusBarPanel
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenu
        Me.CMenuItemStart = New System.Windows.Forms.MenuItem
        Me.CMenuItemPause = New System.Windows.Forms.MenuItem
        Me.CMenuItemContinue = New System.Windows.Forms.MenuItem
        Me.CMenuItemStop = New System.Windows.Forms.MenuItem
        Me.TabControl1.SuspendLayout()
        Me.TabPageGdbsMgr.SuspendLayout()
        Me.TabPageDBMgr.SuspendLayout()
        CType(Me.StatusBarPanelSvcStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemConfigur, Me.MenuItemService, Me.MenuItemHelp})
        '
        'MenuItemConfigur
        '
        Me.MenuItemConfigur.Index = 0
        Me.MenuItemConfigur.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemOpen, Me.MenuItemClose})
        Me.MenuItemConfigur.Text = "&Configure"
        '
        'MenuItemOpen
        '
        Me.MenuItemOpen.Index = 0
        Me.MenuItemOpen.Text = "&Open"
        '
        'MenuItemClose
        '
        Me.MenuItemClose.Index = 1
        Me.MenuItemClose.Text = "&Close"
        '
        'MenuItemService
        '
        Me.MenuItemService.Index = 1
        Me.MenuItemService.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemServiceStart, Me.MenuItemServicePause, Me.MenuItemServiceContinue, Me.MenuItemServiceStop})
        Me.MenuItemService.Text = "&Service"
        '
        'MenuItemServiceStart
        '
        Me.MenuItemServiceStart.Index = 0
        Me.MenuItemServiceStart.Text = "&Start"
        '
        'MenuItemServicePause
        '
        Me.MenuItemServicePause.Index = 1
        Me.MenuItemServicePause.Text = "&Pause"
        '
        'MenuItemServiceContinue
        '
        Me.MenuItemServiceContinue.Index = 2
        Me.MenuItemServiceContinue.Text = "C&ontinue"
        '
        'MenuItemServiceStop
        '
        Me.MenuItemServiceStop.Index = 3
        Me.MenuItemServiceStop.Text = "S&top"
        '
        'MenuItemHelp
        '
        Me.MenuItemHelp.Index = 2
        Me.MenuItemHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemAbout})
        Me.MenuItemHelp.Text = "&Help"
        '
        'MenuItemAbout
        '
        Me.MenuItemAbout.Index = 0
        Me.MenuItemAbout.Text = "&About"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageGdbsMgr)
        Me.TabControl1.Controls.Add(Me.TabPageDBMgr)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(640, 418)
        Me.TabControl1.TabIndex = 0
        '
        'TabPageGdbsMgr
        '
        Me.TabPageGdbsMgr.Controls.Add(Me.GdbsCfgXtree1)
        Me.TabPageGdbsMgr.Location = New System.Drawing.Point(4, 22)
        Me.TabPageGdbsMgr.Name = "TabPageGdbsMgr"
        Me.TabPageGdbsMgr.Size = New System.Drawing.Size(632, 392)
        Me.TabPageGdbsMgr.TabIndex = 0
        Me.TabPageGdbsMgr.Text = "Server"
        '
        'GdbsCfgXtree1
        '
        Me.GdbsCfgXtree1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GdbsCfgXtree1.Location = New System.Drawing.Point(0, 0)
        Me.GdbsCfgXtree1.Name = "GdbsCfgXtree1"
        Me.GdbsCfgXtree1.Size = New System.Drawing.Size(632, 392)
        Me.GdbsCfgXtree1.TabIndex = 0
        '
        'TabPageDBMgr
        '
        Me.TabPageDBMgr.Controls.Add(Me.DomCfgXtree1)
        Me.TabPageDBMgr.Location = New System.Drawing.Point(4, 22)
        Me.TabPageDBMgr.Name = "TabPageDBMgr"
        Me.TabPageDBMgr.Size = New System.Drawing.Size(632, 392)
        Me.TabPageDBMgr.TabIndex = 1
        Me.TabPageDBMgr.Text = "Data root"
        '
        'DomCfgXtree1
        '
        Me.DomCfgXtree1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DomCfgXtree1.Location = New System.Drawing.Point(0, 0)
        Me.DomCfgXtree1.Name = "DomCfgXtree1"
        Me.DomCfgXtree1.Size = New System.Drawing.Size(632, 392)
        Me.DomCfgXtree1.TabIndex = 0
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 418)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanelSvcStatus})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(640, 22)
        Me.StatusBar1.TabIndex = 1
        '
        'StatusBarPanelSvcStatus
        '
        Me.StatusBarPanelSvcStatus.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanelSvcStatus.Name = "StatusBarPanelSvcStatus"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenu = Me.ContextMenu1
        Me.NotifyIcon1.Text = "gdbsmgr"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenu1
        '
        Me.ContextMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.CMenuItemStart, Me.CMenuItemPause, Me.CMenuItemContinue, Me.CMenuItemStop})
        '
        'CMenuItemStart
        '
        Me.CMenuItemStart.Index = 0
        Me.CMenuItemStart.Text = "&Start"
        '
        'CMenuItemPause
        '
        Me.CMenuItemPause.Index = 1
        Me.CMenuItemPause.Text = "&Pause"
        '
        'CMenuItemContinue
        '
        Me.CMenuItemContinue.Index = 2
        Me.CMenuItemContinue.Text = "C&ontinue"
        '
        'CMenuItemStop
        '
        Me.CMenuItemStop.Index = 3
        Me.CMenuItemStop.Text = "S&top"
        '
        'FormMain
        '
        Me.ClientSize = New System.Drawing.Size(640, 440)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusBar1)
        Me.Menu = Me.MainMenu1
        Me.Name = "FormMain"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageGdbsMgr.ResumeLayout(False)
        Me.TabPageDBMgr.ResumeLayout(False)
        CType(Me.StatusBarPanelSvcStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
