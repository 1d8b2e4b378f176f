' Models a record kind AKTEST20 whose rows each get a CMERKID detail row, plus a view that
' flattens the two into one row of 26 bindable columns. AKTEST20Table, when built under an AKTE
' table, creates the CMERKID child table and relates its PKEY to the child's REFPKEY.
' AKTEST20Table.CreateView then picks the AKTEST20View constructor that fits the parent row's
' runtime type. The view's CreateColumns binds each view column to a column of one of the two
' tables, and NewRow wraps every AKTEST20 row in an AKTEST20RowView whose properties read and
' write through those bindings. On the table row, CMERKID_Row finds the child by REFPKEY or
' creates it, and the CMERKID setter stores a changed code in VALUEDB and VALUE while clearing
' VALUE1 to VALUE19. Column handles are ReadOnly fields set in the constructors, so each
' constructor must assign them all before AddColumns runs.
Imports System.ComponentModel
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants

Namespace BaseTypes.P6.AKTE
	''' <summary>
	''' Flattened view whose rows combine an AKTEST20 row with the columns of its CMERKID child.
	''' Every constructor passes the same view name AKTE_AKTEST20 to ModelView and differs only in
	''' what the view is rooted on.
	''' </summary>
	Public Class AKTEST20View
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' Root form: the view is built directly over a table. AKTEST20Table.CreateView uses this
		''' when it gets no parent row.
		''' </summary>
		Public Sub New(ByVal mt As AKTEST20Table)
			MyBase.New("AKTE_AKTEST20", mt)
		End Sub
		''' <summary>
		''' Child forms: the view is scoped to a parent row reached through relation. CreateView
		''' casts parentRow to whichever of the four parent types it matches and calls the overload
		''' for that type. This overload takes an AKTE row view.
		''' </summary>
		Public Sub New(ByVal parentRow As AKTEView.AKTERowView, ByVal relation As ModelRelation)
			MyBase.New("AKTE_AKTEST20", parentRow, relation)
		End Sub
		''' <summary>
		''' Same as the previous overload, but for a plain AKTE table row rather than its row view.
		''' The relation is passed through unchanged to ModelView.
		''' </summary>
		Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow, ByVal relation As ModelRelation)
			MyBase.New("AKTE_AKTEST20", parentRow, relation)
		End Sub
		''' <summary>
		''' Lets an AKTEST20 row, seen through its row view, be the parent of this view. The
		''' relation argument is handed to ModelView as given.
		''' </summary>
		Public Sub New(ByVal parentRow As AKTEST20RowView, ByVal relation As ModelRelation)
			MyBase.New("AKTE_AKTEST20", parentRow, relation)
		End Sub
		''' <summary>
		''' Table-row counterpart of the previous overload, used when CreateView receives an
		''' AKTEST20Table.AKTEST20Row itself.
		''' </summary>
		Public Sub New(ByVal parentRow As AKTEST20Table.AKTEST20Row, ByVal relation As ModelRelation)
			MyBase.New("AKTE_AKTEST20", parentRow, relation)
		End Sub

		''' <summary>
		''' Binds each view column to a source column of one of the two tables fetched from _tables.
		''' The order of Columns.Add here becomes the view's column order: the two AKTEST20 columns
		''' first, then 24 CMERKID columns. PKEY, REFPKEY, REFPKEYMAIN and IDX are not bound, and
		''' neither is the CMERKID column ¤ValueList, so the view exposes 26 columns.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			' Both lookups need _tables to hold entries under exactly these keys. The keys match
			' the names the two table constructors pass to their base class (AKTEST20 and
			' CMERKID), so renaming either table breaks the lookup here.
			Dim tAKTEST20 As AKTEST20Table = _tables.Value("AKTEST20")
			Dim tCMERKID As CMERKIDTable = _tables.Value("CMERKID")

			' Each binding takes four arguments: the view column name (table prefix plus column
			' name), the source column, Nothing, and a default. The default matches the source
			' column's own default: vbNullString for strings, Date.MinValue for dates, 0.0 for
			' doubles.
			Me._AKTEST20_CMERKVALUEColumn = New ModelColumn(Of String, String)("AKTEST20_CMERKVALUE", tAKTEST20.CMERKVALUEColumn, Nothing, vbNullString)
			Columns.Add(Me._AKTEST20_CMERKVALUEColumn)

			' CMERKDT keeps the Date type end to end. Because Date is a value type, an unset date
			' is represented by the Date.MinValue default rather than by Nothing.
			Me._AKTEST20_CMERKDTColumn = New ModelColumn(Of Date, Date)("AKTEST20_CMERKDT", tAKTEST20.CMERKDTColumn, Nothing, Date.MinValue)
			Columns.Add(Me._AKTEST20_CMERKDTColumn)

			' From here on the columns come from the CMERKID child table. AKTEST20RowView shows
			' this one under the display name CMERKID_DESC, mirroring AKTEST20Row.CMERKID_DESC,
			' which reads the same VALUE column.
			Me._CMERKID_VALUEColumn = New ModelColumn(Of String, String)("CMERKID_VALUE", tCMERKID.VALUEColumn, Nothing, vbNullString)
			Columns.Add(Me._CMERKID_VALUEColumn)

			Me._CMERKID_VALUEFICColumn = New ModelColumn(Of String, String)("CMERKID_VALUEFIC", tCMERKID.VALUEFICColumn, Nothing, vbNullString)
			Columns.Add(Me._CMERKID_VALUEFICColumn)

			Me._CMERKID_VALUEQMODEColumn = New ModelColumn(Of String, String)("CMERKID_VALUEQMODE", tCMERKID.VALUEQMODEColumn, Nothing, vbNullString)
			Columns.Add(Me._CMERKID_VALUEQMODEColumn)

			Me._CMERKID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CMERKID_VALUEINFOCONDPARAM", tCMERKID.VALUEINFOCONDPARAMColumn, Nothing, vbNullString)
			Columns.Add(Me._CMERKID_VALUEINFOCONDPARAMColumn)

			' VALUEDB is shown by AKTEST20RowView under the display name CMERKID. This matches
			' AKTEST20Row.CMERKID, which reads and writes the same column.
			Me._CMERKID_VALUEDBColumn = New ModelColumn(Of String, String)("CMERKID_VALUEDB", tCMERKID.VALUEDBColumn, Nothing, vbNullString)
			Columns.Add(Me._CMERKID_VALUEDBColumn)

			' VALUE1, VALUE18 and VALUE19 are the only Double columns of CMERKID; VALUE2 to
			' VALUE17 are strings. These view columns keep the same Double type as their sources
			' and default to 0.0.
			Me._CMERKID_VALUE1Column = New ModelColumn(Of Double, Double)("CMERKID_VALUE1", tCMERKID.VALUE1Column, Nothing, 0.0)
			Columns.Add(Me._CMERKID_VALUE1Column)

			Me._CMERKID_VALUE2Column = New ModelColumn(Of String, String)("CMERKID_VALUE2", tCMERKID.VALUE2Column, Nothing, vbNullString)
			Columns.Add(Me._CMERKID_VALUE2Column)

			Me._CMERKID_VALUE3Column = New ModelColumn(Of String, String)("CMERKID_VALUE3", tCMERKID.VALUE3Column, Nothing, vbNullString)
			Columns.Add(Me._CMERKID_VALUE3Column)

			Me._CMERKID_VALUE4Column = New ModelColumn(Of String, String)("CMERKID_VALUE4", tCMERKID.VALUE4Column, Nothing, vbNullString)
			Columns.Add(Me._CMERKID_VALUE4Column)

			Me._CMERKID_VALUE5Column = New ModelColumn(Of String, String)("CMERKID_VALUE5", tCMERKID.VALUE5Column, Nothing, vbNullString)
			Columns.Add(Me._CMERKID_VALUE5Column)

			Me._CMERKID_VALUE6Column = New ModelColumn(Of String, String)("CMERKID_VALUE6", tCMERKID.VALUE6Column, Nothing, vbNullString)
			Columns.Add(Me._CMERKID_VALUE6Column)

			Me._CMERKID_VALUE7Column = New ModelColumn(Of String, String)("CMERKID_VALUE7", tCMERKID.VALUE7Column, Nothing, vbNullString)
			Columns.Add(Me._CMERKID_VALUE7Column)

			Me._CMERKID_VALUE8Column = New ModelColumn(Of String, String)("CMERKID_VALUE8", tCMERKID.VALUE8Column, Nothing, vbNullString)
			Columns.Add(Me._CMERKID_VALUE8Column)

			Me._CMERKID_VALUE9Column = New ModelColumn(Of String, String)("CMERKID_VALUE9", tCMERKID.VALUE9Column, Nothing, vbNullString)
			Columns.Add(Me._CMERKID_VALUE9Column)

			Me._CMERKID_VALUE10Column = New ModelColumn(Of String, String)("CMERKID_VALUE10", tCMERKID.VALUE10Column, Nothing, vbNullString)
			Columns.Add(Me._CMERKID_VALUE10Column)

			Me._CMERKID_VALUE11Column = New ModelColumn(Of String, String)("CMERKID_VALUE11", tCMERKID.VALUE11Column, Nothing, vbNullString)
			Columns.Add(Me._CMERKID_VALUE11Column)

			Me._CMERKID_VALUE12Column = New ModelColumn(Of String, String)("CMERKID_VALUE12", tCMERKID.VALUE12Column, Nothing, vbNullString)
			Columns.Add(Me._CMERKID_VALUE12Column)

			Me._CMERKID_VALUE13Column = New ModelColumn(Of String, String)("CMERKID_VALUE13", tCMERKID.VALUE13Column, Nothing, vbNullString)
			Columns.Add(Me._CMERKID_VALUE13Column)

			Me._CMERKID_VALUE14Column = New ModelColumn(Of String, String)("CMERKID_VALUE14", tCMERKID.VALUE14Column, Nothing, vbNullString)
			Columns.Add(Me._CMERKID_VALUE14Column)

			Me._CMERKID_VALUE15Column = New ModelColumn(Of String, String)("CMERKID_VALUE15", tCMERKID.VALUE15Column, Nothing, vbNullString)
			Columns.Add(Me._CMERKID_VALUE15Column)

			Me._CMERKID_VALUE16Column = New ModelColumn(Of String, String)("CMERKID_VALUE16", tCMERKID.VALUE16Column, Nothing, vbNullString)
			Columns.Add(Me._CMERKID_VALUE16Column)

			Me._CMERKID_VALUE17Column = New ModelColumn(Of String, String)("CMERKID_VALUE17", tCMERKID.VALUE17Column, Nothing, vbNullString)
			Columns.Add(Me._CMERKID_VALUE17Column)

			' VALUE18 and VALUE19 go back to Double, matching the CMERKID table definition.
			' AKTEST20Row.CMERKID resets both to 0 when the code changes.
			Me._CMERKID_VALUE18Column = New ModelColumn(Of Double, Double)("CMERKID_VALUE18", tCMERKID.VALUE18Column, Nothing, 0.0)
			Columns.Add(Me._CMERKID_VALUE18Column)

			Me._CMERKID_VALUE19Column = New ModelColumn(Of Double, Double)("CMERKID_VALUE19", tCMERKID.VALUE19Column, Nothing, 0.0)
			Columns.Add(Me._CMERKID_VALUE19Column)

		End Sub

#Region "Columns/Properties"
		''' <summary>
		''' Backing fields are Protected so a subclass overriding CreateColumns can assign them.
		''' Each read-only property returns Nothing until CreateColumns has assigned its field.
		''' </summary>
		Protected _AKTEST20_CMERKVALUEColumn As ModelColumn(Of String, String)
		Public ReadOnly Property AKTEST20_CMERKVALUEColumn As ModelColumn(Of String, String)
			Get
				Return _AKTEST20_CMERKVALUEColumn
			End Get
		End Property
		Protected _AKTEST20_CMERKDTColumn As ModelColumn(Of Date, Date)
		Public ReadOnly Property AKTEST20_CMERKDTColumn As ModelColumn(Of Date, Date)
			Get
				Return _AKTEST20_CMERKDTColumn
			End Get
		End Property
		''' <summary>
		''' The CMERKID_ properties from here on expose the child-table bindings. AKTEST20RowView
		''' casts its container to this view and reads them to get or set each cell.
		''' </summary>
		Protected _CMERKID_VALUEColumn As ModelColumn(Of String, String)
		Public ReadOnly Property CMERKID_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _CMERKID_VALUEColumn
			End Get
		End Property
		Protected _CMERKID_VALUEFICColumn As ModelColumn(Of String, String)
		Public ReadOnly Property CMERKID_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _CMERKID_VALUEFICColumn
			End Get
		End Property
		Protected _CMERKID_VALUEQMODEColumn As ModelColumn(Of String, String)
		Public ReadOnly Property CMERKID_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _CMERKID_VALUEQMODEColumn
			End Get
		End Property
		Protected _CMERKID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Public ReadOnly Property CMERKID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _CMERKID_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Protected _CMERKID_VALUEDBColumn As ModelColumn(Of String, String)
		Public ReadOnly Property CMERKID_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _CMERKID_VALUEDBColumn
			End Get
		End Property
		''' <summary>
		''' Double-typed like its source VALUE1Column, which CMERKIDTable.AddColumns tags with the
		''' ColFunction value MITDATUM.
		''' </summary>
		Protected _CMERKID_VALUE1Column As ModelColumn(Of Double, Double)
		Public ReadOnly Property CMERKID_VALUE1Column As ModelColumn(Of Double, Double)
			Get
				Return _CMERKID_VALUE1Column
			End Get
		End Property
		Protected _CMERKID_VALUE2Column As ModelColumn(Of String, String)
		Public ReadOnly Property CMERKID_VALUE2Column As ModelColumn(Of String, String)
			Get
				Return _CMERKID_VALUE2Column
			End Get
		End Property
		Protected _CMERKID_VALUE3Column As ModelColumn(Of String, String)
		Public ReadOnly Property CMERKID_VALUE3Column As ModelColumn(Of String, String)
			Get
				Return _CMERKID_VALUE3Column
			End Get
		End Property
		Protected _CMERKID_VALUE4Column As ModelColumn(Of String, String)
		Public ReadOnly Property CMERKID_VALUE4Column As ModelColumn(Of String, String)
			Get
				Return _CMERKID_VALUE4Column
			End Get
		End Property
		Protected _CMERKID_VALUE5Column As ModelColumn(Of String, String)
		Public ReadOnly Property CMERKID_VALUE5Column As ModelColumn(Of String, String)
			Get
				Return _CMERKID_VALUE5Column
			End Get
		End Property
		Protected _CMERKID_VALUE6Column As ModelColumn(Of String, String)
		Public ReadOnly Property CMERKID_VALUE6Column As ModelColumn(Of String, String)
			Get
				Return _CMERKID_VALUE6Column
			End Get
		End Property
		Protected _CMERKID_VALUE7Column As ModelColumn(Of String, String)
		Public ReadOnly Property CMERKID_VALUE7Column As ModelColumn(Of String, String)
			Get
				Return _CMERKID_VALUE7Column
			End Get
		End Property
		Protected _CMERKID_VALUE8Column As ModelColumn(Of String, String)
		Public ReadOnly Property CMERKID_VALUE8Column As ModelColumn(Of String, String)
			Get
				Return _CMERKID_VALUE8Column
			End Get
		End Property
		Protected _CMERKID_VALUE9Column As ModelColumn(Of String, String)
		Public ReadOnly Property CMERKID_VALUE9Column As ModelColumn(Of String, String)
			Get
				Return _CMERKID_VALUE9Column
			End Get
		End Property
		Protected _CMERKID_VALUE10Column As ModelColumn(Of String, String)
		Public ReadOnly Property CMERKID_VALUE10Column As ModelColumn(Of String, String)
			Get
				Return _CMERKID_VALUE10Column
			End Get
		End Property
		Protected _CMERKID_VALUE11Column As ModelColumn(Of String, String)
		Public ReadOnly Property CMERKID_VALUE11Column As ModelColumn(Of String, String)
			Get
				Return _CMERKID_VALUE11Column
			End Get
		End Property
		Protected _CMERKID_VALUE12Column As ModelColumn(Of String, String)
		Public ReadOnly Property CMERKID_VALUE12Column As ModelColumn(Of String, String)
			Get
				Return _CMERKID_VALUE12Column
			End Get
		End Property
		Protected _CMERKID_VALUE13Column As ModelColumn(Of String, String)
		Public ReadOnly Property CMERKID_VALUE13Column As ModelColumn(Of String, String)
			Get
				Return _CMERKID_VALUE13Column
			End Get
		End Property
		Protected _CMERKID_VALUE14Column As ModelColumn(Of String, String)
		Public ReadOnly Property CMERKID_VALUE14Column As ModelColumn(Of String, String)
			Get
				Return _CMERKID_VALUE14Column
			End Get
		End Property
		Protected _CMERKID_VALUE15Column As ModelColumn(Of String, String)
		Public ReadOnly Property CMERKID_VALUE15Column As ModelColumn(Of String, String)
			Get
				Return _CMERKID_VALUE15Column
			End Get
		End Property
		Protected _CMERKID_VALUE16Column As ModelColumn(Of String, String)
		Public ReadOnly Property CMERKID_VALUE16Column As ModelColumn(Of String, String)
			Get
				Return _CMERKID_VALUE16Column
			End Get
		End Property
		Protected _CMERKID_VALUE17Column As ModelColumn(Of String, String)
		Public ReadOnly Property CMERKID_VALUE17Column As ModelColumn(Of String, String)
			Get
				Return _CMERKID_VALUE17Column
			End Get
		End Property
		''' <summary>
		''' VALUE18 and VALUE19 close the list of bound columns; both are Doubles, like their
		''' sources in CMERKIDTable.
		''' </summary>
		Protected _CMERKID_VALUE18Column As ModelColumn(Of Double, Double)
		Public ReadOnly Property CMERKID_VALUE18Column As ModelColumn(Of Double, Double)
			Get
				Return _CMERKID_VALUE18Column
			End Get
		End Property
		Protected _CMERKID_VALUE19Column As ModelColumn(Of Double, Double)
		Public ReadOnly Property CMERKID_VALUE19Column As ModelColumn(Of Double, Double)
			Get
				Return _CMERKID_VALUE19Column
			End Get
		End Property
#End Region

		''' <summary>
		''' Wraps each inner row in the row view of this class. The inner row must be an
		''' AKTEST20Table.AKTEST20Row, otherwise DirectCast throws InvalidCastException.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			Return New AKTEST20RowView(Me, DirectCast(innerRow, AKTEST20Table.AKTEST20Row))
		End Function

		''' <summary>
		''' Reports the row view type, which is what NewRow returns, rather than the table row type.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(AKTEST20RowView)
			End Get
		End Property

