' Wraps a proxy row view so that deleting it and writing its values run on the dispatcher thread
' captured at construction, while value reads go directly to the wrapped view. Its Row and View
' come back as their synchronized wrappers.
Imports System.Windows
Imports System.Windows.Threading

Namespace Runtime.Remoting.Synchronization
Public Class RowView
   Inherits Proxies.RowView

   Private _dispatcher As Dispatcher = New DependencyObject().Dispatcher
   Private _rowView As Proxies.RowView

   Friend Sub New(proxyRowView As Proxies.RowView)
      Me._rowView = proxyRowView
   End Sub

   Public Overrides Sub Delete()
      _dispatcher.Invoke(Sub() _rowView.Delete())
   End Sub

   Default Public Overrides Property Item(index As Integer) As Object
      Get
         ' Reads are not marshalled; only the setters use the dispatcher.
         Return _rowView(index)
      End Get
      Set(value As Object)
         _dispatcher.Invoke(Sub() _rowView(index) = value)
      End Set
   End Property

   Default Public Overrides Property Item(columnName As String) As Object
      Get
         Return _rowView(columnName)
      End Get
      Set(value As Object)
         _dispatcher.Invoke(Sub() _rowView(columnName) = value)
      End Set
   End Property

   Public Overrides ReadOnly Property Row As Proxies.Row
      Get
         ' Both fetching the row and mapping it to SynchronizedRow happen on the dispatcher
         ' thread.
         Return _dispatcher.Invoke(Function() _rowView.Row.SynchronizedRow)
      End Get
   End Property

   Public Overrides ReadOnly Property View As Proxies.View
      Get
         Return _dispatcher.Invoke(Function() _rowView.View.SynchronizedView)
      End Get
   End Property

End Class
End Namespace
