' Orders PropertyInfo objects by name and, among properties with the same name, prefers the one
' declared closest to a given type.
Imports System.Reflection

Namespace Collections

  Public Class PropertyInfoComparer
    Inherits Comparer(Of PropertyInfo)

    Private _preferredType As Type = Nothing
    Public Sub New()
    End Sub
    Public Sub New(ByVal preferredType As Type)
      _preferredType = preferredType
    End Sub

    ''' <summary>
    ''' On a name tie with a preferred type set, the preferred type's own property sorts first. Next
    ''' comes a property whose declaring type is an ancestor of the preferred type and derives from
    ''' the other's; for example, with Derived : Middle : Base and Derived preferred, Middle sorts
    ''' before Base. All other ties return 0.
    ''' </summary>
    Public Overrides Function Compare(ByVal x As System.Reflection.PropertyInfo, ByVal y As System.Reflection.PropertyInfo) As Integer
      Compare = String.Compare(x.Name, y.Name)
      If Compare = 0 AndAlso _preferredType IsNot Nothing Then
        If x.DeclaringType Is y.DeclaringType Then
          Compare = 0
        ElseIf x.DeclaringType Is _preferredType Then
          Compare = -1
        ElseIf y.DeclaringType Is _preferredType Then
          Compare = 1
        ElseIf x.DeclaringType.IsAssignableFrom(_preferredType) AndAlso y.DeclaringType.IsAssignableFrom(x.DeclaringType) Then
          Compare = -1
        ElseIf y.DeclaringType.IsAssignableFrom(_preferredType) AndAlso x.DeclaringType.IsAssignableFrom(y.DeclaringType) Then
          Compare = 1
        End If
      End If
    End Function

  End Class

End Namespace
