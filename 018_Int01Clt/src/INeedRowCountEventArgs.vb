''' <summary>
''' Carries the query, list and target context a row count is requested for.
''' </summary>
Public Interface INeedRowCountEventArgs
    Property QueryPKey() As String
    Property ListPKey() As String
    Property TargetContext() As String
End Interface
