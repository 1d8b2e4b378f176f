' Read-only shape of one mining result: context, key, value, the mined text and its position
' ranges.
Namespace Mining
  Public Interface IMiningResult
    ReadOnly Property Context As String
    ReadOnly Property [Key] As String
    ReadOnly Property [Value] As String
    ReadOnly Property MiningText As String
    ReadOnly Property MiningPositions As IReadOnlyCollection(Of IRange)
  End Interface
End Namespace