#Region "Tables"
		''' <summary>
		''' Data table for AKTEST20 records, with six columns and PKEY as primary key. When built
		''' under an AKTE table it also owns the CMERKID child table and the relation to it.
		''' </summary>
		Public Class AKTEST20Table
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Used by Clone. It builds the same six columns as the public constructor but creates
			''' neither the child table nor the relation.
			''' </summary>
			Protected Sub New()
				MyBase.New("AKTEST20")

				' ReadOnly fields can be assigned only in a constructor, which is why both
				' constructors repeat this block. Every field must be set before AddColumns,
				' because AddColumns adds whatever the fields hold at that moment.
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", vbNullString) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", vbNullString)
				Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", vbNullString)
				' IDX defaults to 0, the strings to vbNullString and CMERKDT to Date.MinValue. A
				' row from NewRow starts from these defaults except PKEY, which InitRow fills in.
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.CMERKVALUEColumn = New ModelColumn(Of String)("CMERKVALUE", vbNullString)
				Me.CMERKDTColumn = New ModelColumn(Of Date)("CMERKDT", Date.MinValue)

				Me.AddColumns()

				InitClass()
			End Sub
			''' <summary>
			''' Constructor for a table under an AKTE table. Besides the columns, it builds the
			''' CMERKID child table and links it.
			''' </summary>
			Public Sub New(ByVal parentTable As AKTEView.AKTETable)
				MyBase.New("AKTEST20", parentTable)
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", vbNullString) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", vbNullString)
				Me.REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", vbNullString)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.CMERKVALUEColumn = New ModelColumn(Of String)("CMERKVALUE", vbNullString)
				Me.CMERKDTColumn = New ModelColumn(Of Date)("CMERKDT", Date.MinValue)

				' Order matters here. The columns come first so PKEY exists when the relation is
				' created. The child tables come next so the CMERKID table is in place when
				' Me.Column looks up its REFPKEY column.
				Me.AddColumns()
				Me.CreateChildTables()
				' Links this table's PKEY to CMERKID.REFPKEY under the name AKTEST20_CMERKID.
				' AKTEST20Row.CMERKID_Row relies on the same key pairing when it searches the
				' child index by REFPKEY.
				CreateRelation("AKTEST20_CMERKID", Me.Columns.Column("PKEY"), Me.Column("CMERKID", "REFPKEY"), True)
				InitClass()
			End Sub

			''' <summary>
			''' The copy starts from the parameterless constructor, so construction gives it no
			''' child table and no relation. Anything further it receives comes from InitClone.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New AKTEST20Table)
			End Function

			''' <summary>
			''' Shared by both constructors, so the table has the same six columns in the same order
			''' whichever way it was built.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(PKEYColumn)
				Me.Columns.Add(REFPKEYColumn)
				Me.Columns.Add(REFPKEYMAINColumn)
				Me.Columns.Add(IDXColumn)
				Me.Columns.Add(CMERKVALUEColumn)
				Me.Columns.Add(CMERKDTColumn)
			End Sub

			''' <summary>
			''' Overridable so a subclass can change which child tables are built. The CMERKIDTable
			''' constructor receives Me as its parent table.
			''' </summary>
			Protected Overridable Sub CreateChildTables()
				Dim tchild As CMERKIDTable = New CMERKIDTable(Me)
			End Sub

			''' <summary>
			''' Chooses the view for a parent row by its runtime type, testing each recognised type
			''' in turn. The first match wins, and any other type goes to the base implementation.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ModelView
				Dim result As ModelView

				' No parent row means a root view over this whole table, built with the table-only
				' constructor.
				If parentRow Is Nothing Then
					result = New AKTEST20View(Me)
				ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
					result = New AKTEST20View(DirectCast(parentRow, AKTEView.AKTERowView), parentRelation)
				ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
					result = New AKTEST20View(DirectCast(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
				ElseIf TypeOf parentRow Is AKTEST20RowView Then
					result = New AKTEST20View(DirectCast(parentRow, AKTEST20RowView), parentRelation)
				ElseIf TypeOf parentRow Is AKTEST20Table.AKTEST20Row Then
					result = New AKTEST20View(DirectCast(parentRow, AKTEST20Table.AKTEST20Row), parentRelation)
				Else
					' Unrecognised parent types are handed to ModelTable with parentRelation and
					' parentRow unchanged.
					result = MyBase.CreateView(parentRelation, parentRow)
				End If

				Return result
			End Function

			''' <summary>
			''' Gives every new row a key at once by copying its RowIdentifier into
			''' PrimaryKeyColumn. PKEY is the only column in this table flagged IsPKey.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Every new row goes through InitRow, so a row from here already carries a PKEY when
			''' the caller gets it.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New AKTEST20Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(AKTEST20Row)
				End Get
			End Property
			''' <summary>
			''' Marks this as a data table, in contrast with CMERKIDTable, which reports
			''' ConfigArray.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.Data
				End Get
			End Property

