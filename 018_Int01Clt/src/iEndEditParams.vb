''' <summary>
''' Single Cancel flag for end-of-edit parameters, both readable and writable.
''' </summary>
Public Interface IEndEditParams
    Property Cancel() As Boolean
End Interface
