Imports ObroFen.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Interfaces
Imports PatConstants

Namespace Common
  Partial Public MustInherit Class ModelProperty

    ' _register packs the reference count (low 16 bits), the suspend-events count (next 8 bits)
    ' and the state flags above them.
    Friend Const refCounterMask As Integer = &HFFFF
    Friend Const suspendEventsOffset As Integer = &H10000
    Friend Const suspendEventsMask As Integer = &HFF0000
    Friend Const isDisposedFlag As Integer = &H1000000
    Friend Const hasConverterFlag As Integer = &H2000000
    Friend Const isReadOnlyFlag As Integer = &H4000000
    Friend Const refreshingFlag As Integer = &H8000000
    Friend Const selectedFlag As Integer = &H10000000

    Friend _register As Integer
    Friend _column As ModelColumn
    Private _constraints As enumConstraints
    Private _messages As Messages
    ''' <summary>
    ''' Nothing, one IModelPropertyBaseObserver or an array of them (see AddObserver).
    ''' </summary>
    Private _observers As Object
    ''' <summary>
    ''' Nothing, one PropertyChangedEventArgs or a dictionary of them by property name.
    ''' </summary>
    Private _pendingPropertyChangedEventArgs As Object
    Friend _serviceProvider As Interfaces.IServiceProvider

    Public MustOverride Function Duplicate() As ModelProperty
    Public MustOverride Sub AcceptChanges() Implements ITransaction.AcceptChanges
    Protected MustOverride Property CurrentCore As Object
    Protected MustOverride Property CurrentCore(ByVal mulId As String) As Object
    Public MustOverride Function GetRelatedModelProperties(ByVal state As DataRowState) As ModelProperty()
    Public MustOverride Sub Initialize(ByVal value As ModelProperty)
    Public MustOverride Sub Initialize(ByVal current As Object, ByVal original As Object)
    Public MustOverride ReadOnly Property IsEmpty As Boolean
    Public MustOverride ReadOnly Property IsOriginalEmpty As Boolean
    Protected MustOverride ReadOnly Property OriginalCore As Object
    Protected MustOverride ReadOnly Property OriginalCore(ByVal mulId As String) As Object
    Public MustOverride ReadOnly Property PropertyType As System.Type
    Public MustOverride Sub Refresh(ByVal current As Object, ByVal original As Object)
    Public MustOverride Sub RejectChanges() Implements ITransaction.RejectChanges
    Protected MustOverride Sub UpdateCore(ByVal value As Object, ByVal mulId As String, ByVal version As DataRowVersion)

    ''' <summary>
    ''' Removes observer once (an observer added twice stays once); the array is replaced, never
    ''' written to, so a running InvokeObservers keeps its snapshot.
    ''' </summary>
    Public Sub RemoveObserver(ByVal observer As IModelPropertyBaseObserver)
      SyncLock Me
        If _observers Is Nothing OrElse observer Is Nothing Then Return
        If TypeOf _observers Is IModelPropertyBaseObserver Then
          If _observers Is observer Then _observers = Nothing
          Return
        End If
        Dim observers = CType(_observers, IModelPropertyBaseObserver())
        Dim index = Array.IndexOf(observers, observer)
        If index < 0 Then Return
        If observers.Length = 2 Then
          _observers = observers(1 - index)
        Else
          Dim rest(observers.Length - 2) As IModelPropertyBaseObserver
          Array.Copy(observers, rest, index)
          Array.Copy(observers, index + 1, rest, index, observers.Length - index - 1)
          _observers = rest
        End If
      End SyncLock
    End Sub

    Private Property IMULSupport_Current(mulId As String) As Object Implements IMULSupport.Current
      Get
        Return CurrentCore(mulId)
      End Get
      Set(value As Object)
        CurrentCore(mulId) = value
      End Set
    End Property

    Private ReadOnly Property IMULSupport_Original(mulId As String) As Object Implements IMULSupport.Original
      Get
        Return OriginalCore(mulId)
      End Get
    End Property

    Private Function IObserverContainer_GetObservers() As IEnumerable Implements IObserverContainer.GetObservers
      Return GetObservers()
    End Function

    Private Function IObserverContainer_GetObservers(Of TObserver)() As IEnumerable(Of TObserver) Implements IObserverContainer.GetObservers
      Return GetObservers(Of TObserver)()
    End Function

  End Class
End Namespace

Namespace Common.Generic

  Partial Public Class ModelProperty(Of TProperty)

    ''' <summary>
    ''' The default of TProperty (Nothing for reference types).
    ''' </summary>
    Public Shared ReadOnly EmptyValue As TProperty
    Private Shared ReadOnly _invokeOnRelatedPropertyRequest As Action(Of IRelatedPropertyRequestObserver(Of TProperty), Common.ModelProperty, RelatedModelPropertyRequestEventArgs)
    Friend _current As TProperty
    Friend _original As TProperty

  End Class

  Partial Public Class ModelProperty(Of TOuterProperty, TInnerProperty)

    ''' <summary>
    ''' Compares converted (outer) values.
    ''' </summary>
    Private Shared ReadOnly _comparer As Func(Of TOuterProperty, TOuterProperty, Boolean)

    ''' <summary>
    ''' The property whose values this one converts.
    ''' </summary>
    Private _innerProperty As ModelProperty(Of TInnerProperty)
    ''' <summary>
    ''' Where a converter picks another column per value, that column's property; it then stands
    ''' in for _innerProperty.
    ''' </summary>
    Private _effectiveProperty As Common.ModelProperty

  End Class

  Partial Public Class RelatedModelProperty(Of TProperty)

    ''' <summary>
    ''' Gives the property of the parent row that this property follows for value (Nothing where
    ''' there is none).
    ''' </summary>
    Public Delegate Function GetParentPropertyCallback(sender As RelatedModelProperty(Of TProperty), value As TProperty) As ModelProperty(Of TProperty)

    Private ReadOnly _callback As GetParentPropertyCallback
    Private _innerProperty As ModelProperty(Of TProperty)

  End Class

End Namespace
