Namespace Pdf.Actions

  Public Interface IAction

    ReadOnly Property ActionType As ActionType
    ''' <summary>
    ''' Further actions linked from this one, which lets actions form a chain.
    ''' </summary>
    ReadOnly Property [Next] As ICollection(Of IAction)

  End Interface

End Namespace
