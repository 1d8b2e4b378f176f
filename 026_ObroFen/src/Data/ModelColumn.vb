' Defines the abstract column of a ModelRowContainer: its name and display name, filters, value
' storage, a lazily built trie of extended properties, a lazily registered object identifier, and
' links to parent and child columns. A column attaches to one container at a time; the Container
' setter takes the first value, and setting ColumnIndex to -1 detaches the column and empties its
' storage. Setting ParentColumn moves the column between parents' foreign-key sets under a lock on
' each set. MUL variants of a base column share one MULColumnCollection owned by the base column,
' and that collection links each variant's storage into the base column's storage. The nested
' PropertyDescriptor types expose a column to System.ComponentModel binding, reading and writing
' values only on rows of the column's own container.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports System.Text.RegularExpressions
Imports System.Threading
Imports ObroFen.Collections
Imports ObroFen.Collections.Generic
Imports ObroFen.Common
Imports ObroFen.Data.ComponentModel.Generic
Imports ObroFen.Interfaces

Namespace Data

	Partial Public MustInherit Class ModelColumn
		Inherits ModelRowContainerBase.ModelRowContainerBaseService
		Implements IObjectIdentifierSupport

		''' <summary>
		''' Not read-only: the MUL renaming in MULColumnName and CreateMULColumn rewrite it after
		''' construction.
		''' </summary>
		Friend _name As String
		Protected ReadOnly _displayName As String
		''' <summary>
		''' Written once by the Container setter and cleared when ColumnIndex is set to -1, which
		''' lets the column be attached again.
		''' </summary>
		Friend Shadows _container As ModelRowContainer

		''' <summary>
		''' Replaced by the result of AppendMULCapability when the first MUL variant is added, and
		''' resized to zero on detach.
		''' </summary>
		Friend _columnStorage As IModelColumnStorage

		''' <summary>
		''' -1 means the column is not placed in a container; the ColumnIndex setter treats a return
		''' to -1 as detaching.
		''' </summary>
		Friend _columnIndex As Integer = -1

		Public ReadOnly Property Filters As New Collections.ModelColumnFilterCollection(Me)

		''' <summary>
		''' Holds the child columns whose ParentColumn is this column. The set itself is the lock
		''' object used by ParentColumn and EnterForeignKeyConstraints.
		''' </summary>
		Private _foreignKeyConstraints As New HashSet(Of ModelColumn)

		Protected _extendedPropertiesStorage As Trie(Of Object, Object)
		Private _weakReferenceKey As Global.ObroFen.Common.Generic.WeakReference(Of IObjectIdentifierSupport)
		Private _columnIdentifier As String
		Private _isPKey As Boolean = False
		''' <summary>
		''' One instance is shared by the base column and all of its variants; its Owner is the base
		''' column.
		''' </summary>
		Private _mulColumns As MULColumnCollection
		Private _mulId As String
		Private _IsReadOnly As Boolean = False
		Friend _parentColumn As ModelColumn = Nothing

		''' <summary>
		''' FullName tests whether the first match equals the whole name, so "UnitPrice" matches
		''' fully, while for "Unit Price" the match is only "Unit" and the name gets bracketed.
		''' </summary>
		Private Shared ReadOnly _fullNameRegEx As New Regex("[A-Z¤¶][A-Z0-9¤¶]*", RegexOptions.IgnoreCase)

		''' <summary>
		''' The display name defaults to the name.
		''' </summary>
		Protected Sub New(name As String, ParamArray filters() As ModelColumnFilter)
			Me.New(name, name, filters)
		End Sub

		Protected Sub New(name As String, displayName As String, ParamArray filters() As ModelColumnFilter)
			_name = name
			_displayName = displayName
			' An explicit Nothing for the ParamArray is accepted and adds no filters.
			If filters IsNot Nothing Then
				For Each filter As ModelColumnFilter In filters
					Me.Filters.Add(filter)
				Next
			End If
		End Sub

		<MethodImpl(MethodImplOptions.AggressiveInlining)>
		Private Function CreateMULColumn(name As String, mulId As String) As ModelColumn
			' The copy joins this column's MUL collection under the new name and is appended to
			' the container's columns, so _container must already be set; the only caller, the
			' MULColumnName setter, checks this first.
			Dim result = Copy()
			result._mulColumns = _mulColumns
			result._mulId = mulId
			result._name = name
			_container._columns.Add(result)
			Return result
		End Function

		Protected Friend Overrides Function GetLogicalRemovedTrieIndex(ensureIndex As Boolean) As Integer
			' The key for the removed state is derived from the hash so that it differs from the
			' properties key; for a hash of 5, Not 5 is -6 and the key is -7. The ensureIndex flag
			' selects IndexOf over TryIndexOf.
			Dim trieIndex = (Not GetHashCode()) - 1
			Dim dataTrie = GetPropertiesStorage()
			If ensureIndex Then
				Return dataTrie.IndexOf(-1, Me, trieIndex)
			End If
			Return dataTrie.TryIndexOf(-1, Me, trieIndex)
		End Function

		Protected Friend Overrides Function GetPropertiesTrieIndex(ensureIndex As Boolean) As Integer
			Dim trieIndex = GetHashCode()
			Dim dataTrie = GetPropertiesStorage()
			If ensureIndex Then
				Return dataTrie.IndexOf(-1, Me, trieIndex)
			End If
			Return dataTrie.TryIndexOf(-1, Me, trieIndex)
		End Function

		Protected Overrides Function GetPropertiesStorage() As Trie(Of Object, Object)
			' The trie is created on first use, so columns without extended properties allocate
			' none.
			If _extendedPropertiesStorage Is Nothing Then
				_extendedPropertiesStorage = New Trie(Of Object, Object)
			End If
			Return _extendedPropertiesStorage
		End Function

		Public ReadOnly Property ObjectIdentifier As String Implements IObjectIdentifierSupport.ObjectIdentifier
			Get
				' For Nothing, VB's = "" is also true, so the GUID, the weak reference and the
				' registration are all created on the first read only.
				If _columnIdentifier = "" Then
					_columnIdentifier = Guid.NewGuid.ToString
					_weakReferenceKey = New Global.ObroFen.Common.Generic.WeakReference(Of IObjectIdentifierSupport)(Me)
					Instances.Register(Me)
				End If
				Return _columnIdentifier
			End Get
		End Property

		Private ReadOnly Property IObjectIdentifierSupport_WeakReferenceKey As Global.ObroFen.Common.Generic.WeakReference(Of IObjectIdentifierSupport) Implements IObjectIdentifierSupport.WeakReferenceKey
			Get
				Return _weakReferenceKey
			End Get
		End Property

		Protected Overrides Sub Dispose(disposing As Boolean)
			If Not _isDisposed Then
				If disposing Then
					' Assigning through the property also removes this column from the former
					' parent's foreign-key set.
					If _parentColumn IsNot Nothing Then ParentColumn = Nothing
					' Only columns whose identifier was ever read were registered, so only those
					' are unregistered.
					If Not String.IsNullOrEmpty(_columnIdentifier) Then
						Instances.UnRegister(Me)
					End If
				End If
			End If
			MyBase.Dispose(disposing)
		End Sub

		''' <summary>
		''' Lets filters be written as column + value, or column + function for a computed value.
		''' </summary>
		Public Shared Operator +(column As ModelColumn, value As Object) As ModelColumnFilter
			Return New ModelColumnFilter(column, value)
		End Operator

		Public Shared Operator +(column As ModelColumn, value As Func(Of Object, Object)) As ModelColumnFilter
			Return New ModelColumnFilter(column, value)
		End Operator

		''' <summary>
		''' Called when a primary-key column joins a container or is detached from one.
		''' </summary>
		Protected Friend Overridable Sub UpdateStorage()
		End Sub

		Public ReadOnly Property BasedOn As ModelColumn
			Get
				Return If(InnerColumn, Me)
			End Get
		End Property

		Friend Sub BroadcastPropertyChanged(Of TProperty)(e As BroadcastPropertyChangedEventArgs(Of TProperty))
			OnPropertyChanged(Of TProperty)(e)
		End Sub

		Public Overridable Property ColumnIndex As Integer
			Get
				Return _columnIndex
			End Get
			Friend Set(value As Integer)
				_columnIndex = value
				' Detaching removes the handlers, frees the container slot so the Container setter
				' works again, and shrinks the storage to zero rows.
				If value = -1 Then
					CleanUpPropertyChangedHandlers()
					_container = Nothing
					If _columnStorage IsNot Nothing Then _columnStorage.Resize(0, False)
					If IsPKey Then UpdateStorage()
				End If
			End Set
		End Property

		Public Overridable Property Container As ModelRowContainer
			Get
				Return _container
			End Get
			Set(value As ModelRowContainer)
				' Later assignments are ignored until ColumnIndex is set to -1, so a column cannot
				' be moved directly between containers.
				If _container Is Nothing Then
					_container = value
					If value?._columns.PKeyColumn Is Me Then UpdateStorage()
				End If
			End Set
		End Property

		Public ReadOnly Property DefaultValue As Object
			Get
				Return DefaultCore
			End Get
		End Property

		Public ReadOnly Property DisplayName As String
			Get
				Return _displayName
			End Get
		End Property

		''' <summary>
		''' Takes the same monitor that ParentColumn uses with SyncLock. Call
		''' ExitForeignKeyConstraints only when lockTaken came back True.
		''' </summary>
		Public Sub EnterForeignKeyConstraints(ByRef lockTaken As Boolean)
			Monitor.Enter(_foreignKeyConstraints, lockTaken)
		End Sub

		Public Sub ExitForeignKeyConstraints()
			Monitor.Exit(_foreignKeyConstraints)
		End Sub

		Public ReadOnly Property ExtendedProperties As ExtendedPropertiesCollection
			Get
				' A new wrapper is built on every read.
				Return New ExtendedPropertiesCollection(Me)
			End Get
		End Property

		''' <summary>
		''' Returns the collection of all ModelColumns that have the current ModelColumn as the parent
		''' and therefore have this current ModelColumn as the Foreign Key.
		''' </summary>
		Public ReadOnly Iterator Property ForeignKeyConstraints As IEnumerable(Of ModelColumn)
			Get
				' The live set is read lazily with no lock of its own; holding
				' EnterForeignKeyConstraints while enumerating keeps it consistent with
				' ParentColumn's locked updates.
				For Each fk In _foreignKeyConstraints
					Yield fk
				Next
			End Get
		End Property

		Public Overridable ReadOnly Property FullName As String
			Get
				If _name = "" OrElse _fullNameRegEx.Match(_name).Value = _name Then
					' With a container named "Orders", "Price" gives "Orders.Price"; "a]b" fails
					' the match and gives "Orders.[a\]b]".
					Return String.Concat(If(_container Is Nothing, "", String.Concat(_container.Name, ".")), _name)
				Else
					Return String.Concat(If(_container Is Nothing, "[", String.Concat(_container.Name, ".[")), _name.Replace("]", "\]"), "]")
				End If
			End Get
		End Property

		Public Overridable Function GetEffectiveColumn(row As ModelRowBase) As ModelColumn
			Return Me
		End Function

		Public Overridable ReadOnly Property InnerColumn As ModelColumn
			Get
				Return Nothing
			End Get
		End Property

		Public Overridable Sub InitRow(row As ModelRowBase, value As Object)
			' Writes through the row indexer, so derived columns can override this when direct
			' assignment does not apply.
			row(Me) = value
		End Sub

		Public Overridable ReadOnly Property InitRowSupported As Boolean
			Get
				Return True
			End Get
		End Property

		Public Overridable Property IsPKey As Boolean
			Get
				' A flag set on a non-String column never makes it a key; the setter is ignored
				' once a container is assigned.
				Return _isPKey AndAlso PropertyType Is GetType(String)
			End Get
			Set(value As Boolean)
				If _container Is Nothing Then _isPKey = value
			End Set
		End Property

		Public Overridable ReadOnly Property IsBaseColumn As Boolean
			Get
				' Only the base column is both a MUL column and the owner; its variants are MUL
				' columns but not base columns.
				Return _mulColumns IsNot Nothing AndAlso _mulColumns.Owner Is Me
			End Get
		End Property

		Public Overridable ReadOnly Property IsMULColumn As Boolean
			Get
				Return _mulColumns IsNot Nothing
			End Get
		End Property

		Public Overridable Property IsReadOnly As Boolean
			Get
				Return _IsReadOnly
			End Get
			Set(value As Boolean)
				_IsReadOnly = value
			End Set
		End Property

		Public ReadOnly Property MULBaseColumn As ModelColumn
			Get
				Return If(_mulColumns?.Owner, Me)
			End Get
		End Property

		Default Public ReadOnly Property MULColumn(mulId As String) As ModelColumn
			Get
				' A missing id, or a column with no variants, falls back to this column.
				Return If(_mulColumns?(mulId), Me)
			End Get
		End Property

		Public Property MULColumnName(mulId As String) As String
			Get
				Dim c = If(_mulColumns IsNot Nothing, _mulColumns(mulId), Nothing)
				Return If(c IsNot Nothing, c._name, _name)
			End Get
			Set(value As String)
				' The value is the new column name for the variant mulId; vc is whichever existing
				' column already has that name.
				If _container Is Nothing OrElse String.IsNullOrEmpty(mulId) Then Return
				Dim vc = _container._columns(value) ' value column (the column to be renamed)
				Dim mc = If(_mulColumns Is Nothing, Nothing, _mulColumns(mulId)) ' mul column. Will be created if does not exist
				' The first variant turns this column into the base and wraps its storage for MUL
				' use.
				If _mulColumns Is Nothing Then
					_mulColumns = New MULColumnCollection(Me)
					_columnStorage = _columnStorage.AppendMULCapability(Me)
				End If
				' scenarios:
				' 1. MC does not exist:
				' 1.1. VC does not exist              => create new column with VC.Name
				' 1.2. VC exists but is already used  => remove VC and associate it with existing VC
				' 2. MC exists:
				' 2.1 VC does not exist               => rename MC to value
				' 2.2 VC exists but is already used   => remove VC and associate it with existing VC
				If mc Is Nothing Then ' 1.
					If vc Is Nothing Then
						vc = CreateMULColumn(value, mulId)
					Else
						If Not String.IsNullOrEmpty(vc._mulId) Then
							' 1.2
							_mulColumns.Remove(vc._mulId)
						End If
						vc._mulId = mulId
					End If
					' The assignment goes through MULColumnCollection.Item, which stores vc only
					' if the base storage accepts vc's storage.
					_mulColumns(mulId) = vc
					Return
				ElseIf vc Is mc Then ' 2.2 VC is already included in collection
					Return
				ElseIf vc Is Me Then
					If Not String.IsNullOrEmpty(_mulId) Then
						_mulColumns.Remove(_mulId)
					End If
					_container.Columns.Remove(mc)
					_mulId = mulId
					_mulColumns(mulId) = Me
					Return
				ElseIf mc Is Me Then
					If vc Is Nothing Then
						vc = CreateMULColumn(value, mulId)
					Else
						If Not String.IsNullOrEmpty(vc._mulId) Then
							_mulColumns.Remove(vc._mulId)
						End If
						vc._mulId = mulId
					End If
					_mulId = Nothing
					_mulColumns(mulId) = vc
					Return
				ElseIf vc Is Nothing Then ' 2.1. mc is being renamed to value
					mc._name = value
					_container.Columns.UpdateColumn(mc)
					Return
				ElseIf Not String.IsNullOrEmpty(vc._mulId) Then
					_mulColumns.Remove(vc._mulId)
				End If
				' The remaining case is that vc exists and is neither mc nor this column, so mc is
				' dropped and vc takes its id.
				_container.Columns.Remove(mc)
				vc._mulId = mulId
				_mulColumns(mulId) = vc
			End Set
		End Property

		Public ReadOnly Property MULId As String
			Get
				Return _mulId
			End Get
		End Property

		Public ReadOnly Property Name As String
			Get
				Return _name
			End Get
		End Property

		Public Property ParentColumn As ModelColumn
			Get
				Return _parentColumn
			End Get
			Set(value As ModelColumn)
				' Assigning the current parent again does nothing. Otherwise the column leaves the
				' old parent's set and joins the new one, each under that parent's lock, and then
				' the hook gets both values.
				If _parentColumn IsNot value Then
					Dim oldParentColumn = _parentColumn
					If _parentColumn IsNot Nothing Then
						SyncLock _parentColumn._foreignKeyConstraints
							_parentColumn._foreignKeyConstraints.Remove(Me)
						End SyncLock
					End If
					_parentColumn = value
					If value IsNot Nothing Then
						SyncLock value._foreignKeyConstraints
							value._foreignKeyConstraints.Add(Me)
						End SyncLock
					End If
					ParentColumnChanged(oldParentColumn, value)
				End If
			End Set
		End Property

		Protected Overridable Sub ParentColumnChanged(oldParentColumn As ModelColumn, newParentColumn As ModelColumn)
		End Sub

		''' <summary>
		''' Returns the root <see cref="InnerColumn"/> for this calculated column or this <see cref="ModelColumn"/> if this is not a calculated column
		''' </summary>
		Public ReadOnly Property Root As ModelColumn
			Get
				Dim Column = InnerColumn
				' Recurses through InnerColumn until a column has none; BasedOn goes only one
				' level down.
				Return If(Column Is Nothing, Me, Column.Root)
			End Get
		End Property

		Public Overrides Function ToString() As String
			' Falls back to "Nothing" when DefaultCore is Nothing.
			Return CStr("ModelColumn[" & PropertyType.FullName & "; DisplayName=" & DisplayName & "; IsPKey=" & CStr(IsPKey) & "; DefaultValue=" & If(DefaultCore Is Nothing, "Nothing", DefaultCore) & "]")
		End Function

		Private Class MULColumnCollection
			Inherits AllowNullDictionary(Of String, ModelColumn)

			Public ReadOnly Property Owner As ModelColumn

			Public Sub New(owner As ModelColumn)
				' Ids compare ordinally, ignoring case, so "EN" and "en" address the same variant.
				MyBase.New(StringComparer.OrdinalIgnoreCase)
				Me.Owner = owner
			End Sub

			Default Public Overloads Overrides Property Item(key As String) As ModelColumn
				Get
					Return MyBase.Item(key)
				End Get
				Set(value As ModelColumn)
					' Nothing is ignored, and a column whose storage the owner's storage refuses
					' is not stored.
					If value IsNot Nothing AndAlso Owner._columnStorage.SetMULStorage(key, value._columnStorage) Then
						MyBase.Item(key) = value
					End If
				End Set
			End Property

			Public Overrides Function Remove(key As String) As Boolean
				If MyBase.Remove(key) Then
					' The storage link is cleared only when the key was present.
					Owner._columnStorage.SetMULStorage(key, Nothing)
					Return True
				End If
				Return False
			End Function
		End Class

		Public MustInherit Class PropertyDescriptor
			Inherits Global.System.ComponentModel.PropertyDescriptor

			Protected ReadOnly _column As ModelColumn

			Protected Sub New(column As ModelColumn)
				' The descriptor name is fixed from the column name at construction and does not
				' follow later renames.
				MyBase.New(column.Name, New Attribute() {})
				_column = column
			End Sub

			Public ReadOnly Property Column As ModelColumn
				Get
					Return _column
				End Get
			End Property
		End Class

		Public Class PropertyDescriptor(Of TComponentType)
			Inherits ModelColumn.PropertyDescriptor

			Public Sub New(column As ModelColumn)
				MyBase.New(column)
			End Sub

			''' <summary>
			''' Returns whether resetting an object changes its value.
			''' </summary>
			Public Overrides Function CanResetValue(component As Object) As Boolean
				Return True
			End Function

			''' <summary>
			''' Gets the type of the component this property is bound to.
			''' </summary>
			Public Overrides ReadOnly Property ComponentType As Type
				Get
					Return GetType(TComponentType)
				End Get
			End Property

			Public Overrides ReadOnly Property DisplayName As String
				Get
					Return Column.DisplayName
				End Get
			End Property

			''' <summary>
			''' Gets the current value of the property on a component.
			''' </summary>
			Public Overrides Function GetValue(component As Object) As Object
				' Non-row components and rows from another container give the column default
				' instead of a value.
				If TypeOf component Is ModelRowBase Then
					Dim r = CType(component, ModelRowBase)
					If r.Container Is Column._container Then
						Return r(Column)
					End If
				End If
				Return Column.DefaultValue
			End Function

			''' <summary>
			''' Gets a value indicating whether this property is read-only.
			''' </summary>
			Public Overrides ReadOnly Property IsReadOnly As Boolean
				Get
					Return Column.IsReadOnly
				End Get
			End Property

			''' <summary>
			''' Gets the type of the property.
			''' </summary>
			Public Overrides ReadOnly Property PropertyType As Type
				Get
					Return Column.PropertyType
				End Get
			End Property

			''' <summary>
			''' Resets the value for this property of the component to the default value.
			''' </summary>
			Public Overrides Sub ResetValue(component As Object)
				If TypeOf component Is ModelRowBase Then
					Dim r = CType(component, ModelRowBase)
					If r.Container Is Column._container Then
						' Added and Detached rows return to the default, and Modified rows return
						' to their original version; rows in any other state are left unchanged.
						Select Case r.State
							Case DataRowState.Added, DataRowState.Detached
								r(Column) = Column.DefaultCore
							Case DataRowState.Modified
								r(Column) = r(Column, DataRowVersion.Original)
						End Select
					End If
				End If
			End Sub

			''' <summary>
			''' Sets the value of the component to a different value.
			''' </summary>
			Public Overrides Sub SetValue(component As Object, value As Object)
				' Components that are not rows of this container are ignored without an error.
				If TypeOf component Is ModelRowBase Then
					Dim r = CType(component, ModelRowBase)
					If r.Container Is Column._container Then
						r(Column) = value
					End If
				End If
			End Sub

			''' <summary>
			''' Gets a value indicating whether the value of this property needs to be persisted.
			''' </summary>
			''' <returns>
			''' true if the property should be persisted; otherwise, false.
			''' </returns>
			''' <param name="component">An object to be tested for persistence. </param>
			Public Overrides Function ShouldSerializeValue(component As Object) As Boolean
				Return True
			End Function

		End Class

	End Class

End Namespace
