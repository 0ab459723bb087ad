Partial Class DlgPropGrid
    Inherits Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnConfirm As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PropertyGrid1 As System.Windows.Forms.PropertyGrid
    Friend WithEvents LabelIntro As Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LabelIntro = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PropertyGrid1 = New System.Windows.Forms.PropertyGrid
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.BtnConfirm = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LabelIntro)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 40)
        Me.Panel1.TabIndex = 0
        '
        'LabelIntro
        '
        Me.LabelIntro.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelIntro.Location = New System.Drawing.Point(0, 0)
        Me.LabelIntro.Name = "LabelIntro"
        Me.LabelIntro.Size = New System.Drawing.Size(400, 40)
        Me.LabelIntro.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PropertyGrid1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 40)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(400, 300)
        Me.Panel2.TabIndex = 1
        '
        'PropertyGrid1
        '
        Me.PropertyGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PropertyGrid1.Location = New System.Drawing.Point(0, 0)
        Me.PropertyGrid1.Name = "PropertyGrid1"
        Me.PropertyGrid1.Size = New System.Drawing.Size(400, 300)
        Me.PropertyGrid1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.BtnConfirm)
        Me.Panel3.Controls.Add(Me.BtnCancel)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 340)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(400, 40)
        Me.Panel3.TabIndex = 2
        '
        'BtnConfirm
        '
        Me.BtnConfirm.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnConfirm.Location = New System.Drawing.Point(232, 8)
        Me.BtnConfirm.Name = "BtnConfirm"
        Me.BtnConfirm.Size = New System.Drawing.Size(75, 23)
        Me.BtnConfirm.TabIndex = 0
        Me.BtnConfirm.Text = "OK"
        '
        'BtnCancel
        '
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(313, 8)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(75, 23)
        Me.BtnCancel.TabIndex = 1
        Me.BtnCancel.Text = "Cancel"
        '
        'DlgPropGrid
        '
        Me.AcceptButton = Me.BtnConfirm
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(400, 380)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "DlgPropGrid"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
