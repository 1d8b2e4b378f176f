''' <summary>
''' Read-only firm, context and QMode describing a list's context view.
''' </summary>
Public Interface IListContextView
    ReadOnly Property Firm() As String
    ReadOnly Property Context() As String
    ReadOnly Property QMode() As String
End Interface
