Option Strict On

''' <summary>
''' Specifies the data type of the data source column.
''' </summary>
Public Class ColumnTypeAttribute
	Inherits Attribute

	''' <summary>
	''' Set once in the constructor and exposed read-only, so the type cannot change after the
	''' attribute is applied.
	''' </summary>
	Private _ColumnType As Type

	''' <summary>
	''' Specifies the data type of the data source column.
	''' </summary>
	Public Sub New(columnType As Type)
		_ColumnType = columnType
	End Sub

	''' <summary>
	''' Gets the data type of the data source column.
	''' </summary>
	Public ReadOnly Property ColumnType As Type
		Get
			Return _ColumnType
		End Get
	End Property
End Class