#Region "Columns"
			''' <summary>
			''' Public ReadOnly column handles, set once in the constructors. The row classes and
			''' AKTEST20View.CreateColumns read them to address cells.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly CMERKVALUEColumn As ModelColumn(Of String)
			Public ReadOnly CMERKDTColumn As ModelColumn(Of Date)
#End Region

#Region "Rows"
			''' <summary>
			''' Typed row of AKTEST20Table. Each property casts _container to AKTEST20Table to find
			''' its column, so the row must belong to that table or the cast throws
			''' InvalidCastException.
			''' </summary>
			Public Class AKTEST20Row
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As AKTEST20Table)
					MyBase.New(table)
				End Sub

#Region "Columns"
				''' <summary>
				''' PKEY starts as the row identifier set by InitRow. CMERKID_Row looks up the child
				''' by this value, so after PKEY changes the existing child's REFPKEY no longer
				''' matches, and the next read of CMERKID_Row creates a new child.
				''' </summary>
				Public Property PKEY As String
					Get
						Return [Get](Of String)(DirectCast(_container, AKTEST20Table).PKEYColumn)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, AKTEST20Table).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY As String
					Get
						Return [Get](Of String)(DirectCast(_container, AKTEST20Table).REFPKEYColumn)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, AKTEST20Table).REFPKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEYMAIN As String
					Get
						Return [Get](Of String)(DirectCast(_container, AKTEST20Table).REFPKEYMAINColumn)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, AKTEST20Table).REFPKEYMAINColumn, value)
					End Set
				End Property
				Public Property IDX As Integer
					Get
						Return [Get](Of Integer)(DirectCast(_container, AKTEST20Table).IDXColumn)
					End Get
					Set(value As Integer)
						[Set](Of Integer)(DirectCast(_container, AKTEST20Table).IDXColumn, value)
					End Set
				End Property
				Public Property CMERKVALUE As String
					Get
						Return [Get](Of String)(DirectCast(_container, AKTEST20Table).CMERKVALUEColumn)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, AKTEST20Table).CMERKVALUEColumn, value)
					End Set
				End Property
				''' <summary>
				''' Typed Date access; the column's declared default is Date.MinValue.
				''' </summary>
				Public Property CMERKDT As Date
					Get
						Return [Get](Of Date)(DirectCast(_container, AKTEST20Table).CMERKDTColumn)
					End Get
					Set(value As Date)
						[Set](Of Date)(DirectCast(_container, AKTEST20Table).CMERKDTColumn, value)
					End Set
				End Property

				''' <summary>
				''' Finds the CMERKID row for this record, or creates one on demand. Reading this
				''' property can therefore add a row to the child table.
				''' </summary>
				Public ReadOnly Property CMERKID_Row As CMERKIDTable.CMERKIDRow
					Get
						Dim result As CMERKIDTable.CMERKIDRow
						' Resolves the child table by the name CMERKID, the same name CMERKIDTable
						' passes to its base constructor.
						Dim t As CMERKIDTable = Me.GetSafeChildTableProperties("CMERKID")
						' Uses the index on REFPKEY to collect the child rows whose REFPKEY equals
						' this row's PKEY.
						Dim rows As ObroFen.Data.Collections.ModelRowCollection = t.IndexContainer.GetIndex(t.REFPKEYColumn).Rows(Me.PKEY)

						' When there is no child yet, one is created with a fresh PKEY and its
						' REFPKEY pointing at this row. The next lookup with the same PKEY then
						' finds it instead of creating another.
						If rows.Count = 0 Then
							result = t.NewRow
							' InitRow has already set PKEY to the row identifier; it is replaced
							' here by a new GUID in the N format, which is 32 hexadecimal digits
							' with no hyphens or braces.
							result.PKEY = Guid.NewGuid.ToString("N")
							result.REFPKEY = Me.PKEY
							t.AddRow(result)
						Else
							' When several children match, only the first is used; the others are
							' neither read nor changed here.
							result = rows(0)
						End If

						Return result
					End Get
				End Property
				''' <summary>
				''' The code value lives in the child row's VALUEDB. Reading it may create the child
				''' row through CMERKID_Row.
				''' </summary>
				Public Property CMERKID As String
					Get
						Return CMERKID_Row.VALUEDB
					End Get
					Set(value As String)
						' The With block evaluates CMERKID_Row once. Every assignment below
						' therefore targets the same child row, and at most one row is created.
						With CMERKID_Row
							' Writes happen only when CommonFunctions.Compare.String reports the
							' new value as different from VALUEDB. Assigning the current value
							' leaves VALUE and VALUE1 to VALUE19 as they are.
							If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
								' Example: with VALUEDB "A", setting "B" gives VALUEDB = "B" and
								' VALUE = "B", so CMERKID_DESC also reads "B". VALUE1, VALUE18 and
								' VALUE19 become 0 and VALUE2 to VALUE17 become Nothing. VALUEFIC,
								' VALUEQMODE, VALUEINFOCONDPARAM, IDX and the key columns are not
								' touched.
								.VALUEDB = value
								.VALUE = value
								' Doubles are reset to 0 and strings to Nothing, which equal their
								' column defaults of 0.0 and vbNullString.
								.VALUE1 = 0
								.VALUE2 = Nothing
								.VALUE3 = Nothing
								.VALUE4 = Nothing
								.VALUE5 = Nothing
								.VALUE6 = Nothing
								.VALUE7 = Nothing
								.VALUE8 = Nothing
								.VALUE9 = Nothing
								.VALUE10 = Nothing
								.VALUE11 = Nothing
								.VALUE12 = Nothing
								.VALUE13 = Nothing
								.VALUE14 = Nothing
								.VALUE15 = Nothing
								.VALUE16 = Nothing
								.VALUE17 = Nothing
								.VALUE18 = 0
								.VALUE19 = 0
							End If
						End With
					End Set
				End Property
				''' <summary>
				''' Read-only; it returns the child's VALUE. Right after the CMERKID setter changes
				''' the code, this property and CMERKID return the same string.
				''' </summary>
				Public ReadOnly Property CMERKID_DESC As String
					Get
						Return CMERKID_Row.VALUE
					End Get
				End Property
