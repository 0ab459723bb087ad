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
    Friend Sub WriteLog(ByVal strMsg As String)
    End Sub
End Module
