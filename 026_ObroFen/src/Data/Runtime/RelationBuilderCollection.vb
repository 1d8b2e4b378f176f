' Indexes RelationBuilder objects by DataColumn so that a ModelColumn created later for a column
' reaches every relation that uses it. Add registers each builder under its child and parent
' column. The Column setter then pushes the model column to all of them, and every public member
' locks the same object.
Imports PatConstants
Imports ObroFen.Data.Collections

Namespace Data.Runtime
Partial Public Class RelationBuilderCollection
	Private _builderLists As New Dictionary(Of DataColumn, List(Of RelationBuilder))
	Private _syncObject As New Object


	Public Sub New(relations As ModelRelationCollection)
		_relations = relations
	End Sub

	''' <summary>
	''' Accepts only relations with a single child column and a non-empty name, and returns False
	''' for the rest. For such a relation, the builder is listed under the first child column and
	''' the first parent column.
	''' </summary>
	Public Function Add(relation As DataRelation) As Boolean
		If Not relation Is Nothing _
			AndAlso relation.ChildColumns.Length = 1 _
			AndAlso relation.RelationName <> "" Then
			SyncLock _syncObject
				Dim builder As New RelationBuilder(_relations, relation)
				BuilderList(CType(relation.ChildColumns.GetValue(0), DataColumn)).Add(builder)
				BuilderList(CType(relation.ParentColumns.GetValue(0), DataColumn)).Add(builder)

				Return True
			End SyncLock
		End If
		Return False
	End Function

	''' <summary>
	''' Creates an empty list for an unseen column. It does not lock, so it is called only from
	''' inside Add's lock.
	''' </summary>
	Private ReadOnly Property BuilderList(column As DataColumn) As List(Of RelationBuilder)
		Get
			If _builderLists.ContainsKey(column) Then
				Return _builderLists(Column)
			Else
				Dim result As New List(Of RelationBuilder)
				_builderLists.Add(Column, result)
				Return result
			End If
		End Get
	End Property

	Public Property Column(key As DataColumn) As ModelColumn
		Get
			SyncLock _syncObject
				' Reads from the first builder registered for the key. An unknown key falls
				' through and returns Nothing.
				If _builderLists.ContainsKey(key) Then Return _builderLists(key)(0)(key)
			End SyncLock
		End Get
		Set(value As ModelColumn)
			SyncLock _syncObject
				If _builderLists.ContainsKey(key) Then
					For Each builder As RelationBuilder In _builderLists(key)
						builder(key) = value
					Next
				End If
			End SyncLock
		End Set
	End Property

	Public ReadOnly Property Contains(column As DataColumn) As Boolean
		Get
			SyncLock _syncObject
				Return column IsNot Nothing AndAlso _builderLists.ContainsKey(column)
			End SyncLock
		End Get
	End Property

End Class
End Namespace
