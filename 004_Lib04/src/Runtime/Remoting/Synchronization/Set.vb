' Wraps a proxy set so that accepting, rejecting and merging changes, and fetching its relation
' and table collections, run on the dispatcher thread captured at construction. The collections
' come back as their synchronized wrappers.
Imports System.Windows
Imports System.Windows.Threading

Namespace Runtime.Remoting.Synchronization
Public Class [Set]
   Inherits Proxies.[Set]

   Private _dispatcher As Dispatcher = New DependencyObject().Dispatcher
   Private _set As Proxies.[Set]

   Friend Sub New(proxySet As Proxies.[Set])
      Me._set = proxySet
   End Sub

   Public Overrides Sub AcceptChanges()
      _dispatcher.Invoke(Sub() _set.AcceptChanges())
   End Sub

   Public Overrides Sub Merge(ds As DataSet)
      _dispatcher.Invoke(Sub() _set.Merge(ds))
   End Sub

   Public Overrides Sub RejectChanges()
      _dispatcher.Invoke(Sub() _set.RejectChanges())
   End Sub

   Public Overrides ReadOnly Property Relations As Proxies.RelationCollection
      Get
         Return _dispatcher.Invoke(Function() _set.Relations.SynchronizedRelationCollection)
      End Get
   End Property

   Public Overrides ReadOnly Property Tables As Proxies.TableCollection
      Get
         Return _dispatcher.Invoke(Function() _set.Tables.SynchronizedTableCollection)
      End Get
   End Property

   Public Overrides Function ToDataSet() As DataSet
      ' Not marshalled: the conversion runs on the calling thread.
      Return _set.ToDataSet()
   End Function
End Class
End Namespace
