Option Strict Off
Option Explicit On

''' <summary>
''' Module members are shared program-wide. Any code in the namespace can read or change these
''' values.
''' </summary>
Module ModLogLock
    Friend gblnLoged As Integer
    Friend gstrRunningLog As String
    Friend gintErrorNum As Integer
    Friend g_BeDevelopment As String
    Friend Sub WriteLog(ByVal strMsg As String)
    End Sub

    ''' <summary>
    ''' The public kernel library's password; 0 where the library can't be created.
    ''' </summary>
    Friend Function GetLibPwd() As Integer
        Try
            Return CreateObject("GSPUBLIB.IRevpfcHelper").LibPwd
        Catch ex As Exception
            Return 0
        End Try
    End Function
End Module
