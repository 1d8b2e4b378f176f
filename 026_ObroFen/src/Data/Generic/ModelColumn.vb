' Defines typed model columns and the wrappers built over them. ModelColumn(Of TProperty) keeps a
' typed default and builds its value storage. That storage is a GuidStorage when the column is the
' String primary key of a container that has a logical parent and the column has no parent column;
' otherwise it is a typed Storage. The storage is rebuilt when the parent column or the
' primary-key status changes, and changes in a parent column are passed on to the matching rows.
' ModelColumn(Of TOuterProperty, TInnerProperty) wraps an inner column with an optional converter
' and reads its values through a view storage. It registers weak family handlers on the
' container's based-on table and raises converted change notifications as its own. Encapsulate on
' either class produces such a wrapper.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices

Imports ObroFen.Interfaces
Imports ObroFen.Data.Storage
Imports ObroFen.Data.Storage.StorageManager

Namespace Data.Generic

    Public Class ModelColumn(Of TProperty)
        Inherits Data.ModelColumn

        ''' <summary>
        ''' When defaultValue is omitted, the default is Nothing for TProperty: 0 for numbers, False
        ''' for Boolean and null for reference types. InitStorage runs only after _defaultValue is
        ''' assigned, because storage creation reads it.
        ''' </summary>
        Public Sub New(ByVal name As String, Optional ByVal defaultValue As TProperty = Nothing, Optional ByVal filters() As ModelColumnFilter = Nothing)
            MyBase.New(name, filters)
            _defaultValue = defaultValue
            InitStorage()
        End Sub

        Public Sub New(ByVal name As String, ByVal displayName As String, ByVal defaultValue As TProperty, ByVal filters() As ModelColumnFilter)
            MyBase.New(name, displayName, filters)
            _defaultValue = defaultValue
            InitStorage()
        End Sub

        ''' <summary>
        ''' The copy has the same name, display name, default, filters, key and read-only flags, and
        ''' extended properties. Its storage is new, and no container is passed to it.
        ''' </summary>
        Public Overrides Function Copy() As Data.ModelColumn
            Dim col As New ModelColumn(Of TProperty)(Name, DisplayName, _defaultValue, Filters.Values) With {
                .IsPKey = IsPKey,
                .IsReadOnly = IsReadOnly
            }
            Me.ExtendedProperties.CopyTo(col.ExtendedProperties)
            Return col
        End Function

#Region "Helpers"
#Region "DefaultComparer"
        ''' <summary>
        ''' The shared initializer runs once for each closed TProperty, so every column of that type
        ''' uses the same comparer delegate.
        ''' </summary>
        Private Shared _comparer As Func(Of TProperty, TProperty, Boolean) = ObroFen.Common.CommonFunctions.GetDefaultComparer(Of TProperty)()
        Public Shared ReadOnly Property DefaultComparer As Func(Of TProperty, TProperty, Boolean)
            Get
                Return _comparer
            End Get
        End Property
#End Region
#Region "EqualsMethod"
        ''' <summary>
        ''' This typed shared overload shadows Object.Equals. It goes through the same comparer as
        ''' IsEmpty, so "equal" and "empty" always agree.
        ''' </summary>
        Public Shared Overloads Function Equals(ByVal x As TProperty, ByVal y As TProperty) As Boolean
            Return _comparer(x, y)
        End Function
#End Region
#Region "EmptyValue"
        ''' <summary>
        ''' For Integer this is 0, for Boolean False, and for String or any class Nothing.
        ''' </summary>
        Public Shared ReadOnly EmptyValue As TProperty = Nothing
#End Region
#Region "IsEmpty"
        ''' <summary>
        ''' Any exception counts as empty, whether from the cast to Storage(Of TProperty) or from
        ''' reading at storageIndex. Callers therefore get True rather than an error.
        ''' </summary>
        Friend Overrides Function IsEmpty(ByVal storageIndex As Integer) As Boolean
            Try
                Return _comparer(EmptyValue, DirectCast(_columnStorage, Storage.StorageManager.Storage(Of TProperty)).GetValue(storageIndex))
            Catch
                Return True
            End Try
        End Function
#End Region
#End Region

