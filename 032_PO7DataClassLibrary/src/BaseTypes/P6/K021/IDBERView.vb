' Gives a view of IDBER records whose five string value columns appear under IDBER_-prefixed
' names, either for a whole table or beneath a parent row reached through a ModelRelation. The
' nested IDBERTable holds the stored columns, and its CreateView chooses which view constructor to
' call from the runtime type of the parent row. Once the view exists, CreateColumns pairs each
' view column with its table column. NewRow then wraps every table row in an IDBERRowView, whose
' properties read and write through those view columns.
Imports System.ComponentModel
Imports ObroFen.Data
Imports PatConstants
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.K021
Public Class IDBERView
	Inherits ObroFen.Data.Specialized.ModelView

#Enable Warning CA1822 ' Mark members as static
#Enable Warning CA1307 ' Specify StringComparison
#Enable Warning CA1806 ' Do not ignore method results
#Enable Warning CA1304 ' Specify CultureInfo
#Enable Warning CA1305 ' Specify IFormatProvider
#Enable Warning CA1310 ' Specify StringComparison for correctness
#Enable Warning CA1825 ' Avoid zero-length array allocations

	''' <summary>
	''' Root view with no parent row; IDBERTable.CreateView uses it when parentRow is Nothing, and
	''' every constructor passes the same view name "K021_IDBER" to the base.
	''' </summary>
	Public Sub New(ByVal mt As IDBERTable)
		MyBase.New("K021_IDBER", mt)
	End Sub

	''' <summary>
	''' The four parent overloads match the four row types that CreateView tests for, so each branch
	''' there can call a constructor without converting the parent.
	''' </summary>
	Public Sub New(ByVal parentRow As K021View.K021RowView, ByVal relation As ModelRelation)
		MyBase.New("K021_IDBER", parentRow, relation)
	End Sub

	Public Sub New(ByVal parentRow As K021View.K021Table.K021Row, ByVal relation As ModelRelation)
		MyBase.New("K021_IDBER", parentRow, relation)
	End Sub

	''' <summary>
	''' The parent may also be an IDBER row or row view, so a relation can run from one IDBER record
	''' to other IDBER records.
	''' </summary>
	Public Sub New(ByVal parentRow As IDBERRowView, ByVal relation As ModelRelation)
		MyBase.New("K021_IDBER", parentRow, relation)
	End Sub


	Public Sub New(ByVal parentRow As IDBERTable.IDBERRow, ByVal relation As ModelRelation)
		MyBase.New("K021_IDBER", parentRow, relation)
	End Sub

#Region "Columns"

	''' <summary>
	''' These fields stay Nothing until CreateColumns runs, and they are assigned nowhere else, so
	''' the matching properties below return Nothing before that call.
	''' </summary>
	Protected _IDBER_VALUEColumn As ModelColumn(Of String, String)
	Protected _IDBER_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _IDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _IDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _IDBER_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

	Protected Overrides Sub CreateColumns()
		' The key "IDBER" must equal the name IDBERTable passes to its base constructor; if the
		' entry is not an IDBERTable, DirectCast throws InvalidCastException.
		Dim itbl As IDBERTable = DirectCast(_tables("IDBER"), IDBERTable)

		' Each view column takes a view-level name plus the table column it reads; PKEY, REFPKEY
		' and IDX get no view column here.
		_IDBER_VALUEColumn = New ModelColumn(Of String, String)("IDBER_VALUE", itbl.VALUEColumn)
		Columns.Add(_IDBER_VALUEColumn)

		_IDBER_VALUEFICColumn = New ModelColumn(Of String, String)("IDBER_VALUEFIC", itbl.VALUEFICColumn)
		Columns.Add(_IDBER_VALUEFICColumn)

		_IDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("IDBER_VALUEQMODE", itbl.VALUEQMODEColumn)
		Columns.Add(_IDBER_VALUEQMODEColumn)

		_IDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("IDBER_VALUEINFOCONDPARAM", itbl.VALUEINFOCONDPARAMColumn)
		Columns.Add(_IDBER_VALUEINFOCONDPARAMColumn)

		_IDBER_VALUEDBColumn = New ModelColumn(Of String, String)("IDBER_VALUEDB", itbl.VALUEDBColumn)
		Columns.Add(_IDBER_VALUEDBColumn)
	End Sub

