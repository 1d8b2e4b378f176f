' Builds a model view that flattens one parent table and three child tables into rows with fifteen
' string columns. BV_PRIOAZBERTable holds IDX, PKEY and REFPKEY. Its parent-linked constructor
' creates the child tables PRIOAZBER, PRIODTBER and PRIOLDBER, each with the same eight columns,
' and relates each child's REFPKEY to the parent's PKEY. CreateColumns looks the child tables up
' by name and maps each child's five value columns into the view under prefixed names. Row
' accessors on BV_PRIOAZBERRow find or create the one child row per parent key, and their setters
' write a value into both VALUEDB and VALUE. BV_PRIOAZBERRowView exposes the fifteen view columns
' as typed properties with display names.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports System.Xml.Serialization
Imports PO7DataClassLibrary.BaseTypes
Imports ObroFen
Imports PatConstants
Imports PatConstants.Types
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports S = StringHlp
''' <summary> Datenmodell für die Text-Views </summary>
Namespace BaseTypes.PW.AKTEFHGIIS

	''' <summary> Wird implizit verwendet als ErgebnisView für die Basis-Handler </summary>
	''' <remarks></remarks>
	Partial Public Class BV_PRIOAZBERView : Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' The fifteen view columns come in three groups of five, one group per child table. Each
		''' is assigned in CreateColumns; until that override has run, each field and its public
		''' accessor below holds Nothing.
		''' </summary>
		Protected _PRIOAZBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _PRIOAZBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _PRIOAZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _PRIOAZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _PRIOAZBER_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _PRIODTBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _PRIODTBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _PRIODTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _PRIODTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _PRIODTBER_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _PRIOLDBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _PRIOLDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _PRIOLDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _PRIOLDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _PRIOLDBER_VALUEDBColumn As ModelColumn(Of String, String)


		''' <summary>
		''' Builds a view over the whole table with no parent row. CreateView uses this constructor
		''' when it gets no parent row. Every constructor passes the same view name, so views built
		''' from any source are named alike.
		''' </summary>
		Public Sub New(ByVal mt As BV_PRIOAZBERView.BV_PRIOAZBERTable)
			MyBase.New("P5AKTE_BV_PRIOAZBER", mt)
		End Sub

		''' <summary>
		''' Builds a view limited by a relation to a row view of the P5AKTE view. CreateView picks
		''' this overload when the parent row is a P5AKTERowView.
		''' </summary>
		Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
			MyBase.New("P5AKTE_BV_PRIOAZBER", parentRow, relation)
		End Sub

		''' <summary>
		''' Same as the previous constructor, but the parent is a plain P5AKTERow rather than its
		''' row view.
		''' </summary>
		Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
			MyBase.New("P5AKTE_BV_PRIOAZBER", parentRow, relation)
		End Sub

		''' <summary>
		''' Accepts a parent row of this same view type, so a BV_PRIOAZBER view can be nested under
		''' one of its own row views through a relation.
		''' </summary>
		Public Sub New(ByVal parentRow As BV_PRIOAZBERView.BV_PRIOAZBERRowView, ByVal relation As ModelRelation)
			MyBase.New("P5AKTE_BV_PRIOAZBER", parentRow, relation)
		End Sub

		''' <summary>
		''' Variant of the nesting constructor for a plain BV_PRIOAZBERRow parent. CreateView
		''' chooses it when no row-view wrapper is present.
		''' </summary>
		Public Sub New(ByVal parentRow As BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow, ByVal relation As ModelRelation)
			MyBase.New("P5AKTE_BV_PRIOAZBER", parentRow, relation)
		End Sub

		''' <summary>
		''' Wires the view columns to the source columns of the child tables. The three child tables
		''' must already be registered in _tables under the keys PRIOAZBER, PRIODTBER and PRIOLDBER.
		''' Columns are added group by group, so the column order in the view is all PRIOAZBER
		''' columns, then all PRIODTBER columns, then all PRIOLDBER columns.
		''' </summary>
		Protected Overrides Sub CreateColumns()

			' DirectCast throws an InvalidCastException if the entry under this key is not the
			' expected child-table type. A renamed or substituted child table must therefore keep
			' both the key and the type.
			Dim PRIOAZBERTable = DirectCast(_tables.Value("PRIOAZBER"), BV_PRIOAZBERView.PRIOAZBERTable)
			Dim PRIODTBERTable = DirectCast(_tables.Value("PRIODTBER"), BV_PRIOAZBERView.PRIODTBERTable)
			Dim PRIOLDBERTable = DirectCast(_tables.Value("PRIOLDBER"), BV_PRIOAZBERView.PRIOLDBERTable)

			' Each ModelColumn pairs a view-level name with a source column. The view name is the
			' child table name, an underscore and the child column name, so
			' PRIOAZBERTable.VALUEColumn appears in the view as "PRIOAZBER_VALUE".
			_PRIOAZBER_VALUEColumn = New ModelColumn(Of String, String)("PRIOAZBER_VALUE", PRIOAZBERTable.VALUEColumn)
			Columns.Add(_PRIOAZBER_VALUEColumn)
			_PRIOAZBER_VALUEFICColumn = New ModelColumn(Of String, String)("PRIOAZBER_VALUEFIC", PRIOAZBERTable.VALUEFICColumn)
			Columns.Add(_PRIOAZBER_VALUEFICColumn)
			_PRIOAZBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PRIOAZBER_VALUEQMODE", PRIOAZBERTable.VALUEQMODEColumn)
			Columns.Add(_PRIOAZBER_VALUEQMODEColumn)
			_PRIOAZBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PRIOAZBER_VALUEINFOCONDPARAM", PRIOAZBERTable.VALUEINFOCONDPARAMColumn)
			Columns.Add(_PRIOAZBER_VALUEINFOCONDPARAMColumn)
			_PRIOAZBER_VALUEDBColumn = New ModelColumn(Of String, String)("PRIOAZBER_VALUEDB", PRIOAZBERTable.VALUEDBColumn)
			Columns.Add(_PRIOAZBER_VALUEDBColumn)
			' The second group maps the PRIODTBER child columns the same way, e.g. VALUEDB becomes
			' "PRIODTBER_VALUEDB".
			_PRIODTBER_VALUEColumn = New ModelColumn(Of String, String)("PRIODTBER_VALUE", PRIODTBERTable.VALUEColumn)
			Columns.Add(_PRIODTBER_VALUEColumn)
			_PRIODTBER_VALUEFICColumn = New ModelColumn(Of String, String)("PRIODTBER_VALUEFIC", PRIODTBERTable.VALUEFICColumn)
			Columns.Add(_PRIODTBER_VALUEFICColumn)
			_PRIODTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PRIODTBER_VALUEQMODE", PRIODTBERTable.VALUEQMODEColumn)
			Columns.Add(_PRIODTBER_VALUEQMODEColumn)
			_PRIODTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PRIODTBER_VALUEINFOCONDPARAM", PRIODTBERTable.VALUEINFOCONDPARAMColumn)
			Columns.Add(_PRIODTBER_VALUEINFOCONDPARAMColumn)
			_PRIODTBER_VALUEDBColumn = New ModelColumn(Of String, String)("PRIODTBER_VALUEDB", PRIODTBERTable.VALUEDBColumn)
			Columns.Add(_PRIODTBER_VALUEDBColumn)
			' The third group maps the PRIOLDBER child columns, e.g. VALUEQMODE becomes
			' "PRIOLDBER_VALUEQMODE".
			_PRIOLDBER_VALUEColumn = New ModelColumn(Of String, String)("PRIOLDBER_VALUE", PRIOLDBERTable.VALUEColumn)
			Columns.Add(_PRIOLDBER_VALUEColumn)
			_PRIOLDBER_VALUEFICColumn = New ModelColumn(Of String, String)("PRIOLDBER_VALUEFIC", PRIOLDBERTable.VALUEFICColumn)
			Columns.Add(_PRIOLDBER_VALUEFICColumn)
			_PRIOLDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PRIOLDBER_VALUEQMODE", PRIOLDBERTable.VALUEQMODEColumn)
			Columns.Add(_PRIOLDBER_VALUEQMODEColumn)
			_PRIOLDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PRIOLDBER_VALUEINFOCONDPARAM", PRIOLDBERTable.VALUEINFOCONDPARAMColumn)
			Columns.Add(_PRIOLDBER_VALUEINFOCONDPARAMColumn)
			_PRIOLDBER_VALUEDBColumn = New ModelColumn(Of String, String)("PRIOLDBER_VALUEDB", PRIOLDBERTable.VALUEDBColumn)
			Columns.Add(_PRIOLDBER_VALUEDBColumn)

		End Sub
#Region "Property Accessors for Columns..."

		''' <summary>
		''' The fifteen accessors in this region only return the fields set in CreateColumns.
		''' BV_PRIOAZBERRowView reads and writes row values through these accessors, so they must
		''' not be called before the columns exist.
		''' </summary>
		Public ReadOnly Property PRIOAZBER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return Me._PRIOAZBER_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property PRIOAZBER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return Me._PRIOAZBER_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property PRIOAZBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return Me._PRIOAZBER_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property PRIOAZBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return Me._PRIOAZBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property PRIOAZBER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return Me._PRIOAZBER_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property PRIODTBER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return Me._PRIODTBER_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property PRIODTBER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return Me._PRIODTBER_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property PRIODTBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return Me._PRIODTBER_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property PRIODTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return Me._PRIODTBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property PRIODTBER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return Me._PRIODTBER_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property PRIOLDBER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return Me._PRIOLDBER_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property PRIOLDBER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return Me._PRIOLDBER_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property PRIOLDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return Me._PRIOLDBER_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property PRIOLDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return Me._PRIOLDBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property PRIOLDBER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return Me._PRIOLDBER_VALUEDBColumn
			End Get
		End Property

