''' <summary>
''' Declares three private native calls: two from gsclb.dll that take byte buffers by first-element
''' reference, and zlib's running crc32.
''' </summary>
Public Class Secu
    Private Declare Function getmac Lib "gsclb.dll" (ByRef macstr As Byte) As Integer
    Private Declare Function crypt Lib "gsclb.dll" (ByRef Path As Byte, ByRef src As Byte, ByRef dest As Byte) As Integer
    Private Declare Function crc32 Lib "zlibwapi.dll" (ByVal crc As Integer, ByRef buf As Byte, ByVal len As Integer) As Integer
End Class