#Region "Convert(Back)"
        ''' <summary>
        ''' The base conversions are identity conversions. ModelColumn(Of TOuterProperty,
        ''' TInnerProperty) overrides both of them to go through its converter.
        ''' </summary>
        Public Overrides Function Convert(ByVal serviceProvider As IServiceProvider, ByVal value As Object) As Object
            Return value
        End Function

        Public Overrides Function ConvertBack(ByVal serviceProvider As IServiceProvider, ByVal value As Object, ByVal currentValue As Object) As Object
            Return value
        End Function
#End Region
#Region "Converter"
        ''' <summary>
        ''' This property is sealed, so subclasses supply a converter through ConverterCore instead.
        ''' Nothing means no conversion, and ModelColumnFilter.ProcessValue tests for exactly that.
        ''' </summary>
        Public NotOverridable Overrides ReadOnly Property Converter As IValueConverter
            Get
                Return ConverterCore
            End Get
        End Property

        Protected Overridable ReadOnly Property ConverterCore As IValueConverter
            Get
                Return Nothing
            End Get
        End Property
#End Region
#Region "DefaultValue"
        ''' <summary>
        ''' The field is read-only and assigned only in the constructors; Copy passes it to the new
        ''' column.
        ''' </summary>
        Friend ReadOnly _defaultValue As TProperty
        Public Overridable ReadOnly Property DefaultValue As TProperty
            Get
                Return _defaultValue
            End Get
        End Property

        ''' <summary>
        ''' The value goes through the overridable DefaultValue rather than the field, so an
        ''' override of DefaultValue also changes what the base class sees.
        ''' </summary>
        Protected Overrides ReadOnly Property DefaultCore As Object
            Get
                Return DefaultValue
            End Get
        End Property
#End Region
#Region "Encapsulate"
        ''' <summary>
        ''' The wrapper has no converter and a default of Nothing, so its Convert and ConvertBack
        ''' fall back to the identity versions.
        ''' </summary>
        Public Overrides Function Encapsulate() As Data.ModelColumn
            Return New ModelColumn(Of TProperty, TProperty)(Name, DisplayName, Me, Nothing, Nothing, {})
        End Function

        Public Overrides Function Encapsulate(Of TOuterProperty)(ByVal name As String, ByVal converter As IValueConverter, ByVal defaultValue As TOuterProperty) As Data.ModelColumn
            Return Encapsulate(Of TOuterProperty)(name, name, converter, defaultValue)
        End Function

        ''' <summary>
        ''' The untyped converter is narrowed with TryCast. For an Integer column wrapped as String,
        ''' a converter that implements IValueConverter(Of Integer, String) is kept. Any other
        ''' converter becomes Nothing, and values then pass through unconverted.
        ''' </summary>
        Public Overrides Function Encapsulate(Of TOuterProperty)(ByVal name As String, ByVal displayName As String, ByVal converter As IValueConverter, ByVal defaultValue As TOuterProperty) As Data.ModelColumn
            Return New ModelColumn(Of TOuterProperty, TProperty)(name, displayName, Me, TryCast(converter, Interfaces.IValueConverter(Of TProperty, TOuterProperty)), defaultValue, {})
        End Function
#End Region
#Region "InitStorage"
        ''' <summary>
        ''' This version gives a fresh storage of size 0 and is used before any rows exist or when
        ''' there is no container.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Shared Function CreateStorage(ByVal useGuid As Boolean, ByVal defaultValue As TProperty) As Storage.StorageManager.Storage
            If useGuid Then
                Return New Storage.StorageManager.GuidStorage(0)
            Else
                Return Storage.StorageManager.Storage(Of TProperty).CreateStorage(0, defaultValue)
            End If
        End Function

        ''' <summary>
        ''' This version rebuilds from the existing storage at the container's row count. The
        ''' Storage(Of String) cast on the GUID branch holds because UseGuidStorage is True only
        ''' when TProperty is String.
        ''' </summary>
        <MethodImpl(MethodImplOptions.AggressiveInlining)>
        Private Shared Function CreateStorage(ByVal useGuid As Boolean, ByVal source As Storage.StorageManager.Storage, ByVal storageSize As Integer, ByVal defaultValue As TProperty) As Storage.StorageManager.Storage
            If useGuid Then
                Return New Storage.StorageManager.GuidStorage(DirectCast(source, Storage.StorageManager.Storage(Of String)), storageSize)
            Else
                Return Storage.StorageManager.Storage(Of TProperty).CreateStorage(DirectCast(source, Storage.StorageManager.Storage(Of TProperty)), storageSize, defaultValue)
            End If
        End Function

        ''' <summary>
        ''' If no container is set yet, UseGuidStorage returns False, so this gives a typed Storage
        ''' with the column default.
        ''' </summary>
        Protected Overrides Sub InitStorage()
            _columnStorage = CreateStorage(UseGuidStorage(), _defaultValue)
        End Sub

        ''' <summary>
        ''' The handler is recreated on each call. RemoveHandler can still find the earlier one
        ''' because delegates to the same method on the same instance compare equal.
        ''' </summary>
        Protected Overrides Sub ParentColumnChanged(ByVal oldParentColumn As Data.ModelColumn, ByVal newParentColumn As Data.ModelColumn)
            Dim handler As New PropertyChangedEventHandler(AddressOf OnParentColumnChanged)
            MyBase.ParentColumnChanged(oldParentColumn, newParentColumn)

            If oldParentColumn IsNot Nothing Then
                oldParentColumn.Container.RemoveHandler(handler, Nothing, oldParentColumn)
            End If
            If newParentColumn IsNot Nothing Then
                newParentColumn.Container.AddHandler(handler, Nothing, newParentColumn)
            End If

            ' The storage is recreated at the container's size and tied to the parent column,
            ' which must be a ModelColumn(Of TProperty) or Nothing. The primary-key column is then
            ' refreshed, because UseGuidStorage depends on whether this column has a parent.
            _columnStorage = Storage.StorageManager.Storage(Of TProperty).CreateStorage(DirectCast(_columnStorage, Storage.StorageManager.Storage(Of TProperty)), _container.GetStorageSize(), DirectCast(ParentColumn, ModelColumn(Of TProperty)), _defaultValue)
            _container._columns.PKeyColumn?.UpdateStorage()
        End Sub

        ''' <summary>
        ''' The sender is ignored. The container index on this column is used to find the rows whose
        ''' value equals the parent's new value, and each of those rows gets a change event carrying
        ''' the parent's old and new values.
        ''' </summary>
        Private Sub OnParentColumnChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
            With DirectCast(e, Data.ComponentModel.PropertyChangedEventArgs)
                Dim args As New Data.ComponentModel.Generic.PropertyChangedEventArgs(Of Object)(Me, .OldValue, .NewValue)
                For Each row As ModelRow In _container.IndexContainer.GetIndex(New Data.ModelColumn() {Me})(args.NewValue)
                    OnPropertyChanged(row, args)
                Next
            End With
        End Sub


        ''' <summary>
        ''' The storage is swapped only when its kind disagrees with what is needed. For example, if
        ''' the current storage is typed (False) and useGuid is True, False Xor True gives True and
        ''' the storage is rebuilt. When both sides match, Xor gives False and the storage is kept.
        ''' </summary>
        Protected Friend Overrides Sub UpdateStorage()
            Dim useGuid As Boolean = UseGuidStorage()
            If TypeOf _columnStorage Is Storage.StorageManager.GuidStorage Xor useGuid Then
                If _container Is Nothing Then
                    _columnStorage = CreateStorage(useGuid, _defaultValue)
                Else
                    _columnStorage = CreateStorage(useGuid, _columnStorage, _container.GetStorageSize(), _defaultValue)
                End If
            End If
        End Sub

        ''' <summary>
        ''' All four conditions must hold. With no container, _container?. yields Nothing, and
        ''' "Nothing Is Me" is False, so AndAlso stops before _container.LogicalParent is
        ''' dereferenced.
        ''' </summary>
        Private Function UseGuidStorage() As Boolean
            Return (_container?._columns.PKeyColumn Is Me) AndAlso (_parentColumn Is Nothing) AndAlso (GetType(TProperty) Is GetType(String)) AndAlso (_container.LogicalParent IsNot Nothing)
        End Function
#End Region
        Public Overrides ReadOnly Property PropertyType As System.Type
            Get
                Return GetType(TProperty)
            End Get
        End Property
        Public Overrides Function ToPropertyDescriptor() As System.ComponentModel.PropertyDescriptor
            Return New Data.ModelColumn.PropertyDescriptor(Of TProperty)(Me)
        End Function

    End Class


    Public Class ModelColumn(Of TOuterProperty, TInnerProperty)
        Inherits ModelColumn(Of TOuterProperty)

        Public Sub New(ByVal name As String, ByVal innerColumn As Data.ModelColumn, ByVal converter As Interfaces.IValueConverter(Of TInnerProperty, TOuterProperty), ByVal defaultValue As TOuterProperty, ByVal ParamArray filters() As ModelColumnFilter)
            Me.New(name, name, innerColumn, converter, defaultValue, filters)
        End Sub

        ''' <summary>
        ''' The handler delegate is kept in a field as well as being handed to the proxy, so a
        ''' strong reference lives as long as this column.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal displayName As String, ByVal innerColumn As Data.ModelColumn, ByVal converter As Interfaces.IValueConverter(Of TInnerProperty, TOuterProperty), ByVal defaultValue As TOuterProperty, ByVal ParamArray filters() As ModelColumnFilter)
            MyBase.New(name, displayName, defaultValue, filters)
            _innerColumn = innerColumn
            _converter = converter
            _familyPropertyChangedEventHandler = AddressOf OnFamilyPropertyChanged
            _weakEventHandlerProxy = New Common.WeakEventHandlerProxy(_familyPropertyChangedEventHandler, False)
            ' The observed columns are the inner column plus any columns the converter reports,
            ' with duplicates removed by the HashSet. For example, inner column A with a converter
            ' reporting A and B observes {A, B}.
            If TypeOf converter Is Interfaces.Generic.IEffectiveColumnProvider(Of TInnerProperty) Then
                With New HashSet(Of Data.ModelColumn) From {
                    innerColumn
                }
                    For Each col In DirectCast(converter, Interfaces.Generic.IEffectiveColumnProvider(Of TInnerProperty)).GetColumns()
                        .Add(col)
                    Next
                    _observedColumns = .ToArray()
                End With
            Else
                _observedColumns = New Data.ModelColumn() {
                    innerColumn
                }
            End If
            ' The base constructor has already called this overridden InitStorage while
            ' _innerColumn was still Nothing, which gave the shared empty storage. Calling it
            ' again here builds the real view storage.
            InitStorage()
        End Sub

        ''' <summary>
        ''' The copy shares the same inner column and converter instance as the original.
        ''' </summary>
        Public Overrides Function Copy() As Data.ModelColumn
            Dim col As New ModelColumn(Of TOuterProperty, TInnerProperty)(Name, DisplayName, _innerColumn, _converter, DefaultValue, Filters.Values) With {
                .IsPKey = IsPKey,
                .IsReadOnly = IsReadOnly
            }
            Me.ExtendedProperties.CopyTo(col.ExtendedProperties)
            Return col
        End Function

        Private ReadOnly _observedColumns As Data.ModelColumn()
        Private ReadOnly _weakEventHandlerProxy As Common.WeakEventHandlerProxy
        ''' <summary>
        ''' Family handlers are detached from the based-on table before the base dispose runs. With
        ''' no container, there is nothing to detach.
        ''' </summary>
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            Dim t As ModelTable = _container?.BasedOn()
            If t IsNot Nothing Then
                For i As Integer = 0 To _observedColumns.Length - 1
                    t.RemoveFamilyEventHandler(_weakEventHandlerProxy, _observedColumns(i))
                Next
            End If
            MyBase.Dispose(disposing)
        End Sub
        ''' <summary>
        ''' Extended properties not set on this column are inherited from the inner column.
        ''' </summary>
        Protected Overrides Function GetInheritedPropertiesContainer() As IExtendedPropertiesContainer
            Return _innerColumn
        End Function

#Region "Container"
        Public Overrides Property Container As ModelRowContainer
            Get
                Return _container
            End Get
            Set(ByVal value As ModelRowContainer)
                If _container Is Nothing Then
                    Dim t As ModelTable = If(value Is Nothing, Nothing, value.BasedOn())
                    _container = value
                    If t IsNot Nothing Then
                        For i As Integer = 0 To _observedColumns.Length - 1
                            t.AddFamilyEventHandler(_weakEventHandlerProxy, _observedColumns(i))
                        Next
                    End If
                End If
            End Set
        End Property
#End Region
#Region "ColumnIndex"
        Public Overrides Property ColumnIndex As Integer
            Get
                Return _columnIndex
            End Get
            Friend Set(ByVal value As Integer)
                _columnIndex = value
                If value = -1 Then
                    Dim t As ModelTable = _container?.BasedOn()
                    If t IsNot Nothing Then
                        For i As Integer = 0 To _observedColumns.Length - 1
                            t.RemoveFamilyEventHandler(_weakEventHandlerProxy, _observedColumns(i))
                        Next
                    End If

                    CleanUpPropertyChangedHandlers()
                    _container = Nothing
                    _columnStorage?.Resize(0, False)
                End If
            End Set
        End Property
#End Region
#Region "Converter"
        Private ReadOnly _converter As IValueConverter(Of TInnerProperty, TOuterProperty)
        Public ReadOnly Property Converter As IValueConverter(Of TInnerProperty, TOuterProperty)
            Get
                Return _converter
            End Get
        End Property

        Protected Overrides ReadOnly Property ConverterCore As IValueConverter
            Get
                Return _converter
            End Get
        End Property
#End Region
#Region "GetEffectiveColumn"
        ''' <summary>
        ''' A row from another container is first mapped onto the inner column's container. If the
        ''' converter reports effective columns, it picks one from the inner value. Otherwise the
        ''' inner column decides; if mapping gave Nothing, Nothing is passed to it.
        ''' </summary>
        Public Overrides Function GetEffectiveColumn(ByVal row As ModelRowBase) As Data.ModelColumn
            If (row IsNot Nothing) AndAlso (TypeOf _converter Is Interfaces.Generic.IEffectiveColumnProvider(Of TInnerProperty)) Then
                With DirectCast(_converter, Interfaces.Generic.IEffectiveColumnProvider(Of TInnerProperty))
                    If row.Container IsNot _innerColumn.Container Then
                        row = row.GetRow(_innerColumn)
                    End If
                    If row IsNot Nothing Then
                        Return .GetEffectiveColumn(CType(row(_innerColumn), TInnerProperty))
                    End If
                End With
            End If
            Return _innerColumn.GetEffectiveColumn(If((row Is Nothing) OrElse (row.Container Is _innerColumn.Container), row, row.GetRow(_innerColumn)))
        End Function
#End Region
#Region "Convert(Back)"
        ''' <summary>
        ''' The value is cast with CType to TInnerProperty, so a value that cannot convert throws
        ''' here rather than being passed on.
        ''' </summary>
        Public Overrides Function Convert(ByVal serviceProvider As IServiceProvider, ByVal value As Object) As Object
            If _converter Is Nothing Then
                Return MyBase.Convert(serviceProvider, value)
            Else
                Return _converter.Convert(serviceProvider, CType(value, TInnerProperty))
            End If
        End Function
        Public Overrides Function ConvertBack(ByVal serviceProvider As IServiceProvider, ByVal value As Object, ByVal currentValue As Object) As Object
            If _converter Is Nothing Then
                Return MyBase.ConvertBack(serviceProvider, value, currentValue)
            Else
                ' currentValue is the stored inner value, so the converter can build the new inner
                ' value from both it and the outer value.
                Return _converter.ConvertBack(serviceProvider, CType(value, TOuterProperty), CType(currentValue, TInnerProperty))
            End If
        End Function
#End Region
#Region "InitStorage"
        ''' <summary>
        ''' Nothing for _innerColumn happens only during the base constructor's call; it gets the
        ''' shared empty view storage.
        ''' </summary>
        Protected Overrides Sub InitStorage()
            If _innerColumn Is Nothing Then
                _columnStorage = Storage.StorageManager.ModelViewStorage(Of TOuterProperty)._emptyStorage
            Else
                _columnStorage = Storage.StorageManager.ModelViewStorage(Of TOuterProperty).CreateStorage(Of TInnerProperty)(Me)
            End If
        End Sub
#End Region
#Region "InnerColumn"
        Friend ReadOnly _innerColumn As Data.ModelColumn
        Public Overrides ReadOnly Property InnerColumn As Data.ModelColumn
            Get
                Return _innerColumn
            End Get
        End Property
        ''' <summary>
        ''' Whether this is a base column, and likewise IsMULColumn, is taken straight from the
        ''' inner column, however deep the wrapping goes.
        ''' </summary>
        Public Overrides ReadOnly Property IsBaseColumn As Boolean
            Get
                Return _innerColumn.IsBaseColumn
            End Get
        End Property
#End Region
        Public Overrides ReadOnly Property IsMULColumn As Boolean
            Get
                Return _innerColumn.IsMULColumn
            End Get
        End Property
#Region "OnFamilyPropertyChanged"
        Private ReadOnly _familyPropertyChangedEventHandler As PropertyChangedEventHandler

        ''' <summary>
        ''' Senders that are not rows of this container are ignored. A change on the inner column
        ''' has its old and new values converted, with the row as the service provider. A change on
        ''' a converter-reported column has no old value, and its new value is read again through
        ''' row(Me).
        ''' </summary>
        Private Sub OnFamilyPropertyChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
            Dim i As Integer = _container._rows.IndexOf(sender)
            If i <> -1 Then
                Dim row As ModelRowBase = _container._rows(i)
                Dim args As Data.ComponentModel.PropertyChangedEventArgs
                With DirectCast(e, Data.ComponentModel.PropertyChangedEventArgs)
                    If .Column Is _innerColumn Then
                        args = New Data.ComponentModel.Generic.PropertyChangedEventArgs(Of TOuterProperty)(Me, CType(Convert(row, .OldValue), TOuterProperty), CType(Convert(row, .NewValue), TOuterProperty))
                    Else
                        args = New Data.ComponentModel.Generic.PropertyChangedEventArgs(Of TOuterProperty)(Me, Nothing, CType(row(Me), TOuterProperty))
                    End If
                    OnPropertyChanged(row, args)
                End With
            End If
        End Sub
#End Region
    End Class

End Namespace
