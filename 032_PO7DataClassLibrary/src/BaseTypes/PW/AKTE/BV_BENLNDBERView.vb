' Models the BV_BENLNDBER record as a single-row parent table with IDX, PKEY and REFPKEY, plus
' four multi-row child tables: BENLNDBER, BENABKOMMBER, BENSTATBER and BEMBER. The four child
' tables share the same eight columns. When the parent table is built under a P5AKTETable, it
' creates the four child tables and relates its PKEY to each child's REFPKEY. The parent row class
' uses that key to find its child row, or to create one on first access, and writes VALUEDB and
' VALUE together through its short properties such as BENLND. A ModelView flattens the five value
' columns of every child table into twenty prefixed view columns, and its row class reads and
' writes them. CreateView picks the view constructor that matches the runtime type of the parent
' row.
Imports PatConstants
Imports System.ComponentModel

Imports PO7DataClassLibrary.BaseTypes.PW.AKTE
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces

Namespace BaseTypes.PW.AKTE

	Partial Public Class BV_BENLNDBERView
		Inherits ObroFen.Data.Specialized.ModelView
#Region "Fields declarations"

		''' <summary>
		''' The twenty view columns, five for each child table, are assigned only in CreateColumns,
		''' so they and their public accessors are Nothing until CreateColumns has run.
		''' </summary>
		Protected _BENLNDBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _BENLNDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _BENLNDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _BENLNDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _BENLNDBER_VALUEDBColumn As ModelColumn(Of String, String)
		''' <summary>
		''' The BENABKOMMBER group has the same five column kinds as the BENLNDBER group and is
		''' bound to t2 in CreateColumns.
		''' </summary>
		Protected _BENABKOMMBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _BENABKOMMBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _BENABKOMMBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _BENABKOMMBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _BENABKOMMBER_VALUEDBColumn As ModelColumn(Of String, String)
		''' <summary>
		''' The BENSTATBER group is bound to t3 in CreateColumns.
		''' </summary>
		Protected _BENSTATBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _BENSTATBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _BENSTATBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _BENSTATBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _BENSTATBER_VALUEDBColumn As ModelColumn(Of String, String)
		''' <summary>
		''' The BEMBER group is bound to t4 in CreateColumns.
		''' </summary>
		Protected _BEMBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _BEMBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _BEMBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _BEMBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _BEMBER_VALUEDBColumn As ModelColumn(Of String, String)
#End Region
#Region "Constructors"
		''' <summary>
		''' Builds a view over the table with no parent row, the case CreateView uses when its
		''' parentRow is Nothing. Every constructor here passes the same view name
		''' P5AKTE_BV_BENLNDBER, however the view is scoped.
		''' </summary>
		Public Sub New(ByVal mt As BV_BENLNDBERTable)
			MyBase.New("P5AKTE_BV_BENLNDBER", mt)
		End Sub
		''' <summary>
		''' Builds a view scoped to a parent row through the given relation. The four parented
		''' constructors differ only in the static type of the parent row, so CreateView can pass
		''' each typed row after a single CType.
		''' </summary>
		Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
			MyBase.New("P5AKTE_BV_BENLNDBER", parentRow, relation)
		End Sub
		''' <summary>
		''' Accepts the table-level P5AKTERow, as opposed to the P5AKTERowView accepted by the
		''' constructor above.
		''' </summary>
		Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
			MyBase.New("P5AKTE_BV_BENLNDBER", parentRow, relation)
		End Sub
		''' <summary>
		''' A BV_BENLNDBER row view can itself serve as the parent, so this view can be scoped under
		''' a row of its own kind.
		''' </summary>
		Public Sub New(ByVal parentRow As BV_BENLNDBERRowView, ByVal relation As ModelRelation)
			MyBase.New("P5AKTE_BV_BENLNDBER", parentRow, relation)
		End Sub
		''' <summary>
		''' Same as the constructor above, but takes the table row BV_BENLNDBERRow rather than its
		''' row view.
		''' </summary>
		Public Sub New(ByVal parentRow As BV_BENLNDBERTable.BV_BENLNDBERRow, ByVal relation As ModelRelation)
			MyBase.New("P5AKTE_BV_BENLNDBER", parentRow, relation)
		End Sub
