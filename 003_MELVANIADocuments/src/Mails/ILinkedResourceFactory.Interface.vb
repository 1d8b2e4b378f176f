Namespace Mails

  Public Interface ILinkedResourceFactory

    ''' <summary>
    ''' Wraps a single IFile as a linked mail resource.
    ''' </summary>
    Function Create(file As MELVANIA.IO.IFile) As ILinkedResource

  End Interface

End Namespace
