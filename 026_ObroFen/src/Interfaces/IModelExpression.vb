Namespace Interfaces
  ''' <summary>
  ''' A computed column: evaluated per row, counted by reference (AddRef/ReleaseRef) by those who
  ''' observe it, and bound to the table it is computed on.
  ''' </summary>
  Public Interface IModelExpression
    Inherits IUnknown

    ReadOnly Property Table As Data.ModelTable
    Function EvaluateAsObject(row As Data.ModelRow, storeResult As Boolean) As Object

  End Interface
End Namespace

Namespace Interfaces.Generic
  Public Interface IModelExpression(Of TProperty)
    Inherits Interfaces.IModelExpression

    Function Evaluate(row As Data.ModelRow, storeResult As Boolean) As TProperty

  End Interface
End Namespace
