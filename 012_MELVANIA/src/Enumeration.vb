' Integer-keyed base for class enumerations, plus shared reflection helpers that work on any
' enumeration type. A type's items are the public static fields it declares itself. GetByName
' searches them by Name, and GetDefault picks the item whose Id is 0 and caches it per type. The
' generic overloads delegate to the Type-based ones and convert the result with CTypeDynamic.
Imports Microsoft.VisualBasic

''' <summary>
''' Creates a public enumation-class as immutable alternative to c# enumerations, including safty methods to clean up strings to typesafty
''' </summary>
Public MustInherit Class Enumeration
    Inherits Enumeration(Of Integer)

#Region " IEnumeration "

    ''' <summary>
    ''' Represents the basic abstraction of a class to be used as an enumeration-class.
    ''' </summary>
    Public Interface IEnumeration
      Inherits IComparable
      Inherits IConvertible

      ReadOnly Property Name As String
    End Interface

#End Region

#Region " Static "

    ''' <summary>
    ''' Maps each enumeration type to its default item. Nothing is stored too, so a type without an
    ''' Id-0 item is not scanned again. The dictionary is shared across threads and guarded by
    ''' SyncLock.
    ''' </summary>
    Private Shared ReadOnly _defaultValueCache As IDictionary(Of Type, Object) = New Dictionary(Of Type, Object)()

#Region " Methods "

    Public Shared Function GetAll(Of T As {Enumeration.IEnumeration})() As IEnumerable(Of T)
      Return GetAll(GetType(T)).OfType(Of T)()
    End Function

    Public Shared Function GetAll(type As Type) As IEnumerable(Of Object)
      ' GetValue(Nothing) reads the static field values. These can include non-item fields or
      ' Nothing, which later OfType filters drop.
      Return GetEnumerationFields(type).Select(Function(x) x.GetValue(Nothing))
    End Function

    Private Shared Function GetEnumerationFields(type As Type) As IEnumerable(Of Global.System.Reflection.FieldInfo)
      ' DeclaredOnly excludes inherited static fields, so a subclass lists only the items it
      ' declares itself.
      Return type.GetFields(Global.System.Reflection.BindingFlags.Static Or Global.System.Reflection.BindingFlags.Public Or Global.System.Reflection.BindingFlags.DeclaredOnly)
    End Function

    Private Shared Function GetFirstOfDefault(type As Type, comparer As Func(Of IEnumeration, Boolean)) As Object
      ' Yields the first matching item in reflection field order, or Nothing if none match.
      Return GetAll(type).OfType(Of IEnumeration)().ToList().FirstOrDefault(Function(x) comparer(x))
    End Function

#Region " GetByName[Of T As IEnumeration] "

    Public Shared Function GetByName(Of T As {Enumeration.IEnumeration})(name As String) As T
      Return GetByName(Of T)(name, AddressOf GetDefault(Of T))
    End Function

    Public Shared Function GetByName(Of T As {Enumeration.IEnumeration})(name As String, defaultItem As T) As T
      Return GetByName(Of T)(name, Function() defaultItem)
    End Function

    Public Shared Function GetByName(Of T As {Enumeration.IEnumeration})(name As String, defaultCallback As Func(Of T)) As T
      ' The callback runs only when the name is empty or matches no item.
      Return CTypeDynamic(Of T)(GetByName(GetType(T), name, DirectCast(defaultCallback, Func(Of Object))))
    End Function

#End Region

#Region " GetByName "

    Public Shared Function GetByName(type As Type, name As String) As Object
      Return GetByName(type, name, Function() GetDefault(type))
    End Function

    Public Shared Function GetByName(type As Type, name As String, defaultCallback As Func(Of Object)) As Object
      If String.IsNullOrEmpty(name) Then
        Return defaultCallback()
      Else
        ' Compares against ToString(Nothing), which is the Name, ordinal and case-insensitive:
        ' "red" finds an item named "Red".
        Dim result = GetFirstOfDefault(type, Function(x) String.Equals(x.ToString(Nothing), name, StringComparison.OrdinalIgnoreCase))
        If result Is Nothing Then Return defaultCallback()
        Return result
      End If
    End Function

#End Region

#Region " GetDefault[Of T As IEnumeration] "

    Public Shared Function GetDefault(Of T As {Enumeration.IEnumeration})() As T
      Return CTypeDynamic(Of T)(GetDefault(GetType(T)))
    End Function

#End Region

#Region " GetDefault "

    Public Shared Function GetDefault(type As Type) As Object
      Dim defaultItem As Object = Nothing
      ' The lock covers only the lookup and the store, not the field scan. Two threads may both
      ' compute the default, and the second store overwrites the first with the same item.
      SyncLock _defaultValueCache
        If _defaultValueCache.TryGetValue(type, defaultItem) Then Return defaultItem
      End SyncLock

      Dim comparer As Func(Of IEnumeration, Boolean) = CreateDefaultItemComparer(GetEnumerationIdType(type))
      defaultItem = GetFirstOfDefault(type, comparer)
      SyncLock _defaultValueCache
        _defaultValueCache.Item(type) = defaultItem
      End SyncLock
      Return defaultItem
    End Function

    ''' <summary>
    ''' Only Integer and Long Ids are supported. Any other type throws here, before anything is
    ''' cached, so it throws on every call.
    ''' </summary>
    Private Shared Function CreateDefaultItemComparer(itemIdType As Type) As Func(Of IEnumeration, Boolean)
      If itemIdType Is GetType(Integer) Then
        Return Function(x) x.ToInt32(Nothing) = Convert.ToInt32(0)
      ElseIf itemIdType Is GetType(Long) Then
        Return Function(x) x.ToInt64(Nothing) = Convert.ToInt64(0)
      Else
        Throw New NotSupportedException()
      End If
    End Function

#End Region

    Private Shared Function GetEnumerationIdType(itemType As Type) As Type
      Return GetEnumerationType(itemType, "Id")
    End Function

    Private Shared Function GetEnumerationType(itemType As Type, propertyName As String) As Type
      ' Finds the public Id declared on Enumeration(Of TId), whose PropertyType is the Id type
      ' argument.
      Return itemType.GetProperty(propertyName).PropertyType
    End Function

#End Region

#End Region

  Protected Sub New(id As Integer, name As String)
    MyBase.New(id, name)
  End Sub
End Class