#End Region
#Region "Column functions"
		''' <summary>
		''' Binds each child table's five value columns into this view under prefixed names; for
		''' example, t1.VALUEDBColumn becomes the view column BENLNDBER_VALUEDB. The tables are
		''' taken from _tables under the names BENLNDBER, BENABKOMMBER, BENSTATBER and BEMBER. If an
		''' entry has another type, CType throws. If an entry is Nothing, the first access to one of
		''' its columns throws.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			Dim t1 As BENLNDBERTable = CType(_tables.Value("BENLNDBER"), BENLNDBERTable)
			Dim t2 As BENABKOMMBERTable = CType(_tables.Value("BENABKOMMBER"), BENABKOMMBERTable)
			Dim t3 As BENSTATBERTable = CType(_tables.Value("BENSTATBER"), BENSTATBERTable)
			Dim t4 As BEMBERTable = CType(_tables.Value("BEMBER"), BEMBERTable)
			' Each field is assigned before it is added, so the public accessor and the Columns
			' collection hold the same ModelColumn instance. For every table the add order is
			' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB.
			_BENLNDBER_VALUEColumn = New ModelColumn(Of String, String)("BENLNDBER_VALUE", t1.VALUEColumn)
			Columns.Add(_BENLNDBER_VALUEColumn)
			_BENLNDBER_VALUEFICColumn = New ModelColumn(Of String, String)("BENLNDBER_VALUEFIC", t1.VALUEFICColumn)
			Columns.Add(_BENLNDBER_VALUEFICColumn)
			_BENLNDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BENLNDBER_VALUEQMODE", t1.VALUEQMODEColumn)
			Columns.Add(_BENLNDBER_VALUEQMODEColumn)
			_BENLNDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BENLNDBER_VALUEINFOCONDPARAM", t1.VALUEINFOCONDPARAMColumn)
			Columns.Add(_BENLNDBER_VALUEINFOCONDPARAMColumn)
			_BENLNDBER_VALUEDBColumn = New ModelColumn(Of String, String)("BENLNDBER_VALUEDB", t1.VALUEDBColumn)
			Columns.Add(_BENLNDBER_VALUEDBColumn)
			' The same five-step pattern for t2. BV_BENLNDBERRowView reaches these columns through
			' the fields, not through the name strings given here.
			_BENABKOMMBER_VALUEColumn = New ModelColumn(Of String, String)("BENABKOMMBER_VALUE", t2.VALUEColumn)
			Columns.Add(_BENABKOMMBER_VALUEColumn)
			_BENABKOMMBER_VALUEFICColumn = New ModelColumn(Of String, String)("BENABKOMMBER_VALUEFIC", t2.VALUEFICColumn)
			Columns.Add(_BENABKOMMBER_VALUEFICColumn)
			_BENABKOMMBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BENABKOMMBER_VALUEQMODE", t2.VALUEQMODEColumn)
			Columns.Add(_BENABKOMMBER_VALUEQMODEColumn)
			_BENABKOMMBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BENABKOMMBER_VALUEINFOCONDPARAM", t2.VALUEINFOCONDPARAMColumn)
			Columns.Add(_BENABKOMMBER_VALUEINFOCONDPARAMColumn)
			_BENABKOMMBER_VALUEDBColumn = New ModelColumn(Of String, String)("BENABKOMMBER_VALUEDB", t2.VALUEDBColumn)
			Columns.Add(_BENABKOMMBER_VALUEDBColumn)
			' The same pattern for t3, the BENSTATBER table.
			_BENSTATBER_VALUEColumn = New ModelColumn(Of String, String)("BENSTATBER_VALUE", t3.VALUEColumn)
			Columns.Add(_BENSTATBER_VALUEColumn)
			_BENSTATBER_VALUEFICColumn = New ModelColumn(Of String, String)("BENSTATBER_VALUEFIC", t3.VALUEFICColumn)
			Columns.Add(_BENSTATBER_VALUEFICColumn)
			_BENSTATBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BENSTATBER_VALUEQMODE", t3.VALUEQMODEColumn)
			Columns.Add(_BENSTATBER_VALUEQMODEColumn)
			_BENSTATBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BENSTATBER_VALUEINFOCONDPARAM", t3.VALUEINFOCONDPARAMColumn)
			Columns.Add(_BENSTATBER_VALUEINFOCONDPARAMColumn)
			_BENSTATBER_VALUEDBColumn = New ModelColumn(Of String, String)("BENSTATBER_VALUEDB", t3.VALUEDBColumn)
			Columns.Add(_BENSTATBER_VALUEDBColumn)
			' The same pattern for t4, the BEMBER table. It is the last group added, so the BEMBER
			' columns come after the fifteen columns before them.
			_BEMBER_VALUEColumn = New ModelColumn(Of String, String)("BEMBER_VALUE", t4.VALUEColumn)
			Columns.Add(_BEMBER_VALUEColumn)
			_BEMBER_VALUEFICColumn = New ModelColumn(Of String, String)("BEMBER_VALUEFIC", t4.VALUEFICColumn)
			Columns.Add(_BEMBER_VALUEFICColumn)
			_BEMBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("BEMBER_VALUEQMODE", t4.VALUEQMODEColumn)
			Columns.Add(_BEMBER_VALUEQMODEColumn)
			_BEMBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("BEMBER_VALUEINFOCONDPARAM", t4.VALUEINFOCONDPARAMColumn)
			Columns.Add(_BEMBER_VALUEINFOCONDPARAMColumn)
			_BEMBER_VALUEDBColumn = New ModelColumn(Of String, String)("BEMBER_VALUEDB", t4.VALUEDBColumn)
			Columns.Add(_BEMBER_VALUEDBColumn)
		End Sub

#End Region
#Region "Column accessors"
		''' <summary>
		''' Each accessor returns the field set in CreateColumns. Every get and set in
		''' BV_BENLNDBERRowView casts its container to this view and goes through these accessors,
		''' so renaming one means changing the matching row view property too.
		''' </summary>
		Public ReadOnly Property BENLNDBER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _BENLNDBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property BENLNDBER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _BENLNDBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property BENLNDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _BENLNDBER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property BENLNDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _BENLNDBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property BENLNDBER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _BENLNDBER_VALUEDBColumn
			End Get
		End Property
		''' <summary>
		''' The accessors for the BENABKOMMBER group follow the same rule as the ones above.
		''' </summary>
		Public ReadOnly Property BENABKOMMBER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _BENABKOMMBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property BENABKOMMBER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _BENABKOMMBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property BENABKOMMBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _BENABKOMMBER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property BENABKOMMBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _BENABKOMMBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property BENABKOMMBER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _BENABKOMMBER_VALUEDBColumn
			End Get
		End Property
		''' <summary>
		''' The accessors for the BENSTATBER group, used by the BENSTATBER_ properties of
		''' BV_BENLNDBERRowView.
		''' </summary>
		Public ReadOnly Property BENSTATBER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _BENSTATBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property BENSTATBER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _BENSTATBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property BENSTATBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _BENSTATBER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property BENSTATBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _BENSTATBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property BENSTATBER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _BENSTATBER_VALUEDBColumn
			End Get
		End Property
		''' <summary>
		''' The accessors for the BEMBER group, used by the BEMBER_ properties of
		''' BV_BENLNDBERRowView.
		''' </summary>
		Public ReadOnly Property BEMBER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _BEMBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property BEMBER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _BEMBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property BEMBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _BEMBER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property BEMBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _BEMBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property BEMBER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _BEMBER_VALUEDBColumn
			End Get
		End Property
