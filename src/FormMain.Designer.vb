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
End Class
