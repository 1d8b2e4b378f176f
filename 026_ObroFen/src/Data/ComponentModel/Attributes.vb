' Compares and hashes property keys so that strings match case-insensitively, and defines two
' descriptor collections that create property descriptors for named entries on demand. The
' comparer routes each key by its runtime type. Strings use ordinal case-insensitive hashing and
' equality. Model columns and expressions hash through their owning collection when they have one,
' and otherwise by name. Every other key, including columns and expressions, counts as equal only
' by reference. Each descriptor created by the two collections forwards get, set and reset to its
' target collection under the descriptor's name.
Imports System
Imports System.Collections.Generic
Imports System.ComponentModel

Namespace Data.ComponentModel

  Public Class PropertyNameEqualityComparer
    Implements IEqualityComparer(Of Object)

    ''' <summary>
    ''' Fixed hash returned for Nothing, so that every null key lands in the same bucket.
    ''' </summary>
    Const _nullHashCode As Integer = 371857150

    Public Function GetHashCode(obj As Object) As Integer Implements IEqualityComparer(Of Object).GetHashCode
      If obj Is Nothing Then
        Return _nullHashCode
      ElseIf TypeOf obj Is String Then
        ' Uses the same ordinal case-insensitive rule as Equals, so "Name" and "NAME" produce
        ' equal hashes.
        Return StringComparer.OrdinalIgnoreCase.GetHashCode(CStr(obj))
      ElseIf TypeOf obj Is ModelExpression Then
        ' The DirectCast makes overload resolution pick the shared ModelExpression overload
        ' instead of calling this Object overload again.
        Return GetHashCode(DirectCast(obj, ModelExpression))
      ElseIf TypeOf obj Is ModelColumn Then
        Return GetHashCode(DirectCast(obj, ModelColumn))
      Else
        Return obj.GetHashCode
      End If
    End Function

    ''' <summary>
    ''' A column with a container takes its hash from the container's column collection; a detached
    ''' column hashes its name case-insensitively.
    ''' </summary>
    Public Shared Function GetHashCode(column As ModelColumn) As Integer
      If column.Container IsNot Nothing Then
        Return column.Container.Columns.HashCode(column)
      Else
        Return GetHashCode(column.Name)
      End If
    End Function

    Public Shared Function GetHashCode(expression As ModelExpression) As Integer
      If expression.Table IsNot Nothing Then
        Return expression.Table.Expressions.HashCode(expression)
      Else
        Return GetHashCode(expression.Name)
      End If
    End Function

    Public Shared Function GetHashCode(obj As String) As Integer
      Return StringComparer.OrdinalIgnoreCase.GetHashCode(obj)
    End Function

    ''' <summary>
    ''' Strings are equal ignoring case, and anything else only if it is the same reference; for
    ''' example Equals("Id", "ID") is True, and Equals(Nothing, "Id") is False.
    ''' </summary>
    Public Shadows Function Equals(x As Object, y As Object) As Boolean Implements IEqualityComparer(Of Object).Equals
      If x Is Nothing Then
        If y Is Nothing Then
          Return True
        Else
          ' Swapping puts the non-null argument in x so that only x needs testing; y becomes
          ' Nothing, so a string compared against Nothing yields False.
          x = y
          y = Nothing
        End If
      End If
      If TypeOf x Is String Then
        Return TypeOf y Is String AndAlso StringComparer.OrdinalIgnoreCase.Equals(CStr(x), CStr(y))
      End If
      Return x Is y
    End Function

  End Class

  Public Class ColumnConstraintsDescriptorCollection
    Inherits ObroFen.ComponentModel.ExtendablePropertyDescriptorCollection

    Sub New(ParamArray properties As PropertyDescriptor())
      MyBase.New(properties)
    End Sub

    Protected Overrides Function NewPropertyDescriptor(name As String) As PropertyDescriptor
      ' The descriptor captures name, so get, set and reset on it always address that one entry of
      ' the constraints collection, with values typed as enumConstraints.
      Return New ObroFen.ComponentModel.Generic.PropertyDescriptor(Of Data.Collections.ColumnConstraintsCollection, PatConstants.enumConstraints)(
                  name,
                  Function(columnConstraintsCollection) columnConstraintsCollection.GetValue(name),
                  Sub(columnConstraintsCollection, value) columnConstraintsCollection.SetValue(name, value),
                  Sub(columnConstraintsCollection) columnConstraintsCollection.ResetValue(name))
    End Function

    ''' <summary>
    ''' Returning True tells the base collection that NewPropertyDescriptor can supply descriptors.
    ''' </summary>
    Protected Overrides ReadOnly Property NewPropertyDescriptorSupported As Boolean
      Get
        Return True
      End Get
    End Property

  End Class

  Public Class ColumnErrorDescriptorCollection
    Inherits ObroFen.ComponentModel.ExtendablePropertyDescriptorCollection

    Sub New(ParamArray properties As PropertyDescriptor())
      MyBase.New(properties)
    End Sub

    Protected Overrides Function NewPropertyDescriptor(name As String) As PropertyDescriptor
      ' Same pattern as the constraints collection, but the values are the column error strings of
      ' a ColumnErrorCollection.
      Return New ObroFen.ComponentModel.Generic.PropertyDescriptor(Of Data.Collections.ColumnErrorCollection, String)(
                  name,
                  Function(columnConstraintsCollection) columnConstraintsCollection.GetValue(name),
                  Sub(columnConstraintsCollection, value) columnConstraintsCollection.SetValue(name, value),
                  Sub(columnConstraintsCollection) columnConstraintsCollection.ResetValue(name))
    End Function

    Protected Overrides ReadOnly Property NewPropertyDescriptorSupported As Boolean
      Get
        Return True
      End Get
    End Property
  End Class

End Namespace
