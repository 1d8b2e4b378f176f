' Adapts a pair of delegates into document loaders, one for the general loader base and one for
' the Office loader base. Each class checks both delegates at construction. Every LoadDocument
' call is then routed to the path delegate or the stream delegate, depending on which overload the
' caller used, and the load options are passed on untouched.
Namespace Loading

  Public Class DelegateDocumentLoader(Of TLoadOptions, TDocument)
    Inherits DocumentLoaderBase(Of TLoadOptions, TDocument)

    Private ReadOnly _loadByPathFunc As Func(Of String, TLoadOptions, TDocument)
    Private ReadOnly _loadByStreamFunc As Func(Of System.IO.Stream, TLoadOptions, TDocument)

    Public Sub New(loadByPathFunc As Func(Of String, TLoadOptions, TDocument), loadByStreamFunc As Func(Of System.IO.Stream, TLoadOptions, TDocument))
      ' ThrowIfNull hands back the checked delegate, so a loader lacking either delegate fails
      ' here instead of at its first load.
      _loadByPathFunc = ArgumentValidation.ThrowIfNull(loadByPathFunc, NameOf(loadByPathFunc))
      _loadByStreamFunc = ArgumentValidation.ThrowIfNull(loadByStreamFunc, NameOf(loadByStreamFunc))
    End Sub

    Public Overrides Function LoadDocument(path As String, loadOptions As TLoadOptions) As TDocument
      Return _loadByPathFunc.Invoke(path, loadOptions)
    End Function

    Public Overrides Function LoadDocument(stream As System.IO.Stream, loadOptions As TLoadOptions) As TDocument
      Return _loadByStreamFunc.Invoke(stream, loadOptions)
    End Function

  End Class

  Public Class DelegateOfficeDocumentLoader(Of TLoadOptions, TDocument)
    Inherits OfficeDocumentLoaderBase(Of TLoadOptions, TDocument)

    Private ReadOnly _loadByPathFunc As Func(Of String, TLoadOptions, TDocument)
    Private ReadOnly _loadByStreamFunc As Func(Of System.IO.Stream, TLoadOptions, TDocument)

    Public Sub New(loadByPathFunc As Func(Of String, TLoadOptions, TDocument), loadByStreamFunc As Func(Of System.IO.Stream, TLoadOptions, TDocument))
      ' These are the same checks as in DelegateDocumentLoader; only the base class differs, so
      ' any Office-specific behaviour comes from OfficeDocumentLoaderBase.
      _loadByPathFunc = ArgumentValidation.ThrowIfNull(loadByPathFunc, NameOf(loadByPathFunc))
      _loadByStreamFunc = ArgumentValidation.ThrowIfNull(loadByStreamFunc, NameOf(loadByStreamFunc))
    End Sub

    Public Overrides Function LoadDocument(path As String, loadOptions As TLoadOptions) As TDocument
      Return _loadByPathFunc.Invoke(path, loadOptions)
    End Function

    Public Overrides Function LoadDocument(stream As System.IO.Stream, loadOptions As TLoadOptions) As TDocument
      Return _loadByStreamFunc.Invoke(stream, loadOptions)
    End Function

  End Class

End Namespace
