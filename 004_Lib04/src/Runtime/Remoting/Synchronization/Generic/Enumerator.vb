' Enumerator that maps each element to its synchronized form on a given dispatcher. Only Current
' is overridden; stepping is inherited from Proxies.Generic.Enumerator.
Imports Lib04.Runtime.Remoting.Proxies.Generic
Imports System.Windows.Threading
Namespace Runtime.Remoting.Synchronization.Generic

    Public Class Enumerator(Of TElement)
        Inherits Proxies.Generic.Enumerator(Of TElement)
        Private _dispatcher As Dispatcher
        Private _getSynchronizedObject As System.Func(Of TElement, TElement)

        Public Sub New(ByVal enumerator As Proxies.Generic.Enumerator(Of TElement), ByVal dispatcher As Dispatcher, ByVal getSynchronizedObject As Func(Of TElement, TElement))
            MyBase.New(enumerator)
            _dispatcher = dispatcher
            _getSynchronizedObject = getSynchronizedObject
        End Sub

        Public Overrides ReadOnly Property Current() As TElement
            Get
                ' MyBase.Current is read on the calling thread; only the mapping delegate runs
                ' through Invoke, and its Object result converts back to TElement.
                Return _dispatcher.Invoke(_getSynchronizedObject, MyBase.Current) 'the original object does not work (takes the original based on its construction)
            End Get
        End Property

    End Class

End Namespace
