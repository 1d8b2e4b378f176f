' Wraps another row collection so that changes and indexed reads run on a WPF Dispatcher. The
' dispatcher belongs to the thread that constructs the wrapper. Add, Clear, Remove, RemoveAt and
' Row go through Dispatcher.Invoke and block the caller until they finish, while Count and IndexOf
' read the inner collection directly. Rows handed out by Row or by enumeration are the
' SynchronizedRow of each inner row.
Imports System.Windows
Imports System.Windows.Threading
Imports Lib04.Runtime.Remoting.Proxies
Imports P = Lib04.Runtime.Remoting.Proxies
Imports Lib04.Runtime.Remoting.Synchronization.Generic

Namespace Runtime.Remoting.Synchronization

#Region " class RowCollection "

   Public Class RowCollection
      Inherits P.RowCollection

      Private ReadOnly _rowCollection As P.RowCollection
      Private ReadOnly _dispatcher As Dispatcher

      Friend Sub New(ByVal rowCollection As P.RowCollection)
         ' A new DependencyObject takes the current thread's dispatcher, so construct this on the
         ' thread that should own the changes.
         _dispatcher = (New DependencyObject).Dispatcher
         _rowCollection = rowCollection
      End Sub

      Public Overrides Sub Add(ByVal row As Row)
         ' The cast to Action selects the Invoke(Action) overload for the lambda.
         _dispatcher.Invoke(CType(Sub() _rowCollection.Add(row), Action))
      End Sub

      Public Overrides Sub Clear()
         _dispatcher.Invoke(CType(Sub() _rowCollection.Clear(), Action))
      End Sub

      Public Overrides ReadOnly Property Count As Integer
         Get
            Return _rowCollection.Count
         End Get
      End Property

      Public Overrides Function GetEnumerator() As System.Collections.Generic.IEnumerator(Of Row)
         ' The inner enumerator must actually be a P.Generic.Enumerator(Of Row), or the cast
         ' throws.
         Return New Enumerator(Of Row)(
            CType(_rowCollection.GetEnumerator(), P.Generic.Enumerator(Of Row)), _dispatcher,
            Function(ByVal currentRow As Row)
               Return currentRow.SynchronizedRow
            End Function)
      End Function

      Default Public Overrides ReadOnly Property IndexOf(ByVal row As Row) As Integer
         Get
            Return _rowCollection.IndexOf(row)
         End Get
      End Property

      Public Overrides Function Remove(ByVal row As Row) As Boolean
         Return _dispatcher.Invoke(Of Boolean)(Function() _rowCollection.Remove(row))
      End Function

      Public Overrides Function RemoveAt(ByVal index As Integer) As Boolean
         Return _dispatcher.Invoke(Of Boolean)(Function() _rowCollection.RemoveAt(index))
      End Function

      Public Overrides ReadOnly Property Row(ByVal index As Integer) As Row
         Get
            ' Both the inner lookup and the SynchronizedRow access run on the dispatcher thread.
            Return _dispatcher.Invoke(Of Row)(Function() _rowCollection(index).SynchronizedRow)
         End Get
      End Property
   End Class

#End Region

End Namespace
