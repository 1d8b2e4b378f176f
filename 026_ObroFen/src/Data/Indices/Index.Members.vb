Imports System.ComponentModel
Imports ObroFen.Common
Imports ObroFen.Data.Collections

Namespace Data.Indices

    Partial Public MustInherit Class IndexBase

        ''' <summary>
        ''' Told of each change of an index: the keys a row had (oldKeys) and has (newKeys).
        ''' </summary>
        Public Interface IObserver
            Sub IndexUpdated(index As IndexBase, action As ListChangedType, newKeys As Object(), oldKeys As Object(), row As ModelRowBase)
        End Interface

        ''' <summary>
        ''' The rows the index holds under keys (a unique index shadows this with its one row).
        ''' </summary>
        Default Public Overridable ReadOnly Property Item(keys() As Object) As Global.ObroFen.Data.Collections.ModelRowCollection
            Get
                Return Nothing
            End Get
        End Property

        Public MustOverride Sub AddObserver(observer As IObserver)
        Public MustOverride Sub RemoveObserver(observer As IObserver)

        ''' <summary>
        ''' One key, or the keys of a lookup passed as a single array.
        ''' </summary>
        Protected Shared Function ToKeys(key As Object, keys As Object()) As Object()
            If (keys Is Nothing OrElse keys.Length = 0) AndAlso TypeOf key Is Object() Then Return DirectCast(key, Object())
            Return CommonFunctions.Combine(Of Object)(New Object() {key}, keys)
        End Function

    End Class

    Partial Public MustInherit Class Index(Of TTrieValue)

        Protected MustOverride Function GetBestfitRowsCore(ByVal keyCollections() As IEnumerable) As IEnumerable(Of ModelRowBase)
        Public MustOverride Function GetRows(ByVal keySelector As CommonFunctions.KeySelector) As IEnumerable(Of ModelRowBase)
        Protected MustOverride Sub InitRow(ByVal row As ModelRowBase)
        Protected MustOverride Function KeysChanged(ByVal row As ModelRowBase) As Boolean
        ''' <summary>
        ''' Enters row under its keys; gives the keys.
        ''' </summary>
        Protected MustOverride Function Register(row As ModelRowBase) As Object()
        Protected MustOverride Sub Reset(trieIndex As Integer)
        ''' <summary>
        ''' Takes row out of the index; gives the keys it had.
        ''' </summary>
        Protected MustOverride Function Unregister(row As ModelRowBase) As Object()

        ''' <summary>
        ''' Removes observer once; the array is replaced, never written to.
        ''' </summary>
        Public Overrides Sub RemoveObserver(observer As IObserver)
            If observer Is Nothing Then Return
            SyncLock Me
                If _observers Is Nothing Then Return
                If Not TypeOf _observers Is Object() Then
                    If _observers Is observer Then _observers = Nothing
                    Return
                End If
                Dim observers = CType(_observers, Object())
                Dim index = Array.IndexOf(observers, observer)
                If index < 0 Then Return
                If observers.Length = 2 Then
                    _observers = observers(1 - index)
                Else
                    Dim rest(observers.Length - 2) As Object
                    Array.Copy(observers, rest, index)
                    Array.Copy(observers, index + 1, rest, index, observers.Length - index - 1)
                    _observers = rest
                End If
            End SyncLock
        End Sub

    End Class

    Partial Public Class Index

        Default Public Overloads Overrides ReadOnly Property Item(keys() As Object) As Global.ObroFen.Data.Collections.ModelRowCollection
            Get
                Return Rows(keys)
            End Get
        End Property

        ''' <summary>
        ''' The rows under the keys (as Rows).
        ''' </summary>
        Default Public Overloads ReadOnly Property Item(key As Object, ParamArray keys As Object()) As Global.ObroFen.Data.Collections.ModelRowCollection
            Get
                Return Rows(ToKeys(key, keys))
            End Get
        End Property

    End Class

    Partial Public Class UniqueIndex

        ''' <summary>
        ''' The row under the keys (as Row).
        ''' </summary>
        Default Public Shadows ReadOnly Property Item(keys() As Object) As ModelRowBase
            Get
                Return Row(keys)
            End Get
        End Property

        ''' <summary>
        ''' The row under the keys (as Row).
        ''' </summary>
        Default Public Shadows ReadOnly Property Item(key As Object, ParamArray keys As Object()) As ModelRowBase
            Get
                Return Row(ToKeys(key, keys))
            End Get
        End Property

    End Class

End Namespace
