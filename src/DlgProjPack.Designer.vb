Partial Class DlgProjPack
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelFoot As System.Windows.Forms.Panel
    Friend WithEvents PanelHead As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnConfirm As System.Windows.Forms.Button
    Friend WithEvents LblProj As System.Windows.Forms.Label
    Friend WithEvents PanelTips As System.Windows.Forms.Panel
    Friend WithEvents PanelSaveTo As System.Windows.Forms.Panel
    Friend WithEvents PanelMain As System.Windows.Forms.Panel
    Friend WithEvents PanelList As System.Windows.Forms.Panel
    Friend WithEvents LblSave As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents BtnBrowse As System.Windows.Forms.Button
    Friend WithEvents LblTips As System.Windows.Forms.Label
    Friend WithEvents LstCats As System.Windows.Forms.CheckedListBox
    Friend WithEvents TxtSaveTo As System.Windows.Forms.TextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.PanelHead = New System.Windows.Forms.Panel
        Me.LblProj = New System.Windows.Forms.Label
        Me.PanelMain = New System.Windows.Forms.Panel
        Me.PanelList = New System.Windows.Forms.Panel
        Me.LstCats = New System.Windows.Forms.CheckedListBox
        Me.PanelSaveTo = New System.Windows.Forms.Panel
        Me.LblSave = New System.Windows.Forms.Label
        Me.TxtSaveTo = New System.Windows.Forms.TextBox
        Me.BtnBrowse = New System.Windows.Forms.Button
        Me.PanelTips = New System.Windows.Forms.Panel
        Me.LblTips = New System.Windows.Forms.Label
        Me.PanelFoot = New System.Windows.Forms.Panel
        Me.BtnConfirm = New System.Windows.Forms.Button
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.PanelHead.SuspendLayout()
        Me.PanelMain.SuspendLayout()
        Me.PanelList.SuspendLayout()
        Me.PanelSaveTo.SuspendLayout()
        Me.PanelTips.SuspendLayout()
        Me.PanelFoot.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelHead
        '
        Me.PanelHead.Controls.Add(Me.LblProj)
        Me.PanelHead.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHead.Location = New System.Drawing.Point(0, 0)
        Me.PanelHead.Name = "PanelHead"
        Me.PanelHead.Size = New System.Drawing.Size(400, 30)
        Me.PanelHead.TabIndex = 0
        '
        'LblProj
        '
        Me.LblProj.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblProj.Location = New System.Drawing.Point(0, 0)
        Me.LblProj.Name = "LblProj"
        Me.LblProj.Size = New System.Drawing.Size(400, 30)
        Me.LblProj.TabIndex = 0
        '
        'PanelMain
        '
        Me.PanelMain.Controls.Add(Me.PanelList)
        Me.PanelMain.Controls.Add(Me.PanelSaveTo)
        Me.PanelMain.Controls.Add(Me.PanelTips)
        Me.PanelMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMain.Location = New System.Drawing.Point(0, 30)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(400, 270)
        Me.PanelMain.TabIndex = 1
        '
        'PanelList
        '
        Me.PanelList.Controls.Add(Me.LstCats)
        Me.PanelList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelList.Location = New System.Drawing.Point(0, 0)
        Me.PanelList.Name = "PanelList"
        Me.PanelList.Size = New System.Drawing.Size(400, 170)
        Me.PanelList.TabIndex = 0
        '
        'LstCats
        '
        Me.LstCats.CheckOnClick = True
        Me.LstCats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstCats.Location = New System.Drawing.Point(0, 0)
        Me.LstCats.Name = "LstCats"
        Me.LstCats.Size = New System.Drawing.Size(400, 170)
        Me.LstCats.TabIndex = 0
        '
        'PanelSaveTo
        '
        Me.PanelSaveTo.Controls.Add(Me.LblSave)
        Me.PanelSaveTo.Controls.Add(Me.TxtSaveTo)
        Me.PanelSaveTo.Controls.Add(Me.BtnBrowse)
        Me.PanelSaveTo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelSaveTo.Location = New System.Drawing.Point(0, 170)
        Me.PanelSaveTo.Name = "PanelSaveTo"
        Me.PanelSaveTo.Size = New System.Drawing.Size(400, 40)
        Me.PanelSaveTo.TabIndex = 1
        '
        'LblSave
        '
        Me.LblSave.Location = New System.Drawing.Point(8, 12)
        Me.LblSave.Name = "LblSave"
        Me.LblSave.Size = New System.Drawing.Size(60, 20)
        Me.LblSave.TabIndex = 0
        Me.LblSave.Text = "Save to:"
        '
        'TxtSaveTo
        '
        Me.TxtSaveTo.Location = New System.Drawing.Point(72, 9)
        Me.TxtSaveTo.Name = "TxtSaveTo"
        Me.TxtSaveTo.Size = New System.Drawing.Size(235, 20)
        Me.TxtSaveTo.TabIndex = 1
        '
        'BtnBrowse
        '
        Me.BtnBrowse.Location = New System.Drawing.Point(313, 8)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.Size = New System.Drawing.Size(75, 23)
        Me.BtnBrowse.TabIndex = 2
        Me.BtnBrowse.Text = "Browse..."
        '
        'PanelTips
        '
        Me.PanelTips.Controls.Add(Me.LblTips)
        Me.PanelTips.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelTips.Location = New System.Drawing.Point(0, 210)
        Me.PanelTips.Name = "PanelTips"
        Me.PanelTips.Size = New System.Drawing.Size(400, 60)
        Me.PanelTips.TabIndex = 2
        '
        'LblTips
        '
        Me.LblTips.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblTips.Location = New System.Drawing.Point(0, 0)
        Me.LblTips.Name = "LblTips"
        Me.LblTips.Size = New System.Drawing.Size(400, 60)
        Me.LblTips.TabIndex = 0
        '
        'PanelFoot
        '
        Me.PanelFoot.Controls.Add(Me.BtnConfirm)
        Me.PanelFoot.Controls.Add(Me.BtnCancel)
        Me.PanelFoot.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelFoot.Location = New System.Drawing.Point(0, 300)
        Me.PanelFoot.Name = "PanelFoot"
        Me.PanelFoot.Size = New System.Drawing.Size(400, 40)
        Me.PanelFoot.TabIndex = 2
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
        'DlgProjPack
        '
        Me.AcceptButton = Me.BtnConfirm
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(400, 340)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.PanelFoot)
        Me.Controls.Add(Me.PanelHead)
        Me.Name = "DlgProjPack"
        Me.PanelHead.ResumeLayout(False)
        Me.PanelMain.ResumeLayout(False)
        Me.PanelList.ResumeLayout(False)
        Me.PanelSaveTo.ResumeLayout(False)
        Me.PanelSaveTo.PerformLayout()
        Me.PanelTips.ResumeLayout(False)
        Me.PanelFoot.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