#Region "Columns"


	Public ReadOnly Property IDBER_VALUEColumn() As ModelColumn(Of String, String)
		Get
			Return _IDBER_VALUEColumn
		End Get
	End Property

	Public ReadOnly Property IDBER_VALUEFICColumn() As ModelColumn(Of String, String)
		Get
			Return _IDBER_VALUEFICColumn
		End Get
	End Property

	Public ReadOnly Property IDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
		Get
			Return _IDBER_VALUEQMODEColumn
		End Get
	End Property

	Public ReadOnly Property IDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
		Get
			Return _IDBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Public ReadOnly Property IDBER_VALUEDBColumn() As ModelColumn(Of String, String)
		Get
			Return _IDBER_VALUEDBColumn
		End Get
	End Property

#End Region

	''' <summary>
	''' The inner row must be an IDBERTable.IDBERRow or DirectCast throws; RowType below reports the
	''' wrapper type this creates.
	''' </summary>
	Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
		Return New IDBERRowView(Me, DirectCast(innerRow, IDBERTable.IDBERRow))
	End Function

	Public Overrides ReadOnly Property RowType() As System.Type
		Get
			Return GetType(IDBERRowView)
		End Get
	End Property

	Public Class IDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

#Region "Columns"

		''' <summary>
		''' IsPKey marks PKEY as the key column; InitRow fills the key for new rows, so callers
		''' don't have to. Each table instance, clones included, builds its own column objects from
		''' these initializers.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
		Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX")
		Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

