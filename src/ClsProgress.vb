''' <summary>
''' Holds one shared integer field, Tm, which is private by default.
''' </summary>
Public Class ClsProgress
    Shared Tm As Integer
End Class
