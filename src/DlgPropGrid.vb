''' <summary>
''' This dialog hosts a PropertyGrid with confirm and cancel buttons.
''' </summary>
Public Class DlgPropGrid

    Public Sub New()

        ' Cet appel est nécessaire pour le Concepteur Windows Form.
        InitializeComponent()

    End Sub

    Private Sub PropertyGrid1_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs)
    End Sub
    Private Sub DlgPropGrid_Load(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub


End Class
