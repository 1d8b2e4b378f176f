Imports ObroFen.Data.Collections
Imports ObroFen.Data.DataSource

Namespace Data.Runtime

Partial Public Class TableBuilder
	''' <summary>
	''' The model table this builder fills.
	''' </summary>
	Private ReadOnly _result As Data.ModelTable
	Private ReadOnly _tableFactory As Func(Of DataTable, Data.ModelTable, Data.ModelTable)
	Private ReadOnly _columnFactory As Func(Of DataColumn, Boolean, ModelColumn)
End Class

Partial Public Class JsonTableBuilder
	Private ReadOnly _result As Data.ModelTable
	Private ReadOnly _tableFactory As Func(Of JSONProvider.Table, Data.ModelTable, Data.ModelTable)
	Private ReadOnly _columnFactory As Func(Of JSONProvider.Column, Boolean, ModelColumn)
End Class

Partial Public Class RelationBuilder
	''' <summary>
	''' The model columns bound so far to the relation's child and parent column.
	''' </summary>
	Private ReadOnly _columns As Dictionary(Of DataColumn, ModelColumn)
	Private ReadOnly _relations As ModelRelationCollection
End Class

Partial Public Class RelationBuilderCollection
	Private ReadOnly _relations As ModelRelationCollection
End Class

End Namespace
