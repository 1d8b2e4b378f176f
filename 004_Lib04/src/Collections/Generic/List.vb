Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Reflection
Imports Lib04.Globalization
Imports Lib04.Common
Imports Lib04.Common.Delegates.Delegates
Imports Lib04.Interfaces

Namespace Collections.Generic
''' <summary>
''' Represents a strongly typed list of objects that can be accessed by index.  Provides methods to search, sort, and manipulate lists.
''' </summary>
''' <typeparam name="T">The type of elements in the list.</typeparam>
Partial Public Class List(Of T)
   Inherits MarshalByRefObject
   Implements System.Collections.ICollection, System.Collections.Generic.ICollection(Of T), System.Collections.IEnumerable, System.Collections.Generic.IEnumerable(Of T), System.Collections.IList

#Region " Class Members Definitions (Partial) "

#Region " Constructors "

   Public Sub New()

      _list = New System.Collections.Generic.List(Of T)

   End Sub

   Public Sub New(ByVal capacity As Integer)

      _list = New System.Collections.Generic.List(Of T)(capacity)

   End Sub

   Public Sub New(ByVal collection As IEnumerable(Of T))

      ' The standard list copies the collection here and throws ArgumentNullException when it is
      ' null. The initial items raise no events.
      _list = New System.Collections.Generic.List(Of T)(collection)

   End Sub

#End Region

#Region " Events "

   Public Event ListChanged As ListChangedEventHandler
   Protected Overridable Sub OnListChanged(ByVal e As IEventArgs)

      ' e must be a System.ComponentModel.ListChangedEventArgs, or the cast throws
      ' InvalidCastException. The same rule holds for the other three On methods.
      RaiseEvent ListChanged(Me, CType(e, System.ComponentModel.ListChangedEventArgs))

   End Sub

   Public Event ListChanging As ListChangedEventHandler
   Protected Overridable Sub OnListChanging(ByVal e As IEventArgs)

      ' ListChanging is the pre-change event, and the args reaching it are the ones the caller
      ' checks for Handled afterwards.
      RaiseEvent ListChanging(Me, CType(e, System.ComponentModel.ListChangedEventArgs))

   End Sub

   Public Event ListCleared As ListChangedEventHandler
   Protected Overridable Sub OnListCleared(ByVal e As IEventArgs)

      RaiseEvent ListCleared(Me, CType(e, System.ComponentModel.ListChangedEventArgs))

   End Sub

   Public Event ListClearing As ListChangedEventHandler
   Protected Overridable Sub OnListClearing(ByVal e As IEventArgs)

      ' ListClearing is raised only by Clear, before ClearCore runs.
      RaiseEvent ListClearing(Me, CType(e, System.ComponentModel.ListChangedEventArgs))

   End Sub

#End Region

#Region " IList(Of T) Implementation "

#Region " Properties "

   ''' <summary>
   ''' Gets or sets the number of elements that the List(Of T) can contain.
   ''' </summary>
   ''' <returns>The number of elements that the List(Of T) can contain.</returns>
   ''' <remarks>The Capacity is the number of elements that the List(Of T) can store before resizing is required. 
   ''' Capacity is always greater than or equal to Count.</remarks>
   Public Overridable Property Capacity() As Integer
      Get

         Return _list.Capacity

      End Get
      Set(ByVal value As Integer)

         ' The standard list throws ArgumentOutOfRangeException for a value below Count. Changing
         ' capacity raises no events.
         _list.Capacity = value

      End Set
   End Property

   ''' <summary>
   ''' Gets the number of elements contained in the List(Of T).
   ''' </summary>
   ''' <returns>The number of elements contained in the List(Of T).</returns>
   Public Overridable ReadOnly Property Count() As Integer Implements System.Collections.ICollection.Count, System.Collections.Generic.ICollection(Of T).Count
      Get

         Return _list.Count

      End Get
   End Property

   ''' <summary>
   ''' Gets or sets the element at the specified index.
   ''' </summary>
   ''' <param name="index">The zero-based index of the element to get or set.</param>
   ''' <returns>The element at the specified index.</returns>
   ''' <exception cref="System.ArgumentOutOfRangeException">index is less than 0.-or-index is equal to or greater than Count.</exception>
   Default Public Overridable Property Item(ByVal index As Integer) As T
      Get

         ' Reads outside 0 to Count - 1 do not throw. They fall through to a default value below.
         If index >= 0 AndAlso index < _list.Count Then

            Return _list(index)

         Else

            If GetType(T).IsPrimitive Then

               Return CType(CObj(0), T)

            Else

               ' For reference types and non-primitive structures, an out-of-range read gives the
               ' default value of T.
               Return Nothing

            End If

         End If

      End Get
      Set(ByVal value As T)

         ' The old element is read before ListChanging is raised, so listeners can compare it with
         ' the new value. The same read makes an out-of-range index throw from the standard list
         ' before any event fires, unlike the getter.
         Dim args As New ListChangedEventArgs(Of T)(ListChangedType.ItemChanged, index, _list(index), True, False)

         ' ListChanging runs before the change. A listener that marks the args as handled vetoes
         ' the assignment, and then ListChanged is not raised either.
         args.RaiseEvent(AddressOf OnListChanging)

         If Not args.Handled Then

            _list(index) = value

            ' The same args instance is reused for ListChanged after the element is stored.
            ' ListChanged listeners therefore get the index and item the ListChanging listeners
            ' were shown.
            args.SetSupportHandled(False)

            args.RaiseEvent(AddressOf OnListChanged)

         End If

      End Set
   End Property

   Private Property _item(ByVal index As Integer) As Object Implements System.Collections.IList.Item
      Get

         Return Me.Item(index)

      End Get
      Set(ByVal value As Object)

         Const flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.GetProperty Or BindingFlags.SetProperty
         Dim errMsg As String = CultureManager.Format(My.Resources._Common.ErrTypeMismatch, "value", GetType(T).FullName)
         ' The PropertyInfo of this private property is passed along with the message. Nothing is
         ' allowed and reaches the typed setter as the default value of T.
         Common.Exception.Assert(value Is Nothing OrElse TypeOf value Is T, Me, errMsg, Nothing, True, Me.GetType().GetProperty("_item", flags))

         ' Call to the strongly typed accessor.
         Me.Item(index) = CType(value, T)

      End Set
   End Property

   Protected Overridable ReadOnly Property IsFixedSize() As Boolean Implements System.Collections.IList.IsFixedSize
      Get

         Return CType(_list, System.Collections.IList).IsFixedSize

      End Get
   End Property

   Protected Overridable ReadOnly Property IsReadOnly() As Boolean Implements System.Collections.Generic.ICollection(Of T).IsReadOnly, System.Collections.IList.IsReadOnly
      Get

         Return CType(_list, System.Collections.Generic.ICollection(Of T)).IsReadOnly

      End Get
   End Property

   Protected Overridable ReadOnly Property IsSynchronized() As Boolean Implements System.Collections.ICollection.IsSynchronized
      Get

         Return CType(_list, System.Collections.ICollection).IsSynchronized

      End Get
   End Property

   Protected Overridable ReadOnly Property SyncRoot() As Object Implements System.Collections.ICollection.SyncRoot
      Get

         Return CType(_list, System.Collections.ICollection).SyncRoot

      End Get
   End Property

#End Region

