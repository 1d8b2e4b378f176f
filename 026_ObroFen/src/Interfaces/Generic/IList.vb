' Adds Move, which relocates an item between two indexes, to the standard generic list.
Namespace Interfaces.Generic
Public Interface IList(Of T)
    Inherits System.Collections.Generic.IList(Of T)

    Sub Move(oldIndex As Integer, newIndex As Integer)
End Interface
End Namespace
