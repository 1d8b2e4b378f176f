' Defines a typed model over one base table keyed by PKEY and four child tables (BENLNDBER,
' BENABKOMMBER, BENSTATBER and BEMBER). The child tables share one eight-column layout and link
' back to the base table through REFPKEY. The parent-aware constructor of BV_BENLNDBERTable builds
' the child tables first, then one relation per child from PKEY to the child's REFPKEY. Its row
' class reaches each child row through a find-or-create lookup on that REFPKEY. BV_BENLNDBERView
' flattens five columns of every child into twenty view columns, which BV_BENLNDBERRowView exposes
' as string properties, and CreateView picks the view constructor by the type of the parent row it
' receives.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Collections
Imports ObroFen.Common.CommonFunctions
Imports System.ComponentModel

Namespace BaseTypes.PW.AKTEFHG
	
	#Region "BV_BENLNDBERView"
	
	Partial Public Class BV_BENLNDBERView
		
		Inherits ObroFen.Data.Specialized.ModelView
		
		#Region "Columns"
		
		''' <summary>
		''' Twenty view columns, five per child table, in the order BENLNDBER, BENABKOMMBER,
		''' BENSTATBER, BEMBER. Each set of five is VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM
		''' and VALUEDB. Only CreateColumns assigns these fields, so they stay Nothing until it has
		''' run. The public properties below and the row view's properties all read them.
		''' </summary>
		Protected _BENLNDBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _BENLNDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _BENLNDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _BENLNDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _BENLNDBER_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _BENABKOMMBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _BENABKOMMBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _BENABKOMMBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _BENABKOMMBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _BENABKOMMBER_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _BENSTATBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _BENSTATBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _BENSTATBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _BENSTATBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _BENSTATBER_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _BEMBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _BEMBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _BEMBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _BEMBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _BEMBER_VALUEDBColumn As ModelColumn(Of String, String)
		
		''' <summary>
		''' Read-only accessors over the protected column fields. BV_BENLNDBERRowView casts its
		''' container to this view and goes through these properties on every Get and Set, so a
		''' Nothing returned here before CreateColumns has run reaches the row view unchanged.
		''' </summary>
		Public ReadOnly Property BENLNDBER_VALUEColumn As ModelColumn(Of String, String)
			
			Get
				Return Me._BENLNDBER_VALUEColumn
			End Get
			
		End Property
		
		Public ReadOnly Property BENLNDBER_VALUEFICColumn As ModelColumn(Of String, String)
			
			Get
				Return Me._BENLNDBER_VALUEFICColumn
			End Get
			
		End Property
		
		Public ReadOnly Property BENLNDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			
			Get
				Return Me._BENLNDBER_VALUEQMODEColumn
			End Get
			
		End Property
		
		Public ReadOnly Property BENLNDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			
			Get
				Return Me._BENLNDBER_VALUEINFOCONDPARAMColumn
			End Get
			
		End Property
		
		Public ReadOnly Property BENLNDBER_VALUEDBColumn As ModelColumn(Of String, String)
			
			Get
				Return Me._BENLNDBER_VALUEDBColumn
			End Get
			
		End Property
		
		''' <summary>
		''' The BENABKOMMBER group, wrapping columns of BENABKOMMBERTable in the same five-column
		''' order as the BENLNDBER group above.
		''' </summary>
		Public ReadOnly Property BENABKOMMBER_VALUEColumn As ModelColumn(Of String, String)
			
			Get
				Return Me._BENABKOMMBER_VALUEColumn
			End Get
			
		End Property
		
		Public ReadOnly Property BENABKOMMBER_VALUEFICColumn As ModelColumn(Of String, String)
			
			Get
				Return Me._BENABKOMMBER_VALUEFICColumn
			End Get
			
		End Property
		
		Public ReadOnly Property BENABKOMMBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			
			Get
				Return Me._BENABKOMMBER_VALUEQMODEColumn
			End Get
			
		End Property
		
		Public ReadOnly Property BENABKOMMBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			
			Get
				Return Me._BENABKOMMBER_VALUEINFOCONDPARAMColumn
			End Get
			
		End Property
		
		Public ReadOnly Property BENABKOMMBER_VALUEDBColumn As ModelColumn(Of String, String)
			
			Get
				Return Me._BENABKOMMBER_VALUEDBColumn
			End Get
			
		End Property
		
		''' <summary>
		''' The BENSTATBER group, wrapping columns of BENSTATBERTable in the same order.
		''' </summary>
		Public ReadOnly Property BENSTATBER_VALUEColumn As ModelColumn(Of String, String)
			
			Get
				Return Me._BENSTATBER_VALUEColumn
			End Get
			
		End Property
		
		Public ReadOnly Property BENSTATBER_VALUEFICColumn As ModelColumn(Of String, String)
			
			Get
				Return Me._BENSTATBER_VALUEFICColumn
			End Get
			
		End Property
		
		Public ReadOnly Property BENSTATBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			
			Get
				Return Me._BENSTATBER_VALUEQMODEColumn
			End Get
			
		End Property
		
		Public ReadOnly Property BENSTATBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			
			Get
				Return Me._BENSTATBER_VALUEINFOCONDPARAMColumn
			End Get
			
		End Property
		
		Public ReadOnly Property BENSTATBER_VALUEDBColumn As ModelColumn(Of String, String)
			
			Get
				Return Me._BENSTATBER_VALUEDBColumn
			End Get
			
		End Property
		
		''' <summary>
		''' The BEMBER group, the last five of the twenty, wrapping columns of BEMBERTable.
		''' </summary>
		Public ReadOnly Property BEMBER_VALUEColumn As ModelColumn(Of String, String)
			
			Get
				Return Me._BEMBER_VALUEColumn
			End Get
			
		End Property
		
		Public ReadOnly Property BEMBER_VALUEFICColumn As ModelColumn(Of String, String)
			
			Get
				Return Me._BEMBER_VALUEFICColumn
			End Get
			
		End Property
		
		Public ReadOnly Property BEMBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			
			Get
				Return Me._BEMBER_VALUEQMODEColumn
			End Get
			
		End Property
		
		Public ReadOnly Property BEMBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			
			Get
				Return Me._BEMBER_VALUEINFOCONDPARAMColumn
			End Get
			
		End Property
		
		Public ReadOnly Property BEMBER_VALUEDBColumn As ModelColumn(Of String, String)
			
			Get
				Return Me._BEMBER_VALUEDBColumn
			End Get
			
		End Property
		
		#End Region
		
		#Region "Constructors"
		
		''' <summary>
		''' Is called from within BV_BENLNDBERTable:CreateView
		''' </summary>
		Public Sub New(ByVal mt As BV_BENLNDBERTable)
			
			' Every constructor of this view passes the same name, P5AKTE_BV_BENLNDBER, to the
			' base view. BV_BENLNDBERTable.CreateView uses this overload only when it receives no
			' parent row, and in that case it passes no relation either.
			MyBase.New("P5AKTE_BV_BENLNDBER", mt)
		End Sub
		
		''' <summary>
		''' Is called when instantiating a view whose model table has a parent model table
		''' </summary>
		Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
			
			' Chosen by CreateView when the parent row is a P5AKTEView.P5AKTERowView; the relation
			' handed to CreateView is passed on unchanged together with that row.
			MyBase.New("P5AKTE_BV_BENLNDBER", parentRow, relation)
		End Sub
		
		''' <summary>
		''' Is called when instantiating a view whose model table has a parent model table
		''' </summary>
		Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
			
			' Chosen when the parent row is a P5AKTEView.P5AKTETable.P5AKTERow, the table-level
			' row rather than its view wrapper.
			MyBase.New("P5AKTE_BV_BENLNDBER", parentRow, relation)
		End Sub
		
		''' <summary>
		''' Is called when instantiating a view whose model table has a parent model table
		''' </summary>
		Public Sub New(ByVal parentRow As BV_BENLNDBERView.BV_BENLNDBERRowView, ByVal relation As ModelRelation)
			
			' Accepts a row view of this same view type as parent, so a BV_BENLNDBERView can be
			' opened beneath one of its own rows through the given relation.
			MyBase.New("P5AKTE_BV_BENLNDBER", parentRow, relation)
		End Sub
		
		''' <summary>
		''' Is called when instantiating a view whose model table has a parent model table
		''' </summary>
		Public Sub New(ByVal parentRow As BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow, ByVal relation As ModelRelation)
			
			' Same as the overload above, but takes the underlying BV_BENLNDBERRow as parent
			' instead of its row view.
			MyBase.New("P5AKTE_BV_BENLNDBER", parentRow, relation)
		End Sub
		
		''' <summary>
		''' Builds the twenty view columns by fetching the four child tables from _tables by name
		''' and wrapping five columns of each. The order of the Columns.Add calls fixes the view's
		''' column order: all BENLNDBER columns first, then BENABKOMMBER, BENSTATBER and BEMBER.
		''' Showing one more child column in the view takes a field, a property, a wrapper here and
		''' a row view property.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			' The keys BENLNDBER, BENABKOMMBER, BENSTATBER and BEMBER are the names the child
			' tables pass to their base constructors. DirectCast raises InvalidCastException if
			' the entry under a key is another table type, so renaming a child table means
			' changing its key here too.
			Dim ttBENLNDBER As BV_BENLNDBERView.BENLNDBERTable = DirectCast(Me._tables.Value("BENLNDBER"), BV_BENLNDBERView.BENLNDBERTable)
			Dim ttBENABKOMMBER As BV_BENLNDBERView.BENABKOMMBERTable = DirectCast(Me._tables.Value("BENABKOMMBER"), BV_BENLNDBERView.BENABKOMMBERTable)
			Dim ttBENSTATBER As BV_BENLNDBERView.BENSTATBERTable = DirectCast(Me._tables.Value("BENSTATBER"), BV_BENLNDBERView.BENSTATBERTable)
			Dim ttBEMBER As BV_BENLNDBERView.BEMBERTable = DirectCast(Me._tables.Value("BEMBER"), BV_BENLNDBERView.BEMBERTable)
			
			' The view column name joins the child table name and the source column name with an
			' underscore. For example, BENLNDBER_VALUE wraps BENLNDBERTable.VALUEColumn, and
			' BENLNDBER_VALUEDB further down wraps its VALUEDBColumn. The field is assigned before
			' Add, so the public property returns the same object that sits in Columns.
			Me._BENLNDBER_VALUEColumn = New ModelColumn(Of String, String)("BENLNDBER_VALUE", ttBENLNDBER.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._BENLNDBER_VALUEColumn)
			
			Me._BENLNDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BENLNDBER_VALUEFIC", ttBENLNDBER.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(Me._BENLNDBER_VALUEFICColumn)
			
			Me._BENLNDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BENLNDBER_VALUEQMODE", ttBENLNDBER.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._BENLNDBER_VALUEQMODEColumn)
			
			Me._BENLNDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BENLNDBER_VALUEINFOCONDPARAM", ttBENLNDBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(Me._BENLNDBER_VALUEINFOCONDPARAMColumn)
			
			Me._BENLNDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BENLNDBER_VALUEDB", ttBENLNDBER.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(Me._BENLNDBER_VALUEDBColumn)
			
			' Second group: the same five source columns, now taken from the BENABKOMMBER child
			' table.
			Me._BENABKOMMBER_VALUEColumn = New ModelColumn(Of String, String)("BENABKOMMBER_VALUE", ttBENABKOMMBER.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._BENABKOMMBER_VALUEColumn)
			
			Me._BENABKOMMBER_VALUEFICColumn = New ModelColumn(Of String, String)("BENABKOMMBER_VALUEFIC", ttBENABKOMMBER.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(Me._BENABKOMMBER_VALUEFICColumn)
			
			Me._BENABKOMMBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BENABKOMMBER_VALUEQMODE", ttBENABKOMMBER.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._BENABKOMMBER_VALUEQMODEColumn)
			
			Me._BENABKOMMBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BENABKOMMBER_VALUEINFOCONDPARAM", ttBENABKOMMBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(Me._BENABKOMMBER_VALUEINFOCONDPARAMColumn)
			
			Me._BENABKOMMBER_VALUEDBColumn = New ModelColumn(Of String, String)("BENABKOMMBER_VALUEDB", ttBENABKOMMBER.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(Me._BENABKOMMBER_VALUEDBColumn)
			
			' Third group, taken from the BENSTATBER child table.
			Me._BENSTATBER_VALUEColumn = New ModelColumn(Of String, String)("BENSTATBER_VALUE", ttBENSTATBER.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._BENSTATBER_VALUEColumn)
			
			Me._BENSTATBER_VALUEFICColumn = New ModelColumn(Of String, String)("BENSTATBER_VALUEFIC", ttBENSTATBER.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(Me._BENSTATBER_VALUEFICColumn)
			
			Me._BENSTATBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BENSTATBER_VALUEQMODE", ttBENSTATBER.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._BENSTATBER_VALUEQMODEColumn)
			
			Me._BENSTATBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BENSTATBER_VALUEINFOCONDPARAM", ttBENSTATBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(Me._BENSTATBER_VALUEINFOCONDPARAMColumn)
			
			Me._BENSTATBER_VALUEDBColumn = New ModelColumn(Of String, String)("BENSTATBER_VALUEDB", ttBENSTATBER.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(Me._BENSTATBER_VALUEDBColumn)
			
			' Last group, taken from the BEMBER child table; after the next Add the view holds 20
			' columns, 4 tables times 5.
			Me._BEMBER_VALUEColumn = New ModelColumn(Of String, String)("BEMBER_VALUE", ttBEMBER.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._BEMBER_VALUEColumn)
			
			Me._BEMBER_VALUEFICColumn = New ModelColumn(Of String, String)("BEMBER_VALUEFIC", ttBEMBER.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(Me._BEMBER_VALUEFICColumn)
			
			Me._BEMBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEMBER_VALUEQMODE", ttBEMBER.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._BEMBER_VALUEQMODEColumn)
			
			Me._BEMBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEMBER_VALUEINFOCONDPARAM", ttBEMBER.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(Me._BEMBER_VALUEINFOCONDPARAMColumn)
			
			Me._BEMBER_VALUEDBColumn = New ModelColumn(Of String, String)("BEMBER_VALUEDB", ttBEMBER.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(Me._BEMBER_VALUEDBColumn)
		End Sub
		
		''' <summary>
		''' Wraps each inner row in a BV_BENLNDBERRowView that keeps this view as its container,
		''' which is what lets the row view's properties cast _container to BV_BENLNDBERView. The
		''' DirectCast raises InvalidCastException if the inner row is not a BV_BENLNDBERRow, so the
		''' view works only over rows of that table type.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			
			Return New BV_BENLNDBERView.BV_BENLNDBERRowView(Me, DirectCast(innerRow, BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow))
		End Function
		
		#End Region
		
		#Region "TypedModelProperties"
		
		''' <summary>
		''' Reports the row view type that NewRow produces; the two must name the same class.
		''' </summary>
		Public Overrides ReadOnly Property RowType As System.Type
			
			Get
				Return GetType(BV_BENLNDBERView.BV_BENLNDBERRowView)
			End Get
			
		End Property
		
		#End Region
		
		#Region "BV_BENLNDBERTable"
		
		''' <summary>
		''' Base table keyed by PKEY that owns four child tables of identical layout. When built
		''' through the parent-table constructor, it creates the children and their relations. Its
		''' rows then read and write one child row per child table through the find-or-create
		''' properties of BV_BENLNDBERRow.
		''' </summary>
		Public Class BV_BENLNDBERTable
			
			Inherits ObroFen.Data.Specialized.ModelTable
			
			#Region "Columns"
			
			''' <summary>
			''' IDX is an integer column, PKEY the primary key string and REFPKEY a string column.
			''' The relations created in the parent constructor start from PKEY; REFPKEY is
			''' declared, added and exposed on the row here but takes no part in those relations.
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			
			#End Region
			
			#Region "Constructors"
			
			''' <summary>
			''' Will be called by Clone
			''' </summary>
			''' <remarks>
			''' This Sub is called only directly after the table was created. The actual table and column properties may have not yet been defined.
			''' </remarks>
			Protected Sub New()
				
				' Builds only the three own columns; on this path no child tables and no relations
				' are created, unlike the constructor that takes a parent table. Clone uses it, so
				' a clone's structure comes from these columns plus the copied expressions and
				' extended properties.
				MyBase.New("BV_BENLNDBER")
				' IsPKey marks PKEY as the primary key column. InitRow later writes each new row's
				' RowIdentifier into the column it reaches through PrimaryKeyColumn.
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				' The column fields must be assigned before AddColumns, because it adds whatever
				' the fields hold at that moment. InitClass runs afterwards, once the columns
				' exist.
				Me.AddColumns
				Me.InitClass
			End Sub
			
			''' <summary>
			''' Will be called by other tables that have a nested relation with P5AKTETable during DS Creation
			''' </summary>
			''' <remarks>
			''' This Sub is called only directly after the table is created. The actual table and column properties may have not yet been defined.
			''' </remarks>
			Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
				
				' Full construction under a P5AKTETable parent: own columns first, then the four
				' child tables, then one relation per child, and InitClass last.
				MyBase.New("BV_BENLNDBER", parentTable)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.AddColumns
				' This call must come before the CreateRelation calls. Me.Column looks up a child
				' table by name, and the child tables only come into being here, each one handed
				' this table as its parent.
				Me.CreateChildTables
				
				' Each relation links this table's PKEY to the REFPKEY of one child and is named
				' BV_BENLNDBER_ plus the child name. The row properties below follow the same link
				' by hand, looking up child rows whose REFPKEY equals the parent's PKEY.
				Me.CreateRelation("BV_BENLNDBER_BENLNDBER", Me.Columns.Column("PKEY"), Me.Column("BENLNDBER", "REFPKEY"), True)
				Me.CreateRelation("BV_BENLNDBER_BENABKOMMBER", Me.Columns.Column("PKEY"), Me.Column("BENABKOMMBER", "REFPKEY"), True)
				Me.CreateRelation("BV_BENLNDBER_BENSTATBER", Me.Columns.Column("PKEY"), Me.Column("BENSTATBER", "REFPKEY"), True)
				Me.CreateRelation("BV_BENLNDBER_BEMBER", Me.Columns.Column("PKEY"), Me.Column("BEMBER", "REFPKEY"), True)
				' InitClass comes last in both constructors, after columns and, on this path,
				' child tables and relations exist.
				Me.InitClass
			End Sub
			
			''' <summary>
			''' Is called by ModelRowContainer.CloneStructure
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				
				' Creates the copy through the protected constructor, so in this code the copy has
				' the three own columns but no child tables or relations. Only Expressions and
				' ExtendedProperties are carried over; no rows are copied here.
				Dim result As BV_BENLNDBERTable = New BV_BENLNDBERTable()
				MyBase.Expressions.CopyTo(result.Expressions)
				MyBase.ExtendedProperties.CopyTo(result.ExtendedProperties)
				Return result
			End Function
			
			''' <summary>
			''' Adds all columns at once
			''' </summary>
			Protected Sub AddColumns()
				' Columns receives IDX, PKEY, REFPKEY in that order. The child tables use a
				' different order, with PKEY and REFPKEY before IDX.
				Me.Columns.Add(Me.IDXColumn)
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
			End Sub
			
			''' <summary>
			''' Will be called by BV_BENLNDBERTable.New
			''' </summary>
			''' <remarks>
			''' This Sub can be overridden by inherited model tables
			''' </remarks>
			Protected Overridable Sub CreateChildTables()
				' Creates one table of each child type with this table as parent. The Dummy locals
				' are not read afterwards; the children are reached later by name through
				' Me.Column and GetSafeChildTableProperties. An override must still provide tables
				' named BENLNDBER, BENABKOMMBER, BENSTATBER and BEMBER, because the constructor's
				' CreateRelation calls and the row properties look them up by those names.
				Dim Dummy1 As BENLNDBERTable = New BENLNDBERTable(Me)
				
				Dim Dummy2 As BENABKOMMBERTable = New BENABKOMMBERTable(Me)
				
				Dim Dummy3 As BENSTATBERTable = New BENSTATBERTable(Me)
				
				Dim Dummy4 As BEMBERTable = New BEMBERTable(Me)
				
			End Sub
			
			''' <summary>
			''' Is called when you call BV_BENLNDBERTable.CreateView
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
				
				' Picks the view constructor by the runtime type of parentRow, tested in a fixed
				' order: no parent row, then P5AKTERowView, P5AKTERow, this table's row view and
				' this table's row. The matching overload receives parentRelation. With no parent
				' row the relation is dropped and the view is built over this table alone.
				If parentRow Is Nothing Then 
					
					Return New BV_BENLNDBERView(Me)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then 
					
					Return New BV_BENLNDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then 
					
					Return New BV_BENLNDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
				ElseIf TypeOf parentRow Is BV_BENLNDBERView.BV_BENLNDBERRowView Then 
					
					Return New BV_BENLNDBERView(DirectCast(parentRow, BV_BENLNDBERView.BV_BENLNDBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow Then 
					
					Return New BV_BENLNDBERView(DirectCast(parentRow, BV_BENLNDBERView.BV_BENLNDBERTable.BV_BENLNDBERRow), parentRelation)
				End If
				' Any other parent row type falls through to the base implementation, and this
				' class does nothing to its result.
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function
			
			''' <summary>
			''' Will be called by NewRow(...) and respective methods in the data model
			''' </summary>
			''' <remarks>
			''' This Sub can be overridden by inherited model tables to implement custom logic
			''' </remarks>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				
				' Seeds the primary key with the row's RowIdentifier, so a row from NewRow carries
				' a key before it is added to any table. Callers can still overwrite that key, as
				' the child row properties of BV_BENLNDBERRow do with a GUID string.
				result(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			
			''' <summary>
			''' Create a new BV_BENLNDBERRow, initialized with primary key
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				
				' Every new row passes through InitRow, so the override above sets its starting
				' key.
				Return Me.InitRow(New BV_BENLNDBERTable.BV_BENLNDBERRow(Me))
			End Function
			
			#End Region
			
			#Region "TypedModelProperties"
			
			''' <summary>
			''' Must name the class that NewRow creates.
			''' </summary>
			Public Overrides ReadOnly Property RowType As System.Type
				
				Get
					Return GetType(BV_BENLNDBERTable.BV_BENLNDBERRow)
				End Get
				
			End Property
			
			''' <summary>
			''' Marks this table as Base; the four child tables return Child.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				
				Get
					Return PatConstants.enumTableKind.Base
				End Get
				
			End Property
			
			''' <summary>
			''' Row of the base table. Besides its three columns, it offers three properties for
			''' each child table: one that returns the single linked child row, a value property
			''' over that row's VALUEDB column, and a _DESC property over its VALUE column.
			''' </summary>
			Public Class BV_BENLNDBERRow
				
				Inherits ObroFen.Data.ModelRow
				
				#Region "Constructors"
				
				''' <summary>
				''' Can be called by constructors of inherited rows
				''' </summary>
				Public Sub New(ByVal table As BV_BENLNDBERTable)
					
					MyBase.New(table)
				End Sub
				
				#End Region
				
				#Region "Columns"
				
				Public Property IDX As Integer
					
					Get
						' Each accessor casts _container to BV_BENLNDBERTable and reads the column
						' field from it at call time. A row therefore works with the column
						' objects of the table it belongs to, and a container of any other type
						' raises InvalidCastException.
						Return MyBase.Get(DirectCast(MyBase._container, BV_BENLNDBERTable).IDXColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BV_BENLNDBERTable).IDXColumn, value)
					End Set
					
				End Property
				
				Public Property PKEY As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BV_BENLNDBERTable).PKEYColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BV_BENLNDBERTable).PKEYColumn, value)
					End Set
					
				End Property
				
				Public Property REFPKEY As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BV_BENLNDBERTable).REFPKEYColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BV_BENLNDBERTable).REFPKEYColumn, value)
					End Set
					
				End Property
				
				#End Region
				
				#Region "ChildTables"
				
				''' <summary>
				''' Find-or-create accessor: returns the first BENLNDBER row whose REFPKEY equals
				''' this row's PKEY, and if there is none, creates, links and adds one. Merely
				''' reading it can therefore change the child table, and so can reading BENLND or
				''' BENLND_DESC, which go through it. The same pattern repeats for the other three
				''' child tables.
				''' </summary>
				Public ReadOnly Property BENLNDBER_Row As BENLNDBERTable.BENLNDBERRow
					
					Get
						'! Return value must be TypeCasted !'
						Dim Index As ModelRowCollection
						Dim result As BENLNDBERTable.BENLNDBERRow
						
						' Fetches the child table by the name BENLNDBER and casts it; this is the
						' name the child table passes to its base constructor.
						Dim t As BENLNDBERTable = DirectCast(ME.GetSafeChildTableProperties("BENLNDBER"), BENLNDBERTable)
						' Uses the child table's index over the single REFPKEY column and asks for
						' the rows holding this row's PKEY. This is the same pairing that the
						' BV_BENLNDBER_BENLNDBER relation declares.
						Index = t.IndexContainer.GetIndex(New ModelColumn() { t.REFPKEYColumn }).Rows(New Object() { ME.PKEY })
						
						If (Index.Count <> 0) Then 
							
							' When several child rows share this REFPKEY, only the first one the
							' index returns is used, and the others are left untouched.
							result = DirectCast(Index(0), BENLNDBERTable.BENLNDBERRow)
						Else 
							
							' No linked row exists yet, so NewRow gives a row whose key InitRow
							' set from RowIdentifier. PKEY is then replaced by a new GUID in
							' format N (32 hexadecimal digits, no hyphens), and REFPKEY is set to
							' this row's PKEY. Example: for a parent with PKEY P1 and no match,
							' the first read adds one row with REFPKEY P1, and the second read
							' gets Count 1 from the index and returns that row.
							result = DirectCast(t.NewRow, BENLNDBERTable.BENLNDBERRow)
							result.PKEY = System.Guid.NewGuid.ToString("N")
							result.REFPKEY = ME.PKEY
							' The row is added only after both keys are set, so later reads find
							' it through the REFPKEY lookup instead of adding a second row.
							t.AddRow(result)
						End If
						
						Return result
					End Get
					
				End Property
				
				''' <summary>
				''' Returns the stored value of the BENLNDBER child row from VALUEDB; BENLND_DESC
				''' reads VALUE of the same row instead. Both reads create the child row if it is
				''' missing.
				''' </summary>
				Public Property BENLND As String
					
					Get
						Return ME.BENLNDBER_Row.VALUEDB
					End Get
					Set
						' Fetches the child row once into cRow, so the comparison and both writes
						' act on the same row.
						Dim cRow As BENLNDBERTable.BENLNDBERRow = ME.BENLNDBER_Row
						' Writes only when Compare.String returns False for the stored VALUEDB and
						' the new value. A write sets both VALUEDB and VALUE to the same string,
						' so after BENLND = X, both BENLND and BENLND_DESC return X until VALUE is
						' written elsewhere.
						If Not Compare.String(cRow.VALUEDB, value)  Then 
							
							cRow.VALUEDB = value
							cRow.VALUE = value
						End If
					End Set
					
				End Property
				
				''' <summary>
				''' Read-only. It can differ from BENLND only when VALUE was written directly on the
				''' child row, since the BENLND setter keeps the two equal.
				''' </summary>
				Public ReadOnly Property BENLND_DESC As String
					
					Get
						Return ME.BENLNDBER_Row.VALUE
					End Get
					
				End Property
				
				''' <summary>
				''' Same find-or-create lookup as BENLNDBER_Row, against the BENABKOMMBER child
				''' table and its REFPKEY index.
				''' </summary>
				Public ReadOnly Property BENABKOMMBER_Row As BENABKOMMBERTable.BENABKOMMBERRow
					
					Get
						'! Return value must be TypeCasted !'
						Dim Index As ModelRowCollection
						Dim result As BENABKOMMBERTable.BENABKOMMBERRow
						
						Dim t As BENABKOMMBERTable = DirectCast(ME.GetSafeChildTableProperties("BENABKOMMBER"), BENABKOMMBERTable)
						Index = t.IndexContainer.GetIndex(New ModelColumn() { t.REFPKEYColumn }).Rows(New Object() { ME.PKEY })
						
						If (Index.Count <> 0) Then 
							
							result = DirectCast(Index(0), BENABKOMMBERTable.BENABKOMMBERRow)
						Else 
							
							' Same creation path as for BENLNDBER: a fresh GUID key, REFPKEY set
							' to this row's PKEY, then the row is added.
							result = DirectCast(t.NewRow, BENABKOMMBERTable.BENABKOMMBERRow)
							result.PKEY = System.Guid.NewGuid.ToString("N")
							result.REFPKEY = ME.PKEY
							t.AddRow(result)
						End If
						
						Return result
					End Get
					
				End Property
				
				''' <summary>
				''' Returns VALUEDB of the BENABKOMMBER child row. The setter follows the BENLND
				''' pattern and writes VALUE alongside VALUEDB when Compare.String returns False.
				''' </summary>
				Public Property BENABKOMM As String
					
					Get
						Return ME.BENABKOMMBER_Row.VALUEDB
					End Get
					Set
						Dim cRow As BENABKOMMBERTable.BENABKOMMBERRow = ME.BENABKOMMBER_Row
						If Not Compare.String(cRow.VALUEDB, value)  Then 
							
							cRow.VALUEDB = value
							cRow.VALUE = value
						End If
					End Set
					
				End Property
				
				''' <summary>
				''' Returns VALUE of the same child row; reading it also creates that row if none is
				''' linked yet.
				''' </summary>
				Public ReadOnly Property BENABKOMM_DESC As String
					
					Get
						Return ME.BENABKOMMBER_Row.VALUE
					End Get
					
				End Property
				
				''' <summary>
				''' Find-or-create lookup against the BENSTATBER child table, keyed by this row's
				''' PKEY.
				''' </summary>
				Public ReadOnly Property BENSTATBER_Row As BENSTATBERTable.BENSTATBERRow
					
					Get
						'! Return value must be TypeCasted !'
						Dim Index As ModelRowCollection
						Dim result As BENSTATBERTable.BENSTATBERRow
						
						Dim t As BENSTATBERTable = DirectCast(ME.GetSafeChildTableProperties("BENSTATBER"), BENSTATBERTable)
						Index = t.IndexContainer.GetIndex(New ModelColumn() { t.REFPKEYColumn }).Rows(New Object() { ME.PKEY })
						
						If (Index.Count <> 0) Then 
							
							result = DirectCast(Index(0), BENSTATBERTable.BENSTATBERRow)
						Else 
							
							result = DirectCast(t.NewRow, BENSTATBERTable.BENSTATBERRow)
							result.PKEY = System.Guid.NewGuid.ToString("N")
							result.REFPKEY = ME.PKEY
							t.AddRow(result)
						End If
						
						Return result
					End Get
					
				End Property
				
				''' <summary>
				''' Same read and compare-then-write pattern as BENLND, applied to the BENSTATBER
				''' child row.
				''' </summary>
				Public Property BENSTAT As String
					
					Get
						Return ME.BENSTATBER_Row.VALUEDB
					End Get
					Set
						Dim cRow As BENSTATBERTable.BENSTATBERRow = ME.BENSTATBER_Row
						If Not Compare.String(cRow.VALUEDB, value)  Then 
							
							cRow.VALUEDB = value
							cRow.VALUE = value
						End If
					End Set
					
				End Property
				
				Public ReadOnly Property BENSTAT_DESC As String
					
					Get
						Return ME.BENSTATBER_Row.VALUE
					End Get
					
				End Property
				
				''' <summary>
				''' Find-or-create lookup against the BEMBER child table, keyed by this row's PKEY.
				''' </summary>
				Public ReadOnly Property BEMBER_Row As BEMBERTable.BEMBERRow
					
					Get
						'! Return value must be TypeCasted !'
						Dim Index As ModelRowCollection
						Dim result As BEMBERTable.BEMBERRow
						
						Dim t As BEMBERTable = DirectCast(ME.GetSafeChildTableProperties("BEMBER"), BEMBERTable)
						Index = t.IndexContainer.GetIndex(New ModelColumn() { t.REFPKEYColumn }).Rows(New Object() { ME.PKEY })
						
						If (Index.Count <> 0) Then 
							
							result = DirectCast(Index(0), BEMBERTable.BEMBERRow)
						Else 
							
							result = DirectCast(t.NewRow, BEMBERTable.BEMBERRow)
							result.PKEY = System.Guid.NewGuid.ToString("N")
							result.REFPKEY = ME.PKEY
							t.AddRow(result)
						End If
						
						Return result
					End Get
					
				End Property
				
				''' <summary>
				''' Same read and compare-then-write pattern as BENLND, applied to the BEMBER child
				''' row.
				''' </summary>
				Public Property BEM As String
					
					Get
						Return ME.BEMBER_Row.VALUEDB
					End Get
					Set
						Dim cRow As BEMBERTable.BEMBERRow = ME.BEMBER_Row
						If Not Compare.String(cRow.VALUEDB, value)  Then 
							
							cRow.VALUEDB = value
							cRow.VALUE = value
						End If
					End Set
					
				End Property
				
				Public ReadOnly Property BEM_DESC As String
					
					Get
						' Like the other _DESC properties, reading this creates the BEMBER row if
						' none is linked yet.
						Return ME.BEMBER_Row.VALUE
					End Get
					
				End Property
				
				#End Region
				
			End Class
			
			#End Region
			
		End Class
		
		#End Region
		
		#Region "BENLNDBERTable"
		
		''' <summary>
		''' Child table holding BENLNDBER rows, linked to BV_BENLNDBER through REFPKEY.
		''' BENABKOMMBERTable, BENSTATBERTable and BEMBERTable repeat its layout and code under
		''' their own names. Each declares its own columns, so a layout change here does not carry
		''' over to them.
		''' </summary>
		Public Class BENLNDBERTable
			
			Inherits ObroFen.Data.Specialized.ModelTable
			
			#Region "Columns"
			
			''' <summary>
			''' Eight columns: PKEY as primary key, REFPKEY holding the owning BV_BENLNDBER row's
			''' PKEY, IDX, and five string columns. BV_BENLNDBERView wraps the last five, and
			''' BV_BENLNDBERRow writes VALUEDB and VALUE through its BENLND setter.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
			
			#End Region
			
			#Region "Constructors"
			
			''' <summary>
			''' Will be called by Clone
			''' </summary>
			''' <remarks>
			''' This Sub is called only directly after the table was created. The actual table and column properties may have not yet been defined.
			''' </remarks>
			Protected Sub New()
				
				' Structure-only constructor used by Clone; it passes no parent table to the base.
				MyBase.New("BENLNDBER")
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				Me.AddColumns
				Me.InitClass
			End Sub
			
			''' <summary>
			''' Is called by BV_BENLNDBERTable.CreateChildTables
			''' </summary>
			Public Sub New(ByVal parentTable As BV_BENLNDBERTable)
				
				' Called from BV_BENLNDBERTable.CreateChildTables with the parent table. Apart
				' from the parent argument, it builds the same columns as the protected
				' constructor.
				MyBase.New("BENLNDBER", parentTable)
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				Me.AddColumns
				Me.InitClass
			End Sub
			
			''' <summary>
			''' Is called by ModelRowContainer.CloneStructure
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				
				' The clone comes from the protected constructor, so it is not tied to a parent
				' table. Expressions and ExtendedProperties are copied; rows are not copied here.
				Dim result As BENLNDBERTable = New BENLNDBERTable()
				MyBase.Expressions.CopyTo(result.Expressions)
				MyBase.ExtendedProperties.CopyTo(result.ExtendedProperties)
				Return result
			End Function
			
			''' <summary>
			''' Adds all columns at once
			''' </summary>
			Protected Sub AddColumns()
				' Adds PKEY, REFPKEY and IDX, then the five string columns. All four child tables
				' use this same order.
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
			''' Will be called by NewRow(...) and respective methods in the data model
			''' </summary>
			''' <remarks>
			''' This Sub can be overridden by inherited model tables to implement custom logic
			''' </remarks>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				
				' Sets the primary key from RowIdentifier. When BV_BENLNDBERRow's lookup creates a
				' row, it replaces this key with a GUID.
				result(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			
			''' <summary>
			''' Create a new BENLNDBERRow, initialized with primary key
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				
				Return Me.InitRow(New BENLNDBERTable.BENLNDBERRow(Me))
			End Function
			
			#End Region
			
			#Region "TypedModelProperties"
			
			Public Overrides ReadOnly Property RowType As System.Type
				
				Get
					Return GetType(BENLNDBERTable.BENLNDBERRow)
				End Get
				
			End Property
			
			''' <summary>
			''' Returns Child, as opposed to Base for BV_BENLNDBERTable.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				
				Get
					Return PatConstants.enumTableKind.Child
				End Get
				
			End Property
			
			''' <summary>
			''' Row of BENLNDBERTable. Each property casts _container to BENLNDBERTable, so the row
			''' works only inside a table of that type.
			''' </summary>
			Public Class BENLNDBERRow
				
				Inherits ObroFen.Data.ModelRow
				
				#Region "Constructors"
				
				''' <summary>
				''' Can be called by constructors of inherited rows
				''' </summary>
				Public Sub New(ByVal table As BENLNDBERTable)
					
					MyBase.New(table)
				End Sub
				
				#End Region
				
				#Region "Columns"
				
				Public Property PKEY As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENLNDBERTable).PKEYColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENLNDBERTable).PKEYColumn, value)
					End Set
					
				End Property
				
				Public Property REFPKEY As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENLNDBERTable).REFPKEYColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENLNDBERTable).REFPKEYColumn, value)
					End Set
					
				End Property
				
				Public Property IDX As Integer
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENLNDBERTable).IDXColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENLNDBERTable).IDXColumn, value)
					End Set
					
				End Property
				
				''' <summary>
				''' Written together with VALUEDB by the parent row's BENLND setter, and read back
				''' as BENLND_DESC.
				''' </summary>
				Public Property VALUE As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENLNDBERTable).VALUEColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENLNDBERTable).VALUEColumn, value)
					End Set
					
				End Property
				
				Public Property VALUEFIC As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENLNDBERTable).VALUEFICColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENLNDBERTable).VALUEFICColumn, value)
					End Set
					
				End Property
				
				Public Property VALUEQMODE As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENLNDBERTable).VALUEQMODEColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENLNDBERTable).VALUEQMODEColumn, value)
					End Set
					
				End Property
				
				Public Property VALUEINFOCONDPARAM As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENLNDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENLNDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
					
				End Property
				
				''' <summary>
				''' Read as BENLND on the parent row; the parent's setter compares against this
				''' value before writing.
				''' </summary>
				Public Property VALUEDB As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENLNDBERTable).VALUEDBColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENLNDBERTable).VALUEDBColumn, value)
					End Set
					
				End Property
				
				#End Region
				
			End Class
			
			#End Region
			
		End Class
		
		#End Region
		
		#Region "BENABKOMMBERTable"
		
		''' <summary>
		''' Child table for BENABKOMMBER rows, with the same layout and behavior as BENLNDBERTable;
		''' the parent and the view reach it by the name BENABKOMMBER.
		''' </summary>
		Public Class BENABKOMMBERTable
			
			Inherits ObroFen.Data.Specialized.ModelTable
			
			#Region "Columns"
			
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
			
			#End Region
			
			#Region "Constructors"
			
			''' <summary>
			''' Will be called by Clone
			''' </summary>
			''' <remarks>
			''' This Sub is called only directly after the table was created. The actual table and column properties may have not yet been defined.
			''' </remarks>
			Protected Sub New()
				
				MyBase.New("BENABKOMMBER")
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				Me.AddColumns
				Me.InitClass
			End Sub
			
			''' <summary>
			''' Is called by BV_BENLNDBERTable.CreateChildTables
			''' </summary>
			Public Sub New(ByVal parentTable As BV_BENLNDBERTable)
				
				' Called by BV_BENLNDBERTable.CreateChildTables. The name given here is the key
				' the view and the parent row use to find this table.
				MyBase.New("BENABKOMMBER", parentTable)
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				Me.AddColumns
				Me.InitClass
			End Sub
			
			''' <summary>
			''' Is called by ModelRowContainer.CloneStructure
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				
				' The clone is built without a parent; only Expressions and ExtendedProperties are
				' copied.
				Dim result As BENABKOMMBERTable = New BENABKOMMBERTable()
				MyBase.Expressions.CopyTo(result.Expressions)
				MyBase.ExtendedProperties.CopyTo(result.ExtendedProperties)
				Return result
			End Function
			
			''' <summary>
			''' Adds all columns at once
			''' </summary>
			Protected Sub AddColumns()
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
			''' Will be called by NewRow(...) and respective methods in the data model
			''' </summary>
			''' <remarks>
			''' This Sub can be overridden by inherited model tables to implement custom logic
			''' </remarks>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				
				' Takes the primary key from RowIdentifier; BENABKOMMBER_Row replaces it with a
				' GUID when it creates the row.
				result(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			
			''' <summary>
			''' Create a new BENABKOMMBERRow, initialized with primary key
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				
				Return Me.InitRow(New BENABKOMMBERTable.BENABKOMMBERRow(Me))
			End Function
			
			#End Region
			
			#Region "TypedModelProperties"
			
			Public Overrides ReadOnly Property RowType As System.Type
				
				Get
					Return GetType(BENABKOMMBERTable.BENABKOMMBERRow)
				End Get
				
			End Property
			
			''' <summary>
			''' Child kind, like the other three child tables.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				
				Get
					Return PatConstants.enumTableKind.Child
				End Get
				
			End Property
			
			''' <summary>
			''' Row of BENABKOMMBERTable; its properties cast _container to that table type.
			''' </summary>
			Public Class BENABKOMMBERRow
				
				Inherits ObroFen.Data.ModelRow
				
				#Region "Constructors"
				
				''' <summary>
				''' Can be called by constructors of inherited rows
				''' </summary>
				Public Sub New(ByVal table As BENABKOMMBERTable)
					
					MyBase.New(table)
				End Sub
				
				#End Region
				
				#Region "Columns"
				
				Public Property PKEY As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENABKOMMBERTable).PKEYColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENABKOMMBERTable).PKEYColumn, value)
					End Set
					
				End Property
				
				Public Property REFPKEY As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENABKOMMBERTable).REFPKEYColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENABKOMMBERTable).REFPKEYColumn, value)
					End Set
					
				End Property
				
				Public Property IDX As Integer
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENABKOMMBERTable).IDXColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENABKOMMBERTable).IDXColumn, value)
					End Set
					
				End Property
				
				''' <summary>
				''' Written with VALUEDB by the parent's BENABKOMM setter, and read back as
				''' BENABKOMM_DESC.
				''' </summary>
				Public Property VALUE As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENABKOMMBERTable).VALUEColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENABKOMMBERTable).VALUEColumn, value)
					End Set
					
				End Property
				
				Public Property VALUEFIC As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENABKOMMBERTable).VALUEFICColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENABKOMMBERTable).VALUEFICColumn, value)
					End Set
					
				End Property
				
				Public Property VALUEQMODE As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENABKOMMBERTable).VALUEQMODEColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENABKOMMBERTable).VALUEQMODEColumn, value)
					End Set
					
				End Property
				
				Public Property VALUEINFOCONDPARAM As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENABKOMMBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENABKOMMBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
					
				End Property
				
				''' <summary>
				''' Backs BENABKOMM on the parent row, whose setter compares against this value and
				''' then writes VALUE alongside it.
				''' </summary>
				Public Property VALUEDB As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENABKOMMBERTable).VALUEDBColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENABKOMMBERTable).VALUEDBColumn, value)
					End Set
					
				End Property
				
				#End Region
				
			End Class
			
			#End Region
			
		End Class
		
		#End Region
		
		#Region "BENSTATBERTable"
		
		''' <summary>
		''' Child table for BENSTATBER rows, laid out like BENLNDBERTable and reached by the name
		''' BENSTATBER.
		''' </summary>
		Public Class BENSTATBERTable
			
			Inherits ObroFen.Data.Specialized.ModelTable
			
			#Region "Columns"
			
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
			
			#End Region
			
			#Region "Constructors"
			
			''' <summary>
			''' Will be called by Clone
			''' </summary>
			''' <remarks>
			''' This Sub is called only directly after the table was created. The actual table and column properties may have not yet been defined.
			''' </remarks>
			Protected Sub New()
				
				MyBase.New("BENSTATBER")
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				Me.AddColumns
				Me.InitClass
			End Sub
			
			''' <summary>
			''' Is called by BV_BENLNDBERTable.CreateChildTables
			''' </summary>
			Public Sub New(ByVal parentTable As BV_BENLNDBERTable)
				
				' The name BENSTATBER must match the keys used by CreateColumns in the view and by
				' BENSTATBER_Row on the parent row.
				MyBase.New("BENSTATBER", parentTable)
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				Me.AddColumns
				Me.InitClass
			End Sub
			
			''' <summary>
			''' Is called by ModelRowContainer.CloneStructure
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				
				' The clone is built without a parent; only Expressions and ExtendedProperties are
				' copied.
				Dim result As BENSTATBERTable = New BENSTATBERTable()
				MyBase.Expressions.CopyTo(result.Expressions)
				MyBase.ExtendedProperties.CopyTo(result.ExtendedProperties)
				Return result
			End Function
			
			''' <summary>
			''' Adds all columns at once
			''' </summary>
			Protected Sub AddColumns()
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
			''' Will be called by NewRow(...) and respective methods in the data model
			''' </summary>
			''' <remarks>
			''' This Sub can be overridden by inherited model tables to implement custom logic
			''' </remarks>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				
				' Takes the primary key from RowIdentifier; BENSTATBER_Row replaces it with a GUID
				' when it creates the row.
				result(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			
			''' <summary>
			''' Create a new BENSTATBERRow, initialized with primary key
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				
				Return Me.InitRow(New BENSTATBERTable.BENSTATBERRow(Me))
			End Function
			
			#End Region
			
			#Region "TypedModelProperties"
			
			Public Overrides ReadOnly Property RowType As System.Type
				
				Get
					Return GetType(BENSTATBERTable.BENSTATBERRow)
				End Get
				
			End Property
			
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				
				Get
					Return PatConstants.enumTableKind.Child
				End Get
				
			End Property
			
			''' <summary>
			''' Row of BENSTATBERTable; its properties cast _container to that table type.
			''' </summary>
			Public Class BENSTATBERRow
				
				Inherits ObroFen.Data.ModelRow
				
				#Region "Constructors"
				
				''' <summary>
				''' Can be called by constructors of inherited rows
				''' </summary>
				Public Sub New(ByVal table As BENSTATBERTable)
					
					MyBase.New(table)
				End Sub
				
				#End Region
				
				#Region "Columns"
				
				Public Property PKEY As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENSTATBERTable).PKEYColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENSTATBERTable).PKEYColumn, value)
					End Set
					
				End Property
				
				Public Property REFPKEY As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENSTATBERTable).REFPKEYColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENSTATBERTable).REFPKEYColumn, value)
					End Set
					
				End Property
				
				Public Property IDX As Integer
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENSTATBERTable).IDXColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENSTATBERTable).IDXColumn, value)
					End Set
					
				End Property
				
				''' <summary>
				''' Written with VALUEDB by the parent's BENSTAT setter, and read back as
				''' BENSTAT_DESC.
				''' </summary>
				Public Property VALUE As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENSTATBERTable).VALUEColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENSTATBERTable).VALUEColumn, value)
					End Set
					
				End Property
				
				Public Property VALUEFIC As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENSTATBERTable).VALUEFICColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENSTATBERTable).VALUEFICColumn, value)
					End Set
					
				End Property
				
				Public Property VALUEQMODE As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENSTATBERTable).VALUEQMODEColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENSTATBERTable).VALUEQMODEColumn, value)
					End Set
					
				End Property
				
				Public Property VALUEINFOCONDPARAM As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENSTATBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENSTATBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
					
				End Property
				
				''' <summary>
				''' Backs BENSTAT on the parent row, whose setter compares against this value before
				''' writing.
				''' </summary>
				Public Property VALUEDB As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BENSTATBERTable).VALUEDBColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BENSTATBERTable).VALUEDBColumn, value)
					End Set
					
				End Property
				
				#End Region
				
			End Class
			
			#End Region
			
		End Class
		
		#End Region
		
		#Region "BEMBERTable"
		
		''' <summary>
		''' Child table for BEMBER rows, laid out like BENLNDBERTable and reached by the name
		''' BEMBER.
		''' </summary>
		Public Class BEMBERTable
			
			Inherits ObroFen.Data.Specialized.ModelTable
			
			#Region "Columns"
			
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
			
			#End Region
			
			#Region "Constructors"
			
			''' <summary>
			''' Will be called by Clone
			''' </summary>
			''' <remarks>
			''' This Sub is called only directly after the table was created. The actual table and column properties may have not yet been defined.
			''' </remarks>
			Protected Sub New()
				
				MyBase.New("BEMBER")
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				Me.AddColumns
				Me.InitClass
			End Sub
			
			''' <summary>
			''' Is called by BV_BENLNDBERTable.CreateChildTables
			''' </summary>
			Public Sub New(ByVal parentTable As BV_BENLNDBERTable)
				
				' The name BEMBER must match the keys used by CreateColumns in the view and by
				' BEMBER_Row on the parent row.
				MyBase.New("BEMBER", parentTable)
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				Me.AddColumns
				Me.InitClass
			End Sub
			
			''' <summary>
			''' Is called by ModelRowContainer.CloneStructure
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				
				' The clone is built without a parent; only Expressions and ExtendedProperties are
				' copied.
				Dim result As BEMBERTable = New BEMBERTable()
				MyBase.Expressions.CopyTo(result.Expressions)
				MyBase.ExtendedProperties.CopyTo(result.ExtendedProperties)
				Return result
			End Function
			
			''' <summary>
			''' Adds all columns at once
			''' </summary>
			Protected Sub AddColumns()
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
			''' Will be called by NewRow(...) and respective methods in the data model
			''' </summary>
			''' <remarks>
			''' This Sub can be overridden by inherited model tables to implement custom logic
			''' </remarks>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				
				' Takes the primary key from RowIdentifier; BEMBER_Row replaces it with a GUID
				' when it creates the row.
				result(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			
			''' <summary>
			''' Create a new BEMBERRow, initialized with primary key
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				
				Return Me.InitRow(New BEMBERTable.BEMBERRow(Me))
			End Function
			
			#End Region
			
			#Region "TypedModelProperties"
			
			Public Overrides ReadOnly Property RowType As System.Type
				
				Get
					Return GetType(BEMBERTable.BEMBERRow)
				End Get
				
			End Property
			
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				
				Get
					Return PatConstants.enumTableKind.Child
				End Get
				
			End Property
			
			''' <summary>
			''' Row of BEMBERTable; its properties cast _container to that table type.
			''' </summary>
			Public Class BEMBERRow
				
				Inherits ObroFen.Data.ModelRow
				
				#Region "Constructors"
				
				''' <summary>
				''' Can be called by constructors of inherited rows
				''' </summary>
				Public Sub New(ByVal table As BEMBERTable)
					
					MyBase.New(table)
				End Sub
				
				#End Region
				
				#Region "Columns"
				
				Public Property PKEY As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BEMBERTable).PKEYColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BEMBERTable).PKEYColumn, value)
					End Set
					
				End Property
				
				Public Property REFPKEY As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BEMBERTable).REFPKEYColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BEMBERTable).REFPKEYColumn, value)
					End Set
					
				End Property
				
				Public Property IDX As Integer
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BEMBERTable).IDXColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BEMBERTable).IDXColumn, value)
					End Set
					
				End Property
				
				''' <summary>
				''' Written with VALUEDB by the parent's BEM setter, and read back as BEM_DESC.
				''' </summary>
				Public Property VALUE As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BEMBERTable).VALUEColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BEMBERTable).VALUEColumn, value)
					End Set
					
				End Property
				
				Public Property VALUEFIC As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BEMBERTable).VALUEFICColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BEMBERTable).VALUEFICColumn, value)
					End Set
					
				End Property
				
				Public Property VALUEQMODE As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BEMBERTable).VALUEQMODEColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BEMBERTable).VALUEQMODEColumn, value)
					End Set
					
				End Property
				
				Public Property VALUEINFOCONDPARAM As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BEMBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BEMBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
					
				End Property
				
				''' <summary>
				''' Backs BEM on the parent row, whose setter compares against this value before
				''' writing.
				''' </summary>
				Public Property VALUEDB As String
					
					Get
						Return MyBase.Get(DirectCast(MyBase._container, BEMBERTable).VALUEDBColumn)
					End Get
					Set
						MyBase.Set(DirectCast(MyBase._container, BEMBERTable).VALUEDBColumn, value)
					End Set
					
				End Property
				
				#End Region
				
			End Class
			
			#End Region
			
		End Class
		
		#End Region
		
		#Region "BV_BENLNDBERRowView"
		
		Partial Public Class BV_BENLNDBERRowView
			
			Inherits ModelRowView
			
			#Region "Columns"
			
			''' <summary>
			''' Row view over BV_BENLNDBERView; each property casts _container to the view and reads
			''' or writes through one of its twenty columns. The DisplayName on each VALUE property
			''' ends in _DESC, and the one on each VALUEDB property is the bare child name. This
			''' matches BENLND_DESC and BENLND on BV_BENLNDBERRow, while the other three properties
			''' in each group keep their own names.
			''' </summary>
			<DisplayName("BENLNDBER_DESC")> _
			Public Property BENLNDBER_VALUE As String
				
				Get
					' The container must be a BV_BENLNDBERView, which holds when the row view came
					' from that view's NewRow. The column returned here wraps
					' BENLNDBERTable.VALUEColumn.
					Return MyBase.Get(DirectCast(MyBase._container, BV_BENLNDBERView).BENLNDBER_VALUEColumn)
				End Get
				Set
					' Writes through the view column built over BENLNDBERTable.VALUEColumn. Unlike
					' BV_BENLNDBERRow.BENLND, this setter does no VALUEDB comparison and no paired
					' write.
					MyBase.Set(DirectCast(MyBase._container, BV_BENLNDBERView).BENLNDBER_VALUEColumn, value)
				End Set
				
			End Property
			
			<DisplayName("BENLNDBER_VALUEFIC")> _
			Public Property BENLNDBER_VALUEFIC As String
				
				Get
					Return MyBase.Get(DirectCast(MyBase._container, BV_BENLNDBERView).BENLNDBER_VALUEFICColumn)
				End Get
				Set
					MyBase.Set(DirectCast(MyBase._container, BV_BENLNDBERView).BENLNDBER_VALUEFICColumn, value)
				End Set
				
			End Property
			
			<DisplayName("BENLNDBER_VALUEQMODE")> _
			Public Property BENLNDBER_VALUEQMODE As String
				
				Get
					Return MyBase.Get(DirectCast(MyBase._container, BV_BENLNDBERView).BENLNDBER_VALUEQMODEColumn)
				End Get
				Set
					MyBase.Set(DirectCast(MyBase._container, BV_BENLNDBERView).BENLNDBER_VALUEQMODEColumn, value)
				End Set
				
			End Property
			
			<DisplayName("BENLNDBER_VALUEINFOCONDPARAM")> _
			Public Property BENLNDBER_VALUEINFOCONDPARAM As String
				
				Get
					Return MyBase.Get(DirectCast(MyBase._container, BV_BENLNDBERView).BENLNDBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set
					MyBase.Set(DirectCast(MyBase._container, BV_BENLNDBERView).BENLNDBER_VALUEINFOCONDPARAMColumn, value)
				End Set
				
			End Property
			
			''' <summary>
			''' Displayed as BENLNDBER; wraps the VALUEDB column that BV_BENLNDBERRow exposes as
			''' BENLND.
			''' </summary>
			<DisplayName("BENLNDBER")> _
			Public Property BENLNDBER_VALUEDB As String
				
				Get
					Return MyBase.Get(DirectCast(MyBase._container, BV_BENLNDBERView).BENLNDBER_VALUEDBColumn)
				End Get
				Set
					MyBase.Set(DirectCast(MyBase._container, BV_BENLNDBERView).BENLNDBER_VALUEDBColumn, value)
				End Set
				
			End Property
			
			''' <summary>
			''' Start of the BENABKOMMBER group, with the same display naming: VALUE shown as
			''' BENABKOMMBER_DESC and VALUEDB as BENABKOMMBER.
			''' </summary>
			<DisplayName("BENABKOMMBER_DESC")> _
			Public Property BENABKOMMBER_VALUE As String
				
				Get
					Return MyBase.Get(DirectCast(MyBase._container, BV_BENLNDBERView).BENABKOMMBER_VALUEColumn)
				End Get
				Set
					MyBase.Set(DirectCast(MyBase._container, BV_BENLNDBERView).BENABKOMMBER_VALUEColumn, value)
				End Set
				
			End Property
			
			<DisplayName("BENABKOMMBER_VALUEFIC")> _
			Public Property BENABKOMMBER_VALUEFIC As String
				
				Get
					Return MyBase.Get(DirectCast(MyBase._container, BV_BENLNDBERView).BENABKOMMBER_VALUEFICColumn)
				End Get
				Set
					MyBase.Set(DirectCast(MyBase._container, BV_BENLNDBERView).BENABKOMMBER_VALUEFICColumn, value)
				End Set
				
			End Property
			
			<DisplayName("BENABKOMMBER_VALUEQMODE")> _
			Public Property BENABKOMMBER_VALUEQMODE As String
				
				Get
					Return MyBase.Get(DirectCast(MyBase._container, BV_BENLNDBERView).BENABKOMMBER_VALUEQMODEColumn)
				End Get
				Set
					MyBase.Set(DirectCast(MyBase._container, BV_BENLNDBERView).BENABKOMMBER_VALUEQMODEColumn, value)
				End Set
				
			End Property
			
			<DisplayName("BENABKOMMBER_VALUEINFOCONDPARAM")> _
			Public Property BENABKOMMBER_VALUEINFOCONDPARAM As String
				
				Get
					Return MyBase.Get(DirectCast(MyBase._container, BV_BENLNDBERView).BENABKOMMBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set
					MyBase.Set(DirectCast(MyBase._container, BV_BENLNDBERView).BENABKOMMBER_VALUEINFOCONDPARAMColumn, value)
				End Set
				
			End Property
			
			<DisplayName("BENABKOMMBER")> _
			Public Property BENABKOMMBER_VALUEDB As String
				
				Get
					Return MyBase.Get(DirectCast(MyBase._container, BV_BENLNDBERView).BENABKOMMBER_VALUEDBColumn)
				End Get
				Set
					MyBase.Set(DirectCast(MyBase._container, BV_BENLNDBERView).BENABKOMMBER_VALUEDBColumn, value)
				End Set
				
			End Property
			
			''' <summary>
			''' Start of the BENSTATBER group: VALUE shown as BENSTATBER_DESC and VALUEDB as
			''' BENSTATBER.
			''' </summary>
			<DisplayName("BENSTATBER_DESC")> _
			Public Property BENSTATBER_VALUE As String
				
				Get
					Return MyBase.Get(DirectCast(MyBase._container, BV_BENLNDBERView).BENSTATBER_VALUEColumn)
				End Get
				Set
					MyBase.Set(DirectCast(MyBase._container, BV_BENLNDBERView).BENSTATBER_VALUEColumn, value)
				End Set
				
			End Property
			
			<DisplayName("BENSTATBER_VALUEFIC")> _
			Public Property BENSTATBER_VALUEFIC As String
				
				Get
					Return MyBase.Get(DirectCast(MyBase._container, BV_BENLNDBERView).BENSTATBER_VALUEFICColumn)
				End Get
				Set
					MyBase.Set(DirectCast(MyBase._container, BV_BENLNDBERView).BENSTATBER_VALUEFICColumn, value)
				End Set
				
			End Property
			
			<DisplayName("BENSTATBER_VALUEQMODE")> _
			Public Property BENSTATBER_VALUEQMODE As String
				
				Get
					Return MyBase.Get(DirectCast(MyBase._container, BV_BENLNDBERView).BENSTATBER_VALUEQMODEColumn)
				End Get
				Set
					MyBase.Set(DirectCast(MyBase._container, BV_BENLNDBERView).BENSTATBER_VALUEQMODEColumn, value)
				End Set
				
			End Property
			
			<DisplayName("BENSTATBER_VALUEINFOCONDPARAM")> _
			Public Property BENSTATBER_VALUEINFOCONDPARAM As String
				
				Get
					Return MyBase.Get(DirectCast(MyBase._container, BV_BENLNDBERView).BENSTATBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set
					MyBase.Set(DirectCast(MyBase._container, BV_BENLNDBERView).BENSTATBER_VALUEINFOCONDPARAMColumn, value)
				End Set
				
			End Property
			
			<DisplayName("BENSTATBER")> _
			Public Property BENSTATBER_VALUEDB As String
				
				Get
					Return MyBase.Get(DirectCast(MyBase._container, BV_BENLNDBERView).BENSTATBER_VALUEDBColumn)
				End Get
				Set
					MyBase.Set(DirectCast(MyBase._container, BV_BENLNDBERView).BENSTATBER_VALUEDBColumn, value)
				End Set
				
			End Property
			
			''' <summary>
			''' Start of the BEMBER group: VALUE shown as BEMBER_DESC and VALUEDB as BEMBER.
			''' </summary>
			<DisplayName("BEMBER_DESC")> _
			Public Property BEMBER_VALUE As String
				
				Get
					Return MyBase.Get(DirectCast(MyBase._container, BV_BENLNDBERView).BEMBER_VALUEColumn)
				End Get
				Set
					MyBase.Set(DirectCast(MyBase._container, BV_BENLNDBERView).BEMBER_VALUEColumn, value)
				End Set
				
			End Property
			
			<DisplayName("BEMBER_VALUEFIC")> _
			Public Property BEMBER_VALUEFIC As String
				
				Get
					Return MyBase.Get(DirectCast(MyBase._container, BV_BENLNDBERView).BEMBER_VALUEFICColumn)
				End Get
				Set
					MyBase.Set(DirectCast(MyBase._container, BV_BENLNDBERView).BEMBER_VALUEFICColumn, value)
				End Set
				
			End Property
			
			<DisplayName("BEMBER_VALUEQMODE")> _
			Public Property BEMBER_VALUEQMODE As String
				
				Get
					Return MyBase.Get(DirectCast(MyBase._container, BV_BENLNDBERView).BEMBER_VALUEQMODEColumn)
				End Get
				Set
					MyBase.Set(DirectCast(MyBase._container, BV_BENLNDBERView).BEMBER_VALUEQMODEColumn, value)
				End Set
				
			End Property
			
			<DisplayName("BEMBER_VALUEINFOCONDPARAM")> _
			Public Property BEMBER_VALUEINFOCONDPARAM As String
				
				Get
					Return MyBase.Get(DirectCast(MyBase._container, BV_BENLNDBERView).BEMBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set
					MyBase.Set(DirectCast(MyBase._container, BV_BENLNDBERView).BEMBER_VALUEINFOCONDPARAMColumn, value)
				End Set
				
			End Property
			
			<DisplayName("BEMBER")> _
			Public Property BEMBER_VALUEDB As String
				
				Get
					Return MyBase.Get(DirectCast(MyBase._container, BV_BENLNDBERView).BEMBER_VALUEDBColumn)
				End Get
				Set
					' Last of the twenty properties; its column is the final one that
					' CreateColumns adds.
					MyBase.Set(DirectCast(MyBase._container, BV_BENLNDBERView).BEMBER_VALUEDBColumn, value)
				End Set
				
			End Property
			
			#End Region
			
		End Class
		
		#End Region
		
	End Class
	
	#End Region
	
End Namespace
