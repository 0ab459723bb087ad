Imports System.Text

Partial Public Class csenc
    Inherits System.Text.Encoding

    ' the winzip decodes filenames using codepage 437
    ' so the zipped filenames were mixed and unable to be open in windows explorer.
    ' however the .net zip component is unable to change filenames code page.

    ' therefore when using .net zip component to unzip files (to decode folder... method ie sharpzip,icsziplib2000)
    'you will be unable to correctly decode the filenames in zip if it was created by winzip tool. 
    'i.e you will get the  incorrect filenames

    'if you do Encoding.GetEncoding(65001)... and set encoding before zip class thus decodes
    'the filenames using the coding 'windows-1252',
    'then it has to be re-encoded to encoding 437  and then back in 'windows-1252'
    'original encoding to give back the correct filename.
    'Thus you need to overwrite the class or write your own class to do it correctly


    Private orge As Encoding
    Private bt() As Byte
    Private nx As Integer

    ''' <summary>
    ''' The caller's encoding is kept in orge, and the class itself derives from Encoding so it can
    ''' be passed where one is expected. nx is set to 0 after Init, so any value Init leaves in it
    ''' is replaced.
    ''' </summary>
    Public Sub New(ByVal enc As Encoding)
        Me.orge = enc
        Init()
        Me.nx = 0
    End Sub

End Class
