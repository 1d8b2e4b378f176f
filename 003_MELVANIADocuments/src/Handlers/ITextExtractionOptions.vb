Namespace Handlers

  Public Interface ITextExtractionOptions

    ''' <summary>
    ''' Range that selects which part of the document's text is extracted.
    ''' </summary>
    ReadOnly Property Range As IRange

  End Interface

End Namespace
