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
End Class
