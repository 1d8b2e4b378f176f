' Adds Delete, a DataRowState State, SetAdded and SetModified to ITransaction.
Namespace Interfaces
  Public Interface ITransactionEx
    Inherits ITransaction

    Sub [Delete]()
    ReadOnly Property State As DataRowState

    Sub SetAdded()
    Sub SetModified()

  End Interface
End Namespace
