' Simple mutable pair of a string key and a value of any object type.
Namespace Common
Public Structure StringToObjectPair
    Public Key As String
    Public Value As Object

    Public Sub New(ByVal key As String, ByVal value As Object)
        Me.Key = key
        Me.Value = value
    End Sub
End Structure
End Namespace
