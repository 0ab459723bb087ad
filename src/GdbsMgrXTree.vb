Imports System.Xml.Serialization

Public Class GdbsMgrXTree
    Inherits PropertyGridXTree

    Friend AppPath As String
    Friend DataRootPath As String

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        InitXTree()
    End Sub

    Public Overridable Sub Close()

    End Sub

    Public ReadOnly Property Changed As Boolean


End Class
