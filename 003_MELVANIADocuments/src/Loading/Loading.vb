' Load-option and document contracts.
Imports System.Security

Namespace Loading

    ''' <summary>
    ''' Load options that can turn themselves into the load options of the library that reads the
    ''' document.
    ''' </summary>
    Public Interface IConvertableLoadOptions(Of T)
        Inherits ILoadOptions

        Function Convert() As T

    End Interface

End Namespace

''' <summary>
''' A document that knows the MIME type it was loaded with.
''' </summary>
Public Interface IHasCurrentMimeType

    ReadOnly Property CurrentMimeType As String

End Interface
