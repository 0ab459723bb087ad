Imports System
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Xml.Serialization
Imports System.Web

Partial Class FormInst : Inherits System.Windows.Forms.Form

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DomCfgXtree1 As DomCfgXtree
    Friend WithEvents GdbsCfgXtree1 As GdbsCfgXtree

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GdbsCfgXtree1 = New GdbsCfgXtree
        Me.DomCfgXtree1 = New DomCfgXtree
        Me.SuspendLayout()
        '
        'GdbsCfgXtree1
        '
        Me.GdbsCfgXtree1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GdbsCfgXtree1.Location = New System.Drawing.Point(0, 0)
        Me.GdbsCfgXtree1.Name = "GdbsCfgXtree1"
        Me.GdbsCfgXtree1.Size = New System.Drawing.Size(640, 200)
        Me.GdbsCfgXtree1.TabIndex = 0
        '
        'DomCfgXtree1
        '
        Me.DomCfgXtree1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DomCfgXtree1.Location = New System.Drawing.Point(0, 200)
        Me.DomCfgXtree1.Name = "DomCfgXtree1"
        Me.DomCfgXtree1.Size = New System.Drawing.Size(640, 280)
        Me.DomCfgXtree1.TabIndex = 1
        '
        'FormInst
        '
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.Controls.Add(Me.DomCfgXtree1)
        Me.Controls.Add(Me.GdbsCfgXtree1)
        Me.Name = "FormInst"
        Me.ResumeLayout(False)

    End Sub
End Class
