' Typed wrapper over System.WeakReference whose Target returns Nothing for a Nothing target or
' once the object has been collected.
Namespace Common.Generic
Public Class WeakReference(Of TTarget)
    Private _wr As System.WeakReference

    Public Sub New(target As TTarget)
        If target IsNot Nothing Then _
            _wr = New System.WeakReference(target)
    End Sub

    Public ReadOnly Property Target() As TTarget
        Get
            Return CType(If(_wr Is Nothing, Nothing, _wr.Target), TTarget)
        End Get
    End Property

    Public Shared Widening Operator CType(value As TTarget) As WeakReference(Of TTarget)
        ' A Nothing value converts to a Nothing wrapper reference rather than to an empty wrapper.
        If (value IsNot Nothing) Then Return New WeakReference(Of TTarget)(value) Else Return Nothing
    End Operator

    Public Shared Widening Operator CType(value As WeakReference(Of TTarget)) As TTarget
        If value IsNot Nothing Then Return value.Target Else Return Nothing
    End Operator

End Class
End Namespace
