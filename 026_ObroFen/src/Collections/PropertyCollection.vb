' Keeps a map from model columns to model properties and relays each property's change
' notifications to the collection's own observers, with each event re-addressed to the column's
' name. Add and SetValue store a property, take a reference on it and subscribe to it. Remove and
' the property's own disposal unsubscribe, drop the entry and report the value going away. Every
' change handler first maps the sending property back to its column and ignores properties no
' longer in the map. Observers sit in one field that is empty, a single observer or an array, and
' the enumeration methods walk nested observer containers breadth-first.
Option Explicit On
Option Strict On

Imports ObroFen.Interfaces

Namespace Collections

  ''' <summary>
  ''' Values are unique, so Key(mp) can map a property back to the one column it is stored under;
  ''' every handler below relies on that reverse lookup.
  ''' </summary>
  Public Class PropertyCollection
    Inherits ObroFen.Collections.Generic.UniqueValueDictionary(Of ObroFen.Data.ModelColumn, ObroFen.Common.ModelProperty)
    Implements ObroFen.Interfaces.IModelPropertyObserver, ObroFen.Interfaces.Generic.IObserverContainerImpl(Of IPropertyCollectionObserver)

#Region "Ctor"

    Sub New()
      ' With no service provider, Add hands Nothing to the properties it stores.
      Me.New(Nothing)
    End Sub

    Sub New(serviceProvider As ObroFen.Interfaces.IServiceProvider)
      _serviceProvider = serviceProvider
    End Sub

#End Region

#Region "IObserverContainer"

    ''' <summary>
    ''' Holds Nothing, one IPropertyCollectionObserver, or an array of two or more, so a collection
    ''' with a single observer needs no array.
    ''' </summary>
    Private _observers As Object

    Public Sub AddObserver(ByVal observer As ObroFen.Interfaces.IPropertyCollectionObserver) Implements ObroFen.Interfaces.Generic.IObserverContainerImpl(Of ObroFen.Interfaces.IPropertyCollectionObserver).AddObserver
      If _observers Is Nothing Then
        _observers = observer
      Else
        ' A second observer turns the single reference into a two-element array.
        If TypeOf _observers Is ObroFen.Interfaces.IPropertyCollectionObserver Then
          _observers = New ObroFen.Interfaces.IPropertyCollectionObserver() {DirectCast(_observers, ObroFen.Interfaces.IPropertyCollectionObserver), observer}
        Else
          Dim observers = DirectCast(_observers, ObroFen.Interfaces.IPropertyCollectionObserver())
          Dim n = observers.Length
          ' A new array one element longer is built and swapped in rather than changed in place,
          ' so an array already taken by InvokeObservers stays the same while it is iterated. For
          ' example, with 3 observers, the new observer lands at index 3 of a length-4 copy.
          Dim dst = DirectCast(Array.CreateInstance(GetType(ObroFen.Interfaces.IPropertyCollectionObserver), n + 1), IPropertyCollectionObserver())
          Array.Copy(observers, dst, n)
          dst(n) = observer
          _observers = dst
        End If
      End If
    End Sub

