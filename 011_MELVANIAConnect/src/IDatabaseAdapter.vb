''' <summary>
''' Generic data access contract that creates, reads by string id, writes and deletes items of one
''' type, on top of a shared base adapter contract.
''' </summary>
Public Interface IDatabaseAdapter(Of DataType)
    Inherits IDatabaseAdapterBase
    Sub Create(ByVal item As DataType)
    Function Read(ByVal id As String) As DataType
    Sub Write(ByVal item As DataType)
    Sub Delete(ByVal id As String)
End Interface
