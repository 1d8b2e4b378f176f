' Wraps a DocumentDataSet as the data of a Document, built from a context plus either an explicit
' id or one read from the data set's main table.
Imports MELVANIA.IO.Interfaces

Public Class DataDocument
	Inherits Document
	Implements IDataDocument

	Public Sub New(ByVal context As String)
		MyBase.New(context)
	End Sub

	Public Sub New(ByVal context As String, ByVal id As String)
		MyBase.New(context, id)
	End Sub

	Public Sub New(ByVal context As String, ByVal id As String, ByVal data As DocumentDataSet)
		Me.New(context, id)
		_Data = data
	End Sub

	Public Sub New(ByVal context As String, ByVal data As DocumentDataSet)
		MyBase.New(context)
		_Data = data
		' The id is the first main-table row's value in MainTableIdColumn; a missing data set,
		' main table or row leaves Id as Nothing.
		Id = CStr(data?.MainTable?.AsEnumerable().FirstOrDefault()?.Item(data.MainTableIdColumn))
	End Sub
	Private _Data As DocumentDataSet
	Public ReadOnly Property Data As DocumentDataSet Implements IDataDocument.Data
		Get
			Return _Data
		End Get
	End Property
End Class