#Region "IObserverContainer-Enumeration"

    ''' <summary>
    ''' Breadth-first: starts with this collection, yields every observer, and queues any observer
    ''' that is itself a container, so its observers follow after the current level. An observer
    ''' registered twice is yielded twice.
    ''' </summary>
    Public Iterator Function GetObservers() As System.Collections.IEnumerable Implements ObroFen.Interfaces.Generic.IObserverContainerImpl(Of ObroFen.Interfaces.IPropertyCollectionObserver).GetObservers
      Dim observer As Object = Nothing
      Dim observers As Object() = Nothing
      Dim queue As New Queue(Of ObroFen.Interfaces.IObserverContainerImpl)
      queue.Enqueue(Me)
      While queue.Count <> 0
        ' The private overload returns the count and fills either observer (count 1) or observers
        ' (more); both locals are reused across loop turns.
        Dim count = queue.Dequeue().GetObservers(observer, observers)
        If count = 0 Then
          Continue While
        End If
        If count = 1 Then
          If TypeOf observer Is ObroFen.Interfaces.IObserverContainerImpl Then
            queue.Enqueue(DirectCast(observer, ObroFen.Interfaces.IObserverContainerImpl))
          End If
          Yield observer
        Else
          For i = 0 To observers.Length - 1
            observer = observers(i)
            If TypeOf observer Is ObroFen.Interfaces.IObserverContainerImpl Then
              queue.Enqueue(DirectCast(observer, ObroFen.Interfaces.IObserverContainerImpl))
            End If
            Yield observer
          Next
        End If
      End While
    End Function

    ''' <summary>
    ''' Unlike the untyped version, an observer matching TObserver is yielded but not expanded, and
    ''' only non-matching containers are queued, so a container that is also a TObserver hides its
    ''' own children.
    ''' </summary>
    Public Iterator Function GetObservers(Of TObserver)() As System.Collections.Generic.IEnumerable(Of TObserver) Implements ObroFen.Interfaces.Generic.IObserverContainerImpl(Of ObroFen.Interfaces.IPropertyCollectionObserver).GetObservers
      Dim observer As Object = Nothing
      Dim observers As Object() = Nothing
      Dim queue As New Queue(Of ObroFen.Interfaces.IObserverContainerImpl)
      queue.Enqueue(Me)
      While queue.Count <> 0
        Dim count = queue.Dequeue().GetObservers(observer, observers)
        If count = 0 Then
          Continue While
        End If
        If count = 1 Then
          If TypeOf observer Is TObserver Then
            Yield CType(observer, TObserver)
          ElseIf TypeOf observer Is ObroFen.Interfaces.IObserverContainerImpl Then
            queue.Enqueue(DirectCast(observer, ObroFen.Interfaces.IObserverContainerImpl))
          End If
        Else
          For i = 0 To observers.Length - 1
            observer = observers(i)
            If TypeOf observer Is TObserver Then
              Yield CType(observer, TObserver)
            ElseIf TypeOf observer Is ObroFen.Interfaces.IObserverContainerImpl Then
              queue.Enqueue(DirectCast(observer, ObroFen.Interfaces.IObserverContainerImpl))
            End If
          Next
        End If
      End While
    End Function

    ''' <summary>
    ''' Count 0 means none, 1 means the single observer is in observer, and anything else means
    ''' observers holds the array; observers is left untouched when 1 is returned.
    ''' </summary>
    Private Function GetObservers(ByRef observer As Object, ByRef observers() As Object) As Integer Implements ObroFen.Interfaces.IObserverContainerImpl.GetObservers
      If _observers Is Nothing Then
        Return 0
      End If
      If TypeOf _observers Is IPropertyCollectionObserver Then
        observer = _observers
        Return 1
      End If
      observers = DirectCast(_observers, ObroFen.Interfaces.IPropertyCollectionObserver())
      Return observers.Length
    End Function

#End Region 'IObserverContainer-Enumeration

    ''' <summary>
    ''' Reads _observers once, so an observer added during the call is not notified this time. Each
    ''' call has its own empty Catch, so one failing observer neither stops the rest nor reaches the
    ''' property that raised the event.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.AggressiveInlining)>
    Private Sub InvokeObservers(invokeMethod As Action(Of IPropertyCollectionObserver, PropertyCollection, ObroFen.Data.ModelColumn, ObroFen.ComponentModel.PropertyChangedEventArgs), column As ObroFen.Data.ModelColumn, e As ComponentModel.PropertyChangedEventArgs)
      Dim observers = _observers
      If observers Is Nothing Then
        Exit Sub
      End If
      If TypeOf observers Is IPropertyCollectionObserver Then
        Try
          invokeMethod(DirectCast(observers, IPropertyCollectionObserver), Me, column, e)
        Catch
        End Try
      Else
        Dim arrObservers = DirectCast(observers, IPropertyCollectionObserver())
        For l = 0 To arrObservers.Length - 1
          Try
            invokeMethod(arrObservers(l), Me, column, e)
          Catch
          End Try
        Next
      End If
    End Sub

#End Region 'IObserverContainer

