' Wraps a framework HashSet(Of T) and adds a sealed state. While sealed, each member that changes
' the contents returns False or 0, or does nothing; lookups, set comparisons, copying and
' enumeration still go straight to the inner set. The inner set is fixed at construction: it is
' created empty, rebuilt during deserialization, or taken as-is from the widening conversion.
' Sealing with a key allows a later Unseal with an equal key, while sealing without one leaves
' nothing to match.
Option Explicit On
Option Infer On
Option Strict On
Imports System.Runtime.Serialization
Imports ObroFen.Collections.Generic
Imports ObroFen.Interfaces

Namespace Collections.Generic
    <Serializable()>
    Public Class HashSet(Of T)
        Implements IEnumerable(Of T), ISealable, ISerializable
        ''' <summary>
        ''' Only Seal and Unseal change this flag. Every mutating member checks it first and reports
        ''' no change instead of throwing.
        ''' </summary>
        Protected _isSealed As Boolean = False
        ''' <summary>
        ''' Set only while sealing a set that is not yet sealed, and cleared by a matching Unseal.
        ''' So while the set is unsealed this stays Nothing.
        ''' </summary>
        Protected _unsealKey As Object = Nothing
        ''' <summary>
        ''' Every operation delegates to this set. ReadOnly fixes the reference, but the contents
        ''' still change through the mutating members.
        ''' </summary>
        Protected Shadows ReadOnly _values As System.Collections.Generic.HashSet(Of T)

#Region " Constructors "

        Public Sub New()
            _values = New System.Collections.Generic.HashSet(Of T)
        End Sub

        Public Sub New(comparer As IEqualityComparer(Of T))
            _values = New System.Collections.Generic.HashSet(Of T)(comparer)
        End Sub

        'Required by the Serialization mechanism
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            ' Reads back the set that GetObjectData wrote under the same name. The sealed flag and
            ' key are not in the stream, so a deserialized set starts unsealed.
            _values = CType(info.GetValue("Values", GetType(System.Collections.Generic.HashSet(Of T))), System.Collections.Generic.HashSet(Of T))
            ' Falls back to an empty set with the default comparer, so _values is not Nothing once
            ' this constructor finishes.
            If _values Is Nothing Then _values = New System.Collections.Generic.HashSet(Of T)()
        End Sub

        ''' <summary>
        ''' Adopts the given set instance without copying it. Changes made directly on that
        ''' framework set are therefore visible through this wrapper as well.
        ''' </summary>
        Private Sub New(values As System.Collections.Generic.HashSet(Of T))
            _values = values
        End Sub

        ''' <summary>
        ''' Lets a framework HashSet(Of T) be used where this type is expected. Nothing converts to
        ''' Nothing, not to an empty wrapper.
        ''' </summary>
        Public Shared Widening Operator CType(value As System.Collections.Generic.HashSet(Of T)) As HashSet(Of T)
            If value IsNot Nothing Then
                Return New HashSet(Of T)(value)
            End If
            Return Nothing
        End Operator

#End Region

#Region " Interface Implementations "

        ''' <summary>
        ''' Returns the framework set's struct enumerator directly, so For Each over this type
        ''' avoids boxing; the interface versions below box it.
        ''' </summary>
        Public Overridable Function GetEnumerator() As System.Collections.Generic.HashSet(Of T).Enumerator
            Return _values.GetEnumerator
        End Function

        ''' <summary>
        ''' Both interface implementations route through the overridable GetEnumerator, so an
        ''' override there changes every form of enumeration.
        ''' </summary>
        Protected Overridable Function IEnumerableOf_GetEnumerator() As System.Collections.Generic.IEnumerator(Of T) Implements System.Collections.Generic.IEnumerable(Of T).GetEnumerator
            Return CType(GetEnumerator(), System.Collections.Generic.IEnumerator(Of T))
        End Function

        Protected Overridable Function IEnumerable_GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return CType(GetEnumerator(), System.Collections.IEnumerator)
        End Function

        Public Overridable ReadOnly Property CanUnseal() As Boolean Implements Interfaces.ISealable.CanUnseal
            Get
                ' True only when a non-Nothing key was given while sealing. Seal() or
                ' Seal(Nothing) stores no key, so Unseal has nothing to match.
                Return _unsealKey IsNot Nothing
            End Get
        End Property

        Public ReadOnly Property IsSealed() As Boolean Implements Interfaces.ISealable.IsSealed
            Get
                Return _isSealed
            End Get
        End Property

        Public Overridable Sub Seal() Implements Interfaces.ISealable.Seal
            _isSealed = True
        End Sub

        ''' <summary>
        ''' A call made while already sealed is ignored. The first key stays in force, and Seal(key)
        ''' after a plain Seal() adds no key.
        ''' </summary>
        Public Overridable Sub Seal(unsealKey As Object) Implements Interfaces.ISealable.Seal
            If Not _isSealed Then
                _isSealed = True
                _unsealKey = unsealKey
            End If
        End Sub

        Public Overridable Sub Unseal(key As Object) Implements Interfaces.ISealable.Unseal
            ' The stored key must exist and be equal by its own Equals. A wrong key, or a set
            ' sealed without one, stays sealed and no exception is raised.
            If _unsealKey IsNot Nothing AndAlso _unsealKey.Equals(key) Then
                _isSealed = False
                _unsealKey = Nothing
            End If
        End Sub

        'Required by the Serialization mechanism
        Public Sub GetObjectData(info As SerializationInfo, context As StreamingContext) Implements ISerializable.GetObjectData
            ' Writes only the inner set, under the name the deserializing constructor reads.
            info.AddValue("Values", _values)
        End Sub


#End Region

