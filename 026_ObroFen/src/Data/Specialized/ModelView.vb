' Provides a base view over a ModelTable, or over a parent row's relation, that ties each view to
' a shared StatusView and converts DataSets on the way in and out through ModelDocument. The
' constructors turn off base column population because InitClass first resolves the StatusView,
' then creates the columns, and only then runs the base initialisation. Property descriptors merge
' view columns with row-type properties and are cached per row type.
Imports System.ComponentModel
Imports System.Diagnostics.CodeAnalysis
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Interfaces

Namespace Data.Specialized

	Public MustInherit Class ModelView : Inherits ObroFen.Data.ModelView : Implements IStatusViewProvider

		Protected Sub New(name As String, table As ModelTable)

			' Both constructors pass populateColumns False, since InitClass creates the columns
			' itself through CreateColumns.
			MyBase.New(name, table, populateColumns:=False, rowStateFilter:=DataViewRowState.CurrentRows)
		End Sub

		Protected Sub New(name As String, parentRow As ModelRowBase, relation As ModelRelation)

			MyBase.New(name, parentRow, relation, populateColumns:=False, rowState:=DataViewRowState.CurrentRows)
		End Sub

		Protected Overrides Sub InitClass(populateColumns As Boolean, rowState As DataViewRowState)

			' initialisiere immer zuerst die StatusView, da andere Views wie ColumnView 
			' in deren InitClass auf Document.StatusView zugreifen
			If TypeOf Me Is StatusView Then
				_statusView = DirectCast(CObj(Me), StatusView)
			ElseIf TypeOf (LogicalParent) Is IStatusViewProvider Then
				_statusView = DirectCast(LogicalParent, IStatusViewProvider).StatusView
			Else
				' Otherwise a new StatusView is built from Document, which is Nothing when
				' LogicalParent is not a ModelTable.
				_statusView = New StatusView(Document)
			End If
			Me.CreateColumns
			MyBase.InitClass(False, rowState)
		End Sub

		Public Overrides Function GetItemProperties(listAccessors() As PropertyDescriptor) As PropertyDescriptorCollection

			Return GetItemProperties(RowType)
		End Function

		Friend Overrides Function GetItemProperties(rowType As Type) As PropertyDescriptorCollection

			' The lock makes the cache lookup, the build and the store atomic, so concurrent
			' callers for one row type get the same collection.
			SyncLock _getItemPropertiesResults
				Dim result As PropertyDescriptorCollection = Nothing
				If _getItemPropertiesResults.TryGetValue(rowType, result) Then Return result
				Dim nColumns As Integer = _columns.Count
				Dim rowProperties As PropertyDescriptorCollection = TypeDescriptor.GetProperties(rowType)
				Dim alle As New Dictionary(Of String, PropertyDescriptor)(nColumns + rowProperties.Count, StringComparer.OrdinalIgnoreCase)
				' Columns are written backwards, so with duplicate names (case-insensitive) the
				' lowest index wins. Row-type properties are written afterwards and replace any
				' column with the same name, e.g. a row property "name" replaces column "Name".
				For i As Integer = nColumns - 1 To 0 Step -1
					Dim pd As PropertyDescriptor = _columns(i).ToPropertyDescriptor
					alle(pd.Name) = pd
				Next
				For Each pd As PropertyDescriptor In rowProperties : alle(pd.Name) = pd : Next
				result = New PropertyDescriptorCollection(alle.Values.ToArray())
				_getItemPropertiesResults(rowType) = result
				Return result
			End SyncLock
		End Function

		Protected Overrides Function DataSetConvert(result As DataSet) As DataSet

			' The structure check runs only when CheckStructureDefault is set; the conversion
			' itself always runs.
			If ModelDocument.CheckStructureDefault Then ModelDocument.CheckStructure(result, Me.Table)
			Return ModelDocument.DataSetConvert(result, Me.Table.Name)
		End Function

		Private Function DataSetConvertBack(result As DataSet) As DataSet

			Return ModelDocument.DataSetConvertBack(result, Me.Table.Name)
		End Function

		Protected Overrides Sub AddLoadedHandler(loadable As ILoadable)

			MyBase.AddLoadedHandler(loadable)
			' Beyond the given loadable, each TkUsrStatic child table of the logical parent also
			' gets the loaded handler.
			If (_logicalParent Is Nothing) Then Return
			For Each childTable As ModelTable In _logicalParent.Children
				If (childTable.TableKind = enumTableKind.TkUsrStatic) Then MyBase.AddLoadedHandler(childTable)
			Next
		End Sub

		Public Overrides Sub CreateDefaultDetailViews()

			If _logicalParent IsNot Nothing Then
				Dim relations As ModelRelation() = _logicalParent.NestedChildRelations
				' Keeps the names of relations whose child is a ModelTable with at least one row
				' and of kind TkProtocol or TkUsrDynamic.
				Dim result As String() = (From relation As ModelRelation In relations
										  Let mtChild = TryCast(relation.ChildTable, ModelTable)
										  Where mtChild IsNot Nothing AndAlso mtChild._rows.Count <> 0 AndAlso (mtChild.TableKind = enumTableKind.TkProtocol OrElse mtChild.TableKind = enumTableKind.TkUsrDynamic)
										  Select relation.Name).ToArray()
				' default DetailViews erst nach Loading erzeugen!
				AddDefaultDetailViewsCreatedHandler(result)
			End If
			' The base call runs whether or not there is a logical parent.
			MyBase.CreateDefaultDetailViews()
		End Sub

		Public ReadOnly Property Document() As ModelDocument
			Get
				Return Table?.Document
			End Get
		End Property

		Protected Overrides Function GetDefaultKeyColumnNames() As String()

			Dim t = Table : If t Is Nothing Then Return MyBase.GetDefaultKeyColumnNames
			' For a table named "Order" this yields "Order_PKEY", "Order_ID" and
			' "Order_¤RowIdentifier", followed by the base defaults.
			Dim result As New List(Of String)() From {String.Concat(t.Name, "_PKEY"), String.Concat(t.Name, "_ID"), String.Concat(t.Name, "_¤RowIdentifier")}
			result.AddRange(MyBase.GetDefaultKeyColumnNames)
			Return result.ToArray()
		End Function

		Protected Overrides Function IsToDataSetChildView(childView As ObroFen.Data.ModelView) As Boolean

			' Only child views of this specialized type are included in the DataSet export.
			Return TypeOf childView Is ModelView AndAlso MyBase.IsToDataSetChildView(childView)
		End Function

		Private _statusView As StatusView
		Public ReadOnly Property StatusView As StatusView Implements IStatusViewProvider.StatusView
			Get
				Return _statusView
			End Get
		End Property

		Public ReadOnly Property Table() As ModelTable
			Get
				Return TryCast(LogicalParent, ModelTable)
			End Get
		End Property

		Public Overrides Function ToDataSet() As DataSet

			' The base result is converted back using this view's table name.
			Return DataSetConvertBack(MyBase.ToDataSet)
		End Function

		Public Overrides Function ToDataSet(converter As ModelRowContainer.ToDataTableConverter) As DataSet

			Return DataSetConvertBack(MyBase.ToDataSet(converter))
		End Function
	End Class
End Namespace
