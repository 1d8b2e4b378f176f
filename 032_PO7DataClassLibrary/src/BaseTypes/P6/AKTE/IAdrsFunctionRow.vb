' Declares a friend-scoped contract for rows that expose a string-typed model column.
Imports ObroFen.Interfaces
Imports ObroFen.Data

Namespace BaseTypes.P6.AKTE

  Friend Interface IAdrsFunctionRow

    Function GetValueDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String)

  End Interface

End Namespace
