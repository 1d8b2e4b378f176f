' Defines a view over a detail table named "UZ", together with that table and its typed row class.
' The table holds a key, a parent-key reference, an index and five string value columns; the view
' binds only the five value columns, under "UZ_"-prefixed names, in CreateColumns. A view covers
' either the whole table or one parent row through a relation, and the table's CreateView picks
' the constructor from the parent row's runtime type. Rows and row views read and write through
' Get/Set on their container's column objects, so each must sit in a container of the matching
' UZTable or UZView type.
#Region " Option Strict On "

Option Strict On

#End Region

#Region " Imports "


Imports ObroFen.Common
Imports P = PatConstants

Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports System.ComponentModel

#End Region

Namespace BaseTypes.P6.POEG

#Region " UZView "

Partial Public Class UZView
	Inherits ObroFen.Data.Specialized.ModelView

#Region " Ctor "

	''' <summary>
	''' Builds a view over the whole table, with no parent row; every constructor passes the same
	''' view name "POEG_UZ" to the base.
	''' </summary>
	Public Sub New(mt As UZTable)
		MyBase.New("POEG_UZ", mt)
	End Sub

	''' <summary>
	''' Scopes the view to one POEG parent row view through the given relation; the next constructor
	''' takes the underlying POEG row for the same purpose.
	''' </summary>
	Public Sub New(parentRow As POEGView.POEGRowView, relation As ObroFen.Data.ModelRelation)
		MyBase.New("POEG_UZ", parentRow, relation)
	End Sub

	Public Sub New(parentRow As POEGView.POEGTable.POEGRow, relation As ObroFen.Data.ModelRelation)
		MyBase.New("POEG_UZ", parentRow, relation)
	End Sub

	''' <summary>
	''' A UZ row view can also act as the parent, so a UZ view can be nested under another UZ row;
	''' the next constructor accepts the raw UZRow.
	''' </summary>
	Public Sub New(parentRow As UZRowView, relation As ObroFen.Data.ModelRelation)
		MyBase.New("POEG_UZ", parentRow, relation)
	End Sub

	Public Sub New(parentRow As UZTable.UZRow, relation As ObroFen.Data.ModelRelation)
		MyBase.New("POEG_UZ", parentRow, relation)
	End Sub

#End Region

#Region " Columns "

	Protected Overrides Sub CreateColumns()
		' Fetches the table registered under "UZ"; the DirectCast throws InvalidCastException if
		' that entry is not a UZTable.
		Dim d As UZTable = DirectCast(_tables.Value("UZ"), UZTable)
		' Each view column wraps the matching table column; PKEY, REFPKEY and IDX get no view
		' column, so they cannot be reached through UZRowView.
		_UZ_VALUEColumn = New ModelColumn(Of String, String)("UZ_VALUE", d.VALUEColumn, Nothing, Nothing)
		MyBase.Columns.Add(_UZ_VALUEColumn)
		_UZ_VALUEFICColumn = New ModelColumn(Of String, String)("UZ_VALUEFIC", d.VALUEFICColumn, Nothing, Nothing)
		MyBase.Columns.Add(_UZ_VALUEFICColumn)
		_UZ_VALUEQMODEColumn = New ModelColumn(Of String, String)("UZ_VALUEQMODE", d.VALUEQMODEColumn, Nothing, Nothing)
		MyBase.Columns.Add(_UZ_VALUEQMODEColumn)
		_UZ_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UZ_VALUEINFOCONDPARAM", d.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
		MyBase.Columns.Add(_UZ_VALUEINFOCONDPARAMColumn)
		_UZ_VALUEDBColumn = New ModelColumn(Of String, String)("UZ_VALUEDB", d.VALUEDBColumn, Nothing, Nothing)
		MyBase.Columns.Add(_UZ_VALUEDBColumn)
	End Sub

#End Region

	'======================= UZ_VALUE ==========================

	Public ReadOnly Property UZ_VALUEColumn As ModelColumn(Of String, String)
		Get
			' Backing field assigned in CreateColumns; it stays Nothing until that has run, and
			' every row view accessor depends on it.
			Return _UZ_VALUEColumn
		End Get
	End Property