#End Region

#Region "Business Object"
		''' <summary>
		''' Wraps an inner table row in this view's row-view type. The cast requires the inner row
		''' to be a BV_PRIOAZBERRow; a row from any other table type raises InvalidCastException
		''' here.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			Return New BV_PRIOAZBERRowView(Me, DirectCast(innerRow, BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow))
		End Function
#End Region

		''' <summary>
		''' Reports the row-view type that NewRow produces, so RowType and NewRow must change
		''' together.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(BV_PRIOAZBERRowView)
			End Get
		End Property


		''' <summary> Wird implizit verwendet als ErgebnisView für die Basis-Handler </summary>
		''' <remarks></remarks>
		Public Class BV_PRIOAZBERTable : Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Column fields are created when the instance is built. AddColumns then registers them
			''' in this table's column collection. PKEY is flagged as primary key and is the value
			''' that each child row's REFPKEY points back to.
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")

			''' <summary>
			''' Parameterless constructor used by Clone. It adds the three columns and calls
			''' InitClass, but creates no child tables and no relations.
			''' </summary>
			Protected Sub New()
				MyBase.New("BV_PRIOAZBER")

				AddColumns()

				InitClass()
			End Sub

			''' <summary>
			''' Constructor for a table attached to a P5AKTE parent table. The order of steps
			''' matters: the columns must exist before the relations can refer to
			''' Me.Columns.Column("PKEY"), and the child tables must be created before
			''' Me.Column("PRIOAZBER", "REFPKEY") can look them up by name. InitClass runs last,
			''' after columns, children and relations are all in place.
			''' </summary>
			Public Sub New(parentTable As P5AKTEView.P5AKTETable)
				MyBase.New("BV_PRIOAZBER", parentTable)

				AddColumns()

				CreateChildTables()

				' Each relation links this table's PKEY to the REFPKEY column of one child table.
				' The PRIOAZBER_Row, PRIODTBER_Row and PRIOLDBER_Row accessors depend on this same
				' key pairing when they look up or create a child row.
				CreateRelation("BV_PRIOAZBER_PRIOAZBER", Me.Columns.Column("PKEY"), Me.Column("PRIOAZBER", "REFPKEY"), True)
				CreateRelation("BV_PRIOAZBER_PRIODTBER", Me.Columns.Column("PKEY"), Me.Column("PRIODTBER", "REFPKEY"), True)
				CreateRelation("BV_PRIOAZBER_PRIOLDBER", Me.Columns.Column("PKEY"), Me.Column("PRIOLDBER", "REFPKEY"), True)

				InitClass()

			End Sub

			''' <summary>
			''' Returns a table built with the parameterless constructor, so the copy has the three
			''' columns plus the copied Expressions and ExtendedProperties. Rows are not copied, and
			''' no child tables or relations are created for the copy.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim t As ObroFen.Data.ModelTable = New BV_PRIOAZBERTable
				Me.Expressions.CopyTo(t.Expressions)
				Me.ExtendedProperties.CopyTo(t.ExtendedProperties)
				Return t
			End Function

			''' <summary>
			''' Registers columns in the order IDX, PKEY, REFPKEY. The child tables register theirs
			''' in a different order (PKEY, REFPKEY, IDX, then the value columns).
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(IDXColumn)
				Columns.Add(PKEYColumn)
				Columns.Add(REFPKEYColumn)
			End Sub

			''' <summary>
			''' Each child table is built with Me as its parent table. The locals are not read
			''' again. An override must still produce tables named PRIOAZBER, PRIODTBER and
			''' PRIOLDBER, because the constructor's relations and the view's CreateColumns find
			''' them by those names.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim PRIOAZBERTable = New PRIOAZBERTable(Me)
				Dim PRIODTBERTable = New PRIODTBERTable(Me)
				Dim PRIOLDBERTable = New PRIOLDBERTable(Me)
			End Sub
			''' <summary>
			''' Picks a view constructor by the runtime type of parentRow. Nothing gives a
			''' whole-table view; the four known row types each map to their matching overload. Any
			''' other row type falls through to the base implementation.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView

				If parentRow Is Nothing Then
					Return New BV_PRIOAZBERView(Me)

				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
					Return New BV_PRIOAZBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
					Return New BV_PRIOAZBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)

				ElseIf TypeOf parentRow Is BV_PRIOAZBERView.BV_PRIOAZBERRowView Then
					Return New BV_PRIOAZBERView(DirectCast(parentRow, BV_PRIOAZBERView.BV_PRIOAZBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow Then
					Return New BV_PRIOAZBERView(DirectCast(parentRow, BV_PRIOAZBERView.BV_PRIOAZBERTable.BV_PRIOAZBERRow), parentRelation)

				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			''' <summary>
			''' Seeds the primary key of every new row with its RowIdentifier. A row therefore has a
			''' PKEY as soon as it is created, before any caller sets one.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Creates a row bound to this table and runs InitRow on it. The child-row accessors
			''' below call AddRow separately after NewRow.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New BV_PRIOAZBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(BV_PRIOAZBERRow)

				End Get
			End Property

			''' <summary>
			''' Marks this table as a ViewTable. The three child tables report PersistableTable
			''' instead.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.ViewTable
				End Get
			End Property
			''' <summary> Wird implizit verwendet als ErgebnisView für die Basis-Handler </summary>
			''' <remarks></remarks>
			Public Class BV_PRIOAZBERRow : Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' Row type of the parent table. Its accessors cast _container to
				''' BV_PRIOAZBERTable, so an instance must only be created for that table.
				''' </summary>
				Public Sub New(table As BV_PRIOAZBERTable)
					MyBase.New(table)
				End Sub


#Region "Property Accessors for BV_PRIOAZBER"

				''' <summary>
				''' Reads and writes go through the IDXColumn field of the owning table. The
				''' DirectCast fails if _container is another table type.
				''' </summary>
				Public Property IDX As Integer
					Get
						Return Me.Get(Of Integer)(DirectCast(_container, BV_PRIOAZBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(DirectCast(_container, BV_PRIOAZBERTable).IDXColumn, value)
					End Set
				End Property

				''' <summary>
				''' This value is the key that the three child-row accessors below search for in
				''' each child's REFPKEY index.
				''' </summary>
				Public Property PKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, BV_PRIOAZBERTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, BV_PRIOAZBERTable).PKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Holds the key of a parent P5AKTE row, matching the REFPKEY role that the child
				''' tables use toward this table.
				''' </summary>
				Public Property REFPKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, BV_PRIOAZBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, BV_PRIOAZBERTable).REFPKEYColumn, value)
					End Set
				End Property

#End Region

				''' <summary>
				''' Get-or-create lookup for the single PRIOAZBER child row of this row. For
				''' example, with PKEY "A1", the REFPKEY index of the child table is searched for
				''' "A1". If one or more rows match, the first is returned. Otherwise a new row with
				''' REFPKEY "A1" is created, added and returned. Even though the property is
				''' read-only, reading it can insert a row into the child table.
				''' </summary>
				Public ReadOnly Property PRIOAZBER_Row As PRIOAZBERTable.PRIOAZBERRow
					Get

						' The result must be a PRIOAZBERTable, or the DirectCast throws. The other
						' two row accessors use the same pattern with their own table names.
						Dim T = DirectCast(GetSafeChildTableProperties("PRIOAZBER"), PRIOAZBERTable)

						' The index is built over REFPKEY alone, so every child row pointing at
						' this PKEY is found. Only l(0) is used, and any further matches are
						' ignored.
						Dim l = T.IndexContainer.GetIndex(New ModelColumn() {T.REFPKEYColumn}).Rows(PKEY)
						If l.Count <> 0 Then
							Return DirectCast(l(0), PRIOAZBERTable.PRIOAZBERRow)
						End If

						Dim lnew = DirectCast(T.NewRow(), PRIOAZBERTable.PRIOAZBERRow)
						' Replaces the RowIdentifier key that InitRow set with a new GUID in "N"
						' format: 32 hex digits with no hyphens.
						lnew.PKEY = System.Guid.NewGuid().ToString("N")
						lnew.REFPKEY = PKEY
						T.AddRow(lnew)
						Return lnew

					End Get
				End Property


				''' <summary>
				''' Reads VALUEDB of the child row, creating that row if it is missing. The setter
				''' compares the new value with VALUEDB using CommonFunctions.Compare.String. Only
				''' when they differ does it write the value into both VALUEDB and VALUE, so setting
				''' "X" afterwards makes PRIOAZ_DESC return "X" as well. Setting an equal value
				''' writes nothing and leaves VALUE as it was.
				''' </summary>
				Public Property PRIOAZ As String
					Get

						Return PRIOAZBER_Row.VALUEDB
					End Get
					Set(value As String)
						' With evaluates PRIOAZBER_Row once, so the compare and both writes act on
						' the same child row and the index lookup runs only once.
						With PRIOAZBER_Row
							If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property
				''' <summary>
				''' Returns VALUE of the same child row that PRIOAZ uses, creating it if absent. It
				''' matches PRIOAZ after a changing set until something writes VALUE on its own.
				''' </summary>
				Public ReadOnly Property PRIOAZ_DESC As String
					Get

						Return PRIOAZBER_Row.VALUE

					End Get
				End Property

				''' <summary>
				''' Same get-or-create lookup as PRIOAZBER_Row, against the PRIODTBER child table.
				''' For example, a PKEY with no matching REFPKEY yields a new row keyed by a fresh
				''' GUID.
				''' </summary>
				Public ReadOnly Property PRIODTBER_Row As PRIODTBERTable.PRIODTBERRow
					Get

						Dim T = DirectCast(GetSafeChildTableProperties("PRIODTBER"), PRIODTBERTable)

						Dim l = T.IndexContainer.GetIndex(New ModelColumn() {T.REFPKEYColumn}).Rows(PKEY)
						If l.Count <> 0 Then
							Return DirectCast(l(0), PRIODTBERTable.PRIODTBERRow)
						End If

						Dim lnew = DirectCast(T.NewRow(), PRIODTBERTable.PRIODTBERRow)
						lnew.PKEY = System.Guid.NewGuid().ToString("N")
						lnew.REFPKEY = PKEY
						T.AddRow(lnew)
						Return lnew

					End Get
				End Property
				''' <summary>
				''' Pairs with PRIODTBER_Row as PRIOAZ pairs with PRIOAZBER_Row. Get returns
				''' VALUEDB; set writes VALUEDB and VALUE together only when the compare reports a
				''' change.
				''' </summary>
				Public Property PRIODT As String
					Get

						Return PRIODTBER_Row.VALUEDB
					End Get
					Set(value As String)
						With PRIODTBER_Row
							If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property
				''' <summary>
				''' Returns VALUE of the PRIODTBER child row. Like the getter above, it inserts the
				''' child row when none exists yet.
				''' </summary>
				Public ReadOnly Property PRIODT_DESC As String
					Get

						Return PRIODTBER_Row.VALUE

					End Get
				End Property

				''' <summary>
				''' Same get-or-create lookup against the PRIOLDBER child table, keyed by this row's
				''' PKEY through the REFPKEY index.
				''' </summary>
				Public ReadOnly Property PRIOLDBER_Row As PRIOLDBERTable.PRIOLDBERRow
					Get

						Dim T = DirectCast(GetSafeChildTableProperties("PRIOLDBER"), PRIOLDBERTable)

						Dim l = T.IndexContainer.GetIndex(New ModelColumn() {T.REFPKEYColumn}).Rows(PKEY)
						If l.Count <> 0 Then
							Return DirectCast(l(0), PRIOLDBERTable.PRIOLDBERRow)
						End If

						Dim lnew = DirectCast(T.NewRow(), PRIOLDBERTable.PRIOLDBERRow)
						lnew.PKEY = System.Guid.NewGuid().ToString("N")
						lnew.REFPKEY = PKEY
						T.AddRow(lnew)
						Return lnew

					End Get
				End Property
				''' <summary>
				''' Same pattern as PRIOAZ for the PRIOLDBER child row. An unchanged value skips
				''' both writes, and a changed one overwrites VALUE too.
				''' </summary>
				Public Property PRIOLD As String
					Get

						Return PRIOLDBER_Row.VALUEDB
					End Get
					Set(value As String)
						With PRIOLDBER_Row
							If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property
				''' <summary>
				''' Returns VALUE of the PRIOLDBER child row, creating that row on first access.
				''' </summary>
				Public ReadOnly Property PRIOLD_DESC As String
					Get

						Return PRIOLDBER_Row.VALUE

					End Get
				End Property


			End Class

		End Class
		''' <summary>
		''' Child table attached to BV_PRIOAZBERTable through REFPKEY. It stores one VALUE,
		''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB set per row. CreateColumns in the
		''' view maps these five columns under the PRIOAZBER_ prefix.
		''' </summary>
		Public Class PRIOAZBERTable : Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' PKEY is the primary key. REFPKEY carries the PKEY of the owning BV_PRIOAZBER row and
			''' is the column used by both the relation and the get-or-create index lookup.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")

			''' <summary>
			''' These five columns are mapped one to one into the view. VALUEDB and VALUE are both
			''' written by the PRIOAZ setter.
			''' </summary>
			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

			''' <summary>
			''' Used by Clone. It builds an unattached table with the same columns and no parent.
			''' </summary>
			Protected Sub New()
				MyBase.New("PRIOAZBER")

				AddColumns()

				InitClass()
			End Sub

			''' <summary>
			''' The parent table passed in is the one whose constructor calls CreateChildTables. The
			''' relation on REFPKEY is created there, not here.
			''' </summary>
			Public Sub New(parentTable As BV_PRIOAZBERView.BV_PRIOAZBERTable)
				MyBase.New("PRIOAZBER", parentTable)

				AddColumns()

				InitClass()

			End Sub

			''' <summary>
			''' The copy has the same columns, Expressions and ExtendedProperties, but no rows and
			''' no parent table.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim t As ObroFen.Data.ModelTable = New PRIOAZBERTable
				Me.Expressions.CopyTo(t.Expressions)
				Me.ExtendedProperties.CopyTo(t.ExtendedProperties)
				Return t
			End Function

			''' <summary>
			''' Registers the key columns first, then the five value columns that the view maps.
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
			''' Seeds PKEY with the RowIdentifier. When a row is created through PRIOAZBER_Row, that
			''' key is then replaced by a GUID.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Creates a row bound to this table with its key seeded. AddRow is a separate step.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New PRIOAZBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(PRIOAZBERRow)

				End Get
			End Property

			''' <summary>
			''' Reports PersistableTable, unlike the parent BV_PRIOAZBERTable, which reports
			''' ViewTable.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.PersistableTable
				End Get
			End Property

			''' <summary>
			''' Row type for PRIOAZBERTable. Every accessor casts _container to PRIOAZBERTable.
			''' </summary>
			Public Class PRIOAZBERRow : Inherits ObroFen.Data.ModelRow

				Public Sub New(table As PRIOAZBERTable)
					MyBase.New(table)
				End Sub


#Region "Property Accessors for PRIOAZBER"

				''' <summary>
				''' Set by PRIOAZBER_Row to a 32-digit GUID string when the row is created there.
				''' </summary>
				Public Property PKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, PRIOAZBERTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, PRIOAZBERTable).PKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Must equal the PKEY of the owning BV_PRIOAZBERRow for the get-or-create lookup
				''' to find this row.
				''' </summary>
				Public Property REFPKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, PRIOAZBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, PRIOAZBERTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Only stored and returned here; no code in this file reads it.
				''' </summary>
				Public Property IDX As Integer
					Get
						Return Me.Get(Of Integer)(DirectCast(_container, PRIOAZBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(DirectCast(_container, PRIOAZBERTable).IDXColumn, value)
					End Set
				End Property
#End Region

				''' <summary>
				''' The value returned by PRIOAZ_DESC. It is overwritten together with VALUEDB
				''' whenever PRIOAZ is set to a different value.
				''' </summary>
				Public Property VALUE As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, PRIOAZBERTable).VALUEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, PRIOAZBERTable).VALUEColumn, value)
					End Set
				End Property

				''' <summary>
				''' Mapped into the view as PRIOAZBER_VALUEFIC.
				''' </summary>
				Public Property VALUEFIC As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, PRIOAZBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, PRIOAZBERTable).VALUEFICColumn, value)
					End Set
				End Property

				''' <summary>
				''' Mapped into the view as PRIOAZBER_VALUEQMODE.
				''' </summary>
				Public Property VALUEQMODE As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, PRIOAZBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, PRIOAZBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				''' <summary>
				''' Mapped into the view as PRIOAZBER_VALUEINFOCONDPARAM.
				''' </summary>
				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, PRIOAZBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, PRIOAZBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' The value returned by PRIOAZ, and the value that the PRIOAZ setter compares
				''' against before writing.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, PRIOAZBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, PRIOAZBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class
		''' <summary>
		''' Child table for the PRIODTBER group, with the same column set and key pairing as
		''' PRIOAZBERTable. Its value columns appear in the view under the PRIODTBER_ prefix, and
		''' PRIODTBER_Row creates rows here.
		''' </summary>
		Public Class PRIODTBERTable : Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' REFPKEY holds the owning BV_PRIOAZBER row's PKEY and is the indexed lookup column.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")

			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

			''' <summary>
			''' Used by Clone. It creates no link to a parent table.
			''' </summary>
			Protected Sub New()
				MyBase.New("PRIODTBER")

				AddColumns()

				InitClass()
			End Sub

			''' <summary>
			''' Attached to BV_PRIOAZBERTable, whose constructor then relates its PKEY to this
			''' table's REFPKEY.
			''' </summary>
			Public Sub New(parentTable As BV_PRIOAZBERView.BV_PRIOAZBERTable)
				MyBase.New("PRIODTBER", parentTable)

				AddColumns()

				InitClass()

			End Sub

			''' <summary>
			''' Copies Expressions and ExtendedProperties into a fresh unattached table. Rows are
			''' not copied.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim t As ObroFen.Data.ModelTable = New PRIODTBERTable
				Me.Expressions.CopyTo(t.Expressions)
				Me.ExtendedProperties.CopyTo(t.ExtendedProperties)
				Return t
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

			''' <summary>
			''' Seeds PKEY from the RowIdentifier. PRIODTBER_Row then replaces it with a GUID
			''' string.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New PRIODTBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(PRIODTBERRow)

				End Get
			End Property

			''' <summary>
			''' Reports PersistableTable, like the other two child tables.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.PersistableTable
				End Get
			End Property

			''' <summary>
			''' Row type for PRIODTBERTable. Each accessor casts _container to that table type.
			''' </summary>
			Public Class PRIODTBERRow : Inherits ObroFen.Data.ModelRow

				Public Sub New(table As PRIODTBERTable)
					MyBase.New(table)
				End Sub


