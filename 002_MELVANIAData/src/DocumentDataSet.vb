' A DataSet that also records which table is the main one and which of its columns holds the id.
' DataDocument reads both to derive its Id, and MainTable and MainRow look up that table by name.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Public Class DocumentDataSet
	Inherits DataSet

	Public Sub New()
		MyBase.New()
	End Sub

	Public Sub New(ByVal dataSetName As String)
		MyBase.New(dataSetName)
	End Sub

	Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext)
		MyBase.New(info, context)
	End Sub

	Protected Sub New(ByVal info As SerializationInfo, ByVal context As StreamingContext, ByVal ConstructSchema As Boolean)
		MyBase.New(info, context, ConstructSchema)
	End Sub

	Public Sub New(ByVal value As DataSet)
		Me.New()
		' Merge copies the tables and rows of value, but MainTableName and MainTableIdColumn are
		' not taken over and must be set afterwards.
		Me.Merge(value)
	End Sub

	Private _MainTableIdColumn As String

	Public Property MainTableIdColumn As String
		Get
			Return _MainTableIdColumn
		End Get
		Set(ByVal value As String)
			_MainTableIdColumn = value
		End Set
	End Property

	Private _MainTableName As String

	Public Property MainTableName As String
		Get
			Return _MainTableName
		End Get
		Set(ByVal value As String)
			_MainTableName = value
		End Set
	End Property

	Public ReadOnly Property MainTable As DataTable
		Get
			Return Me.Tables(MainTableName)
		End Get
	End Property

	Public ReadOnly Property MainRow As DataRow
		Get
			Dim table = Me.Tables(MainTableName)
			If table Is Nothing Then Return Nothing
			' Returns Nothing when the main table is absent or has no rows; otherwise it returns
			' the table's first row.
			Return table.AsEnumerable().FirstOrDefault()
		End Get
	End Property
End Class
