' Defines the typed data model for K099 records: a table with sixteen columns, two child tables
' that each attach to a K099 row through REFPKEY, and a view whose columns wrap the table's
' columns under K099_-prefixed names. A K099View built from a document first creates a K099Table.
' That table adds its columns, builds both child tables and then the two relations from its PKEY
' to their REFPKEY. K099Row reads and writes through the table's column fields, while K099RowView,
' which the view's NewRow wraps around a K099Row, goes through the view's columns. The
' LastModifiedBy and Author properties of K099Row keep their values in one child row each, and
' create that row when none is found.
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K099


	''' <summary>
	''' Definition des Views für K099
	''' </summary>
	Public Class K099View
		Inherits ModelView

		''' <summary>
		''' Builds a new K099Table for the document and passes it to the table constructor. The
		''' table's constructor has already finished when the base view receives it, so its child
		''' tables and relations already exist.
		''' </summary>
		Public Sub New(document As K099Document)
			Me.New(New K099Table(document))
		End Sub

		''' <summary>
		''' Registers the view under the name K099. CreateColumns later fetches the table from
		''' _tables under the key K099, the same string used here and as the table's own name.
		''' </summary>
		Public Sub New(mt As K099Table)
			MyBase.New("K099", mt)
		End Sub

		''' <summary>
		''' Variant for a view reached from a parent row view through a relation, instead of from a
		''' whole table; the view name K099 stays the same.
		''' </summary>
		Public Sub New(parentRow As K099RowView, relation As ObroFen.Data.ModelRelation)
			MyBase.New("K099", parentRow, relation)
		End Sub

		''' <summary>
		''' Same as the previous overload, but the parent is given as a plain K099Row rather than
		''' its row view.
		''' </summary>
		Public Sub New(parentRow As K099Table.K099Row, relation As ObroFen.Data.ModelRelation)
			MyBase.new("K099", parentRow, relation)
		End Sub

		''' <summary>
		''' Creates one view column per table column. Each is named K099_ plus the table column's
		''' name and wraps that table column, so reads and writes through the view reach the
		''' K099Table. The view's column order (BEZEICHNUNG first) differs from the table's
		''' AddColumns order (PKEY first), so code must not match view and table columns by
		''' position.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			' _tables is cast to PeerToPeerDictionary and the entry under K099 to K099Table.
			' Either DirectCast throws InvalidCastException if the stored objects have other
			' types.
			Dim t = DirectCast(DirectCast(_tables, ObroFen.Collections.Generic.PeerToPeerDictionary(Of String, ObroFen.Data.ModelTable)).Value("K099"), K099Table)
			_K099_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K099_BEZEICHNUNG", t.BEZEICHNUNGColumn)
			Me.Columns.Add(_K099_BEZEICHNUNGColumn)
			_K099_DATUMÄN1Column = New ModelColumn(Of Date, Date)("K099_DATUMÄN1", t.DATUMÄN1Column)
			Me.Columns.Add(_K099_DATUMÄN1Column)
			_K099_DATUMÄN2Column = New ModelColumn(Of Date, Date)("K099_DATUMÄN2", t.DATUMÄN2Column)
			Me.Columns.Add(_K099_DATUMÄN2Column)
			_K099_DATUMÄN3Column = New ModelColumn(Of Date, Date)("K099_DATUMÄN3", t.DATUMÄN3Column)
			Me.Columns.Add(_K099_DATUMÄN3Column)
			_K099_DATUMZUColumn = New ModelColumn(Of Date, Date)("K099_DATUMZU", t.DATUMZUColumn)
			Me.Columns.Add(_K099_DATUMZUColumn)
			_K099_INADRSColumn = New ModelColumn(Of Integer, Integer)("K099_INADRS", t.INADRSColumn)
			Me.Columns.Add(_K099_INADRSColumn)
			_K099_INAKTEColumn = New ModelColumn(Of Integer, Integer)("K099_INAKTE", t.INAKTEColumn)
			Me.Columns.Add(_K099_INAKTEColumn)
			_K099_INFRSTColumn = New ModelColumn(Of Integer, Integer)("K099_INFRST", t.INFRSTColumn)
			Me.Columns.Add(_K099_INFRSTColumn)
			_K099_INLANDColumn = New ModelColumn(Of Integer, Integer)("K099_INLAND", t.INLANDColumn)
			Me.Columns.Add(_K099_INLANDColumn)
			_K099_INRGKOColumn = New ModelColumn(Of Integer, Integer)("K099_INRGKO", t.INRGKOColumn)
			Me.Columns.Add(_K099_INRGKOColumn)
			_K099_KENNWORTColumn = New ModelColumn(Of String, String)("K099_KENNWORT", t.KENNWORTColumn)
			Me.Columns.Add(_K099_KENNWORTColumn)
			_K099_PKEYColumn = New ModelColumn(Of String, String)("K099_PKEY", t.PKEYColumn)
			Me.Columns.Add(_K099_PKEYColumn)
			_K099_USERÄN1Column = New ModelColumn(Of String, String)("K099_USERÄN1", t.USERÄN1Column)
			Me.Columns.Add(_K099_USERÄN1Column)
			_K099_USERÄN2Column = New ModelColumn(Of String, String)("K099_USERÄN2", t.USERÄN2Column)
			Me.Columns.Add(_K099_USERÄN2Column)
			_K099_USERÄN3Column = New ModelColumn(Of String, String)("K099_USERÄN3", t.USERÄN3Column)
			Me.Columns.Add(_K099_USERÄN3Column)
			_K099_USERZUColumn = New ModelColumn(Of String, String)("K099_USERZU", t.USERZUColumn)
			Me.Columns.Add(_K099_USERZUColumn)
		End Sub

		''' <summary>
		''' Each view-column field is assigned in this file only by CreateColumns and is Nothing
		''' until that runs. The read-only property next to it is what K099RowView uses for its Get
		''' and Set calls.
		''' </summary>
		Protected _K099_BEZEICHNUNGColumn As ModelColumn(Of String, String)
		Public ReadOnly Property K099_BEZEICHNUNGColumn As ModelColumn(Of String, String)
			Get
				Return _K099_BEZEICHNUNGColumn
			End Get
		End Property

		Protected _K099_DATUMÄN1Column As ModelColumn(Of Date, Date)
		Public ReadOnly Property K099_DATUMÄN1Column As ModelColumn(Of Date, Date)
			Get
				Return _K099_DATUMÄN1Column
			End Get
		End Property

		Protected _K099_DATUMÄN2Column As ModelColumn(Of Date, Date)
		Public ReadOnly Property K099_DATUMÄN2Column As ModelColumn(Of Date, Date)
			Get
				Return _K099_DATUMÄN2Column
			End Get
		End Property

		Protected _K099_DATUMÄN3Column As ModelColumn(Of Date, Date)
		Public ReadOnly Property K099_DATUMÄN3Column As ModelColumn(Of Date, Date)
			Get
				Return _K099_DATUMÄN3Column
			End Get
		End Property

		Protected _K099_DATUMZUColumn As ModelColumn(Of Date, Date)
		Public ReadOnly Property K099_DATUMZUColumn As ModelColumn(Of Date, Date)
			Get
				Return _K099_DATUMZUColumn
			End Get
		End Property

		Protected _K099_INADRSColumn As ModelColumn(Of Integer, Integer)
		Public ReadOnly Property K099_INADRSColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _K099_INADRSColumn
			End Get
		End Property

		Protected _K099_INAKTEColumn As ModelColumn(Of Integer, Integer)
		Public ReadOnly Property K099_INAKTEColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _K099_INAKTEColumn
			End Get
		End Property

		Protected _K099_INFRSTColumn As ModelColumn(Of Integer, Integer)
		Public ReadOnly Property K099_INFRSTColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _K099_INFRSTColumn
			End Get
		End Property

		Protected _K099_INLANDColumn As ModelColumn(Of Integer, Integer)
		Public ReadOnly Property K099_INLANDColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _K099_INLANDColumn
			End Get
		End Property

		Protected _K099_INRGKOColumn As ModelColumn(Of Integer, Integer)
		Public ReadOnly Property K099_INRGKOColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _K099_INRGKOColumn
			End Get
		End Property

		Protected _K099_KENNWORTColumn As ModelColumn(Of String, String)
		Public ReadOnly Property K099_KENNWORTColumn As ModelColumn(Of String, String)
			Get
				Return _K099_KENNWORTColumn
			End Get
		End Property

		''' <summary>
		''' Wraps the table's primary key column. Writing it through a row view changes the same
		''' PKEY that K099Row uses to find its child rows.
		''' </summary>
		Protected _K099_PKEYColumn As ModelColumn(Of String, String)
		Public ReadOnly Property K099_PKEYColumn As ModelColumn(Of String, String)
			Get
				Return _K099_PKEYColumn
			End Get
		End Property

		Protected _K099_USERÄN1Column As ModelColumn(Of String, String)
		Public ReadOnly Property K099_USERÄN1Column As ModelColumn(Of String, String)
			Get
				Return _K099_USERÄN1Column
			End Get
		End Property

		Protected _K099_USERÄN2Column As ModelColumn(Of String, String)
		Public ReadOnly Property K099_USERÄN2Column As ModelColumn(Of String, String)
			Get
				Return _K099_USERÄN2Column
			End Get
		End Property

		Protected _K099_USERÄN3Column As ModelColumn(Of String, String)
		Public ReadOnly Property K099_USERÄN3Column As ModelColumn(Of String, String)
			Get
				Return _K099_USERÄN3Column
			End Get
		End Property

		Protected _K099_USERZUColumn As ModelColumn(Of String, String)
		Public ReadOnly Property K099_USERZUColumn As ModelColumn(Of String, String)
			Get
				Return _K099_USERZUColumn
			End Get
		End Property

		''' <summary>
		''' Wraps each inner row in a K099RowView bound to this view. The CType throws
		''' InvalidCastException if the inner row is not a K099Row, so this view works only over
		''' rows of K099Table.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New K099RowView(Me, CType(innerRow, K099Table.K099Row))
		End Function

		''' <summary>
		''' Reports K099RowView, the type NewRow above produces, rather than the inner K099Row type.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(K099RowView)
			End Get
		End Property



		''' <summary>
		''' Holds the K099 records: sixteen typed columns with PKEY as the primary key. When built
		''' from a document, it also owns two child tables linked to PKEY through their REFPKEY
		''' column.
		''' </summary>
		Public Class K099Table
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' The only column here flagged IsPKey. InitRow fills it through PrimaryKeyColumn, and
			''' both relations created in the constructor start from it.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN1")
			Public ReadOnly USERÄN1Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN1")
			Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN2")
			Public ReadOnly USERÄN2Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN2")
			Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMÄN3")
			Public ReadOnly USERÄN3Column As ModelColumn(Of String) = New ModelColumn(Of String)("USERÄN3")
			Public ReadOnly DATUMZUColumn As ModelColumn(Of Date) = New ModelColumn(Of Date)("DATUMZU")
			Public ReadOnly USERZUColumn As ModelColumn(Of String) = New ModelColumn(Of String)("USERZU")
			Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEZEICHNUNG")
			Public ReadOnly KENNWORTColumn As ModelColumn(Of String) = New ModelColumn(Of String)("KENNWORT")
			Public ReadOnly INAKTEColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("INAKTE")
			Public ReadOnly INADRSColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("INADRS")
			Public ReadOnly INLANDColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("INLAND")
			Public ReadOnly INRGKOColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("INRGKO")
			Public ReadOnly INFRSTColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("INFRST")

			''' <summary>
			''' Parameterless form used by Clone. It adds the columns and runs InitClass, but has no
			''' document and builds neither child tables nor relations.
			''' </summary>
			Protected Sub New()
				MyBase.New("K099")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' The order matters. Columns are added first so that Columns.Column("PKEY") resolves.
			''' The child tables come next so that Column("USERDATAENIDBER", "REFPKEY") and its twin
			''' can find them by name. InitClass runs last, as in the other constructor.
			''' </summary>
			Public Sub New(document As K099Document)
				MyBase.New("K099", document)
				AddColumns()
				CreateChildTables()
				' Links this table's PKEY to REFPKEY in each child table. The USERDATAENIDBER_Row
				' and USERDATZUIDBER_Row getters follow the same key pair, using an index on
				' REFPKEY.
				CreateRelation("K099_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
				CreateRelation("K099_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
				InitClass()
			End Sub

			''' <summary>
			''' The copy starts from the parameterless constructor, so at construction it has only
			''' its columns. Anything beyond that comes from InitClone.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New K099Table())
			End Function

			''' <summary>
			''' Adds the column fields in a fixed order with PKEY first. VB runs field initialisers
			''' right after MyBase.New, so every field is already set when the constructors call
			''' this.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(PKEYColumn)
				Columns.Add(DATUMÄN1Column)
				Columns.Add(USERÄN1Column)
				Columns.Add(DATUMÄN2Column)
				Columns.Add(USERÄN2Column)
				Columns.Add(DATUMÄN3Column)
				Columns.Add(USERÄN3Column)
				Columns.Add(DATUMZUColumn)
				Columns.Add(USERZUColumn)
				Columns.Add(BEZEICHNUNGColumn)
				Columns.Add(KENNWORTColumn)
				Columns.Add(INAKTEColumn)
				Columns.Add(INADRSColumn)
				Columns.Add(INLANDColumn)
				Columns.Add(INRGKOColumn)
				Columns.Add(INFRSTColumn)
			End Sub

			''' <summary>
			''' Creates the two child tables, each with this table passed as its parent. The
			''' constructor calls this before CreateRelation because the relations refer to the
			''' child tables by name. An override must still supply tables with those names, or the
			''' relation lookups fail.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim t1 = New USERDATAENIDBERTable(Me)
				Dim t2 = New USERDATZUIDBERTable(Me)
			End Sub

			''' <summary>
			''' Builds the view from this table alone, whatever relation and parent row are passed
			''' in.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				Return New K099View(Me)
			End Function

			''' <summary>
			''' Gives each new row initialPrimaryKeyValue as its key. The child tables instead use
			''' the row's RowIdentifier.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = initialPrimaryKeyValue
				Return result
			End Function

			''' <summary>
			''' Creates a typed K099Row and runs it through InitRow, so its primary key is set
			''' before the caller receives it.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New K099Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(K099Row)
				End Get
			End Property

			''' <summary>
			''' Marks this as a basic table; both child tables report RelationTable instead.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.BasicTable
				End Get
			End Property


			''' <summary>
			''' Typed row over K099Table. Every column property casts _container to K099Table and
			''' reads or writes through that table's column field. A K099Row inside any other
			''' container throws InvalidCastException on first property access.
			''' </summary>
			Public Shadows Class K099Row
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As K099Table)
					MyBase.new(table)
				End Sub

				''' <summary>
				''' The child-row getters below look children up by the current PKEY. If PKEY
				''' changes after child rows exist, those rows keep the old value in REFPKEY and the
				''' next read creates fresh ones.
				''' </summary>
				Public Property [PKEY] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, K099Table).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, K099Table).PKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Date and Integer properties return value types, so how an unset cell appears
				''' depends entirely on the base Get(Of T); nothing here maps it.
				''' </summary>
				Public Property [DATUMÄN1] As Date
					Get
						Return Me.Get(Of Date)(CType(Me._container, K099Table).DATUMÄN1Column)
					End Get
					Set(value As Date)
						Me.Set(Of Date)(CType(Me._container, K099Table).DATUMÄN1Column, value)
					End Set
				End Property

				Public Property [USERÄN1] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, K099Table).USERÄN1Column)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, K099Table).USERÄN1Column, value)
					End Set
				End Property

				Public Property [DATUMÄN2] As Date
					Get
						Return Me.Get(Of Date)(CType(Me._container, K099Table).DATUMÄN2Column)
					End Get
					Set(value As Date)
						Me.Set(Of Date)(CType(Me._container, K099Table).DATUMÄN2Column, value)
					End Set
				End Property

				Public Property [USERÄN2] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, K099Table).USERÄN2Column)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, K099Table).USERÄN2Column, value)
					End Set
				End Property

				Public Property [DATUMÄN3] As Date
					Get
						Return Me.Get(Of Date)(CType(Me._container, K099Table).DATUMÄN3Column)
					End Get
					Set(value As Date)
						Me.Set(Of Date)(CType(Me._container, K099Table).DATUMÄN3Column, value)
					End Set
				End Property

				Public Property [USERÄN3] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, K099Table).USERÄN3Column)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, K099Table).USERÄN3Column, value)
					End Set
				End Property

				Public Property [DATUMZU] As Date
					Get
						Return Me.Get(Of Date)(CType(Me._container, K099Table).DATUMZUColumn)
					End Get
					Set(value As Date)
						Me.Set(Of Date)(CType(Me._container, K099Table).DATUMZUColumn, value)
					End Set
				End Property

				Public Property [USERZU] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, K099Table).USERZUColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, K099Table).USERZUColumn, value)
					End Set
				End Property

				Public Property [BEZEICHNUNG] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, K099Table).BEZEICHNUNGColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, K099Table).BEZEICHNUNGColumn, value)
					End Set
				End Property

				Public Property [KENNWORT] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, K099Table).KENNWORTColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, K099Table).KENNWORTColumn, value)
					End Set
				End Property

				Public Property [INAKTE] As Integer
					Get
						Return Me.Get(Of Integer)(CType(Me._container, K099Table).INAKTEColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(CType(Me._container, K099Table).INAKTEColumn, value)
					End Set
				End Property

				Public Property [INADRS] As Integer
					Get
						Return Me.Get(Of Integer)(CType(Me._container, K099Table).INADRSColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(CType(Me._container, K099Table).INADRSColumn, value)
					End Set
				End Property

				Public Property [INLAND] As Integer
					Get
						Return Me.Get(Of Integer)(CType(Me._container, K099Table).INLANDColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(CType(Me._container, K099Table).INLANDColumn, value)
					End Set
				End Property

				Public Property [INRGKO] As Integer
					Get
						Return Me.Get(Of Integer)(CType(Me._container, K099Table).INRGKOColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(CType(Me._container, K099Table).INRGKOColumn, value)
					End Set
				End Property

				Public Property [INFRST] As Integer
					Get
						Return Me.Get(Of Integer)(CType(Me._container, K099Table).INFRSTColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(CType(Me._container, K099Table).INFRSTColumn, value)
					End Set
				End Property

				''' <summary>
				''' Get-or-create. It finds child rows whose REFPKEY equals this row's PKEY through
				''' the REFPKEY index and returns the first one. If there is none, it creates, keys
				''' and adds a new row. Reading this property, or LastModifiedBy or
				''' LastModifiedBy_DESC, can therefore add a row to the child table.
				''' </summary>
				Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
					Get
						' GetSafeChildTableProperties is asked for the table by its name. The
						' DirectCast throws InvalidCastException if what comes back is not a
						' USERDATAENIDBERTable.
						Dim relationTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
						' Rows(PKEY) yields every indexed child with that REFPKEY. When several
						' exist, only the first is used and the others are left untouched.
						Dim children = relationTable.IndexContainer.GetIndex(relationTable.REFPKEYColumn).Rows(PKEY)
						If (children.Count <> 0) Then
							Return DirectCast(children(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
						End If
						' NewRow already set PKEY to the RowIdentifier through InitRow. The next
						' line replaces it with a new GUID in the N format: 32 hexadecimal digits
						' with no hyphens or braces.
						Dim result = DirectCast(relationTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
						result.PKEY = Guid.NewGuid.ToString("N")
						' REFPKEY is set before AddRow, so the row enters the table already
						' carrying the key that the lookup above searches for.
						result.REFPKEY = PKEY
						relationTable.AddRow(result)
						Return result
					End Get
				End Property

				''' <summary>
				''' The value lives in the child row's VALUEDB. The setter writes only when
				''' Compare.String does not report the old and new strings as equal. When it does
				''' write, it sets VALUE to the same string, so any text held in VALUE is replaced
				''' by the raw value.
				''' </summary>
				Public Property LastModifiedBy As String
					Get
						Return USERDATAENIDBER_Row.VALUEDB
					End Get
					Set(value As String)
						Dim r = USERDATAENIDBER_Row
						If Not ObroFen.Common.CommonFunctions.Compare.String(r.VALUEDB, value) Then
							r.VALUEDB = value
							r.VALUE = value
						End If
					End Set
				End Property

				''' <summary>
				''' Returns VALUE. Right after the LastModifiedBy setter writes, VALUE equals
				''' LastModifiedBy; it can differ if VALUE is set directly on the child row.
				''' </summary>
				Public ReadOnly Property LastModifiedBy_DESC As String
					Get
						Return USERDATAENIDBER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Same get-or-create steps as USERDATAENIDBER_Row, applied to the USERDATZUIDBER
				''' child table: look up by REFPKEY, return the first match, otherwise add a new row
				''' with a GUID key.
				''' </summary>
				Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
					Get
						Dim relationTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
						Dim children = relationTable.IndexContainer.GetIndex(relationTable.REFPKEYColumn).Rows(PKEY)
						If (children.Count <> 0) Then
							Return DirectCast(children(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
						End If
						Dim result = DirectCast(relationTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
						result.PKEY = Guid.NewGuid.ToString("N")
						result.REFPKEY = PKEY
						relationTable.AddRow(result)
						Return result
					End Get
				End Property

				''' <summary>
				''' Backed by USERDATZUIDBER_Row in the same way LastModifiedBy is backed by
				''' USERDATAENIDBER_Row, including the row that a read may create. The setter writes
				''' VALUEDB and VALUE only on a difference.
				''' </summary>
				Public Property Author As String
					Get
						Return USERDATZUIDBER_Row.VALUEDB
					End Get
					Set(value As String)
						Dim r = USERDATZUIDBER_Row
						If Not ObroFen.Common.CommonFunctions.Compare.String(r.VALUEDB, value) Then
							r.VALUEDB = value
							r.VALUE = value
						End If
					End Set
				End Property

				''' <summary>
				''' Returns VALUE of the same child row. It matches Author after the setter runs,
				''' unless VALUE is later changed on its own.
				''' </summary>
				Public ReadOnly Property Author_DESC As String
					Get
						Return USERDATZUIDBER_Row.VALUE
					End Get
				End Property

			End Class

		End Class

		''' <summary>
		''' Child table holding the rows that K099Row reads LastModifiedBy from, joined to the
		''' parent's PKEY through REFPKEY. It has the same thirteen-column layout and behaviour as
		''' USERDATZUIDBERTable.
		''' </summary>
		Public Class USERDATAENIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable


			''' <summary>
			''' PKEY is this table's own key. REFPKEY carries the parent K099 PKEY and is the column
			''' K099Row looks up through IndexContainer.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
			Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID")
			Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC")
			Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE")
			Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM")
			Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB")
			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

			''' <summary>
			''' Parameterless form used by Clone; it has no parent table.
			''' </summary>
			Protected Sub New()
				MyBase.New("USERDATAENIDBER")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Passes the parent K099Table to the base. K099Table calls this from CreateChildTables
			''' before it builds the relation to REFPKEY.
			''' </summary>
			Public Sub New(parentTable As K099Table)
				MyBase.New("USERDATAENIDBER", parentTable)
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New USERDATAENIDBERTable())
			End Function

			Protected Sub AddColumns()
				Columns.Add(PKEYColumn)
				Columns.Add(REFPKEYColumn)
				Columns.Add(IDXColumn)
				Columns.Add(IDColumn)
				Columns.Add(IDFICColumn)
				Columns.Add(IDQMODEColumn)
				Columns.Add(IDINFOCONDPARAMColumn)
				Columns.Add(IDDBColumn)
				Columns.Add(VALUEColumn)
				Columns.Add(VALUEFICColumn)
				Columns.Add(VALUEQMODEColumn)
				Columns.Add(VALUEINFOCONDPARAMColumn)
				Columns.Add(VALUEDBColumn)
			End Sub

			''' <summary>
			''' Sets the initial primary key from the row's RowIdentifier. When K099Row creates a
			''' child row, it overwrites this with a GUID string right after NewRow.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New USERDATAENIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(USERDATAENIDBERRow)
				End Get
			End Property

			''' <summary>
			''' Reported as a relation table, in contrast to K099Table's BasicTable.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.RelationTable
				End Get
			End Property


			''' <summary>
			''' Typed row for this child table. Each property casts _container to
			''' USERDATAENIDBERTable and throws InvalidCastException if the row sits in another
			''' table type.
			''' </summary>
			Public Shadows Class USERDATAENIDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As USERDATAENIDBERTable)
					MyBase.New(table)
				End Sub

				Public Property [PKEY] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Holds the parent's PKEY. K099Row sets it once when it creates the row and finds
				''' the row again by it.
				''' </summary>
				Public Property [REFPKEY] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property [IDX] As Integer
					Get
						Return Me.Get(Of Integer)(CType(Me._container, USERDATAENIDBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(CType(Me._container, USERDATAENIDBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property [ID] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDColumn, value)
					End Set
				End Property

				Public Property [IDFIC] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDFICColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
					End Set
				End Property

				Public Property [IDQMODE] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
					End Set
				End Property

				Public Property [IDINFOCONDPARAM] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property [IDDB] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDDBColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUE is what LastModifiedBy_DESC returns. The LastModifiedBy setter overwrites
				''' it together with VALUEDB.
				''' </summary>
				Public Property [VALUE] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property [VALUEFIC] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property [VALUEQMODE] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property [VALUEINFOCONDPARAM] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUEDB is what LastModifiedBy reads, and what its setter compares against
				''' before deciding whether to write.
				''' </summary>
				Public Property [VALUEDB] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class
		End Class

		''' <summary>
		''' Child table holding the rows that K099Row reads Author from. Its columns, keys and row
		''' creation match USERDATAENIDBERTable exactly.
		''' </summary>
		Public Class USERDATZUIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable


			''' <summary>
			''' PKEY is this table's own key. REFPKEY carries the parent K099 PKEY and is indexed
			''' for the lookup in USERDATZUIDBER_Row.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX")
			Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID")
			Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC")
			Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE")
			Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM")
			Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB")
			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")

			''' <summary>
			''' Parameterless form used by Clone; it has no parent table.
			''' </summary>
			Protected Sub New()
				MyBase.New("USERDATZUIDBER")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Receives the parent K099Table. K099Table creates this table before its relation from
			''' PKEY to REFPKEY, which refers to it by name.
			''' </summary>
			Public Sub New(parentTable As K099Table)
				MyBase.New("USERDATZUIDBER", parentTable)
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New USERDATZUIDBERTable())
			End Function

			Protected Sub AddColumns()
				Columns.Add(PKEYColumn)
				Columns.Add(REFPKEYColumn)
				Columns.Add(IDXColumn)
				Columns.Add(IDColumn)
				Columns.Add(IDFICColumn)
				Columns.Add(IDQMODEColumn)
				Columns.Add(IDINFOCONDPARAMColumn)
				Columns.Add(IDDBColumn)
				Columns.Add(VALUEColumn)
				Columns.Add(VALUEFICColumn)
				Columns.Add(VALUEQMODEColumn)
				Columns.Add(VALUEINFOCONDPARAMColumn)
				Columns.Add(VALUEDBColumn)
			End Sub

			''' <summary>
			''' Starts each row with its RowIdentifier as key. USERDATZUIDBER_Row in K099Row
			''' replaces that with a GUID string before adding the row.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New USERDATZUIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(USERDATZUIDBERRow)
				End Get
			End Property

			''' <summary>
			''' Reported as a relation table, like USERDATAENIDBERTable.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.RelationTable
				End Get
			End Property


			''' <summary>
			''' Typed row for this child table. Each property casts _container to
			''' USERDATZUIDBERTable before reading or writing its column.
			''' </summary>
			Public Shadows Class USERDATZUIDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As USERDATZUIDBERTable)
					MyBase.New(table)
				End Sub

				Public Property [PKEY] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property [REFPKEY] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property [IDX] As Integer
					Get
						Return Me.Get(Of Integer)(CType(Me._container, USERDATZUIDBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(CType(Me._container, USERDATZUIDBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property [ID] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDColumn, value)
					End Set
				End Property

				Public Property [IDFIC] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDFICColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDFICColumn, value)
					End Set
				End Property

				Public Property [IDQMODE] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
					End Set
				End Property

				Public Property [IDINFOCONDPARAM] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property [IDDB] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDDBColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDDBColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUE is what Author_DESC returns. The Author setter overwrites it together with
				''' VALUEDB.
				''' </summary>
				Public Property [VALUE] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property [VALUEFIC] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property [VALUEQMODE] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property [VALUEINFOCONDPARAM] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUEDB is what Author reads, and what its setter compares with the new value.
				''' </summary>
				Public Property [VALUEDB] As String
					Get
						Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class
		End Class


		Partial Public Class K099RowView
			Inherits ObroFen.Data.ModelRowView


			''' <summary>
			''' K099RowView goes through the view's K099_ columns, casting _container to K099View,
			''' so it throws InvalidCastException outside a K099View. DisplayName shows the bare
			''' table column name without the K099_ prefix.
			''' </summary>
			<System.ComponentModel.DisplayName("BEZEICHNUNG")>
			Public Property [K099_BEZEICHNUNG] As String
				Get
					Return Me.Get(Of String)(CType(Me._container, K099View).K099_BEZEICHNUNGColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, K099View).K099_BEZEICHNUNGColumn, value)
				End Set
			End Property

			''' <summary>
			''' As in K099Row, the Date properties return whatever the base Get(Of Date) gives for
			''' an unset cell.
			''' </summary>
			<System.ComponentModel.DisplayName("DATUMÄN1")>
			Public Property [K099_DATUMÄN1] As Date
				Get
					Return Me.Get(Of Date)(CType(Me._container, K099View).K099_DATUMÄN1Column)
				End Get
				Set(value As Date)
					Me.Set(Of Date)(CType(Me._container, K099View).K099_DATUMÄN1Column, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("DATUMÄN2")>
			Public Property [K099_DATUMÄN2] As Date
				Get
					Return Me.Get(Of Date)(CType(Me._container, K099View).K099_DATUMÄN2Column)
				End Get
				Set(value As Date)
					Me.Set(Of Date)(CType(Me._container, K099View).K099_DATUMÄN2Column, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("DATUMÄN3")>
			Public Property [K099_DATUMÄN3] As Date
				Get
					Return Me.Get(Of Date)(CType(Me._container, K099View).K099_DATUMÄN3Column)
				End Get
				Set(value As Date)
					Me.Set(Of Date)(CType(Me._container, K099View).K099_DATUMÄN3Column, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("DATUMZU")>
			Public Property [K099_DATUMZU] As Date
				Get
					Return Me.Get(Of Date)(CType(Me._container, K099View).K099_DATUMZUColumn)
				End Get
				Set(value As Date)
					Me.Set(Of Date)(CType(Me._container, K099View).K099_DATUMZUColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("INADRS")>
			Public Property [K099_INADRS] As Integer
				Get
					Return Me.Get(Of Integer)(CType(Me._container, K099View).K099_INADRSColumn)
				End Get
				Set(value As Integer)
					Me.Set(Of Integer)(CType(Me._container, K099View).K099_INADRSColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("INAKTE")>
			Public Property [K099_INAKTE] As Integer
				Get
					Return Me.Get(Of Integer)(CType(Me._container, K099View).K099_INAKTEColumn)
				End Get
				Set(value As Integer)
					Me.Set(Of Integer)(CType(Me._container, K099View).K099_INAKTEColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("INFRST")>
			Public Property [K099_INFRST] As Integer
				Get
					Return Me.Get(Of Integer)(CType(Me._container, K099View).K099_INFRSTColumn)
				End Get
				Set(value As Integer)
					Me.Set(Of Integer)(CType(Me._container, K099View).K099_INFRSTColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("INLAND")>
			Public Property [K099_INLAND] As Integer
				Get
					Return Me.Get(Of Integer)(CType(Me._container, K099View).K099_INLANDColumn)
				End Get
				Set(value As Integer)
					Me.Set(Of Integer)(CType(Me._container, K099View).K099_INLANDColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("INRGKO")>
			Public Property [K099_INRGKO] As Integer
				Get
					Return Me.Get(Of Integer)(CType(Me._container, K099View).K099_INRGKOColumn)
				End Get
				Set(value As Integer)
					Me.Set(Of Integer)(CType(Me._container, K099View).K099_INRGKOColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("KENNWORT")>
			Public Property [K099_KENNWORT] As String
				Get
					Return Me.Get(Of String)(CType(Me._container, K099View).K099_KENNWORTColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, K099View).K099_KENNWORTColumn, value)
				End Set
			End Property

			''' <summary>
			''' Writes go through the view column that wraps the table's PKEY. Changing it after
			''' child rows exist therefore has the same effect as setting PKEY on K099Row.
			''' </summary>
			<System.ComponentModel.DisplayName("PKEY")>
			Public Property [K099_PKEY] As String
				Get
					Return Me.Get(Of String)(CType(Me._container, K099View).K099_PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, K099View).K099_PKEYColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("USERÄN1")>
			Public Property [K099_USERÄN1] As String
				Get
					Return Me.Get(Of String)(CType(Me._container, K099View).K099_USERÄN1Column)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, K099View).K099_USERÄN1Column, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("USERÄN2")>
			Public Property [K099_USERÄN2] As String
				Get
					Return Me.Get(Of String)(CType(Me._container, K099View).K099_USERÄN2Column)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, K099View).K099_USERÄN2Column, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("USERÄN3")>
			Public Property [K099_USERÄN3] As String
				Get
					Return Me.Get(Of String)(CType(Me._container, K099View).K099_USERÄN3Column)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, K099View).K099_USERÄN3Column, value)
				End Set
			End Property

			''' <summary>
			''' USERZU is a plain String column of the K099 table. It is separate from
			''' K099Row.Author, whose value lives in the USERDATZUIDBER child table.
			''' </summary>
			<System.ComponentModel.DisplayName("USERZU")>
			Public Property [K099_USERZU] As String
				Get
					Return Me.Get(Of String)(CType(Me._container, K099View).K099_USERZUColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, K099View).K099_USERZUColumn, value)
				End Set
			End Property


		End Class

	End Class

End Namespace
