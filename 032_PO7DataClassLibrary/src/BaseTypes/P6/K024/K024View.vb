Namespace BaseTypes.P6.K024

Partial Public Class [K024View]
	Inherits ObroFen.Data.Specialized.ModelView

#Region "K024Table"
	''' <summary>
	''' Main table "K024". Rows hold the record's own columns. Text, user and identifier values live
	''' in child tables linked by PKEY = REFPKEY.
	''' </summary>
	Public Class K024Table
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' PKEY is the value every child accessor on K024Row uses twice: as the lookup key into the
		''' child table's REFPKEY index, and as the REFPKEY it copies into each new child. No code
		''' here rewrites a child's REFPKEY later. So once children exist, changing the row's PKEY
		''' leaves them filed under the old value.
		''' </summary>
		Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		''' <summary>
		''' DATUMÄN1 to DATUMÄN3 and DATUMZU are typed Of Date, a value type. The typed row and the
		''' row view therefore expose them as Date, not as a nullable. What Get(Of Date) returns for
		''' an unset cell is decided by ModelRow.
		''' </summary>
		Public ReadOnly DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date)
		Public ReadOnly USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date)
		Public ReadOnly USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date)
		Public ReadOnly USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date)
		Public ReadOnly USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		''' <summary>
		''' ZGEB, RRNAHME, KEINEHINWAUSGABE, KEINETAXABARB, KEINEMANABARB and RESORTOPT are the
		''' Integer columns of this table. Each keeps the Integer type through K024Row and through
		''' the Of Integer, Integer view columns built in CreateColumns.
		''' </summary>
		Public ReadOnly ZGEBColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
		Public ReadOnly RRNAHMEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
		''' <summary>
		''' SORTNR is declared as a String column, unlike the Integer columns ZGEB and RRNAHME
		''' declared just before it. Its row property and view column are typed String to match.
		''' </summary>
		Public ReadOnly SORTNRColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		''' <summary>
		''' ABFR, ABFR2 and ABFR3 are three separate String columns. They are not declared one after
		''' another, but each has its own field, row property and view column.
		''' </summary>
		Public ReadOnly ABFRColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly ABFR2Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly HINBEAColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly KEINEHINWAUSGABEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
		Public ReadOnly ABFR3Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly KEINETAXABARBColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
		Public ReadOnly KEINEMANABARBColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
		Public ReadOnly RESORTOPTColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

		''' <summary>
		''' Parameterless form used by Clone. It builds the columns and runs InitClass but creates
		''' no child tables and no relations.
		''' </summary>
		Protected Sub New()
			' This base call passes only the table name and no K024Document. A table built here is
			' therefore not tied to a document by this constructor. Only Clone uses it.
			MyBase.New("K024")
			' The only column flagged as key. The relations below start from the column named
			' "PKEY".
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			' Every column except PKEY keeps IsPKey at its default. Apart from the name, the only
			' thing that differs between these lines is the type argument. All of them pass
			' Nothing as the second constructor argument.
			DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN1", Nothing)
			USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1", Nothing)
			DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN2", Nothing)
			USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2", Nothing)
			DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN3", Nothing)
			USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3", Nothing)
			DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMZU", Nothing)
			USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU", Nothing)
			BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
			ZGEBColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ZGEB", Nothing)
			RRNAHMEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RRNAHME", Nothing)
			SORTNRColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("SORTNR", Nothing)
			ABFRColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ABFR", Nothing)
			ABFR2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("ABFR2", Nothing)
			HINBEAColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("HINBEA", Nothing)
			KEINEHINWAUSGABEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("KEINEHINWAUSGABE", Nothing)
			ABFR3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("ABFR3", Nothing)
			KEINETAXABARBColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("KEINETAXABARB", Nothing)
			KEINEMANABARBColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("KEINEMANABARB", Nothing)
			RESORTOPTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RESORTOPT", Nothing)

			' Adding happens in AddColumns, so the order there is the table's column order for
			' both constructors.
			AddColumns()
			' InitClass runs after AddColumns, so it sees the full column set. On this path it
			' also runs with no child tables and no relations in place.
			InitClass()
		End Sub

		''' <summary>
		''' Full constructor. The order is columns, then child tables, then relations, then
		''' InitClass. Relations find child columns by table name, so the children must exist before
		''' CreateRelation runs.
		''' </summary>
		Public Sub New(document As K024Document)
			' The column lines that follow repeat the parameterless constructor one for one. A
			' column added in one constructor must also be added in the other and in AddColumns.
			' Otherwise a table made by Clone and a table made from a document would have
			' different columns.
			MyBase.New("K024", document)
			' PKEY is again the only column given IsPKey = True, so both construction paths agree
			' on the key column.
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN1", Nothing)
			USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1", Nothing)
			DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN2", Nothing)
			USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2", Nothing)
			DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN3", Nothing)
			USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3", Nothing)
			DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMZU", Nothing)
			USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU", Nothing)
			BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG", Nothing)
			ZGEBColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("ZGEB", Nothing)
			RRNAHMEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RRNAHME", Nothing)
			SORTNRColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("SORTNR", Nothing)
			ABFRColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ABFR", Nothing)
			ABFR2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("ABFR2", Nothing)
			HINBEAColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("HINBEA", Nothing)
			KEINEHINWAUSGABEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("KEINEHINWAUSGABE", Nothing)
			ABFR3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("ABFR3", Nothing)
			KEINETAXABARBColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("KEINETAXABARB", Nothing)
			KEINEMANABARBColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("KEINEMANABARB", Nothing)
			RESORTOPTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("RESORTOPT", Nothing)
			' AddColumns has to run before the CreateRelation calls. Columns.Column("PKEY") finds
			' this table's own key column by name, so that column must already be in Columns.
			AddColumns()
			' Must come before the CreateRelation calls. Me.Column("BV_AKTIONBER", "REFPKEY") and
			' the others resolve through the child tables created here.
			CreateChildTables()
			' Each relation ties this table's PKEY to a child's REFPKEY. The K024Row accessors use
			' the same pair through the REFPKEY index.
			CreateRelation("K024_BV_AKTIONBER", Columns.Column("PKEY"), Me.Column("BV_AKTIONBER", "REFPKEY"), True)
			' BV_WOFLDEFBER and REAKTBER come from their own View classes, while BSTEXT, the two
			' user tables and VID are nested in K024View. The relation calls treat both kinds the
			' same because they go by table name only.
			CreateRelation("K024_BV_WOFLDEFBER", Columns.Column("PKEY"), Me.Column("BV_WOFLDEFBER", "REFPKEY"), True)
			CreateRelation("K024_REAKTBER", Columns.Column("PKEY"), Me.Column("REAKTBER", "REFPKEY"), True)
			CreateRelation("K024_BSTEXT", Columns.Column("PKEY"), Me.Column("BSTEXT", "REFPKEY"), True)
			CreateRelation("K024_USERDATAENIDBER", Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
			CreateRelation("K024_USERDATZUIDBER", Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
			' VID is the last of the seven relations. The K024Row.VID property reaches the same
			' child through the REFPKEY index, not through this relation object.
			CreateRelation("K024_VID", Columns.Column("PKEY"), Me.Column("VID", "REFPKEY"), True)
			' Runs last, after all columns, children and relations exist.
			InitClass()
		End Sub

		''' <summary>
		''' The clone starts from the parameterless constructor. It has this table's columns but
		''' none of the child tables or relations that the document constructor builds, apart from
		''' whatever InitClone copies.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' Clone can reach the Protected parameterless constructor because Clone is a member of
			' the same class. The result is therefore a K024Table, and a DirectCast of it to
			' K024View.K024Table succeeds.
			Return InitClone(New K024View.K024Table())
		End Function

		''' <summary>
		''' Shared by both constructors. The field order above and the add order here are kept
		''' alike, but only this order counts for Columns.
		''' </summary>
		Protected Sub AddColumns()
			' PKEY is added first, so it is the first entry of Columns. The relation calls and the
			' row accessors find it by name or by field, not by position.
			Columns.Add(PKEYColumn)
			Columns.Add(DATUMÄN1Column)
			Columns.Add(USERÄN1Column)
			Columns.Add(DATUMÄN2Column)
			Columns.Add(USERÄN2Column)
			Columns.Add(DATUMÄN3Column)
			Columns.Add(USERÄN3Column)
			Columns.Add(DATUMZUColumn)
			Columns.Add(USERZUColumn)
			' BEZEICHNUNG is added tenth, after the four date and user pairs. The flat view lists
			' it fourth instead, because CreateColumns adds the main-table columns alphabetically.
			Columns.Add(BEZEICHNUNGColumn)
			Columns.Add(ZGEBColumn)
			Columns.Add(RRNAHMEColumn)
			Columns.Add(SORTNRColumn)
			Columns.Add(ABFRColumn)
			Columns.Add(ABFR2Column)
			Columns.Add(HINBEAColumn)
			Columns.Add(KEINEHINWAUSGABEColumn)
			Columns.Add(ABFR3Column)
			Columns.Add(KEINETAXABARBColumn)
			Columns.Add(KEINEMANABARBColumn)
			' RESORTOPT is added last. A new column appended after it lands at the end of Columns
			' in both constructors, since both call this one method.
			Columns.Add(RESORTOPTColumn)
		End Sub

		''' <summary>
		''' Overridable, so a derived table can change the set of children. The locals are never
		''' read. Each child is built with Me as parent and is found afterwards by name.
		''' </summary>
		Protected Overridable Sub CreateChildTables()
			' The locals only hold the new tables; each constructor call does the work by
			' receiving Me as parent. An override that leaves out a child must also stop the
			' document constructor from asking for it. That constructor always creates all seven
			' relations by table name.
			Dim aktionberChild As New BV_AKTIONBERView.BV_AKTIONBERTable(Me)
			Dim wofldefberChild As New BV_WOFLDEFBERView.BV_WOFLDEFBERTable(Me)
			Dim reaktberChild As New REAKTBERView.REAKTBERTable(Me)
			' BSTEXT, USERDATAENIDBER, USERDATZUIDBER and VID are built from classes nested in
			' K024View. Their parent constructors take a K024Table and pass it straight to
			' MyBase.New with their own table name.
			Dim bstextChild As New K024View.BSTEXTTable(Me)
			Dim userdataenidberChild As New K024View.USERDATAENIDBERTable(Me)
			Dim userdatzuidberChild As New K024View.USERDATZUIDBERTable(Me)
			Dim vidChild As New K024View.VIDTable(Me)
		End Sub

		''' <summary>
		''' Both arguments are ignored; every call returns a new K024View over this table.
		''' </summary>
		Public Overloads Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			' parentRelation and parentRow are not passed on, so this method never narrows the
			' view to one parent row. Only the K024View constructors that take a parent row and a
			' relation hand those to the base view.
			Return New K024View(Me)
		End Function

		''' <summary>
		''' A new main row gets the shared initialPrimaryKeyValue, not a per-row key. Child tables
		''' instead use RowIdentifier. Children created through the accessors before the real key is
		''' set copy this initial value into REFPKEY.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Because the value is shared, two new rows that both still carry it look up the same
			' REFPKEY entry. For example, a BSTEXT child created through one of them is what
			' BSTEXT_Row returns on the other.
			result(PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
			Return result
		End Function

		''' <summary>
		''' RowType below must name the class built here.
		''' </summary>
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			' NewRow only builds the typed row and keys it through InitRow; it does not add the
			' row to the table. Callers receive a K024Row whose PKEY already holds
			' initialPrimaryKeyValue.
			Return InitRow(New K024Table.K024Row(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(K024Table.K024Row)
			End Get
		End Property

		''' <summary>
		''' Undefined for the main table, while the child tables in this file report ChildTable.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.Undefined
			End Get
		End Property

#Region "K024Row"
		''' <summary>
		''' Typed row for K024Table. Every property casts _container to K024Table, so a K024Row
		''' works only inside that table type.
		''' </summary>
		Public Class K024Row
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' Requiring a K024Table here matches the DirectCast to K024View.K024Table that every
			''' property of this class performs.
			''' </summary>
			Public Sub New(table As K024Table)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					' Each property takes its column object from the table's fields, not by name.
					' The column fields must therefore be assigned before any row is read, and
					' both constructors assign all of them before AddColumns.
					Return Me.[Get](Of String)(DirectCast(_container, K024View.K024Table).PKEYColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.K024Table).PKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' Date properties use Get(Of Date) and Set(Of Date), the same type argument as the
			''' column field they pass.
			''' </summary>
			Public Property DATUMÄN1 As Date
				Get
					Return Me.[Get](Of Date)(DirectCast(_container, K024View.K024Table).DATUMÄN1Column)
				End Get
				Set(value As Date)
					Me.[Set](Of Date)(DirectCast(_container, K024View.K024Table).DATUMÄN1Column, value)
				End Set
			End Property

			Public Property USERÄN1 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.K024Table).USERÄN1Column)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.K024Table).USERÄN1Column, value)
				End Set
			End Property

			Public Property DATUMÄN2 As Date
				Get
					Return Me.[Get](Of Date)(DirectCast(_container, K024View.K024Table).DATUMÄN2Column)
				End Get
				Set(value As Date)
					Me.[Set](Of Date)(DirectCast(_container, K024View.K024Table).DATUMÄN2Column, value)
				End Set
			End Property

			Public Property USERÄN2 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.K024Table).USERÄN2Column)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.K024Table).USERÄN2Column, value)
				End Set
			End Property

			Public Property DATUMÄN3 As Date
				Get
					Return Me.[Get](Of Date)(DirectCast(_container, K024View.K024Table).DATUMÄN3Column)
				End Get
				Set(value As Date)
					Me.[Set](Of Date)(DirectCast(_container, K024View.K024Table).DATUMÄN3Column, value)
				End Set
			End Property

			Public Property USERÄN3 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.K024Table).USERÄN3Column)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.K024Table).USERÄN3Column, value)
				End Set
			End Property

			Public Property DATUMZU As Date
				Get
					Return Me.[Get](Of Date)(DirectCast(_container, K024View.K024Table).DATUMZUColumn)
				End Get
				Set(value As Date)
					Me.[Set](Of Date)(DirectCast(_container, K024View.K024Table).DATUMZUColumn, value)
				End Set
			End Property

			Public Property USERZU As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.K024Table).USERZUColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.K024Table).USERZUColumn, value)
				End Set
			End Property

			Public Property BEZEICHNUNG As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.K024Table).BEZEICHNUNGColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.K024Table).BEZEICHNUNGColumn, value)
				End Set
			End Property

			''' <summary>
			''' Integer properties use Get(Of Integer) and Set(Of Integer), matching the Of Integer
			''' column field.
			''' </summary>
			Public Property ZGEB As Integer
				Get
					Return Me.[Get](Of Integer)(DirectCast(_container, K024View.K024Table).ZGEBColumn)
				End Get
				Set(value As Integer)
					Me.[Set](Of Integer)(DirectCast(_container, K024View.K024Table).ZGEBColumn, value)
				End Set
			End Property

			Public Property RRNAHME As Integer
				Get
					Return Me.[Get](Of Integer)(DirectCast(_container, K024View.K024Table).RRNAHMEColumn)
				End Get
				Set(value As Integer)
					Me.[Set](Of Integer)(DirectCast(_container, K024View.K024Table).RRNAHMEColumn, value)
				End Set
			End Property

			''' <summary>
			''' SORTNR goes through Get(Of String). Any value stored in it comes back as text, with
			''' no numeric conversion in this class.
			''' </summary>
			Public Property SORTNR As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.K024Table).SORTNRColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.K024Table).SORTNRColumn, value)
				End Set
			End Property

			Public Property ABFR As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.K024Table).ABFRColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.K024Table).ABFRColumn, value)
				End Set
			End Property

			Public Property ABFR2 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.K024Table).ABFR2Column)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.K024Table).ABFR2Column, value)
				End Set
			End Property

			Public Property HINBEA As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.K024Table).HINBEAColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.K024Table).HINBEAColumn, value)
				End Set
			End Property

			Public Property KEINEHINWAUSGABE As Integer
				Get
					Return Me.[Get](Of Integer)(DirectCast(_container, K024View.K024Table).KEINEHINWAUSGABEColumn)
				End Get
				Set(value As Integer)
					Me.[Set](Of Integer)(DirectCast(_container, K024View.K024Table).KEINEHINWAUSGABEColumn, value)
				End Set
			End Property

			Public Property ABFR3 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.K024Table).ABFR3Column)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.K024Table).ABFR3Column, value)
				End Set
			End Property

			Public Property KEINETAXABARB As Integer
				Get
					Return Me.[Get](Of Integer)(DirectCast(_container, K024View.K024Table).KEINETAXABARBColumn)
				End Get
				Set(value As Integer)
					Me.[Set](Of Integer)(DirectCast(_container, K024View.K024Table).KEINETAXABARBColumn, value)
				End Set
			End Property

			Public Property KEINEMANABARB As Integer
				Get
					Return Me.[Get](Of Integer)(DirectCast(_container, K024View.K024Table).KEINEMANABARBColumn)
				End Get
				Set(value As Integer)
					Me.[Set](Of Integer)(DirectCast(_container, K024View.K024Table).KEINEMANABARBColumn, value)
				End Set
			End Property

			Public Property RESORTOPT As Integer
				Get
					Return Me.[Get](Of Integer)(DirectCast(_container, K024View.K024Table).RESORTOPTColumn)
				End Get
				Set(value As Integer)
					Me.[Set](Of Integer)(DirectCast(_container, K024View.K024Table).RESORTOPTColumn, value)
				End Set
			End Property

			''' <summary>
			''' Default property, so row(i) reads the i-th BV_AKTIONBER child of this row. A plain
			''' read never adds rows; only ensureRow = True does.
			''' </summary>
			Default Public ReadOnly Property BV_AKTIONBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_AKTIONBERView.BV_AKTIONBERTable.BV_AKTIONBERRow
				Get
					' result is assigned in all three branches below: the stored row, the last row
					' created, or Nothing. The final Return never sees an unset local.
					Dim result As BV_AKTIONBERView.BV_AKTIONBERTable.BV_AKTIONBERRow
					' The table is fetched by the string "BV_AKTIONBER", the same name the
					' document constructor's relation call uses. DirectCast throws
					' InvalidCastException if the table under that name has another type.
					Dim childTable As BV_AKTIONBERView.BV_AKTIONBERTable = DirectCast(Me.GetSafeChildTableProperties("BV_AKTIONBER"), BV_AKTIONBERView.BV_AKTIONBERTable)
					' The REFPKEY index gives only this parent's children. The loop below re-reads
					' rows.Count after every AddRow, so it ends only if this collection grows as
					' rows are added to the child table.
					Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
					' rowIndex is zero-based. An index that already exists returns the stored row
					' and never creates one, whatever ensureRow says.
					If rows.Count > rowIndex Then
						' The row at that position in the index collection is returned without
						' checking that its IDX equals rowIndex. Position in the collection, not
						' the IDX column, decides which row the caller gets. A negative rowIndex
						' also passes the Count > rowIndex test, so it goes to the collection's
						' indexer as well.
						result = DirectCast(rows(rowIndex), BV_AKTIONBERView.BV_AKTIONBERTable.BV_AKTIONBERRow)
					ElseIf ensureRow Then
						' With ensureRow set, blank rows are appended until the requested index
						' exists, so gaps before it are filled rather than skipped. Example: three
						' stored rows and rowIndex 5 add rows with IDX 3, 4 and 5, and the row
						' with IDX 5 is returned.
						Do
							' NewRow gives a detached row that is not yet in the child table.
							' PKEY, REFPKEY and IDX are filled in first, so the row enters the
							' table with all three set.
							result = DirectCast(childTable.NewRow(), BV_AKTIONBERView.BV_AKTIONBERTable.BV_AKTIONBERRow)
							' Every created child gets a new GUID in "N" form, 32 hex digits
							' without hyphens, in place of the key NewRow gave it.
							result.PKEY = Guid.NewGuid.ToString("N")
							' REFPKEY is a copy of the parent's PKEY taken at this moment. The
							' REFPKEY index and the PKEY relation both match on it.
							result.REFPKEY = Me.PKEY
							' IDX is taken from the count before AddRow, which makes it the new
							' row's zero-based position among this parent's rows, the same
							' position rowIndex looks up.
							result.IDX = rows.Count
							' AddRow comes last, so the row already carries this parent's REFPKEY
							' when it is added. When the loop ends, result is the last row
							' created, whose IDX equals rowIndex if each add grows rows by one.
							childTable.AddRow(result)
						Loop While rows.Count <= rowIndex
					Else
						' Out of range without ensureRow gives Nothing. The convenience getters
						' pass this on through ?. instead of throwing.
						result = Nothing
					End If
					Return result
				End Get
			End Property

			''' <summary>
			''' Returns the existing children for this PKEY and never creates any. It is empty when
			''' the row has none.
			''' </summary>
			Public ReadOnly Property BV_AKTIONBER_Rows As IEnumerable(Of BV_AKTIONBERView.BV_AKTIONBERTable.BV_AKTIONBERRow)
				Get
					Dim childTable As BV_AKTIONBERView.BV_AKTIONBERTable = DirectCast(Me.GetSafeChildTableProperties("BV_AKTIONBER"), BV_AKTIONBERView.BV_AKTIONBERTable)
					' This takes no index, so there is no Nothing case and no creation. An empty
					' result means no BV_AKTIONBER row carries this PKEY in REFPKEY.
					Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_AKTIONBERView.BV_AKTIONBERTable.BV_AKTIONBERRow)()
				End Get
			End Property

#Region "CONVENIENCEPROPERTY"
			''' <summary>
			''' AKTIONEl uses the same zero-based position as BV_AKTIONBER_Row. AKTIONEl(2) and
			''' FZDIFFEl(2) therefore read and write fields of one and the same child row.
			''' </summary>
			Public Property AKTIONEl(index As Integer) As String
				Get
					' Reading never creates rows; a missing index gives Nothing.
					Return Me.BV_AKTIONBER_Row(index, False)?.AKTION
				End Get
				Set(value As String)
					' Writing goes through ensureRow = True, so it first creates every missing row
					' up to index. Setting index 4 on an empty list leaves four blank rows before
					' the one written.
					Me.BV_AKTIONBER_Row(index, True).AKTION = value
				End Set
			End Property

			Public Property FZDIFFEl(index As Integer) As String
				Get
					' Getter rule for all convenience properties of this list: no rows are
					' created, and a missing index gives Nothing.
					Return Me.BV_AKTIONBER_Row(index, False)?.FZDIFF
				End Get
				Set(value As String)
					' Setter rule for all convenience properties of this list: rows up to index
					' are created first.
					Me.BV_AKTIONBER_Row(index, True).FZDIFF = value
				End Set
			End Property

			''' <summary>
			''' FZDIFF, FZDIFFBER and FZDIFFEINH are three columns of one child row. Writing one of
			''' them at a new index creates the row, and the other two keep whatever NewRow left in
			''' them.
			''' </summary>
			Public Property FZDIFFBEREl(index As Integer) As String
				Get
					Return Me.BV_AKTIONBER_Row(index, False)?.FZDIFFBER
				End Get
				Set(value As String)
					Me.BV_AKTIONBER_Row(index, True).FZDIFFBER = value
				End Set
			End Property

			Public Property FZDIFFEINHEl(index As Integer) As String
				Get
					Return Me.BV_AKTIONBER_Row(index, False)?.FZDIFFEINH
				End Get
				Set(value As String)
					Me.BV_AKTIONBER_Row(index, True).FZDIFFEINH = value
				End Set
			End Property

			''' <summary>
			''' Even writing Nothing creates the missing rows, because creation depends on ensureRow
			''' = True, not on the value being written.
			''' </summary>
			Public Property FRNDSLEl(index As Integer) As String
				Get
					Return Me.BV_AKTIONBER_Row(index, False)?.FRNDSL
				End Get
				Set(value As String)
					Me.BV_AKTIONBER_Row(index, True).FRNDSL = value
				End Set
			End Property

			''' <summary>
			''' LZDIFF, LZDIFFBER and LZDIFFEINH follow the same pattern as the FZDIFF group, on the
			''' same child row at the given index.
			''' </summary>
			Public Property LZDIFFEl(index As Integer) As String
				Get
					Return Me.BV_AKTIONBER_Row(index, False)?.LZDIFF
				End Get
				Set(value As String)
					Me.BV_AKTIONBER_Row(index, True).LZDIFF = value
				End Set
			End Property

			Public Property LZDIFFBEREl(index As Integer) As String
				Get
					Return Me.BV_AKTIONBER_Row(index, False)?.LZDIFFBER
				End Get
				Set(value As String)
					Me.BV_AKTIONBER_Row(index, True).LZDIFFBER = value
				End Set
			End Property

			Public Property LZDIFFEINHEl(index As Integer) As String
				Get
					Return Me.BV_AKTIONBER_Row(index, False)?.LZDIFFEINH
				End Get
				Set(value As String)
					Me.BV_AKTIONBER_Row(index, True).LZDIFFEINH = value
				End Set
			End Property

			''' <summary>
			''' LRNDSL is the last of the nine BV_AKTIONBER columns exposed by index here. All nine
			''' share the getter and setter rules described above.
			''' </summary>
			Public Property LRNDSLEl(index As Integer) As String
				Get
					Return Me.BV_AKTIONBER_Row(index, False)?.LRNDSL
				End Get
				Set(value As String)
					Me.BV_AKTIONBER_Row(index, True).LRNDSL = value
				End Set
			End Property

#End Region

			''' <summary>
			''' Same lookup and growth rules as BV_AKTIONBER_Row, but not the default property, so
			''' it must be named.
			''' </summary>
			Public ReadOnly Property BV_WOFLDEFBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As BV_WOFLDEFBERView.BV_WOFLDEFBERTable.BV_WOFLDEFBERRow
				Get
					Dim result As BV_WOFLDEFBERView.BV_WOFLDEFBERTable.BV_WOFLDEFBERRow
					Dim childTable As BV_WOFLDEFBERView.BV_WOFLDEFBERTable = DirectCast(Me.GetSafeChildTableProperties("BV_WOFLDEFBER"), BV_WOFLDEFBERView.BV_WOFLDEFBERTable)
					' The lookup keys on this row's PKEY as it is at the moment of the call. A
					' later PKEY change points the index at a different, possibly empty, set of
					' children.
					Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
					If rows.Count > rowIndex Then
						result = DirectCast(rows(rowIndex), BV_WOFLDEFBERView.BV_WOFLDEFBERTable.BV_WOFLDEFBERRow)
					ElseIf ensureRow Then
						Do
							result = DirectCast(childTable.NewRow(), BV_WOFLDEFBERView.BV_WOFLDEFBERTable.BV_WOFLDEFBERRow)
							result.PKEY = Guid.NewGuid.ToString("N")
							result.REFPKEY = Me.PKEY
							' IDX again comes from the count before each add. Example: with two
							' stored children and rowIndex 3, rows with IDX 2 and 3 are added, and
							' the one with IDX 3 is returned.
							result.IDX = rows.Count
							childTable.AddRow(result)
						Loop While rows.Count <= rowIndex
					Else
						' This Nothing is what makes ARTELEl and BEFCODEELEl read Nothing for an
						' index past the end.
						result = Nothing
					End If
					Return result
				End Get
			End Property

			''' <summary>
			''' Returns existing BV_WOFLDEFBER children only; nothing is created.
			''' </summary>
			Public ReadOnly Property BV_WOFLDEFBER_Rows As IEnumerable(Of BV_WOFLDEFBERView.BV_WOFLDEFBERTable.BV_WOFLDEFBERRow)
				Get
					Dim childTable As BV_WOFLDEFBERView.BV_WOFLDEFBERTable = DirectCast(Me.GetSafeChildTableProperties("BV_WOFLDEFBER"), BV_WOFLDEFBERView.BV_WOFLDEFBERTable)
					' Like BV_AKTIONBER_Rows, this reads the REFPKEY index and returns the
					' matching children typed as BV_WOFLDEFBERRow, without creating any.
					Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of BV_WOFLDEFBERView.BV_WOFLDEFBERTable.BV_WOFLDEFBERRow)()
				End Get
			End Property

#Region "CONVENIENCEPROPERTY"
			''' <summary>
			''' ARTEL and BEFCODEEL are two columns of the same BV_WOFLDEFBER row at a given index.
			''' Setting both at a new index creates the row only once, on the first write.
			''' </summary>
			Public Property ARTELEl(index As Integer) As String
				Get
					' Reading never creates rows; a missing index gives Nothing.
					Return Me.BV_WOFLDEFBER_Row(index, False)?.ARTEL
				End Get
				Set(value As String)
					' Writing creates missing rows up to index, as with the action list.
					Me.BV_WOFLDEFBER_Row(index, True).ARTEL = value
				End Set
			End Property

			''' <summary>
			''' BEFCODEELEl writes the child's own BEFCODEEL column. The view's BEFCODEEL_ columns
			''' read from the separate BEFCODEEL table fetched in CreateColumns, not from this child
			''' column.
			''' </summary>
			Public Property BEFCODEELEl(index As Integer) As String
				Get
					Return Me.BV_WOFLDEFBER_Row(index, False)?.BEFCODEEL
				End Get
				Set(value As String)
					Me.BV_WOFLDEFBER_Row(index, True).BEFCODEEL = value
				End Set
			End Property

#End Region

			''' <summary>
			''' Same lookup and growth rules as BV_AKTIONBER_Row, for REAKTBER children.
			''' </summary>
			Public ReadOnly Property REAKTBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As REAKTBERView.REAKTBERTable.REAKTBERRow
				Get
					Dim result As REAKTBERView.REAKTBERTable.REAKTBERRow
					' REAKTBER's typed table comes from REAKTBERView, and the cast fails if the
					' table found under "REAKTBER" is of another type.
					Dim childTable As REAKTBERView.REAKTBERTable = DirectCast(Me.GetSafeChildTableProperties("REAKTBER"), REAKTBERView.REAKTBERTable)
					Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
					If rows.Count > rowIndex Then
						result = DirectCast(rows(rowIndex), REAKTBERView.REAKTBERTable.REAKTBERRow)
					ElseIf ensureRow Then
						Do
							result = DirectCast(childTable.NewRow(), REAKTBERView.REAKTBERTable.REAKTBERRow)
							result.PKEY = Guid.NewGuid.ToString("N")
							result.REFPKEY = Me.PKEY
							' Example: with no REAKTBER children, REAKTBER_Row(0, True) adds
							' exactly one row with IDX 0 and returns it, while REAKTBER_Row(0)
							' without ensureRow returns Nothing.
							result.IDX = rows.Count
							childTable.AddRow(result)
						Loop While rows.Count <= rowIndex
					Else
						result = Nothing
					End If
					Return result
				End Get
			End Property

			''' <summary>
			''' Returns existing REAKTBER children only; nothing is created.
			''' </summary>
			Public ReadOnly Property REAKTBER_Rows As IEnumerable(Of REAKTBERView.REAKTBERTable.REAKTBERRow)
				Get
					Dim childTable As REAKTBERView.REAKTBERTable = DirectCast(Me.GetSafeChildTableProperties("REAKTBER"), REAKTBERView.REAKTBERTable)
					' Returns existing REAKTBER children only, through the same REFPKEY index the
					' indexed accessor uses.
					Return childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY).AsEnumerable(Of REAKTBERView.REAKTBERTable.REAKTBERRow)()
				End Get
			End Property

