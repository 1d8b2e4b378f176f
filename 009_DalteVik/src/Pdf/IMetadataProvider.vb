Namespace Pdf
    ''' <summary>
    ''' A document that takes over metadata of the given kind.
    ''' </summary>
    Friend Interface IMetadataProvider(Of T)
        ''' <summary>Returns True when at least one value was taken over.</summary>
        Function ApplyMetadata(metadata As T) As Boolean
    End Interface
End Namespace
