' An About dialog whose confirm button closes the form. Callers may set the public CpRightUrl
' field, which starts as Nothing.
Imports Microsoft.Win32

Public Class CFrmAbout
    Inherits System.Windows.Forms.Form

    Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    Public CpRightUrl As String = Nothing

    Private Sub BtnConfirm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnConfirm.Click
        Close()
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
End Class
