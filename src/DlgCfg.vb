' Three dialog configuration classes, all based on RegDlgCfg, with two XML-serializable subclasses
' that store credentials in public fields. Their write-only properties only set those fields, so
' each value reaches XML once, under the field's element name. Each class's shared constructor
' calls InterfaceMXC.Startup before that type is first used.
Imports System.ComponentModel
Imports System.Xml.Serialization

Public Class RegDlgCfg
  Inherits DlgCfg
  Protected Friend SubClassName As String
  Friend Shared UpdSvrChkOk As Boolean
  
  Sub New()
  End Sub
  
  ''' <summary>
  ''' Runs once for this type, before its first instance or shared member access; each subclass
  ''' repeats the call in its own shared constructor.
  ''' </summary>
  Shared Sub New()
    InterfaceMXC.Startup()
  End Sub
  
  Friend Overrides Sub OnCancel()
  
  End Sub
  
End Class

<XmlTypeAttribute("RegGdbsDlgCfg")>
Public Class RegGdbsDlgCfg
  Inherits RegDlgCfg
  ''' <summary>
  ''' Public fields are used because XmlSerializer skips write-only properties.
  ''' </summary>
  <XmlElementAttribute("CustomerId")>
  Public mCustomerId As String
  <XmlElementAttribute("Password")>
  Public mPassword As String
  <XmlElementAttribute("SerialNumber")>
  Public mSerialNumber As String
  
  Sub New()
  End Sub
  
  Shared Sub New()
    InterfaceMXC.Startup()
  End Sub
  
  <XmlIgnoreAttribute()>
  <DescriptionAttribute("CustomerId should be your private email address.")>
  WriteOnly Property CustomerId() As String
    Set
      mCustomerId = Value
    End Set
  End Property
  
  <XmlIgnoreAttribute()>
  <DescriptionAttribute("")>
  WriteOnly Property Password() As String
    Set
      mPassword = Value
    End Set
  End Property
  
  <DescriptionAttribute("Product Serial Number, format is like 'XXXX-XXXX-XXXXX'.")>
  <XmlIgnoreAttribute()>
  WriteOnly Property SerialNumber() As String
    Set
      mSerialNumber = Value
    End Set
  End Property
  
End Class

''' <summary>
''' A distinct XML type name keeps this type apart from RegGdbsDlgCfg when serialized.
''' </summary>
<XmlTypeAttribute("UnRegGdbsDlgCfg")>
Public Class UnRegGdbsDlgCfg
  Inherits RegDlgCfg
  <XmlElementAttribute("CustomerId")>
  Public mCustomerId As String
  
  Sub New()
  End Sub
  
  Shared Sub New()
    InterfaceMXC.Startup()
  End Sub
  
  ''' <summary>
  ''' This has no XmlIgnore, but being write-only it is still never serialized, so only mCustomerId
  ''' is.
  ''' </summary>
  WriteOnly Property CustomerId() As String
    Set
      mCustomerId = Value
    End Set
  End Property
  
End Class