#End Region

		''' <summary>
		''' This constructor is only used by the Clone() method
		''' </summary>
		Protected Sub New()
			MyBase.New("IDBER")
			' In VB, field initializers run right after MyBase.New, so the column fields are
			' already set when AddColumns registers them.
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Used for a table that hangs under a K021 table; it registers the same columns as the
		''' protected constructor.
		''' </summary>
		Public Sub New(ByVal parentTable As K021View.K021Table)
			MyBase.New("IDBER", parentTable)
			AddColumns()
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' A fresh IDBERTable with its own columns is handed to InitClone, so the clone does
			' not share column objects with this table.
			Return InitClone(New IDBERTable)
		End Function

		''' <summary>
		''' Registration order sets the table's column order: PKEY, REFPKEY, IDX, then the five
		''' value columns.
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

		''' <summary>
		''' The checks run from most to least specific parent type, and TryCast yields Nothing on a
		''' mismatch, so exactly one branch wins. A K021Row parent fails the K021RowView test,
		''' matches the next one and gets the K021Row constructor. Any other parent type goes to the
		''' base implementation.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
			If parentRow Is Nothing Then
				Return New IDBERView(Me)
			End If
			Dim rowView As K021View.K021RowView = TryCast(parentRow, K021View.K021RowView)
			If rowView IsNot Nothing Then
				Return New IDBERView(rowView, parentRelation)
			End If
			Dim row As K021View.K021Table.K021Row = TryCast(parentRow, K021View.K021Table.K021Row)
			If row IsNot Nothing Then
				Return New IDBERView(row, parentRelation)
			End If
			Dim rowView_IDBER As IDBERRowView = TryCast(parentRow, IDBERRowView)
			If rowView_IDBER IsNot Nothing Then
				Return New IDBERView(rowView_IDBER, parentRelation)
			End If
			Dim row_IDBER As IDBERTable.IDBERRow = TryCast(parentRow, IDBERTable.IDBERRow)
			If row_IDBER IsNot Nothing Then
				Return New IDBERView(row_IDBER, parentRelation)
			End If
			Return MyBase.CreateView(parentRelation, parentRow)
		End Function

		Protected Overrides Function InitRow(result As ModelRow) As ModelRow
			' The new row's RowIdentifier becomes its primary key, so a row from NewRow has a key
			' before the caller sets any field.
			result(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New IDBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(IDBERRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As enumTableKind
			Get
				' Reports this table as a root data table even though one constructor takes a K021
				' parent table.
				Return enumTableKind.RootDataTable
			End Get
		End Property

		Public Class IDBERRow
			Inherits ModelRow

			Public Sub New(ByVal table As IDBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					' Every accessor casts _container to IDBERTable on each call, so a row held by
					' a different table type throws InvalidCastException here.
					Return [Get](CType(_container, IDBERTable).PKEYColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, IDBERTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return [Get](CType(_container, IDBERTable).REFPKEYColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, IDBERTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX As Int32
				Get
					' IDX is the only non-string column; the value goes through the Int32 column's
					' typed Get and Set.
					Return [Get](CType(_container, IDBERTable).IDXColumn)
				End Get
				Set(value As Int32)
					[Set](CType(_container, IDBERTable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE As String
				Get
					Return [Get](CType(_container, IDBERTable).VALUEColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, IDBERTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return [Get](CType(_container, IDBERTable).VALUEFICColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, IDBERTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return [Get](CType(_container, IDBERTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, IDBERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return [Get](CType(_container, IDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, IDBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB As String
				Get
					Return [Get](CType(_container, IDBERTable).VALUEDBColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, IDBERTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class

	Partial Public Class IDBERRowView
		Inherits ModelRowView

#Enable Warning CA1305 ' Specify IFormatProvider
#Enable Warning CA1310 ' Specify StringComparison for correctness
#Enable Warning CA1825 ' Avoid zero-length array allocations


		''' <summary>
		''' The display names are not always the property names: IDBER_VALUE is shown as
		''' "IDBER_DESC" and IDBER_VALUEDB as "IDBER", so grids and editors show these labels.
		''' </summary>
		<DisplayName("IDBER_DESC")>
		Public Property IDBER_VALUE As String
			Get
				' The row view reads through the view column, which maps to the table's VALUE
				' column; a row view whose container is not an IDBERView throws on DirectCast.
				Return [Get](DirectCast(_container, IDBERView).IDBER_VALUEColumn)
			End Get
			Set(value As String)
				[Set](DirectCast(_container, IDBERView).IDBER_VALUEColumn, value)
			End Set
		End Property

		<DisplayName("VALUEFIC")>
		Public Property IDBER_VALUEFIC As String
			Get
				Return [Get](DirectCast(_container, IDBERView).IDBER_VALUEFICColumn)
			End Get
			Set(value As String)
				[Set](DirectCast(_container, IDBERView).IDBER_VALUEFICColumn, value)
			End Set
		End Property

		<DisplayName("VALUEQMODE")>
		Public Property IDBER_VALUEQMODE As String
			Get
				Return [Get](DirectCast(_container, IDBERView).IDBER_VALUEQMODEColumn)
			End Get
			Set(value As String)
				[Set](DirectCast(_container, IDBERView).IDBER_VALUEQMODEColumn, value)
			End Set
		End Property

		<DisplayName("VALUEINFOCONDPARAM")>
		Public Property IDBER_VALUEINFOCONDPARAM As String
			Get
				Return [Get](DirectCast(_container, IDBERView).IDBER_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				[Set](DirectCast(_container, IDBERView).IDBER_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		''' <summary>
		''' This property carries the label "IDBER" and is backed by the table's VALUEDB column
		''' through IDBER_VALUEDBColumn.
		''' </summary>
		<DisplayName("IDBER")>
		Public Property IDBER_VALUEDB As String
			Get
				Return [Get](DirectCast(_container, IDBERView).IDBER_VALUEDBColumn)
			End Get
			Set(value As String)
				[Set](DirectCast(_container, IDBERView).IDBER_VALUEDBColumn, value)
			End Set
		End Property


	End Class


End Class
End Namespace
