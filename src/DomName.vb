' One domain entry listed under a data root, storing its current name and its original name as XML
' attributes.
Imports System.Xml.Serialization

<XmlType("DomName")> _
Public Class DomName
    <XmlAttribute("name")> _
    Public mName As String
    ''' <summary>
    ''' Serialized as the originalName attribute, separate from name, so both values survive a save
    ''' and load.
    ''' </summary>
    <Xml.Serialization.XmlAttribute("originalName")> _
Public mOriginalName As String

    <XmlIgnore()> _
Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal Value As String)
            mName = Value
        End Set
    End Property

    <XmlIgnore()> _
    Public Property OriginalName() As String
        Get
            Return mOriginalName
        End Get
        Set(ByVal Value As String)
            mOriginalName = Value
        End Set
    End Property

End Class