#Region " Methods "

   Protected Overridable Function Convert(ByVal item As Object) As T

      If CanConvert(item) Then

         Return CType(item, T)

      Else

         ' Callers in this class call Convert only after CanConvert returns True. This branch is
         ' reached only through overrides or derived callers.
         Return Nothing

      End If

   End Function

   Protected Overridable Function CanConvert(ByVal item As Object) As Boolean

      ' By default an item is convertible only when it already is a T. Nothing is never
      ' convertible here, but callers accept it separately.
      Return (TypeOf item Is T)

   End Function

   ''' <summary>
   ''' Adds an object to the end of the List(Of T).
   ''' </summary>
   ''' <param name="item">The object to be added to the end of the List(Of T).</param>
   ''' <return>The List index if succeeded or -1 if failed.</return>
   ''' <remarks>The value can be null for reference types.</remarks>
   Public Overridable Function Add(ByVal item As T) As Integer

      Dim result As Integer = -1
      ' The index reported to listeners is the position the new item will take. With 3 items it is
      ' 3.
      Dim args As New ListChangedEventArgs(Of T)(ListChangedType.ItemAdded, _list.Count, item, True, False)

      args.RaiseEvent(AddressOf OnListChanging)
      If Not args.Handled Then

         ' Count is read before AddCore so the result is the new item's index. It stays -1 when a
         ' listener cancels the add.
         result = _list.Count

         ' AddCore is the overridable storage step. Subclasses that replace it still get the
         ' cancel check and both events from Add.
         AddCore(item)

         args.SetSupportHandled(False)
         args.RaiseEvent(AddressOf OnListChanged)

      End If

      Return result

   End Function

   Protected Overridable Sub AddCore(ByVal item As T)

      _list.Add(item)

   End Sub

   <EditorBrowsable(EditorBrowsableState.Never)> _
   Private Sub _add1(ByVal item As T) Implements System.Collections.Generic.ICollection(Of T).Add

      ' Call to the strongly typed accessor.
      Add(item)

   End Sub

   <EditorBrowsable(EditorBrowsableState.Never)> _
   Private Function _add2(ByVal item As Object) As Integer Implements System.Collections.IList.Add

      Const flags As BindingFlags = BindingFlags.Instance Or BindingFlags.InvokeMethod Or BindingFlags.NonPublic
      Dim errMsg As String = CultureManager.Format(My.Resources._Common.ErrTypeMismatch, "item", GetType(T).FullName)

      ' Convert is called only after CanConvert accepts the item. By default that is just a type
      ' test, but an override can widen the accepted types.
      If CanConvert(item) Then

         item = Convert(item)

      End If
      ' Nothing passes the check and reaches Add as the default value of T.
      Common.Exception.Assert(item Is Nothing OrElse TypeOf item Is T, Me, errMsg, Nothing, True, Me.GetType().GetMethod("_add2", flags))

      ' Call the strongly typed accessor.
      Return Add(CType(item, T))

   End Function

   ''' <summary>
   ''' Adds the elements of the specified collection to the end of the List(Of T).
   ''' </summary>
   ''' <param name="collection">The collection whose elements should be added to the end of the List(Of T).
   ''' The collection itself cannot be null, but it can contain elements that are null, if type T is a reference type.</param>
   ''' <exception cref="System.ArgumentNullException">collection is null.</exception>
   ''' <remarks>The elements are added to the end of the List(Of T) in the order in which they appear in the collection.
   ''' If the new number of elements that the List(Of T) can contain exceeds the current Capacity, 
   ''' the Capacity is increased by automatically reallocating the internal array before copying the old elements and adding the new elements.
   ''' </remarks>
   Public Overridable Sub AddRange(ByVal collection As IEnumerable(Of T))

      ' A null collection adds nothing and raises no events.
      If collection IsNot Nothing Then

         For Each item As T In collection

            ' Items are added one at a time through Add, so each raises its own ListChanging and
            ' ListChanged pair. A cancelled item is skipped and the loop continues with the rest.
            Add(item)

         Next

      End If

   End Sub

   ''' <summary>
   ''' Adds the elements of the specified collection to the end of the List(Of T).
   ''' </summary>
   ''' <param name="collection">The collection whose elements should be added to the end of the List(Of T).
   ''' The collection itself cannot be null, but it can contain elements that are null, if type T is a reference type.</param>
   ''' <exception cref="System.ArgumentNullException">collection is null.</exception>
   ''' <remarks>The elements are added to the end of the List(Of T) in the order in which they appear in the collection.
   ''' If the new number of elements that the List(Of T) can contain exceeds the current Capacity, 
   ''' the Capacity is increased by automatically reallocating the internal array before copying the old elements and adding the new elements.
   ''' </remarks>
   Public Overridable Sub AddRange(ByVal collection As System.Collections.IEnumerable)

      If collection IsNot Nothing Then

         For Each item As Object In collection

            Dim convertedItem As Object = item

            If CanConvert(convertedItem) Then

               convertedItem = Convert(convertedItem)

            End If
            ' Nothing is accepted and becomes the default value of T. For a value type such as
            ' Integer that stores 0.
            If convertedItem Is Nothing OrElse TypeOf convertedItem Is T Then

               Add(CType(convertedItem, T))

            Else

               ' This branch is reached only for an item that is neither Nothing nor a T after
               ' conversion. The items already added before it stay in the list.
               Const flags As BindingFlags = BindingFlags.Instance Or BindingFlags.InvokeMethod Or BindingFlags.Public
               Dim errMsg As String = CultureManager.Format(My.Resources._Common.ErrTypeMismatch, "item", GetType(T).FullName)
               ' GetMethod is given the parameter type so it picks this non-generic overload
               ' rather than the IEnumerable(Of T) one.
               Common.Exception.Assert(convertedItem Is Nothing OrElse TypeOf convertedItem Is T, Me, errMsg, Nothing, True, Me.GetType().GetMethod("AddRange", flags, Nothing, New Type() {GetType(System.Collections.IEnumerable)}, Nothing))

            End If

         Next

      End If

   End Sub

   ''' <summary>
   ''' Returns a read-only ReadOnlyCollection(Of T) wrapper for the current collection.
   ''' </summary>
   ''' <returns>An object that acts as a read-only wrapper around the current List(Of T).</returns>
   Public Overridable Function AsReadOnly() As ReadOnlyCollection(Of T)

      ' The read-only wrapper is a live view of the inner list. Later changes appear in it, but no
      ' events are raised through it.
      Return _list.AsReadOnly

   End Function

   ''' <summary>
   ''' Searches the entire sorted List(Of T) for an element using the default comparer and returns the zero-based index of the element.
   ''' </summary>
   ''' <param name="item">The object to locate. The value can be null for reference types.</param>
   ''' <returns>The zero-based index of item in the sorted List(Of T), if item is found; 
   ''' otherwise, a negative number that is the bitwise complement of the index of the next element that is larger than item 
   ''' or, if there is no larger element, the bitwise complement of Count.</returns>
   ''' <exception cref="System.InvalidOperationException">The default comparer Comparer.Default cannot find an implementation 
   ''' of the IComparable(Of T) generic interface or the IComparable interface for type T.</exception>
   ''' <remarks>This method performs a binary search; therefore, the list must be sorted before calling this method. 
   ''' When item is null and the sort order is ascending, if the List(Of T) contains one or more elements whose values are null, 
   ''' this method returns the index of the last null element. Otherwise, this method uses the default comparer, 
   ''' Comparer(Of T).Default, to determine whether an element is equal to item.
   ''' If the type of item, T, implements System.IComparable(Of T), the List(Of T) uses that implementation 
   ''' to compare the elements of the List(Of T). Otherwise, if T implements System.IComparable, the List(Of T) uses that implementation 
   ''' to compare the elements of a List(Of T). 
   ''' 
   ''' If the default comparer cannot find an implementation of the IComparable(Of T) generic interface or the IComparable interface 
   ''' for type T, it throws an InvalidOperationException.
   ''' </remarks>
   Public Overridable Function BinarySearch(ByVal item As T) As Integer

      Return _list.BinarySearch(item)

   End Function

   ''' <summary>
   ''' Searches the entire sorted List(Of T) for an element using the default comparer and returns the zero-based index of the element.
   ''' </summary>
   ''' <param name="item">The object to locate. The value can be null for reference types.</param>
   ''' <param name="comparer">The Comparer implementation to use when comparing elements, with null representing the default comparer Comparer.Default.</param>
   ''' <returns>The zero-based index of item in the sorted List(Of T), if item is found; 
   ''' otherwise, a negative number that is the bitwise complement of the index of the next element that is larger than item 
   ''' or, if there is no larger element, the bitwise complement of Count.</returns>
   ''' <exception cref="System.InvalidOperationException">comparer is null, and the default comparer Comparer.Default cannot find an implementation 
   ''' of the IComparable(Of T) generic interface or the IComparable interface for type T.</exception>
   ''' <remarks>This method performs a binary search; therefore, the list must be sorted before calling this method. 
   ''' When item is null and the sort order is ascending, if the List(Of T) contains one or more elements whose values are null, 
   ''' this method returns the index of the last null element. Otherwise, this method uses the default comparer, 
   ''' Comparer(Of T).Default, to determine whether an element is equal to item.
   ''' If the type of item, T, implements System.IComparable(Of T), the List(Of T) uses that implementation 
   ''' to compare the elements of the List(Of T). Otherwise, if T implements System.IComparable, the List(Of T) uses that implementation 
   ''' to compare the elements of a List(Of T). 
   ''' 
   ''' If the default comparer cannot find an implementation of the IComparable(Of T) generic interface or the IComparable interface 
   ''' for type T, it throws an InvalidOperationException.
   ''' </remarks>
   Public Overridable Function BinarySearch(ByVal item As T, ByVal comparer As IComparer(Of T)) As Integer

      Return _list.BinarySearch(item, comparer)

   End Function

   ''' <summary>
   ''' Searches the entire sorted List(Of T) for an element using the default comparer and returns the zero-based index of the element.
   ''' </summary>
   ''' <param name="index">The zero-based starting index of the range to search.</param>
   ''' <param name="count">The length of the range to search.</param>
   ''' <param name="item">The object to locate. The value can be null for reference types.</param>
   ''' <param name="comparer">The Comparer implementation to use when comparing elements, with null representing the default comparer Comparer.Default.</param>
   ''' <returns>The zero-based index of item in the sorted List(Of T), if item is found; 
   ''' otherwise, a negative number that is the bitwise complement of the index of the next element that is larger than item 
   ''' or, if there is no larger element, the bitwise complement of Count.</returns>
   ''' <exception cref="System.ArgumentOutOfRangeException">index is less than 0.-or-count is less than 0.</exception>
   ''' <exception cref="System.ArgumentException">index and count do not denote a valid range in the List(Of T).</exception>
   ''' <exception cref="System.InvalidOperationException">comparer is null, and the default comparer Comparer.Default cannot find an implementation 
   ''' of the IComparable(Of T) generic interface or the IComparable interface for type T.</exception>
   ''' <remarks>This method performs a binary search; therefore, the list must be sorted before calling this method. 
   ''' When item is null and the sort order is ascending, if the List(Of T) contains one or more elements whose values are null, 
   ''' this method returns the index of the last null element. Otherwise, this method uses the default comparer, 
   ''' Comparer(Of T).Default, to determine whether an element is equal to item.
   ''' If the type of item, T, implements System.IComparable(Of T), the List(Of T) uses that implementation 
   ''' to compare the elements of the List(Of T). Otherwise, if T implements System.IComparable, the List(Of T) uses that implementation 
   ''' to compare the elements of a List(Of T). 
   ''' 
   ''' If the default comparer cannot find an implementation of the IComparable(Of T) generic interface or the IComparable interface 
   ''' for type T, it throws an InvalidOperationException.
   ''' </remarks>
   Public Overridable Function BinarySearch(ByVal index As Integer, ByVal count As Integer, ByVal item As T, ByVal comparer As IComparer(Of T)) As Integer

      Return _list.BinarySearch(index, count, item, comparer)

   End Function

   ''' <summary>
   ''' Removes all elements from the List(Of T).
   ''' </summary>
   ''' <remarks>Count is set to zero, and references to other objects from elements of the collection are also released.
   ''' </remarks>
   Public Overridable Sub Clear()

      ' Clear raises ListClearing and ListCleared rather than ListChanging and ListChanged.
      ' Listeners attached only to the change events are not told about a clear. The Reset args
      ' carry no index.
      Dim args As New ListChangedEventArgs(Of T)(ListChangedType.Reset, True, False)

      args.RaiseEvent(AddressOf OnListClearing)
      If Not args.Handled Then

         ClearCore()

         args.SetSupportHandled(False)
         args.RaiseEvent(AddressOf OnListCleared)

      End If

   End Sub
   Private Sub _clear1() Implements System.Collections.Generic.ICollection(Of T).Clear

      ' Call to the strongly typed accessor.
      Me.Clear()

   End Sub
   Private Sub _clear2() Implements System.Collections.IList.Clear

      ' Call to the strongly typed accessor.
      Me.Clear()

   End Sub

   Protected Overridable Sub ClearCore()

      _list.Clear()

   End Sub

   ''' <summary>
   ''' Determines whether an element is in the List(Of T).
   ''' </summary>
   ''' <param name="item">The object to locate in the List(Of T). The value can be null for reference types.</param>
   ''' <returns>true if the item is found in the List(Of T); otherwise, false.</returns>
   Public Overridable Function Contains(ByVal item As T) As Boolean Implements System.Collections.Generic.ICollection(Of T).Contains

      Return _list.Contains(item)

   End Function
   Private Function _contains(ByVal item As Object) As Boolean Implements System.Collections.IList.Contains

      ' Items of another type return False instead of failing. Nothing becomes the default value
      ' of T. On a List(Of Integer), Contains(Nothing) is therefore true whenever 0 is present.
      If (item Is Nothing OrElse TypeOf item Is T) Then

         Return _list.Contains(CType(item, T))

      Else

         Return False

      End If

   End Function

   ''' <summary>
   ''' Converts the elements in the current List(Of T) to another type, and returns a list containing the converted elements.
   ''' </summary>
   ''' <typeparam name="TOutput">The type of the elements of the target array.</typeparam>
   ''' <param name="converter">A Converter(Of T, TOutput) delegate that converts each element from one type to another type.</param>
   ''' <returns>A List(Of TOutput) of the target type containing the converted elements from the current List(Of T).</returns>
   ''' <exception cref="System.ArgumentNullException">converter  is null.</exception>
   Public Overridable Function ConvertAll(Of TOutput)(ByVal converter As Converter(Of T, TOutput)) As System.Collections.Generic.List(Of TOutput)

      Return _list.ConvertAll(converter)


   End Function

   ''' <summary>
   ''' Copies the entire List(Of T) to a compatible one-dimensional array, starting at the beginning of the target array.
   ''' </summary>
   ''' <param name="array">The one-dimensional Array that is the destination of the elements copied from List(Of T).
   ''' The Array must have zero-based indexing.</param>
   ''' <exception cref="System.ArgumentException">The number of elements in the source List(Of T) is greater than the number of elements that the destination array can contain.</exception>
   ''' <exception cref="System.ArgumentNullException">array is null.</exception>
   ''' <remarks>Array must have zero-based indexing.
   ''' </remarks>
   Public Overridable Sub CopyTo(ByVal array() As T)

      _list.CopyTo(array)

   End Sub

   ''' <summary>
   ''' Copies the entire List(Of T) to a compatible one-dimensional array, starting at the specified index of the target array.
   ''' </summary>
   ''' <param name="array">The one-dimensional Array that is the destination of the elements copied from List(Of T).
   ''' The Array must have zero-based indexing.</param>
   ''' <param name="arrayIndex">The zero-based index in array at which copying begins.</param>
   ''' <exception cref="System.ArgumentOutOfRangeException">arrayIndex is less than 0.</exception>
   ''' <exception cref="System.ArgumentException">The number of elements in the source List(Of T) is greater than the number of elements that the destination array can contain.</exception>
   ''' <exception cref="System.ArgumentNullException">array is null.</exception>
   ''' <remarks>Array must have zero-based indexing.
   ''' </remarks>
   Public Overridable Sub CopyTo(ByVal array() As T, ByVal arrayIndex As Integer) Implements System.Collections.Generic.ICollection(Of T).CopyTo

      _list.CopyTo(array, arrayIndex)

   End Sub

   ''' <summary>
   ''' Copies a range of elements from the List(Of T) to a compatible one-dimensional array, starting at the specified index of the target array.
   ''' </summary>
   ''' <param name="index">The zero-based index in the source List(Of T) at which copying begins.</param>
   ''' <param name="array">The one-dimensional Array that is the destination of the elements copied from List(Of T).
   ''' The Array must have zero-based indexing.</param>
   ''' <param name="arrayIndex">The zero-based index in array at which copying begins.</param>
   ''' <param name="count">The number of elements to copy.</param>
   ''' <exception cref="System.ArgumentNullException">array is null.</exception>
   ''' <exception cref="System.ArgumentOutOfRangeException">index is less than 0.-or-arrayIndex is less than 0.-or-count is less than 0.</exception>
   ''' <exception cref="System.ArgumentException">index is equal to or greater than the Count of the source List(Of T).-or-The number of elements from index to the end of the source Stack(Of T) is greater than the available space from arrayIndex to the end of the destination array.</exception>
   ''' <remarks>Array must have zero-based indexing.
   ''' </remarks>
   Public Overridable Sub CopyTo(ByVal index As Integer, ByVal array() As T, ByVal arrayIndex As Integer, ByVal count As Integer)

      _list.CopyTo(index, array, arrayIndex, count)

   End Sub

   Protected Overridable Sub _copyTo(ByVal array As System.Array, ByVal arrayIndex As Integer)

      CType(_list, System.Collections.ICollection).CopyTo(array, arrayIndex)

   End Sub

   Private Sub ICollectionCopyTo(ByVal array As System.Array, ByVal arrayIndex As Integer) Implements System.Collections.ICollection.CopyTo

      Me._copyTo(array, arrayIndex)

   End Sub

   Public Overrides Function Equals(ByVal obj As Object) As Boolean

      Dim other As List(Of T) = TryCast(obj, List(Of T))

      If other IsNot Nothing Then

         Return _list.Equals(other._list)

      End If

      Return _list.Equals(obj)

   End Function
   Public Shared Overloads Function Equals(ByVal objA As Object, ByVal objB As Object) As Boolean

      Return System.Collections.Generic.List(Of T).Equals(objA, objB)

   End Function

   ''' <summary>
   ''' Determines whether the List(Of T) contains elements that match the conditions defined by the specified predicate.
   ''' </summary>
   ''' <param name="match">The Predicate(Of T) delegate that defines the conditions of the elements to search for.</param>
   ''' <returns>true if List(Of T) contains one or more elements that match the conditions defined by the specified predicate; otherwise, false.</returns>
   ''' <exception cref="System.ArgumentNullException">match is null.</exception>
   Public Overridable Function Exists(ByVal [match] As Predicate(Of T)) As Boolean

      Return _list.Exists([match])

   End Function

   ''' <summary>
   ''' Searches for an element that matches the conditions defined by the specified predicate, and returns the first occurrence within the entire List(Of T).
   ''' </summary>
   ''' <param name="match">The Predicate(Of T) delegate that defines the conditions of the element to search for.</param>
   ''' <returns>The first element that matches the conditions defined by the specified predicate, if found; otherwise, the default value for type T.</returns>
   Public Overridable Function Find(ByVal [match] As Predicate(Of T)) As T

      Return _list.Find([match])

   End Function

   ''' <summary>
   ''' Retrieves all the elements that match the conditions defined by the specified predicate.
   ''' </summary>
   ''' <param name="match">The Predicate(Of T) delegate that defines the conditions of the elements to search for.</param>
   ''' <returns>A List(Of T) containing all the elements that match the conditions defined by the specified predicate, if found; 
   ''' otherwise, an empty List(Of T).</returns>
   Public Overridable Function FindAll(ByVal [match] As Predicate(Of T)) As List(Of T)

      Dim result As New List(Of T)

      ' The loop evaluates the predicate once per element, in list order. The result is this
      ' event-raising list type, not the standard list.
      For idx As Integer = 0 To _list.Count - 1

         ' A one-element range tests only the element at idx.
         If _list.FindIndex(idx, 1, [match]) >= 0 Then

            result.Add(_list(idx))

         End If

      Next

      Return result

   End Function

   ''' <summary>
   ''' Searches for an element that matches the conditions defined by the specified predicate, and returns the zero-based index of 
   ''' the first occurrence within the entire List(Of T).
   ''' </summary>
   ''' <param name="match">The Predicate(Of T) delegate that defines the conditions of the element to search for.</param>
   ''' <returns>The zero-based index of the first occurrence of an element that matches the conditions defined by specified 
   ''' predicate, if found; otherwise, –1.</returns>
   Public Overridable Function FindIndex(ByVal [match] As Predicate(Of T)) As Integer

      Return _list.FindIndex([match])

   End Function

   ''' <summary>
   ''' Searches for an element that matches the conditions defined by the specified predicate, 
   ''' and returns the zero-based index of the first occurrence within the range of elements in the List(Of T) 
   ''' that extends from the specified index to the last element.
   ''' </summary>
   ''' <param name="[match]">The Predicate(Of T) delegate that defines the conditions of the element to search for.</param>
   ''' <param name="[startIndex]">The zero-based starting index of the search.</param>
   ''' <returns>The zero-based index of the first occurrence of an element that matches the conditions defined by specified 
   ''' predicate, if found; otherwise, –1.</returns>
   ''' <exception cref="System.ArgumentOutOfRangeException">startIndex is outside the range of valid indexes for the List(Of T).</exception>
   ''' <exception cref="System.ArgumentNullException">match is null.</exception>
   ''' <remarks>The List(Of T) is searched forward starting at startIndex and ending at the last element.</remarks>
   Public Overridable Function FindIndex(ByVal startIndex As Integer, ByVal [match] As Predicate(Of T)) As Integer

      Return _list.FindIndex(startIndex, [match])

   End Function

   ''' <summary>
   ''' Searches for an element that matches the conditions defined by the specified predicate, 
   ''' and returns the zero-based index of the first occurrence within the range of elements in the List(Of T) 
   ''' that extends from the specified index to the specified index plus the specified number of elements.
   ''' </summary>
   ''' <param name="[match]">The Predicate(Of T) delegate that defines the conditions of the element to search for.</param>
   ''' <param name="startIndex">The zero-based starting index of the search.</param>
   ''' <param name="count">The number of elements in the search range.</param>
   ''' <returns>The zero-based index of the first occurrence of an element that matches the conditions defined by specified 
   ''' predicate, if found; otherwise, –1.</returns>
   ''' <exception cref="System.ArgumentOutOfRangeException">startIndex is outside the range of valid indexes for the List(Of T).
   ''' -or-
   ''' count is less than 0.-or-startIndex and count do not specify a valid section in the List(Of T).</exception>
   ''' <exception cref="System.ArgumentNullException">match is null.</exception>
   ''' <remarks>The List(Of T) is searched forward starting at startIndex and ending at startIndex plus count minus 1, 
   ''' if count is greater than 0.</remarks>
   Public Overridable Function FindIndex(ByVal startIndex As Integer, ByVal count As Integer, ByVal [match] As Predicate(Of T)) As Integer

      Return _list.FindIndex(startIndex, count, [match])

   End Function

   ''' <summary>
   ''' Searches for an element that matches the conditions defined by the specified predicate, 
   ''' and returns the last occurrence within the entire List(Of T).
   ''' </summary>
   ''' <param name="[match]">The Predicate(Of T) delegate that defines the conditions of the element to search for.</param>
   ''' <returns>The last element that matches the conditions defined by the specified predicate, if found; otherwise, 
   ''' the default value for type T.</returns>
   Public Overridable Function FindLast(ByVal [match] As Predicate(Of T)) As T

      Return _list.FindLast([match])

   End Function

   ''' <summary>
   ''' Searches for an element that matches the conditions defined by the specified predicate, 
   ''' and returns the zero-based index of the last occurrence within the entire List(Of T).
   ''' </summary>
   ''' <param name="[match]">The Predicate(Of T) delegate that defines the conditions of the element to search for.</param>
   ''' <returns>The zero-based index of the last occurrence of an element that matches the conditions defined by specified 
   ''' predicate, if found; otherwise, -1.</returns>
   Public Overridable Function FindLastIndex(ByVal [match] As Predicate(Of T)) As Integer

      Return _list.FindLastIndex([match])

   End Function

   ''' <summary>
   ''' Searches for an element that matches the conditions defined by the specified predicate, 
   ''' and returns the zero-based index of the last occurrence within the range of elements in the List(Of T) 
   ''' that extends from the first element to the specified index.
   ''' </summary>
   ''' <param name="[match]">The Predicate(Of T) delegate that defines the conditions of the element to search for.</param>
   ''' <param name="startIndex">The zero-based starting index of the backward search.</param>
   ''' <returns>The zero-based index of the last occurrence of an element that matches the conditions defined by specified 
   ''' predicate, if found; otherwise, –1.</returns>
   ''' <exception cref="System.ArgumentOutOfRangeException">startIndex is outside the range of valid indexes for the List(Of T).</exception>
   ''' <exception cref="System.ArgumentNullException">match is null.</exception>
   ''' <remarks>The List(Of T) is searched backwards starting at startIndex and ending at the first element.</remarks>
   Public Overridable Function FindLastIndex(ByVal startIndex As Integer, ByVal [match] As Predicate(Of T)) As Integer

      Return _list.FindLastIndex(startIndex, [match])

   End Function

   ''' <summary>
   ''' Searches for an element that matches the conditions defined by the specified predicate, 
   ''' and returns the zero-based index of the last occurrence within the range of elements in the List(Of T) 
   ''' that contains the specified number of elements and ends at the specified index.
   ''' </summary>
   ''' <param name="[match]">The Predicate(Of T) delegate that defines the conditions of the element to search for.</param>
   ''' <param name="startIndex">The zero-based starting index of the backward search.</param>
   ''' <param name="count">The number of elements in the search range.</param>
   ''' <returns>The zero-based index of the last occurrence of an element that matches the conditions defined by specified 
   ''' predicate, if found; otherwise, –1.</returns>
   ''' <exception cref="System.ArgumentOutOfRangeException">startIndex is outside the range of valid indexes for the List(Of T).
   ''' -or-
   ''' count is less than 0.-or-startIndex and count do not specify a valid section in the List(Of T).</exception>
   ''' <exception cref="System.ArgumentNullException">match is null.</exception>
   ''' <remarks>The List(Of T) is searched backwards starting at startIndex and ending at startIndex minus count plus 1, 
   ''' if count is greater than 0.</remarks>
   Public Overridable Function FindLastIndex(ByVal startIndex As Integer, ByVal count As Integer, ByVal [match] As Predicate(Of T)) As Integer

      Return _list.FindLastIndex(startIndex, count, [match])

   End Function

   ''' <summary>
   ''' Performs the specified action on each element of the List(Of T).
   ''' </summary>
   ''' <param name="action">The Action(Of T) delegate to perform on each element of the List(Of T).</param>
   ''' <exception cref="System.ArgumentNullException">action is null.</exception>
   ''' <exception cref="System.InvalidOperationException">An element in the collection has been modified.</exception>
   Public Overridable Sub ForEach(ByVal action As System.Action(Of T))

      _list.ForEach(action)

   End Sub

   ''' <summary>
   ''' Returns an enumerator that iterates through the List(Of T).
   ''' </summary>
   ''' <returns>A Enumerator for the List(Of T).</returns>
   ''' <remarks>Because the List(Of T) is not sealed, the GetEnumerator() method can be overridden in a derived class. 
   ''' However, derived classes should not override this method and should implement the 
   ''' System.Collections.Generic.IEnumerable(Of T) interface explicitly by defining a new GetEnumerator() method.
   ''' 
   ''' Foreach relies on the implementation of the System.Collections.Generic.IEnumerable(Of T) interface 
   ''' or the System.Collections.IEnumerable interface. GetEnumerator() is actually the only member of either interface 
   ''' and its implementation in a class must be public. However, usually such a public Enumerator() method should not be called 
   ''' since its call is made by Foreach. Instead the System.Collections.Generic.IEnumerable(Of T).GetEnumerator() method must be called 
   ''' to allow the List(Of T) to specify a strong type Enumerator instance. This can be achieved 
   ''' by defining a new GetEnumerator() method declared without the Overridable qualifier in the derived class. 
   ''' 
   ''' It's also very easy to implement an iterator in Visual Basic 2008.</remarks>
   Public Overridable Function GetEnumerator() As System.Collections.Generic.List(Of T).Enumerator

      ' This is the inner list's enumerator. Any change made through this class while it is
      ' enumerating makes the next MoveNext throw InvalidOperationException.
      Return _list.GetEnumerator

   End Function

   Protected Overridable Function _getEnumerator1() As System.Collections.Generic.IEnumerator(Of T)

      Return CType(_list, System.Collections.Generic.IEnumerable(Of T)).GetEnumerator

   End Function

   Private Function IEnumerableOfTGetEnumerator() As System.Collections.Generic.IEnumerator(Of T) Implements System.Collections.Generic.IEnumerable(Of T).GetEnumerator

      Return Me._getEnumerator1()

   End Function

   Protected Overridable Function _getEnumerator2() As System.Collections.IEnumerator

      Return CType(_list, System.Collections.IEnumerable).GetEnumerator

   End Function

   Private Function IEnumerableGetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator

      Return Me._getEnumerator2()

   End Function

   Public Overrides Function GetHashCode() As Integer

      Return _list.GetHashCode

   End Function

   ''' <summary>
   ''' Creates a shallow copy of a range of elements in the source List(Of T).
   ''' </summary>
   ''' <param name="index">The zero-based List(Of T) index at which the range starts.</param>
   ''' <param name="count">The number of elements in the range.</param>
   ''' <returns>A shallow copy of a range of elements in the source List(Of T).</returns>
   ''' <exception cref="System.ArgumentOutOfRangeException">index is less than 0.-or-count less than 0.</exception>
   ''' <exception cref="System.ArgumentException">index and count do not denote a valid range of elements in the List(Of T).</exception>
   Public Overridable Function GetRange(ByVal index As Integer, ByVal count As Integer) As List(Of T)

      Dim result As New List(Of T)

      ' The upper bound is clamped to the last element. For example, Count 5, index 3 and count 10
      ' copy indices 3 and 4. The result is a shallow copy with no listeners.
      For idx As Integer = index To Math.Min(index + count - 1, _list.Count - 1)

         result.Add(_list(idx))

      Next

      Return result

   End Function

   ''' <summary>
   ''' Searches for the specified object and returns the zero-based index of the first occurrence within the entire List(Of T).
   ''' </summary>
   ''' <param name="item">The object to locate in the List(Of T). The value can be null for reference types.</param>
   ''' <returns>The zero-based index of the first occurrence of item within the entire List(Of T), if found; otherwise, –1.</returns>
   Public Overridable Function IndexOf(ByVal item As T) As Integer

      Return _list.IndexOf(item)

   End Function

   ''' <summary>
   ''' Searches for the specified object and returns the zero-based index of the first occurrence 
   ''' within the range of elements in the List(Of T) that extends from the specified index to the last element.
   ''' </summary>
   ''' <param name="item">The object to locate in the List(Of T). The value can be null for reference types.</param>
   ''' <param name="index">The zero-based starting index of the search.</param>
   ''' <returns>The zero-based index of the first occurrence of item within the range of elements in the List(Of T) 
   ''' that extends from index to the last element, if found; otherwise, –1.</returns>
   ''' <exception cref="System.ArgumentOutOfRangeException">index is outside the range of valid indexes for the List(Of T).</exception>
   ''' <remarks>The List(Of T) is searched forward starting at index and ending at the last element.</remarks>
   Public Overridable Function IndexOf(ByVal item As T, ByVal index As Integer) As Integer

      Return _list.IndexOf(item, index)

   End Function

   ''' <summary>
   ''' Searches for the specified object and returns the zero-based index of the first occurrence 
   ''' within the range of elements in the List(Of T) that starts at the specified index and contains the specified number of elements.
   ''' </summary>
   ''' <param name="item">The object to locate in the List(Of T). The value can be null for reference types.</param>
   ''' <param name="index">The zero-based starting index of the search.</param>
   ''' <param name="count">The number of elements in the search range.</param>
   ''' <returns>The zero-based index of the first occurrence of item within the range of elements in the List(Of T) 
   ''' that starts at index and contains count number of elements, if found; otherwise, –1.</returns>
   ''' <exception cref="System.ArgumentOutOfRangeException">startIndex is outside the range of valid indexes for the List(Of T).-or-
   ''' count is less than 0.-or-startIndex and count do not specify a valid section in the List(Of T).</exception>
   ''' <remarks>The List(Of T) is searched forward starting at index and ending at index plus count minus 1, if count is greater than 0.</remarks>
   Public Overridable Function IndexOf(ByVal item As T, ByVal index As Integer, ByVal count As Integer) As Integer

      Return _list.IndexOf(item, index, count)

   End Function

   Protected Overridable Function _indexOf(ByVal value As Object) As Integer

      Return CType(_list, System.Collections.IList).IndexOf(value)

   End Function

   Private Function IListIndexOf(ByVal value As Object) As Integer Implements System.Collections.IList.IndexOf

      Return Me._indexOf(value)

   End Function

   ''' <summary>
   ''' Inserts an element into the List(Of T) at the specified index.
   ''' </summary>
   ''' <param name="index">The zero-based index at which item should be inserted.</param>
   ''' <param name="item">The object to insert. The value can be null for reference types.</param>
   ''' <exception cref="System.ArgumentOutOfRangeException">index is less than 0.-or-index is greater than Count.</exception>
   ''' <remarks>Insert accepts a null reference (Nothing in Visual BasicInsert accepts a null reference (Nothing in Visual Basic) 
   ''' as a valid value for reference types and allows duplicate elements.</remarks>
   Public Overridable Sub Insert(ByVal index As Integer, ByVal item As T)

      ' Insert reports ItemAdded just like Add, so listeners tell the two apart only by the index.
      ' An index outside 0 to Count is detected by InsertCore, after ListChanging has already been
      ' raised.
      Dim args As New ListChangedEventArgs(Of T)(ListChangedType.ItemAdded, index, item, True, False)

      args.RaiseEvent(AddressOf OnListChanging)
      If Not args.Handled Then

         InsertCore(index, item)

         args.SetSupportHandled(False)
         args.RaiseEvent(AddressOf OnListChanged)

      End If

   End Sub
   Protected Overridable Sub IListInsert(ByVal index As Integer, ByVal item As Object)

      Const flags As BindingFlags = BindingFlags.Instance Or BindingFlags.InvokeMethod Or BindingFlags.NonPublic
      Dim errMsg As String = CultureManager.Format(My.Resources._Common.ErrTypeMismatch, "item", GetType(T).FullName)

      ' The same conversion rule as IList.Add applies: Convert only runs for items CanConvert
      ' accepts.
      If CanConvert(item) Then

         item = Convert(item)

      End If
      ' The reflected method named here is _insert, the interface entry point, not this
      ' overridable helper.
      Common.Exception.Assert(item Is Nothing OrElse TypeOf item Is T, Me, errMsg, Nothing, True, Me.GetType().GetMethod("_insert", flags))

      ' Call to the strongly typed accessor.
      Insert(index, CType(item, T))

   End Sub

   Private Sub _insert(ByVal index As Integer, ByVal item As Object) Implements System.Collections.IList.Insert

      ' Call to the strongly typed accessor.
      Me.IListInsert(index, item)

   End Sub

   Protected Overridable Sub InsertCore(ByVal index As Integer, ByVal item As T)

      _list.Insert(index, item)

   End Sub

   ''' <summary>
   ''' Inserts the elements of a collection into the List(Of T) at the specified index.
   ''' </summary>
   ''' <param name="index">The zero-based index at which the new elements should be inserted.</param>
   ''' <param name="collection">The collection whose elements should be inserted into the List(Of T). 
   ''' The collection itself cannot be null, but it can contain elements that are null, if type T is a reference type.</param>
   ''' <exception cref="System.ArgumentNullException">collection is null.</exception>
   ''' <exception cref="System.ArgumentOutOfRangeException">index is less than 0.-or-index is greater than Count.</exception>
   ''' <remarks>The collection parameter can be null for reference types.The elements are inserted in the List(Of T) in the order in which they appear in collection.
   ''' If the new number of elements that the List(Of T) can contain exceeds the current Capacity, 
   ''' the Capacity is increased by automatically reallocating the internal array before copying the old elements and adding the new elements.
   ''' </remarks>
   Public Overridable Sub InsertRange(ByVal index As Integer, ByVal collection As IEnumerable(Of T))

      ' A null collection inserts nothing and raises no events.
      If collection IsNot Nothing Then

         For Each item As T In collection

            ' Each element goes through Insert, so listeners see one event pair per element and
            ' may veto individual items.
            Insert(index, item)
            ' The insert position advances so elements keep their source order. For example,
            ' inserting [a, b] at 1 into [x, y] gives [x, a, b, y]. Inserting this list into
            ' itself throws InvalidOperationException from the enumerator once the first insert
            ' changes the list.
            index = index + 1

         Next

      End If

   End Sub

   ''' <summary>
   ''' Searches for the specified object and returns the zero-based index of the last occurrence within the entire List(Of T).
   ''' </summary>
   ''' <param name="item">The object to locate in the List(Of T). The value can be null for reference types.</param>
   ''' <returns>The zero-based index of the last occurrence of item within the entire the List(Of T), if found; otherwise, –1.</returns>
   ''' <remarks>The List(Of T) is searched backward starting at the last element and ending at the first element.</remarks>
   Public Overridable Function LastIndexOf(ByVal item As T) As Integer

      Return _list.LastIndexOf(item)

   End Function

   ''' <summary>
   ''' Searches for the specified object and returns the zero-based index of the last occurrence 
   ''' within the range of elements in the List(Of T) that extends from the first element to the specified index.
   ''' </summary>
   ''' <param name="item">The object to locate in the List(Of T). The value can be null for reference types.</param>
   ''' <param name="index">The zero-based starting index of the backward search.</param>
   ''' <returns>The zero-based index of the last occurrence of item within the range of elements in the List(Of T) 
   ''' that extends from the first element to index, if found; otherwise, –1.</returns>
   ''' <exception cref="System.ArgumentOutOfRangeException">index is outside the range of valid indexes for the List(Of T).</exception>
   ''' <remarks>The List(Of T) is searched backwards starting at index and ending at the first element.</remarks>
   Public Overridable Function LastIndexOf(ByVal item As T, ByVal index As Integer) As Integer

      Return _list.LastIndexOf(item, index)

   End Function

   ''' <summary>
   ''' Searches for the specified object and returns the zero-based index of the last occurrence 
   ''' within the range of elements in the List(Of T) that contains the specified number of elements and ends at the specified index.
   ''' </summary>
   ''' <param name="item">The object to locate in the List(Of T). The value can be null for reference types.</param>
   ''' <param name="index">The zero-based starting index of the backward search.</param>
   ''' <param name="count">The number of elements in the search range.</param>
   ''' <returns>The zero-based index of the last occurrence of item within the range of elements in the List(Of T) 
   ''' that contains count number of elements and ends at index, if found; otherwise, –1.</returns>
   ''' <exception cref="System.ArgumentOutOfRangeException">index is outside the range of valid indexes for the List(Of T).
   ''' -or-
   ''' count is less than 0.-or-index and count do not specify a valid section in the List(Of T).</exception>
   ''' <remarks>The List(Of T) is searched backwards starting at index and ending at index minus count plus 1, if count is greater than 0.</remarks>
   Public Overridable Function LastIndexOf(ByVal item As T, ByVal index As Integer, ByVal count As Integer) As Integer

      Return _list.LastIndexOf(item, index, count)

   End Function

   ''' <summary>
   ''' Move item from old index to new index.
   ''' </summary>
   Public Overridable Sub Move(ByVal oldIndex As Integer, ByVal newIndex As Integer)

      ' The element is read before ListChanging so listeners know which item is about to move.
      ' An old index at or beyond Count throws, as the standard list does; Me.Item keeps the
      ' position a subclass reads (e.g. a sorted BindingList) in step with its RemoveAtCore.
      If oldIndex >= Count Then Throw New ArgumentOutOfRangeException("oldIndex")
      Dim movedItem As T = Me.Item(oldIndex)
      ' Following System.ComponentModel.ListChangedEventArgs, the new index comes before the old
      ' index.
      Dim args As New ListChangedEventArgs(Of T)(ListChangedType.ItemMoved, newIndex, oldIndex, movedItem, True, False)

      args.RaiseEvent(AddressOf OnListChanging)
      If Not args.Handled Then

         MoveCore(oldIndex, newIndex, movedItem)

         args.SetSupportHandled(False)
         args.RaiseEvent(AddressOf OnListChanged)

      End If

   End Sub

   ''' <summary>
   ''' Subclasses overriding RemoveAtCore or InsertCore change how moves are stored too.
   ''' </summary>
   Protected Overridable Sub MoveCore(ByVal oldIndex As Integer, ByVal newIndex As Integer, ByVal item As T)

      ' MoveCore reads newIndex against the list after the removal. For example, Move(0, 2) on [a,
      ' b, c, d] removes a to give [b, c, d], then inserts at 2 to give [b, c, a, d]. newIndex may
      ' therefore be at most Count - 1 of the original list. Both steps call the Core methods, so
      ' a move raises one ItemMoved pair and no separate delete and add events.
      RemoveAtCore(oldIndex)
      InsertCore(newIndex, item)

   End Sub

   ''' <summary>
   ''' Removes the first occurrence of a specific object from List(Of T).
   ''' </summary>
   ''' <param name="item">The object to remove from the List(Of T). The value can be null for reference types.</param>
   ''' <returns>true if item is successfully removed; otherwise, false. This method also returns false 
   ''' if item was not found in the List(Of T).</returns>
   ''' <remarks>This method determines equality using the default equality comparer 
   ''' Comparer(Of T).Default for T, the type of values in the list.
   ''' 
   ''' This method performs a linear search; therefore, this method is an O(n) operation, 
   ''' where n is Count.
   ''' 
   ''' If more than one instance of item appears, this method removes the first occurrence. 
   ''' To remove all instances of a value, call RemoveAll(item) instead.</remarks>
   Public Overridable Function Remove(ByVal item As T) As Boolean Implements System.Collections.Generic.ICollection(Of T).Remove

      Dim result As Boolean = False
      ' IndexOf is overridable, so a subclass decides which occurrence is found. The removal
      ' itself goes through RemoveAt, so ListChanging and ListChanged are raised.
      Dim index As Integer = IndexOf(item)

      If (index >= 0) Then

         RemoveAt(index)
         result = True

      End If

      Return result

   End Function

   Protected Overridable Sub IListRemove(ByVal item As Object)

      Const flags As BindingFlags = BindingFlags.Instance Or BindingFlags.InvokeMethod Or BindingFlags.NonPublic
      Dim errMsg As String = CultureManager.Format(My.Resources._Common.ErrTypeMismatch, "item", GetType(T).FullName)
      ' Unlike IList.Add and IList.Insert, CanConvert and Convert are not consulted here. The item
      ' must already be Nothing or a T.
      Common.Exception.Assert(item Is Nothing OrElse TypeOf item Is T, Me, errMsg, Nothing, True, Me.GetType().GetMethod("_remove", flags))

      ' Call to the strongly typed accessor.
      Remove(CType(item, T))

   End Sub

   Private Sub _remove(ByVal item As Object) Implements System.Collections.IList.Remove

      ' Call to the strongly typed accessor.
      Me.IListRemove(item)

   End Sub

   ''' <summary>
   ''' Removes all the elements that match the conditions defined by the specified predicate.
   ''' </summary>
   ''' <param name="match">The Predicate(Of T) delegate that defines the conditions of the elements to remove.</param>
   ''' <exception cref="System.ArgumentNullException">match is null.</exception>
   ''' <remarks>This method removes elements from the entire List(Of T). To remove range from the List(Of T), you can use method.
   ''' 
   ''' Foreach is not supported with this method if the list is modified.
   ''' </remarks>
   Public Overridable Sub RemoveAll(ByVal [match] As Predicate(Of T))

      ' Walking backward means removing index idx never shifts an element that is still to be
      ' visited. For example, removing b from [a, b, c] at idx 1 leaves a at index 0, which is
      ' checked next. Every removal goes through RemoveAt, so each element raises its own event
      ' pair and a listener can keep single items.
      For idx As Integer = _list.Count - 1 To 0 Step -1

         ' A one-element range makes FindIndex evaluate the predicate on exactly the element at
         ' idx. It returns idx on a match and -1 otherwise.
         If _list.FindIndex(idx, 1, [match]) >= 0 Then

            RemoveAt(idx)

         End If

      Next

   End Sub

   ''' <summary>
   ''' Removes the element at the specified index of the List(Of T).
   ''' </summary>
   ''' <param name="index">The zero-based index of the element to remove.</param>
   ''' <exception cref="System.ArgumentOutOfRangeException">index is less than 0.-or-index is equal to or greater than Count.</exception>
   Public Overridable Sub RemoveAt(ByVal index As Integer) Implements System.Collections.IList.RemoveAt

      ' The current element is read before any event is raised. An index outside 0 to Count - 1
      ' therefore throws ArgumentOutOfRangeException from the standard list, and listeners never
      ' hear about the attempt.
      Dim args As New ListChangedEventArgs(Of T)(ListChangedType.ItemDeleted, index, _list(index), True, False)

      args.RaiseEvent(AddressOf OnListChanging)
      If Not args.Handled Then

         RemoveAtCore(index)

         args.SetSupportHandled(False)
         args.RaiseEvent(AddressOf OnListChanged)

      End If

   End Sub

   Protected Overridable Sub RemoveAtCore(ByVal index As Integer)

      ' An index at or beyond Count removes nothing here. A negative index still reaches the
      ' standard list.
      If _list.Count > index Then

         _list.RemoveAt(index)

      End If

   End Sub

   ''' <summary>
   ''' Removes a range of elements from the List(Of T).
   ''' </summary>
   ''' <param name="index">The zero-based starting index of the range of elements to remove.</param>
   ''' <param name="count">The number of elements to remove.</param>
   ''' <exception cref="System.ArgumentOutOfRangeException">index is less than 0.-or-count is less than 0.</exception>
   ''' <exception cref="System.ArgumentException">index and count do not denote a valid range of elements in the List(Of T).</exception>
   Public Overridable Sub RemoveRange(ByVal index As Integer, ByVal count As Integer)

      ' The upper bound is clamped to the last element, and removal walks backward so lower
      ' indices stay valid. For example, index 2 with count 5 on 4 items removes index 3 and then
      ' index 2. Each removal raises its own event pair.
      For idx As Integer = Math.Min(index + count - 1, _list.Count - 1) To index Step -1

         RemoveAt(idx)

      Next

   End Sub

   ''' <summary>
   ''' Reverse the order of the List(Of T).
   ''' </summary>
   ''' <remarks>This method can be used to reverse the order of elements in the List(Of T) or a portion of it.</remarks>
   Public Overridable Sub Reverse()

      ' Reversing changes element positions without raising any list event.
      _list.Reverse()

   End Sub

   ''' <summary>
   ''' Reverse the order of a range of the List(Of T).
   ''' </summary>
   ''' <param name="index">The zero-based starting index of the range to reverse.</param>
   ''' <param name="count">The number of elements in the range to reverse.</param>
   ''' <exception cref="System.ArgumentException">index and count do not denote a valid range of elements in the List(Of T).</exception>
   ''' <exception cref="System.ArgumentOutOfRangeException">index is less than 0.-or-count is less than 0.</exception>
   ''' <remarks>This method can be used to reverse the order of elements in the List(Of T) or a portion of it.</remarks>
   Public Overridable Sub Reverse(ByVal index As Integer, ByVal count As Integer)

      _list.Reverse(index, count)

   End Sub

   ''' <summary>
   ''' Sorts the elements in the entire List(Of T) using the default comparer.
   ''' </summary>
   ''' <exception cref="System.InvalidOperationException">The default comparer Comparer.Default cannot find an implementation 
   ''' of the IComparable(Of T) generic interface or the IComparable interface for type T.</exception>
   ''' <remarks>This method performs an unstable sort; that is, if two elements are equal, their order might not be preserved. 
   ''' In contrast, a stable sort preserves the order of elements that are equal.
   ''' 
   ''' If the type of item, T, implements System.IComparable(Of T), the List(Of T) uses that implementation 
   ''' to compare the elements of the List(Of T). Otherwise, if T implements System.IComparable, the List(Of T) uses that implementation 
   ''' to compare the elements of a List(Of T). 
   ''' 
   ''' If the default comparer cannot find an implementation of the IComparable(Of T) generic interface or the IComparable interface 
   ''' for type T, it throws an InvalidOperationException.
   ''' </remarks>
   Public Overridable Sub Sort()

      ' Sorting, with or without a comparer, reorders the wrapped list directly and raises no
      ' events.
      _list.Sort()

   End Sub

   ''' <summary>
   ''' Sorts the elements in the entire List(Of T) using the specified System.Comparison(Of T).
   ''' </summary>
   ''' <param name="comparison">The System.Comparison(Of T) to use when comparing elements.</param>
   ''' <exception cref="System.InvalidOperationException">The comparison fail with an exception or jut call an non-exists method.</exception>
   ''' <exception cref="System.ArgumentNullException">comparison is null.</exception>
   ''' <remarks>This method performs an unstable sort; that is, if two elements are equal, their order might not be preserved. 
   ''' In contrast, a stable sort preserves the order of elements that are equal.
   ''' </remarks>
   Public Overridable Sub Sort(ByVal comparison As System.Comparison(Of T))

      _list.Sort(comparison)

   End Sub

   ''' <summary>
   ''' Sorts the elements in the entire List(Of T) using the specified comparer.
   ''' </summary>
   ''' <param name="comparer">The Comparer implementation to use when comparing elements, with null representing the default comparer Comparer.Default.</param>
   ''' <exception cref="System.InvalidOperationException">comparer is null, and the default comparer Comparer.Default cannot find an implementation 
   ''' of the IComparable(Of T) generic interface or the IComparable interface for type T.</exception>
   ''' <remarks>This method performs an unstable sort; that is, if two elements are equal, their order might not be preserved. 
   ''' In contrast, a stable sort preserves the order of elements that are equal.
   ''' 
   ''' 
   ''' If comparer is null, this method uses the default comparer, Comparer(Of T).Default. 
   ''' If the type of item, T, implements System.IComparable(Of T), the Default property checks whether type System.IComparable(Of T) 
   ''' is implemented and uses that implementation, if available. 
   ''' If not, Default checks whether type T implements System.IComparable. If type T implements neither System.IComparable(Of T) 
   ''' nor System.IComparable, DefaultComparer throws an InvalidOperationException.
   ''' </remarks>
   Public Overridable Sub Sort(ByVal comparer As System.Collections.Generic.IComparer(Of T))

      _list.Sort(comparer)

   End Sub

   ''' <summary>
   ''' Sorts the elements in a range of elements in List(Of T) using the specified comparer.
   ''' </summary>
   ''' <param name="index">The zero-based starting index of the range to sort.</param>
   ''' <param name="count">The length of the range to sort.</param>
   ''' <param name="comparer">The Comparer implementation to use when comparing elements, with null representing the default comparer Comparer.Default.</param>
   ''' <exception cref="System.InvalidOperationException">comparer is null, and the default comparer Comparer.Default cannot find an implementation 
   ''' of the IComparable(Of T) generic interface or the IComparable interface for type T.</exception>
   ''' <exception cref="System.ArgumentOutOfRangeException">index is less than 0.-or-count is less than 0.</exception>
   ''' <exception cref="System.ArgumentException">index and count do not specify a valid range in the List(Of T).
   ''' -or-
   ''' The implementation of comparer caused an error during the sort. For example, comparer might not return 0 when comparing
   ''' an item with itself.</exception>
   ''' <remarks>This method performs an unstable sort; that is, if two elements are equal, their order might not be preserved. 
   ''' In contrast, a stable sort preserves the order of elements that are equal.
   ''' 
   ''' If comparer is null, this method uses the default comparer, Comparer(Of T).Default. 
   ''' If the type of item, T, implements System.IComparable(Of T), the Default property checks whether type System.IComparable(Of T) 
   ''' is implemented and uses that implementation, if available. 
   ''' If not, Default checks whether type T implements System.IComparable. If type T implements neither System.IComparable(Of T) 
   ''' nor System.IComparable, DefaultComparer throws an InvalidOperationException.
   ''' </remarks>
   Public Overridable Sub Sort(ByVal index As Integer, ByVal count As Integer, ByVal comparer As System.Collections.Generic.IComparer(Of T))

      _list.Sort(index, count, comparer)

   End Sub

   ''' <summary>
   ''' Copies the elements of the List(Of T) to a new array.
   ''' </summary>
   ''' <returns>An array containing copies of the elements of the List(Of T).</returns>
   Public Overridable Function ToArray() As T()

      Return _list.ToArray

   End Function

   ''' <summary>
   ''' Returns a string that represents the current object.
   ''' </summary>
   ''' <returns>A string that represents the current object.</returns>
   Public Overrides Function ToString() As String

      Return _list.ToString()

   End Function

   ''' <summary>
   ''' Set the Capacity to the actual number of elements in the List(Of T), if that number is less than a threshold value.
   ''' </summary>
   ''' <remarks>This method can be used to minimize a collection's memory overhead if no new elements will be added to the collection. 
   ''' The cost of reallocating and copying a large List(Of T) can be considerable, however, so the TrimExcess(Of T)() method does nothing 
   ''' if the list is at more than 90 percent of capacity. This avoids incurring a large reallocation cost for a relatively small gain.</remarks>
   Public Overridable Sub TrimExcess()

      _list.TrimExcess()

   End Sub

   ''' <summary>
   ''' Determines whether every element in the List(Of T) matches the conditions defined by the specified predicate.
   ''' </summary>
   ''' <param name="[match]">The Predicate(Of T) delegate that defines the conditions to check against the elements.</param>
   ''' <returns>true if every element in the List(Of T) matches the conditions defined by the specified predicate; 
   ''' otherwise, false. If the list has no elements, the return value is true.</returns>
   ''' <exception cref="System.ArgumentNullException">match is null.</exception>
   Public Overridable Function TrueForAll(ByVal [match] As Predicate(Of T)) As Boolean

      Return _list.TrueForAll([match])

   End Function
#End Region

#End Region

#Region " Support methods "

   ''' <summary>
   ''' Create a shallow copy of the current List(Of T).
   ''' </summary>
   Protected Overridable Shadows Function MemberwiseClone() As Object

      ' MemberwiseClone is shadowed so it builds a new wrapper instead of sharing _list. Elements
      ' are shared (shallow copy) but event subscribers are not copied. _list is an IEnumerable(Of
      ' T), so the generic AddRange overload is used.
      Dim result As New List(Of T)

      result.AddRange(_list)

      Return result

   End Function

#End Region

#End Region

#Region " Conversion Operators "

   ''' <summary>
   ''' Null converts to null in both directions. The same holds for every operator below.
   ''' </summary>
   Public Shared Widening Operator CType(ByVal list As List(Of T)) As System.Collections.Generic.List(Of T)

      If list Is Nothing Then

         Return Nothing

      Else

         ' This returns the wrapped list itself, not a copy. Changes made through the returned
         ' list bypass every event of this class.
         Return list._list

      End If

   End Operator

   Public Shared Widening Operator CType(ByVal list As System.Collections.Generic.List(Of T)) As List(Of T)

      If list Is Nothing Then

         Return Nothing

      Else

         ' The standard list constructor copies the elements. Later changes to either list do not
         ' reach the other, and the copied items raise no events.
         Return New List(Of T)(list)

      End If

   End Operator

   Public Shared Widening Operator CType(ByVal list As List(Of T)) As T()

      If list Is Nothing Then

         Return Nothing

      Else

         Return list.ToArray

      End If

   End Operator

   Public Shared Widening Operator CType(ByVal arr() As T) As List(Of T)

      If arr Is Nothing Then

         Return Nothing

      Else

         Dim result As New List(Of T)

         ' The cast selects the non-generic AddRange overload, so every element passes through
         ' CanConvert and Convert. Each element is also added with its own event pair on a list
         ' that has no listeners yet.
         result.AddRange(CType(arr, System.Collections.IEnumerable))

         Return result

      End If

   End Operator

#End Region

   Partial Public Class ListProxy(Of TListInstance)

#Region " Class Members Definitions (Partial) "

#Region " Events "

      ''' <summary>
      ''' WithEvents wires the Handles clauses below to whichever list is assigned here. Assigning
      ''' another list moves the handlers to it.
      ''' </summary>
      Protected WithEvents _listInstance As List(Of T)

      Public Event ListChanged As ListChangedEventHandler
      Protected Overridable Sub OnListChanged(ByVal e As IEventArgs)

         RaiseEvent ListChanged(Me, CType(e, System.ComponentModel.ListChangedEventArgs))

      End Sub

      Public Event ListChanging As ListChangedEventHandler
      Protected Overridable Sub OnListChanging(ByVal e As IEventArgs)

         RaiseEvent ListChanging(Me, CType(e, System.ComponentModel.ListChangedEventArgs))

      End Sub

      Public Event ListCleared As ListChangedEventHandler
      Protected Overridable Sub OnListCleared(ByVal e As IEventArgs)

         RaiseEvent ListCleared(Me, CType(e, System.ComponentModel.ListChangedEventArgs))

      End Sub

      Public Event ListClearing As ListChangedEventHandler
      Protected Overridable Sub OnListClearing(ByVal e As IEventArgs)

         RaiseEvent ListClearing(Me, CType(e, System.ComponentModel.ListChangedEventArgs))

      End Sub

#End Region

#Region " Constructors "

      ''' <summary>
      ''' Create an instance of TListInstance and assing as _listInstance.
      ''' </summary>
      Public Sub New()

         ' Only a public parameterless constructor is found by this lookup.
         Dim ctor As ConstructorInfo = GetType(TListInstance).GetConstructor(New Type() {})

         ' The instance is created only when TListInstance derives from List(Of T). Otherwise a
         ' plain List(Of T) is used.
         If (ctor IsNot Nothing) AndAlso GetType(List(Of T)).IsAssignableFrom(GetType(TListInstance)) Then

            _listInstance = DirectCast(ctor.Invoke(New Object() {}), List(Of T))

            Return

         End If

         _listInstance = New List(Of T)

      End Sub

      Protected Sub New(ByVal method As CreateListInstanceMethod)

         ' The delegate receives this proxy while its constructor is still running. Whatever it
         ' returns becomes the wrapped list.
         _listInstance = method.Invoke(Me)

      End Sub

      Private Sub _listInstance_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles _listInstance.ListChanged
         ' The inner list's args object is passed on unchanged to the proxy's own listeners.
         ' Whatever they record on it, including Handled during ListChanging, is what the inner
         ' list sees when its RaiseEvent call returns. The cast holds because the inner list
         ' always raises these events with a ListChangedEventArgs(Of T).
         CType(e, ListChangedEventArgs(Of T)).RaiseEvent(AddressOf OnListChanged)
      End Sub

      Private Sub _listInstance_ListChanging(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles _listInstance.ListChanging
         CType(e, ListChangedEventArgs(Of T)).RaiseEvent(AddressOf OnListChanging)
      End Sub

      Private Sub _listInstance_ListCleared(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles _listInstance.ListCleared
         CType(e, ListChangedEventArgs(Of T)).RaiseEvent(AddressOf OnListCleared)
      End Sub

      Private Sub _listInstance_ListClearing(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles _listInstance.ListClearing
         CType(e, ListChangedEventArgs(Of T)).RaiseEvent(AddressOf OnListClearing)
      End Sub

      Protected ReadOnly Property _tListInstance() As TListInstance
         Get

            ' A Static local in an instance member is kept per proxy instance. The type test runs
            ' on the first read only and is not repeated if _listInstance is later replaced.
            Static isListInstance As Boolean = (TypeOf _listInstance Is TListInstance)

            If isListInstance Then

               ' The value goes through Object because there is no compile-time conversion from
               ' List(Of T) to the open type TListInstance.
               Return CType(CObj(_listInstance), TListInstance)

            Else

               Return Nothing

            End If

         End Get
      End Property

#End Region

#End Region

#Region " Interface List(Of T) Implementation"

      Protected Overridable Sub AddCore(ByVal item As T)

         ' The inner list's Core method is called directly. Adding through it raises none of the
         ' inner list's events.
         _listInstance.AddCore(item)

      End Sub

      Protected Overridable Sub RemoveAtCore(ByVal index As Integer)

         ' RemoveAtCore keeps the inner list's rule that an index at or beyond Count is ignored,
         ' and it raises no events.
         _listInstance.RemoveAtCore(index)

      End Sub

      Public Overridable Function IndexOf(ByVal item As T) As Integer

         Return _listInstance.IndexOf(item)

      End Function

#End Region

   End Class

End Class

End Namespace
