' Holds friend string fields, a stop flag and a section-name constant. It also has a private
' binding to the ANSI kernel32 call that writes one key into a section of an INI file.
Imports System.Security.Permissions
Imports System.Xml.Serialization
Imports System.Runtime.InteropServices

Public Class DipCfg

    Friend pw As String
    Friend m1 As String
    Friend m2 As String
    Friend m3 As String
    Friend stopit As Boolean
    Private Const SectionName As String = "configuration"

    Private Declare Function WriteINI Lib "kernel32" Alias "WritePrivateProfileStringA" _
    (ByVal lpApplicationName As String, ByVal lpKeyName As String, _
    ByVal lpString As String, ByVal lpFileName As String) As Integer

End Class