#Region "CONVENIENCEPROPERTY"
			''' <summary>
			''' REAKTEl is the only indexed property over REAKTBER. On a parent without REAKTBER
			''' children, reading index 0 gives Nothing, but writing index 0 adds one row.
			''' </summary>
			Public Property REAKTEl(index As Integer) As String
				Get
					' Reads VALUEDB of the indexed REAKTBER row, or Nothing when that index does
					' not exist.
					Return Me.REAKTBER_Row(index, False)?.VALUEDB
				End Get
				Set(value As String)
					' Writes VALUEDB only. Unlike the single-value setters, there is no compare
					' and VALUE is not mirrored.
					Me.REAKTBER_Row(index, True).VALUEDB = value
				End Set
			End Property

#End Region

			''' <summary>
			''' Unlike the indexed accessors, this getter always returns a row. Reading it on a
			''' record with no BSTEXT child adds one, so even a plain read changes the child table.
			''' </summary>
			Public ReadOnly Property BSTEXT_Row As K024View.BSTEXTTable.BSTEXTRow
				Get
					Dim result As K024View.BSTEXTTable.BSTEXTRow
					' The child table is found by the name "BSTEXT" and cast to the nested
					' BSTEXTTable type. That name must match the one BSTEXTTable passes to its
					' base constructor.
					Dim childTable As K024View.BSTEXTTable = DirectCast(Me.GetSafeChildTableProperties("BSTEXT"), K024View.BSTEXTTable)
					' The lookup uses the current PKEY. A BSTEXT child created while the row still
					' held initialPrimaryKeyValue is not found again after PKEY changes, and the
					' next read then creates a second child under the new key.
					Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
					' Only the first child for this parent is used. Any further BSTEXT rows under
					' the same REFPKEY are never reached through this property.
					If rows.Count = 0 Then
						result = DirectCast(childTable.NewRow(), K024View.BSTEXTTable.BSTEXTRow)
						' InitRow already set PKEY from RowIdentifier; this overwrites it with a
						' new GUID in 32-digit "N" form.
						result.PKEY = Guid.NewGuid.ToString("N")
						' IDX is left as NewRow made it. Only the list accessors number their
						' rows.
						result.REFPKEY = Me.PKEY
						' The new child is added with REFPKEY set, so the next read through the
						' same PKEY finds it in the index and takes the Else branch.
						childTable.AddRow(result)
					Else
						result = DirectCast(rows(0), K024View.BSTEXTTable.BSTEXTRow)
					End If
					Return result
				End Get
			End Property

			''' <summary>
			''' Getter and setter both go through BSTEXT_Row, so either one creates the child row on
			''' first use.
			''' </summary>
			Public Property BSTEXT As String
				Get
					' The getter writes nothing itself. For a freshly created child it returns
					' whatever NewRow left in VALUEDB.
					Return Me.BSTEXT_Row.VALUEDB
				End Get
				Set(value As String)
					' With evaluates BSTEXT_Row once, so the compare and both writes act on the
					' same child row, including one that the lookup has just created.
					With Me.BSTEXT_Row
						' The write is skipped when the stored VALUEDB already equals value under
						' Compare.String, so assigning the current value leaves the row untouched.
						If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							' VALUE gets the raw value too. BSTEXT_DESC therefore returns the
							' stored value until something else writes a different VALUE.
							.VALUE = value
						End If
					End With
				End Set
			End Property

			''' <summary>
			''' Reads VALUE, not VALUEDB. The flat view keeps the same split, showing VALUE as
			''' BSTEXT_DESC and VALUEDB as BSTEXT.
			''' </summary>
			Public ReadOnly Property BSTEXT_DESC As String
				Get
					' Each read of BSTEXT or BSTEXT_DESC repeats the index lookup through
					' BSTEXT_Row. Reading BSTEXT_DESC first on a record without a child creates
					' that child too.
					Return Me.BSTEXT_Row.VALUE
				End Get
			End Property

			''' <summary>
			''' Same rule as BSTEXT_Row: reading creates the child when missing, and only the first
			''' child per parent is used.
			''' </summary>
			Public ReadOnly Property USERDATAENIDBER_Row As K024View.USERDATAENIDBERTable.USERDATAENIDBERRow
				Get
					Dim result As K024View.USERDATAENIDBERTable.USERDATAENIDBERRow
					' USERDATAENIDBER is fetched by name and cast to the nested
					' USERDATAENIDBERTable, in the same way BSTEXT is.
					Dim childTable As K024View.USERDATAENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), K024View.USERDATAENIDBERTable)
					Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
					If rows.Count = 0 Then
						result = DirectCast(childTable.NewRow(), K024View.USERDATAENIDBERTable.USERDATAENIDBERRow)
						result.PKEY = Guid.NewGuid.ToString("N")
						result.REFPKEY = Me.PKEY
						childTable.AddRow(result)
					Else
						result = DirectCast(rows(0), K024View.USERDATAENIDBERTable.USERDATAENIDBERRow)
					End If
					Return result
				End Get
			End Property

			''' <summary>
			''' Backed by VALUEDB of the USERDATAENIDBER child, not by the USERÄN columns of the
			''' main table. Nothing here copies between the two.
			''' </summary>
			Public Property LastModifiedBy As String
				Get
					' Only VALUEDB and VALUE of the first USERDATAENIDBER child are used here. ID,
					' IDDB and the other ID columns of that child are never read or written by
					' K024Row.
					Return Me.USERDATAENIDBER_Row.VALUEDB
				End Get
				Set(value As String)
					' Written only on change, with VALUE mirrored from value, as in the BSTEXT
					' setter.
					With Me.USERDATAENIDBER_Row
						' Compare.String decides whether anything is written. When it reports a
						' match, neither VALUEDB nor VALUE changes, so a VALUE written elsewhere
						' is kept.
						If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property

			''' <summary>
			''' Returns VALUE, which the setter above fills with the raw value.
			''' </summary>
			Public ReadOnly Property LastModifiedBy_DESC As String
				Get
					Return Me.USERDATAENIDBER_Row.VALUE
				End Get
			End Property

			''' <summary>
			''' Same rule as BSTEXT_Row: reading creates the child when missing, and only the first
			''' child per parent is used.
			''' </summary>
			Public ReadOnly Property USERDATZUIDBER_Row As K024View.USERDATZUIDBERTable.USERDATZUIDBERRow
				Get
					Dim result As K024View.USERDATZUIDBERTable.USERDATZUIDBERRow
					' USERDATZUIDBER is a separate table from USERDATAENIDBER, with its own
					' REFPKEY index. Each parent can have one child in each.
					Dim childTable As K024View.USERDATZUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), K024View.USERDATZUIDBERTable)
					Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
					If rows.Count = 0 Then
						result = DirectCast(childTable.NewRow(), K024View.USERDATZUIDBERTable.USERDATZUIDBERRow)
						result.PKEY = Guid.NewGuid.ToString("N")
						result.REFPKEY = Me.PKEY
						childTable.AddRow(result)
					Else
						result = DirectCast(rows(0), K024View.USERDATZUIDBERTable.USERDATZUIDBERRow)
					End If
					Return result
				End Get
			End Property

			''' <summary>
			''' Backed by VALUEDB of the USERDATZUIDBER child, not by USERZU of the main table.
			''' Nothing here copies between the two.
			''' </summary>
			Public Property Author As String
				Get
					' Author and LastModifiedBy use two different child tables, so setting one
					' never changes the other.
					Return Me.USERDATZUIDBER_Row.VALUEDB
				End Get
				Set(value As String)
					' Written only on change, with VALUE mirrored from value, as in the BSTEXT
					' setter.
					With Me.USERDATZUIDBER_Row
						' Same compare-then-write step as in LastModifiedBy, applied to the
						' USERDATZUIDBER child.
						If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property

			''' <summary>
			''' Returns VALUE, which the setter above fills with the raw value.
			''' </summary>
			Public ReadOnly Property Author_DESC As String
				Get
					Return Me.USERDATZUIDBER_Row.VALUE
				End Get
			End Property

			''' <summary>
			''' Same rule as BSTEXT_Row: reading creates the child when missing, and only the first
			''' child per parent is used.
			''' </summary>
			Public ReadOnly Property VID_Row As K024View.VIDTable.VIDRow
				Get
					Dim result As K024View.VIDTable.VIDRow
					' VID is fetched by name and cast to the nested VIDTable, whose rows carry the
					' extra VALUE1 to VALUE5 columns.
					Dim childTable As K024View.VIDTable = DirectCast(Me.GetSafeChildTableProperties("VID"), K024View.VIDTable)
					Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(childTable.REFPKEYColumn).Rows(Me.PKEY)
					If rows.Count = 0 Then
						result = DirectCast(childTable.NewRow(), K024View.VIDTable.VIDRow)
						result.PKEY = Guid.NewGuid.ToString("N")
						result.REFPKEY = Me.PKEY
						childTable.AddRow(result)
					Else
						result = DirectCast(rows(0), K024View.VIDTable.VIDRow)
					End If
					Return result
				End Get
			End Property

			''' <summary>
			''' Getter and setter both go through VID_Row, so either one adds a VID child when none
			''' exists.
			''' </summary>
			Public Property VID As String
				Get
					' Reading VID returns only VALUEDB. The five extra columns are reached through
					' VID_Row or through the view's VID_VALUE1 to VID_VALUE5.
					Return Me.VID_Row.VALUEDB
				End Get
				Set(value As String)
					' A changed VID also clears VALUE1 to VALUE5: the GALBETO, QMODE, INFOCONDPARAM
					' and TOOLTIP columns plus VALUE4. Extras belonging to the old value never
					' outlive it. When the value is unchanged nothing is touched, and the extras
					' stay.
					With Me.VID_Row
						' Example: VID holds "A" and VALUE1 is set. Assigning "B" writes "B" to
						' VALUEDB and VALUE and sets VALUE1 to VALUE5 to Nothing. Assigning "A"
						' again leaves VALUE1 untouched.
						If Not ObroFen.Common.CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
							' The five clears run after VALUEDB and VALUE are set, inside the
							' changed-value branch, so a new VID never keeps any of the old
							' extras.
							.VALUE1 = Nothing
							.VALUE2 = Nothing
							.VALUE3 = Nothing
							.VALUE4 = Nothing
							.VALUE5 = Nothing
						End If
					End With
				End Set
			End Property

			''' <summary>
			''' Returns VALUE, which the VID setter sets to the raw value on every change.
			''' </summary>
			Public ReadOnly Property VID_DESC As String
				Get
					' VID_DESC goes through VID_Row as well, so reading it on a record without a
					' VID child adds one.
					Return Me.VID_Row.VALUE
				End Get
			End Property

		End Class 'K024 Row

#End Region

	End Class 'K024 Table

#End Region 'K024 Table

#Region "BSTEXTTable"
	''' <summary>
	''' Child table "BSTEXT". K024Row reads it as one text per main row through BSTEXT_Row.
	''' </summary>
	Public Class BSTEXTTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' PKEY is this child's own key. InitRow fills it with RowIdentifier, and the K024Row
		''' accessors overwrite it with a GUID before adding the row.
		''' </summary>
		Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		''' <summary>
		''' REFPKEY holds a copy of the parent's PKEY. It is the column the K024Row accessors index
		''' on through IndexContainer.GetIndex(REFPKEYColumn), and the target column of the
		''' K024_BSTEXT relation.
		''' </summary>
		Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		''' <summary>
		''' IDX is set only by the indexed list accessors on K024Row. A BSTEXT child, reached
		''' through the single-row accessor, keeps whatever NewRow gave it.
		''' </summary>
		Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
		''' <summary>
		''' K024Row writes VALUE and VALUEDB together. VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM
		''' are never written from K024Row, but the flat view exposes them.
		''' </summary>
		Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

		''' <summary>
		''' Used by Clone; it has no parent table.
		''' </summary>
		Protected Sub New()
			' "BSTEXT" is the name K024Row passes to GetSafeChildTableProperties and CreateColumns
			' passes to _tables.Value. It must change together with those strings.
			MyBase.New("BSTEXT")
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
			' As in K024Table, AddColumns runs before InitClass, so InitClass sees all eight
			' columns.
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Registers under the K024 table passed in. Unlike K024Table, it builds no further
		''' children and no relations.
		''' </summary>
		Public Sub New(parentTable As K024View.K024Table)
			' Passing parentTable makes this table a child of the given K024 table. This is the
			' overload CreateChildTables calls.
			MyBase.New("BSTEXT", parentTable)
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' The clone is built with the parameterless constructor, so it has BSTEXT's columns
			' but no parent table from that constructor.
			Return InitClone(New K024View.BSTEXTTable())
		End Function

		Protected Sub AddColumns()
			' Order: PKEY, REFPKEY, IDX, then the VALUE group ending in VALUEDB. Every child table
			' here starts with the same three columns in the same order.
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
		''' Child rows start with their RowIdentifier as key. The K024Row accessors then overwrite
		''' it with a GUID.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			' NewRow only builds and keys the row. Adding it is left to the caller, which here is
			' K024Row.BSTEXT_Row.
			Return InitRow(New K024View.BSTEXTTable.BSTEXTRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(K024View.BSTEXTTable.BSTEXTRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				' ChildTable, unlike the main table's Undefined.
				Return PatConstants.enumTableKind.ChildTable
			End Get
		End Property

#Region "BSTEXTRow"
		Public Class BSTEXTRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' Taking a BSTEXTTable matches the DirectCast to K024View.BSTEXTTable in every
			''' property below.
			''' </summary>
			Public Sub New(table As BSTEXTTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.BSTEXTTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.BSTEXTTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.BSTEXTTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.BSTEXTTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX As Integer
				Get
					Return Me.[Get](Of Integer)(DirectCast(_container, K024View.BSTEXTTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.[Set](Of Integer)(DirectCast(_container, K024View.BSTEXTTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUE and VALUEDB are separate columns. K024Row.BSTEXT reads VALUEDB, and
			''' K024Row.BSTEXT_DESC reads VALUE.
			''' </summary>
			Public Property VALUE As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.BSTEXTTable).VALUEColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.BSTEXTTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.BSTEXTTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.BSTEXTTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.BSTEXTTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.BSTEXTTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.BSTEXTTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.BSTEXTTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUEDB is the column K024Row.BSTEXT compares against before writing, and the one
			''' the flat view shows as BSTEXT.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.BSTEXTTable).VALUEDBColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.BSTEXTTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class 'BSTEXT Row

#End Region

	End Class 'BSTEXT Table

#End Region 'BSTEXT Table

#Region "USERDATAENIDBERTable"
	''' <summary>
	''' Child table with an ID group and a VALUE group, each with FIC, QMODE, INFOCONDPARAM and DB
	''' columns. K024Row.LastModifiedBy touches only VALUEDB and VALUE.
	''' </summary>
	Public Class USERDATAENIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
		''' <summary>
		''' The ID group (ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB) is built and added like the
		''' VALUE group. However, K024Row never touches it, and CreateColumns adds none of its
		''' columns.
		''' </summary>
		Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

		''' <summary>
		''' Used by Clone. The name must equal the one in the parent constructor below, so a clone
		''' keeps the same table name.
		''' </summary>
		Protected Sub New()
			MyBase.New("USERDATAENIDBER")
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
			IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
			IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
			IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
			IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' The overload CreateChildTables calls. It registers the table under the given K024 table
		''' with the name "USERDATAENIDBER".
		''' </summary>
		Public Sub New(parentTable As K024View.K024Table)
			MyBase.New("USERDATAENIDBER", parentTable)
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
			IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
			IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
			IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
			IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' The clone has all thirteen columns but, having come from the parameterless
			' constructor, no parent table set by that constructor.
			Return InitClone(New K024View.USERDATAENIDBERTable())
		End Function

		Protected Sub AddColumns()
			' Thirteen columns in all: the three shared leading columns, then the ID group, then
			' the VALUE group, each group ending in its DB column.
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
		''' Same keying as BSTEXT: RowIdentifier first, later replaced by the accessor's GUID.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			' Builds and keys the row without adding it. K024Row.USERDATAENIDBER_Row does the
			' AddRow.
			Return InitRow(New K024View.USERDATAENIDBERTable.USERDATAENIDBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(K024View.USERDATAENIDBERTable.USERDATAENIDBERRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.ChildTable
			End Get
		End Property

#Region "USERDATAENIDBERRow"
		Public Class USERDATAENIDBERRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' Taking a USERDATAENIDBERTable matches the DirectCast in each property of this row
			''' class.
			''' </summary>
			Public Sub New(table As USERDATAENIDBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX As Integer
				Get
					Return Me.[Get](Of Integer)(DirectCast(_container, K024View.USERDATAENIDBERTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.[Set](Of Integer)(DirectCast(_container, K024View.USERDATAENIDBERTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>
			''' ID belongs to the ID group that no code here reads or writes. It is set only by
			''' whatever fills the table from outside K024Row.
			''' </summary>
			Public Property ID As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).IDColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).IDColumn, value)
				End Set
			End Property

			Public Property IDFIC As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).IDFICColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).IDFICColumn, value)
				End Set
			End Property

			Public Property IDQMODE As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).IDQMODEColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).IDQMODEColumn, value)
				End Set
			End Property

			Public Property IDINFOCONDPARAM As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property IDDB As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).IDDBColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).IDDBColumn, value)
				End Set
			End Property

			Public Property VALUE As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).VALUEColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUEDB is what K024Row.LastModifiedBy returns, and what it compares against before
			''' writing.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).VALUEDBColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATAENIDBERTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class 'USERDATAENIDBER Row

#End Region

	End Class 'USERDATAENIDBER Table

#End Region 'USERDATAENIDBER Table

#Region "USERDATZUIDBERTable"
	''' <summary>
	''' Same layout as USERDATAENIDBERTable. K024Row.Author touches only VALUEDB and VALUE.
	''' </summary>
	Public Class USERDATZUIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Same columns as USERDATAENIDBERTable, declared in the same order, but this table is
		''' registered under its own name and has its own relation.
		''' </summary>
		Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
		Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

		''' <summary>
		''' Used by Clone. It passes the name "USERDATZUIDBER", the same as the parent constructor
		''' below.
		''' </summary>
		Protected Sub New()
			MyBase.New("USERDATZUIDBER")
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
			IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
			IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
			IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
			IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' The overload CreateChildTables calls, registering under the given K024 table.
		''' </summary>
		Public Sub New(parentTable As K024View.K024Table)
			MyBase.New("USERDATZUIDBER", parentTable)
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
			IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID", Nothing)
			IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC", Nothing)
			IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE", Nothing)
			IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB", Nothing)
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' The clone comes from the parameterless constructor, as with the other child tables.
			Return InitClone(New K024View.USERDATZUIDBERTable())
		End Function

		Protected Sub AddColumns()
			' Same thirteen-column order as USERDATAENIDBERTable.AddColumns, so the two tables
			' stay column-for-column alike.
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
		''' Same keying as BSTEXT: RowIdentifier first, later replaced by the accessor's GUID.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			' Builds and keys the row. K024Row.USERDATZUIDBER_Row adds it.
			Return InitRow(New K024View.USERDATZUIDBERTable.USERDATZUIDBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(K024View.USERDATZUIDBERTable.USERDATZUIDBERRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.ChildTable
			End Get
		End Property

#Region "USERDATZUIDBERRow"
		Public Class USERDATZUIDBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As USERDATZUIDBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX As Integer
				Get
					Return Me.[Get](Of Integer)(DirectCast(_container, K024View.USERDATZUIDBERTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.[Set](Of Integer)(DirectCast(_container, K024View.USERDATZUIDBERTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>
			''' As in USERDATAENIDBER, the ID column here is neither read nor written by K024Row.
			''' </summary>
			Public Property ID As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).IDColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).IDColumn, value)
				End Set
			End Property

			Public Property IDFIC As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).IDFICColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).IDFICColumn, value)
				End Set
			End Property

			Public Property IDQMODE As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).IDQMODEColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).IDQMODEColumn, value)
				End Set
			End Property

			Public Property IDINFOCONDPARAM As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property IDDB As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).IDDBColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).IDDBColumn, value)
				End Set
			End Property

			Public Property VALUE As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).VALUEColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUEDB is what K024Row.Author returns, and what it compares against before writing.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).VALUEDBColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.USERDATZUIDBERTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class 'USERDATZUIDBER Row

