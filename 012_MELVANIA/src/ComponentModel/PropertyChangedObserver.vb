' Watches INotifyPropertyChanged objects and observable collections and funnels their changes into
' one handler given at construction, renaming each change to the property name registered with
' Add. Each Add wraps the source in a private observer that subscribes when created and
' unsubscribes when disposed. Clear releases all of these observers; Dispose clears and then drops
' its references, after which Add and Clear throw ObjectDisposedException. A collection observer
' listens to the collection's PropertyChanged, limited to "Count" and the registered name, and to
' its CollectionChanged. It also keeps a nested observer over the items present when it
' subscribed, so item changes are reported under the collection's name. The handler's sender is
' the internal observer, not the source.
Imports System.Collections.ObjectModel
Imports System.Collections.Specialized
Imports System.ComponentModel

Imports MELVANIA.Core
Imports MELVANIA.Core.Collections
Imports MELVANIA.Core.Collections.IEnumerableExtensions

Namespace ComponentModel
<System.Diagnostics.DebuggerDisplay("Count = {If(_items Is Nothing, ""Disposed"", _items.Count)}")>
Partial Public NotInheritable Class PropertyChangedObserver
  Implements IDisposable

  Private disposedValue As Boolean

  ''' <summary>
  ''' Holds one observer per Add call; set to Nothing once disposed.
  ''' </summary>
  Private _items As ICollection(Of IPropertyObserver)
  Private _propertyChangedEventHandler As PropertyChangedEventHandler

  Protected Sub Dispose(disposing As Boolean)
    If Not Me.disposedValue Then
      If disposing Then
        ' Clear must run before disposedValue is set, because Clear throws once the flag is True.
        Me.Clear()
      End If

      Me._items = Nothing
      Me._propertyChangedEventHandler = Nothing
    End If

    Me.disposedValue = True
  End Sub

  Public Sub Dispose() Implements IDisposable.Dispose
    Me.Dispose(True)
  End Sub

  Public Sub New(propertyChangedEventHandler As PropertyChangedEventHandler)
    If propertyChangedEventHandler Is Nothing Then
      Throw New ArgumentNullException("propertyChangedEventHandler")
    End If

    Me._propertyChangedEventHandler = propertyChangedEventHandler
    ' Observers are kept in a plain Collection, so the same object can be registered several times
    ' and each registration reports separately.
    Me._items = New Collection(Of IPropertyObserver)
  End Sub


  Public Sub Add(propertyName As String,
                 item As INotifyPropertyChanged)

    If Me.disposedValue Then Disposable.ThrowObjectDisposedException(Me)
    ' A Nothing source is ignored silently rather than rejected.
    If item Is Nothing Then Exit Sub

    ' No property filter is given, so every property change of item is forwarded.
    Me._items.Add(New PropertyObserver(propertyName, item, Me._propertyChangedEventHandler))
  End Sub

  Public Sub Add(propertyName As String,
                 item As INotifyPropertyChanged,
                 observedPropertyName As String)

    If Me.disposedValue Then Disposable.ThrowObjectDisposedException(Me)
    If item Is Nothing Then Exit Sub

    ' The single name is wrapped in an array, so only that property's changes pass the filter.
    Me._items.Add(New PropertyObserver(propertyName, item, Me._propertyChangedEventHandler, New String() {observedPropertyName}))
  End Sub

  Public Sub Add(propertyName As String,
                 item As INotifyPropertyChanged,
                 observedPropertyNames As IEnumerable(Of String))

    If Me.disposedValue Then Disposable.ThrowObjectDisposedException(Me)
    If item Is Nothing Then Exit Sub

    Me._items.Add(New PropertyObserver(propertyName, item, Me._propertyChangedEventHandler, observedPropertyNames))
  End Sub

  Public Sub Add(Of T As INotifyPropertyChanged)(propertyName As String,
                                                 item As ObservableCollection(Of T))
    If Me.disposedValue Then Disposable.ThrowObjectDisposedException(Me)
    If item Is Nothing Then Exit Sub

    Me._items.Add(New ObservableCollectionPropertyObserver(Of T)(propertyName, item, Me._propertyChangedEventHandler))
  End Sub

  Public Sub Add(Of T As INotifyPropertyChanged)(propertyName As String,
                                                 item As ObservableCollection(Of T),
                                                 observedItemPropertyNames As IEnumerable(Of String))
    If Me.disposedValue Then Disposable.ThrowObjectDisposedException(Me)
    If item Is Nothing Then Exit Sub

    Me._items.Add(New ObservableCollectionPropertyObserver(Of T)(propertyName, item, Me._propertyChangedEventHandler, observedItemPropertyNames))
  End Sub

  Public Sub Clear()
    If Me.disposedValue Then Disposable.ThrowObjectDisposedException(Me)

    ' An observer's own Dispose is what detaches its handlers, so emptying this collection by
    ' other means would leave subscriptions behind.
    Core.Collections.Collection.DisposeAndClear(Me._items)
  End Sub


#Region "PropertyObserver"

  ''' <summary>
  ''' Base wrapper around one source: it subscribes to PropertyChanged and forwards matching changes
  ''' under PropertyName.
  ''' </summary>
  <DebuggerDisplay("PropertyName={PropertyName}")>
  Private MustInherit Class PropertyObserver(Of T As INotifyPropertyChanged)
    Implements IPropertyObserver

    Private disposedValue As Boolean

    Private _PropertyName As String
    Private _ObservedPropertyNames As IEnumerable(Of String)
    Private _Item As T
    Private _PropertyChangedEventHandler As PropertyChangedEventHandler


    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
      If Not Me.disposedValue Then
        If disposing Then
          ' Detaching must happen before _Item is cleared below, since the removal goes through
          ' Item.
          Me.RemovePropertyChangedHandler()
        End If

        Me._PropertyName = Nothing
        Me._Item = Nothing
        Me._PropertyChangedEventHandler = Nothing
        Me._ObservedPropertyNames = Nothing
      End If

      Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
      Me.Dispose(True)
    End Sub


    Friend Sub New(ByVal propertyName As String,
                   ByVal item As T,
                   ByVal propertyChangedEventHandler As PropertyChangedEventHandler)
      Me.New(propertyName, item, propertyChangedEventHandler, Nothing)
    End Sub

    Friend Sub New(ByVal propertyName As String,
                   ByVal item As T,
                   ByVal propertyChangedEventHandler As PropertyChangedEventHandler,
                   ByVal observedPropertyNames As IEnumerable(Of String))

      Me.New(propertyName, item, propertyChangedEventHandler, observedPropertyNames, False)

    End Sub

    ''' <summary>
    ''' postponeInitialization lets a subclass set its own fields before the overridable
    ''' subscription runs, since that override would otherwise execute during this base constructor.
    ''' </summary>
    Protected Sub New(ByVal propertyName As String,
                      ByVal item As T,
                      ByVal propertyChangedEventHandler As PropertyChangedEventHandler,
                      ByVal observedPropertyNames As IEnumerable(Of String),
                      ByVal postponeInitialization As Boolean)

      If item Is Nothing Then Throw New ArgumentNullException("item")
      If propertyChangedEventHandler Is Nothing Then Throw New ArgumentNullException("propertyChangedEventHandler")

      Me._PropertyName = propertyName
      Me._Item = item
      Me._PropertyChangedEventHandler = propertyChangedEventHandler
      Me._ObservedPropertyNames = observedPropertyNames

      If Not postponeInitialization Then
        Me.AddPropertyChangedHandler()
      End If
    End Sub


    Friend ReadOnly Property PropertyName As String Implements IPropertyObserver.PropertyName
      Get
        Return Me._PropertyName
      End Get
    End Property

    Friend ReadOnly Property ObservedPropertyNames As IEnumerable(Of String)
      Get
        Return Me._ObservedPropertyNames
      End Get
    End Property

    Friend ReadOnly Property Item As T
      Get
        Return Me._Item
      End Get
    End Property

    Friend ReadOnly Property PropertyChangedEventHandler As PropertyChangedEventHandler
      Get
        Return Me._PropertyChangedEventHandler
      End Get
    End Property

    Protected Overridable Sub AddPropertyChangedHandler()
      ' The same method is named in AddHandler and RemoveHandler so that removal matches the
      ' delegate that was added.
      AddHandler Me.Item.PropertyChanged, AddressOf PropertyChangedHandler
    End Sub

    Protected Overridable Sub RemovePropertyChangedHandler()
      RemoveHandler Me.Item.PropertyChanged, AddressOf PropertyChangedHandler
    End Sub

    Protected Overridable Sub PropertyChangedHandler(ByVal sender As Object,
                                                     ByVal e As PropertyChangedEventArgs)

      ' A Nothing or empty filter forwards every change. Example: with filter {"Name"}, a "Name"
      ' change is forwarded as PropertyName and an "Age" change is dropped.
      If Me.ObservedPropertyNames.IsNullOrEmpty OrElse Me.ObservedPropertyNames.Contains(e.PropertyName) Then
        ' The original property name is replaced by the registered name, so the handler sees which
        ' registration fired, not which source property changed.
        Me.PropertyChangedEventHandler?.Invoke(Me, New PropertyChangedEventArgs(Me.PropertyName))
      End If

    End Sub

  End Class

  ''' <summary>
  ''' Closes the generic observer over INotifyPropertyChanged for plain objects.
  ''' </summary>
  Private Class PropertyObserver
    Inherits PropertyObserver(Of INotifyPropertyChanged)

    Friend Sub New(propertyName As String,
                   item As INotifyPropertyChanged,
                   propertyChangedEventHandler As PropertyChangedEventHandler)
      MyBase.New(propertyName, item, propertyChangedEventHandler)
    End Sub

    Friend Sub New(ByVal propertyName As String,
                   ByVal item As INotifyPropertyChanged,
                   ByVal propertyChangedEventHandler As PropertyChangedEventHandler,
                   ByVal observedPropertyNames As IEnumerable(Of String))

      MyBase.New(propertyName, item, propertyChangedEventHandler, observedPropertyNames)
    End Sub

  End Class

  Private Class ObservableCollectionPropertyObserver(Of T As INotifyPropertyChanged)
    Inherits PropertyObserver(Of ObservableCollection(Of T))

    ''' <summary>
    ''' Kept separate from the base class's private flag so this override's cleanup runs once.
    ''' </summary>
    Private disposedValue As Boolean

    ''' <summary>
    ''' Observes changes of objects in a collection 
    ''' </summary>
    ''' <remarks></remarks>
    Protected CollectionPropertyChangedObserver As PropertyChangedObserver
    Private _ObservedItemPropertyNames As IEnumerable(Of String)


    Protected Overrides Sub Dispose(disposing As Boolean)
      If Not Me.disposedValue Then
        ' The base Dispose runs first; it calls the overridden RemovePropertyChangedHandler while
        ' the nested observer and Item are still set.
        MyBase.Dispose(disposing)

        If disposing Then
          If Me.CollectionPropertyChangedObserver IsNot Nothing Then
            Me.CollectionPropertyChangedObserver.Dispose()
          End If
        End If

        Me.CollectionPropertyChangedObserver = Nothing
        Me._ObservedItemPropertyNames = Nothing
      End If

      Me.disposedValue = True
    End Sub


    Friend Sub New(ByVal propertyName As String,
                   ByVal item As ObservableCollection(Of T),
                   ByVal propertyChangedEventHandler As PropertyChangedEventHandler)

      Me.New(propertyName, item, propertyChangedEventHandler, Nothing)
    End Sub

    Friend Sub New(ByVal propertyName As String,
                   ByVal item As ObservableCollection(Of T),
                   ByVal propertyChangedEventHandler As PropertyChangedEventHandler,
                   ByVal observedItemPropertyNames As IEnumerable(Of String))

      ' The base filter becomes {propertyName, "Count"}, and subscription is postponed because the
      ' override below needs fields not yet assigned.
      MyBase.New(propertyName, item, propertyChangedEventHandler, New String() {propertyName, "Count"}, True)

      Me._ObservedItemPropertyNames = observedItemPropertyNames

      ' The nested observer reports item changes to this object's filtered handler. Since it tags
      ' them with the collection's property name, they pass the filter.
      Me.CollectionPropertyChangedObserver = New PropertyChangedObserver(AddressOf PropertyChangedHandler)

      ' Subscription happens only now that the nested observer and item filter exist.
      Me.AddPropertyChangedHandler()
    End Sub


    Public ReadOnly Property ObservedItemPropertyNames As IEnumerable(Of String)
      Get
        Return Me._ObservedItemPropertyNames
      End Get
    End Property

    Protected Overrides Sub AddPropertyChangedHandler()
      MyBase.AddPropertyChangedHandler()

      ' The event's delegate type selects the CollectionChanged overload of
      ' PropertyChangedHandler.
      AddHandler Me.Item.CollectionChanged, AddressOf PropertyChangedHandler

      ' Only items present at this moment are observed; CollectionChanged below only reports, it
      ' does not subscribe newly added items.
      For Each childItem As T In Me.Item
        Me.CollectionPropertyChangedObserver.Add(Me.PropertyName, childItem, Me.ObservedItemPropertyNames)
      Next
    End Sub

    Protected Overrides Sub RemovePropertyChangedHandler()
      ' The nested observer is cleared before the collection events are detached, so item handlers
      ' go first.
      If Me.CollectionPropertyChangedObserver IsNot Nothing Then
        Me.CollectionPropertyChangedObserver.Clear()
      End If

      RemoveHandler Me.Item.CollectionChanged, AddressOf PropertyChangedHandler
      MyBase.RemovePropertyChangedHandler()
    End Sub

    Protected Overloads Sub PropertyChangedHandler(ByVal sender As Object,
                                                   ByVal e As NotifyCollectionChangedEventArgs)

      ' Every collection change is reported as the registered property name, without any filter.
      Me.PropertyChangedEventHandler?.Invoke(Me, New PropertyChangedEventArgs(Me.PropertyName))
    End Sub

  End Class

#End Region

End Class
End Namespace
