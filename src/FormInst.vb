Partial Class FormInst

    Public Sub New()
        InitializeComponent()
        InitializeObject()
    End Sub

End Class
