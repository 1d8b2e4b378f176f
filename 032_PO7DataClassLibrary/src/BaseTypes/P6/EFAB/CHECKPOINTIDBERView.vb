' Defines a typed table of eight columns keyed by PKEY, a row class with typed accessors for those
' columns, and a view that exposes five of the string columns under prefixed names. The table is
' built either standalone, through the protected constructor that Clone uses, or under an EFAB
' parent table. Both constructors create the same column objects, register them through AddColumns
' and then call InitClass. CreateView chooses a view constructor from the runtime type of the
' parent row. The view's CreateColumns wraps the VALUE columns of the table it finds in _tables,
' and the row accessors on both sides find their columns by casting _container to the owning table
' or view type.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Collections.Generic

Namespace BaseTypes.P6.EFAB
	Partial Public Class CHECKPOINTIDBERView
		Inherits ObroFen.Data.Specialized.ModelView
#Region "Table"
		Partial Public Class CHECKPOINTIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable
			''' <summary>
			''' PKEY is the only column created with IsPKey set; InitRow fills PrimaryKeyColumn with
			''' the row identifier, so callers do not supply this value for new rows.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			''' <summary>
			''' IDX is the only non-string column, so its row accessor reads and writes Integer
			''' where every other accessor uses String.
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			''' <summary>
			''' VALUE and the four VALUE-prefixed columns below are the ones the outer view wraps in
			''' CreateColumns; PKEY, REFPKEY and IDX get no view column.
			''' </summary>
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
			''' <summary>
			''' Ctor without ConnectionType (only for cloning, or for use by end-user controls).
			''' </summary>
			Protected Sub New()
				' CreateColumns uses this same string as its key into _tables, so renaming it in
				' one place and not the other breaks that lookup.
				MyBase.New("CHECKPOINTIDBER")
				PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Integer)("IDX")
				VALUEColumn = New ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
				' create table columns
				AddColumns()
				' InitClass is called only after every column field is assigned and AddColumns has
				' added them; AddColumns reads those fields, so moving it above the assignments
				' would add Nothing entries.
				InitClass()
			End Sub
			''' <summary>
			''' This constructor repeats the column setup of the protected one, so adding or
			''' renaming a column means editing both constructors and AddColumns.
			''' </summary>
			Public Sub New(ByVal parentTable As EFABView.EFABTable)
				MyBase.New("CHECKPOINTIDBER", parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Integer)("IDX")
				VALUEColumn = New ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
				' create table columns
				AddColumns()
				InitClass()
			End Sub
			''' <summary>
			''' Clone this instance
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' The copy starts from the parameterless constructor, so it gets no parent table
				' from here; everything beyond the fresh columns comes from what InitClone does
				' with it.
				Return InitClone(New CHECKPOINTIDBERTable)
			End Function
			''' <summary>
			''' Add Columns
			''' </summary>
			Protected Sub AddColumns()
				' The columns are added in declaration order, PKEY first and VALUEDB eighth.
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
				Me.Columns.Add(Me.IDXColumn)
				Me.Columns.Add(Me.VALUEColumn)
				Me.Columns.Add(Me.VALUEFICColumn)
				Me.Columns.Add(Me.VALUEQMODEColumn)
				Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(Me.VALUEDBColumn)
			End Sub
			''' <summary>
			''' CreateView
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				' With no parent row the view is built over this table alone, using the
				' constructor that takes the table.
				If parentRow Is Nothing Then Return New CHECKPOINTIDBERView(Me)
				' The checks run in order and the first match wins. Both wrapped row views and raw
				' rows are accepted, for EFAB parents and for CHECKPOINTIDBER rows themselves. A
				' parent of any other type falls through to the base implementation.
				If TypeOf parentRow Is EFABView.EFABRowView Then Return New CHECKPOINTIDBERView(DirectCast(parentRow, EFABView.EFABRowView), parentRelation)
				If TypeOf parentRow Is EFABView.EFABTable.EFABRow Then Return New CHECKPOINTIDBERView(DirectCast(parentRow, EFABView.EFABTable.EFABRow), parentRelation)
				If TypeOf parentRow Is CHECKPOINTIDBERView.CHECKPOINTIDBERRowView Then Return New CHECKPOINTIDBERView(DirectCast(parentRow, CHECKPOINTIDBERView.CHECKPOINTIDBERRowView), parentRelation)
				If TypeOf parentRow Is CHECKPOINTIDBERView.CHECKPOINTIDBERTable.CHECKPOINTIDBERRow Then Return New CHECKPOINTIDBERView(DirectCast(parentRow, CHECKPOINTIDBERView.CHECKPOINTIDBERTable.CHECKPOINTIDBERRow), parentRelation)
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' The key is written before the base InitRow runs, so a row returned by NewRow
				' already holds its RowIdentifier in the primary key column.
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return MyBase.InitRow(result)
			End Function
			Public Overrides Function NewRow() As ModelRowBase
				' NewRow creates the typed row bound to this table and passes it through InitRow,
				' which sets the key.
				Return InitRow(New CHECKPOINTIDBERRow(Me))
			End Function
			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					' RowType names the same class that NewRow instantiates, so code that reflects
					' on RowType and code that calls NewRow agree.
					Return GetType(CHECKPOINTIDBERTable.CHECKPOINTIDBERRow)
				End Get
			End Property
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					' TableKind reports Root whichever constructor built the table, including the
					' one that takes an EFAB parent table.
					Return PatConstants.enumTableKind.Root
				End Get
			End Property
