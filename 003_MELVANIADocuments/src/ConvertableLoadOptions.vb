' Load options that can turn themselves into another options type through Convert. The static
' variant copies an existing ILoadOptions and converts to itself. Copying the password gives each
' instance its own SecureString, so disposing one leaves the source usable, and a null password
' stays null.
Imports System.Security

Namespace Loading

Public Class StaticConvertableLoadOptions
    Inherits ConvertableLoadOptions(Of ILoadOptions)

    Public Sub New(loadOptions As ILoadOptions)
        MyBase.New(loadOptions.MimeType, loadOptions.Password?.Copy)
    End Sub

    Protected Overrides Function Convert() As ILoadOptions
        Return Me
    End Function

End Class

Public MustInherit Class ConvertableLoadOptions(Of T)
    Inherits LoadOptions
    Implements IConvertableLoadOptions(Of T)

    Public Sub New(mimeType As String)
        MyBase.New(mimeType)
    End Sub

    Public Sub New(mimeType As String, password As SecureString)
        MyBase.New(mimeType, password)
    End Sub

    Public Sub New(loadOptions As ILoadOptions)
        MyBase.New(loadOptions.MimeType, loadOptions.Password?.Copy)
    End Sub

    Protected MustOverride Function Convert() As T Implements IConvertableLoadOptions(Of T).Convert

End Class

End Namespace
