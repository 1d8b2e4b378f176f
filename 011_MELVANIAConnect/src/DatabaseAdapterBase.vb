''' <summary>
''' Abstract base for typed adapters implementing IDatabaseAdapter: subclasses supply Create, Read,
''' Write and Delete keyed by string ids, while the base only holds the shared Cache and the
''' LastSelectedPKeys list for callers to set.
''' </summary>
Public MustInherit Class DatabaseAdapterBase(Of DataType)
    Implements IDatabaseAdapter(Of DataType)

    Public Property Cache As IDatabaseCache Implements IDatabaseAdapter(Of DataType).Cache
    Public Property LastSelectedPKeys As List(Of String) Implements IDatabaseAdapter(Of DataType).LastSelectedPKeys

    Public MustOverride Sub Create(item As DataType) Implements IDatabaseAdapter(Of DataType).Create
    Public MustOverride Function Read(id As String) As DataType Implements IDatabaseAdapter(Of DataType).Read
    Public MustOverride Sub Write(item As DataType) Implements IDatabaseAdapter(Of DataType).Write
    Public MustOverride Sub Delete(id As String) Implements IDatabaseAdapter(Of DataType).Delete

End Class
