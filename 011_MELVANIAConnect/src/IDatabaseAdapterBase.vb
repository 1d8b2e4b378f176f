''' <summary>
''' What every database adapter has, whatever its data type: a cache and the keys last selected.
''' </summary>
Public Interface IDatabaseAdapterBase

    Property Cache As IDatabaseCache
    Property LastSelectedPKeys As List(Of String)

End Interface

''' <summary>
''' A cache of a database adapter's records.
''' </summary>
Public Interface IDatabaseCache
End Interface
