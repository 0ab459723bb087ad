' Provides a string converter that reports its standard values as supported and exclusive, and an
' attribute that carries a string array given to its constructor.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.ComponentModel.Design

Public Class StrCollection
    Inherits System.ComponentModel.StringConverter
    Public Overrides Function GetStandardValuesSupported(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function

    Public Overrides Function GetStandardValuesExclusive(ByVal context As ITypeDescriptorContext) As Boolean
        Return True
    End Function

    Private mStandardValues As TypeConverter.StandardValuesCollection

End Class

Public Class StrListAttribute
    Inherits Attribute
    ''' <summary>
    ''' The caller's array is stored by reference, not copied, so later changes to its elements show
    ''' through List.
    ''' </summary>
    Public Sub New(ByVal values As String())
        mList = values

    End Sub
    Private mList As String()

    Public ReadOnly Property List() As String()
        Get
            Return mList
        End Get
    End Property
End Class
