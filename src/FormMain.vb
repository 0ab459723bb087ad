' A Windows Forms window that controls one Windows service and edits two configuration trees. The
' constructor sets the title, gives both trees the application path and creates the shared global
' ServiceController before it wires Load. Main-menu and context-menu items lead to four service
' commands. All four go through ServiceControl, which sends the control, waits up to 30 seconds
' and then reruns FormMain_Load to refresh the status text and the enabled items. The settings
' tree's data root drives the domain tree: both open together, the domain tree reopens on
' DataRootChanged, and both close from the Close menu or when the window closes.
Option Strict Off
Option Explicit On 
Imports System.ServiceProcess
Public Class FormMain

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化代码
        InitForm()
        ' Load is wired only after InitForm, so g_ServiceController exists before FormMain_Load
        ' reads its Status.
        AddHandler Me.Load, AddressOf FormMain_Load
    End Sub

    Private Sub MenuItemAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemAbout.Click
        ShowAbout()
    End Sub

    Private Sub CloseSettingsToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        CloseConfig()
    End Sub

    Private Sub CMenuItemStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMenuItemStart.Click
        ServiceStart()
    End Sub

    Private Sub CMenuItemStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMenuItemStop.Click
        ServiceStop()
    End Sub

    Private Sub CMenuItemPause_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMenuItemPause.Click
        ServicePause()
    End Sub

    Private Sub CMenuItemContinue_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMenuItemContinue.Click
        ServiceContinue()
    End Sub

    Private Sub MenuItemOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemOpen.Click
        OpenConfig()
    End Sub

    Private Sub MenuItemClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemClose.Click
        CloseConfig()
    End Sub

    Private Sub Panel4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
        MyBase.OnResize(e)
    End Sub


    Private Sub MenuItemRID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemRID.Click

    End Sub


    Private Sub MenuItemServiceStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemServiceStart.Click
        ServiceStart()
    End Sub

    Private Sub MenuItemServicePause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemServicePause.Click
        ServicePause()
    End Sub

    Private Sub MenuItemServiceStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemServiceStop.Click
        ServiceStop()
    End Sub


    Private Sub MenuItemServiceContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemServiceContinue.Click
        ServiceContinue()
    End Sub

    Private Sub FormMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        CloseConfig()
    End Sub

    Private Sub InitForm()
        Text = g_ProductDesc
        GdbsCfgXtree1.AppPath = gs_AppPath
        DomCfgXtree1.AppPath = gs_AppPath
        ' The Load refresh and all four service commands use this one instance, so it must be set
        ' before either runs.
        g_ServiceController = New ServiceController(g_gdbsmgrSPName)
    End Sub

    ''' <summary>
    ''' Shows the service's status and enables Start, Stop, Pause and Continue to match; ServiceStart,
    ''' ServiceStop, ServicePause and ServiceContinue call it again.
    ''' </summary>
    Private Sub FormMain_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim status As SERVICE = g_ServiceController.Status
        g_gdbsmgrServiceStatus = status.ToString()
        StatusBarPanelSvcStatus.Text = g_gdbsmgrServiceStatus
        ' Each item is enabled only in one exact state, for example Running enables Stop and Pause
        ' only, and a pending state such as StartPending enables none.
        MenuItemServiceStart.Enabled = (status = SERVICE.STOPPED)
        ' The context-menu items mirror the main-menu items, so both menus always offer the same
        ' commands.
        CMenuItemStart.Enabled = MenuItemServiceStart.Enabled
        MenuItemServiceStop.Enabled = (status = SERVICE.RUNNING)
        CMenuItemStop.Enabled = MenuItemServiceStop.Enabled
        MenuItemServicePause.Enabled = (status = SERVICE.RUNNING)
        CMenuItemPause.Enabled = MenuItemServicePause.Enabled
        MenuItemServiceContinue.Enabled = (status = SERVICE.PAUSED)
        CMenuItemContinue.Enabled = MenuItemServiceContinue.Enabled
    End Sub

    Private Sub ServiceStart()
        ServiceControl(AddressOf g_ServiceController.Start, ServiceControllerStatus.Running)
    End Sub

    Private Sub ServiceStop()
        ServiceControl(AddressOf g_ServiceController.Stop, ServiceControllerStatus.Stopped)
    End Sub

    Private Sub ServicePause()
        ServiceControl(AddressOf g_ServiceController.Pause, ServiceControllerStatus.Paused)
    End Sub

    Private Sub ServiceContinue()
        ' Continue waits for Running, the same target as Start, because a resumed service reports
        ' Running.
        ServiceControl(AddressOf g_ServiceController.Continue, ServiceControllerStatus.Running)
    End Sub

    ''' <summary>
    ''' Sends the service one control, waits for the status it leads to and shows an error's message,
    ''' then shows the status as FormMain_Load does.
    ''' </summary>
    Private Sub ServiceControl(ByVal control As Action, ByVal desiredStatus As ServiceControllerStatus)
        Try
            control()
            ' If the status is not reached within 30 seconds, WaitForStatus throws a timeout
            ' exception, and the catch below shows its message like any failed control.
            g_ServiceController.WaitForStatus(desiredStatus, TimeSpan.FromSeconds(30))
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' The refresh runs whether or not the control succeeded, so after a failure or timeout the
        ' menus still match the service's real state.
        FormMain_Load(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Opens the server settings, then the data root that they name; Open(dataRoot) closes the data
    ''' root that was open.
    ''' </summary>
    Private Sub OpenConfig()
        ' The tree is closed first so its unsaved changes are written before it is read again.
        GdbsCfgXtree1.Close()
        GdbsCfgXtree1.Open()
        ' The data root comes from the settings just opened, so the domain tree always follows the
        ' file's current value.
        DomCfgXtree1.Open(GdbsCfgXtree1.ObjGdbsCfg.DataRoot)
    End Sub

    ''' <summary>
    ''' Closes both trees; each saves what changed.
    ''' </summary>
    Private Sub CloseConfig()
        GdbsCfgXtree1.Close()
        DomCfgXtree1.Close()
    End Sub

    ''' <summary>
    ''' When the data root is edited in the settings tree, the domain tree moves to the new root at
    ''' once.
    ''' </summary>
    Private Sub GdbsCfgXtree1_DataRootChanged(ByVal newDataRoot As String) Handles GdbsCfgXtree1.DataRootChanged
        DomCfgXtree1.Open(newDataRoot)
    End Sub

    Private Sub ShowAbout()
        ' Using disposes the dialog once the modal ShowDialog returns, and passing Me makes this
        ' form its owner.
        Using frmAbout As New CFrmAbout()
            frmAbout.LblName.Text = g_ProductDesc
            frmAbout.LblVersion.Text = g_PublishVersion
            frmAbout.LblCopyright.Text = g_CopyrightDesc
            frmAbout.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' These are the Windows message identifiers for the end-session query and the end-session
    ''' notice.
    ''' </summary>
    Private Const WM_QUERYENDSESSION As Int32 = &H11
    Private Const WM_ENDSESSION As Int32 = &H16
    Public appExit As Boolean

    Public isWinAdmin As Boolean
End Class