#Region " RowView "

	Partial Public Class UZRowView
		Inherits ObroFen.Data.ModelRowView

		''' <summary>
		''' The caption "UZ_DESC" differs from the property name; a UI bound through
		''' System.ComponentModel shows the caption, not the name.
		''' </summary>
		<DisplayName("UZ_DESC")>
		Public Property UZ_VALUE As String
			Get
				' Casts the owning container to UZView, so this row view only works inside a
				' UZView; otherwise InvalidCastException is thrown.
				Return [Get](Of String)(DirectCast(_container, UZView).UZ_VALUEColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, UZView).UZ_VALUEColumn, value)
			End Set
		End Property
	End Class

#End Region

	'======================= UZ_VALUEFIC ==========================

	Public ReadOnly Property UZ_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _UZ_VALUEFICColumn
		End Get
	End Property

#Region " RowView "

	Partial Public Class UZRowView

		<DisplayName("VALUEFIC")>
		Public Property UZ_VALUEFIC As String
			Get
				Return [Get](Of String)(DirectCast(_container, UZView).UZ_VALUEFICColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, UZView).UZ_VALUEFICColumn, value)
			End Set
		End Property
	End Class

#End Region

	'======================= UZ_VALUEQMODE ==========================

	Public ReadOnly Property UZ_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _UZ_VALUEQMODEColumn
		End Get
	End Property

#Region " RowView "

	Partial Public Class UZRowView

		<DisplayName("VALUEQMODE")>
		Public Property UZ_VALUEQMODE As String
			Get
				Return [Get](Of String)(DirectCast(_container, UZView).UZ_VALUEQMODEColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, UZView).UZ_VALUEQMODEColumn, value)
			End Set
		End Property
	End Class

#End Region

	'======================= UZ_VALUEINFOCONDPARAM ==========================

	Public ReadOnly Property UZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _UZ_VALUEINFOCONDPARAMColumn
		End Get
	End Property

#Region " RowView "

	Partial Public Class UZRowView

		<DisplayName("VALUEINFOCONDPARAM")>
		Public Property UZ_VALUEINFOCONDPARAM As String
			Get
				Return [Get](Of String)(DirectCast(_container, UZView).UZ_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, UZView).UZ_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property
	End Class

#End Region

	'======================= UZ_VALUEDB ==========================

	Public ReadOnly Property UZ_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _UZ_VALUEDBColumn
		End Get
	End Property

#Region " RowView "

	Partial Public Class UZRowView

		''' <summary>
		''' The caption "UZ" labels the UZ_VALUEDB column, not UZ_VALUE.
		''' </summary>
		<DisplayName("UZ")>
		Public Property UZ_VALUEDB As String
			Get
				Return [Get](Of String)(DirectCast(_container, UZView).UZ_VALUEDBColumn)
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(_container, UZView).UZ_VALUEDBColumn, value)
			End Set
		End Property
	End Class

#End Region

#Region " Rows "

	''' <summary>
	''' Wraps a table row in a row view owned by this view; the inner row must be a UZTable.UZRow,
	''' or the cast throws.
	''' </summary>
	Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
		Return New UZRowView(Me, DirectCast(innerRow, UZTable.UZRow))
	End Function

	''' <summary>
	''' Reports the row view type rather than the table row type that UZTable.RowType returns.
	''' </summary>
	Public Overrides ReadOnly Property RowType As Type
		Get
			Return GetType(UZRowView)
		End Get
	End Property

#End Region

#Region " UZTable "

	Partial Public Class UZTable
		Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "

		''' <summary>
		''' The only column flagged as primary key; its default is Nothing, but InitRow fills it for
		''' every row made by NewRow.
		''' </summary>
		Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
		''' <summary>
		''' IDX is the only non-string column and defaults to 0 instead of Nothing.
		''' </summary>
		Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
		Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
		Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
		Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
		Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
		Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

#Region " Ctor "

		''' <summary>
		''' Parameterless and parentless; Clone uses it to get a fresh empty instance.
		''' </summary>
		Protected Sub New()
			MyBase.New("UZ")
			' Columns are added before InitClass runs, so InitClass already sees the full column
			' set.
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Ties the table to its POEG parent table; both constructors add the same eight columns in
		''' the same order.
		''' </summary>
		Public Sub New(parentTable As POEGView.POEGTable)
			MyBase.New("UZ", parentTable)
			AddColumns()
			InitClass()
		End Sub

