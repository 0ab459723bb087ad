''' <summary>
''' A form that only builds its designer controls; its Load handler does nothing.
''' </summary>
Public Class FrmProgress
    Dim m_Value As Integer

    Public Sub New()
        InitializeComponent()
    End Sub


    Private Sub FrmProgress_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