#Region " HashSet(Of T) Implementation "

        ''' <summary>
        ''' Returns False both when sealed and when the value is already present, so the result
        ''' alone does not tell the two apart.
        ''' </summary>
        Public Overridable Function Add(value As T) As Boolean
            If _isSealed Then Return False
            Return _values.Add(value)
        End Function
        ''' <summary>
        ''' Counts only values that were actually new. With the set holding {1}, AddRange(1, 2, 2)
        ''' adds 2 once and returns 1. A Nothing array and a sealed set both return 0, the same as
        ''' input made only of duplicates.
        ''' </summary>
        Public Overridable Function AddRange(ParamArray values() As T) As Integer
            If values Is Nothing OrElse _isSealed Then Return 0
            Dim totalAdded As Integer = 0
            For i As Integer = 0 To values.Length - 1
                If _values.Add(values(i)) Then totalAdded += 1
            Next
            Return totalAdded
        End Function

        ''' <summary>
        ''' Counts new values the same way as the array overload, for any sequence, which is
        ''' enumerated once.
        ''' </summary>
        Public Overridable Function AddRange(values As System.Collections.Generic.IEnumerable(Of T)) As Integer
            If values Is Nothing OrElse _isSealed Then Return 0
            Dim totalAdded As Integer = 0
            For Each value As T In values
                If _values.Add(value) Then totalAdded += 1
            Next
            Return totalAdded
        End Function


        Public Overridable Sub Clear()
            If _isSealed Then Return
            _values.Clear()
        End Sub

        Public Overridable ReadOnly Property Comparer As IEqualityComparer(Of T)
            Get
                Return _values.Comparer
            End Get
        End Property

        ''' <summary>
        ''' As the default property, set(item) reads as a membership test. It is read-only and still
        ''' works while sealed.
        ''' </summary>
        Default Public Overridable ReadOnly Property Contains(item As T) As Boolean
            Get
                Return _values.Contains(item)
            End Get
        End Property

        Public Overridable Sub CopyTo(array() As T)
            _values.CopyTo(array)
        End Sub

        Public Overridable Sub CopyTo(array() As T, arrayIndex As Integer)
            _values.CopyTo(array, arrayIndex)
        End Sub

        Public Overridable Sub CopyTo(array() As T, arrayIndex As Integer, count As Integer)
            _values.CopyTo(array, arrayIndex, count)
        End Sub

        Public Overridable ReadOnly Property Count As Integer
            Get
                Return _values.Count
            End Get
        End Property

        ''' <summary>
        ''' The comparer works on framework HashSet(Of T) instances, not on this wrapper type.
        ''' </summary>
        Public Shared Function CreateSetComparer() As IEqualityComparer(Of System.Collections.Generic.HashSet(Of T))
            Return System.Collections.Generic.HashSet(Of T).CreateSetComparer
        End Function

        ''' <summary>
        ''' ExceptWith, IntersectWith, SymmetricExceptWith and UnionWith do nothing while sealed.
        ''' When unsealed they hand other to the inner set, which throws on Nothing.
        ''' </summary>
        Public Overridable Sub ExceptWith(other As System.Collections.Generic.IEnumerable(Of T))
            If _isSealed Then Return
            _values.ExceptWith(other)
        End Sub

        Public Overridable Sub IntersectWith(other As System.Collections.Generic.IEnumerable(Of T))
            If _isSealed Then Return
            _values.IntersectWith(other)
        End Sub

        ''' <summary>
        ''' The comparison queries skip the seal check because they leave the contents unchanged.
        ''' </summary>
        Public Overridable Function IsProperSubsetOf(other As System.Collections.Generic.IEnumerable(Of T)) As Boolean
            Return _values.IsProperSubsetOf(other)
        End Function

        Public Overridable Function IsProperSupersetOf(other As System.Collections.Generic.IEnumerable(Of T)) As Boolean
            Return _values.IsProperSupersetOf(other)
        End Function

        Public Overridable Function IsSubsetOf(other As System.Collections.Generic.IEnumerable(Of T)) As Boolean
            Return _values.IsSubsetOf(other)
        End Function

        Public Overridable Function IsSupersetOf(other As System.Collections.Generic.IEnumerable(Of T)) As Boolean
            Return _values.IsSupersetOf(other)
        End Function

        Public Overridable Function Overlaps(other As System.Collections.Generic.IEnumerable(Of T)) As Boolean
            Return _values.Overlaps(other)
        End Function

        Public Overridable Function Remove(item As T) As Boolean
            If _isSealed Then Return False
            Return _values.Remove(item)
        End Function

        Public Overridable Function RemoveWhere(match As Predicate(Of T)) As Integer
            If _isSealed Then Return 0
            Return _values.RemoveWhere(match)
        End Function

        Public Overridable Function SetEquals(other As System.Collections.Generic.IEnumerable(Of T)) As Boolean
            Return _values.SetEquals(other)
        End Function

        Public Overridable Sub SymmetricExceptWith(other As System.Collections.Generic.IEnumerable(Of T))
            If _isSealed Then Return
            _values.SymmetricExceptWith(other)
        End Sub

        ''' <summary>
        ''' The framework set does not override ToString, so this returns its type name, not the
        ''' items.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return _values.ToString
        End Function

        ''' <summary>
        ''' Not checked against the seal: it only shrinks the inner storage and leaves the contents
        ''' as they are.
        ''' </summary>
        Public Overridable Sub TrimExcess()
            _values.TrimExcess()
        End Sub

        Public Overridable Sub UnionWith(other As System.Collections.Generic.IEnumerable(Of T))
            If _isSealed Then Return
            _values.UnionWith(other)
        End Sub

#End Region
    End Class
End Namespace