#End Region
#Region "Row factory functions"
		''' <summary>
		''' Wraps each inner row in a BV_BENLNDBERRowView tied to this view. The CType throws
		''' InvalidCastException when the inner row is not a BV_BENLNDBERRow, so inner rows of any
		''' other type are rejected here.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New BV_BENLNDBERRowView(Me, CType(innerRow, BV_BENLNDBERTable.BV_BENLNDBERRow))
		End Function
#End Region
#Region "Properties"
		''' <summary>
		''' Reports the same type that NewRow creates, so the two must change together.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(BV_BENLNDBERRowView)
			End Get
		End Property
#End Region


#Region "============================== Table class BV_BENLNDBERTable =============================="

		''' <summary>
		''' The parent table holds IDX, PKEY and REFPKEY and reports its kind as SingleRow. When it
		''' is built with a P5AKTETable, it also creates the four child tables and relates its PKEY
		''' to each child's REFPKEY.
		''' </summary>
		Public Class BV_BENLNDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region "Contructors"
			''' <summary>
			''' Used by Clone. It adds the three columns and calls InitClass, but unlike the
			''' parented constructor it creates no child tables and no relations.
			''' </summary>
			Protected Sub New()
				MyBase.New("BV_BENLNDBER")
				AddColumns()
				InitClass()
			End Sub
			''' <summary>
			''' The order matters. AddColumns must run before CreateRelation reads
			''' Columns.Column("PKEY"). CreateChildTables must run before Me.Column looks up each
			''' child table's REFPKEY column by table name. InitClass runs last, once columns,
			''' children and relations all exist.
			''' </summary>
			Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
				MyBase.New("BV_BENLNDBER", parentTable)
				AddColumns()
				CreateChildTables()
				' Each relation pairs the parent's PKEY with the child's REFPKEY, the same pair
				' the row class uses to find its child rows. A child row therefore belongs to the
				' parent whose PKEY equals the child's REFPKEY.
				CreateRelation("BV_BENLNDBER_BENLNDBER", Columns.Column("PKEY"), Me.Column("BENLNDBER", "REFPKEY"), True)
				CreateRelation("BV_BENLNDBER_BENABKOMMBER", Columns.Column("PKEY"), Me.Column("BENABKOMMBER", "REFPKEY"), True)
				CreateRelation("BV_BENLNDBER_BENSTATBER", Columns.Column("PKEY"), Me.Column("BENSTATBER", "REFPKEY"), True)
				CreateRelation("BV_BENLNDBER_BEMBER", Columns.Column("PKEY"), Me.Column("BEMBER", "REFPKEY"), True)
				InitClass()
			End Sub
#End Region

#Region "Column declarations"

			''' <summary>
			''' Field initializers run right after MyBase.New and before AddColumns, so these
			''' columns exist when AddColumns adds them. IDX is built with the extra argument 0, and
			''' PKEY is flagged IsPKey.
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
#End Region

#Region "Column functions"
			''' <summary>
			''' Returns a new table built by the parameterless constructor, with this table's
			''' Expressions and ExtendedProperties copied into it. The method adds no rows, child
			''' tables or relations to the clone.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim result As ObroFen.Data.ModelTable = New BV_BENLNDBERTable
				Expressions.CopyTo(result.Expressions)
				ExtendedProperties.CopyTo(result.ExtendedProperties)
				Return result
			End Function

			''' <summary>
			''' Adds IDX, PKEY and REFPKEY in that order. Both constructors call it before anything
			''' reads Columns.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(IDXColumn)
				Columns.Add(PKEYColumn)
				Columns.Add(REFPKEYColumn)
			End Sub

			''' <summary>
			''' Creates one table of each child type, passing this table as the parent. A subclass
			''' that overrides this must still provide tables named BENLNDBER, BENABKOMMBER,
			''' BENSTATBER and BEMBER, because the constructor's CreateRelation calls look them up
			''' by those names right afterwards.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim benlndberTable As New BENLNDBERTable(Me)
				Dim benabkommberTable As New BENABKOMMBERTable(Me)
				Dim benstatberTable As New BENSTATBERTable(Me)
				Dim bemberTable As New BEMBERTable(Me)
			End Sub

#End Region

#Region "View factory functions"
			''' <summary>
			''' Chooses a view constructor from the parent row. Nothing gives an unscoped view;
			''' otherwise the TypeOf checks run in the order written and the first match wins. For
			''' example, a P5AKTERowView parent goes to the P5AKTERowView constructor together with
			''' parentRelation.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New BV_BENLNDBERView(Me)
				End If
				If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
					Return New BV_BENLNDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
				End If
				If TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
					Return New BV_BENLNDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
				End If
				If TypeOf parentRow Is BV_BENLNDBERRowView Then
					Return New BV_BENLNDBERView(CType(parentRow, BV_BENLNDBERRowView), parentRelation)
				End If
				If TypeOf parentRow Is BV_BENLNDBERTable.BV_BENLNDBERRow Then
					Return New BV_BENLNDBERView(CType(parentRow, BV_BENLNDBERTable.BV_BENLNDBERRow), parentRelation)
				End If
				' A parent row of any other type goes to the base implementation unchanged.
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

