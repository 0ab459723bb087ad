' Stand-in for the server product's public kernel library, a Windows COM library that can't be had
' here. CreateObject("GSPUBLIB.IRevpfcHelper") finds this class by its ProgId. Only the members the
' program calls are here. The real library's password can't be had: the one this stand-in hands on
' is its own fixed value.
Imports System.Runtime.InteropServices

Namespace Global.GSPUBLIB

    <ProgId("GSPUBLIB.IRevpfcHelper")> _
    Public Class IRevpfcHelper

        Private Const FixedLibPwd As Integer = 1

        ''' <summary>
        ''' The product's data folder under this user's application data folder; made when it is missing.
        ''' </summary>
        Public ReadOnly Property AppDataPath() As String
            Get
                Dim path As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "gdbsmgr")
                IO.Directory.CreateDirectory(path)
                Return path
            End Get
        End Property

        Public ReadOnly Property LibPwd() As Integer
            Get
                Return FixedLibPwd
            End Get
        End Property
    End Class

End Namespace