#Region "Property Accessors for PRIODTBER"

				Public Property PKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, PRIODTBERTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, PRIODTBERTable).PKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Must equal the owning row's PKEY so that the REFPKEY index finds this row.
				''' </summary>
				Public Property REFPKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, PRIODTBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, PRIODTBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return Me.Get(Of Integer)(DirectCast(_container, PRIODTBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(DirectCast(_container, PRIODTBERTable).IDXColumn, value)
					End Set
				End Property
#End Region

				''' <summary>
				''' Returned by PRIODT_DESC. It is overwritten with VALUEDB when PRIODT changes.
				''' </summary>
				Public Property VALUE As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, PRIODTBERTable).VALUEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, PRIODTBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, PRIODTBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, PRIODTBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, PRIODTBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, PRIODTBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, PRIODTBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, PRIODTBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' Returned by PRIODT, and compared by its setter before any write.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, PRIODTBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, PRIODTBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class
		''' <summary>
		''' Child table for the PRIOLDBER group, shaped like the other two child tables. Its value
		''' columns appear in the view under the PRIOLDBER_ prefix, and PRIOLDBER_Row creates rows
		''' here.
		''' </summary>
		Public Class PRIOLDBERTable : Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' REFPKEY links each row to a BV_PRIOAZBER row's PKEY and is the indexed lookup
			''' column.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")

			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

			''' <summary>
			''' Used by Clone. It has no parent table.
			''' </summary>
			Protected Sub New()
				MyBase.New("PRIOLDBER")

				AddColumns()

				InitClass()
			End Sub

			''' <summary>
			''' Attached to BV_PRIOAZBERTable, whose constructor adds the PKEY-to-REFPKEY relation.
			''' </summary>
			Public Sub New(parentTable As BV_PRIOAZBERView.BV_PRIOAZBERTable)
				MyBase.New("PRIOLDBER", parentTable)

				AddColumns()

				InitClass()

			End Sub

			''' <summary>
			''' Returns a fresh unattached table carrying only the copied Expressions and
			''' ExtendedProperties.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Dim t As ObroFen.Data.ModelTable = New PRIOLDBERTable
				Me.Expressions.CopyTo(t.Expressions)
				Me.ExtendedProperties.CopyTo(t.ExtendedProperties)
				Return t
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

			''' <summary>
			''' Seeds PKEY from the RowIdentifier. PRIOLDBER_Row replaces it with a GUID string.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New PRIOLDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(PRIOLDBERRow)

				End Get
			End Property

			''' <summary>
			''' Reports PersistableTable.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.PersistableTable
				End Get
			End Property

			''' <summary>
			''' Row type for PRIOLDBERTable. Each accessor casts _container to that table type.
			''' </summary>
			Public Class PRIOLDBERRow : Inherits ObroFen.Data.ModelRow

				Public Sub New(table As PRIOLDBERTable)
					MyBase.New(table)
				End Sub


