''' <summary>
''' A file that also keeps named alternative versions of itself as files.
''' </summary>
Public Interface IRenditionFile
    Inherits IFile

    ReadOnly Property Renditions As IDictionary(Of String, IFile)

End Interface
