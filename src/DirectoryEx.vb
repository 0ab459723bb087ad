''' <summary>
''' Declares a copy-failure event reporting source, target and failed flag.
''' </summary>
Public Class DirectoryEx

    Friend Event failCopy As failCopyEventHandler
    Public Delegate Sub failCopyEventHandler(ByVal source As String, ByVal target As String, ByVal failed As Boolean)

End Class
