Imports System.Text

''' <summary>
''' A new request always carries cmd "reg". The other fields start as Nothing until assigned.
''' </summary>
Public Class RidRequest
    'm1 is sn, m2 is install id, m3 is masterid
    Public cmd As String = "reg"
    Public gd As String
    Public m1 As String
    Public m2 As String
    Public m3 As String
    Public username As String
    Public usertype As String
    Public email As String
    Public phone As String


    Private encoder As Encoding = System.Text.Encoding.GetEncoding("UTF-8")
End Class
