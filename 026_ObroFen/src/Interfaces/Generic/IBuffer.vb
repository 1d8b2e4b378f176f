' Typed element access to a buffer by index, optionally qualified by a mulId string. Each get or
' set has a Try form that reports success as a Boolean.
Namespace Interfaces.Generic
Public Interface IBuffer(Of TItem)
    Inherits ObroFen.Interfaces.IBuffer

    Function GetValue(index As Integer) As TItem
    Function GetValue(index As Integer, mulId As String) As TItem
    Sub SetValue(index As Integer, value As TItem)
    Sub SetValue(index As Integer, mulId As String, value As TItem)
    Function TryGetValue(index As Integer, ByRef value As TItem) As Boolean
    Function TryGetValue(index As Integer, mulId As String, ByRef value As TItem) As Boolean
    Function TrySetValue(index As Integer, value As TItem) As Boolean
    Function TrySetValue(index As Integer, mulId As String, value As TItem) As Boolean
End Interface
End Namespace
