Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.PW.AKTEFHG
Partial Public Class BV_HISTIDBERView
	Inherits ObroFen.Data.Specialized.ModelView

	''' <summary>
	''' Wrapper table named "BV_HISTIDBER" with its own columns IDX, PKEY and REFPKEY; the history
	''' texts themselves are stored in four child tables. The public constructor places it under a
	''' P5AKTE table and builds the children and relations, while the protected one builds a bare
	''' table for Clone. Its rows reach the child rows through find-or-create properties keyed by
	''' PKEY.
	''' </summary>
	Public Class BV_HISTIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Integer column "IDX", built with 0 as second argument in both constructors. It is
		''' ReadOnly, so only a constructor assigns it, and the IDX property on BV_HISTIDBERRow
		''' reads and writes through this field rather than by column name.
		''' </summary>
		Public ReadOnly IDXColumn As ModelColumn(Of Integer)

		''' <summary>
		''' Marked IsPKey, so the PrimaryKeyColumn write in InitRow lands here for each new row. The
		''' four relations start from this column, and each child lookup on BV_HISTIDBERRow searches
		''' the children's REFPKEY index for the value held here.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String)

		''' <summary>
		''' The wrapper's own REFPKEY column. The four relations in the public constructor start
		''' from PKEY, not from this one, and none of the child lookups searches it.
		''' </summary>
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

		''' <summary>
		''' Clone calls this. It creates no child tables and no relations, only the three own
		''' columns.
		''' </summary>
		Protected Sub New()
			' Passes only the table name, with no parent table, so a table built here is not
			' placed under a P5AKTE table.
			MyBase.New("BV_HISTIDBER")
			' Same column setup as the public constructor. A change to a column's name or flags
			' has to be made in both constructors, or a clone will have a different layout from
			' the table it was cloned from.
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			PKEYColumn = New ModelColumn(Of String)("PKEY") With {
				.IsPKey = True
			}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
			' The three column fields are assigned just above. AddColumns adds whatever those
			' fields hold when it runs, so it has to come after the assignments.
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Builds the full wrapper: its own columns, the four child tables, and one relation from
		''' PKEY to each child's REFPKEY.
		''' </summary>
		Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
			' Unlike the protected constructor, this one hands the parent table to the base
			' constructor, so the wrapper is created as a child of the given P5AKTE table.
			MyBase.New("BV_HISTIDBER", parentTable)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			PKEYColumn = New ModelColumn(Of String)("PKEY") With {
				.IsPKey = True
			}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
			' Own columns are added before the children exist, so Columns.Column("PKEY") in the
			' relation calls below finds PKEY in this table.
			AddColumns()
			' The relations below name the child tables, so the child tables must exist before any
			' CreateRelation call.
			CreateChildTables()
			' Each relation goes from this table's PKEY to the REFPKEY column of one child, which
			' Column finds by table name and column name. The relation name is the wrapper name,
			' an underscore and the child name. A child table renamed in its constructor must also
			' be renamed here, in the row lookups and in CreateColumns.
			CreateRelation("BV_HISTIDBER_HISTIDBER", Columns.Column("PKEY"), Column("HISTIDBER", "REFPKEY"), True)
			' Same pattern for HISTDTBER. The four calls differ only in the child table name and
			' the relation name.
			CreateRelation("BV_HISTIDBER_HISTDTBER", Columns.Column("PKEY"), Column("HISTDTBER", "REFPKEY"), True)
			CreateRelation("BV_HISTIDBER_HISTUSIDBER", Columns.Column("PKEY"), Column("HISTUSIDBER", "REFPKEY"), True)
			CreateRelation("BV_HISTIDBER_HISTINFOBER", Columns.Column("PKEY"), Column("HISTINFOBER", "REFPKEY"), True)
			' InitClass runs after the relations here. In the protected constructor it runs right
			' after AddColumns, because that constructor builds no relations.
			InitClass()
		End Sub

		''' <summary>
		''' The result is typed as the base ModelTable, so callers that need BV_HISTIDBERTable
		''' members must cast it.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' The copy starts without rows. It is built through the parameterless constructor, so
			' it has no child tables or relations. Only expressions and extended properties are
			' carried over.
			Dim tableCopy As ObroFen.Data.ModelTable = New BV_HISTIDBERTable()
			Expressions.CopyTo(tableCopy.Expressions)
			' The copy's ExtendedProperties is reached through a cast to ModelRowContainer, while
			' the source table uses its own ExtendedProperties directly.
			ExtendedProperties.CopyTo(DirectCast(tableCopy, ModelRowContainer).ExtendedProperties)
			Return tableCopy
		End Function

		''' <summary>
		''' Adds IDX, PKEY and REFPKEY in that order, so IDX comes first in this table's Columns
		''' collection. Both constructors rely on it adding exactly these three fields.
		''' </summary>
		Protected Sub AddColumns()
			Columns.Add(IDXColumn)
			Columns.Add(PKEYColumn)
			Columns.Add(REFPKEYColumn)
		End Sub

		''' <summary>
		''' Each child table is constructed with Me as its parent and is not kept in a field. The
		''' relations in New refer to them by table name only.
		''' </summary>
		Protected Overridable Sub CreateChildTables()
			' Each New call passes Me, and each child constructor passes its own fixed name and
			' this table to its base constructor. That is what lets Column("HISTIDBER", "REFPKEY")
			' in New and GetSafeChildTableProperties("HISTIDBER") in the row properties resolve.
			' The method is Overridable, but the relations in New expect all four names to exist
			' once it returns.
			Dim idTable As New HISTIDBERTable(Me)
			Dim dtTable As New HISTDTBERTable(Me)
			Dim usIdTable As New HISTUSIDBERTable(Me)
			Dim infoTable As New HISTINFOBERTable(Me)
		End Sub

		''' <summary>
		''' Picks a view constructor from the runtime type of parentRow. A Nothing parent gives a
		''' view over this whole table. Any row type not listed falls through to the base
		''' implementation.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
			' With no parent row, the single-argument constructor is used and parentRelation is
			' not passed on.
			If parentRow Is Nothing Then
				Return New BV_HISTIDBERView(Me)
			End If
			' The TypeOf checks run in order and the first match wins. Two cases are P5AKTE row
			' types and two are this wrapper's own row types, and each goes to the constructor
			' overload for that exact type, with parentRelation passed on unchanged.
			If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
				Return New BV_HISTIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
			End If
			' A P5AKTE table row, as opposed to the row view above, goes to the overload taking
			' P5AKTETable.P5AKTERow.
			If TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
				Return New BV_HISTIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
			End If
			' A parent that is itself a row view of this wrapper is handled here, again with
			' parentRelation passed on unchanged.
			If TypeOf parentRow Is BV_HISTIDBERRowView Then
				Return New BV_HISTIDBERView(DirectCast(parentRow, BV_HISTIDBERRowView), parentRelation)
			End If
			' Same for a plain wrapper table row.
			If TypeOf parentRow Is BV_HISTIDBERTable.BV_HISTIDBERRow Then
				Return New BV_HISTIDBERView(DirectCast(parentRow, BV_HISTIDBERTable.BV_HISTIDBERRow), parentRelation)
			End If
			' Any other row type, for example a row of one of the four child tables, is left to
			' the base class.
			Return MyBase.CreateView(parentRelation, parentRow)
		End Function

		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Every new row gets its RowIdentifier as primary key, so it has a key before any
			' caller sets PKEY.
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			' The same row instance is returned, so the result of NewRow is the object InitRow
			' changed.
			Return result
		End Function

		''' <summary>
		''' InitRow gives the new row a key, but nothing adds it to the table. A caller has to add
		''' it, as the child lookups do with AddRow after their own NewRow call.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New BV_HISTIDBERRow(Me))
		End Function

		''' <summary>
		''' Reports BV_HISTIDBERRow, the type NewRow builds, so RowType and NewRow agree.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(BV_HISTIDBERRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				' The wrapper reports Wrapper, while the four child tables that carry the values
				' report Values.
				Return PatConstants.enumTableKind.Wrapper
			End Get
		End Property

		''' <summary>
		''' One row per history entry. Its four values live in the four child tables, each linked by
		''' REFPKEY to this row's PKEY.
		''' </summary>
		Public Class BV_HISTIDBERRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' The table is handed to the base row. Each property below then reaches its column by
			''' casting _container to BV_HISTIDBERTable and using that table's column fields.
			''' </summary>
			Public Sub New(ByVal table As BV_HISTIDBERTable)
				MyBase.New(table)
			End Sub

			Public Property IDX As Integer
				Get
					' DirectCast ties this row to a BV_HISTIDBERTable container. Inside any other
					' container it throws InvalidCastException.
					Return [Get](Of Integer)(DirectCast(DirectCast(_container, BV_HISTIDBERTable).IDXColumn, ModelColumn(Of Integer)))
				End Get
				Set(value As Integer)
					' The setter uses the same column field as the getter, so reads and writes of
					' IDX go to one column.
					[Set](Of Integer)(DirectCast(DirectCast(_container, BV_HISTIDBERTable).IDXColumn, ModelColumn(Of Integer)), value)
				End Set
			End Property

			''' <summary>
			''' This value ties the row to its detail rows. If PKEY changes after a detail row
			''' exists, for example from "A" to "B", the next HISTIDBER_Row read searches REFPKEY
			''' "B", finds nothing and adds a second detail row, while the old one keeps REFPKEY
			''' "A".
			''' </summary>
			Public Property PKEY As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERTable).PKEYColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					' Writing here replaces the key that InitRow set from RowIdentifier. Detail
					' rows already linked to the old value are not updated by this setter.
					[Set](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERTable).PKEYColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The wrapper row's own REFPKEY, read and written like the other columns. No property
			''' on this row derives a value from it.
			''' </summary>
			Public Property REFPKEY As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERTable).REFPKEYColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERTable).REFPKEYColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			Public ReadOnly Property HISTIDBER_Row As HISTIDBERTable.HISTIDBERRow
				Get
					' Looks up the detail row whose REFPKEY equals this row's PKEY. Reading this
					' property can change data: when no such row exists, one is created and added
					' to the child table.
					Dim sm As HISTIDBERTable = DirectCast(GetSafeChildTableProperties("HISTIDBER"), HISTIDBERTable)
					' The lookup goes through the index on REFPKEY. A detail row is only found
					' again if its REFPKEY was filled in before it was added.
					Dim rowsList As ObroFen.Data.Collections.ModelRowCollection = sm.IndexContainer.GetIndex(New ModelColumn() {sm.REFPKEYColumn}).Rows(New Object(0) {PKEY})
					' If several detail rows share one REFPKEY, only the first one the index
					' returns is ever used.
					If rowsList.Count <> 0 Then Return DirectCast(rowsList(0), HISTIDBERTable.HISTIDBERRow)
					' NewRow is declared as ModelRowBase. The cast holds because the
					' HISTIDBERTable override of NewRow builds a HISTIDBERRow.
					Dim lR As HISTIDBERTable.HISTIDBERRow = DirectCast(sm.NewRow, HISTIDBERTable.HISTIDBERRow)
					' Replaces the key that InitRow took from RowIdentifier with a fresh GUID in
					' "N" format, 32 hex digits without hyphens. The row is not yet in the table
					' at this point.
					lR.PKEY = Guid.NewGuid.ToString("N")
					' Links the new detail row to this row. Without this link the next read would
					' not find it and would add another row.
					lR.REFPKEY = PKEY
					' Added only after PKEY and REFPKEY are set, so the index sees the final
					' values and later reads return this same row.
					sm.AddRow(lR)
					' For a wrapper row with PKEY "A" and no detail row, the first read finds zero
					' rows, builds a row with a new GUID key and REFPKEY "A", adds it and returns
					' it. A second read finds that row through the index and returns it without
					' adding another.
					Return lR
				End Get
			End Property

			Public Property HIST As String
				Get
					' Reads through HISTIDBER_Row, so even a plain read creates the detail row
					' when none exists yet.
					Return HISTIDBER_Row.VALUEDB
				End Get
				Set(value As String)
					' The detail row is fetched first, so a missing one is created even when the
					' comparison below then returns early.
					Dim rR As HISTIDBERTable.HISTIDBERRow = HISTIDBER_Row
					' When Compare.String reports the stored and new text as equal, the detail row
					' is left untouched and nothing is written.
					If Compare.String.Invoke(rR.VALUEDB, value) Then Return
					' VALUEDB and VALUE always get the same text here. HIST_DESC therefore returns
					' what was last assigned through HIST, unless VALUE is written directly on the
					' detail row.
					rR.VALUEDB = value
					rR.VALUE = value
				End Set
			End Property

			''' <summary>
			''' Returns the VALUE column of the same detail row whose VALUEDB HIST returns, so HIST
			''' and HIST_DESC always refer to one row.
			''' </summary>
			Public ReadOnly Property HIST_DESC As String
				Get
					' Like HIST, this read creates the detail row when it is missing.
					Return HISTIDBER_Row.VALUE
				End Get
			End Property

			Public ReadOnly Property HISTDTBER_Row As HISTDTBERTable.HISTDTBERRow
				Get
					' Same find-or-create rule as HISTIDBER_Row, on the HISTDTBER table: a read
					' can add a row, and the GUID and REFPKEY are set before AddRow.
					Dim sm As HISTDTBERTable = DirectCast(GetSafeChildTableProperties("HISTDTBER"), HISTDTBERTable)
					' The key passed to Rows is a one-element array holding this row's PKEY,
					' matching the single REFPKEY column the index is built on.
					Dim rowsList As ObroFen.Data.Collections.ModelRowCollection = sm.IndexContainer.GetIndex(New ModelColumn() {sm.REFPKEYColumn}).Rows(New Object(0) {PKEY})
					' When several HISTDTBER rows carry the same REFPKEY, the first one the index
					' returns is used and the others are not reached through this property.
					If rowsList.Count <> 0 Then Return DirectCast(rowsList(0), HISTDTBERTable.HISTDTBERRow)
					Dim lR As HISTDTBERTable.HISTDTBERRow = DirectCast(sm.NewRow, HISTDTBERTable.HISTDTBERRow)
					lR.PKEY = Guid.NewGuid.ToString("N")
					lR.REFPKEY = PKEY
					sm.AddRow(lR)
					Return lR
				End Get
			End Property

			''' <summary>
			''' HISTDTBER counterpart of HIST. The getter returns VALUEDB of the detail row,
			''' creating that row first if it is missing.
			''' </summary>
			Public Property HISTDT As String
				Get
					Return HISTDTBER_Row.VALUEDB
				End Get
				Set(value As String)
					' An equal value writes nothing; otherwise VALUEDB and VALUE get the same
					' text.
					Dim rR As HISTDTBERTable.HISTDTBERRow = HISTDTBER_Row
					If Compare.String.Invoke(rR.VALUEDB, value) Then Return
					rR.VALUEDB = value
					rR.VALUE = value
				End Set
			End Property

			''' <summary>
			''' Returns VALUE of the HISTDTBER detail row. Like HISTDT, this read can add a detail
			''' row.
			''' </summary>
			Public ReadOnly Property HISTDT_DESC As String
				Get
					Return HISTDTBER_Row.VALUE
				End Get
			End Property

			Public ReadOnly Property HISTUSIDBER_Row As HISTUSIDBERTable.HISTUSIDBERRow
				Get
					' Same find-or-create rule as HISTIDBER_Row, on the HISTUSIDBER table: a read
					' can add a row, and the GUID and REFPKEY are set before AddRow.
					Dim sm As HISTUSIDBERTable = DirectCast(GetSafeChildTableProperties("HISTUSIDBER"), HISTUSIDBERTable)
					' Same one-element key lookup, on the REFPKEY index of HISTUSIDBER.
					Dim rowsList As ObroFen.Data.Collections.ModelRowCollection = sm.IndexContainer.GetIndex(New ModelColumn() {sm.REFPKEYColumn}).Rows(New Object(0) {PKEY})
					If rowsList.Count <> 0 Then Return DirectCast(rowsList(0), HISTUSIDBERTable.HISTUSIDBERRow)
					Dim lR As HISTUSIDBERTable.HISTUSIDBERRow = DirectCast(sm.NewRow, HISTUSIDBERTable.HISTUSIDBERRow)
					lR.PKEY = Guid.NewGuid.ToString("N")
					lR.REFPKEY = PKEY
					sm.AddRow(lR)
					Return lR
				End Get
			End Property

			''' <summary>
			''' HISTUSIDBER counterpart of HIST. Reading or writing it goes through HISTUSIDBER_Row,
			''' so either can add the detail row.
			''' </summary>
			Public Property HISTUS As String
				Get
					Return HISTUSIDBER_Row.VALUEDB
				End Get
				Set(value As String)
					' An equal value writes nothing; otherwise VALUEDB and VALUE get the same
					' text.
					Dim rR As HISTUSIDBERTable.HISTUSIDBERRow = HISTUSIDBER_Row
					If Compare.String.Invoke(rR.VALUEDB, value) Then Return
					rR.VALUEDB = value
					rR.VALUE = value
				End Set
			End Property

			''' <summary>
			''' Returns VALUE of the HISTUSIDBER detail row, creating that row if none exists yet.
			''' </summary>
			Public ReadOnly Property HISTUS_DESC As String
				Get
					Return HISTUSIDBER_Row.VALUE
				End Get
			End Property

			Public ReadOnly Property HISTINFOBER_Row As HISTINFOBERTable.HISTINFOBERRow
				Get
					' Same find-or-create rule as HISTIDBER_Row, on the HISTINFOBER table: a read
					' can add a row, and the GUID and REFPKEY are set before AddRow.
					Dim sm As HISTINFOBERTable = DirectCast(GetSafeChildTableProperties("HISTINFOBER"), HISTINFOBERTable)
					' Same one-element key lookup, on the REFPKEY index of HISTINFOBER.
					Dim rowsList As ObroFen.Data.Collections.ModelRowCollection = sm.IndexContainer.GetIndex(New ModelColumn() {sm.REFPKEYColumn}).Rows(New Object(0) {PKEY})
					If rowsList.Count <> 0 Then Return DirectCast(rowsList(0), HISTINFOBERTable.HISTINFOBERRow)
					Dim lR As HISTINFOBERTable.HISTINFOBERRow = DirectCast(sm.NewRow, HISTINFOBERTable.HISTINFOBERRow)
					lR.PKEY = Guid.NewGuid.ToString("N")
					lR.REFPKEY = PKEY
					sm.AddRow(lR)
					Return lR
				End Get
			End Property

			''' <summary>
			''' HISTINFOBER counterpart of HIST. Reading or writing it goes through HISTINFOBER_Row,
			''' so either can add the detail row.
			''' </summary>
			Public Property HISTINFO As String
				Get
					Return HISTINFOBER_Row.VALUEDB
				End Get
				Set(value As String)
					' An equal value writes nothing; otherwise VALUEDB and VALUE get the same
					' text.
					Dim rR As HISTINFOBERTable.HISTINFOBERRow = HISTINFOBER_Row
					If Compare.String.Invoke(rR.VALUEDB, value) Then Return
					rR.VALUEDB = value
					rR.VALUE = value
				End Set
			End Property

			''' <summary>
			''' Returns VALUE of the HISTINFOBER detail row, creating that row if none exists yet.
			''' </summary>
			Public ReadOnly Property HISTINFO_DESC As String
				Get
					Return HISTINFOBER_Row.VALUE
				End Get
			End Property

		End Class

	End Class

	''' <summary>
	''' Holds the HISTIDBER values, at most one used per wrapper row, found through REFPKEY. The
	''' HISTDTBER, HISTUSIDBER and HISTINFOBER tables have the same column layout.
	''' </summary>
	Public Class HISTIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Primary key of the detail table. InitRow sets it from RowIdentifier, and rows created
		''' through the wrapper's HISTIDBER_Row then get a 32-character GUID text instead.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String)

		''' <summary>
		''' Holds the PKEY of the wrapper row this detail row belongs to. The wrapper's relation
		''' ends at this column, and the wrapper's lookup builds an index over it, so the value has
		''' to be set before the row is added.
		''' </summary>
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

		''' <summary>
		''' Integer column "IDX", created with 0 as second argument like the wrapper's IDX. None of
		''' the wrapper row's properties read it.
		''' </summary>
		Public ReadOnly IDXColumn As ModelColumn(Of Integer)

		''' <summary>
		''' The wrapper setters write this column together with VALUEDB. HIST_DESC reads it, and the
		''' view mirrors it as HISTIDBER_VALUE under the label HISTIDBER_DESC.
		''' </summary>
		Public ReadOnly VALUEColumn As ModelColumn(Of String)

		''' <summary>
		''' No wrapper-row property uses this column. It is reached through this table's row
		''' property VALUEFIC or the view column HISTIDBER_VALUEFIC.
		''' </summary>
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

		''' <summary>
		''' Reached the same way as VALUEFIC: through the row property VALUEQMODE or the view column
		''' HISTIDBER_VALUEQMODE.
		''' </summary>
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

		''' <summary>
		''' Reached through the row property VALUEINFOCONDPARAM or the view column
		''' HISTIDBER_VALUEINFOCONDPARAM. No wrapper-row property uses it.
		''' </summary>
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

		''' <summary>
		''' The wrapper's HIST getter returns this column, and its setter compares the new text
		''' against it before writing. The view mirrors it as HISTIDBER_VALUEDB, labelled with the
		''' bare table name.
		''' </summary>
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

		''' <summary>
		''' Clone calls this. The table gets no parent.
		''' </summary>
		Protected Sub New()
			MyBase.New("HISTIDBER")
			' Column setup matches the public constructor. Changes have to be made in both, or a
			' clone will differ in layout from the table it was copied from.
			PKEYColumn = New ModelColumn(Of String)("PKEY") With {
				.IsPKey = True
			}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE")
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
			' AddColumns reads all eight fields, so each one is assigned above this call.
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' The parent link made here is what lets the wrapper's relations and lookups reach this
		''' table by the name "HISTIDBER".
		''' </summary>
		Public Sub New(ByVal parentTable As BV_HISTIDBERTable)
			' "HISTIDBER" is the key later used by Column("HISTIDBER", ...) in the wrapper's
			' constructor, by GetSafeChildTableProperties in HISTIDBER_Row and by _tables.Value in
			' CreateColumns. All three must match this string.
			MyBase.New("HISTIDBER", parentTable)
			PKEYColumn = New ModelColumn(Of String)("PKEY") With {
				.IsPKey = True
			}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE")
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' The result is typed as ModelTable but is a HISTIDBERTable built by the protected
		''' constructor, with the same eight columns.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' The copy starts without rows and without a parent. Only expressions and extended
			' properties are copied.
			Dim tableCopy As ObroFen.Data.ModelTable = New HISTIDBERTable()
			Expressions.CopyTo(tableCopy.Expressions)
			ExtendedProperties.CopyTo(DirectCast(tableCopy, ModelRowContainer).ExtendedProperties)
			Return tableCopy
		End Function

		''' <summary>
		''' Adds PKEY first, then REFPKEY, IDX and the five value columns. The wrapper puts IDX
		''' before PKEY, so column positions differ between the wrapper and the detail tables.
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

		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' New rows get their RowIdentifier as key. HISTIDBER_Row replaces it with a GUID
			' before adding the row.
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			' The same instance is returned, so the DirectCast in the wrapper's lookup sees the
			' row InitRow keyed.
			Return result
		End Function

		''' <summary>
		''' Builds a keyed row that is not yet in the table. The wrapper's HISTIDBER_Row calls
		''' AddRow once PKEY and REFPKEY are set.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New HISTIDBERRow(Me))
		End Function

		''' <summary>
		''' Reports HISTIDBERRow, the type NewRow builds.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(HISTIDBERRow)
			End Get
		End Property

		''' <summary>
		''' All four detail tables report Values, while the wrapper table reports Wrapper.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.Values
			End Get
		End Property

		''' <summary>
		''' Typed row of the HISTIDBER table. Each property casts _container to HISTIDBERTable and
		''' uses that table's column fields, so the row only works inside a HISTIDBERTable.
		''' </summary>
		Public Class HISTIDBERRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' HISTIDBERTable.NewRow calls this with Me before InitRow sets the key.
			''' </summary>
			Public Sub New(ByVal table As HISTIDBERTable)
				MyBase.New(table)
			End Sub

			''' <summary>
			''' For rows created by the wrapper's lookup, this holds the GUID text set there rather
			''' than the RowIdentifier value InitRow wrote.
			''' </summary>
			Public Property PKEY As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTIDBERTable).PKEYColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTIDBERTable).PKEYColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Must equal the wrapper row's PKEY for the wrapper to find this row. HISTIDBER_Row
			''' sets it before AddRow.
			''' </summary>
			Public Property REFPKEY As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTIDBERTable).REFPKEYColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTIDBERTable).REFPKEYColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			Public Property IDX As Integer
				Get
					Return [Get](Of Integer)(DirectCast(DirectCast(_container, HISTIDBERTable).IDXColumn, ModelColumn(Of Integer)))
				End Get
				Set(value As Integer)
					[Set](Of Integer)(DirectCast(DirectCast(_container, HISTIDBERTable).IDXColumn, ModelColumn(Of Integer)), value)
				End Set
			End Property

			''' <summary>
			''' The wrapper's HIST setter writes this right after VALUEDB, with the same text.
			''' </summary>
			Public Property VALUE As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTIDBERTable).VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTIDBERTable).VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTIDBERTable).VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTIDBERTable).VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTIDBERTable).VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTIDBERTable).VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTIDBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTIDBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The column the wrapper's setter compares with Compare.String before any write.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTIDBERTable).VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTIDBERTable).VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property

		End Class

	End Class

	''' <summary>
	''' Same layout and key rules as HISTIDBERTable, for the HISTDTBER values.
	''' </summary>
	Public Class HISTDTBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Primary key of the HISTDTBER detail table. The wrapper's HISTDTBER_Row replaces the
		''' value InitRow set with a GUID before AddRow.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String)

		''' <summary>
		''' Holds the wrapper row's PKEY. The wrapper finds HISTDTBER rows through an index on this
		''' column.
		''' </summary>
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

		Public ReadOnly IDXColumn As ModelColumn(Of Integer)

		''' <summary>
		''' HISTDT_DESC reads this column and the HISTDT setter writes it.
		''' </summary>
		Public ReadOnly VALUEColumn As ModelColumn(Of String)

		Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

		''' <summary>
		''' HISTDT reads this column, and its setter compares against it before writing.
		''' </summary>
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

		''' <summary>
		''' Clone builds its copy through this constructor, which passes no parent table.
		''' </summary>
		Protected Sub New()
			MyBase.New("HISTDTBER")
			PKEYColumn = New ModelColumn(Of String)("PKEY") With {
				.IsPKey = True
			}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE")
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' The parent link lets the wrapper reach this table by the name "HISTDTBER".
		''' </summary>
		Public Sub New(ByVal parentTable As BV_HISTIDBERTable)
			' "HISTDTBER" must match the name used in the wrapper's relation, in HISTDTBER_Row and
			' in CreateColumns.
			MyBase.New("HISTDTBER", parentTable)
			PKEYColumn = New ModelColumn(Of String)("PKEY") With {
				.IsPKey = True
			}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE")
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
			' The eight fields assigned above are added in the order AddColumns lists.
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Copy without rows or parent, built through the protected constructor. Expressions and
		''' extended properties are carried over as in HISTIDBERTable.Clone.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Dim tableCopy As ObroFen.Data.ModelTable = New HISTDTBERTable()
			Expressions.CopyTo(tableCopy.Expressions)
			ExtendedProperties.CopyTo(DirectCast(tableCopy, ModelRowContainer).ExtendedProperties)
			Return tableCopy
		End Function

		''' <summary>
		''' Same eight columns in the same order as HISTIDBERTable. The view's mirrors refer to the
		''' column fields, not to positions.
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
		''' The key from RowIdentifier is replaced by a GUID when the wrapper's HISTDTBER_Row
		''' creates the row.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' The row is not added to the table here. HISTDTBER_Row calls AddRow after setting PKEY
		''' and REFPKEY.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New HISTDTBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(HISTDTBERRow)
			End Get
		End Property

		''' <summary>
		''' Values, like the other three detail tables.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.Values
			End Get
		End Property

		''' <summary>
		''' Typed row of the HISTDTBER table. Each property casts _container to HISTDTBERTable.
		''' </summary>
		Public Class HISTDTBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As HISTDTBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTDTBERTable).PKEYColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTDTBERTable).PKEYColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Must hold the wrapper row's PKEY before AddRow, or the wrapper's lookup will not
			''' find this row later.
			''' </summary>
			Public Property REFPKEY As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTDTBERTable).REFPKEYColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTDTBERTable).REFPKEYColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			Public Property IDX As Integer
				Get
					Return [Get](Of Integer)(DirectCast(DirectCast(_container, HISTDTBERTable).IDXColumn, ModelColumn(Of Integer)))
				End Get
				Set(value As Integer)
					[Set](Of Integer)(DirectCast(DirectCast(_container, HISTDTBERTable).IDXColumn, ModelColumn(Of Integer)), value)
				End Set
			End Property

			''' <summary>
			''' HISTDT's setter writes this right after VALUEDB, with the same text.
			''' </summary>
			Public Property VALUE As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTDTBERTable).VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTDTBERTable).VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTDTBERTable).VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTDTBERTable).VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTDTBERTable).VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTDTBERTable).VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTDTBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTDTBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The column HISTDT returns and its setter compares against.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTDTBERTable).VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTDTBERTable).VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property

		End Class

	End Class

	''' <summary>
	''' Same layout and key rules as HISTIDBERTable, for the HISTUSIDBER values.
	''' </summary>
	Public Class HISTUSIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Primary key of the HISTUSIDBER detail table. The wrapper's HISTUSIDBER_Row replaces the
		''' value InitRow set with a GUID before AddRow.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String)

		''' <summary>
		''' Holds the wrapper row's PKEY. The wrapper finds HISTUSIDBER rows through an index on
		''' this column.
		''' </summary>
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

		Public ReadOnly IDXColumn As ModelColumn(Of Integer)

		Public ReadOnly VALUEColumn As ModelColumn(Of String)

		Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

		Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

		''' <summary>
		''' Clone builds its copy through this constructor, which passes no parent table.
		''' </summary>
		Protected Sub New()
			MyBase.New("HISTUSIDBER")
			PKEYColumn = New ModelColumn(Of String)("PKEY") With {
				.IsPKey = True
			}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE")
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' The parent link lets the wrapper reach this table by the name "HISTUSIDBER".
		''' </summary>
		Public Sub New(ByVal parentTable As BV_HISTIDBERTable)
			' "HISTUSIDBER" must match the name used in the wrapper's relation, in HISTUSIDBER_Row
			' and in CreateColumns.
			MyBase.New("HISTUSIDBER", parentTable)
			PKEYColumn = New ModelColumn(Of String)("PKEY") With {
				.IsPKey = True
			}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE")
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Copy without rows or parent. Expressions and extended properties are carried over.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Dim tableCopy As ObroFen.Data.ModelTable = New HISTUSIDBERTable()
			Expressions.CopyTo(tableCopy.Expressions)
			ExtendedProperties.CopyTo(DirectCast(tableCopy, ModelRowContainer).ExtendedProperties)
			Return tableCopy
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
		''' The key from RowIdentifier is replaced by a GUID when the wrapper's HISTUSIDBER_Row
		''' creates the row.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' The row is not added to the table here. HISTUSIDBER_Row adds it after setting PKEY and
		''' REFPKEY.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New HISTUSIDBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(HISTUSIDBERRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.Values
			End Get
		End Property

		''' <summary>
		''' Typed row of the HISTUSIDBER table. Each property casts _container to HISTUSIDBERTable.
		''' </summary>
		Public Class HISTUSIDBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As HISTUSIDBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTUSIDBERTable).PKEYColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTUSIDBERTable).PKEYColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Must hold the wrapper row's PKEY before AddRow, or the wrapper's lookup will not
			''' find this row later.
			''' </summary>
			Public Property REFPKEY As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTUSIDBERTable).REFPKEYColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTUSIDBERTable).REFPKEYColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			Public Property IDX As Integer
				Get
					Return [Get](Of Integer)(DirectCast(DirectCast(_container, HISTUSIDBERTable).IDXColumn, ModelColumn(Of Integer)))
				End Get
				Set(value As Integer)
					[Set](Of Integer)(DirectCast(DirectCast(_container, HISTUSIDBERTable).IDXColumn, ModelColumn(Of Integer)), value)
				End Set
			End Property

			''' <summary>
			''' HISTUS's setter writes this right after VALUEDB, with the same text, and HISTUS_DESC
			''' reads it.
			''' </summary>
			Public Property VALUE As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTUSIDBERTable).VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTUSIDBERTable).VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTUSIDBERTable).VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTUSIDBERTable).VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTUSIDBERTable).VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTUSIDBERTable).VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTUSIDBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTUSIDBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The column HISTUS returns and its setter compares against.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTUSIDBERTable).VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTUSIDBERTable).VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property

		End Class

	End Class

	''' <summary>
	''' Same layout and key rules as HISTIDBERTable, for the HISTINFOBER values.
	''' </summary>
	Public Class HISTINFOBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Primary key of the HISTINFOBER detail table. The wrapper's HISTINFOBER_Row replaces the
		''' value InitRow set with a GUID before AddRow.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String)

		''' <summary>
		''' Holds the wrapper row's PKEY. The wrapper finds HISTINFOBER rows through an index on
		''' this column.
		''' </summary>
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

		Public ReadOnly IDXColumn As ModelColumn(Of Integer)

		Public ReadOnly VALUEColumn As ModelColumn(Of String)

		Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

		Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

		''' <summary>
		''' Clone builds its copy through this constructor, which passes no parent table.
		''' </summary>
		Protected Sub New()
			MyBase.New("HISTINFOBER")
			PKEYColumn = New ModelColumn(Of String)("PKEY") With {
				.IsPKey = True
			}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE")
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' The parent link lets the wrapper reach this table by the name "HISTINFOBER".
		''' </summary>
		Public Sub New(ByVal parentTable As BV_HISTIDBERTable)
			' "HISTINFOBER" must match the name used in the wrapper's relation, in HISTINFOBER_Row
			' and in CreateColumns.
			MyBase.New("HISTINFOBER", parentTable)
			PKEYColumn = New ModelColumn(Of String)("PKEY") With {
				.IsPKey = True
			}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			VALUEColumn = New ModelColumn(Of String)("VALUE")
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Copy without rows or parent. Expressions and extended properties are carried over.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Dim tableCopy As ObroFen.Data.ModelTable = New HISTINFOBERTable()
			Expressions.CopyTo(tableCopy.Expressions)
			ExtendedProperties.CopyTo(DirectCast(tableCopy, ModelRowContainer).ExtendedProperties)
			Return tableCopy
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
		''' The key from RowIdentifier is replaced by a GUID when the wrapper's HISTINFOBER_Row
		''' creates the row.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' The row is not added to the table here. HISTINFOBER_Row adds it after setting PKEY and
		''' REFPKEY.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New HISTINFOBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(HISTINFOBERRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.Values
			End Get
		End Property

		''' <summary>
		''' Typed row of the HISTINFOBER table. Each property casts _container to HISTINFOBERTable.
		''' </summary>
		Public Class HISTINFOBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As HISTINFOBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTINFOBERTable).PKEYColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTINFOBERTable).PKEYColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' Must hold the wrapper row's PKEY before AddRow, or the wrapper's lookup will not
			''' find this row later.
			''' </summary>
			Public Property REFPKEY As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTINFOBERTable).REFPKEYColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTINFOBERTable).REFPKEYColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			Public Property IDX As Integer
				Get
					Return [Get](Of Integer)(DirectCast(DirectCast(_container, HISTINFOBERTable).IDXColumn, ModelColumn(Of Integer)))
				End Get
				Set(value As Integer)
					[Set](Of Integer)(DirectCast(DirectCast(_container, HISTINFOBERTable).IDXColumn, ModelColumn(Of Integer)), value)
				End Set
			End Property

			''' <summary>
			''' HISTINFO's setter writes this right after VALUEDB, with the same text, and
			''' HISTINFO_DESC reads it.
			''' </summary>
			Public Property VALUE As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTINFOBERTable).VALUEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTINFOBERTable).VALUEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTINFOBERTable).VALUEFICColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTINFOBERTable).VALUEFICColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTINFOBERTable).VALUEQMODEColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTINFOBERTable).VALUEQMODEColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTINFOBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTINFOBERTable).VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
				End Set
			End Property

			''' <summary>
			''' The column HISTINFO returns and its setter compares against.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return [Get](Of String)(DirectCast(DirectCast(_container, HISTINFOBERTable).VALUEDBColumn, ModelColumn(Of String)))
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(DirectCast(_container, HISTINFOBERTable).VALUEDBColumn, ModelColumn(Of String)), value)
				End Set
			End Property

		End Class

	End Class

	''' <summary>
	''' Each view column mirrors one column of a child table. All of them stay Nothing until
	''' CreateColumns has run.
	''' </summary>
	Protected _HISTIDBER_VALUEColumn As ModelColumn(Of String, String)

	''' <summary>
	''' Mirrors VALUEFIC of the HISTIDBER table. It is exposed as HISTIDBER_VALUEFICColumn and read
	''' by the row view's HISTIDBER_VALUEFIC.
	''' </summary>
	Protected _HISTIDBER_VALUEFICColumn As ModelColumn(Of String, String)

	Protected _HISTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)

	Protected _HISTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

	''' <summary>
	''' Mirrors VALUEDB of HISTIDBER, the column the wrapper row reads as HIST.
	''' </summary>
	Protected _HISTIDBER_VALUEDBColumn As ModelColumn(Of String, String)

	''' <summary>
	''' First of the five HISTDTBER mirrors. Each of the four groups follows the same order: VALUE,
	''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB.
	''' </summary>
	Protected _HISTDTBER_VALUEColumn As ModelColumn(Of String, String)

	Protected _HISTDTBER_VALUEFICColumn As ModelColumn(Of String, String)

	Protected _HISTDTBER_VALUEQMODEColumn As ModelColumn(Of String, String)

	Protected _HISTDTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

	Protected _HISTDTBER_VALUEDBColumn As ModelColumn(Of String, String)

	''' <summary>
	''' First of the five HISTUSIDBER mirrors, in the same order as the other groups.
	''' </summary>
	Protected _HISTUSIDBER_VALUEColumn As ModelColumn(Of String, String)

	Protected _HISTUSIDBER_VALUEFICColumn As ModelColumn(Of String, String)

	Protected _HISTUSIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)

	Protected _HISTUSIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

	Protected _HISTUSIDBER_VALUEDBColumn As ModelColumn(Of String, String)

	''' <summary>
	''' First of the five HISTINFOBER mirrors, in the same order as the other groups.
	''' </summary>
	Protected _HISTINFOBER_VALUEColumn As ModelColumn(Of String, String)

	Protected _HISTINFOBER_VALUEFICColumn As ModelColumn(Of String, String)

	Protected _HISTINFOBER_VALUEQMODEColumn As ModelColumn(Of String, String)

	Protected _HISTINFOBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

	''' <summary>
	''' Last of the twenty view column fields. CreateColumns assigns all twenty.
	''' </summary>
	Protected _HISTINFOBER_VALUEDBColumn As ModelColumn(Of String, String)

	''' <summary>
	''' Every constructor registers the view under the same name, "P5AKTE_BV_HISTIDBER", whatever
	''' kind of parent it gets.
	''' </summary>
	Public Sub New(ByVal mt As BV_HISTIDBERTable)
		' The view over a table alone. CreateView builds it this way when parentRow is Nothing.
		MyBase.New("P5AKTE_BV_HISTIDBER", mt)
	End Sub

	Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
		' CreateView uses this overload for a P5AKTE row view parent, together with the relation
		' it was given.
		MyBase.New("P5AKTE_BV_HISTIDBER", parentRow, relation)
	End Sub

	Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
		' CreateView uses this overload for a P5AKTE table row parent.
		MyBase.New("P5AKTE_BV_HISTIDBER", parentRow, relation)
	End Sub

	Public Sub New(ByVal parentRow As BV_HISTIDBERRowView, ByVal relation As ModelRelation)
		' CreateView uses this overload for a parent that is a row view of this same view type.
		MyBase.New("P5AKTE_BV_HISTIDBER", parentRow, relation)
	End Sub

	Public Sub New(ByVal parentRow As BV_HISTIDBERTable.BV_HISTIDBERRow, ByVal relation As ModelRelation)
		' CreateView uses this overload for a parent that is a wrapper table row.
		MyBase.New("P5AKTE_BV_HISTIDBER", parentRow, relation)
	End Sub

	''' <summary>
	''' Builds twenty view columns, five per child table, each with a child table's column field as
	''' its source. The child tables' IDX, PKEY and REFPKEY columns get no mirror.
	''' </summary>
	Protected Overrides Sub CreateColumns()
		' The names used here must match the ones the child tables pass to their base
		' constructors. Otherwise the lookup does not reach the right table.
		Dim idTable As HISTIDBERTable = DirectCast(_tables.Value("HISTIDBER"), HISTIDBERTable)
		Dim dtTable As HISTDTBERTable = DirectCast(_tables.Value("HISTDTBER"), HISTDTBERTable)
		Dim usIdTable As HISTUSIDBERTable = DirectCast(_tables.Value("HISTUSIDBER"), HISTUSIDBERTable)
		Dim infoTable As HISTINFOBERTable = DirectCast(_tables.Value("HISTINFOBER"), HISTINFOBERTable)
		' In Visual Basic, New ModelColumnFilter(-1) {} is an array with zero elements, so every
		' view column here gets an empty filter list.
		_HISTIDBER_VALUEColumn = New ModelColumn(Of String, String)("HISTIDBER_VALUE", idTable.VALUEColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
		' Each column is added right after it is created, so the Columns order is the creation
		' order, from HISTIDBER_VALUE first to HISTINFOBER_VALUEDB last.
		Columns.Add(_HISTIDBER_VALUEColumn)
		' Each view column name is the child table name, an underscore and the child column name.
		_HISTIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("HISTIDBER_VALUEFIC", idTable.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
		Columns.Add(_HISTIDBER_VALUEFICColumn)
		_HISTIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("HISTIDBER_VALUEQMODE", idTable.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
		Columns.Add(_HISTIDBER_VALUEQMODEColumn)
		_HISTIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("HISTIDBER_VALUEINFOCONDPARAM", idTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
		Columns.Add(_HISTIDBER_VALUEINFOCONDPARAMColumn)
		_HISTIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("HISTIDBER_VALUEDB", idTable.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
		Columns.Add(_HISTIDBER_VALUEDBColumn)
		' From here on, the source columns come from the HISTDTBER table fetched above.
		_HISTDTBER_VALUEColumn = New ModelColumn(Of String, String)("HISTDTBER_VALUE", dtTable.VALUEColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
		Columns.Add(_HISTDTBER_VALUEColumn)
		_HISTDTBER_VALUEFICColumn = New ModelColumn(Of String, String)("HISTDTBER_VALUEFIC", dtTable.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
		Columns.Add(_HISTDTBER_VALUEFICColumn)
		_HISTDTBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("HISTDTBER_VALUEQMODE", dtTable.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
		Columns.Add(_HISTDTBER_VALUEQMODEColumn)
		_HISTDTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("HISTDTBER_VALUEINFOCONDPARAM", dtTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
		Columns.Add(_HISTDTBER_VALUEINFOCONDPARAMColumn)
		_HISTDTBER_VALUEDBColumn = New ModelColumn(Of String, String)("HISTDTBER_VALUEDB", dtTable.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
		Columns.Add(_HISTDTBER_VALUEDBColumn)
		' From here on, the source columns come from the HISTUSIDBER table.
		_HISTUSIDBER_VALUEColumn = New ModelColumn(Of String, String)("HISTUSIDBER_VALUE", usIdTable.VALUEColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
		Columns.Add(_HISTUSIDBER_VALUEColumn)
		_HISTUSIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("HISTUSIDBER_VALUEFIC", usIdTable.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
		Columns.Add(_HISTUSIDBER_VALUEFICColumn)
		_HISTUSIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("HISTUSIDBER_VALUEQMODE", usIdTable.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
		Columns.Add(_HISTUSIDBER_VALUEQMODEColumn)
		_HISTUSIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("HISTUSIDBER_VALUEINFOCONDPARAM", usIdTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
		Columns.Add(_HISTUSIDBER_VALUEINFOCONDPARAMColumn)
		_HISTUSIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("HISTUSIDBER_VALUEDB", usIdTable.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
		Columns.Add(_HISTUSIDBER_VALUEDBColumn)
		' From here on, the source columns come from the HISTINFOBER table.
		_HISTINFOBER_VALUEColumn = New ModelColumn(Of String, String)("HISTINFOBER_VALUE", infoTable.VALUEColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
		Columns.Add(_HISTINFOBER_VALUEColumn)
		_HISTINFOBER_VALUEFICColumn = New ModelColumn(Of String, String)("HISTINFOBER_VALUEFIC", infoTable.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
		Columns.Add(_HISTINFOBER_VALUEFICColumn)
		_HISTINFOBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("HISTINFOBER_VALUEQMODE", infoTable.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
		Columns.Add(_HISTINFOBER_VALUEQMODEColumn)
		_HISTINFOBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("HISTINFOBER_VALUEINFOCONDPARAM", infoTable.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
		Columns.Add(_HISTINFOBER_VALUEINFOCONDPARAMColumn)
		_HISTINFOBER_VALUEDBColumn = New ModelColumn(Of String, String)("HISTINFOBER_VALUEDB", infoTable.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter(-1) {})
		' After this call each view column field is set, so the public column properties below no
		' longer return Nothing.
		Columns.Add(_HISTINFOBER_VALUEDBColumn)
	End Sub

	''' <summary>
	''' Returns Nothing until CreateColumns has run.
	''' </summary>
	Public ReadOnly Property HISTIDBER_VALUEColumn As ModelColumn(Of String, String)
		Get
			' Returns the field itself, so callers get the same column instance that CreateColumns
			' added to Columns.
			Return _HISTIDBER_VALUEColumn
		End Get
	End Property

	Public ReadOnly Property HISTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _HISTIDBER_VALUEFICColumn
		End Get
	End Property

	Public ReadOnly Property HISTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _HISTIDBER_VALUEQMODEColumn
		End Get
	End Property

	Public ReadOnly Property HISTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _HISTIDBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Public ReadOnly Property HISTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _HISTIDBER_VALUEDBColumn
		End Get
	End Property

	''' <summary>
	''' Start of the HISTDTBER accessors, which follow the same pattern as the HISTIDBER ones and
	''' are also Nothing before CreateColumns.
	''' </summary>
	Public ReadOnly Property HISTDTBER_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _HISTDTBER_VALUEColumn
		End Get
	End Property

	Public ReadOnly Property HISTDTBER_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _HISTDTBER_VALUEFICColumn
		End Get
	End Property

	Public ReadOnly Property HISTDTBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _HISTDTBER_VALUEQMODEColumn
		End Get
	End Property

	Public ReadOnly Property HISTDTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _HISTDTBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Public ReadOnly Property HISTDTBER_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _HISTDTBER_VALUEDBColumn
		End Get
	End Property

	''' <summary>
	''' Start of the HISTUSIDBER accessors, which are also Nothing before CreateColumns.
	''' </summary>
	Public ReadOnly Property HISTUSIDBER_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _HISTUSIDBER_VALUEColumn
		End Get
	End Property

	Public ReadOnly Property HISTUSIDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _HISTUSIDBER_VALUEFICColumn
		End Get
	End Property

	Public ReadOnly Property HISTUSIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _HISTUSIDBER_VALUEQMODEColumn
		End Get
	End Property

	Public ReadOnly Property HISTUSIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _HISTUSIDBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Public ReadOnly Property HISTUSIDBER_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _HISTUSIDBER_VALUEDBColumn
		End Get
	End Property

	''' <summary>
	''' Start of the HISTINFOBER accessors, which are also Nothing before CreateColumns.
	''' </summary>
	Public ReadOnly Property HISTINFOBER_VALUEColumn As ModelColumn(Of String, String)
		Get
			Return _HISTINFOBER_VALUEColumn
		End Get
	End Property

	Public ReadOnly Property HISTINFOBER_VALUEFICColumn As ModelColumn(Of String, String)
		Get
			Return _HISTINFOBER_VALUEFICColumn
		End Get
	End Property

	Public ReadOnly Property HISTINFOBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Get
			Return _HISTINFOBER_VALUEQMODEColumn
		End Get
	End Property

	Public ReadOnly Property HISTINFOBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Get
			Return _HISTINFOBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Public ReadOnly Property HISTINFOBER_VALUEDBColumn As ModelColumn(Of String, String)
		Get
			Return _HISTINFOBER_VALUEDBColumn
		End Get
	End Property

	''' <summary>
	''' Wraps each inner wrapper row in a BV_HISTIDBERRowView tied to this view, so the row view's
	''' properties can reach this view's mirror columns.
	''' </summary>
	Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
		' Every inner row must be a BV_HISTIDBERRow. Any other row makes DirectCast throw
		' InvalidCastException.
		Return New BV_HISTIDBERRowView(Me, DirectCast(innerRow, BV_HISTIDBERTable.BV_HISTIDBERRow))
	End Function

	''' <summary>
	''' Reports BV_HISTIDBERRowView, the type NewRow(innerRow) builds.
	''' </summary>
	Public Overrides ReadOnly Property RowType As Type
		Get
			Return GetType(BV_HISTIDBERRowView)
		End Get
	End Property

	Partial Public Class BV_HISTIDBERRowView
		Inherits ModelRowView

		''' <summary>
		''' The VALUE column is shown under the _DESC label. This matches HIST_DESC on the table
		''' row, which also returns VALUE.
		''' </summary>
		<DisplayName("HISTIDBER_DESC")>
		Public Property HISTIDBER_VALUE As String
			Get
				' DirectCast ties this row view to a BV_HISTIDBERView container. Inside any other
				' container it throws InvalidCastException.
				Return [Get](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTIDBER_VALUEColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				' The setter writes through the same view column as the getter. Unlike the table
				' row's HIST setter, it makes no Compare.String check and writes no other column.
				[Set](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTIDBER_VALUEColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		''' <summary>
		''' Here the display name matches the property name, unlike the VALUE and VALUEDB
		''' properties, which get the _DESC and bare labels.
		''' </summary>
		<DisplayName("HISTIDBER_VALUEFIC")>
		Public Property HISTIDBER_VALUEFIC As String
			Get
				Return [Get](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTIDBER_VALUEFICColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		<DisplayName("HISTIDBER_VALUEQMODE")>
		Public Property HISTIDBER_VALUEQMODE As String
			Get
				Return [Get](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		<DisplayName("HISTIDBER_VALUEINFOCONDPARAM")>
		Public Property HISTIDBER_VALUEINFOCONDPARAM As String
			Get
				Return [Get](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		''' <summary>
		''' VALUEDB is shown under the bare table name. This matches HIST on the table row, which
		''' also returns VALUEDB.
		''' </summary>
		<DisplayName("HISTIDBER")>
		Public Property HISTIDBER_VALUEDB As String
			Get
				Return [Get](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTIDBER_VALUEDBColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				' Writes only the VALUEDB mirror. It does not copy the text into VALUE as the HIST
				' setter does, so HISTIDBER_VALUE can differ from it afterwards.
				[Set](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		''' <summary>
		''' Same labelling as the HISTIDBER columns: VALUE as _DESC, and VALUEDB under the bare
		''' table name.
		''' </summary>
		<DisplayName("HISTDTBER_DESC")>
		Public Property HISTDTBER_VALUE As String
			Get
				Return [Get](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTDTBER_VALUEColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				' Writes only the HISTDTBER VALUE mirror, with no comparison and no write to
				' VALUEDB.
				[Set](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTDTBER_VALUEColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		''' <summary>
		''' Display name matches the property name, as for the other VALUEFIC properties.
		''' </summary>
		<DisplayName("HISTDTBER_VALUEFIC")>
		Public Property HISTDTBER_VALUEFIC As String
			Get
				Return [Get](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTDTBER_VALUEFICColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTDTBER_VALUEFICColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		<DisplayName("HISTDTBER_VALUEQMODE")>
		Public Property HISTDTBER_VALUEQMODE As String
			Get
				Return [Get](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTDTBER_VALUEQMODEColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTDTBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		<DisplayName("HISTDTBER_VALUEINFOCONDPARAM")>
		Public Property HISTDTBER_VALUEINFOCONDPARAM As String
			Get
				Return [Get](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTDTBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTDTBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		<DisplayName("HISTDTBER")>
		Public Property HISTDTBER_VALUEDB As String
			Get
				Return [Get](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTDTBER_VALUEDBColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				' Writes only the VALUEDB mirror, without copying the text into VALUE as the
				' HISTDT setter does.
				[Set](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTDTBER_VALUEDBColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		''' <summary>
		''' Same labelling as the HISTIDBER columns: VALUE as _DESC, and VALUEDB under the bare
		''' table name.
		''' </summary>
		<DisplayName("HISTUSIDBER_DESC")>
		Public Property HISTUSIDBER_VALUE As String
			Get
				Return [Get](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTUSIDBER_VALUEColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				' Writes only the HISTUSIDBER VALUE mirror, with no comparison and no write to
				' VALUEDB.
				[Set](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTUSIDBER_VALUEColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		''' <summary>
		''' Display name matches the property name, as for the other VALUEFIC properties.
		''' </summary>
		<DisplayName("HISTUSIDBER_VALUEFIC")>
		Public Property HISTUSIDBER_VALUEFIC As String
			Get
				Return [Get](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTUSIDBER_VALUEFICColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTUSIDBER_VALUEFICColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		<DisplayName("HISTUSIDBER_VALUEQMODE")>
		Public Property HISTUSIDBER_VALUEQMODE As String
			Get
				Return [Get](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTUSIDBER_VALUEQMODEColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTUSIDBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		<DisplayName("HISTUSIDBER_VALUEINFOCONDPARAM")>
		Public Property HISTUSIDBER_VALUEINFOCONDPARAM As String
			Get
				Return [Get](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTUSIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTUSIDBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		<DisplayName("HISTUSIDBER")>
		Public Property HISTUSIDBER_VALUEDB As String
			Get
				Return [Get](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTUSIDBER_VALUEDBColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				' Writes only the VALUEDB mirror, without copying the text into VALUE as the
				' HISTUS setter does.
				[Set](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTUSIDBER_VALUEDBColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		''' <summary>
		''' Same labelling as the HISTIDBER columns: VALUE as _DESC, and VALUEDB under the bare
		''' table name.
		''' </summary>
		<DisplayName("HISTINFOBER_DESC")>
		Public Property HISTINFOBER_VALUE As String
			Get
				Return [Get](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTINFOBER_VALUEColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				' Writes only the HISTINFOBER VALUE mirror, with no comparison and no write to
				' VALUEDB.
				[Set](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTINFOBER_VALUEColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		''' <summary>
		''' Display name matches the property name, as for the other VALUEFIC properties.
		''' </summary>
		<DisplayName("HISTINFOBER_VALUEFIC")>
		Public Property HISTINFOBER_VALUEFIC As String
			Get
				Return [Get](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTINFOBER_VALUEFICColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTINFOBER_VALUEFICColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		<DisplayName("HISTINFOBER_VALUEQMODE")>
		Public Property HISTINFOBER_VALUEQMODE As String
			Get
				Return [Get](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTINFOBER_VALUEQMODEColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTINFOBER_VALUEQMODEColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		<DisplayName("HISTINFOBER_VALUEINFOCONDPARAM")>
		Public Property HISTINFOBER_VALUEINFOCONDPARAM As String
			Get
				Return [Get](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTINFOBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				[Set](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTINFOBER_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		<DisplayName("HISTINFOBER")>
		Public Property HISTINFOBER_VALUEDB As String
			Get
				Return [Get](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTINFOBER_VALUEDBColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				' Writes only the VALUEDB mirror, without copying the text into VALUE as the
				' HISTINFO setter does.
				[Set](Of String)(DirectCast(DirectCast(_container, BV_HISTIDBERView).HISTINFOBER_VALUEDBColumn, ModelColumn(Of String)), value)
			End Set
		End Property

	End Class

End Class
End Namespace
