' Base factory whose overridable CreateComparer returns Nothing unless a subclass supplies an
' equality comparer.
Namespace Common.Generic
Public Class ComparerFactory(Of T)
    Public Overridable Function CreateComparer() As Global.System.Collections.Generic.IEqualityComparer(Of T)
        Return Nothing
    End Function
End Class
End Namespace
