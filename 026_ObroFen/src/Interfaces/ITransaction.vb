' Declares AcceptChanges and RejectChanges, each taking no arguments.
Namespace Interfaces
  Public Interface ITransaction

    Sub AcceptChanges()
    Sub RejectChanges()

  End Interface
End Namespace
