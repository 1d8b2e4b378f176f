' Stores values as Object in Integer-indexed slots up to Capacity, and each accessor has an
' overload that adds a mulId; Try variants return a Boolean result. Copy and Move work between two
' slot indexes, and Resize sets a new capacity, with preserveItems choosing whether current values
' are kept.
Namespace Interfaces
  Public Interface IBuffer

    ReadOnly Property Capacity As Integer

    Sub Copy(sourceIndex As Integer, destinationIndex As Integer)

    Sub Move(sourceIndex As Integer, destinationIndex As Integer)

    Function GetValueAsObject(index As Integer) As Object

    Function GetValueAsObject(index As Integer, mulId As String) As Object

    Function TryGetValueAsObject(index As Integer, ByRef value As Object) As Boolean

    Function TryGetValueAsObject(index As Integer, mulId As String, ByRef value As Object) As Boolean

    Sub SetValueAsObject(index As Integer, value As Object)

    Sub SetValueAsObject(index As Integer, mulId As String, value As Object)


    Sub StreamIn(index As Integer, value As Object)

    Function StreamOut(index As Integer) As Object

    Function TrySetValueAsObject(index As Integer, value As Object) As Boolean

    Function TrySetValueAsObject(index As Integer, mulId As String, value As Object) As Boolean

    Sub Reset(index As Integer)

    Sub Resize(capacity As Integer, preserveItems As Boolean)

  End Interface

End Namespace
