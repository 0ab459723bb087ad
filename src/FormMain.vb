Option Strict Off
Option Explicit On 
Imports System.ServiceProcess
''' <summary>
''' Main window of the console. The menu and tray menu handlers here only forward to shared routines
''' such as ServiceStart, ServiceStop, OpenConfig and CloseConfig.
''' </summary>
Public Class FormMain

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化代码
        InitForm()
        ' Attached here rather than with Handles, so FormMain_Load runs when the form is first
        ' shown, after InitForm has finished.
        AddHandler Me.Load, AddressOf FormMain_Load
    End Sub

    Private Sub MenuItemAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemAbout.Click
        ShowAbout()
    End Sub

    Private Sub CloseSettingsToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        close_settings()
    End Sub

    Private Sub CMenuItemStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMenuItemStart.Click
        ServiceStart()
    End Sub

    Private Sub CMenuItemStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMenuItemStop.Click
        ServiceStop()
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
    End Sub


    Private Sub MenuItemRID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemRID.Click

    End Sub


    Private Sub MenuItemServiceStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemServiceStart.Click

    End Sub

    Private Sub MenuItemServicePause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemServicePause.Click

    End Sub

    Private Sub MenuItemServiceStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemServiceStop.Click

    End Sub


    Private Sub MenuItemServiceContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemServiceContinue.Click

    End Sub

    Private Sub FormMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Win32 message values sent when the Windows session ends through logoff or shutdown.
    ''' </summary>
    Private Const WM_QUERYENDSESSION As Int32 = &H11
    Private Const WM_ENDSESSION As Int32 = &H16
    Public appExit As Boolean

    Public isWinAdmin As Boolean
End Class
