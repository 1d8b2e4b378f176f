Imports System.Collections.Specialized
Imports System.Runtime.CompilerServices
Imports ObroFen.Common.CommonFunctions

Namespace Collections.Generic
    Partial Public Class ObservableCollection(Of TItem)

        ''' <summary>
        ''' Hands the change to a WPF CollectionView owned by another thread on its dispatcher; False
        ''' where the handler is no such view, or WPF is not present (Mono).
        ''' </summary>
        Private Function InvokeOnForeignCollectionView(handler As NotifyCollectionChangedEventHandler, e As NotifyCollectionChangedEventArgs) As Boolean
            Try
                Return InvokeOnForeignCollectionViewCore(handler, e)
            Catch ex As Exception When TypeOf ex Is IO.FileNotFoundException OrElse TypeOf ex Is TypeLoadException
                Return False
            End Try
        End Function

        <MethodImpl(MethodImplOptions.NoInlining)>
        Private Function InvokeOnForeignCollectionViewCore(handler As NotifyCollectionChangedEventHandler, e As NotifyCollectionChangedEventArgs) As Boolean
            Dim colView As System.Windows.Data.CollectionView = Nothing
            If TryDirectCast(handler.Target, colView) AndAlso Not colView.Dispatcher.CheckAccess Then
                CollectionChangedThreadSafe(AddressOf colView.Dispatcher.Invoke, handler, Me, e, True)
                Return True
            End If
            Return False
        End Function

    End Class
End Namespace

Namespace Data.Collections
    Partial Public Class ModelRowViewCollection

        ''' <summary>
        ''' Notifies a WPF CollectionView handler, on its dispatcher's thread; False where the handler
        ''' is no such view, or WPF is not present (Mono).
        ''' </summary>
        Private Function InvokeOnCollectionView(listChangedEvent As System.ComponentModel.ListChangedEventHandler, e As System.ComponentModel.ListChangedEventArgs) As Boolean
            Try
                Return InvokeOnCollectionViewCore(listChangedEvent, e)
            Catch ex As Exception When TypeOf ex Is IO.FileNotFoundException OrElse TypeOf ex Is TypeLoadException
                Return False
            End Try
        End Function

        <MethodImpl(MethodImplOptions.NoInlining)>
        Private Function InvokeOnCollectionViewCore(listChangedEvent As System.ComponentModel.ListChangedEventHandler, e As System.ComponentModel.ListChangedEventArgs) As Boolean
            Dim uiColl As System.Windows.Data.CollectionView = Nothing
            If Not TryDirectCast(Of System.Windows.Data.CollectionView)(listChangedEvent.Target, uiColl) Then Return False
            ' A WPF collection view must be notified on its dispatcher's thread.
            If Not uiColl.Dispatcher.CheckAccess Then
                Common.CommonFunctions.ListChangedThreadSafe(AddressOf uiColl.Dispatcher.Invoke, listChangedEvent, Me, e, True)
            Else
                Common.CommonFunctions.ListChangedThreadSafe(listChangedEvent, Me, e, False)
            End If
            Return True
        End Function

    End Class
End Namespace