#End Region

	End Class 'USERDATZUIDBER Table

#End Region 'USERDATZUIDBER Table

#Region "VIDTable"
	''' <summary>
	''' Child table with the usual VALUE set plus VALUE1 to VALUE5. The K024Row.VID setter clears
	''' all five whenever VALUEDB changes.
	''' </summary>
	Public Class VIDTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		''' <summary>
		''' VALUE1 to VALUE5 exist only in this child table. The view exposes all five, including
		''' VALUE4, which carries no ColFunction tag.
		''' </summary>
		Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String)

		''' <summary>
		''' Used by Clone. It builds all thirteen columns, and AddColumns attaches the ColFunction
		''' tags on this path as well.
		''' </summary>
		Protected Sub New()
			MyBase.New("VID")
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
			VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
			VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
			VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)
			VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing)
			VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' The overload CreateChildTables calls. The tags come from the shared AddColumns, so both
		''' constructors produce tagged columns.
		''' </summary>
		Public Sub New(parentTable As K024View.K024Table)
			MyBase.New("VID", parentTable)
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)
			VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1", Nothing)
			VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE2", Nothing)
			VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE3", Nothing)
			VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE4", Nothing)
			VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE5", Nothing)
			AddColumns()
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' The clone gets its tags from its own AddColumns run inside the parameterless
			' constructor, not from this table's columns.
			Return InitClone(New K024View.VIDTable())
		End Function

		Protected Sub AddColumns()
			' The first eight columns follow the same order as BSTEXTTable. VALUE1 to VALUE5 come
			' after VALUEDB.
			Columns.Add(PKEYColumn)
			Columns.Add(REFPKEYColumn)
			Columns.Add(IDXColumn)
			Columns.Add(VALUEColumn)
			Columns.Add(VALUEFICColumn)
			Columns.Add(VALUEQMODEColumn)
			Columns.Add(VALUEINFOCONDPARAMColumn)
			Columns.Add(VALUEDBColumn)
			Columns.Add(VALUE1Column)
			' Each ColFunction tag is set right after its column is added. VALUE4 gets no tag.
			VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
			' Tags are stored under the key "ColFunction" in each column's ExtendedProperties as
			' literal strings. No code here reads them back.
			Columns.Add(VALUE2Column)
			VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
			Columns.Add(VALUE3Column)
			VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
			' VALUE4 is added between the tagged VALUE3 and VALUE5, with no tag, so its
			' ExtendedProperties gets no "ColFunction" entry here.
			Columns.Add(VALUE4Column)
			Columns.Add(VALUE5Column)
			VALUE5Column.ExtendedProperties("ColFunction") = "TOOLTIP"
		End Sub

		''' <summary>
		''' Same keying as BSTEXT: RowIdentifier first, later replaced by the accessor's GUID.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			' Builds and keys the row. K024Row.VID_Row adds it.
			Return InitRow(New K024View.VIDTable.VIDRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(K024View.VIDTable.VIDRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.ChildTable
			End Get
		End Property

#Region "VIDRow"
		Public Class VIDRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' Taking a VIDTable matches the DirectCast to K024View.VIDTable in every property
			''' below.
			''' </summary>
			Public Sub New(table As VIDTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.VIDTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.VIDTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.VIDTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.VIDTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX As Integer
				Get
					Return Me.[Get](Of Integer)(DirectCast(_container, K024View.VIDTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.[Set](Of Integer)(DirectCast(_container, K024View.VIDTable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.VIDTable).VALUEColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.VIDTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.VIDTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.VIDTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.VIDTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.VIDTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.VIDTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.VIDTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUEDB is what K024Row.VID returns, and the value whose change triggers clearing
			''' VALUE1 to VALUE5.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.VIDTable).VALUEDBColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.VIDTable).VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' Writing VALUE1 directly here does not touch VALUEDB. Only the K024Row.VID setter
			''' ties the extras to a VID change.
			''' </summary>
			Public Property VALUE1 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.VIDTable).VALUE1Column)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.VIDTable).VALUE1Column, value)
				End Set
			End Property

			Public Property VALUE2 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.VIDTable).VALUE2Column)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.VIDTable).VALUE2Column, value)
				End Set
			End Property

			Public Property VALUE3 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.VIDTable).VALUE3Column)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.VIDTable).VALUE3Column, value)
				End Set
			End Property

			Public Property VALUE4 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.VIDTable).VALUE4Column)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.VIDTable).VALUE4Column, value)
				End Set
			End Property

			Public Property VALUE5 As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K024View.VIDTable).VALUE5Column)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K024View.VIDTable).VALUE5Column, value)
				End Set
			End Property

		End Class 'VID Row

#End Region

	End Class 'VID Table

#End Region 'VID Table

#Region "K024RowView"
	Partial Public Class K024RowView
		Inherits ObroFen.Data.ModelRowView

		''' <summary>
		''' DisplayName drops the K024_ prefix. Data binding and property grids, which read display
		''' names through the component model, show the source column name, while code uses the
		''' prefixed property.
		''' </summary>
		<ComponentModel.DisplayName("ABFR")>
		Public Property K024_ABFR As String
			Get
				' Each property casts _container to K024View, so this row view works only inside a
				' K024View.
				Return Me.[Get](Of String)(DirectCast(_container, K024View).K024_ABFRColumn)
			End Get
			Set(value As String)
				' Writes go through the view column that CreateColumns built over the K024Table
				' column of the same name.
				Me.[Set](Of String)(DirectCast(_container, K024View).K024_ABFRColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("ABFR2")>
		Public Property K024_ABFR2 As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).K024_ABFR2Column)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).K024_ABFR2Column, value)
			End Set
		End Property

		<ComponentModel.DisplayName("ABFR3")>
		Public Property K024_ABFR3 As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).K024_ABFR3Column)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).K024_ABFR3Column, value)
			End Set
		End Property

		<ComponentModel.DisplayName("BEZEICHNUNG")>
		Public Property K024_BEZEICHNUNG As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).K024_BEZEICHNUNGColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).K024_BEZEICHNUNGColumn, value)
			End Set
		End Property

		''' <summary>
		''' The Of Date type carries through from K024Table.DATUMÄN1Column to the Of Date, Date view
		''' column and this property.
		''' </summary>
		<ComponentModel.DisplayName("DATUMÄN1")>
		Public Property K024_DATUMÄN1 As Date
			Get
				Return Me.[Get](Of Date)(DirectCast(_container, K024View).K024_DATUMÄN1Column)
			End Get
			Set(value As Date)
				Me.[Set](Of Date)(DirectCast(_container, K024View).K024_DATUMÄN1Column, value)
			End Set
		End Property

		<ComponentModel.DisplayName("DATUMÄN2")>
		Public Property K024_DATUMÄN2 As Date
			Get
				Return Me.[Get](Of Date)(DirectCast(_container, K024View).K024_DATUMÄN2Column)
			End Get
			Set(value As Date)
				Me.[Set](Of Date)(DirectCast(_container, K024View).K024_DATUMÄN2Column, value)
			End Set
		End Property

		<ComponentModel.DisplayName("DATUMÄN3")>
		Public Property K024_DATUMÄN3 As Date
			Get
				Return Me.[Get](Of Date)(DirectCast(_container, K024View).K024_DATUMÄN3Column)
			End Get
			Set(value As Date)
				Me.[Set](Of Date)(DirectCast(_container, K024View).K024_DATUMÄN3Column, value)
			End Set
		End Property

		<ComponentModel.DisplayName("DATUMZU")>
		Public Property K024_DATUMZU As Date
			Get
				Return Me.[Get](Of Date)(DirectCast(_container, K024View).K024_DATUMZUColumn)
			End Get
			Set(value As Date)
				Me.[Set](Of Date)(DirectCast(_container, K024View).K024_DATUMZUColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("HINBEA")>
		Public Property K024_HINBEA As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).K024_HINBEAColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).K024_HINBEAColumn, value)
			End Set
		End Property

		''' <summary>
		''' The Integer columns are exposed as Integer here too, through their Of Integer, Integer
		''' view columns.
		''' </summary>
		<ComponentModel.DisplayName("KEINEHINWAUSGABE")>
		Public Property K024_KEINEHINWAUSGABE As Integer
			Get
				Return Me.[Get](Of Integer)(DirectCast(_container, K024View).K024_KEINEHINWAUSGABEColumn)
			End Get
			Set(value As Integer)
				Me.[Set](Of Integer)(DirectCast(_container, K024View).K024_KEINEHINWAUSGABEColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("KEINEMANABARB")>
		Public Property K024_KEINEMANABARB As Integer
			Get
				Return Me.[Get](Of Integer)(DirectCast(_container, K024View).K024_KEINEMANABARBColumn)
			End Get
			Set(value As Integer)
				Me.[Set](Of Integer)(DirectCast(_container, K024View).K024_KEINEMANABARBColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("KEINETAXABARB")>
		Public Property K024_KEINETAXABARB As Integer
			Get
				Return Me.[Get](Of Integer)(DirectCast(_container, K024View).K024_KEINETAXABARBColumn)
			End Get
			Set(value As Integer)
				Me.[Set](Of Integer)(DirectCast(_container, K024View).K024_KEINETAXABARBColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("PKEY")>
		Public Property K024_PKEY As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).K024_PKEYColumn)
			End Get
			Set(value As String)
				' Setting PKEY through the view writes the main row's key. Children already filed
				' under the old value keep their REFPKEY, since nothing here updates them.
				Me.[Set](Of String)(DirectCast(_container, K024View).K024_PKEYColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("RESORTOPT")>
		Public Property K024_RESORTOPT As Integer
			Get
				Return Me.[Get](Of Integer)(DirectCast(_container, K024View).K024_RESORTOPTColumn)
			End Get
			Set(value As Integer)
				Me.[Set](Of Integer)(DirectCast(_container, K024View).K024_RESORTOPTColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("RRNAHME")>
		Public Property K024_RRNAHME As Integer
			Get
				Return Me.[Get](Of Integer)(DirectCast(_container, K024View).K024_RRNAHMEColumn)
			End Get
			Set(value As Integer)
				Me.[Set](Of Integer)(DirectCast(_container, K024View).K024_RRNAHMEColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("SORTNR")>
		Public Property K024_SORTNR As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).K024_SORTNRColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).K024_SORTNRColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("USERÄN1")>
		Public Property K024_USERÄN1 As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).K024_USERÄN1Column)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).K024_USERÄN1Column, value)
			End Set
		End Property

		<ComponentModel.DisplayName("USERÄN2")>
		Public Property K024_USERÄN2 As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).K024_USERÄN2Column)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).K024_USERÄN2Column, value)
			End Set
		End Property

		<ComponentModel.DisplayName("USERÄN3")>
		Public Property K024_USERÄN3 As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).K024_USERÄN3Column)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).K024_USERÄN3Column, value)
			End Set
		End Property

		<ComponentModel.DisplayName("USERZU")>
		Public Property K024_USERZU As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).K024_USERZUColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).K024_USERZUColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("ZGEB")>
		Public Property K024_ZGEB As Integer
			Get
				Return Me.[Get](Of Integer)(DirectCast(_container, K024View).K024_ZGEBColumn)
			End Get
			Set(value As Integer)
				Me.[Set](Of Integer)(DirectCast(_container, K024View).K024_ZGEBColumn, value)
			End Set
		End Property

		''' <summary>
		''' DisplayName swaps the names here. VALUE is shown as BSTEXT_DESC and VALUEDB as plain
		''' BSTEXT, matching the row properties BSTEXT_DESC and BSTEXT.
		''' </summary>
		<ComponentModel.DisplayName("BSTEXT_DESC")>
		Public Property BSTEXT_VALUE As String
			Get
				' Reads through the BSTEXT_VALUE view column, which CreateColumns built over
				' BSTEXTTable.VALUEColumn.
				Return Me.[Get](Of String)(DirectCast(_container, K024View).BSTEXT_VALUEColumn)
			End Get
			Set(value As String)
				' Writing here sets VALUE alone. It skips the Compare.String check and the VALUEDB
				' write that K024Row.BSTEXT performs.
				Me.[Set](Of String)(DirectCast(_container, K024View).BSTEXT_VALUEColumn, value)
			End Set
		End Property

		''' <summary>
		''' Shown under the plain name, as the stored value.
		''' </summary>
		<ComponentModel.DisplayName("BSTEXT")>
		Public Property BSTEXT_VALUEDB As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).BSTEXT_VALUEDBColumn)
			End Get
			Set(value As String)
				' A write here changes VALUEDB only. VALUE is not mirrored as it is in
				' K024Row.BSTEXT.
				Me.[Set](Of String)(DirectCast(_container, K024View).BSTEXT_VALUEDBColumn, value)
			End Set
		End Property

		''' <summary>
		''' VALUEFIC and the two columns after it keep their property name as display name, since
		''' only VALUE and VALUEDB are renamed.
		''' </summary>
		<ComponentModel.DisplayName("BSTEXT_VALUEFIC")>
		Public Property BSTEXT_VALUEFIC As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).BSTEXT_VALUEFICColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).BSTEXT_VALUEFICColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("BSTEXT_VALUEINFOCONDPARAM")>
		Public Property BSTEXT_VALUEINFOCONDPARAM As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).BSTEXT_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).BSTEXT_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("BSTEXT_VALUEQMODE")>
		Public Property BSTEXT_VALUEQMODE As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).BSTEXT_VALUEQMODEColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).BSTEXT_VALUEQMODEColumn, value)
			End Set
		End Property

		''' <summary>
		''' Same naming as BSTEXT: VALUE is shown as BEFCODEEL_DESC, and VALUEDB below as BEFCODEEL.
		''' </summary>
		<ComponentModel.DisplayName("BEFCODEEL_DESC")>
		Public Property BEFCODEEL_VALUE As String
			Get
				' Reads through the BEFCODEEL_VALUE view column, built over the VALUEColumn of the
				' BEFCODEEL table typed in BV_WOFLDEFBERView.
				Return Me.[Get](Of String)(DirectCast(_container, K024View).BEFCODEEL_VALUEColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).BEFCODEEL_VALUEColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("BEFCODEEL")>
		Public Property BEFCODEEL_VALUEDB As String
			Get
				' The column shown as BEFCODEEL wraps VALUEDB of the BEFCODEEL table, not the
				' BEFCODEEL column of the BV_WOFLDEFBER child rows.
				Return Me.[Get](Of String)(DirectCast(_container, K024View).BEFCODEEL_VALUEDBColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).BEFCODEEL_VALUEDBColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("BEFCODEEL_VALUEFIC")>
		Public Property BEFCODEEL_VALUEFIC As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).BEFCODEEL_VALUEFICColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).BEFCODEEL_VALUEFICColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("BEFCODEEL_VALUEINFOCONDPARAM")>
		Public Property BEFCODEEL_VALUEINFOCONDPARAM As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).BEFCODEEL_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).BEFCODEEL_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("BEFCODEEL_VALUEQMODE")>
		Public Property BEFCODEEL_VALUEQMODE As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).BEFCODEEL_VALUEQMODEColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).BEFCODEEL_VALUEQMODEColumn, value)
			End Set
		End Property

		''' <summary>
		''' Same naming as BSTEXT: VALUE is shown as VID_DESC, and VALUEDB below as VID.
		''' </summary>
		<ComponentModel.DisplayName("VID_DESC")>
		Public Property VID_VALUE As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).VID_VALUEColumn)
			End Get
			Set(value As String)
				' Writing VID_VALUE here sets VALUE only. VALUEDB and the five extras stay as they
				' were.
				Me.[Set](Of String)(DirectCast(_container, K024View).VID_VALUEColumn, value)
			End Set
		End Property

		''' <summary>
		''' VID_VALUE1 to VID_VALUE5 keep their property names as display names, unlike VID_VALUE
		''' and VID_VALUEDB.
		''' </summary>
		<ComponentModel.DisplayName("VID_VALUE1")>
		Public Property VID_VALUE1 As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).VID_VALUE1Column)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).VID_VALUE1Column, value)
			End Set
		End Property

		<ComponentModel.DisplayName("VID_VALUE2")>
		Public Property VID_VALUE2 As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).VID_VALUE2Column)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).VID_VALUE2Column, value)
			End Set
		End Property

		<ComponentModel.DisplayName("VID_VALUE3")>
		Public Property VID_VALUE3 As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).VID_VALUE3Column)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).VID_VALUE3Column, value)
			End Set
		End Property

		<ComponentModel.DisplayName("VID_VALUE4")>
		Public Property VID_VALUE4 As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).VID_VALUE4Column)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).VID_VALUE4Column, value)
			End Set
		End Property

		<ComponentModel.DisplayName("VID_VALUE5")>
		Public Property VID_VALUE5 As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).VID_VALUE5Column)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).VID_VALUE5Column, value)
			End Set
		End Property

		''' <summary>
		''' Shown under the plain name, as the stored value.
		''' </summary>
		<ComponentModel.DisplayName("VID")>
		Public Property VID_VALUEDB As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).VID_VALUEDBColumn)
			End Get
			Set(value As String)
				' Writing VID_VALUEDB through the view does not clear VALUE1 to VALUE5; only the
				' K024Row.VID setter does that.
				Me.[Set](Of String)(DirectCast(_container, K024View).VID_VALUEDBColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("VID_VALUEFIC")>
		Public Property VID_VALUEFIC As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).VID_VALUEFICColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).VID_VALUEFICColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("VID_VALUEINFOCONDPARAM")>
		Public Property VID_VALUEINFOCONDPARAM As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).VID_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).VID_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		<ComponentModel.DisplayName("VID_VALUEQMODE")>
		Public Property VID_VALUEQMODE As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K024View).VID_VALUEQMODEColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K024View).VID_VALUEQMODEColumn, value)
			End Set
		End Property

	End Class 'K024 RowView

