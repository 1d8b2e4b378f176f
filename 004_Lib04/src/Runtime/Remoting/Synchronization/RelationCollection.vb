' Wraps a proxy relation collection so that adds, removes, clears and lookups run synchronously on
' the dispatcher thread captured when the wrapper is built, while Count is read directly on the
' caller's thread. Relations handed back, whether from Add, either indexer or enumeration, are
' replaced by their SynchronizedRelation, so callers keep working through dispatcher-bound
' wrappers.
Imports System.Windows
Imports System.Windows.Threading
Imports Lib04.Runtime.Remoting.Synchronization.Generic

Namespace Runtime.Remoting.Synchronization
Public Class RelationCollection
   Inherits Proxies.RelationCollection

   ''' <summary>
   ''' The DependencyObject is created only to read its Dispatcher, which belongs to the thread
   ''' constructing this wrapper; each marshalled call below runs on that thread, and Invoke from
   ''' another thread blocks until it has run.
   ''' </summary>
   Private _dispatcher As Dispatcher = New DependencyObject().Dispatcher
   Private _relationCollection As Proxies.RelationCollection

   Friend Sub New(proxyRelationCollection As Proxies.RelationCollection)
      Me._relationCollection = proxyRelationCollection
   End Sub

   Public Overrides Sub Add(relation As Proxies.Relation)
      _dispatcher.Invoke(Sub() _relationCollection.Add(relation))
   End Sub

   Public Overrides Function Add(relationName As String, parentColumn As Proxies.Column, childColumn As Proxies.Column) As Proxies.Relation
      ' The inner Add runs on the dispatcher thread, but SynchronizedRelation is read from its
      ' result back on the calling thread after Invoke returns.
      Return _dispatcher.Invoke(Function() _relationCollection.Add(relationName, parentColumn, childColumn)).SynchronizedRelation
   End Function

   Public Overrides Sub Clear()
      _dispatcher.Invoke(Sub() _relationCollection.Clear())
   End Sub

   Public Overrides ReadOnly Property Count As Integer
      Get
         ' Not marshalled: the count is read on the calling thread.
         Return _relationCollection.Count
      End Get
   End Property

   Public Overrides Function GetEnumerator() As System.Collections.Generic.IEnumerator(Of Proxies.Relation)
      ' DirectCast throws if the inner enumerator is not a Proxies.Generic.Enumerator; the wrapper
      ' also gets the dispatcher and a projection, so each yielded relation comes out as its
      ' SynchronizedRelation.
      Return New Enumerator(Of Proxies.Relation)(DirectCast(_relationCollection.GetEnumerator, Proxies.Generic.Enumerator(Of Proxies.Relation)), _
                                                 _dispatcher, _
                                                 Function(currentRelation As Proxies.Relation) currentRelation.SynchronizedRelation)
   End Function

   Default Public Overrides ReadOnly Property Relation(index As Integer) As Proxies.Relation
      Get
         Return _dispatcher.Invoke(Function() _relationCollection.Relation(index).SynchronizedRelation)
      End Get
   End Property

   Default Public Overrides ReadOnly Property Relation(relationName As String) As Proxies.Relation
      Get
         ' The null-conditional passes Nothing through when the inner lookup finds no relation of
         ' that name, instead of dereferencing it.
         Return _dispatcher.Invoke(Function() _relationCollection.Relation(relationName)?.SynchronizedRelation)
      End Get
   End Property

   Public Overrides Function Remove(relation As Proxies.Relation) As Boolean
      Return _dispatcher.Invoke(Function() _relationCollection.Remove(relation))
   End Function

   Public Overrides Function Remove(relationName As String) As Boolean
      Return _dispatcher.Invoke(Function() _relationCollection.Remove(relationName))
   End Function

   Public Overrides Function RemoveAt(index As Integer) As Boolean
      Return _dispatcher.Invoke(Function() _relationCollection.RemoveAt(index))
   End Function

End Class
End Namespace
