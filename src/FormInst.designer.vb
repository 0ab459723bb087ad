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
End Class
