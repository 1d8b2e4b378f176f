' Provides lists of named references that are looked up by each item's Name. The generic List(Of
' TItem) gets its key from GetKey, can match names case-insensitively, and builds new items from a
' (reference, name) pair through a factory delegate given at construction. The non-generic List
' fixes TItem to NamedReference(Of T) and passes a factory that calls its constructor directly.
' The array conversions have no delegate to use, so they fall back to a reflection-based factory.
Imports Lib04.Collections.Generic

Namespace Common.Generic

#Region " class NamedReference(Of T) "

   Partial Public Class NamedReference(Of T)
      Inherits Lib04.Common.NamedReference

#Region " class List "

      ''' <summary>
      ''' Inside NamedReference(Of T), List(Of …) resolves to the nested generic list, so this class
      ''' is that list with the item type fixed.
      ''' </summary>
      Public Class List
         Inherits List(Of NamedReference(Of T))

         Public Sub New()
            Me.New(False)
         End Sub

         Public Sub New(ByVal ignoreCase As Boolean)
            MyBase.New(AddressOf CreateItem, ignoreCase)
         End Sub

         Private Shared Function CreateItem(ByVal reference As T, ByVal name As String) As NamedReference(Of T)
            Return New NamedReference(Of T)(reference, name)
         End Function
      End Class

#End Region

#Region " class List(Of TItem) "

      Public Class List(Of TItem As NamedReference(Of T))
         Inherits MappedList(Of String, TItem)

         Public Delegate Function CreateNamedReference(ByVal reference As T, ByVal name As String) As TItem

         ''' <summary>
         ''' Used only by the Add and Insert overloads that take a raw reference and a name.
         ''' </summary>
         Private ReadOnly _createNamedReference As CreateNamedReference

         Public Sub New(ByVal createNamedReference As CreateNamedReference)
            Me.New(createNamedReference, False)
         End Sub

         Public Sub New(ByVal createNamedReference As CreateNamedReference, ByVal ignoreCase As Boolean)
            ' When ignoreCase is False, Nothing is passed, so the base class picks the comparer.
            MyBase.New(If(ignoreCase, System.StringComparer.InvariantCultureIgnoreCase, Nothing))
            _createNamedReference = createNamedReference
         End Sub

         Protected Overrides Function GetKey(ByVal value As TItem) As String
            ' A Nothing item maps to a Nothing key instead of throwing.
            Return If(value Is Nothing, Nothing, value.Name)
         End Function

         Public Overrides Function Add(ByVal item As TItem) As Integer
            Return MyBase.Add(item)
         End Function

         Public Overloads Function Add(ByVal item As T, ByVal name As String) As Integer
            ' For example, Add(obj, "Total") builds an item through the factory and then goes
            ' through Add(TItem), so the name mapping still applies.
            Return Me.Add(_createNamedReference.Invoke(item, name))
         End Function

         Public Overrides Sub Insert(ByVal index As Integer, ByVal item As TItem)
            MyBase.Insert(index, item)
         End Sub

         Public Overloads Sub Insert(ByVal index As Integer, ByVal item As T, ByVal name As String)
            Me.Insert(index, _createNamedReference.Invoke(item, name))
         End Sub

         Public Shared Widening Operator CType(ByVal value As TItem()) As List(Of TItem)
            If value Is Nothing Then Return Nothing
            ' The list built here uses case-sensitive name matching.
            Dim result As New List(Of TItem)(AddressOf CreateItem)
            result.AddRange(value)
            Return result
         End Operator

         Public Shared Widening Operator CType(ByVal value As List(Of TItem)) As TItem()
            Return If(value Is Nothing, Nothing, value.ToArray())
         End Operator

         Private Shared Function CreateItem(ByVal reference As T, ByVal name As String) As TItem
            ' This needs a public constructor taking (T, String); without one, CreateItem returns
            ' Nothing.
            Dim constructor = GetType(TItem).GetConstructor({GetType(T), GetType(String)})
            Return If(constructor Is Nothing, Nothing, CType(constructor.Invoke(New Object() {reference, name}), TItem))
         End Function
      End Class

#End Region

   End Class

#End Region

End Namespace