#End Region

#Region "Row factory functions"
			''' <summary>
			''' Writes the row's RowIdentifier into the PrimaryKeyColumn and returns the same row.
			''' The method itself adds nothing to the table.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Rows returned from here already carry the key that InitRow set, and the caller still
			''' has to add them to the table.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New BV_BENLNDBERRow(Me))
			End Function
#End Region

#Region "Properties"
			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(BV_BENLNDBERRow)
				End Get
			End Property

			''' <summary>
			''' Returns SingleRow, while each of the four child tables returns MultiRow.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return enumTableKind.SingleRow
				End Get
			End Property
#End Region

#Region "============================== Row class BV_BENLNDBERRow ==============================="
			''' <summary>
			''' The typed row of the parent table. Besides its own three columns, it reaches one row
			''' in each child table through the _Row properties, and reads or writes that row's
			''' VALUEDB and VALUE through the short properties.
			''' </summary>
			Public Class BV_BENLNDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As BV_BENLNDBERTable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' Every property casts _container to BV_BENLNDBERTable to reach the column field,
				''' so accessing a row held by any other container type throws InvalidCastException.
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return Me.Get(CType(_container, BV_BENLNDBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(CType(_container, BV_BENLNDBERTable).IDXColumn, value)
					End Set
				End Property
				''' <summary>
				''' The _Row lookups below match the child REFPKEY values against this property's
				''' current value.
				''' </summary>
				Public Property PKEY() As String
					Get
						Return Me.Get(CType(_container, BV_BENLNDBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BV_BENLNDBERTable).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY() As String
					Get
						Return Me.Get(CType(_container, BV_BENLNDBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BV_BENLNDBERTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Gets or creates this row's BENLNDBER child. It asks the REFPKEY index of the
				''' child table for the rows keyed by this row's PKEY. For example, if PKEY is "A"
				''' and no child has REFPKEY "A", the first read creates a child with REFPKEY "A",
				''' adds it and returns it; later reads find that row. When several children match,
				''' rows(0) is returned.
				''' </summary>
				Public ReadOnly Property BENLNDBER_Row() As BENLNDBERTable.BENLNDBERRow
					Get
						Dim t As BENLNDBERTable = CType(GetSafeChildTableProperties("BENLNDBER"), BENLNDBERTable)
						Dim rows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
						If rows.Count = 0 Then
							Dim result As BENLNDBERTable.BENLNDBERRow = CType(t.NewRow, BENLNDBERTable.BENLNDBERRow)
							' A new GUID formatted with "N", which gives 32 hex digits without
							' hyphens, replaces the RowIdentifier that InitRow wrote into the
							' primary key.
							result.PKEY = Guid.NewGuid.ToString("N")
							' REFPKEY and PKEY are both set before AddRow, so the row is already
							' linked to this parent when it enters the table.
							result.REFPKEY = Me.PKEY
							t.AddRow(result)
							Return result
						End If
						Return CType(rows(0), BENLNDBERTable.BENLNDBERRow)
					End Get
				End Property
				''' <summary>
				''' Both the getter and the setter go through BENLNDBER_Row, so even reading BENLND
				''' can add a child row.
				''' </summary>
				Public Property BENLND() As String
					Get
						Return BENLNDBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						With BENLNDBER_Row
							' Writes happen only when Compare.String reports a difference. For
							' example, with VALUEDB "Y", setting "X" stores "X" in both VALUEDB
							' and VALUE; setting "X" again writes nothing.
							If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property
				''' <summary>
				''' Returns the child's VALUE. After a BENLND set it holds the same text as BENLND,
				''' until VALUE is written some other way, such as through the view column
				''' BENLNDBER_VALUE.
				''' </summary>
				Public ReadOnly Property BENLND_DESC() As String
					Get
						Return BENLNDBER_Row.VALUE
					End Get
				End Property


				''' <summary>
				''' The same get-or-create lookup as BENLNDBER_Row, run against the BENABKOMMBER
				''' child table.
				''' </summary>
				Public ReadOnly Property BENABKOMMBER_Row() As BENABKOMMBERTable.BENABKOMMBERRow
					Get
						Dim t As BENABKOMMBERTable = CType(GetSafeChildTableProperties("BENABKOMMBER"), BENABKOMMBERTable)
						Dim rows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
						If rows.Count = 0 Then
							Dim result As BENABKOMMBERTable.BENABKOMMBERRow = CType(t.NewRow, BENABKOMMBERTable.BENABKOMMBERRow)
							result.PKEY = Guid.NewGuid.ToString("N")
							result.REFPKEY = Me.PKEY
							t.AddRow(result)
							Return result
						End If
						Return CType(rows(0), BENABKOMMBERTable.BENABKOMMBERRow)
					End Get
				End Property
				''' <summary>
				''' The same read and compare-then-write rule as BENLND, applied to the BENABKOMMBER
				''' child row.
				''' </summary>
				Public Property BENABKOMM() As String
					Get
						Return BENABKOMMBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						With BENABKOMMBER_Row
							If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property
				''' <summary>
				''' Returns VALUE of the BENABKOMMBER child row, which may be created by this read.
				''' </summary>
				Public ReadOnly Property BENABKOMM_DESC() As String
					Get
						Return BENABKOMMBER_Row.VALUE
					End Get
				End Property


				''' <summary>
				''' The same get-or-create lookup, run against the BENSTATBER child table; a new row
				''' gets a GUID PKEY and this row's PKEY as REFPKEY.
				''' </summary>
				Public ReadOnly Property BENSTATBER_Row() As BENSTATBERTable.BENSTATBERRow
					Get
						Dim t As BENSTATBERTable = CType(GetSafeChildTableProperties("BENSTATBER"), BENSTATBERTable)
						Dim rows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
						If rows.Count = 0 Then
							Dim result As BENSTATBERTable.BENSTATBERRow = CType(t.NewRow, BENSTATBERTable.BENSTATBERRow)
							result.PKEY = Guid.NewGuid.ToString("N")
							result.REFPKEY = Me.PKEY
							t.AddRow(result)
							Return result
						End If
						Return CType(rows(0), BENSTATBERTable.BENSTATBERRow)
					End Get
				End Property
				''' <summary>
				''' Sets VALUEDB and VALUE together on the BENSTATBER child row, and only when the
				''' stored VALUEDB differs.
				''' </summary>
				Public Property BENSTAT() As String
					Get
						Return BENSTATBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						With BENSTATBER_Row
							If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property
				''' <summary>
				''' Returns VALUE of the BENSTATBER child row.
				''' </summary>
				Public ReadOnly Property BENSTAT_DESC() As String
					Get
						Return BENSTATBER_Row.VALUE
					End Get
				End Property


				''' <summary>
				''' The same get-or-create lookup, run against the BEMBER child table; when several
				''' rows match, the first one is used.
				''' </summary>
				Public ReadOnly Property BEMBER_Row() As BEMBERTable.BEMBERRow
					Get
						Dim t As BEMBERTable = CType(GetSafeChildTableProperties("BEMBER"), BEMBERTable)
						Dim rows As ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(PKEY)
						If rows.Count = 0 Then
							Dim result As BEMBERTable.BEMBERRow = CType(t.NewRow, BEMBERTable.BEMBERRow)
							result.PKEY = Guid.NewGuid.ToString("N")
							result.REFPKEY = Me.PKEY
							t.AddRow(result)
							Return result
						End If
						Return CType(rows(0), BEMBERTable.BEMBERRow)
					End Get
				End Property
				''' <summary>
				''' Sets VALUEDB and VALUE together on the BEMBER child row, and only when the
				''' stored VALUEDB differs; reading it may create the child row.
				''' </summary>
				Public Property BEM() As String
					Get
						Return BEMBER_Row.VALUEDB
					End Get
					Set(ByVal value As String)
						With BEMBER_Row
							If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property
				''' <summary>
				''' Returns VALUE of the BEMBER child row.
				''' </summary>
				Public ReadOnly Property BEM_DESC() As String
					Get
						Return BEMBER_Row.VALUE
					End Get
				End Property


			End Class
#End Region

		End Class

#End Region

#Region "============================== Table class BENLNDBERTable =============================="
		''' <summary>
		''' A child table with eight columns and kind MultiRow. Its parented constructor is called
		''' from CreateChildTables and its protected one from Clone. It builds no tables or
		''' relations of its own.
		''' </summary>
		Public Class BENLNDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Protected Sub New()
				MyBase.New("BENLNDBER")
				AddColumns()
				InitClass()
			End Sub
			''' <summary>
			''' Called with the BV_BENLNDBERTable that owns it. The parent's relation later looks up
			''' this table's REFPKEY column by name.
			''' </summary>
			Public Sub New(ByVal parentTable As BV_BENLNDBERTable)
				MyBase.New("BENLNDBER", parentTable)
				AddColumns()
				InitClass()
			End Sub

#Region "Column declarations"

			''' <summary>
			''' PKEY is flagged IsPKey and is set to a GUID when the parent creates the row. REFPKEY
			''' holds the parent's PKEY. VALUE and VALUEDB are the two columns the parent's BENLND
			''' setter writes together.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
#End Region

#Region "Column functions"
			''' <summary>
			''' Copies only Expressions and ExtendedProperties onto a new BENLNDBERTable built by
			''' the parameterless constructor. No rows are copied here.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim result As ObroFen.Data.ModelTable = New BENLNDBERTable
				Expressions.CopyTo(result.Expressions)
				ExtendedProperties.CopyTo(result.ExtendedProperties)
				Return result
			End Function

			''' <summary>
			''' Adds the eight columns in order. The REFPKEY column must be in Columns before the
			''' parent creates its relation to it.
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

#End Region

#Region "Row factory functions"
			''' <summary>
			''' Seeds the primary key with RowIdentifier. For rows created through the parent's
			''' BENLNDBER_Row, this value is then replaced by a GUID.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New BENLNDBERRow(Me))
			End Function
#End Region

#Region "Properties"
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(BENLNDBERRow)
				End Get
			End Property

			''' <summary>
			''' Returns MultiRow, which is why the parent's lookup gets a collection back and takes
			''' its first entry.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.MultiRow
				End Get
			End Property
#End Region

#Region "Row class BENLNDBERRow"
			''' <summary>
			''' The typed row of BENLNDBERTable. Each property casts _container to BENLNDBERTable,
			''' so the row must belong to that table type.
			''' </summary>
			Public Class BENLNDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As BENLNDBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY() As String
					Get
						Return Me.Get(CType(_container, BENLNDBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BENLNDBERTable).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY() As String
					Get
						Return Me.Get(CType(_container, BENLNDBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BENLNDBERTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX() As Integer
					Get
						Return Me.Get(CType(_container, BENLNDBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(CType(_container, BENLNDBERTable).IDXColumn, value)
					End Set
				End Property
				''' <summary>
				''' The parent's BENLND_DESC returns this value, and the parent's BENLND setter
				''' writes it together with VALUEDB.
				''' </summary>
				Public Property VALUE() As String
					Get
						Return Me.Get(CType(_container, BENLNDBERTable).VALUEColumn)
					End Get
					Set(ByVal newValue As String)
						Me.Set(CType(_container, BENLNDBERTable).VALUEColumn, newValue)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return Me.Get(CType(_container, BENLNDBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BENLNDBERTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return Me.Get(CType(_container, BENLNDBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BENLNDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.Get(CType(_container, BENLNDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BENLNDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				''' <summary>
				''' The parent's BENLND property reads this value and compares against it before
				''' writing.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return Me.Get(CType(_container, BENLNDBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BENLNDBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class
#End Region
		End Class
#End Region

#Region "============================== Table class BENABKOMMBERTable =============================="
		''' <summary>
		''' The same layout and behavior as BENLNDBERTable under the table name BENABKOMMBER, which
		''' the parent's BENABKOMMBER_Row reads and extends.
		''' </summary>
		Public Class BENABKOMMBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Protected Sub New()
				MyBase.New("BENABKOMMBER")
				AddColumns()
				InitClass()
			End Sub
			Public Sub New(ByVal parentTable As BV_BENLNDBERTable)
				MyBase.New("BENABKOMMBER", parentTable)
				AddColumns()
				InitClass()
			End Sub

#Region "Column declarations"

			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
#End Region

#Region "Column functions"
			''' <summary>
			''' Builds an empty BENABKOMMBERTable and copies only Expressions and ExtendedProperties
			''' onto it.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim result As ObroFen.Data.ModelTable = New BENABKOMMBERTable
				Expressions.CopyTo(result.Expressions)
				ExtendedProperties.CopyTo(result.ExtendedProperties)
				Return result
			End Function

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

#End Region

#Region "Row factory functions"
			''' <summary>
			''' Seeds the primary key with RowIdentifier; the parent replaces it with a GUID when it
			''' creates the row.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New BENABKOMMBERRow(Me))
			End Function
#End Region

#Region "Properties"
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(BENABKOMMBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.MultiRow
				End Get
			End Property
#End Region

#Region "Row class BENABKOMMBERRow"
			''' <summary>
			''' Each property casts _container to BENABKOMMBERTable. VALUE and VALUEDB are the pair
			''' the parent's BENABKOMM setter writes together.
			''' </summary>
			Public Class BENABKOMMBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As BENABKOMMBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY() As String
					Get
						Return Me.Get(CType(_container, BENABKOMMBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BENABKOMMBERTable).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY() As String
					Get
						Return Me.Get(CType(_container, BENABKOMMBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BENABKOMMBERTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX() As Integer
					Get
						Return Me.Get(CType(_container, BENABKOMMBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(CType(_container, BENABKOMMBERTable).IDXColumn, value)
					End Set
				End Property
				Public Property VALUE() As String
					Get
						Return Me.Get(CType(_container, BENABKOMMBERTable).VALUEColumn)
					End Get
					Set(ByVal newValue As String)
						Me.Set(CType(_container, BENABKOMMBERTable).VALUEColumn, newValue)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return Me.Get(CType(_container, BENABKOMMBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BENABKOMMBERTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return Me.Get(CType(_container, BENABKOMMBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BENABKOMMBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.Get(CType(_container, BENABKOMMBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BENABKOMMBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property VALUEDB() As String
					Get
						Return Me.Get(CType(_container, BENABKOMMBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BENABKOMMBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class
#End Region
		End Class
#End Region

#Region "============================== Table class BENSTATBERTable =============================="
		''' <summary>
		''' The same layout and behavior as BENLNDBERTable under the table name BENSTATBER, which
		''' the parent's BENSTATBER_Row reads and extends.
		''' </summary>
		Public Class BENSTATBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Protected Sub New()
				MyBase.New("BENSTATBER")
				AddColumns()
				InitClass()
			End Sub
			Public Sub New(ByVal parentTable As BV_BENLNDBERTable)
				MyBase.New("BENSTATBER", parentTable)
				AddColumns()
				InitClass()
			End Sub

#Region "Column declarations"

			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
#End Region

#Region "Column functions"
			''' <summary>
			''' Builds an empty BENSTATBERTable and copies only Expressions and ExtendedProperties
			''' onto it.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim result As ObroFen.Data.ModelTable = New BENSTATBERTable
				Expressions.CopyTo(result.Expressions)
				ExtendedProperties.CopyTo(result.ExtendedProperties)
				Return result
			End Function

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

#End Region

#Region "Row factory functions"
			''' <summary>
			''' Seeds the primary key with RowIdentifier before the parent assigns its GUID.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New BENSTATBERRow(Me))
			End Function
#End Region

#Region "Properties"
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(BENSTATBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.MultiRow
				End Get
			End Property
#End Region

#Region "Row class BENSTATBERRow"
			''' <summary>
			''' Each property casts _container to BENSTATBERTable. The parent's BENSTAT and
			''' BENSTAT_DESC read VALUEDB and VALUE.
			''' </summary>
			Public Class BENSTATBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As BENSTATBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY() As String
					Get
						Return Me.Get(CType(_container, BENSTATBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BENSTATBERTable).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY() As String
					Get
						Return Me.Get(CType(_container, BENSTATBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BENSTATBERTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX() As Integer
					Get
						Return Me.Get(CType(_container, BENSTATBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(CType(_container, BENSTATBERTable).IDXColumn, value)
					End Set
				End Property
				Public Property VALUE() As String
					Get
						Return Me.Get(CType(_container, BENSTATBERTable).VALUEColumn)
					End Get
					Set(ByVal newValue As String)
						Me.Set(CType(_container, BENSTATBERTable).VALUEColumn, newValue)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return Me.Get(CType(_container, BENSTATBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BENSTATBERTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return Me.Get(CType(_container, BENSTATBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BENSTATBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.Get(CType(_container, BENSTATBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BENSTATBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property VALUEDB() As String
					Get
						Return Me.Get(CType(_container, BENSTATBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BENSTATBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class
#End Region
		End Class
#End Region

#Region "============================== Table class BEMBERTable =============================="
		''' <summary>
		''' The same layout and behavior as BENLNDBERTable under the table name BEMBER, which the
		''' parent's BEMBER_Row reads and extends.
		''' </summary>
		Public Class BEMBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Protected Sub New()
				MyBase.New("BEMBER")
				AddColumns()
				InitClass()
			End Sub
			Public Sub New(ByVal parentTable As BV_BENLNDBERTable)
				MyBase.New("BEMBER", parentTable)
				AddColumns()
				InitClass()
			End Sub

#Region "Column declarations"

			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
#End Region

#Region "Column functions"
			''' <summary>
			''' Builds an empty BEMBERTable and copies only Expressions and ExtendedProperties onto
			''' it.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim result As ObroFen.Data.ModelTable = New BEMBERTable
				Expressions.CopyTo(result.Expressions)
				ExtendedProperties.CopyTo(result.ExtendedProperties)
				Return result
			End Function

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

#End Region

#Region "Row factory functions"
			''' <summary>
			''' Seeds the primary key with RowIdentifier before the parent assigns its GUID.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New BEMBERRow(Me))
			End Function
#End Region

#Region "Properties"
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(BEMBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.MultiRow
				End Get
			End Property
#End Region

#Region "Row class BEMBERRow"
			''' <summary>
			''' Each property casts _container to BEMBERTable. The parent's BEM and BEM_DESC read
			''' VALUEDB and VALUE.
			''' </summary>
			Public Class BEMBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As BEMBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY() As String
					Get
						Return Me.Get(CType(_container, BEMBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BEMBERTable).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY() As String
					Get
						Return Me.Get(CType(_container, BEMBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BEMBERTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX() As Integer
					Get
						Return Me.Get(CType(_container, BEMBERTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.Set(CType(_container, BEMBERTable).IDXColumn, value)
					End Set
				End Property
				Public Property VALUE() As String
					Get
						Return Me.Get(CType(_container, BEMBERTable).VALUEColumn)
					End Get
					Set(ByVal newValue As String)
						Me.Set(CType(_container, BEMBERTable).VALUEColumn, newValue)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return Me.Get(CType(_container, BEMBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BEMBERTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return Me.Get(CType(_container, BEMBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BEMBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.Get(CType(_container, BEMBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BEMBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property VALUEDB() As String
					Get
						Return Me.Get(CType(_container, BEMBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						Me.Set(CType(_container, BEMBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class
#End Region
		End Class
#End Region

#Region "============================== Row class BV_BENLNDBERRowView ==============================="

		Partial Public Class BV_BENLNDBERRowView
			Inherits ObroFen.Data.ModelRowView

			''' <summary>
			''' Each property reads or writes through the matching column of the containing
			''' BV_BENLNDBERView, so the row's container must be that view type. The DisplayName
			''' shows VALUE under a name ending in _DESC and VALUEDB under the bare table name, the
			''' same pairing the table row uses for BENLND_DESC and BENLND.
			''' </summary>
			<DisplayName("BENLNDBER_DESC")>
			Public Property BENLNDBER_VALUE() As String
				Get
					Return Me.Get(CType(_container, BV_BENLNDBERView).BENLNDBER_VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, BV_BENLNDBERView).BENLNDBER_VALUEColumn, value)
				End Set
			End Property
			<DisplayName("BENLNDBER_VALUEFIC")>
			Public Property BENLNDBER_VALUEFIC() As String
				Get
					Return Me.Get(CType(_container, BV_BENLNDBERView).BENLNDBER_VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, BV_BENLNDBERView).BENLNDBER_VALUEFICColumn, value)
				End Set
			End Property
			<DisplayName("BENLNDBER_VALUEQMODE")>
			Public Property BENLNDBER_VALUEQMODE() As String
				Get
					Return Me.Get(CType(_container, BV_BENLNDBERView).BENLNDBER_VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, BV_BENLNDBERView).BENLNDBER_VALUEQMODEColumn, value)
				End Set
			End Property
			<DisplayName("BENLNDBER_VALUEINFOCONDPARAM")>
			Public Property BENLNDBER_VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(CType(_container, BV_BENLNDBERView).BENLNDBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, BV_BENLNDBERView).BENLNDBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			''' <summary>
			''' Unlike the table row's BENLND setter, this setter writes only the VALUEDB column;
			''' VALUE is left unchanged.
			''' </summary>
			<DisplayName("BENLNDBER")>
			Public Property BENLNDBER_VALUEDB() As String
				Get
					Return Me.Get(CType(_container, BV_BENLNDBERView).BENLNDBER_VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, BV_BENLNDBERView).BENLNDBER_VALUEDBColumn, value)
				End Set
			End Property
			''' <summary>
			''' BENABKOMMBER_VALUE maps to the child's VALUE and is shown as BENABKOMMBER_DESC.
			''' </summary>
			<DisplayName("BENABKOMMBER_DESC")>
			Public Property BENABKOMMBER_VALUE() As String
				Get
					Return Me.Get(CType(_container, BV_BENLNDBERView).BENABKOMMBER_VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, BV_BENLNDBERView).BENABKOMMBER_VALUEColumn, value)
				End Set
			End Property
			<DisplayName("BENABKOMMBER_VALUEFIC")>
			Public Property BENABKOMMBER_VALUEFIC() As String
				Get
					Return Me.Get(CType(_container, BV_BENLNDBERView).BENABKOMMBER_VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, BV_BENLNDBERView).BENABKOMMBER_VALUEFICColumn, value)
				End Set
			End Property
			<DisplayName("BENABKOMMBER_VALUEQMODE")>
			Public Property BENABKOMMBER_VALUEQMODE() As String
				Get
					Return Me.Get(CType(_container, BV_BENLNDBERView).BENABKOMMBER_VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, BV_BENLNDBERView).BENABKOMMBER_VALUEQMODEColumn, value)
				End Set
			End Property
			<DisplayName("BENABKOMMBER_VALUEINFOCONDPARAM")>
			Public Property BENABKOMMBER_VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(CType(_container, BV_BENLNDBERView).BENABKOMMBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, BV_BENLNDBERView).BENABKOMMBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			''' <summary>
			''' Writes only VALUEDB of the BENABKOMMBER data; the table row's BENABKOMM setter, by
			''' contrast, writes VALUE as well.
			''' </summary>
			<DisplayName("BENABKOMMBER")>
			Public Property BENABKOMMBER_VALUEDB() As String
				Get
					Return Me.Get(CType(_container, BV_BENLNDBERView).BENABKOMMBER_VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, BV_BENLNDBERView).BENABKOMMBER_VALUEDBColumn, value)
				End Set
			End Property
			''' <summary>
			''' BENSTATBER_VALUE maps to the child's VALUE and is shown as BENSTATBER_DESC.
			''' </summary>
			<DisplayName("BENSTATBER_DESC")>
			Public Property BENSTATBER_VALUE() As String
				Get
					Return Me.Get(CType(_container, BV_BENLNDBERView).BENSTATBER_VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, BV_BENLNDBERView).BENSTATBER_VALUEColumn, value)
				End Set
			End Property
			<DisplayName("BENSTATBER_VALUEFIC")>
			Public Property BENSTATBER_VALUEFIC() As String
				Get
					Return Me.Get(CType(_container, BV_BENLNDBERView).BENSTATBER_VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, BV_BENLNDBERView).BENSTATBER_VALUEFICColumn, value)
				End Set
			End Property
			<DisplayName("BENSTATBER_VALUEQMODE")>
			Public Property BENSTATBER_VALUEQMODE() As String
				Get
					Return Me.Get(CType(_container, BV_BENLNDBERView).BENSTATBER_VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, BV_BENLNDBERView).BENSTATBER_VALUEQMODEColumn, value)
				End Set
			End Property
			<DisplayName("BENSTATBER_VALUEINFOCONDPARAM")>
			Public Property BENSTATBER_VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(CType(_container, BV_BENLNDBERView).BENSTATBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, BV_BENLNDBERView).BENSTATBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			''' <summary>
			''' Writes only VALUEDB of the BENSTATBER data through the view column set up for t3 in
			''' CreateColumns.
			''' </summary>
			<DisplayName("BENSTATBER")>
			Public Property BENSTATBER_VALUEDB() As String
				Get
					Return Me.Get(CType(_container, BV_BENLNDBERView).BENSTATBER_VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, BV_BENLNDBERView).BENSTATBER_VALUEDBColumn, value)
				End Set
			End Property
			''' <summary>
			''' BEMBER_VALUE maps to the child's VALUE and is shown as BEMBER_DESC.
			''' </summary>
			<DisplayName("BEMBER_DESC")>
			Public Property BEMBER_VALUE() As String
				Get
					Return Me.Get(CType(_container, BV_BENLNDBERView).BEMBER_VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, BV_BENLNDBERView).BEMBER_VALUEColumn, value)
				End Set
			End Property
			<DisplayName("BEMBER_VALUEFIC")>
			Public Property BEMBER_VALUEFIC() As String
				Get
					Return Me.Get(CType(_container, BV_BENLNDBERView).BEMBER_VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, BV_BENLNDBERView).BEMBER_VALUEFICColumn, value)
				End Set
			End Property
			<DisplayName("BEMBER_VALUEQMODE")>
			Public Property BEMBER_VALUEQMODE() As String
				Get
					Return Me.Get(CType(_container, BV_BENLNDBERView).BEMBER_VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, BV_BENLNDBERView).BEMBER_VALUEQMODEColumn, value)
				End Set
			End Property
			<DisplayName("BEMBER_VALUEINFOCONDPARAM")>
			Public Property BEMBER_VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(CType(_container, BV_BENLNDBERView).BEMBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, BV_BENLNDBERView).BEMBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			''' <summary>
			''' Writes only VALUEDB of the BEMBER data through the last column added in
			''' CreateColumns.
			''' </summary>
			<DisplayName("BEMBER")>
			Public Property BEMBER_VALUEDB() As String
				Get
					Return Me.Get(CType(_container, BV_BENLNDBERView).BEMBER_VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, BV_BENLNDBERView).BEMBER_VALUEDBColumn, value)
				End Set
			End Property

		End Class
#End Region

	End Class

End Namespace
