' Program entry module that fills global paths, product details and the installed server's
' registry values, then starts one of two forms. Main depends on order: the app-data path comes
' from a COM helper before logging is set up, and the registry name is fixed before the registry
' is read. Option Strict Off lets the late-bound COM call and the Object-to-String registry
' assignments compile.
Option Strict Off
Option Explicit On
Imports System
Imports System.ServiceProcess
Imports System.Xml.Serialization
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Text
Imports Microsoft.Win32

Module ModMain
    Public g_DefServicePW As String
    Public g_DefEncode As System.Text.Encoding
    ''' <summary>
    ''' ANSI profile reader. The caller must pass a buffer string already nSize characters long, and
    ''' the return value is the number of characters copied into it.
    ''' </summary>
    Declare Function getPrivateProfilestring Lib "kernel32" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
    Public Declare Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    Public gs_DataRootDir As String
    Public gi_DataRootDirLen As Integer
    Public gs_UserCfgFileName As String
    Public gs_UserAppDataPath As String
    Public gs_AppPath As String
    Friend g_ServiceController As ServiceController
    Public g_gdbsmgrServiceStatus As String
    Friend g_ServerGuid As String
    Friend g_ProductInstPath As String
    Friend g_SMgrServiceAppPath As String
    Public FrmMain As FormMain
    Public FrmInst As FormInst
    Public g_IsWin7 As Boolean
    Public g_ServerCatalogProductState As Integer
    Public FrmInst1 As FormInst
    Friend g_InstallOp As InstallOp
    Public g_IsApp As Boolean
    Public g_frozen As Boolean
    Public g_DomainLoginDlgOpend As Object
    Friend g_IsWinVista As Boolean
    Public gs_AppDataPath As String
    Public g_IsBizLoadin As Boolean
    Friend g_SMgrServiceRegisted As Integer
    Public g_ServiceAPP_SVR_Type As String
    Public g_gdbsmgrSPName As String
    Public g_ProductDesc As String
    Public g_ProductCompanyName As String
    Public g_PublishVersion As String
    Public g_CopyrightDesc As String
    Sub Main()
        gs_AppPath = System.Windows.Forms.Application.StartupPath
        g_gdbsmgrSPName = "gdbsmgr"
        Try

            ' Late-bound through Option Strict Off. If the ProgID is not registered, CreateObject
            ' throws, and the Catch turns that into a message and an immediate End.
            Dim objHelper As Object = CreateObject("GSPUBLIB.IRevpfcHelper")
            If objHelper IsNot Nothing Then
                gs_AppDataPath = objHelper.AppDataPath
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            End
        End Try

        ' Must follow the COM lookup, because the log file path is built from gs_AppDataPath.
        UserLogInit()
        LoadVersionFromRegistry()
        ' Vista reports major version 6.0, and later releases report higher values; for example,
        ' Windows 7 at 6.1 also sets g_IsWinVista.
        If Environment.OSVersion.Version.Major >= 6 Then
            g_IsWinVista = True
        End If
        g_frozen = False
        ModLogLock.g_BeDevelopment = ""
        g_ProductDesc = System.Windows.Forms.Application.ProductName
        g_ProductCompanyName = System.Windows.Forms.Application.CompanyName
        g_PublishVersion = System.Windows.Forms.Application.ProductVersion
        g_CopyrightDesc = "Copyright (C) 2011 Example Author, all rights reserved."


        ' InStr searches the whole command line, including the program path, so any occurrence of
        ' /i selects the installer form.
        If InStr(Environment.CommandLine, "/i") > 0 Then
            g_IsApp = True
            ' In installer mode, a failed library check shows a localized message before exiting
            ' with -100; the normal path below exits silently.
            If CInt(ModLogLock.GetLibPwd()) <= 0 Then
                MsgBox(GetLangStr("LoadPublicKernelLibFailed"))
                Environment.Exit(-100)
            End If
            FrmInst = New FormInst()
            Application.Run(FrmInst)
        Else
            g_IsApp = False
            If CInt(ModLogLock.GetLibPwd()) <= 0 Then
                Environment.Exit(-100)
            End If
            FrmMain = New FormMain()
            ' Application.Run blocks until the form closes, so Main returns only after the chosen
            ' form ends.
            Application.Run(FrmMain)
        End If
    End Sub


    Friend g_ServiceGuid As String
    Friend g_bSMgrServiceRegisted As String
    Friend g_CustomServerName As String
    Friend g_bIsInstallPNGProduct As Boolean
    Friend g_mainDirLen As Integer

    Private m_LangStrs As New Resources.ResourceManager("gdbsmgr.Lang", GetType(ModMain).Assembly)

    ''' <summary>
    ''' ResourceManager.GetString returns Nothing when the key is absent from the gdbsmgr.Lang
    ''' resources.
    ''' </summary>
    Friend Function GetLangStr(ByVal key As String) As String
        Return m_LangStrs.GetString(key)
    End Function

    Sub UserLogInit()
        gblnLoged = 0
        gintErrorNum = 0
        ' The log file sits directly under the app-data path found in Main.
        gstrRunningLog = gs_AppDataPath & "\gdbsmgr.log"
    End Sub

    ''' <summary>
    ''' Reads the installed server's entries; an absent key leaves them Nothing.
    ''' </summary>
    Sub LoadVersionFromRegistry()
        Dim key As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\" & g_gdbsmgrSPName)
        If key Is Nothing Then Return
        ' A missing value comes back as Nothing, and Option Strict Off converts the returned
        ' Object to String.
        g_ProductInstPath = key.GetValue("ProductInstPath")
        g_SMgrServiceAppPath = key.GetValue("SMgrServiceAppPath")
        g_ServerGuid = key.GetValue("ServerGuid")
        g_ServiceGuid = key.GetValue("ServiceGuid")
        key.Close()
    End Sub

End Module
