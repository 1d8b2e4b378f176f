' Abstract base for the per-format load options: each constructor hands its MIME type, its MIME
' type plus a SecureString password, or an existing ILoadOptions straight to
' ConvertableLoadOptions(Of Object).
Imports MELVANIA.Documents.Loading
Imports System.Security

Namespace Loading
''' <summary>
''' Defines common load options for all helper classes.
''' </summary>
Public MustInherit Class LoadOptions
  Inherits ConvertableLoadOptions(Of Object)


#Region " Constructors "

    Public Sub New(mimeType As String)
        MyBase.New(mimeType)
    End Sub

  Public Sub New(ByVal mimeType As String, ByVal password As SecureString)
    MyBase.New(mimeType, password)
  End Sub

  ''' <summary>
  ''' Friend, so only this assembly can build options from another ILoadOptions instance.
  ''' </summary>
  Friend Sub New(ByVal loadOptions As ILoadOptions)
    MyBase.New(loadOptions)
  End Sub

#End Region


End Class
End Namespace