#End Region

		''' <summary>
		''' Passes a new parentless UZTable to InitClone, which returns the result.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New UZTable())
		End Function

		Protected Sub AddColumns()
			MyBase.Columns.Add(PKEYColumn)
			MyBase.Columns.Add(REFPKEYColumn)
			MyBase.Columns.Add(IDXColumn)
			MyBase.Columns.Add(VALUEColumn)
			MyBase.Columns.Add(VALUEFICColumn)
			MyBase.Columns.Add(VALUEQMODEColumn)
			MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
			MyBase.Columns.Add(VALUEDBColumn)
		End Sub

		''' <summary>
		''' Chooses the view constructor by the parent row's type. For example, a POEGRowView gives
		''' a view scoped to that row through parentRelation, while a Nothing parent gives a
		''' whole-table view and ignores the relation. Any other row type goes to the base
		''' implementation.
		''' </summary>
		Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			Dim d As ObroFen.Data.ModelView
			If parentRow Is Nothing Then
				d = New UZView(Me)
			ElseIf TypeOf parentRow Is POEGView.POEGRowView Then
				d = New UZView(DirectCast(parentRow, POEGView.POEGRowView), parentRelation)
			ElseIf TypeOf parentRow Is POEGView.POEGTable.POEGRow Then
				d = New UZView(DirectCast(parentRow, POEGView.POEGTable.POEGRow), parentRelation)
			ElseIf TypeOf parentRow Is UZRowView Then
				d = New UZView(DirectCast(parentRow, UZRowView), parentRelation)
			ElseIf TypeOf parentRow Is UZRow Then
				d = New UZView(DirectCast(parentRow, UZRow), parentRelation)
			Else
				d = MyBase.CreateView(parentRelation, parentRow)
			End If
			Return d
		End Function

#Region " Rows "

		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Copies the row's RowIdentifier into the base's primary key column, so a new row has
			' a key before any caller sets PKEY.
			result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' Every row created here goes through InitRow before it is returned.
		''' </summary>
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			Return InitRow(New UZRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(UZRow)
			End Get
		End Property

		''' <summary>
		''' Marks the table as a detail table, in line with its REFPKEY column and its construction
		''' under a POEG parent table.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As P.enumTableKind
			Get
				Return P.enumTableKind.Detail
			End Get
		End Property

#End Region

#Region " UZRow "

		''' <summary>
		''' Typed row that exposes all eight table columns, including the key, parent reference and
		''' index that the view leaves out.
		''' </summary>
		Public Class UZRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As UZTable)
				MyBase.New(table)
			End Sub

#Region " Columns "

			Public Property PKEY As String
				Get
					' Casts the container to UZTable, so a UZRow must belong to a UZTable; PKEY
					' can be overwritten here after InitRow has set it.
					Return [Get](Of String)(DirectCast(_container, UZTable).PKEYColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, UZTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return [Get](Of String)(DirectCast(_container, UZTable).REFPKEYColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, UZTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' Reads and writes through IDXColumn as Integer, so an unset value comes back as the
			''' column default of 0.
			''' </summary>
			Public Property IDX As Integer
				Get
					Return [Get](Of Integer)(DirectCast(_container, UZTable).IDXColumn)
				End Get
				Set(value As Integer)
					[Set](Of Integer)(DirectCast(_container, UZTable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE As String
				Get
					Return [Get](Of String)(DirectCast(_container, UZTable).VALUEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, UZTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return [Get](Of String)(DirectCast(_container, UZTable).VALUEFICColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, UZTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return [Get](Of String)(DirectCast(_container, UZTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, UZTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return [Get](Of String)(DirectCast(_container, UZTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, UZTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB As String
				Get
					Return [Get](Of String)(DirectCast(_container, UZTable).VALUEDBColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, UZTable).VALUEDBColumn, value)
				End Set
			End Property

#End Region

		End Class

#End Region

	End Class

#End Region

End Class

#End Region

End Namespace
