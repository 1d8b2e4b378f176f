' Wraps a proxy row so that each change to it, and each call that reaches other rows or the table,
' runs synchronously on the dispatcher thread captured at construction, while plain reads (values,
' IsNull, errors, state) go straight to the wrapped row on the caller's thread. Rows and tables
' returned are swapped for their SynchronizedRow or SynchronizedTable, so navigating parent, child
' and table links keeps yielding dispatcher-bound wrappers. Each writable indexer pairs a direct
' getter with a marshalled setter.
Imports System.Windows
Imports System.Windows.Threading
Imports Lib04.Runtime.Remoting.Synchronization.Generic

Namespace Runtime.Remoting.Synchronization
Public Class Row
   Inherits Proxies.Row

   ''' <summary>
   ''' Fixed at construction: the thread that builds this wrapper is the one every marshalled call
   ''' below runs on.
   ''' </summary>
   Private _dispatcher As Dispatcher = New DependencyObject().Dispatcher
   Private _row As Proxies.Row

   Friend Sub New(proxyRow As Proxies.Row)
      Me._row = proxyRow
   End Sub

   Public Overrides Sub AcceptChanges()
      _dispatcher.Invoke(Sub() _row.AcceptChanges())
   End Sub

   Public Overrides Sub Delete()
      _dispatcher.Invoke(Sub() _row.Delete())
   End Sub

   Public Overrides Function GetChildRows(relation As Proxies.Relation) As Proxies.Row()
      ' Select and ToArray run inside the delegate, so the children are enumerated and wrapped on
      ' the dispatcher thread and the caller gets a finished array; with two child rows the result
      ' is a two-element array of their SynchronizedRow values.
      Return _dispatcher.Invoke(Function() _row.GetChildRows(relation).Select(Function(childRow) childRow.SynchronizedRow).ToArray)
   End Function

   Public Overrides Function GetChildRows(relationName As String) As Proxies.Row()
      Return _dispatcher.Invoke(Function() _row.GetChildRows(relationName).Select(Function(childRow) childRow.SynchronizedRow).ToArray)
   End Function

   Public Overrides Function GetColumnError(index As Integer) As String
      ' Column error reads bypass the dispatcher and run on the calling thread.
      Return _row.GetColumnError(index)
   End Function

   Public Overrides Function GetColumnError(column As Proxies.Column) As String
      Return _row.GetColumnError(column)
   End Function

   Public Overrides Function GetColumnError(columnName As String) As String
      Return _row.GetColumnError(columnName)
   End Function

   Public Overrides Function GetParentRow(relation As Proxies.Relation) As Proxies.Row
      ' When there is no parent row, the inner call's Nothing is returned rather than
      ' dereferenced.
      Return _dispatcher.Invoke(Function() _row.GetParentRow(relation)?.SynchronizedRow)
   End Function

   Public Overrides Function GetParentRow(relationName As String) As Proxies.Row
      Return _dispatcher.Invoke(Function() _row.GetParentRow(relationName)?.SynchronizedRow)
   End Function

   Public Overrides Function IsNull(index As Integer) As Boolean
      ' The IsNull overloads read directly, like the indexer getters.
      Return _row.IsNull(index)
   End Function

   Public Overrides Function IsNull(column As Proxies.Column) As Boolean
      Return _row.IsNull(column)
   End Function

   Public Overrides Function IsNull(column As Proxies.Column, version As DataRowVersion) As Boolean
      Return _row.IsNull(column, version)
   End Function

   Public Overrides Function IsNull(columnName As String) As Boolean
      Return _row.IsNull(columnName)
   End Function

   Default Public Overrides Property Item(index As Integer) As Object
      Get
         ' The getter reads on the calling thread; only the setter below is marshalled.
         Return _row(index)
      End Get
      Set(value As Object)
         ' The write runs inside the dispatcher delegate, so writes from any thread all execute on
         ' that one thread.
         _dispatcher.Invoke(Sub() _row(index) = value)
      End Set
   End Property

   ''' <summary>
   ''' Versioned reads have no setter and are never marshalled.
   ''' </summary>
   Default Public Overrides ReadOnly Property Item(index As Integer, version As DataRowVersion) As Object
      Get
         Return _row(index, version)
      End Get
   End Property

   Default Public Overrides Property Item(column As Proxies.Column) As Object
      Get
         Return _row(column)
      End Get
      Set(value As Object)
         _dispatcher.Invoke(Sub() _row(column) = value)
      End Set
   End Property

   Default Public Overrides ReadOnly Property Item(column As Proxies.Column, version As DataRowVersion) As Object
      Get
         Return _row(column, version)
      End Get
   End Property

   Default Public Overrides Property Item(columnName As String) As Object
      Get
         Return _row(columnName)
      End Get
      Set(value As Object)
         _dispatcher.Invoke(Sub() _row(columnName) = value)
      End Set
   End Property

   Default Public Overrides ReadOnly Property Item(columnName As String, version As DataRowVersion) As Object
      Get
         Return _row(columnName, version)
      End Get
   End Property

   Public Overrides Property ItemArray As Object()
      Get
         Return _row.ItemArray
      End Get
      Set(value As Object())
         ' The whole array is assigned in one marshalled call rather than column by column.
         _dispatcher.Invoke(Sub() _row.ItemArray = value)
      End Set
   End Property

   Public Overrides Sub RejectChanges()
      _dispatcher.Invoke(Sub() _row.RejectChanges())
   End Sub

   Public Overrides Property RowError As String
      Get
         Return _row.RowError
      End Get
      Set(value As String)
         _dispatcher.Invoke(Sub() _row.RowError = value)
      End Set
   End Property

   Public Overrides ReadOnly Property RowState As DataRowState
      Get
         ' Row state is read on the calling thread without the dispatcher.
         Return _row.RowState
      End Get
   End Property

   Public Overrides Sub SetAdded()
      _dispatcher.Invoke(Sub() _row.SetAdded())
   End Sub

   Public Overrides Sub SetColumnError(index As Integer, errorText As String)
      _dispatcher.Invoke(Sub() _row.SetColumnError(index, errorText))
   End Sub

   Public Overrides Sub SetColumnError(column As Proxies.Column, errorText As String)
      _dispatcher.Invoke(Sub() _row.SetColumnError(column, errorText))
   End Sub

   Public Overrides Sub SetColumnError(columnName As String, errorText As String)
      _dispatcher.Invoke(Sub() _row.SetColumnError(columnName, errorText))
   End Sub

   Public Overrides Sub SetModified()
      _dispatcher.Invoke(Sub() _row.SetModified())
   End Sub

   Public Overrides Sub SetParentRow(parentRow As Proxies.Row)
      ' The given parentRow is passed to the inner row as it stands.
      _dispatcher.Invoke(Sub() _row.SetParentRow(parentRow))
   End Sub

   Public Overrides ReadOnly Property Table As Proxies.Table
      Get
         ' The table is fetched and mapped to its SynchronizedTable inside a single delegate.
         Return _dispatcher.Invoke(Function() _row.Table.SynchronizedTable)
      End Get
   End Property

End Class
End Namespace