#Region "Property Accessors for PRIOLDBER"

				Public Property PKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, PRIOLDBERTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, PRIOLDBERTable).PKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Must match the owning row's PKEY for PRIOLDBER_Row to find this row instead of
				''' creating a new one.
				''' </summary>
				Public Property REFPKEY As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, PRIOLDBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, PRIOLDBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property IDX As Integer
					Get
						Return Me.Get(Of Integer)(DirectCast(_container, PRIOLDBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(DirectCast(_container, PRIOLDBERTable).IDXColumn, value)
					End Set
				End Property
#End Region

				''' <summary>
				''' Returned by PRIOLD_DESC. It is set alongside VALUEDB when PRIOLD changes.
				''' </summary>
				Public Property VALUE As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, PRIOLDBERTable).VALUEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, PRIOLDBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, PRIOLDBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, PRIOLDBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, PRIOLDBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, PRIOLDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, PRIOLDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, PRIOLDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' Returned by PRIOLD, and compared by its setter before writing.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return Me.Get(Of String)(DirectCast(_container, PRIOLDBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(_container, PRIOLDBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

		''' <summary> Wird implizit verwendet als ErgebnisView für die Basis-Handler </summary>
		''' <remarks></remarks>
		Partial Public Class BV_PRIOAZBERRowView : Inherits ObroFen.Data.ModelRowView

#Region "Property Accessors for BV_PRIOAZBER_VALUE"

			''' <summary>
			''' The display names follow the row-level pairing. The VALUE column is shown as
			''' PRIOAZBER_DESC, matching PRIOAZ_DESC, while VALUEDB is shown under the bare name
			''' PRIOAZBER. Each accessor casts _container to BV_PRIOAZBERView and goes through that
			''' view's column field, which stays Nothing until CreateColumns has run.
			''' </summary>
			<DisplayName("PRIOAZBER_DESC")>
			Public Property [PRIOAZBER_VALUE] As String
				Get
					' Reads through the view column, which maps to PRIOAZBERTable.VALUEColumn.
					Return Me.Get(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEColumn, value)
				End Set
			End Property

			<DisplayName("PRIOAZBER_VALUEFIC")>
			Public Property [PRIOAZBER_VALUEFIC] As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEFICColumn, value)
				End Set
			End Property

			<DisplayName("PRIOAZBER_VALUEQMODE")>
			Public Property [PRIOAZBER_VALUEQMODE] As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEQMODEColumn, value)
				End Set
			End Property

			<DisplayName("PRIOAZBER_VALUEINFOCONDPARAM")>
			Public Property [PRIOAZBER_VALUEINFOCONDPARAM] As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUEDB carries the plain group name as its display name, because it is the stored
			''' value that PRIOAZ reads and compares.
			''' </summary>
			<DisplayName("PRIOAZBER")>
			Public Property [PRIOAZBER_VALUEDB] As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIOAZBER_VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' Same display-name scheme for the PRIODTBER group: VALUE is shown as PRIODTBER_DESC.
			''' </summary>
			<DisplayName("PRIODTBER_DESC")>
			Public Property [PRIODTBER_VALUE] As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIODTBER_VALUEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIODTBER_VALUEColumn, value)
				End Set
			End Property

			<DisplayName("PRIODTBER_VALUEFIC")>
			Public Property [PRIODTBER_VALUEFIC] As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIODTBER_VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIODTBER_VALUEFICColumn, value)
				End Set
			End Property

			<DisplayName("PRIODTBER_VALUEQMODE")>
			Public Property [PRIODTBER_VALUEQMODE] As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIODTBER_VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIODTBER_VALUEQMODEColumn, value)
				End Set
			End Property

			<DisplayName("PRIODTBER_VALUEINFOCONDPARAM")>
			Public Property [PRIODTBER_VALUEINFOCONDPARAM] As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIODTBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIODTBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUEDB of the PRIODTBER group is shown as PRIODTBER.
			''' </summary>
			<DisplayName("PRIODTBER")>
			Public Property [PRIODTBER_VALUEDB] As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIODTBER_VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIODTBER_VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' Same scheme for the PRIOLDBER group: VALUE is shown as PRIOLDBER_DESC.
			''' </summary>
			<DisplayName("PRIOLDBER_DESC")>
			Public Property [PRIOLDBER_VALUE] As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEColumn, value)
				End Set
			End Property

			<DisplayName("PRIOLDBER_VALUEFIC")>
			Public Property [PRIOLDBER_VALUEFIC] As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEFICColumn, value)
				End Set
			End Property

			<DisplayName("PRIOLDBER_VALUEQMODE")>
			Public Property [PRIOLDBER_VALUEQMODE] As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEQMODEColumn, value)
				End Set
			End Property

			<DisplayName("PRIOLDBER_VALUEINFOCONDPARAM")>
			Public Property [PRIOLDBER_VALUEINFOCONDPARAM] As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUEDB of the PRIOLDBER group is shown as PRIOLDBER, matching the value returned by
			''' PRIOLD.
			''' </summary>
			<DisplayName("PRIOLDBER")>
			Public Property [PRIOLDBER_VALUEDB] As String
				Get
					Return Me.Get(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(DirectCast(_container, BV_PRIOAZBERView).PRIOLDBER_VALUEDBColumn, value)
				End Set
			End Property


#End Region

		End Class

	End Class

End Namespace