#Region "IModelPropertyObserver"

    ''' <summary>
    ''' Shared adapters, one per event kind, let InvokeObservers stay generic: each casts the base
    ''' args to the typed form its observer method takes. A failed cast is swallowed by
    ''' InvokeObservers like any other observer exception.
    ''' </summary>
    Private Shared _invokeOnConstraintsChanged As Action(Of IPropertyCollectionObserver, PropertyCollection, ObroFen.Data.ModelColumn, ObroFen.ComponentModel.PropertyChangedEventArgs) =
      Sub(observer As IPropertyCollectionObserver, instance As PropertyCollection, column As ObroFen.Data.ModelColumn, e As ObroFen.ComponentModel.PropertyChangedEventArgs)
        observer.OnConstraintChanged(instance, column, DirectCast(e, ObroFen.ComponentModel.PropertyChangedEventArgs(Of PatConstants.enumConstraints)))
      End Sub

    Private Shared _invokeOnErrorTextChanged As Action(Of IPropertyCollectionObserver, PropertyCollection, ObroFen.Data.ModelColumn, ObroFen.ComponentModel.PropertyChangedEventArgs) =
      Sub(observer As IPropertyCollectionObserver, instance As PropertyCollection, column As ObroFen.Data.ModelColumn, e As ObroFen.ComponentModel.PropertyChangedEventArgs)
        observer.OnErrorTextChanged(instance, column, DirectCast(e, ObroFen.ComponentModel.PropertyChangedEventArgs(Of String)))
      End Sub

    Private Shared _invokeOnPropertyChanged As Action(Of IPropertyCollectionObserver, PropertyCollection, ObroFen.Data.ModelColumn, ObroFen.ComponentModel.PropertyChangedEventArgs) =
      Sub(observer As IPropertyCollectionObserver, instance As PropertyCollection, column As ObroFen.Data.ModelColumn, e As ObroFen.ComponentModel.PropertyChangedEventArgs)
        observer.OnPropertyChanged(instance, column, e)
      End Sub

    Private Shared _invokeOnSelectedChanged As Action(Of IPropertyCollectionObserver, PropertyCollection, ObroFen.Data.ModelColumn, ObroFen.ComponentModel.PropertyChangedEventArgs) =
      Sub(observer As IPropertyCollectionObserver, instance As PropertyCollection, column As ObroFen.Data.ModelColumn, e As ObroFen.ComponentModel.PropertyChangedEventArgs)
        observer.OnSelectedChanged(instance, column, DirectCast(e, ObroFen.ComponentModel.PropertyChangedEventArgs(Of Boolean)))
      End Sub

    Private Shared _invokeOnValidationMessageChanged As Action(Of IPropertyCollectionObserver, PropertyCollection, ObroFen.Data.ModelColumn, ObroFen.ComponentModel.PropertyChangedEventArgs) =
      Sub(observer As IPropertyCollectionObserver, instance As PropertyCollection, column As ObroFen.Data.ModelColumn, e As ObroFen.ComponentModel.PropertyChangedEventArgs)
        observer.OnValidationMessageChangedChanged(instance, column, DirectCast(e, ObroFen.ComponentModel.PropertyChangedEventArgs(Of String)))
      End Sub

    Private Sub OnConstraintChanged(mp As ObroFen.Common.ModelProperty, e As ComponentModel.PropertyChangedEventArgs(Of PatConstants.enumConstraints)) Implements ObroFen.Interfaces.IModelPropertyObserver.OnConstraintChanged
      ' Nothing means the property is no longer in the collection, so a late event is dropped. The
      ' forwarded args come from e.Copy with the column name and the property.
      Dim colname = Key(mp)
      If colname Is Nothing Then
        Exit Sub
      End If
      InvokeObservers(_invokeOnConstraintsChanged, colname, e.Copy(colname.Name, mp))
    End Sub

    Private Sub OnCurrentChanged(mp As ObroFen.Common.ModelProperty, e As ComponentModel.PropertyChangedEventArgs) Implements ObroFen.Interfaces.IModelPropertyBaseObserver.OnCurrentChanged
      ' Current-value changes reach observers as a plain OnPropertyChanged.
      Dim colname = Key(mp)
      If colname Is Nothing Then
        Exit Sub
      End If
      InvokeObservers(_invokeOnPropertyChanged, colname, e.Copy(colname.Name, mp))
    End Sub

    ''' <summary>
    ''' Reports the value leaving as a change from mp.Current to Nothing (skipped when it is already
    ''' Nothing), then removes the entry and unsubscribes. Remove routes through here too when
    ''' raiseCurrentChangeEvent is True.
    ''' </summary>
    Private Sub ModelProperty_Disposed(mp As ObroFen.Common.ModelProperty) Implements ObroFen.Interfaces.IModelPropertyBaseObserver.OnDisposed
      Dim colname = Key(mp)
      If colname IsNot Nothing Then
        If mp.Current IsNot Nothing Then
          InvokeObservers(_invokeOnPropertyChanged, colname, New ObroFen.ComponentModel.PropertyChangedEventArgs(Of Object)(colname.Name, mp.Current, Nothing))
        End If
        RemoveKey(colname)
        mp.RemoveObserver(Me)
      End If
    End Sub

    Private Sub OnErrorTextChanged(mp As ObroFen.Common.ModelProperty, e As ComponentModel.PropertyChangedEventArgs(Of String)) Implements ObroFen.Interfaces.IModelPropertyObserver.OnErrorTextChanged
      Dim colname = Key(mp)
      If colname Is Nothing Then
        Exit Sub
      End If
      InvokeObservers(_invokeOnErrorTextChanged, colname, e.Copy(colname.Name, mp))
    End Sub

    ''' <summary>
    ''' Original-value changes are not forwarded to collection observers.
    ''' </summary>
    Private Sub OnOriginalChanged(mp As ObroFen.Common.ModelProperty, e As ComponentModel.PropertyChangedEventArgs) Implements ObroFen.Interfaces.IModelPropertyObserver.OnOriginalChanged
    End Sub

    Private Sub OnSelectedChanged(mp As ObroFen.Common.ModelProperty, e As ComponentModel.PropertyChangedEventArgs(Of Boolean)) Implements ObroFen.Interfaces.IModelPropertyObserver.OnSelectedChanged
      Dim colname = Key(mp)
      If colname Is Nothing Then
        Exit Sub
      End If
      InvokeObservers(_invokeOnSelectedChanged, colname, e.Copy(colname.Name, mp))
    End Sub

    Private Sub OnValidationMessageChangedChanged(mp As ObroFen.Common.ModelProperty, e As ComponentModel.PropertyChangedEventArgs(Of String)) Implements ObroFen.Interfaces.IModelPropertyObserver.OnValidationMessageChangedChanged
      Dim colname = Key(mp)
      If colname Is Nothing Then
        Exit Sub
      End If
      InvokeObservers(_invokeOnValidationMessageChanged, colname, e.Copy(colname.Name, mp))
    End Sub

#End Region 'IModelPropertyObserver

#Region "Dictionary"

    ''' <summary>
    ''' Silently ignores a Nothing column or property and a column already present. It never
    ''' replaces an entry; SetValue does that by removing first.
    ''' </summary>
    Public Overrides Sub Add(column As ObroFen.Data.ModelColumn, mp As ObroFen.Common.ModelProperty)
      SyncLock SyncObject
        If column Is Nothing OrElse mp Is Nothing OrElse ContainsKey(column) Then
          Exit Sub
        End If

        ' Values must be unique, so a property already stored under another column is swapped for
        ' its duplicate, and the copy is what gets stored, counted and observed.
        If ContainsValue(mp) Then
          mp = mp.Duplicate()
        End If

        ' The reference is taken before storing; Remove balances it with ReleaseRef.
        mp.AddRef()

        If mp.Column Is column Then
          'Spalte darf im konstruktor der ModelPropertyCollection nicht gesetzt werden !!!
          mp.ServiceProvider = _serviceProvider
        End If

        ' The entry is stored before subscribing, so any callback from mp already finds its column
        ' through Key(mp).
        MyBase.Add(column, mp)

        mp.AddObserver(Me)
        ' Announces the initial value as a change from Nothing. A Date equal to Date.MinValue or a
        ' DateTimeOffset equal to DateTimeOffset.MinValue counts as empty and raises nothing. For
        ' example, Current = 5 raises Nothing -> 5, while Current = Date.MinValue with
        ' PropertyType Date raises nothing.
        If mp.Current IsNot Nothing Then
          If Not GetType(Date) Is mp.PropertyType OrElse Not mp.Current.Equals(Date.MinValue) Then
            If Not GetType(DateTimeOffset) Is mp.PropertyType OrElse Not mp.Current.Equals(DateTimeOffset.MinValue) Then
              InvokeObservers(_invokeOnPropertyChanged, column, New ObroFen.ComponentModel.PropertyChangedEventArgs(Of Object)(column.Name, Nothing, mp.Current))
            End If
          End If
        End If
      End SyncLock
    End Sub

    ''' <summary>
    ''' gibt eine kopie der liste der ModelColumn zurück
    ''' </summary>
    Shadows ReadOnly Property Columns() As ObroFen.Data.ModelColumn()
      Get
        Dim items As ObroFen.Data.ModelColumn()
        SyncLock SyncObject
          ' With Count 0, ReDim items(-1) yields an empty array, not Nothing. The lock keeps Count
          ' and Keys consistent while copying.
          ReDim items(Count - 1)
          Keys.CopyTo(items, 0)
        End SyncLock
        Return items
      End Get
    End Property

    ''' <summary>
    ''' Gibt "True" zurück, wenn die Spalte in der Liste enthalten ist
    ''' </summary>
    ''' <remarks>Wird benötigt, z.B. bei Relation</remarks>
    <System.Runtime.CompilerServices.IndexerName("ContainsColumn")>
    Default Public ReadOnly Property ContainsColumn(column As ObroFen.Data.ModelColumn) As Boolean
      Get
        ' A Nothing column returns False instead of reaching ContainsKey.
        Return Not column Is Nothing AndAlso ContainsKey(column)
      End Get
    End Property

    ''' <summary>
    ''' Gibt die ModelProperty am angegebenen Index zurück
    ''' </summary>
    Public Shadows ReadOnly Property Item(index As Integer) As ObroFen.Common.ModelProperty
      Get
        ' Positional access in the base dictionary's order, not lookup by column.
        Return GetValueAt(index)
      End Get
    End Property

    ''' <summary>
    ''' gibt eine kopie der Liste der ModelProperty zurück
    ''' </summary>
    Shadows ReadOnly Property Properties() As ObroFen.Common.ModelProperty()
      Get
        Dim items As ObroFen.Common.ModelProperty()
        SyncLock SyncObject
          ReDim items(Count - 1)
          Values.CopyTo(items, 0)
        End SyncLock
        Return items
      End Get
    End Property

    ''' <summary>
    ''' Löscht einen Wert aus der Lste, Spalte "columnName"
    ''' </summary>
    Overloads Sub Remove(column As ObroFen.Data.ModelColumn, Optional raiseCurrentChangeEvent As Boolean = True)
      SyncLock SyncObject
        Dim mp As ObroFen.Common.ModelProperty = Nothing
        ' An unknown column, or a Nothing stored value, leaves the collection unchanged.
        If TryGetValue(column, mp) Then
          If mp IsNot Nothing Then
            'Wichtig, AddObserver/RemoveObserver, ob das gleiche Event ausgelöst wird
            If raiseCurrentChangeEvent Then
              ' With the event, ModelProperty_Disposed announces Current going to Nothing, removes
              ' the key and unsubscribes; without it, only the subscription is dropped. Either
              ' way, the reference taken in Add is released last.
              ModelProperty_Disposed(mp)
            Else
              mp.RemoveObserver(Me)
            End If

            RemoveKey(column)
            mp.ReleaseRef()
          End If
        End If
      End SyncLock
    End Sub

    Protected Overrides Function SetValue(key As ObroFen.Data.ModelColumn, value As ObroFen.Common.ModelProperty, addingKeyValuePair As Boolean) As Boolean
      SyncLock SyncObject
        ' Insertions from the base class pass straight through; only replacing an existing key
        ' takes the path below.
        If addingKeyValuePair Then
          Return MyBase.SetValue(key, value, addingKeyValuePair)
        End If
        ' A sealed collection refuses replacement and returns False.
        If Not IsSealed Then
          Dim mp As ObroFen.Common.ModelProperty = Nothing
          If value Is Nothing Then
            Remove(key, True)
          ElseIf Not TryGetValue(key, mp) OrElse mp IsNot value Then
            ' The old entry's disappearance is announced only when the new value has no Current;
            ' otherwise Add announces Nothing -> new Current. For example, replacing a property
            ' holding 3 with one holding 7 raises only Nothing -> 7.
            Remove(key, value.Current Is Nothing)
            Add(key, value)
          End If
          Return True
        End If
      End SyncLock
      Return False
    End Function

#End Region 'Dictionary

#Region "Properties"

    ''' <summary>
    ''' Set once by the constructor and handed to each property whose Column is the key it is added
    ''' under.
    ''' </summary>
    Private _serviceProvider As ObroFen.Interfaces.IServiceProvider

    ''' <summary>
    ''' gibt an, wer für die Propertylist verwantwortlich ist und daraus einen Copy übermittelt (kann W sein oder auch Nothing, wenn nicht zugewiesen oder von der Verwendung der PropertyList nicht Kenntnis erhalten soll)
    ''' Z.B. die Datareader
    ''' </summary>
    ReadOnly Property ServiceProvider() As ObroFen.Interfaces.IServiceProvider
      Get
        Return _serviceProvider
      End Get
    End Property

#End Region 'Properties

  End Class

End Namespace
