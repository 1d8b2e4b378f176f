' An IModelExpression that also exposes a read-only RowFilter string.
Namespace Interfaces
  Public Interface IRowFilterSupport
    Inherits IModelExpression

    ReadOnly Property RowFilter As String

  End Interface
End Namespace