#End Region
			End Class
#End Region
		End Class
		''' <summary>
		''' Child table holding CMERKID rows, each tied to an AKTEST20 row through REFPKEY. It
		''' declares 27 columns with fields, plus the extra ¤ValueList column, and reports TableKind
		''' ConfigArray.
		''' </summary>
		Public Class CMERKIDTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Used by Clone. It builds the same columns as the public constructor but without a
			''' parent table.
			''' </summary>
			Protected Sub New()
				MyBase.New("CMERKID")

				' As in AKTEST20Table, ReadOnly fields force this block to be repeated in both
				' constructors, and all of them must be set before AddColumns.
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", vbNullString) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", vbNullString)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE", vbNullString)
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", vbNullString)
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", vbNullString)
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", vbNullString)
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", vbNullString)
				Me.VALUE1Column = New ModelColumn(Of Double)("VALUE1", 0.0)
				Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", vbNullString)
				Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", vbNullString)
				Me.VALUE4Column = New ModelColumn(Of String)("VALUE4", vbNullString)
				Me.VALUE5Column = New ModelColumn(Of String)("VALUE5", vbNullString)
				Me.VALUE6Column = New ModelColumn(Of String)("VALUE6", vbNullString)
				Me.VALUE7Column = New ModelColumn(Of String)("VALUE7", vbNullString)
				Me.VALUE8Column = New ModelColumn(Of String)("VALUE8", vbNullString)
				Me.VALUE9Column = New ModelColumn(Of String)("VALUE9", vbNullString)
				Me.VALUE10Column = New ModelColumn(Of String)("VALUE10", vbNullString)
				Me.VALUE11Column = New ModelColumn(Of String)("VALUE11", vbNullString)
				Me.VALUE12Column = New ModelColumn(Of String)("VALUE12", vbNullString)
				Me.VALUE13Column = New ModelColumn(Of String)("VALUE13", vbNullString)
				Me.VALUE14Column = New ModelColumn(Of String)("VALUE14", vbNullString)
				Me.VALUE15Column = New ModelColumn(Of String)("VALUE15", vbNullString)
				Me.VALUE16Column = New ModelColumn(Of String)("VALUE16", vbNullString)
				Me.VALUE17Column = New ModelColumn(Of String)("VALUE17", vbNullString)
				Me.VALUE18Column = New ModelColumn(Of Double)("VALUE18", 0.0)
				Me.VALUE19Column = New ModelColumn(Of Double)("VALUE19", 0.0)

				Me.AddColumns()

				InitClass()
			End Sub
			''' <summary>
			''' Called from AKTEST20Table.CreateChildTables. The parent goes to the base constructor
			''' together with the table name CMERKID, the name the AKTEST20 side uses to look this
			''' table up.
			''' </summary>
			Public Sub New(ByVal parentTable As AKTEST20Table)
				MyBase.New("CMERKID", parentTable)
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", vbNullString) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", vbNullString)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE", vbNullString)
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", vbNullString)
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", vbNullString)
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", vbNullString)
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", vbNullString)
				Me.VALUE1Column = New ModelColumn(Of Double)("VALUE1", 0.0)
				Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", vbNullString)
				Me.VALUE3Column = New ModelColumn(Of String)("VALUE3", vbNullString)
				Me.VALUE4Column = New ModelColumn(Of String)("VALUE4", vbNullString)
				Me.VALUE5Column = New ModelColumn(Of String)("VALUE5", vbNullString)
				Me.VALUE6Column = New ModelColumn(Of String)("VALUE6", vbNullString)
				Me.VALUE7Column = New ModelColumn(Of String)("VALUE7", vbNullString)
				Me.VALUE8Column = New ModelColumn(Of String)("VALUE8", vbNullString)
				Me.VALUE9Column = New ModelColumn(Of String)("VALUE9", vbNullString)
				Me.VALUE10Column = New ModelColumn(Of String)("VALUE10", vbNullString)
				Me.VALUE11Column = New ModelColumn(Of String)("VALUE11", vbNullString)
				Me.VALUE12Column = New ModelColumn(Of String)("VALUE12", vbNullString)
				Me.VALUE13Column = New ModelColumn(Of String)("VALUE13", vbNullString)
				Me.VALUE14Column = New ModelColumn(Of String)("VALUE14", vbNullString)
				Me.VALUE15Column = New ModelColumn(Of String)("VALUE15", vbNullString)
				Me.VALUE16Column = New ModelColumn(Of String)("VALUE16", vbNullString)
				Me.VALUE17Column = New ModelColumn(Of String)("VALUE17", vbNullString)
				Me.VALUE18Column = New ModelColumn(Of Double)("VALUE18", 0.0)
				Me.VALUE19Column = New ModelColumn(Of Double)("VALUE19", 0.0)

				Me.AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' The copy starts from the parameterless constructor, so construction gives it no
			''' parent table. Anything further comes from InitClone.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New CMERKIDTable)
			End Function

			''' <summary>
			''' Adds every column and tags VALUE1 to VALUE19 with a ColFunction entry in
			''' ExtendedProperties, each right after its column is added. PKEY, REFPKEY, IDX, VALUE,
			''' VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB get no tag.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(PKEYColumn)
				Me.Columns.Add(REFPKEYColumn)
				Me.Columns.Add(IDXColumn)
				Me.Columns.Add(VALUEColumn)
				Me.Columns.Add(VALUEFICColumn)
				Me.Columns.Add(VALUEQMODEColumn)
				Me.Columns.Add(VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(VALUEDBColumn)
				Me.Columns.Add(VALUE1Column)
				VALUE1Column.ExtendedProperties("ColFunction") = "MITDATUM"
				Me.Columns.Add(VALUE2Column)
				VALUE2Column.ExtendedProperties("ColFunction") = "COMBOWERTBER"
				Me.Columns.Add(VALUE3Column)
				VALUE3Column.ExtendedProperties("ColFunction") = "TABNAME"
				Me.Columns.Add(VALUE4Column)
				VALUE4Column.ExtendedProperties("ColFunction") = "PKEYSPALTE"
				Me.Columns.Add(VALUE5Column)
				VALUE5Column.ExtendedProperties("ColFunction") = "BEZFELD"
				Me.Columns.Add(VALUE6Column)
				VALUE6Column.ExtendedProperties("ColFunction") = "WHEREKLAUSEL"
				Me.Columns.Add(VALUE7Column)
				VALUE7Column.ExtendedProperties("ColFunction") = "ORDERBYKLAUSEL"
				Me.Columns.Add(VALUE8Column)
				VALUE8Column.ExtendedProperties("ColFunction") = "BEZFELDAUSLBER(1)"
				Me.Columns.Add(VALUE9Column)
				VALUE9Column.ExtendedProperties("ColFunction") = "BEZFELDAUSLBER(2)"
				Me.Columns.Add(VALUE10Column)
				VALUE10Column.ExtendedProperties("ColFunction") = "BEZFELDAUSLBER(3)"
				Me.Columns.Add(VALUE11Column)
				VALUE11Column.ExtendedProperties("ColFunction") = "BEZFELDAUSLBER(4)"
				Me.Columns.Add(VALUE12Column)
				VALUE12Column.ExtendedProperties("ColFunction") = "LEEREINTRAG"
				Me.Columns.Add(VALUE13Column)
				VALUE13Column.ExtendedProperties("ColFunction") = "COMBOWERTAUSL01BER"
				Me.Columns.Add(VALUE14Column)
				VALUE14Column.ExtendedProperties("ColFunction") = "COMBOWERTAUSL02BER"
				Me.Columns.Add(VALUE15Column)
				VALUE15Column.ExtendedProperties("ColFunction") = "COMBOWERTAUSL03BER"
				Me.Columns.Add(VALUE16Column)
				VALUE16Column.ExtendedProperties("ColFunction") = "COMBOWERTAUSL04BER"
				Me.Columns.Add(VALUE17Column)
				VALUE17Column.ExtendedProperties("ColFunction") = "TOOLTIPTEXT"
				Me.Columns.Add(VALUE18Column)
				VALUE18Column.ExtendedProperties("ColFunction") = "DATUMOBLIGA "
				Me.Columns.Add(VALUE19Column)
				VALUE19Column.ExtendedProperties("ColFunction") = "KEINEINTRAG"
				' ¤ValueList has no backing field and no row property, so code reaches it by name
				' through Columns. It is also not bound in AKTEST20View.CreateColumns.
				Me.Columns.Add(New ModelColumn(Of String)("¤ValueList", vbNullString))
			End Sub

			''' <summary>
			''' Same key rule as AKTEST20Table.InitRow. For a child created by
			''' AKTEST20Row.CMERKID_Row, this PKEY is then replaced by a GUID string.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New CMERKIDRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(CMERKIDRow)
				End Get
			End Property
			''' <summary>
			''' ConfigArray, unlike the Data kind reported by AKTEST20Table.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.ConfigArray
				End Get
			End Property