#Region "TableRow"
			''' <summary>
			''' Every property casts _container to CHECKPOINTIDBERTable to find its column, so
			''' accessing a property on a row held by a container of another type raises
			''' InvalidCastException.
			''' </summary>
			Public Class CHECKPOINTIDBERRow
				Inherits ObroFen.Data.ModelRow
				Public Sub New(ByVal table As CHECKPOINTIDBERTable)
					MyBase.New(table)
				End Sub
				Public Property PKEY() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, CHECKPOINTIDBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(Me._container, CHECKPOINTIDBERTable).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, CHECKPOINTIDBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(Me._container, CHECKPOINTIDBERTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX() As Integer
					Get
						Return Me.Get(Of Integer)(DirectCast(Me._container, CHECKPOINTIDBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.[Set](Of Integer)(DirectCast(Me._container, CHECKPOINTIDBERTable).IDXColumn, value)
					End Set
				End Property
				Public Property VALUE() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, CHECKPOINTIDBERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(Me._container, CHECKPOINTIDBERTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, CHECKPOINTIDBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(Me._container, CHECKPOINTIDBERTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, CHECKPOINTIDBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(Me._container, CHECKPOINTIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, CHECKPOINTIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(Me._container, CHECKPOINTIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property VALUEDB() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, CHECKPOINTIDBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.[Set](Of String)(DirectCast(Me._container, CHECKPOINTIDBERTable).VALUEDBColumn, value)
					End Set
				End Property
			End Class
#End Region
		End Class
#End Region
#Region "View"
		''' <summary>
		''' These fields stay Nothing until CreateColumns assigns them, so the matching public
		''' properties return Nothing before that call.
		''' </summary>
		Protected _CHECKPOINTIDBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _CHECKPOINTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _CHECKPOINTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _CHECKPOINTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _CHECKPOINTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
		''' <summary>
		''' Every view constructor passes the view name EFAB_CHECKPOINTIDBER and differs only in
		''' what it is anchored to: the bare table here, or a parent row plus relation below.
		''' </summary>
		Public Sub New(ByVal mt As CHECKPOINTIDBERTable)
			MyBase.New("EFAB_CHECKPOINTIDBER", mt)
		End Sub
		Public Sub New(ByVal parentRow As EFABView.EFABRowView, ByVal relation As ModelRelation)
			MyBase.New("EFAB_CHECKPOINTIDBER", parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As EFABView.EFABTable.EFABRow, ByVal relation As ModelRelation)
			MyBase.New("EFAB_CHECKPOINTIDBER", parentRow, relation)
		End Sub
		''' <summary>
		''' Here the parent may be a CHECKPOINTIDBER row view or row itself, which matches the
		''' self-typed branches in CreateView.
		''' </summary>
		Public Sub New(ByVal parentRow As CHECKPOINTIDBERView.CHECKPOINTIDBERRowView, ByVal relation As ModelRelation)
			MyBase.New("EFAB_CHECKPOINTIDBER", parentRow, relation)
		End Sub
		Public Sub New(ByVal parentRow As CHECKPOINTIDBERView.CHECKPOINTIDBERTable.CHECKPOINTIDBERRow, ByVal relation As ModelRelation)
			MyBase.New("EFAB_CHECKPOINTIDBER", parentRow, relation)
		End Sub
		''' <summary>
		''' CreateColumns
		''' </summary>
		Protected Overrides Sub CreateColumns()
			' The table is fetched by the string key CHECKPOINTIDBER; if the entry under that key
			' is another type, DirectCast throws InvalidCastException.
			Dim von As CHECKPOINTIDBERTable = DirectCast(Me._tables("CHECKPOINTIDBER"), CHECKPOINTIDBERTable)
			' Each view column name is the table column name with a CHECKPOINTIDBER_ prefix. For
			' example, VALUE becomes CHECKPOINTIDBER_VALUE, wrapping von.VALUEColumn, and is then
			' added to this view's Columns.
			Me._CHECKPOINTIDBER_VALUEColumn = New ModelColumn(Of String, String)("CHECKPOINTIDBER_VALUE", von.VALUEColumn)
			Columns.Add(Me._CHECKPOINTIDBER_VALUEColumn)
			Me._CHECKPOINTIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("CHECKPOINTIDBER_VALUEFIC", von.VALUEFICColumn)
			Columns.Add(Me._CHECKPOINTIDBER_VALUEFICColumn)
			Me._CHECKPOINTIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("CHECKPOINTIDBER_VALUEQMODE", von.VALUEQMODEColumn)
			Columns.Add(Me._CHECKPOINTIDBER_VALUEQMODEColumn)
			Me._CHECKPOINTIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CHECKPOINTIDBER_VALUEINFOCONDPARAM", von.VALUEINFOCONDPARAMColumn)
			Columns.Add(Me._CHECKPOINTIDBER_VALUEINFOCONDPARAMColumn)
			Me._CHECKPOINTIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("CHECKPOINTIDBER_VALUEDB", von.VALUEDBColumn)
			Columns.Add(Me._CHECKPOINTIDBER_VALUEDBColumn)
		End Sub
		Public ReadOnly Property CHECKPOINTIDBER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return Me._CHECKPOINTIDBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property CHECKPOINTIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return Me._CHECKPOINTIDBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property CHECKPOINTIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return Me._CHECKPOINTIDBER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property CHECKPOINTIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return Me._CHECKPOINTIDBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property CHECKPOINTIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return Me._CHECKPOINTIDBER_VALUEDBColumn
			End Get
		End Property
		''' <summary>
		''' The inner row is cast to CHECKPOINTIDBERRow, so this view can only wrap rows created by
		''' CHECKPOINTIDBERTable; any other row type raises InvalidCastException.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			Return New CHECKPOINTIDBERRowView(Me, DirectCast(innerRow, CHECKPOINTIDBERTable.CHECKPOINTIDBERRow))
		End Function

		''' <summary>
		''' RowType
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				' The view reports the row view class here, while the table's RowType reports
				' CHECKPOINTIDBERRow; each matches what its own NewRow returns.
				Return GetType(CHECKPOINTIDBERRowView)
			End Get
		End Property
#Region "TableRowView"
		Partial Public Class CHECKPOINTIDBERRowView
			Inherits ModelRowView
			''' <summary>
			''' The display names do not all follow the property names. VALUE is shown as
			''' CHECKPOINTIDBER_DESC and VALUEDB as CHECKPOINTIDBER, while the other three show the
			''' bare table column name.
			''' </summary>
			<System.ComponentModel.DisplayName("CHECKPOINTIDBER_DESC")>
			Public Property CHECKPOINTIDBER_VALUE() As String
				Get
					' Row view accessors cast _container to CHECKPOINTIDBERView and use its column
					' properties. If CreateColumns has not run, those columns are still Nothing
					' when passed to Get or Set.
					Return Me.Get(Of String)(DirectCast(Me._container, CHECKPOINTIDBERView).CHECKPOINTIDBER_VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(Me._container, CHECKPOINTIDBERView).CHECKPOINTIDBER_VALUEColumn, value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("VALUEFIC")>
			Public Property CHECKPOINTIDBER_VALUEFIC() As String
				Get
					Return Me.Get(Of String)(DirectCast(Me._container, CHECKPOINTIDBERView).CHECKPOINTIDBER_VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(Me._container, CHECKPOINTIDBERView).CHECKPOINTIDBER_VALUEFICColumn, value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("VALUEQMODE")>
			Public Property CHECKPOINTIDBER_VALUEQMODE() As String
				Get
					Return Me.Get(Of String)(DirectCast(Me._container, CHECKPOINTIDBERView).CHECKPOINTIDBER_VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(Me._container, CHECKPOINTIDBERView).CHECKPOINTIDBER_VALUEQMODEColumn, value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
			Public Property CHECKPOINTIDBER_VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(Of String)(DirectCast(Me._container, CHECKPOINTIDBERView).CHECKPOINTIDBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(Me._container, CHECKPOINTIDBERView).CHECKPOINTIDBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			''' <summary>
			''' VALUEDB is the property whose display name is just the table name, not a column
			''' name.
			''' </summary>
			<System.ComponentModel.DisplayName("CHECKPOINTIDBER")>
			Public Property CHECKPOINTIDBER_VALUEDB() As String
				Get
					Return Me.Get(Of String)(DirectCast(Me._container, CHECKPOINTIDBERView).CHECKPOINTIDBER_VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(DirectCast(Me._container, CHECKPOINTIDBERView).CHECKPOINTIDBER_VALUEDBColumn, value)
				End Set
			End Property
		End Class
#End Region
#End Region
	End Class
End Namespace
