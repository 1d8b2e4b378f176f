' Builds a model view over a FEGRU table whose rows sit under P5RENNETO parent rows, together with
' the nested table, its row class and a row-view class with typed accessors. The table declares
' eight columns and registers them in its constructors. The view's CreateColumns fetches that
' table from _tables under the key "FEGRU" and wraps five of its columns as view columns with a
' "FEGRU_" prefix. The table's CreateView picks a view constructor from the runtime type of the
' parent row. Each side's NewRow yields its own typed row, and row properties reach their columns
' by casting _container to the owning table or view, so a row only works inside its own container.
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports PatConstants

Namespace BaseTypes.PW.RENNETO

''' <summary>
''' View named "P5RENNETO_FEGRU" over the FEGRU table. It exposes only the five value columns; PKEY,
''' REFPKEY and IDX stay on the table. Every constructor passes the same view name, so all views
''' built here share one name whatever the parent.
''' </summary>
Public Class FEGRUView
	Inherits ObroFen.Data.Specialized.ModelView

	''' <summary>
	''' Unparented view, which CreateView returns when it is called with no parent row.
	''' </summary>
	Public Sub New(mt As FEGRUTable)
		MyBase.New("P5RENNETO_FEGRU", mt)
	End Sub

	''' <summary>
	''' The four parent overloads differ only in the parent's type, and CreateView picks among them
	''' with TypeOf checks. The last two take a FEGRU row or row view, so a FEGRU view can hang
	''' under another FEGRU row.
	''' </summary>
	Public Sub New(parentRow As P5RENNETOView.P5RENNETORowView, relation As ModelRelation)
		MyBase.New("P5RENNETO_FEGRU", parentRow, relation)
	End Sub

	Public Sub New(parentRow As P5RENNETOView.P5RENNETOTable.P5RENNETORow, relation As ModelRelation)
		MyBase.New("P5RENNETO_FEGRU", parentRow, relation)
	End Sub

	Public Sub New(parentRow As FEGRURowView, relation As ModelRelation)
		MyBase.New("P5RENNETO_FEGRU", parentRow, relation)
	End Sub

	Public Sub New(parentRow As FEGRUTable.FEGRURow, relation As ModelRelation)
		MyBase.New("P5RENNETO_FEGRU", parentRow, relation)
	End Sub

#Region " Members for table: FEGRU "

	''' <summary>
	''' These fields are set only in CreateColumns and stay Nothing until it has run, so the column
	''' properties below return Nothing before then.
	''' </summary>
	Protected _FEGRU_VALUEColumn As ModelColumn(Of String, String)
	Protected _FEGRU_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _FEGRU_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _FEGRU_VALUEDBColumn As ModelColumn(Of String, String)

	Protected Overrides Sub CreateColumns()
		' DirectCast throws InvalidCastException if the "FEGRU" entry is not a FEGRUTable. Each
		' view column pairs a prefixed name with its table column, e.g. "FEGRU_VALUE" with VALUE,
		' and the order of the Adds sets the view's column order.
		Dim mt As FEGRUTable = DirectCast(_tables.Value("FEGRU"), FEGRUTable)
		_FEGRU_VALUEColumn = New ModelColumn(Of String, String)("FEGRU_VALUE", mt.VALUEColumn, Nothing, Nothing)
		Columns.Add(_FEGRU_VALUEColumn)
		_FEGRU_VALUEFICColumn = New ModelColumn(Of String, String)("FEGRU_VALUEFIC", mt.VALUEFICColumn, Nothing, Nothing)
		Columns.Add(_FEGRU_VALUEFICColumn)
		_FEGRU_VALUEQMODEColumn = New ModelColumn(Of String, String)("FEGRU_VALUEQMODE", mt.VALUEQMODEColumn, Nothing, Nothing)
		Columns.Add(_FEGRU_VALUEQMODEColumn)
		_FEGRU_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("FEGRU_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
		Columns.Add(_FEGRU_VALUEINFOCONDPARAMColumn)
		_FEGRU_VALUEDBColumn = New ModelColumn(Of String, String)("FEGRU_VALUEDB", mt.VALUEDBColumn, Nothing, Nothing)
		Columns.Add(_FEGRU_VALUEDBColumn)
	End Sub

	Public ReadOnly Property FEGRU_VALUEColumn() As ModelColumn(Of String, String)
		Get
			Return _FEGRU_VALUEColumn
		End Get
	End Property

	Public ReadOnly Property FEGRU_VALUEFICColumn() As ModelColumn(Of String, String)
		Get
			Return _FEGRU_VALUEFICColumn
		End Get
	End Property

	Public ReadOnly Property FEGRU_VALUEQMODEColumn() As ModelColumn(Of String, String)
		Get
			Return _FEGRU_VALUEQMODEColumn
		End Get
	End Property

	Public ReadOnly Property FEGRU_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
		Get
			Return _FEGRU_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Public ReadOnly Property FEGRU_VALUEDBColumn() As ModelColumn(Of String, String)
		Get
			Return _FEGRU_VALUEDBColumn
		End Get
	End Property

#End Region

	''' <summary>
	''' CType throws InvalidCastException if the inner row is not a FEGRURow, so this view can only
	''' wrap rows of its own table.
	''' </summary>
	Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
		Return New FEGRURowView(Me, CType(innerRow, FEGRUTable.FEGRURow))
	End Function

	''' <summary>
	''' Reports the same type that NewRow builds, FEGRURowView.
	''' </summary>
	Public Overloads Overrides ReadOnly Property RowType As Type
		Get
			Return GetType(FEGRURowView)
		End Get
	End Property

	Public Class FEGRUTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Only PKEY carries IsPKey. IDX defaults to 0, and the string columns default to Nothing.
		''' In VB these field initializers run right after MyBase.New, so the columns exist before
		''' AddColumns registers them.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
		Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
		Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

		''' <summary>
		''' Parameterless constructor without a parent table, which Clone uses.
		''' </summary>
		Protected Sub New()
			MyBase.New("FEGRU")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Links the table to its P5RENNETO parent table, then registers columns and runs InitClass
		''' in the same order as the protected constructor.
		''' </summary>
		Public Sub New(parentTable As P5RENNETOView.P5RENNETOTable)
			MyBase.New("FEGRU", parentTable)
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' The copy is built with the parameterless constructor, so it gets fresh columns and no
		''' parent table. Only Expressions and ExtendedProperties are copied here; the code copies
		''' no rows.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Dim result As ObroFen.Data.ModelTable = New FEGRUTable

			Expressions.CopyTo(result.Expressions)
			ExtendedProperties.CopyTo(DirectCast(result, ModelRowContainer).ExtendedProperties)

			Return result
		End Function

		''' <summary>
		''' Registers all eight columns, including PKEY, REFPKEY and IDX, which the view does not
		''' expose.
		''' </summary>
		Protected Sub AddColumns()
			Columns.Add(PKEYColumn)
			Columns.Add(REFPKEYColumn)
			Columns.Add(IDXColumn)
			Columns.Add(VALUEColumn)
			Columns.Add(VALUEFICColumn)
			Columns.Add(VALUEQMODEColumn)
			Columns.Add(VALUEINFOCONDPARAMColumn)
			Columns.Add(VALUEDBColumn)
		End Sub

		Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
			' No parent row gives an unparented view. Parent types not matched below fall through
			' to the base class's CreateView.
			If parentRow Is Nothing Then
				Return New FEGRUView(Me)
			ElseIf TypeOf parentRow Is P5RENNETOView.P5RENNETORowView Then
				Return New FEGRUView(DirectCast(parentRow, P5RENNETOView.P5RENNETORowView), parentRelation)
			ElseIf TypeOf parentRow Is P5RENNETOView.P5RENNETOTable.P5RENNETORow Then
				Return New FEGRUView(DirectCast(parentRow, P5RENNETOView.P5RENNETOTable.P5RENNETORow), parentRelation)
			ElseIf TypeOf parentRow Is FEGRURowView Then
				Return New FEGRUView(DirectCast(parentRow, FEGRURowView), parentRelation)
			ElseIf TypeOf parentRow Is FEGRUTable.FEGRURow Then
				Return New FEGRUView(DirectCast(parentRow, FEGRUTable.FEGRURow), parentRelation)
			Else
				Return MyBase.CreateView(parentRelation, parentRow)
			End If
		End Function

		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Gives every new row its RowIdentifier as primary key before the row is returned, so
			' NewRow never hands out a row without a key.
			result(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			' Row creation goes through InitRow so the key is assigned at construction.
			Return InitRow(New FEGRURow(Me))
		End Function

		''' <summary>
		''' Matches the row type that NewRow creates, FEGRURow.
		''' </summary>
		Public Overloads Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(FEGRURow)
			End Get
		End Property

		Public Overloads Overrides ReadOnly Property TableKind As enumTableKind
			Get
				Return enumTableKind.PropertyAsColumn
			End Get
		End Property

		''' <summary>
		''' Each property casts _container to FEGRUTable and reads or writes through the base Get
		''' and Set with that table's column. Access throws if the row's container is any other
		''' table type.
		''' </summary>
		Public Class FEGRURow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As FEGRUTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY() As String
				Get
					Return [Get](Of String)(CType(_container, FEGRUTable).PKEYColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, FEGRUTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY() As String
				Get
					Return [Get](Of String)(CType(_container, FEGRUTable).REFPKEYColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, FEGRUTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' Integer column whose default is 0 rather than Nothing.
			''' </summary>
			Public Property IDX() As Integer
				Get
					Return [Get](Of Integer)(CType(_container, FEGRUTable).IDXColumn)
				End Get
				Set(value As Integer)
					[Set](CType(_container, FEGRUTable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE() As String
				Get
					Return [Get](Of String)(CType(_container, FEGRUTable).VALUEColumn)
				End Get
				Set(newValue As String)
					[Set](CType(_container, FEGRUTable).VALUEColumn, newValue)
				End Set
			End Property

			Public Property VALUEFIC() As String
				Get
					Return [Get](Of String)(CType(_container, FEGRUTable).VALUEFICColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, FEGRUTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE() As String
				Get
					Return [Get](Of String)(CType(_container, FEGRUTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, FEGRUTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return [Get](Of String)(CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB() As String
				Get
					Return [Get](Of String)(CType(_container, FEGRUTable).VALUEDBColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, FEGRUTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class

	Partial Public Class FEGRURowView
		Inherits ModelRowView

		''' <summary>
		''' The view-side properties cast _container to FEGRUView and use its prefixed columns, so
		''' they need CreateColumns to have run. This DisplayName shows FEGRU_VALUE under the label
		''' "FEGRU_DESC" rather than its own name.
		''' </summary>
		<DisplayName("FEGRU_DESC")>
		Public Property FEGRU_VALUE() As String
			Get
				Return [Get](Of String)(CType(_container, FEGRUView).FEGRU_VALUEColumn)
			End Get
			Set(value As String)
				[Set](Of String)(CType(_container, FEGRUView).FEGRU_VALUEColumn, value)
			End Set
		End Property

		''' <summary>
		''' This property and the next two are labelled with their table column name, without the
		''' "FEGRU_" prefix.
		''' </summary>
		<DisplayName("VALUEFIC")>
		Public Property FEGRU_VALUEFIC() As String
			Get
				Return [Get](Of String)(CType(_container, FEGRUView).FEGRU_VALUEFICColumn)
			End Get
			Set(value As String)
				[Set](Of String)(CType(_container, FEGRUView).FEGRU_VALUEFICColumn, value)
			End Set
		End Property

		<DisplayName("VALUEQMODE")>
		Public Property FEGRU_VALUEQMODE() As String
			Get
				Return [Get](Of String)(CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn)
			End Get
			Set(value As String)
				[Set](Of String)(CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn, value)
			End Set
		End Property

		<DisplayName("VALUEINFOCONDPARAM")>
		Public Property FEGRU_VALUEINFOCONDPARAM() As String
			Get
				Return [Get](Of String)(CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				[Set](Of String)(CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		''' <summary>
		''' FEGRU_VALUEDB is labelled "FEGRU", so in the display it carries the table's name rather
		''' than its own.
		''' </summary>
		<DisplayName("FEGRU")>
		Public Property FEGRU_VALUEDB() As String
			Get
				Return [Get](Of String)(CType(_container, FEGRUView).FEGRU_VALUEDBColumn)
			End Get
			Set(value As String)
				[Set](Of String)(CType(_container, FEGRUView).FEGRU_VALUEDBColumn, value)
			End Set
		End Property

	End Class

End Class

End Namespace