#Region "Columns"
			''' <summary>
			''' Public ReadOnly column handles used by CMERKIDRow and by AKTEST20View.CreateColumns;
			''' ¤ValueList has no field here.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
			Public ReadOnly VALUE1Column As ModelColumn(Of Double)
			Public ReadOnly VALUE2Column As ModelColumn(Of String)
			Public ReadOnly VALUE3Column As ModelColumn(Of String)
			Public ReadOnly VALUE4Column As ModelColumn(Of String)
			Public ReadOnly VALUE5Column As ModelColumn(Of String)
			Public ReadOnly VALUE6Column As ModelColumn(Of String)
			Public ReadOnly VALUE7Column As ModelColumn(Of String)
			Public ReadOnly VALUE8Column As ModelColumn(Of String)
			Public ReadOnly VALUE9Column As ModelColumn(Of String)
			Public ReadOnly VALUE10Column As ModelColumn(Of String)
			Public ReadOnly VALUE11Column As ModelColumn(Of String)
			Public ReadOnly VALUE12Column As ModelColumn(Of String)
			Public ReadOnly VALUE13Column As ModelColumn(Of String)
			Public ReadOnly VALUE14Column As ModelColumn(Of String)
			Public ReadOnly VALUE15Column As ModelColumn(Of String)
			Public ReadOnly VALUE16Column As ModelColumn(Of String)
			Public ReadOnly VALUE17Column As ModelColumn(Of String)
			Public ReadOnly VALUE18Column As ModelColumn(Of Double)
			Public ReadOnly VALUE19Column As ModelColumn(Of Double)
#End Region

#Region "Rows"
			''' <summary>
			''' Typed row for CMERKID. Every accessor casts _container to CMERKIDTable, so the row
			''' must belong to such a table or DirectCast throws InvalidCastException.
			''' </summary>
			Public Class CMERKIDRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As CMERKIDTable)
					MyBase.New(table)
				End Sub

#Region "Columns"
				Public Property PKEY As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDTable).PKEYColumn)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, CMERKIDTable).PKEYColumn, value)
					End Set
				End Property
				''' <summary>
				''' Holds the PKEY of the owning AKTEST20 row. AKTEST20Row.CMERKID_Row finds this
				''' row through an index on this column.
				''' </summary>
				Public Property REFPKEY As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDTable).REFPKEYColumn)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, CMERKIDTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX As Integer
					Get
						Return [Get](Of Integer)(DirectCast(_container, CMERKIDTable).IDXColumn)
					End Get
					Set(value As Integer)
						[Set](Of Integer)(DirectCast(_container, CMERKIDTable).IDXColumn, value)
					End Set
				End Property
				''' <summary>
				''' Text returned by AKTEST20Row.CMERKID_DESC; the CMERKID setter copies the new
				''' code into it.
				''' </summary>
				Public Property VALUE As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDTable).VALUEColumn)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, CMERKIDTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDTable).VALUEFICColumn)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, CMERKIDTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, CMERKIDTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, CMERKIDTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				''' <summary>
				''' Holds the code itself. AKTEST20Row.CMERKID reads and writes it, and a change
				''' made there clears VALUE1 to VALUE19.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDTable).VALUEDBColumn)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, CMERKIDTable).VALUEDBColumn, value)
					End Set
				End Property
				''' <summary>
				''' Double column tagged MITDATUM in CMERKIDTable.AddColumns; it is reset to 0 when
				''' the CMERKID code changes.
				''' </summary>
				Public Property VALUE1 As Double
					Get
						Return [Get](Of Double)(DirectCast(_container, CMERKIDTable).VALUE1Column)
					End Get
					Set(value As Double)
						[Set](Of Double)(DirectCast(_container, CMERKIDTable).VALUE1Column, value)
					End Set
				End Property
				''' <summary>
				''' VALUE2 to VALUE17 are strings that are reset to Nothing on a code change. Each
				''' carries its own ColFunction tag from AddColumns.
				''' </summary>
				Public Property VALUE2 As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDTable).VALUE2Column)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, CMERKIDTable).VALUE2Column, value)
					End Set
				End Property
				Public Property VALUE3 As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDTable).VALUE3Column)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, CMERKIDTable).VALUE3Column, value)
					End Set
				End Property
				Public Property VALUE4 As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDTable).VALUE4Column)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, CMERKIDTable).VALUE4Column, value)
					End Set
				End Property
				Public Property VALUE5 As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDTable).VALUE5Column)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, CMERKIDTable).VALUE5Column, value)
					End Set
				End Property
				Public Property VALUE6 As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDTable).VALUE6Column)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, CMERKIDTable).VALUE6Column, value)
					End Set
				End Property
				Public Property VALUE7 As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDTable).VALUE7Column)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, CMERKIDTable).VALUE7Column, value)
					End Set
				End Property
				Public Property VALUE8 As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDTable).VALUE8Column)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, CMERKIDTable).VALUE8Column, value)
					End Set
				End Property
				Public Property VALUE9 As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDTable).VALUE9Column)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, CMERKIDTable).VALUE9Column, value)
					End Set
				End Property
				Public Property VALUE10 As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDTable).VALUE10Column)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, CMERKIDTable).VALUE10Column, value)
					End Set
				End Property
				Public Property VALUE11 As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDTable).VALUE11Column)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, CMERKIDTable).VALUE11Column, value)
					End Set
				End Property
				Public Property VALUE12 As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDTable).VALUE12Column)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, CMERKIDTable).VALUE12Column, value)
					End Set
				End Property
				Public Property VALUE13 As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDTable).VALUE13Column)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, CMERKIDTable).VALUE13Column, value)
					End Set
				End Property
				Public Property VALUE14 As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDTable).VALUE14Column)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, CMERKIDTable).VALUE14Column, value)
					End Set
				End Property
				Public Property VALUE15 As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDTable).VALUE15Column)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, CMERKIDTable).VALUE15Column, value)
					End Set
				End Property
				Public Property VALUE16 As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDTable).VALUE16Column)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, CMERKIDTable).VALUE16Column, value)
					End Set
				End Property
				Public Property VALUE17 As String
					Get
						Return [Get](Of String)(DirectCast(_container, CMERKIDTable).VALUE17Column)
					End Get
					Set(value As String)
						[Set](Of String)(DirectCast(_container, CMERKIDTable).VALUE17Column, value)
					End Set
				End Property
				''' <summary>
				''' VALUE18 and VALUE19 are Doubles that are reset to 0 on a code change.
				''' </summary>
				Public Property VALUE18 As Double
					Get
						Return [Get](Of Double)(DirectCast(_container, CMERKIDTable).VALUE18Column)
					End Get
					Set(value As Double)
						[Set](Of Double)(DirectCast(_container, CMERKIDTable).VALUE18Column, value)
					End Set
				End Property
				Public Property VALUE19 As Double
					Get
						Return [Get](Of Double)(DirectCast(_container, CMERKIDTable).VALUE19Column)
					End Get
					Set(value As Double)
						[Set](Of Double)(DirectCast(_container, CMERKIDTable).VALUE19Column, value)
					End Set
				End Property
#End Region
			End Class
#End Region
		End Class
#End Region

#Region "Views"
		Partial Public Class AKTEST20RowView
			Inherits ModelRowView

#Region "Columns"
			''' <summary>
			''' Each property casts _container to AKTEST20View and reads or writes the cell through
			''' the matching view column, so the row view must belong to that view. DisplayName sets
			''' the label that property grids and bound controls show.
			''' </summary>
			<DisplayName("CMERKVALUE")>
			Public Property AKTEST20_CMERKVALUE As String
				Get
					Return [Get](Of String)(DirectCast(_container, AKTEST20View).AKTEST20_CMERKVALUEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, AKTEST20View).AKTEST20_CMERKVALUEColumn, value)
				End Set
			End Property
			''' <summary>
			''' Date property whose label drops the AKTEST20_ prefix; an unset value follows the
			''' view column default Date.MinValue.
			''' </summary>
			<DisplayName("CMERKDT")>
			Public Property AKTEST20_CMERKDT As Date
				Get
					Return [Get](Of Date)(DirectCast(_container, AKTEST20View).AKTEST20_CMERKDTColumn)
				End Get
				Set(value As Date)
					[Set](Of Date)(DirectCast(_container, AKTEST20View).AKTEST20_CMERKDTColumn, value)
				End Set
			End Property
			''' <summary>
			''' Labelled CMERKID_DESC to match AKTEST20Row.CMERKID_DESC, which reads the same VALUE
			''' column.
			''' </summary>
			<DisplayName("CMERKID_DESC")>
			Public Property CMERKID_VALUE As String
				Get
					Return [Get](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUEColumn, value)
				End Set
			End Property
			<DisplayName("CMERKID_VALUEFIC")>
			Public Property CMERKID_VALUEFIC As String
				Get
					Return [Get](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUEFICColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUEFICColumn, value)
				End Set
			End Property
			<DisplayName("CMERKID_VALUEQMODE")>
			Public Property CMERKID_VALUEQMODE As String
				Get
					Return [Get](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUEQMODEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUEQMODEColumn, value)
				End Set
			End Property
			<DisplayName("CMERKID_VALUEINFOCONDPARAM")>
			Public Property CMERKID_VALUEINFOCONDPARAM As String
				Get
					Return [Get](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			''' <summary>
			''' Labelled CMERKID because it is bound to VALUEDB, the column AKTEST20Row.CMERKID
			''' reads. This setter writes through the view column, so it does not itself reset VALUE
			''' and VALUE1 to VALUE19 the way AKTEST20Row.CMERKID does.
			''' </summary>
			<DisplayName("CMERKID")>
			Public Property CMERKID_VALUEDB As String
				Get
					Return [Get](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUEDBColumn)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUEDBColumn, value)
				End Set
			End Property
			''' <summary>
			''' Double, like its source. This and the remaining VALUE properties use their own name
			''' as label.
			''' </summary>
			<DisplayName("CMERKID_VALUE1")>
			Public Property CMERKID_VALUE1 As Double
				Get
					Return [Get](Of Double)(DirectCast(_container, AKTEST20View).CMERKID_VALUE1Column)
				End Get
				Set(value As Double)
					[Set](Of Double)(DirectCast(_container, AKTEST20View).CMERKID_VALUE1Column, value)
				End Set
			End Property
			<DisplayName("CMERKID_VALUE2")>
			Public Property CMERKID_VALUE2 As String
				Get
					Return [Get](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE2Column)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE2Column, value)
				End Set
			End Property
			<DisplayName("CMERKID_VALUE3")>
			Public Property CMERKID_VALUE3 As String
				Get
					Return [Get](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE3Column)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE3Column, value)
				End Set
			End Property
			<DisplayName("CMERKID_VALUE4")>
			Public Property CMERKID_VALUE4 As String
				Get
					Return [Get](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE4Column)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE4Column, value)
				End Set
			End Property
			<DisplayName("CMERKID_VALUE5")>
			Public Property CMERKID_VALUE5 As String
				Get
					Return [Get](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE5Column)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE5Column, value)
				End Set
			End Property
			<DisplayName("CMERKID_VALUE6")>
			Public Property CMERKID_VALUE6 As String
				Get
					Return [Get](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE6Column)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE6Column, value)
				End Set
			End Property
			<DisplayName("CMERKID_VALUE7")>
			Public Property CMERKID_VALUE7 As String
				Get
					Return [Get](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE7Column)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE7Column, value)
				End Set
			End Property
			<DisplayName("CMERKID_VALUE8")>
			Public Property CMERKID_VALUE8 As String
				Get
					Return [Get](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE8Column)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE8Column, value)
				End Set
			End Property
			<DisplayName("CMERKID_VALUE9")>
			Public Property CMERKID_VALUE9 As String
				Get
					Return [Get](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE9Column)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE9Column, value)
				End Set
			End Property
			<DisplayName("CMERKID_VALUE10")>
			Public Property CMERKID_VALUE10 As String
				Get
					Return [Get](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE10Column)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE10Column, value)
				End Set
			End Property
			<DisplayName("CMERKID_VALUE11")>
			Public Property CMERKID_VALUE11 As String
				Get
					Return [Get](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE11Column)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE11Column, value)
				End Set
			End Property
			<DisplayName("CMERKID_VALUE12")>
			Public Property CMERKID_VALUE12 As String
				Get
					Return [Get](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE12Column)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE12Column, value)
				End Set
			End Property
			<DisplayName("CMERKID_VALUE13")>
			Public Property CMERKID_VALUE13 As String
				Get
					Return [Get](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE13Column)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE13Column, value)
				End Set
			End Property
			<DisplayName("CMERKID_VALUE14")>
			Public Property CMERKID_VALUE14 As String
				Get
					Return [Get](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE14Column)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE14Column, value)
				End Set
			End Property
			<DisplayName("CMERKID_VALUE15")>
			Public Property CMERKID_VALUE15 As String
				Get
					Return [Get](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE15Column)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE15Column, value)
				End Set
			End Property
			<DisplayName("CMERKID_VALUE16")>
			Public Property CMERKID_VALUE16 As String
				Get
					Return [Get](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE16Column)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE16Column, value)
				End Set
			End Property
			<DisplayName("CMERKID_VALUE17")>
			Public Property CMERKID_VALUE17 As String
				Get
					Return [Get](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE17Column)
				End Get
				Set(value As String)
					[Set](Of String)(DirectCast(_container, AKTEST20View).CMERKID_VALUE17Column, value)
				End Set
			End Property
			<DisplayName("CMERKID_VALUE18")>
			Public Property CMERKID_VALUE18 As Double
				Get
					Return [Get](Of Double)(DirectCast(_container, AKTEST20View).CMERKID_VALUE18Column)
				End Get
				Set(value As Double)
					[Set](Of Double)(DirectCast(_container, AKTEST20View).CMERKID_VALUE18Column, value)
				End Set
			End Property
			''' <summary>
			''' Last bound column. The view offers no property for ¤ValueList or for the key columns
			''' of either table.
			''' </summary>
			<DisplayName("CMERKID_VALUE19")>
			Public Property CMERKID_VALUE19 As Double
				Get
					Return [Get](Of Double)(DirectCast(_container, AKTEST20View).CMERKID_VALUE19Column)
				End Get
				Set(value As Double)
					[Set](Of Double)(DirectCast(_container, AKTEST20View).CMERKID_VALUE19Column, value)
				End Set
			End Property
#End Region
		End Class
#End Region
	End Class
End Namespace
