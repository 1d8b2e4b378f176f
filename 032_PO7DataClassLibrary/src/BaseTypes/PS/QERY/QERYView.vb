' Defines an in-memory model for query records: a QERYTable whose rows are keyed by PKEY, seven
' child tables linked to it through REFPKEY, and QERYView, which shows the main row and three
' single-value children as one flat row. Building a QERYView from a document first builds a
' QERYTable, which registers its columns, builds its child tables against itself, creates one
' PKEY-to-REFPKEY relation per child, and only then runs InitClass. QERYRow reaches its children
' through an index on REFPKEY, and the single-value accessors add a child row when none exists
' yet. QERYView.CreateColumns then maps view columns onto source columns fetched by table name, so
' the tables must exist before the view builds its columns.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Collections
Imports ObroFen.Common.CommonFunctions
Imports ObroFen.ValueConverter
Imports PatConstants

Namespace BaseTypes.PS.QERY

	Partial Public Class QERYView
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' Typed table for the main query records; the document constructor also builds every child
		''' table and relation, while the parameterless one builds the bare column set only.
		''' </summary>
		Public Class QERYTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' The blank instance comes from the protected parameterless constructor, so it starts
			''' with the twelve QERY columns but without child tables or relations created by this
			''' class; InitClone then fills it from this table.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New QERYTable)
			End Function

			''' <summary>
			''' Builds the table without a document and without children or relations; Clone uses
			''' this path to get an empty shell of the right type.
			''' </summary>
			Protected Sub New()
				MyBase.New("QERY")

				' Visual Basic runs the field initializers after MyBase.New and before this line,
				' so the column objects passed to Columns.Add here already exist.
				AddColumns()

				InitClass()
			End Sub

			''' <summary>
			''' Full construction path used by QERYView: columns first, then child tables, then
			''' relations, then InitClass; relations need both the local PKEY column and the child
			''' REFPKEY columns, which is why the order cannot be swapped.
			''' </summary>
			Public Sub New(ByVal document As QERYDocument)
				MyBase.New("QERY", document)

				AddColumns()

				' The relation calls below look up REFPKEY by child table name, so every child
				' table must already be built against this table when they run.
				CreateChildTables()

				' Each relation ties this table's PKEY to the REFPKEY column of the named child,
				' under the name "QERY_" plus the child name; there is one call per child table
				' created in CreateChildTables, seven in all.
				CreateRelation("QERY_QERYST01", Columns.Column("PKEY"), Column("QERYST01", "REFPKEY"), True)
				CreateRelation("QERY_QERYST02", Columns.Column("PKEY"), Column("QERYST02", "REFPKEY"), True)
				CreateRelation("QERY_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
				CreateRelation("QERY_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
				CreateRelation("QERY_CONTEXT", Columns.Column("PKEY"), Column("CONTEXT", "REFPKEY"), True)
				CreateRelation("QERY_LISTBILD", Columns.Column("PKEY"), Column("LISTBILD", "REFPKEY"), True)
				CreateRelation("QERY_USERID", Columns.Column("PKEY"), Column("USERID", "REFPKEY"), True)

				' Runs last, after columns, child tables and relations are all in place.
				InitClass()
			End Sub

			''' <summary>
			''' Primary key column; every child table stores this value in its REFPKEY, and QERYRow
			''' uses it as the lookup key for all child accessors.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			''' <summary>
			''' String columns default to Nothing, while the Integer columns below default to 0, so
			''' an unset Integer field reads as 0 rather than Nothing.
			''' </summary>
			Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
			Public ReadOnly QMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("QMODE", Nothing)
			''' <summary>
			''' Read by QERYView through two XML converters (FixBoolOp and BoolOp) instead of being
			''' shown directly.
			''' </summary>
			Public ReadOnly PREDEFINEDVALUESColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PREDEFINEDVALUES", Nothing)
			''' <summary>
			''' Integer settings column with default 0; QERYView exposes it unchanged as
			''' QERY_COPYMODE.
			''' </summary>
			Public ReadOnly COPYMODEColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("COPYMODE", 0)
			Public ReadOnly DOMAINRESTRICTIONColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("DOMAINRESTRICTION", 0)
			Public ReadOnly USAGECNSTColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("USAGECNST", 0)
			''' <summary>
			''' Exposed by QERYView under the different name AllowListDefinition rather than with a
			''' QERY_ prefix.
			''' </summary>
			Public ReadOnly ALLOWLISTDEFColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("ALLOWLISTDEF", 0)
			Public ReadOnly BROWSABLEColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("BROWSABLE", 0)
			Public ReadOnly HIDEFILTLISTSELECTIONColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("HIDEFILTLISTSELECTION", 0)
			Public ReadOnly GETALLPOSSROWSColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("GETALLPOSSROWS", 0)
			''' <summary>
			''' Only column in this table tagged with the ColFunction extended property in
			''' AddColumns.
			''' </summary>
			Public ReadOnly PRECONDITIONColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PRECONDITION", Nothing)

			''' <summary>
			''' Registers the twelve columns in a fixed order, which becomes the column order of the
			''' table; it runs from both constructors so a clone and a document table share the same
			''' layout.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(PKEYColumn)
				Columns.Add(BEZEICHNUNGColumn)
				Columns.Add(QMODEColumn)
				Columns.Add(PREDEFINEDVALUESColumn)
				Columns.Add(COPYMODEColumn)
				Columns.Add(DOMAINRESTRICTIONColumn)
				Columns.Add(USAGECNSTColumn)
				Columns.Add(ALLOWLISTDEFColumn)
				Columns.Add(BROWSABLEColumn)
				Columns.Add(HIDEFILTLISTSELECTIONColumn)
				Columns.Add(GETALLPOSSROWSColumn)
				Columns.Add(PRECONDITIONColumn)

				' Tags the PRECONDITION column with the extended property ColFunction set to
				' "PreCondition"; no other column here gets this entry.
				PRECONDITIONColumn.ExtendedProperties.Item("ColFunction") = "PreCondition"
			End Sub

			''' <summary>
			''' Builds the seven child tables, each constructed with this table as its parent; the
			''' locals are never read again, so the constructors are called only for their effect of
			''' being built against this table. The document constructor then relates all seven by
			''' name, so an override must still create a table under each of those names.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				' QERYST01 and QERYST02 tables are nested in their own view classes, unlike the
				' five single-value tables declared in this file.
				Dim ST01 As QERYST01View.QERYST01Table = New QERYST01View.QERYST01Table(Me)
				Dim ST02 As QERYST02View.QERYST02Table = New QERYST02View.QERYST02Table(Me)
				Dim UDEID As QERYView.USERDATAENIDBERTable = New QERYView.USERDATAENIDBERTable(Me)
				Dim UDZID As QERYView.USERDATZUIDBERTable = New QERYView.USERDATZUIDBERTable(Me)

				' CONTEXT, LISTBILD and USERID are the children whose columns QERYView later
				' flattens into its rows.
				Dim CNTXT As CONTEXTTable = New CONTEXTTable(Me)
				Dim LSTBLD As LISTBILDTable = New LISTBILDTable(Me)

				Dim UID As USERIDTable = New USERIDTable(Me)
			End Sub

			''' <summary>
			''' Ignores both parameters and always returns a fresh QERYView over this same table.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				Return New QERYView(Me)
			End Function

			''' <summary>
			''' The main table seeds the key from initialPrimaryKeyValue, whereas every child table
			''' here seeds it from the row's RowIdentifier.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
				Return result
			End Function

			''' <summary>
			''' Creates and initialises a typed row but does not add it; callers attach it with
			''' AddRow, as the child accessors of QERYRow do.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New QERYRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(QERYRow)
				End Get
			End Property

			''' <summary>
			''' The main table reports tabkDEFAULT, while the five single-value child tables in this
			''' file report tabkFIELD.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.tabkDEFAULT
				End Get
			End Property

			''' <summary>
			''' Typed row of QERYTable; every accessor casts _container to QERYTable, so a QERYRow
			''' only works while it belongs to that table type.
			''' </summary>
			Public Class QERYRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As QERYTable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' The value read here is the key passed to every child index lookup below, so
				''' changing it after children exist leaves them under the old REFPKEY.
				''' </summary>
				Public Property PKEY As String
					Get
						Return [Get](CType(_container, QERYTable).PKEYColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, QERYTable).PKEYColumn, value)
					End Set
				End Property

				Public Property BEZEICHNUNG As String
					Get
						Return [Get](CType(_container, QERYTable).BEZEICHNUNGColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, QERYTable).BEZEICHNUNGColumn, value)
					End Set
				End Property

				Public Property QMODE As String
					Get
						Return [Get](CType(_container, QERYTable).QMODEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, QERYTable).QMODEColumn, value)
					End Set
				End Property

				Public Property PREDEFINEDVALUES As String
					Get
						Return [Get](CType(_container, QERYTable).PREDEFINEDVALUESColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, QERYTable).PREDEFINEDVALUESColumn, value)
					End Set
				End Property

				''' <summary>
				''' The brackets only escape the identifier; the property behaves like the
				''' unbracketed ones.
				''' </summary>
				Public Property [COPYMODE] As Integer
					Get
						Return [Get](CType(_container, QERYTable).COPYMODEColumn)
					End Get
					Set(value As Integer)
						[Set](CType(_container, QERYTable).COPYMODEColumn, value)
					End Set
				End Property

				Public Property DOMAINRESTRICTION As Integer
					Get
						Return [Get](CType(_container, QERYTable).DOMAINRESTRICTIONColumn)
					End Get
					Set(value As Integer)
						[Set](CType(_container, QERYTable).DOMAINRESTRICTIONColumn, value)
					End Set
				End Property

				Public Property [USAGECNST] As Integer
					Get
						Return [Get](CType(_container, QERYTable).USAGECNSTColumn)
					End Get
					Set(value As Integer)
						[Set](CType(_container, QERYTable).USAGECNSTColumn, value)
					End Set
				End Property

				Public Property [ALLOWLISTDEF] As Integer
					Get
						Return [Get](CType(_container, QERYTable).ALLOWLISTDEFColumn)
					End Get
					Set(value As Integer)
						[Set](CType(_container, QERYTable).ALLOWLISTDEFColumn, value)
					End Set
				End Property

				Public Property BROWSABLE As Integer
					Get
						Return [Get](CType(_container, QERYTable).BROWSABLEColumn)
					End Get
					Set(value As Integer)
						[Set](CType(_container, QERYTable).BROWSABLEColumn, value)
					End Set
				End Property

				Public Property HIDEFILTLISTSELECTION As Integer
					Get
						Return [Get](CType(_container, QERYTable).HIDEFILTLISTSELECTIONColumn)
					End Get
					Set(value As Integer)
						[Set](CType(_container, QERYTable).HIDEFILTLISTSELECTIONColumn, value)
					End Set
				End Property

				Public Property GETALLPOSSROWS As Integer
					Get
						Return [Get](CType(_container, QERYTable).GETALLPOSSROWSColumn)
					End Get
					Set(value As Integer)
						[Set](CType(_container, QERYTable).GETALLPOSSROWSColumn, value)
					End Set
				End Property

				Public Property PRECONDITION As String
					Get
						Return [Get](CType(_container, QERYTable).PRECONDITIONColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, QERYTable).PRECONDITIONColumn, value)
					End Set
				End Property

				''' <summary>
				''' Default property, so row(i) or row(i, True) reaches the i-th QERYST01 child.
				''' With ensureRow False a missing position yields Nothing and nothing is created.
				''' With ensureRow True the loop appends rows until the position exists. For
				''' example, with two children and rowIndex 4, three rows with IDX 2, 3 and 4 are
				''' added and the one with IDX 4 is returned. rowIndex is used directly as a
				''' position in the matched rows and is expected to be zero or more.
				''' </summary>
				Default Public ReadOnly Property QERYST01_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As QERYST01View.QERYST01Table.QERYST01Row
					Get
						Dim childRow As QERYST01View.QERYST01Table.QERYST01Row
						Dim childTable As QERYST01View.QERYST01Table = CType(GetSafeChildTableProperties("QERYST01"), QERYST01View.QERYST01Table)
						' Finds children through the index on REFPKEY with this row's PKEY as the
						' single key value; the order of the result is the order the index
						' returns.
						Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
						If rows.Count > rowIndex Then
							childRow = CType(rows(rowIndex), QERYST01View.QERYST01Table.QERYST01Row)
						ElseIf ensureRow Then
							' The exit test rereads rows.Count, so the loop ends only when the
							' collection from the index reflects rows added through AddRow;
							' childRow holds the last row created, which sits at rowIndex.
							Do
								childRow = CType(childTable.NewRow(), QERYST01View.QERYST01Table.QERYST01Row)
								' Format "N" gives 32 hexadecimal digits without hyphens,
								' replacing the RowIdentifier-based key set by InitRow.
								childRow.PKEY = Guid.NewGuid().ToString("N")
								childRow.REFPKEY = PKEY
								' IDX is taken from the count before AddRow, so new rows get
								' consecutive positions after the existing ones, starting at the
								' current count.
								childRow.IDX = rows.Count
								childTable.AddRow(childRow)
							Loop While rows.Count <= rowIndex
						Else
							childRow = Nothing
						End If
						Return childRow
					End Get
				End Property

				''' <summary>
				''' Returns every QERYST01 child linked by PKEY, typed as QERYST01Row; unlike
				''' QERYST01_Row it never creates rows, so an unlinked record yields an empty
				''' sequence.
				''' </summary>
				Public ReadOnly Property QERYST01_Rows As IEnumerable(Of QERYST01View.QERYST01Table.QERYST01Row)
					Get
						Dim childTable As QERYST01View.QERYST01Table = CType(GetSafeChildTableProperties("QERYST01"), QERYST01View.QERYST01Table)
						Return childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of QERYST01View.QERYST01Table.QERYST01Row)()
					End Get
				End Property

				''' <summary>
				''' Same lookup and fill-up rules as QERYST01_Row, but not the default property, so
				''' it must be called by name.
				''' </summary>
				Public ReadOnly Property QERYST02_Row(ByVal rowIndex As Integer, Optional ensureRow As Boolean = False) As QERYST02View.QERYST02Table.QERYST02Row
					Get
						Dim childRow As QERYST02View.QERYST02Table.QERYST02Row
						Dim childTable As QERYST02View.QERYST02Table = CType(GetSafeChildTableProperties("QERYST02"), QERYST02View.QERYST02Table)
						Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
						' Position already exists among the QERYST02 children, so it is returned
						' without any change to the table.
						If rows.Count > rowIndex Then
							childRow = CType(rows(rowIndex), QERYST02View.QERYST02Table.QERYST02Row)
						ElseIf ensureRow Then
							' Appends rows until the requested position exists; each gets a GUID
							' key, this row's PKEY as REFPKEY and the current count as IDX.
							Do
								childRow = CType(childTable.NewRow(), QERYST02View.QERYST02Table.QERYST02Row)
								childRow.PKEY = Guid.NewGuid().ToString("N")
								childRow.REFPKEY = PKEY
								childRow.IDX = rows.Count
								childTable.AddRow(childRow)
							Loop While rows.Count <= rowIndex
						Else
							childRow = Nothing
						End If
						Return childRow
					End Get
				End Property

				''' <summary>
				''' Read-only enumeration of QERYST02 children for this PKEY; nothing is created
				''' when there are none.
				''' </summary>
				Public ReadOnly Property QERYST02_Rows As IEnumerable(Of QERYST02View.QERYST02Table.QERYST02Row)
					Get
						Dim childTable As QERYST02View.QERYST02Table = CType(GetSafeChildTableProperties("QERYST02"), QERYST02View.QERYST02Table)
						Return childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of QERYST02View.QERYST02Table.QERYST02Row)()
					End Get
				End Property

				''' <summary>
				''' Never returns Nothing: when no USERDATAENIDBER child matches this PKEY, a new
				''' one with a GUID key and REFPKEY set is added and returned, so even a read
				''' changes the child table. IDX is not set here and keeps the column default 0. If
				''' several rows match, only the first is used.
				''' </summary>
				Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
					Get
						Dim childRow As USERDATAENIDBERTable.USERDATAENIDBERRow
						Dim childTable As USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
						Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
						If rows.Count <> 0 Then
							childRow = CType(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
						Else
							childRow = CType(childTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
							childRow.PKEY = Guid.NewGuid().ToString("N")
							childRow.REFPKEY = PKEY
							childTable.AddRow(childRow)
						End If
						Return childRow
					End Get
				End Property

				''' <summary>
				''' Backed by VALUEDB of the USERDATAENIDBER child; reading it also creates that
				''' child when missing.
				''' </summary>
				Public Property LastModifiedBy As String
					Get
						Return USERDATAENIDBER_Row.VALUEDB
					End Get
					Set(value As String)
						' The With expression is evaluated once, so one child lookup serves both
						' the comparison and the writes.
						With USERDATAENIDBER_Row
							' Writes happen only when Compare.String reports the stored and new
							' values as not equal, so setting the same value leaves the child row
							' untouched.
							If Not Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								' VALUE is set to the same text as VALUEDB; LastModifiedBy_DESC
								' reads VALUE, so after this setter both properties return the new
								' value.
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Returns VALUE of the same child row that LastModifiedBy reads; they differ only
				''' when VALUE is written by some path other than the LastModifiedBy setter.
				''' </summary>
				Public ReadOnly Property LastModifiedBy_DESC As String
					Get
						Return USERDATAENIDBER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Same find-or-create rule as USERDATAENIDBER_Row, applied to the USERDATZUIDBER
				''' child table.
				''' </summary>
				Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
					Get
						Dim childRow As USERDATZUIDBERTable.USERDATZUIDBERRow
						Dim childTable As USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
						Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
						If rows.Count <> 0 Then
							childRow = CType(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
						Else
							childRow = CType(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
							childRow.PKEY = Guid.NewGuid().ToString("N")
							childRow.REFPKEY = PKEY
							childTable.AddRow(childRow)
						End If
						Return childRow
					End Get
				End Property

				''' <summary>
				''' Stores its value in VALUEDB of the USERDATZUIDBER child and mirrors it into
				''' VALUE; the getter also creates that child when it is missing.
				''' </summary>
				Public Property Author As String
					Get
						Return USERDATZUIDBER_Row.VALUEDB
					End Get
					Set(value As String)
						With USERDATZUIDBER_Row
							' Change guard: both columns are written only when Compare.String
							' finds the old and new values unequal.
							If Not Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Reads VALUE of the USERDATZUIDBER child, which the Author setter keeps equal to
				''' VALUEDB.
				''' </summary>
				Public ReadOnly Property Author_DESC As String
					Get
						Return USERDATZUIDBER_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Find-or-create accessor for the CONTEXT child; this is the row whose columns
				''' QERYView shows under the CONTEXT_ names.
				''' </summary>
				Public ReadOnly Property CONTEXT_Row As CONTEXTTable.CONTEXTRow
					Get
						Dim childRow As CONTEXTTable.CONTEXTRow
						Dim childTable As CONTEXTTable = CType(GetSafeChildTableProperties("CONTEXT"), CONTEXTTable)
						Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
						If rows.Count <> 0 Then
							childRow = CType(rows(0), CONTEXTTable.CONTEXTRow)
						Else
							childRow = CType(childTable.NewRow(), CONTEXTTable.CONTEXTRow)
							childRow.PKEY = Guid.NewGuid().ToString("N")
							childRow.REFPKEY = PKEY
							childTable.AddRow(childRow)
						End If
						Return childRow
					End Get
				End Property

				''' <summary>
				''' Stored in VALUEDB of the CONTEXT child; unlike the other single-value setters, a
				''' change also clears VALUE1 and VALUE2.
				''' </summary>
				Public Property CONTEXT As String
					Get
						Return CONTEXT_Row.VALUEDB
					End Get
					Set(value As String)
						With CONTEXT_Row
							' When the value is unchanged, VALUE1 and VALUE2 keep their contents;
							' only a real change resets them.
							If Not Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
								' After a change through this setter, VALUE1 and VALUE2 stay
								' Nothing until written again, so values set for the previous
								' VALUEDB are not kept with the new one.
								.VALUE1 = Nothing
								.VALUE2 = Nothing
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Reads VALUE of the CONTEXT child; the CONTEXT setter copies VALUEDB into it, so
				''' both agree after that setter runs.
				''' </summary>
				Public ReadOnly Property CONTEXT_DESC As String
					Get
						Return CONTEXT_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Find-or-create accessor for the LISTBILD child, whose VALUE columns QERYView
				''' exposes under the LISTBILD_ names.
				''' </summary>
				Public ReadOnly Property LISTBILD_Row As LISTBILDTable.LISTBILDRow
					Get
						Dim childRow As LISTBILDTable.LISTBILDRow
						Dim childTable As LISTBILDTable = CType(GetSafeChildTableProperties("LISTBILD"), LISTBILDTable)
						Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
						If rows.Count <> 0 Then
							childRow = CType(rows(0), LISTBILDTable.LISTBILDRow)
						Else
							childRow = CType(childTable.NewRow(), LISTBILDTable.LISTBILDRow)
							childRow.PKEY = Guid.NewGuid().ToString("N")
							childRow.REFPKEY = PKEY
							childTable.AddRow(childRow)
						End If
						Return childRow
					End Get
				End Property

				''' <summary>
				''' Stored in VALUEDB of the LISTBILD child and mirrored into VALUE whenever
				''' Compare.String reports a difference.
				''' </summary>
				Public Property LISTBILD As String
					Get
						Return LISTBILD_Row.VALUEDB
					End Get
					Set(value As String)
						With LISTBILD_Row
							If Not Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Reads VALUE of the LISTBILD child, which QERYView shows as LISTBILD_VALUE with
				''' display name LISTBILD_DESC.
				''' </summary>
				Public ReadOnly Property LISTBILD_DESC As String
					Get
						Return LISTBILD_Row.VALUE
					End Get
				End Property

				''' <summary>
				''' Find-or-create accessor for the USERID child; like the other single-value
				''' accessors, it adds a row with a GUID key when none is linked yet.
				''' </summary>
				Public ReadOnly Property USERID_Row As USERIDTable.USERIDRow
					Get
						Dim childRow As USERIDTable.USERIDRow
						Dim childTable As USERIDTable = CType(GetSafeChildTableProperties("USERID"), USERIDTable)
						Dim rows As ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
						If rows.Count <> 0 Then
							childRow = CType(rows(0), USERIDTable.USERIDRow)
						Else
							childRow = CType(childTable.NewRow(), USERIDTable.USERIDRow)
							childRow.PKEY = Guid.NewGuid().ToString("N")
							childRow.REFPKEY = PKEY
							childTable.AddRow(childRow)
						End If
						Return childRow
					End Get
				End Property

				''' <summary>
				''' Stored in VALUEDB of the USERID child; the change guard keeps an equal value
				''' from rewriting VALUEDB and VALUE.
				''' </summary>
				Public Property USERID As String
					Get
						Return USERID_Row.VALUEDB
					End Get
					Set(value As String)
						With USERID_Row
							If Not Compare.String(.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
					End Set
				End Property

				''' <summary>
				''' Reads VALUE of the USERID child, matching what QERYView exposes as USERID_VALUE.
				''' </summary>
				Public ReadOnly Property USERID_DESC As String
					Get
						Return USERID_Row.VALUE
					End Get
				End Property

			End Class

		End Class

		''' <summary>
		''' Single-value child of QERYTable with ten columns: key, parent link, position, five VALUE
		''' variants and the extra VALUE1 and VALUE2 that QERYRow.CONTEXT clears on change.
		''' </summary>
		Public Class CONTEXTTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' The blank copy comes from the parameterless constructor, so it has the columns but
			''' no parent table.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New CONTEXTTable)
			End Function

			''' <summary>
			''' Parentless construction path, reached only through Clone in this class.
			''' </summary>
			Protected Sub New()
				MyBase.New("CONTEXT")

				AddColumns()

				InitClass()
			End Sub

			''' <summary>
			''' Constructor used by QERYTable.CreateChildTables; the parent passed here is the table
			''' whose PKEY values fill REFPKEY.
			''' </summary>
			Public Sub New(ByVal parentTable As QERYTable)
				MyBase.New("CONTEXT", parentTable)

				AddColumns()

				InitClass()
			End Sub

			''' <summary>
			''' Key column; InitRow fills it from RowIdentifier, and QERYRow.CONTEXT_Row then
			''' replaces that with a GUID string.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			''' <summary>
			''' Holds the parent QERYRow's PKEY; the relation QERY_CONTEXT and the child index
			''' lookups both run on this column.
			''' </summary>
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
			''' <summary>
			''' Not set by QERYRow.CONTEXT_Row, so rows created there keep the default 0.
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)
			''' <summary>
			''' VALUE1 and VALUE2 exist only in this child table and are reset to Nothing by
			''' QERYRow.CONTEXT whenever VALUEDB changes.
			''' </summary>
			Public ReadOnly VALUE1Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE1", Nothing)
			Public ReadOnly VALUE2Column As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE2", Nothing)

			''' <summary>
			''' Registration order fixes the table's column order; both constructors call it before
			''' InitClass.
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
				Columns.Add(VALUE1Column)
				Columns.Add(VALUE2Column)
			End Sub

			''' <summary>
			''' Seeds the primary key with the row's RowIdentifier; code that needs a GUID key, like
			''' the QERYRow accessors, overwrites it afterwards.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Builds a CONTEXTRow with its key seeded but does not add it to the table.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New CONTEXTRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(CONTEXTRow)
				End Get
			End Property

			''' <summary>
			''' Marks this as a field-kind table, in contrast to tabkDEFAULT on QERYTable.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.tabkFIELD
				End Get
			End Property

			''' <summary>
			''' Typed accessors for CONTEXT rows; each casts _container to CONTEXTTable and reads or
			''' writes through that table's column objects.
			''' </summary>
			Public Class CONTEXTRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As CONTEXTTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return [Get](CType(_container, CONTEXTTable).PKEYColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, CONTEXTTable).PKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Must equal the owning QERYRow's PKEY for the row to be found by
				''' QERYRow.CONTEXT_Row.
				''' </summary>
				Public Property REFPKEY As String
					Get
						Return [Get](CType(_container, CONTEXTTable).REFPKEYColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, CONTEXTTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property [IDX] As Integer
					Get
						Return [Get](CType(_container, CONTEXTTable).IDXColumn)
					End Get
					Set(value As Integer)
						[Set](CType(_container, CONTEXTTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return [Get](CType(_container, CONTEXTTable).VALUEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, CONTEXTTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](CType(_container, CONTEXTTable).VALUEFICColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, CONTEXTTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](CType(_container, CONTEXTTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, CONTEXTTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](CType(_container, CONTEXTTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, CONTEXTTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' The stored value behind QERYRow.CONTEXT and QERYView's CONTEXT_VALUEDB column.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return [Get](CType(_container, CONTEXTTable).VALUEDBColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, CONTEXTTable).VALUEDBColumn, value)
					End Set
				End Property

				Public Property VALUE1 As String
					Get
						Return [Get](CType(_container, CONTEXTTable).VALUE1Column)
					End Get
					Set(value As String)
						[Set](CType(_container, CONTEXTTable).VALUE1Column, value)
					End Set
				End Property

				Public Property VALUE2 As String
					Get
						Return [Get](CType(_container, CONTEXTTable).VALUE2Column)
					End Get
					Set(value As String)
						[Set](CType(_container, CONTEXTTable).VALUE2Column, value)
					End Set
				End Property

			End Class

		End Class

		''' <summary>
		''' Single-value child of QERYTable with thirteen columns: key, parent link and position,
		''' then an ID group and a VALUE group with the same five suffixes; QERYRow reads and writes
		''' only VALUEDB and VALUE of it.
		''' </summary>
		Public Class USERDATAENIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Clone starts from the parameterless constructor, so the copy has the thirteen
			''' columns but no parent table.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New USERDATAENIDBERTable)
			End Function

			Protected Sub New()
				MyBase.New("USERDATAENIDBER")

				AddColumns()

				InitClass()
			End Sub

			''' <summary>
			''' Called from QERYTable.CreateChildTables with that table as parent; the relation
			''' QERY_USERDATAENIDBER is created after this returns.
			''' </summary>
			Public Sub New(ByVal parentTable As QERYTable)
				MyBase.New("USERDATAENIDBER", parentTable)

				AddColumns()

				InitClass()
			End Sub

			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			''' <summary>
			''' Parent link filled with the owning QERYRow's PKEY by USERDATAENIDBER_Row; it is the
			''' column that accessor indexes on.
			''' </summary>
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
			''' <summary>
			''' ID group columns are declared here but not read or written by QERYRow or mapped by
			''' QERYView.
			''' </summary>
			Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
			Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
			Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
			Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

			''' <summary>
			''' Registers all thirteen columns in declaration order, ID group before VALUE group.
			''' </summary>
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
			''' Key seeded from RowIdentifier; USERDATAENIDBER_Row replaces it with a GUID string
			''' before adding the row.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New USERDATAENIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(USERDATAENIDBERRow)
				End Get
			End Property

			''' <summary>
			''' Field-kind table, like the other single-value children in this file.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.tabkFIELD
				End Get
			End Property

			''' <summary>
			''' Typed row for USERDATAENIDBER; every accessor casts _container to
			''' USERDATAENIDBERTable.
			''' </summary>
			Public Class USERDATAENIDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As USERDATAENIDBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).PKEYColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property [IDX] As Integer
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						[Set](CType(_container, USERDATAENIDBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property [ID] As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDColumn, value)
					End Set
				End Property

				Public Property IDFIC As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDFICColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
					End Set
				End Property

				Public Property IDQMODE As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
					End Set
				End Property

				Public Property IDINFOCONDPARAM As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property IDDB As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDDBColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
					End Set
				End Property

				Public Property [VALUE] As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' Value behind QERYRow.LastModifiedBy; the setter there keeps VALUE equal to it.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

		''' <summary>
		''' Same thirteen-column layout as USERDATAENIDBERTable, used as the store behind
		''' QERYRow.Author and Author_DESC.
		''' </summary>
		Public Class USERDATZUIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Copy built through the parameterless constructor, so it starts without a parent
			''' table.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New USERDATZUIDBERTable)
			End Function

			Protected Sub New()
				MyBase.New("USERDATZUIDBER")

				AddColumns()

				InitClass()
			End Sub

			''' <summary>
			''' Built by QERYTable.CreateChildTables before the relation QERY_USERDATZUIDBER is
			''' created on REFPKEY.
			''' </summary>
			Public Sub New(ByVal parentTable As QERYTable)
				MyBase.New("USERDATZUIDBER", parentTable)

				AddColumns()

				InitClass()
			End Sub

			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			''' <summary>
			''' Holds the parent PKEY; USERDATZUIDBER_Row finds its single child by this column.
			''' </summary>
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly IDColumn As ModelColumn(Of String) = New ModelColumn(Of String)("ID", Nothing)
			Public ReadOnly IDFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDFIC", Nothing)
			Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDQMODE", Nothing)
			Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			Public ReadOnly IDDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("IDDB", Nothing)
			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

			''' <summary>
			''' Registers the thirteen columns in declaration order.
			''' </summary>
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
			''' Key seeded from RowIdentifier, then replaced by a GUID string in
			''' QERYRow.USERDATZUIDBER_Row.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New USERDATZUIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(USERDATZUIDBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.tabkFIELD
				End Get
			End Property

			''' <summary>
			''' Typed row for USERDATZUIDBER; accessors cast _container to USERDATZUIDBERTable.
			''' </summary>
			Public Class USERDATZUIDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As USERDATZUIDBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).PKEYColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property [IDX] As Integer
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						[Set](CType(_container, USERDATZUIDBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property [ID] As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDColumn, value)
					End Set
				End Property

				Public Property IDFIC As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDFICColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
					End Set
				End Property

				Public Property IDQMODE As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
					End Set
				End Property

				Public Property IDINFOCONDPARAM As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property IDDB As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDDBColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
					End Set
				End Property

				Public Property [VALUE] As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' Value behind QERYRow.Author, which mirrors each change into VALUE as well.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

		''' <summary>
		''' Single-value child of QERYTable with eight columns (key, parent link, position and five
		''' VALUE variants); QERYView maps its five VALUE variants into the flat row.
		''' </summary>
		Public Class LISTBILDTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Clone copy comes from the parameterless constructor and has no parent table.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New LISTBILDTable)
			End Function

			Protected Sub New()
				MyBase.New("LISTBILD")

				AddColumns()

				InitClass()
			End Sub

			''' <summary>
			''' Built against the parent QERYTable before the relation QERY_LISTBILD is created.
			''' </summary>
			Public Sub New(ByVal parentTable As QERYTable)
				MyBase.New("LISTBILD", parentTable)

				AddColumns()

				InitClass()
			End Sub

			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			''' <summary>
			''' Parent link written by QERYRow.LISTBILD_Row and used as its lookup column.
			''' </summary>
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

			''' <summary>
			''' Registers the eight columns; unlike CONTEXTTable there are no VALUE1 or VALUE2
			''' columns.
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
			''' Key seeded from RowIdentifier and then overwritten with a GUID by
			''' QERYRow.LISTBILD_Row.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New LISTBILDRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(LISTBILDRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.tabkFIELD
				End Get
			End Property

			''' <summary>
			''' Typed row for LISTBILD; accessors cast _container to LISTBILDTable.
			''' </summary>
			Public Class LISTBILDRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As LISTBILDTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return [Get](CType(_container, LISTBILDTable).PKEYColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, LISTBILDTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](CType(_container, LISTBILDTable).REFPKEYColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, LISTBILDTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property [IDX] As Integer
					Get
						Return [Get](CType(_container, LISTBILDTable).IDXColumn)
					End Get
					Set(value As Integer)
						[Set](CType(_container, LISTBILDTable).IDXColumn, value)
					End Set
				End Property

				Public Property [VALUE] As String
					Get
						Return [Get](CType(_container, LISTBILDTable).VALUEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, LISTBILDTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](CType(_container, LISTBILDTable).VALUEFICColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, LISTBILDTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](CType(_container, LISTBILDTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, LISTBILDTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](CType(_container, LISTBILDTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, LISTBILDTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' Stored value behind QERYRow.LISTBILD and QERYView's LISTBILD_VALUEDB column.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return [Get](CType(_container, LISTBILDTable).VALUEDBColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, LISTBILDTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

		''' <summary>
		''' Single-value child with the same eight-column layout as LISTBILDTable, backing
		''' QERYRow.USERID and the USERID_ columns of QERYView.
		''' </summary>
		Public Class USERIDTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Copy built through the parameterless constructor, so it has no parent table.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New USERIDTable)
			End Function

			Protected Sub New()
				MyBase.New("USERID")

				AddColumns()

				InitClass()
			End Sub

			''' <summary>
			''' Built against the parent QERYTable before the relation QERY_USERID is created on
			''' REFPKEY.
			''' </summary>
			Public Sub New(ByVal parentTable As QERYTable)
				MyBase.New("USERID", parentTable)

				AddColumns()

				InitClass()
			End Sub

			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			''' <summary>
			''' Holds the parent PKEY; QERYRow.USERID_Row searches by this column.
			''' </summary>
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", Nothing)

			''' <summary>
			''' Registers the eight columns in declaration order.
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
			''' Key seeded from RowIdentifier; QERYRow.USERID_Row then replaces it with a GUID
			''' string.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New USERIDRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(USERIDRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.tabkFIELD
				End Get
			End Property

			''' <summary>
			''' Typed row for USERID; accessors cast _container to USERIDTable.
			''' </summary>
			Public Class USERIDRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As USERIDTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return [Get](CType(_container, USERIDTable).PKEYColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERIDTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](CType(_container, USERIDTable).REFPKEYColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERIDTable).REFPKEYColumn, value)
					End Set
				End Property

				Public Property [IDX] As Integer
					Get
						Return [Get](CType(_container, USERIDTable).IDXColumn)
					End Get
					Set(value As Integer)
						[Set](CType(_container, USERIDTable).IDXColumn, value)
					End Set
				End Property

				Public Property [VALUE] As String
					Get
						Return [Get](CType(_container, USERIDTable).VALUEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERIDTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](CType(_container, USERIDTable).VALUEFICColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERIDTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](CType(_container, USERIDTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERIDTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](CType(_container, USERIDTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERIDTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' Stored value behind QERYRow.USERID; QERYView exposes it as USERID_VALUEDB under
				''' display name USERID.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return [Get](CType(_container, USERIDTable).VALUEDBColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERIDTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

		Partial Public Class QERYRowView
			Inherits ModelRowView

			''' <summary>
			''' QERYRowView reads and writes through the view columns that QERYView.CreateColumns
			''' maps onto QERYTable, CONTEXTTable, LISTBILDTable and USERIDTable, casting _container
			''' to QERYView. This property is mapped onto ALLOWLISTDEF of the main table.
			''' </summary>
			<Global.System.ComponentModel.DisplayName("AllowListDefinition")>
			Public Property AllowListDefinition() As Integer
				Get
					Return [Get](CType(Me._container, QERYView).AllowListDefinitionColumn)
				End Get
				Set(value As Integer)
					[Set](CType(Me._container, QERYView).AllowListDefinitionColumn, value)
				End Set
			End Property

			''' <summary>
			''' Properties prefixed QERY_ map one to one onto the main table's column of the same
			''' suffix.
			''' </summary>
			<Global.System.ComponentModel.DisplayName("BEZEICHNUNG")>
			Public Property QERY_BEZEICHNUNG() As String
				Get
					Return [Get](CType(Me._container, QERYView).QERY_BEZEICHNUNGColumn)
				End Get
				Set(value As String)
					[Set](CType(Me._container, QERYView).QERY_BEZEICHNUNGColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayName("BROWSABLE")>
			Public Property QERY_BROWSABLE() As Integer
				Get
					Return [Get](CType(Me._container, QERYView).QERY_BROWSABLEColumn)
				End Get
				Set(value As Integer)
					[Set](CType(Me._container, QERYView).QERY_BROWSABLEColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayName("COPYMODE")>
			Public Property QERY_COPYMODE() As Integer
				Get
					Return [Get](CType(Me._container, QERYView).QERY_COPYMODEColumn)
				End Get
				Set(value As Integer)
					[Set](CType(Me._container, QERYView).QERY_COPYMODEColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayName("DOMAINRESTRICTION")>
			Public Property QERY_DOMAINRESTRICTION() As Integer
				Get
					Return [Get](CType(Me._container, QERYView).QERY_DOMAINRESTRICTIONColumn)
				End Get
				Set(value As Integer)
					[Set](CType(Me._container, QERYView).QERY_DOMAINRESTRICTIONColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayName("GETALLPOSSROWS")>
			Public Property QERY_GETALLPOSSROWS() As Integer
				Get
					Return [Get](CType(Me._container, QERYView).QERY_GETALLPOSSROWSColumn)
				End Get
				Set(value As Integer)
					[Set](CType(Me._container, QERYView).QERY_GETALLPOSSROWSColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayName("HIDEFILTLISTSELECTION")>
			Public Property QERY_HIDEFILTLISTSELECTION() As Integer
				Get
					Return [Get](CType(Me._container, QERYView).QERY_HIDEFILTLISTSELECTIONColumn)
				End Get
				Set(value As Integer)
					[Set](CType(Me._container, QERYView).QERY_HIDEFILTLISTSELECTIONColumn, value)
				End Set
			End Property

			''' <summary>
			''' Mapped onto the main table's key column, the value every child's REFPKEY refers to.
			''' </summary>
			<Global.System.ComponentModel.DisplayName("PKEY")>
			Public Property QERY_PKEY() As String
				Get
					Return [Get](CType(Me._container, QERYView).QERY_PKEYColumn)
				End Get
				Set(value As String)
					[Set](CType(Me._container, QERYView).QERY_PKEYColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayName("PRECONDITION")>
			Public Property QERY_PRECONDITION() As String
				Get
					Return [Get](CType(Me._container, QERYView).QERY_PRECONDITIONColumn)
				End Get
				Set(value As String)
					[Set](CType(Me._container, QERYView).QERY_PRECONDITIONColumn, value)
				End Set
			End Property

			''' <summary>
			''' Backed by PREDEFINEDVALUES through an XmlNodeStringConverter built with the name
			''' "FixBoolOp"; BoolOp uses the same source column with the name "BoolOp", so both
			''' properties depend on one stored string.
			''' </summary>
			<Global.System.ComponentModel.DisplayName("FixBoolOp")>
			Public Property FixBoolOp() As String
				Get
					Return [Get](CType(Me._container, QERYView).FixBoolOpColumn)
				End Get
				Set(value As String)
					[Set](CType(Me._container, QERYView).FixBoolOpColumn, value)
				End Set
			End Property

			''' <summary>
			''' Shares the PREDEFINEDVALUES source column with FixBoolOp and differs only in the
			''' name given to its converter.
			''' </summary>
			<Global.System.ComponentModel.DisplayName("BoolOp")>
			Public Property BoolOp() As String
				Get
					Return [Get](CType(Me._container, QERYView).BoolOpColumn)
				End Get
				Set(value As String)
					[Set](CType(Me._container, QERYView).BoolOpColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayName("QMODE")>
			Public Property QERY_QMODE() As String
				Get
					Return [Get](CType(Me._container, QERYView).QERY_QMODEColumn)
				End Get
				Set(value As String)
					[Set](CType(Me._container, QERYView).QERY_QMODEColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayName("USAGECNST")>
			Public Property QERY_USAGECNST() As Integer
				Get
					Return [Get](CType(Me._container, QERYView).QERY_USAGECNSTColumn)
				End Get
				Set(value As Integer)
					[Set](CType(Me._container, QERYView).QERY_USAGECNSTColumn, value)
				End Set
			End Property

			''' <summary>
			''' Mapped onto VALUE of the CONTEXT child but displayed as CONTEXT_DESC, matching
			''' QERYRow.CONTEXT_DESC, which also reads VALUE.
			''' </summary>
			<Global.System.ComponentModel.DisplayName("CONTEXT_DESC")>
			Public Property CONTEXT_VALUE() As String
				Get
					Return [Get](CType(Me._container, QERYView).CONTEXT_VALUEColumn)
				End Get
				Set(value As String)
					[Set](CType(Me._container, QERYView).CONTEXT_VALUEColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUE1 and VALUE2 are the CONTEXT columns that QERYRow.CONTEXT clears when VALUEDB
			''' changes through that setter.
			''' </summary>
			<Global.System.ComponentModel.DisplayName("CONTEXT_VALUE1")>
			Public Property CONTEXT_VALUE1() As String
				Get
					Return [Get](CType(Me._container, QERYView).CONTEXT_VALUE1Column)
				End Get
				Set(value As String)
					[Set](CType(Me._container, QERYView).CONTEXT_VALUE1Column, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayName("CONTEXT_VALUE2")>
			Public Property CONTEXT_VALUE2() As String
				Get
					Return [Get](CType(Me._container, QERYView).CONTEXT_VALUE2Column)
				End Get
				Set(value As String)
					[Set](CType(Me._container, QERYView).CONTEXT_VALUE2Column, value)
				End Set
			End Property

			''' <summary>
			''' Mapped onto VALUEDB of CONTEXT and displayed as CONTEXT; it goes through the view
			''' column, not through QERYRow.CONTEXT, whose setter is where VALUE is mirrored and
			''' VALUE1 and VALUE2 are cleared.
			''' </summary>
			<Global.System.ComponentModel.DisplayName("CONTEXT")>
			Public Property CONTEXT_VALUEDB() As String
				Get
					Return [Get](CType(Me._container, QERYView).CONTEXT_VALUEDBColumn)
				End Get
				Set(value As String)
					[Set](CType(Me._container, QERYView).CONTEXT_VALUEDBColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayName("CONTEXT_VALUEFIC")>
			Public Property CONTEXT_VALUEFIC() As String
				Get
					Return [Get](CType(Me._container, QERYView).CONTEXT_VALUEFICColumn)
				End Get
				Set(value As String)
					[Set](CType(Me._container, QERYView).CONTEXT_VALUEFICColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayName("CONTEXT_VALUEINFOCONDPARAM")>
			Public Property CONTEXT_VALUEINFOCONDPARAM() As String
				Get
					Return [Get](CType(Me._container, QERYView).CONTEXT_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](CType(Me._container, QERYView).CONTEXT_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayName("CONTEXT_VALUEQMODE")>
			Public Property CONTEXT_VALUEQMODE() As String
				Get
					Return [Get](CType(Me._container, QERYView).CONTEXT_VALUEQMODEColumn)
				End Get
				Set(value As String)
					[Set](CType(Me._container, QERYView).CONTEXT_VALUEQMODEColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUE of the LISTBILD child, displayed as LISTBILD_DESC in line with
			''' QERYRow.LISTBILD_DESC.
			''' </summary>
			<Global.System.ComponentModel.DisplayName("LISTBILD_DESC")>
			Public Property LISTBILD_VALUE() As String
				Get
					Return [Get](CType(Me._container, QERYView).LISTBILD_VALUEColumn)
				End Get
				Set(value As String)
					[Set](CType(Me._container, QERYView).LISTBILD_VALUEColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUEDB of LISTBILD, displayed as LISTBILD; writing here does not pass through the
			''' QERYRow.LISTBILD setter that mirrors the value into VALUE.
			''' </summary>
			<Global.System.ComponentModel.DisplayName("LISTBILD")>
			Public Property LISTBILD_VALUEDB() As String
				Get
					Return [Get](CType(Me._container, QERYView).LISTBILD_VALUEDBColumn)
				End Get
				Set(value As String)
					[Set](CType(Me._container, QERYView).LISTBILD_VALUEDBColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayName("LISTBILD_VALUEFIC")>
			Public Property LISTBILD_VALUEFIC() As String
				Get
					Return [Get](CType(Me._container, QERYView).LISTBILD_VALUEFICColumn)
				End Get
				Set(value As String)
					[Set](CType(Me._container, QERYView).LISTBILD_VALUEFICColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayName("LISTBILD_VALUEINFOCONDPARAM")>
			Public Property LISTBILD_VALUEINFOCONDPARAM() As String
				Get
					Return [Get](CType(Me._container, QERYView).LISTBILD_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](CType(Me._container, QERYView).LISTBILD_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayName("LISTBILD_VALUEQMODE")>
			Public Property LISTBILD_VALUEQMODE() As String
				Get
					Return [Get](CType(Me._container, QERYView).LISTBILD_VALUEQMODEColumn)
				End Get
				Set(value As String)
					[Set](CType(Me._container, QERYView).LISTBILD_VALUEQMODEColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUE of the USERID child, displayed as USERID_DESC in line with
			''' QERYRow.USERID_DESC.
			''' </summary>
			<Global.System.ComponentModel.DisplayName("USERID_DESC")>
			Public Property USERID_VALUE() As String
				Get
					Return [Get](CType(Me._container, QERYView).USERID_VALUEColumn)
				End Get
				Set(value As String)
					[Set](CType(Me._container, QERYView).USERID_VALUEColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUEDB of USERID, displayed as USERID; it is the stored value behind
			''' QERYRow.USERID.
			''' </summary>
			<Global.System.ComponentModel.DisplayName("USERID")>
			Public Property USERID_VALUEDB() As String
				Get
					Return [Get](CType(Me._container, QERYView).USERID_VALUEDBColumn)
				End Get
				Set(value As String)
					[Set](CType(Me._container, QERYView).USERID_VALUEDBColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayName("USERID_VALUEFIC")>
			Public Property USERID_VALUEFIC() As String
				Get
					Return [Get](CType(Me._container, QERYView).USERID_VALUEFICColumn)
				End Get
				Set(value As String)
					[Set](CType(Me._container, QERYView).USERID_VALUEFICColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayName("USERID_VALUEINFOCONDPARAM")>
			Public Property USERID_VALUEINFOCONDPARAM() As String
				Get
					Return [Get](CType(Me._container, QERYView).USERID_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](CType(Me._container, QERYView).USERID_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			<Global.System.ComponentModel.DisplayName("USERID_VALUEQMODE")>
			Public Property USERID_VALUEQMODE() As String
				Get
					Return [Get](CType(Me._container, QERYView).USERID_VALUEQMODEColumn)
				End Get
				Set(value As String)
					[Set](CType(Me._container, QERYView).USERID_VALUEQMODEColumn, value)
				End Set
			End Property

		End Class

		''' <summary>
		''' Backing fields for the view columns; they are assigned only in CreateColumns and stay
		''' Nothing until it has run.
		''' </summary>
		Protected _AllowListDefinitionColumn As ModelColumn(Of Integer, Integer)
		Protected _QERY_BEZEICHNUNGColumn As ModelColumn(Of String, String)
		Protected _QERY_BROWSABLEColumn As ModelColumn(Of Integer, Integer)
		Protected _QERY_COPYMODEColumn As ModelColumn(Of Integer, Integer)
		Protected _QERY_DOMAINRESTRICTIONColumn As ModelColumn(Of Integer, Integer)
		Protected _QERY_GETALLPOSSROWSColumn As ModelColumn(Of Integer, Integer)
		Protected _QERY_HIDEFILTLISTSELECTIONColumn As ModelColumn(Of Integer, Integer)
		Protected _QERY_PKEYColumn As ModelColumn(Of String, String)
		Protected _QERY_PRECONDITIONColumn As ModelColumn(Of String, String)
		Protected _FixBoolOpColumn As ModelColumn(Of String, String)
		Protected _BoolOpColumn As ModelColumn(Of String, String)
		Protected _QERY_QMODEColumn As ModelColumn(Of String, String)
		Protected _QERY_USAGECNSTColumn As ModelColumn(Of Integer, Integer)
		Protected _CONTEXT_VALUEColumn As ModelColumn(Of String, String)
		Protected _CONTEXT_VALUE1Column As ModelColumn(Of String, String)
		Protected _CONTEXT_VALUE2Column As ModelColumn(Of String, String)
		Protected _CONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _CONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _CONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _CONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _LISTBILD_VALUEColumn As ModelColumn(Of String, String)
		Protected _LISTBILD_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _LISTBILD_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _LISTBILD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _LISTBILD_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _USERID_VALUEColumn As ModelColumn(Of String, String)
		Protected _USERID_VALUEDBColumn As ModelColumn(Of String, String)
		Protected _USERID_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _USERID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _USERID_VALUEQMODEColumn As ModelColumn(Of String, String)

		''' <summary>
		''' Builds the full QERYTable, including its child tables and relations, and then chains to
		''' the table constructor.
		''' </summary>
		Public Sub New(ByVal document As QERYDocument)
			Me.New(New QERYTable(document))
		End Sub

		''' <summary>
		''' Wraps an existing QERYTable under the view name "QERY"; the table should already have
		''' its child tables, since CreateColumns fetches CONTEXT, LISTBILD and USERID by name.
		''' </summary>
		Public Sub New(ByVal mt As QERYTable)
			MyBase.New("QERY", mt)
		End Sub

		''' <summary>
		''' Both parent-row constructors pass the same view name "QERY" together with the given
		''' parent row and relation.
		''' </summary>
		Public Sub New(ByVal parentRow As QERYRowView, ByVal relation As ModelRelation)
			MyBase.New("QERY", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As QERYTable.QERYRow, ByVal relation As ModelRelation)
			MyBase.New("QERY", parentRow, relation)
		End Sub

		''' <summary>
		''' Fetches the main table and three of its children from _tables by name, then registers
		''' one view column per mapped field; the view column order follows the order of these
		''' Columns.Add calls. USERDATAENIDBER, USERDATZUIDBER, QERYST01 and QERYST02 get no view
		''' columns here.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			Dim tblQERY As QERYTable = CType(_tables.Value("QERY"), QERYTable)
			Dim tblCONTEXT As CONTEXTTable = CType(_tables.Value("CONTEXT"), CONTEXTTable)
			Dim tblLISTBILD As LISTBILDTable = CType(_tables.Value("LISTBILD"), LISTBILDTable)
			Dim tblUSERID As USERIDTable = CType(_tables.Value("USERID"), USERIDTable)

			' Arguments are view column name, source column, converter and a last value that
			' mirrors the source column's default: 0 for Integer columns and Nothing for String
			' ones.
			_AllowListDefinitionColumn = New ModelColumn(Of Integer, Integer)("AllowListDefinition", tblQERY.ALLOWLISTDEFColumn, Nothing, 0)
			Columns.Add(_AllowListDefinitionColumn)
			_QERY_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("QERY_BEZEICHNUNG", tblQERY.BEZEICHNUNGColumn, Nothing, Nothing)
			Columns.Add(_QERY_BEZEICHNUNGColumn)
			_QERY_BROWSABLEColumn = New ModelColumn(Of Integer, Integer)("QERY_BROWSABLE", tblQERY.BROWSABLEColumn, Nothing, 0)
			Columns.Add(_QERY_BROWSABLEColumn)
			_QERY_COPYMODEColumn = New ModelColumn(Of Integer, Integer)("QERY_COPYMODE", tblQERY.COPYMODEColumn, Nothing, 0)
			Columns.Add(_QERY_COPYMODEColumn)
			_QERY_DOMAINRESTRICTIONColumn = New ModelColumn(Of Integer, Integer)("QERY_DOMAINRESTRICTION", tblQERY.DOMAINRESTRICTIONColumn, Nothing, 0)
			Columns.Add(_QERY_DOMAINRESTRICTIONColumn)
			_QERY_GETALLPOSSROWSColumn = New ModelColumn(Of Integer, Integer)("QERY_GETALLPOSSROWS", tblQERY.GETALLPOSSROWSColumn, Nothing, 0)
			Columns.Add(_QERY_GETALLPOSSROWSColumn)
			_QERY_HIDEFILTLISTSELECTIONColumn = New ModelColumn(Of Integer, Integer)("QERY_HIDEFILTLISTSELECTION", tblQERY.HIDEFILTLISTSELECTIONColumn, Nothing, 0)
			Columns.Add(_QERY_HIDEFILTLISTSELECTIONColumn)
			' Exposes the main key under QERY_PKEY; the key columns of the child tables are not
			' mapped.
			_QERY_PKEYColumn = New ModelColumn(Of String, String)("QERY_PKEY", tblQERY.PKEYColumn, Nothing, Nothing)
			Columns.Add(_QERY_PKEYColumn)
			_QERY_PRECONDITIONColumn = New ModelColumn(Of String, String)("QERY_PRECONDITION", tblQERY.PRECONDITIONColumn, Nothing, Nothing)
			Columns.Add(_QERY_PRECONDITIONColumn)
			' Only view columns built with a converter; both read PREDEFINEDVALUES, one with the
			' converter name "FixBoolOp" and one with "BoolOp".
			_FixBoolOpColumn = New ModelColumn(Of String, String)("FixBoolOp", tblQERY.PREDEFINEDVALUESColumn, New XmlNodeStringConverter("FixBoolOp"), Nothing)
			Columns.Add(_FixBoolOpColumn)
			_BoolOpColumn = New ModelColumn(Of String, String)("BoolOp", tblQERY.PREDEFINEDVALUESColumn, New XmlNodeStringConverter("BoolOp"), Nothing)
			Columns.Add(_BoolOpColumn)
			_QERY_QMODEColumn = New ModelColumn(Of String, String)("QERY_QMODE", tblQERY.QMODEColumn, Nothing, Nothing)
			Columns.Add(_QERY_QMODEColumn)
			_QERY_USAGECNSTColumn = New ModelColumn(Of Integer, Integer)("QERY_USAGECNST", tblQERY.USAGECNSTColumn, Nothing, 0)
			Columns.Add(_QERY_USAGECNSTColumn)
			' CONTEXT contributes seven columns, its five VALUE variants plus VALUE1 and VALUE2;
			' PKEY, REFPKEY and IDX stay unmapped.
			_CONTEXT_VALUEColumn = New ModelColumn(Of String, String)("CONTEXT_VALUE", tblCONTEXT.VALUEColumn, Nothing, Nothing)
			Columns.Add(_CONTEXT_VALUEColumn)
			_CONTEXT_VALUE1Column = New ModelColumn(Of String, String)("CONTEXT_VALUE1", tblCONTEXT.VALUE1Column, Nothing, Nothing)
			Columns.Add(_CONTEXT_VALUE1Column)
			_CONTEXT_VALUE2Column = New ModelColumn(Of String, String)("CONTEXT_VALUE2", tblCONTEXT.VALUE2Column, Nothing, Nothing)
			Columns.Add(_CONTEXT_VALUE2Column)
			_CONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEDB", tblCONTEXT.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_CONTEXT_VALUEDBColumn)
			_CONTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEFIC", tblCONTEXT.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_CONTEXT_VALUEFICColumn)
			_CONTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEINFOCONDPARAM", tblCONTEXT.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_CONTEXT_VALUEINFOCONDPARAMColumn)
			_CONTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEQMODE", tblCONTEXT.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_CONTEXT_VALUEQMODEColumn)
			' LISTBILD contributes its five VALUE variants, without key, parent link or position.
			_LISTBILD_VALUEColumn = New ModelColumn(Of String, String)("LISTBILD_VALUE", tblLISTBILD.VALUEColumn, Nothing, Nothing)
			Columns.Add(_LISTBILD_VALUEColumn)
			_LISTBILD_VALUEDBColumn = New ModelColumn(Of String, String)("LISTBILD_VALUEDB", tblLISTBILD.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_LISTBILD_VALUEDBColumn)
			_LISTBILD_VALUEFICColumn = New ModelColumn(Of String, String)("LISTBILD_VALUEFIC", tblLISTBILD.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_LISTBILD_VALUEFICColumn)
			_LISTBILD_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LISTBILD_VALUEINFOCONDPARAM", tblLISTBILD.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_LISTBILD_VALUEINFOCONDPARAMColumn)
			_LISTBILD_VALUEQMODEColumn = New ModelColumn(Of String, String)("LISTBILD_VALUEQMODE", tblLISTBILD.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_LISTBILD_VALUEQMODEColumn)
			' USERID contributes the same five VALUE variants as LISTBILD.
			_USERID_VALUEColumn = New ModelColumn(Of String, String)("USERID_VALUE", tblUSERID.VALUEColumn, Nothing, Nothing)
			Columns.Add(_USERID_VALUEColumn)
			_USERID_VALUEDBColumn = New ModelColumn(Of String, String)("USERID_VALUEDB", tblUSERID.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_USERID_VALUEDBColumn)
			_USERID_VALUEFICColumn = New ModelColumn(Of String, String)("USERID_VALUEFIC", tblUSERID.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_USERID_VALUEFICColumn)
			_USERID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("USERID_VALUEINFOCONDPARAM", tblUSERID.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_USERID_VALUEINFOCONDPARAMColumn)
			_USERID_VALUEQMODEColumn = New ModelColumn(Of String, String)("USERID_VALUEQMODE", tblUSERID.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_USERID_VALUEQMODEColumn)
		End Sub

		''' <summary>
		''' The public column properties return the fields set in CreateColumns and are Nothing if
		''' read before it has run; QERYRowView reads every one of them through _container.
		''' </summary>
		Public ReadOnly Property AllowListDefinitionColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _AllowListDefinitionColumn
			End Get
		End Property

		Public ReadOnly Property QERY_BEZEICHNUNGColumn As ModelColumn(Of String, String)
			Get
				Return _QERY_BEZEICHNUNGColumn
			End Get
		End Property

		Public ReadOnly Property QERY_BROWSABLEColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _QERY_BROWSABLEColumn
			End Get
		End Property

		Public ReadOnly Property QERY_COPYMODEColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _QERY_COPYMODEColumn
			End Get
		End Property

		Public ReadOnly Property QERY_DOMAINRESTRICTIONColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _QERY_DOMAINRESTRICTIONColumn
			End Get
		End Property

		Public ReadOnly Property QERY_GETALLPOSSROWSColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _QERY_GETALLPOSSROWSColumn
			End Get
		End Property

		Public ReadOnly Property QERY_HIDEFILTLISTSELECTIONColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _QERY_HIDEFILTLISTSELECTIONColumn
			End Get
		End Property

		Public ReadOnly Property QERY_PKEYColumn As ModelColumn(Of String, String)
			Get
				Return _QERY_PKEYColumn
			End Get
		End Property

		Public ReadOnly Property QERY_PRECONDITIONColumn As ModelColumn(Of String, String)
			Get
				Return _QERY_PRECONDITIONColumn
			End Get
		End Property

		''' <summary>
		''' Returns the PREDEFINEDVALUES-backed column built with the converter name "FixBoolOp".
		''' </summary>
		Public ReadOnly Property FixBoolOpColumn As ModelColumn(Of String, String)
			Get
				Return _FixBoolOpColumn
			End Get
		End Property

		''' <summary>
		''' Returns the PREDEFINEDVALUES-backed column built with the converter name "BoolOp".
		''' </summary>
		Public ReadOnly Property BoolOpColumn As ModelColumn(Of String, String)
			Get
				Return _BoolOpColumn
			End Get
		End Property

		Public ReadOnly Property QERY_QMODEColumn As ModelColumn(Of String, String)
			Get
				Return _QERY_QMODEColumn
			End Get
		End Property

		Public ReadOnly Property QERY_USAGECNSTColumn As ModelColumn(Of Integer, Integer)
			Get
				Return _QERY_USAGECNSTColumn
			End Get
		End Property

		Public ReadOnly Property CONTEXT_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _CONTEXT_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property CONTEXT_VALUE1Column As ModelColumn(Of String, String)
			Get
				Return _CONTEXT_VALUE1Column
			End Get
		End Property

		Public ReadOnly Property CONTEXT_VALUE2Column As ModelColumn(Of String, String)
			Get
				Return _CONTEXT_VALUE2Column
			End Get
		End Property

		Public ReadOnly Property CONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _CONTEXT_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property CONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _CONTEXT_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property CONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _CONTEXT_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property CONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _CONTEXT_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property LISTBILD_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _LISTBILD_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property LISTBILD_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _LISTBILD_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property LISTBILD_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _LISTBILD_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property LISTBILD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _LISTBILD_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property LISTBILD_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _LISTBILD_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property USERID_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _USERID_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property USERID_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _USERID_VALUEDBColumn
			End Get
		End Property

		Public ReadOnly Property USERID_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _USERID_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property USERID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _USERID_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property USERID_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _USERID_VALUEQMODEColumn
			End Get
		End Property

		''' <summary>
		''' Wraps the inner row in a QERYRowView bound to this view; CType throws
		''' InvalidCastException when innerRow is a row of another type, so only QERYTable rows can
		''' back this view.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New QERYRowView(Me, CType(innerRow, QERYTable.QERYRow))
		End Function

		''' <summary>
		''' Matches the type created by NewRow, so callers that inspect RowType see QERYRowView
		''' rather than QERYRow.
		''' </summary>
		Public Overloads Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(QERYRowView)
			End Get
		End Property

	End Class

End Namespace
