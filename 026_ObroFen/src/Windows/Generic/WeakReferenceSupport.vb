' Keeps one ObroFen WeakReference(Of T) per instance in an attached property registered on this
' class, so repeated GetWeakReference calls for the same instance return the same object. The
' first call builds it from the instance and stores it, and Nothing yields Nothing.
Imports System.Windows

Namespace Windows.Generic

  Public Class WeakReferenceSupport(Of T As DependencyObject)
    Inherits DependencyObject

    Private Shared ReadOnly _weakReferenceProperty As DependencyProperty = DependencyProperty.RegisterAttached("WeakReference", GetType(ObroFen.Common.Generic.WeakReference(Of T)), GetType(WeakReferenceSupport(Of T)))

    Public Shared Function GetWeakReference(instance As T) As ObroFen.Common.Generic.WeakReference(Of T)
      If instance Is Nothing Then Return Nothing
      Dim _weakReference As ObroFen.Common.Generic.WeakReference(Of T) = instance.GetValue(_weakReferenceProperty)
      If _weakReference Is Nothing Then
        _weakReference = instance
        instance.SetValue(_weakReferenceProperty, _weakReference)
      End If
      Return _weakReference
    End Function

  End Class

End Namespace