#End Region

#Region "K024 Fields"
	''' <summary>
	''' Filled by CreateColumns; each stays Nothing until it has run.
	''' </summary>
	Protected _K024_ABFRColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	''' <summary>
	''' In every field of this view, the second type argument equals the first, matching the source
	''' column's own type.
	''' </summary>
	Protected _K024_ABFR2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _K024_ABFR3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _K024_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _K024_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
	Protected _K024_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
	Protected _K024_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
	Protected _K024_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
	Protected _K024_HINBEAColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _K024_KEINEHINWAUSGABEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
	Protected _K024_KEINEMANABARBColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
	Protected _K024_KEINETAXABARBColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
	Protected _K024_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _K024_RESORTOPTColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
	Protected _K024_RRNAHMEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
	Protected _K024_SORTNRColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _K024_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _K024_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _K024_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _K024_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _K024_ZGEBColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
	''' <summary>
	''' Five BSTEXT columns are exposed. The child's PKEY, REFPKEY and IDX have no view column.
	''' </summary>
	Protected _BSTEXT_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _BSTEXT_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _BSTEXT_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _BSTEXT_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _BSTEXT_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	''' <summary>
	''' The BEFCODEEL columns wrap a table declared in BV_WOFLDEFBERView, not one of the child
	''' tables nested in K024View.
	''' </summary>
	Protected _BEFCODEEL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _BEFCODEEL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _BEFCODEEL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _BEFCODEEL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _BEFCODEEL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	''' <summary>
	''' VID exposes ten view columns: VALUE, VALUE1 to VALUE5, VALUEDB, and the FIC, INFOCONDPARAM
	''' and QMODE columns.
	''' </summary>
	Protected _VID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _VID_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _VID_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _VID_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _VID_VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _VID_VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _VID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _VID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _VID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	Protected _VID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

	''' <summary>
	''' Each view made this way gets its own new K024Table with children and relations.
	''' </summary>
	Public Sub New(document As K024Document)
		' The table is constructed before the chained Me.New runs, so the view and its table are
		' created together on this path.
		Me.New(New K024View.K024Table(document))
	End Sub

	''' <summary>
	''' Wraps an existing table; K024Table.CreateView uses this one.
	''' </summary>
	Public Sub New(mt As K024View.K024Table)
		' The view passes "K024" to its base, the same name the table registers under.
		MyBase.New("K024", mt)
	End Sub

	''' <summary>
	''' Two overloads accept the parent either as a row view or as a table row. Both hand it, with
	''' the relation, to the base view.
	''' </summary>
	Public Sub New(parentRow As K024View.K024RowView, relation As ObroFen.Data.ModelRelation)
		' Both parent-row overloads pass the same view name and forward the relation unchanged.
		' They differ only in the type of the parent they accept.
		MyBase.New("K024", parentRow, relation)
	End Sub

	Public Sub New(parentRow As K024View.K024Table.K024Row, relation As ObroFen.Data.ModelRelation)
		MyBase.New("K024", parentRow, relation)
	End Sub

	''' <summary>
	''' Each source table is fetched by name. DirectCast throws InvalidCastException if the table
	''' under that name has another type. BEFCODEEL is typed from BV_WOFLDEFBERView, not from the
	''' tables in this file.
	''' </summary>
	Protected Overrides Sub CreateColumns()
		' _tables.Value is indexed by table name, and all four names must resolve here. BEFCODEEL
		' is not among the seven children CreateChildTables builds.
		Dim defaultTable As K024View.K024Table = DirectCast(_tables.Value("K024"), K024View.K024Table)
		Dim bstextChildTable As K024View.BSTEXTTable = DirectCast(_tables.Value("BSTEXT"), K024View.BSTEXTTable)
		' The BEFCODEEL table is cast to BV_WOFLDEFBERView.BEFCODEELTable. A table of another type
		' under that name throws InvalidCastException before any column is added.
		Dim befcodeelLookupTable As BV_WOFLDEFBERView.BEFCODEELTable = DirectCast(_tables.Value("BEFCODEEL"), BV_WOFLDEFBERView.BEFCODEELTable)
		Dim vidChildTable As K024View.VIDTable = DirectCast(_tables.Value("VID"), K024View.VIDTable)
		' Every view column wraps a source column under a table prefix, which keeps the VALUE
		' columns of BSTEXT, BEFCODEEL and VID apart. Main-table columns are added here in
		' alphabetical order, not in K024Table's order.
		_K024_ABFRColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K024_ABFR", defaultTable.ABFRColumn)
		' Each field is assigned before its column is added, so the matching ColumnProperties
		' getter already returns it when Columns contains it.
		Columns.Add(_K024_ABFRColumn)
		_K024_ABFR2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K024_ABFR2", defaultTable.ABFR2Column)
		Columns.Add(_K024_ABFR2Column)
		_K024_ABFR3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K024_ABFR3", defaultTable.ABFR3Column)
		Columns.Add(_K024_ABFR3Column)
		_K024_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K024_BEZEICHNUNG", defaultTable.BEZEICHNUNGColumn)
		Columns.Add(_K024_BEZEICHNUNGColumn)
		_K024_DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K024_DATUMÄN1", defaultTable.DATUMÄN1Column)
		Columns.Add(_K024_DATUMÄN1Column)
		_K024_DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K024_DATUMÄN2", defaultTable.DATUMÄN2Column)
		Columns.Add(_K024_DATUMÄN2Column)
		_K024_DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K024_DATUMÄN3", defaultTable.DATUMÄN3Column)
		Columns.Add(_K024_DATUMÄN3Column)
		_K024_DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K024_DATUMZU", defaultTable.DATUMZUColumn)
		Columns.Add(_K024_DATUMZUColumn)
		_K024_HINBEAColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K024_HINBEA", defaultTable.HINBEAColumn)
		Columns.Add(_K024_HINBEAColumn)
		_K024_KEINEHINWAUSGABEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K024_KEINEHINWAUSGABE", defaultTable.KEINEHINWAUSGABEColumn)
		Columns.Add(_K024_KEINEHINWAUSGABEColumn)
		_K024_KEINEMANABARBColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K024_KEINEMANABARB", defaultTable.KEINEMANABARBColumn)
		Columns.Add(_K024_KEINEMANABARBColumn)
		_K024_KEINETAXABARBColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K024_KEINETAXABARB", defaultTable.KEINETAXABARBColumn)
		Columns.Add(_K024_KEINETAXABARBColumn)
		' Because of the alphabetical order, K024_PKEY sits between the KEINE columns and
		' RESORTOPT, not at the front as PKEY does in K024Table.
		_K024_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K024_PKEY", defaultTable.PKEYColumn)
		Columns.Add(_K024_PKEYColumn)
		_K024_RESORTOPTColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K024_RESORTOPT", defaultTable.RESORTOPTColumn)
		Columns.Add(_K024_RESORTOPTColumn)
		_K024_RRNAHMEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K024_RRNAHME", defaultTable.RRNAHMEColumn)
		Columns.Add(_K024_RRNAHMEColumn)
		_K024_SORTNRColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K024_SORTNR", defaultTable.SORTNRColumn)
		Columns.Add(_K024_SORTNRColumn)
		_K024_USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K024_USERÄN1", defaultTable.USERÄN1Column)
		Columns.Add(_K024_USERÄN1Column)
		_K024_USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K024_USERÄN2", defaultTable.USERÄN2Column)
		Columns.Add(_K024_USERÄN2Column)
		_K024_USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K024_USERÄN3", defaultTable.USERÄN3Column)
		Columns.Add(_K024_USERÄN3Column)
		_K024_USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K024_USERZU", defaultTable.USERZUColumn)
		Columns.Add(_K024_USERZUColumn)
		_K024_ZGEBColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K024_ZGEB", defaultTable.ZGEBColumn)
		Columns.Add(_K024_ZGEBColumn)
		' Of the related tables, only BSTEXT, BEFCODEEL and VID add columns in this method. The
		' user and list children are reached only through K024Row.
		_BSTEXT_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BSTEXT_VALUE", bstextChildTable.VALUEColumn)
		' BSTEXT columns follow the main-table columns in the order VALUE, VALUEDB, VALUEFIC,
		' VALUEINFOCONDPARAM, VALUEQMODE.
		Columns.Add(_BSTEXT_VALUEColumn)
		_BSTEXT_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BSTEXT_VALUEDB", bstextChildTable.VALUEDBColumn)
		Columns.Add(_BSTEXT_VALUEDBColumn)
		_BSTEXT_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BSTEXT_VALUEFIC", bstextChildTable.VALUEFICColumn)
		Columns.Add(_BSTEXT_VALUEFICColumn)
		_BSTEXT_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BSTEXT_VALUEINFOCONDPARAM", bstextChildTable.VALUEINFOCONDPARAMColumn)
		Columns.Add(_BSTEXT_VALUEINFOCONDPARAMColumn)
		_BSTEXT_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BSTEXT_VALUEQMODE", bstextChildTable.VALUEQMODEColumn)
		Columns.Add(_BSTEXT_VALUEQMODEColumn)
		_BEFCODEEL_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEFCODEEL_VALUE", befcodeelLookupTable.VALUEColumn)
		' The five BEFCODEEL columns follow in the same order as the BSTEXT ones, each wrapping
		' the matching column of the BEFCODEEL table.
		Columns.Add(_BEFCODEEL_VALUEColumn)
		_BEFCODEEL_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEFCODEEL_VALUEDB", befcodeelLookupTable.VALUEDBColumn)
		Columns.Add(_BEFCODEEL_VALUEDBColumn)
		_BEFCODEEL_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEFCODEEL_VALUEFIC", befcodeelLookupTable.VALUEFICColumn)
		Columns.Add(_BEFCODEEL_VALUEFICColumn)
		_BEFCODEEL_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEFCODEEL_VALUEINFOCONDPARAM", befcodeelLookupTable.VALUEINFOCONDPARAMColumn)
		Columns.Add(_BEFCODEEL_VALUEINFOCONDPARAMColumn)
		_BEFCODEEL_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("BEFCODEEL_VALUEQMODE", befcodeelLookupTable.VALUEQMODEColumn)
		Columns.Add(_BEFCODEEL_VALUEQMODEColumn)
		_VID_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VID_VALUE", vidChildTable.VALUEColumn)
		' VID columns are added as VALUE, VALUE1 to VALUE5, then VALUEDB and the rest.
		' VIDTable.AddColumns adds VALUEDB before the numbered columns instead.
		Columns.Add(_VID_VALUEColumn)
		_VID_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VID_VALUE1", vidChildTable.VALUE1Column)
		Columns.Add(_VID_VALUE1Column)
		_VID_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VID_VALUE2", vidChildTable.VALUE2Column)
		Columns.Add(_VID_VALUE2Column)
		_VID_VALUE3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VID_VALUE3", vidChildTable.VALUE3Column)
		Columns.Add(_VID_VALUE3Column)
		_VID_VALUE4Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VID_VALUE4", vidChildTable.VALUE4Column)
		Columns.Add(_VID_VALUE4Column)
		_VID_VALUE5Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VID_VALUE5", vidChildTable.VALUE5Column)
		Columns.Add(_VID_VALUE5Column)
		_VID_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VID_VALUEDB", vidChildTable.VALUEDBColumn)
		Columns.Add(_VID_VALUEDBColumn)
		_VID_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VID_VALUEFIC", vidChildTable.VALUEFICColumn)
		Columns.Add(_VID_VALUEFICColumn)
		_VID_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VID_VALUEINFOCONDPARAM", vidChildTable.VALUEINFOCONDPARAMColumn)
		Columns.Add(_VID_VALUEINFOCONDPARAMColumn)
		_VID_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("VID_VALUEQMODE", vidChildTable.VALUEQMODEColumn)
		Columns.Add(_VID_VALUEQMODEColumn)
	End Sub

#Region "ColumnProperties"

	Public ReadOnly Property K024_ABFRColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			' K024RowView reaches every column through these getters. Used before CreateColumns
			' has run, they would hand Nothing to Get and Set as the column.
			Return _K024_ABFRColumn
		End Get
	End Property

	Public ReadOnly Property K024_ABFR2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _K024_ABFR2Column
		End Get
	End Property

	Public ReadOnly Property K024_ABFR3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _K024_ABFR3Column
		End Get
	End Property

	Public ReadOnly Property K024_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _K024_BEZEICHNUNGColumn
		End Get
	End Property

	Public ReadOnly Property K024_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
		Get
			Return _K024_DATUMÄN1Column
		End Get
	End Property

	Public ReadOnly Property K024_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
		Get
			Return _K024_DATUMÄN2Column
		End Get
	End Property

	Public ReadOnly Property K024_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
		Get
			Return _K024_DATUMÄN3Column
		End Get
	End Property

	Public ReadOnly Property K024_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
		Get
			Return _K024_DATUMZUColumn
		End Get
	End Property

	Public ReadOnly Property K024_HINBEAColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _K024_HINBEAColumn
		End Get
	End Property

	Public ReadOnly Property K024_KEINEHINWAUSGABEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
		Get
			Return _K024_KEINEHINWAUSGABEColumn
		End Get
	End Property

	Public ReadOnly Property K024_KEINEMANABARBColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
		Get
			Return _K024_KEINEMANABARBColumn
		End Get
	End Property

	Public ReadOnly Property K024_KEINETAXABARBColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
		Get
			Return _K024_KEINETAXABARBColumn
		End Get
	End Property

	Public ReadOnly Property K024_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			' Returns the view column over defaultTable.PKEYColumn, the only key column of
			' K024Table.
			Return _K024_PKEYColumn
		End Get
	End Property

	Public ReadOnly Property K024_RESORTOPTColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
		Get
			Return _K024_RESORTOPTColumn
		End Get
	End Property

	Public ReadOnly Property K024_RRNAHMEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
		Get
			Return _K024_RRNAHMEColumn
		End Get
	End Property

	Public ReadOnly Property K024_SORTNRColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _K024_SORTNRColumn
		End Get
	End Property

	Public ReadOnly Property K024_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _K024_USERÄN1Column
		End Get
	End Property

	Public ReadOnly Property K024_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _K024_USERÄN2Column
		End Get
	End Property

	Public ReadOnly Property K024_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _K024_USERÄN3Column
		End Get
	End Property

	Public ReadOnly Property K024_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _K024_USERZUColumn
		End Get
	End Property

	Public ReadOnly Property K024_ZGEBColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
		Get
			Return _K024_ZGEBColumn
		End Get
	End Property

	Public ReadOnly Property BSTEXT_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			' Returns the view column over BSTEXTTable.VALUEColumn, which K024RowView shows as
			' BSTEXT_DESC.
			Return _BSTEXT_VALUEColumn
		End Get
	End Property

	Public ReadOnly Property BSTEXT_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _BSTEXT_VALUEDBColumn
		End Get
	End Property

	Public ReadOnly Property BSTEXT_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _BSTEXT_VALUEFICColumn
		End Get
	End Property

	Public ReadOnly Property BSTEXT_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _BSTEXT_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Public ReadOnly Property BSTEXT_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _BSTEXT_VALUEQMODEColumn
		End Get
	End Property

	Public ReadOnly Property BEFCODEEL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			' Returns the view column over the BEFCODEEL table's VALUEColumn, which K024RowView
			' shows as BEFCODEEL_DESC.
			Return _BEFCODEEL_VALUEColumn
		End Get
	End Property

	Public ReadOnly Property BEFCODEEL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _BEFCODEEL_VALUEDBColumn
		End Get
	End Property

	Public ReadOnly Property BEFCODEEL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _BEFCODEEL_VALUEFICColumn
		End Get
	End Property

	Public ReadOnly Property BEFCODEEL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _BEFCODEEL_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Public ReadOnly Property BEFCODEEL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _BEFCODEEL_VALUEQMODEColumn
		End Get
	End Property

	Public ReadOnly Property VID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			' Returns the view column over VIDTable.VALUEColumn, which K024RowView shows as
			' VID_DESC.
			Return _VID_VALUEColumn
		End Get
	End Property

	Public ReadOnly Property VID_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _VID_VALUE1Column
		End Get
	End Property

	Public ReadOnly Property VID_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _VID_VALUE2Column
		End Get
	End Property

	Public ReadOnly Property VID_VALUE3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _VID_VALUE3Column
		End Get
	End Property

	Public ReadOnly Property VID_VALUE4Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _VID_VALUE4Column
		End Get
	End Property

	Public ReadOnly Property VID_VALUE5Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _VID_VALUE5Column
		End Get
	End Property

	Public ReadOnly Property VID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			' Returns the view column over VIDTable.VALUEDBColumn, which K024RowView shows under
			' the plain name VID.
			Return _VID_VALUEDBColumn
		End Get
	End Property

	Public ReadOnly Property VID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _VID_VALUEFICColumn
		End Get
	End Property

	Public ReadOnly Property VID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _VID_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Public ReadOnly Property VID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return _VID_VALUEQMODEColumn
		End Get
	End Property

#End Region

	''' <summary>
	''' Besides the base registration, the BEFCODEEL table is hooked too, since columns of this view
	''' come from it. The cast fails if that table is not ILoadable.
	''' </summary>
	Protected Overrides Sub AddLoadedHandler(loadable As ObroFen.Interfaces.ILoadable)
		' The loadable argument goes only to the base. The next call registers this view for the
		' BEFCODEEL table through the shared ModelView.AddLoadedHandler.
		MyBase.AddLoadedHandler(loadable)
		' This reads Tables.Value, while CreateColumns reads _tables.Value. Both are indexed by
		' the same name, "BEFCODEEL".
		ObroFen.Data.ModelView.AddLoadedHandler(Me, DirectCast(Tables.Value("BEFCODEEL"), ObroFen.Interfaces.ILoadable))
	End Sub

	''' <summary>
	''' Wraps the inner table row. The cast fails for anything but a K024Row.
	''' </summary>
	Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
		' Me is passed as the view, and every K024RowView property casts _container to K024View.
		Return New K024View.K024RowView(Me, DirectCast(innerRow, K024View.K024Table.K024Row))
	End Function

	''' <summary>
	''' Must name the class that NewRow above returns.
	''' </summary>
	Public Overrides ReadOnly Property RowType As Type
		Get
			Return GetType(K024View.K024RowView)
		End Get
	End Property

#End Region 'K024 Fields

End Class 'K024 View

End Namespace
