' Builds a flat view over a SENDST01 table and its two child tables, GROUPID and ID, by wrapping
' each source column in a view column whose name carries its table as a prefix. SENDST01Table
' defines its own columns, and when built with a parent SEND table it also creates both child
' tables and links its PKEY to their REFPKEY. Each SENDST01Row reaches its single GROUPID or ID
' child row through an index on REFPKEY and adds that row on first access if none exists. The
' GROUPID and ID properties write the same code into VALUEDB and VALUE, and ID also clears VALUE1.
' CreateView picks a view constructor from the runtime type of the parent row, and SENDST01RowView
' reads and writes the prefixed view columns.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data.Specialized
Imports Generics=ObroFen.Data.Generic
Imports ObroFen.Data
Imports PatConstants

Namespace BaseTypes.P6.SEND
''' <summary>
''' A view whose columns come from three tables found under the names SENDST01, GROUPID and ID;
''' every view column is a ModelColumn(Of String, String) wrapped around one column of one of those
''' tables.
''' </summary>
Public Class SENDST01View
	Inherits ObroFen.Data.Specialized.ModelView

	''' <summary>
	''' The view columns are filled only in CreateColumns, so they stay Nothing until the base class
	''' calls it; SENDST01RowView reads these protected fields directly rather than through the
	''' public properties.
	''' </summary>
	Protected _SENDST01_PARTColumn As Generics.ModelColumn(Of String, String)
	Protected _GROUPID_VALUEColumn As Generics.ModelColumn(Of String, String)
	Protected _GROUPID_VALUEFICColumn As Generics.ModelColumn(Of String, String)
	Protected _GROUPID_VALUEQMODEColumn As Generics.ModelColumn(Of String, String)
	Protected _GROUPID_VALUEINFOCONDPARAMColumn As Generics.ModelColumn(Of String, String)
	Protected _GROUPID_VALUEDBColumn As Generics.ModelColumn(Of String, String)
	''' <summary>
	''' The ID group has one more column, VALUE1, than the GROUPID group; apart from that the two
	''' groups match.
	''' </summary>
	Protected _ID_VALUEColumn As Generics.ModelColumn(Of String, String)
	Protected _ID_VALUEFICColumn As Generics.ModelColumn(Of String, String)
	Protected _ID_VALUEQMODEColumn As Generics.ModelColumn(Of String, String)
	Protected _ID_VALUEINFOCONDPARAMColumn As Generics.ModelColumn(Of String, String)
	Protected _ID_VALUEDBColumn As Generics.ModelColumn(Of String, String)
	Protected _ID_VALUE1Column As Generics.ModelColumn(Of String, String)

	''' <summary>
	''' Used when there is no parent row, which is what CreateView does for a Nothing parentRow;
	''' every constructor passes the same view name, "SEND_SENDST01".
	''' </summary>
	Public Sub New(ByVal mt As SENDST01View.SENDST01Table)
		MyBase.New("SEND_SENDST01", mt)
	End Sub
	
	''' <summary>
	''' The four parent-row overloads differ only in the static type of the parent; each one casts
	''' it to ModelRowBase and passes it with the relation to the same base constructor, so
	''' CreateView can call them straight after its TypeOf checks.
	''' </summary>
	Public Sub New(ByVal parentRow As SENDView.SENDRowView, ByVal relation As ModelRelation)
		MyBase.New("SEND_SENDST01", CType(parentRow,ModelRowBase), relation)
	End Sub

	Public Sub New(ByVal parentRow As SENDView.SENDTable.SENDRow, ByVal relation As ModelRelation)
		MyBase.New("SEND_SENDST01", CType(parentRow,ModelRowBase), relation)
	End Sub

	''' <summary>
	''' This overload and the next one accept a SENDST01 row, or its row view, as the parent, not a
	''' SEND row.
	''' </summary>
	Public Sub New(ByVal parentRow As SENDST01View.SENDST01RowView, ByVal relation As ModelRelation)
		MyBase.New("SEND_SENDST01", CType(parentRow,ModelRowBase), relation)
	End Sub
	
	Public Sub New(ByVal parentRow As SENDST01View.SENDST01Table.SENDST01Row, ByVal relation As ModelRelation)
		MyBase.New("SEND_SENDST01", CType(parentRow,ModelRowBase), relation)
	End Sub


	''' <summary>
	''' Gets the three source tables by the names their constructors gave them; DirectCast throws
	''' InvalidCastException if an entry has another type, and the view columns are added in the
	''' order SENDST01, GROUPID, ID.
	''' </summary>
	Protected Overrides Sub CreateColumns()
		Dim tSENDST01 As SENDST01View.SENDST01Table=DirectCast(_tables("SENDST01"),SENDST01View.SENDST01Table)
		Dim tGROUPID As SENDST01View.GROUPIDTable=DirectCast(_tables("GROUPID"),SENDST01View.GROUPIDTable)
		Dim tID As SENDST01View.IDTable=DirectCast(_tables("ID"),SENDST01View.IDTable)


		'Columns for Table SENDST01
		Me._SENDST01_PARTColumn=New Generics.ModelColumn(Of String,String)("SENDST01_PART",tSENDST01.PARTColumn,Nothing,Nothing)
		' Each view name is the source table name followed by the column name, so GROUPID.VALUE
		' and ID.VALUE turn into GROUPID_VALUE and ID_VALUE; without the prefix the two groups
		' would use the same names.
		Columns.Add(Me._SENDST01_PARTColumn)

		'Columns for Table GROUPID
		Me._GROUPID_VALUEColumn=New Generics.ModelColumn(Of String,String)("GROUPID_VALUE",tGROUPID.VALUEColumn,Nothing,Nothing)
		Columns.Add(Me._GROUPID_VALUEColumn)
		Me._GROUPID_VALUEFICColumn=New Generics.ModelColumn(Of String,String)("GROUPID_VALUEFIC",tGROUPID.VALUEFICColumn,Nothing,Nothing)
		Columns.Add(Me._GROUPID_VALUEFICColumn)
		Me._GROUPID_VALUEQMODEColumn=New Generics.ModelColumn(Of String,String)("GROUPID_VALUEQMODE",tGROUPID.VALUEQMODEColumn,Nothing,Nothing)
		Columns.Add(Me._GROUPID_VALUEQMODEColumn)
		Me._GROUPID_VALUEINFOCONDPARAMColumn=New Generics.ModelColumn(Of String,String)("GROUPID_VALUEINFOCONDPARAM",tGROUPID.VALUEINFOCONDPARAMColumn,Nothing,Nothing)
		Columns.Add(Me._GROUPID_VALUEINFOCONDPARAMColumn)
		Me._GROUPID_VALUEDBColumn=New Generics.ModelColumn(Of String,String)("GROUPID_VALUEDB",tGROUPID.VALUEDBColumn,Nothing,Nothing)
		Columns.Add(Me._GROUPID_VALUEDBColumn)

		'Columns for Table ID
		Me._ID_VALUEColumn=New Generics.ModelColumn(Of String,String)("ID_VALUE",tID.VALUEColumn,Nothing,Nothing)
		Columns.Add(Me._ID_VALUEColumn)
		Me._ID_VALUEFICColumn=New Generics.ModelColumn(Of String,String)("ID_VALUEFIC",tID.VALUEFICColumn,Nothing,Nothing)
		Columns.Add(Me._ID_VALUEFICColumn)
		Me._ID_VALUEQMODEColumn=New Generics.ModelColumn(Of String,String)("ID_VALUEQMODE",tID.VALUEQMODEColumn,Nothing,Nothing)
		Columns.Add(Me._ID_VALUEQMODEColumn)
		Me._ID_VALUEINFOCONDPARAMColumn=New Generics.ModelColumn(Of String,String)("ID_VALUEINFOCONDPARAM",tID.VALUEINFOCONDPARAMColumn,Nothing,Nothing)
		Columns.Add(Me._ID_VALUEINFOCONDPARAMColumn)
		Me._ID_VALUEDBColumn=New Generics.ModelColumn(Of String,String)("ID_VALUEDB",tID.VALUEDBColumn,Nothing,Nothing)
		Columns.Add(Me._ID_VALUEDBColumn)
		' VALUE1 exists only on the ID table, so the GROUPID group has no matching column.
		Me._ID_VALUE1Column=New Generics.ModelColumn(Of String,String)("ID_VALUE1",tID.VALUE1Column,Nothing,Nothing)
		Columns.Add(Me._ID_VALUE1Column)
	End Sub


	''' <summary>
	''' These read-only properties return the fields CreateColumns set and are Nothing if read
	''' before it runs.
	''' </summary>
	Public ReadOnly Property SENDST01_PARTColumn() As Generics.ModelColumn(Of String, String)
		Get
			Return Me._SENDST01_PARTColumn
		End Get
	End Property
	Public ReadOnly Property GROUPID_VALUEColumn() As Generics.ModelColumn(Of String, String)
		Get
			Return Me._GROUPID_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property GROUPID_VALUEFICColumn() As Generics.ModelColumn(Of String, String)
		Get
			Return Me._GROUPID_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property GROUPID_VALUEQMODEColumn() As Generics.ModelColumn(Of String, String)
		Get
			Return Me._GROUPID_VALUEQMODEColumn
		End Get
	End Property
	Public ReadOnly Property GROUPID_VALUEINFOCONDPARAMColumn() As Generics.ModelColumn(Of String, String)
		Get
			Return Me._GROUPID_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property GROUPID_VALUEDBColumn() As Generics.ModelColumn(Of String, String)
		Get
			Return Me._GROUPID_VALUEDBColumn
		End Get
	End Property
	Public ReadOnly Property ID_VALUEColumn() As Generics.ModelColumn(Of String, String)
		Get
			Return Me._ID_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property ID_VALUEFICColumn() As Generics.ModelColumn(Of String, String)
		Get
			Return Me._ID_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property ID_VALUEQMODEColumn() As Generics.ModelColumn(Of String, String)
		Get
			Return Me._ID_VALUEQMODEColumn
		End Get
	End Property
	Public ReadOnly Property ID_VALUEINFOCONDPARAMColumn() As Generics.ModelColumn(Of String, String)
		Get
			Return Me._ID_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property ID_VALUEDBColumn() As Generics.ModelColumn(Of String, String)
		Get
			Return Me._ID_VALUEDBColumn
		End Get
	End Property
	Public ReadOnly Property ID_VALUE1Column() As Generics.ModelColumn(Of String, String)
		Get
			Return Me._ID_VALUE1Column
		End Get
	End Property

	''' <summary>
	''' Wraps a base row in the typed row view; the DirectCast needs innerRow to be a SENDST01Row
	''' and throws for any other row type.
	''' </summary>
	Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
		Return New SENDST01View.SENDST01RowView(Me,DirectCast(innerRow,SENDST01View.SENDST01Table.SENDST01Row))
	End Function

	''' <summary>
	''' Visual Basic ignores case in names, so SENDST01ROWVIEW resolves to the nested
	''' SENDST01RowView class.
	''' </summary>
	Public Overrides ReadOnly Property RowType() As System.Type
		Get
			Return GetType(SENDST01ROWVIEW)
		End Get
	End Property


	''' <summary>
	''' The main table, with columns PKEY, REFPKEY, REFPKEYMAIN, IDX and PART; built with a parent
	''' SEND table, it also owns the GROUPID and ID tables and links to them.
	''' </summary>
	Public Class SENDST01Table
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' These column fields are ReadOnly and are set only in the constructors, before AddColumns
		''' registers them.
		''' </summary>
		Public ReadOnly PKEYColumn As Generics.ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As Generics.ModelColumn(Of String)
		Public ReadOnly REFPKEYMAINColumn As Generics.ModelColumn(Of String)
		''' <summary>
		''' IDX has type Double here and defaults to 0, while in GROUPID and ID it has type Integer.
		''' </summary>
		Public ReadOnly IDXColumn As Generics.ModelColumn(Of Double)
		Public ReadOnly PARTColumn As Generics.ModelColumn(Of String)

		''' <summary>
		''' The parameterless constructor used by Clone adds the columns and calls InitClass but
		''' creates no child tables and no relations, unlike the constructor that takes a parent
		''' table.
		''' </summary>
		Protected Sub New()
			MyBase.New("SENDST01")
			Me.PKEYColumn=New Generics.ModelColumn(Of String)("PKEY")
			Me.PKEYColumn.IsPKey=True
			Me.REFPKEYColumn=New Generics.ModelColumn(Of String)("REFPKEY")
			Me.REFPKEYMAINColumn=New Generics.ModelColumn(Of String)("REFPKEYMAIN")
			Me.IDXColumn=New Generics.ModelColumn(Of Double)("IDX",0)
			Me.PARTColumn=New Generics.ModelColumn(Of String)("PART")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' The order of steps matters: columns are added first so Columns.Column("PKEY") finds
		''' PKEY, child tables are created next so MyBase.Column can find GROUPID.REFPKEY and
		''' ID.REFPKEY, and InitClass runs last.
		''' </summary>
		Public Sub New(ByVal parentTable As SENDView.SENDTable)
			MyBase.New("SENDST01",parentTable)
			Me.PKEYColumn=New Generics.ModelColumn(Of String)("PKEY")
			Me.PKEYColumn.IsPKey=True
			Me.REFPKEYColumn=New Generics.ModelColumn(Of String)("REFPKEY")
			Me.REFPKEYMAINColumn=New Generics.ModelColumn(Of String)("REFPKEYMAIN")
			Me.IDXColumn=New Generics.ModelColumn(Of Double)("IDX",0)
			Me.PARTColumn=New Generics.ModelColumn(Of String)("PART")
			Me.AddColumns()
			CreateChildTables()
			' Links this table's PKEY to REFPKEY in each child table, so a child row belongs to
			' the SENDST01 row whose PKEY its REFPKEY holds; GROUPID_Row and ID_Row look up rows
			' by that same pair.
			MyBase.CreateRelation("SENDST01_GROUPID",MyBase.Columns.Column("PKEY"),MyBase.Column("GROUPID","REFPKEY"),True)
			MyBase.CreateRelation("SENDST01_ID",MyBase.Columns.Column("PKEY"),MyBase.Column("ID","REFPKEY"),True)
			InitClass()
		End Sub

		''' <summary>
		''' Passes a new, empty table from the protected constructor to InitClone and returns
		''' whatever InitClone gives back.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New SENDST01View.SENDST01Table)
		End Function

		''' <summary>
		''' Registers the five column fields in the order they are declared; both constructors call
		''' it before any relation or InitClass.
		''' </summary>
		Protected Sub AddColumns()
			Columns.Add(PKEYColumn)
			Columns.Add(REFPKEYColumn)
			Columns.Add(REFPKEYMAINColumn)
			Columns.Add(IDXColumn)
			Columns.Add(PARTColumn)
		End Sub

	#Region "Child Table Factory"
		''' <summary>
		''' Both child tables are constructed with Me as their parent table, and the locals are not
		''' used afterward; the relations in the constructor find these tables by the names
		''' "GROUPID" and "ID".
		''' </summary>
		Protected Overridable Sub CreateChildTables()
			Dim tGROUPID As New SENDST01View.GROUPIDTable(Me)
			Dim tID As New SENDST01View.IDTable(Me)
		End Sub
	#End Region

		''' <summary>
		''' Chooses a constructor from the runtime type of parentRow, testing each type in the order
		''' written; for example a SENDTable.SENDRow parent reaches the third test and gets a view
		''' built from that row and parentRelation, and any type not listed goes to the base
		''' CreateView.
		''' </summary>
		Public Overrides Function CreateView(Byval parentRelation As ModelRelation,Byval parentRow As ModelRowBase) As ObroFen.Data.ModelView
			If parentRow Is Nothing Then Return New SENDST01View(Me)
			If TypeOf parentRow Is SENDView.SENDRowView Then Return New SENDST01View(CType(parentRow,SENDView.SENDRowView),parentRelation)
			If TypeOf parentRow Is SENDView.SENDTable.SENDRow Then Return New SENDST01View(CType(parentRow,SENDView.SENDTable.SENDRow),parentRelation)
			If TypeOf parentRow Is SENDST01View.SENDST01RowView Then Return New SENDST01View(CType(parentRow,SENDST01View.SENDST01RowView),parentRelation)
			If TypeOf parentRow Is SENDST01View.SENDST01Table.SENDST01Row Then Return New SENDST01View(CType(parentRow,SENDST01View.SENDST01Table.SENDST01Row),parentRelation)
			Return MyBase.CreateView(parentRelation,parentRow)
		End Function

		''' <summary>
		''' Writes the row's RowIdentifier into the table's primary key column, so a new row has a
		''' key value before any caller sets PKEY.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(Me.PrimaryKeyColumn)=result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' Creates the typed row and gives it its initial key but does not add it to the table;
		''' callers add it themselves, as GROUPID_Row does with AddRow.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New SENDST01View.SENDST01Table.SENDST01Row(Me))
		End Function

		Public Overrides ReadOnly Property RowType() as System.Type
			Get
				Return GetType(SENDST01View.SENDST01Table.SENDST01Row)
			End Get
		End Property
		''' <summary>
		''' The main table reports PrimaryReference, while both child tables report
		''' ReferenceTextInfos.
		''' </summary>
		Public Overrides ReadOnly Property TableKind() as enumTableKind
			Get
				Return enumTableKind.PrimaryReference
			End Get
		End Property

		''' <summary>
		''' Each typed accessor casts _container to SENDST01Table to reach that table's column
		''' field, so the row has to belong to a SENDST01Table.
		''' </summary>
		Public Class SENDST01Row
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As SENDST01View.SENDST01Table)
				MyBase.New(table)
			End Sub

			''' <summary>
			''' PKEY is the value that child rows store in REFPKEY, and GROUPID_Row and ID_Row use
			''' it as the lookup key.
			''' </summary>
			Public Property PKEY() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SENDST01View.SENDST01Table).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container,SENDST01View.SENDST01Table).PKEYColumn,value)
				End Set
			End Property

			Public Property REFPKEY() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SENDST01View.SENDST01Table).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container,SENDST01View.SENDST01Table).REFPKEYColumn,value)
				End Set
			End Property

			Public Property REFPKEYMAIN() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SENDST01View.SENDST01Table).REFPKEYMAINColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container,SENDST01View.SENDST01Table).REFPKEYMAINColumn,value)
				End Set
			End Property

			Public Property IDX() As Double
				Get
					Return Me.Get(Of Double)(CType(Me._container,SENDST01View.SENDST01Table).IDXColumn)
				End Get
				Set(ByVal value As Double)
					Me.Set(Of Double)(CType(Me._container,SENDST01View.SENDST01Table).IDXColumn,value)
				End Set
			End Property

			Public Property PART() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SENDST01View.SENDST01Table).PARTColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container,SENDST01View.SENDST01Table).PARTColumn,value)
				End Set
			End Property


			''' <summary>
			''' Searches the GROUPID table through an index on REFPKEY using this row's PKEY and
			''' returns the first match; when there is none, it creates a child row, gives it a new
			''' key, points it at this row and adds it, so reading this property can add a row.
			''' </summary>
			Public ReadOnly Property GROUPID_Row() As SENDST01View.GROUPIDTable.GROUPIDRow
				Get
					Dim tGROUPID As SENDST01View.GROUPIDTable=DirectCast(GetSafeChildTableProperties("GROUPID"),SENDST01View.GROUPIDTable)
					' The lookup uses the current PKEY, so a child row added while PKEY had
					' another value is not found after PKEY changes, and a new child row is
					' created instead.
					Dim rows As ObroFen.Data.Collections.ModelRowCollection= tGROUPID.IndexContainer.GetIndex(New ModelColumn() {tGROUPID.REFPKEYColumn}).Rows(Me.PKEY)
					If rows.Count<>0 Then
						' When several child rows share the same REFPKEY, only the first row in
						' the index result is used.
						Return DirectCast(rows(0),SENDST01View.GROUPIDTable.GROUPIDRow)
					Else
						Dim newRow As SENDST01View.GROUPIDTable.GROUPIDRow=DirectCast(tGROUPID.NewRow(),SENDST01View.GROUPIDTable.GROUPIDRow)
						' A Guid formatted with "N" gives 32 hex digits with no hyphens, and it
						' replaces the RowIdentifier that InitRow wrote into the key.
						newRow.PKEY=System.Guid.NewGuid.ToString("N")
						newRow.REFPKEY=Me.PKEY
						tGROUPID.AddRow(newRow)
						Return newRow
					End If
				End Get
			End Property
			''' <summary>
			''' Both get and set go through GROUPID_Row, so they add a GROUPID child row when none
			''' exists yet.
			''' </summary>
			Public Property GROUPID() As String
				Get
					Return Me.GROUPID_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.GROUPID_Row
						' Writes only when Compare.String says the stored and new values differ;
						' for example with VALUEDB "A", setting "B" writes "B" into both VALUEDB
						' and VALUE, and setting "B" again writes nothing.
						If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB,value) Then
							.VALUEDB=value
							.VALUE=value
						End If
					End With
				End Set
			End Property
			''' <summary>
			''' Returns VALUE, which the GROUPID setter overwrites with the raw code, so it equals
			''' VALUEDB until some other code writes a different VALUE.
			''' </summary>
			Public ReadOnly Property GROUPID_DESC() As String
				Get
					Return Me.GROUPID_Row.VALUE
				End Get
			End Property
			''' <summary>
			''' Works the same way as GROUPID_Row but on the ID table: it looks up by REFPKEY equal
			''' to PKEY, returns the first match, and otherwise adds a new row with a Guid key.
			''' </summary>
			Public ReadOnly Property ID_Row() As SENDST01View.IDTable.IDRow
				Get
					Dim tID As SENDST01View.IDTable=DirectCast(GetSafeChildTableProperties("ID"),SENDST01View.IDTable)
					Dim rows As ObroFen.Data.Collections.ModelRowCollection= tID.IndexContainer.GetIndex(New ModelColumn() {tID.REFPKEYColumn}).Rows(Me.PKEY)
					If rows.Count<>0 Then
						Return DirectCast(rows(0),SENDST01View.IDTable.IDRow)
					Else
						Dim newRow As SENDST01View.IDTable.IDRow=DirectCast(tID.NewRow(),SENDST01View.IDTable.IDRow)
						newRow.PKEY=System.Guid.NewGuid.ToString("N")
						newRow.REFPKEY=Me.PKEY
						tID.AddRow(newRow)
						Return newRow
					End If
				End Get
			End Property
			''' <summary>
			''' Works like GROUPID, but a changed value also clears VALUE1, so VALUE1 never keeps a
			''' value written for an earlier code.
			''' </summary>
			Public Property ID() As String
				Get
					Return Me.ID_Row.VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.ID_Row
						If Not ObroFen.Common.CommonFunctions.Compare.String.Invoke(.VALUEDB,value) Then
							.VALUEDB=value
							.VALUE=value
							.VALUE1=Nothing
						End If
					End With
				End Set
			End Property
			''' <summary>
			''' Returns the ID child's VALUE and, through ID_Row, adds that child row when it is
			''' missing.
			''' </summary>
			Public ReadOnly Property ID_DESC() As String
				Get
					Return Me.ID_Row.VALUE
				End Get
			End Property
		End Class

	End Class

	''' <summary>
	''' A child table holding one row per SENDST01 row, matched through REFPKEY, where VALUEDB
	''' stores the code and VALUE the text read as GROUPID_DESC.
	''' </summary>
	Public Class GROUPIDTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As Generics.ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As Generics.ModelColumn(Of String)
		Public ReadOnly IDXColumn As Generics.ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As Generics.ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As Generics.ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As Generics.ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As Generics.ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As Generics.ModelColumn(Of String)

		''' <summary>
		''' The protected constructor is used only by Clone, and neither constructor creates further
		''' child tables or relations.
		''' </summary>
		Protected Sub New()
			MyBase.New("GROUPID")
			Me.PKEYColumn=New Generics.ModelColumn(Of String)("PKEY")
			Me.PKEYColumn.IsPKey=True
			Me.REFPKEYColumn=New Generics.ModelColumn(Of String)("REFPKEY")
			Me.IDXColumn=New Generics.ModelColumn(Of Integer)("IDX",0)
			Me.VALUEColumn=New Generics.ModelColumn(Of String)("VALUE")
			Me.VALUEFICColumn=New Generics.ModelColumn(Of String)("VALUEFIC")
			Me.VALUEQMODEColumn=New Generics.ModelColumn(Of String)("VALUEQMODE")
			Me.VALUEINFOCONDPARAMColumn=New Generics.ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Me.VALUEDBColumn=New Generics.ModelColumn(Of String)("VALUEDB")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Called from SENDST01Table.CreateChildTables with the main table as the parent.
		''' </summary>
		Public Sub New(ByVal parentTable As SENDST01View.SENDST01Table)
			MyBase.New("GROUPID",parentTable)
			Me.PKEYColumn=New Generics.ModelColumn(Of String)("PKEY")
			Me.PKEYColumn.IsPKey=True
			Me.REFPKEYColumn=New Generics.ModelColumn(Of String)("REFPKEY")
			Me.IDXColumn=New Generics.ModelColumn(Of Integer)("IDX",0)
			Me.VALUEColumn=New Generics.ModelColumn(Of String)("VALUE")
			Me.VALUEFICColumn=New Generics.ModelColumn(Of String)("VALUEFIC")
			Me.VALUEQMODEColumn=New Generics.ModelColumn(Of String)("VALUEQMODE")
			Me.VALUEINFOCONDPARAMColumn=New Generics.ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Me.VALUEDBColumn=New Generics.ModelColumn(Of String)("VALUEDB")
			Me.AddColumns()
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New SENDST01View.GROUPIDTable)
		End Function

		''' <summary>
		''' Registers the eight column fields in the order they are declared; this is the same list
		''' as IDTable without VALUE1.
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
		''' Like the main table, gives a new row its RowIdentifier as its key; GROUPID_Row then
		''' overwrites it with a Guid.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(Me.PrimaryKeyColumn)=result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New SENDST01View.GROUPIDTable.GROUPIDRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType() as System.Type
			Get
				Return GetType(SENDST01View.GROUPIDTable.GROUPIDRow)
			End Get
		End Property
		Public Overrides ReadOnly Property TableKind() as enumTableKind
			Get
				Return enumTableKind.ReferenceTextInfos
			End Get
		End Property

		''' <summary>
		''' Typed row whose accessors cast _container to GROUPIDTable in order to reach the column
		''' fields.
		''' </summary>
		Public Class GROUPIDRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As SENDST01View.GROUPIDTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SENDST01View.GROUPIDTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container,SENDST01View.GROUPIDTable).PKEYColumn,value)
				End Set
			End Property

			Public Property REFPKEY() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SENDST01View.GROUPIDTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container,SENDST01View.GROUPIDTable).REFPKEYColumn,value)
				End Set
			End Property

			Public Property IDX() As Integer
				Get
					Return Me.Get(Of Integer)(CType(Me._container,SENDST01View.GROUPIDTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(Of Integer)(CType(Me._container,SENDST01View.GROUPIDTable).IDXColumn,value)
				End Set
			End Property

			Public Property VALUE() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SENDST01View.GROUPIDTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container,SENDST01View.GROUPIDTable).VALUEColumn,value)
				End Set
			End Property

			Public Property VALUEFIC() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SENDST01View.GROUPIDTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container,SENDST01View.GROUPIDTable).VALUEFICColumn,value)
				End Set
			End Property

			Public Property VALUEQMODE() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SENDST01View.GROUPIDTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container,SENDST01View.GROUPIDTable).VALUEQMODEColumn,value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SENDST01View.GROUPIDTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container,SENDST01View.GROUPIDTable).VALUEINFOCONDPARAMColumn,value)
				End Set
			End Property

			''' <summary>
			''' VALUEDB is the value that SENDST01Row.GROUPID returns and compares against before it
			''' writes.
			''' </summary>
			Public Property VALUEDB() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SENDST01View.GROUPIDTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container,SENDST01View.GROUPIDTable).VALUEDBColumn,value)
				End Set
			End Property

		End Class

	End Class

	''' <summary>
	''' Matches GROUPIDTable except for one extra column, VALUE1, which is tagged in AddColumns.
	''' </summary>
	Public Class IDTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As Generics.ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As Generics.ModelColumn(Of String)
		Public ReadOnly IDXColumn As Generics.ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As Generics.ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As Generics.ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As Generics.ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As Generics.ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As Generics.ModelColumn(Of String)
		Public ReadOnly VALUE1Column As Generics.ModelColumn(Of String)

		Protected Sub New()
			MyBase.New("ID")
			Me.PKEYColumn=New Generics.ModelColumn(Of String)("PKEY")
			Me.PKEYColumn.IsPKey=True
			Me.REFPKEYColumn=New Generics.ModelColumn(Of String)("REFPKEY")
			Me.IDXColumn=New Generics.ModelColumn(Of Integer)("IDX",0)
			Me.VALUEColumn=New Generics.ModelColumn(Of String)("VALUE")
			Me.VALUEFICColumn=New Generics.ModelColumn(Of String)("VALUEFIC")
			Me.VALUEQMODEColumn=New Generics.ModelColumn(Of String)("VALUEQMODE")
			Me.VALUEINFOCONDPARAMColumn=New Generics.ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Me.VALUEDBColumn=New Generics.ModelColumn(Of String)("VALUEDB")
			Me.VALUE1Column=New Generics.ModelColumn(Of String)("VALUE1")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Called from SENDST01Table.CreateChildTables, which passes the main table as the parent.
		''' </summary>
		Public Sub New(ByVal parentTable As SENDST01View.SENDST01Table)
			MyBase.New("ID",parentTable)
			Me.PKEYColumn=New Generics.ModelColumn(Of String)("PKEY")
			Me.PKEYColumn.IsPKey=True
			Me.REFPKEYColumn=New Generics.ModelColumn(Of String)("REFPKEY")
			Me.IDXColumn=New Generics.ModelColumn(Of Integer)("IDX",0)
			Me.VALUEColumn=New Generics.ModelColumn(Of String)("VALUE")
			Me.VALUEFICColumn=New Generics.ModelColumn(Of String)("VALUEFIC")
			Me.VALUEQMODEColumn=New Generics.ModelColumn(Of String)("VALUEQMODE")
			Me.VALUEINFOCONDPARAMColumn=New Generics.ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Me.VALUEDBColumn=New Generics.ModelColumn(Of String)("VALUEDB")
			Me.VALUE1Column=New Generics.ModelColumn(Of String)("VALUE1")
			Me.AddColumns()
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New SENDST01View.IDTable)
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
			Columns.Add(VALUE1Column)
			' Because the tag is set in AddColumns, both constructors apply it, and so does the
			' protected one that Clone uses; the cast to ModelColumn is the path this code takes
			' to reach ExtendedProperties.
			CType(VALUE1Column,ModelColumn).ExtendedProperties("ColFunction")="DOCDATE"
		End Sub


		''' <summary>
		''' Gives a new row its RowIdentifier as its key before ID_Row overwrites it with a Guid.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(Me.PrimaryKeyColumn)=result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New SENDST01View.IDTable.IDRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType() as System.Type
			Get
				Return GetType(SENDST01View.IDTable.IDRow)
			End Get
		End Property
		Public Overrides ReadOnly Property TableKind() as enumTableKind
			Get
				Return enumTableKind.ReferenceTextInfos
			End Get
		End Property

		''' <summary>
		''' Typed row for the ID table; each accessor casts _container to IDTable.
		''' </summary>
		Public Class IDRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As SENDST01View.IDTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SENDST01View.IDTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container,SENDST01View.IDTable).PKEYColumn,value)
				End Set
			End Property

			Public Property REFPKEY() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SENDST01View.IDTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container,SENDST01View.IDTable).REFPKEYColumn,value)
				End Set
			End Property

			Public Property IDX() As Integer
				Get
					Return Me.Get(Of Integer)(CType(Me._container,SENDST01View.IDTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(Of Integer)(CType(Me._container,SENDST01View.IDTable).IDXColumn,value)
				End Set
			End Property

			Public Property VALUE() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SENDST01View.IDTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container,SENDST01View.IDTable).VALUEColumn,value)
				End Set
			End Property

			Public Property VALUEFIC() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SENDST01View.IDTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container,SENDST01View.IDTable).VALUEFICColumn,value)
				End Set
			End Property

			Public Property VALUEQMODE() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SENDST01View.IDTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container,SENDST01View.IDTable).VALUEQMODEColumn,value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SENDST01View.IDTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container,SENDST01View.IDTable).VALUEINFOCONDPARAMColumn,value)
				End Set
			End Property

			Public Property VALUEDB() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SENDST01View.IDTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container,SENDST01View.IDTable).VALUEDBColumn,value)
				End Set
			End Property

			''' <summary>
			''' SENDST01Row.ID sets VALUE1 to Nothing every time the ID code changes.
			''' </summary>
			Public Property VALUE1() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SENDST01View.IDTable).VALUE1Column)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(Me._container,SENDST01View.IDTable).VALUE1Column,value)
				End Set
			End Property

		End Class

	End Class

	Partial Public Class SENDST01RowView
		Inherits ModelRowView

		''' <summary>
		''' Each accessor in the row view casts _container to SENDST01View and reads the protected
		''' view column field, so the row view has to belong to a SENDST01View.
		''' </summary>
		<DisplayName("PART")> _
		Public Property SENDST01_PART() As String
			Get
				Return Me.Get(Of String)(CType(Me._container,SENDST01View)._SENDST01_PARTColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(Me._container,SENDST01View)._SENDST01_PARTColumn,value)
			End Set
		End Property


		''' <summary>
		''' GROUPID_VALUE has the display name GROUPID_DESC, which matches SENDST01Row, where
		''' GROUPID_DESC reads VALUE.
		''' </summary>
		<DisplayName("GROUPID_DESC")> _
		Public Property GROUPID_VALUE() As String
			Get
				Return Me.Get(Of String)(CType(Me._container,SENDST01View)._GROUPID_VALUEColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(Me._container,SENDST01View)._GROUPID_VALUEColumn,value)
			End Set
		End Property

		<DisplayName("GROUPID_VALUEFIC")> _
		Public Property GROUPID_VALUEFIC() As String
			Get
				Return Me.Get(Of String)(CType(Me._container,SENDST01View)._GROUPID_VALUEFICColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(Me._container,SENDST01View)._GROUPID_VALUEFICColumn,value)
			End Set
		End Property

		<DisplayName("GROUPID_VALUEQMODE")> _
		Public Property GROUPID_VALUEQMODE() As String
			Get
				Return Me.Get(Of String)(CType(Me._container,SENDST01View)._GROUPID_VALUEQMODEColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(Me._container,SENDST01View)._GROUPID_VALUEQMODEColumn,value)
			End Set
		End Property

		<DisplayName("GROUPID_VALUEINFOCONDPARAM")> _
		Public Property GROUPID_VALUEINFOCONDPARAM() As String
			Get
				Return Me.Get(Of String)(CType(Me._container,SENDST01View)._GROUPID_VALUEINFOCONDPARAMColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(Me._container,SENDST01View)._GROUPID_VALUEINFOCONDPARAMColumn,value)
			End Set
		End Property

		''' <summary>
		''' GROUPID_VALUEDB has the display name GROUPID because SENDST01Row.GROUPID reads and
		''' writes VALUEDB; the ID_VALUEDB column follows the same pattern.
		''' </summary>
		<DisplayName("GROUPID")> _
		Public Property GROUPID_VALUEDB() As String
			Get
				Return Me.Get(Of String)(CType(Me._container,SENDST01View)._GROUPID_VALUEDBColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(Me._container,SENDST01View)._GROUPID_VALUEDBColumn,value)
			End Set
		End Property

		''' <summary>
		''' ID_VALUE has the display name ID_DESC, which matches SENDST01Row.ID_DESC reading the ID
		''' child's VALUE.
		''' </summary>
		<DisplayName("ID_DESC")> _
		Public Property ID_VALUE() As String
			Get
				Return Me.Get(Of String)(CType(Me._container,SENDST01View)._ID_VALUEColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(Me._container,SENDST01View)._ID_VALUEColumn,value)
			End Set
		End Property

		<DisplayName("ID_VALUEFIC")> _
		Public Property ID_VALUEFIC() As String
			Get
				Return Me.Get(Of String)(CType(Me._container,SENDST01View)._ID_VALUEFICColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(Me._container,SENDST01View)._ID_VALUEFICColumn,value)
			End Set
		End Property

		<DisplayName("ID_VALUEQMODE")> _
		Public Property ID_VALUEQMODE() As String
			Get
				Return Me.Get(Of String)(CType(Me._container,SENDST01View)._ID_VALUEQMODEColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(Me._container,SENDST01View)._ID_VALUEQMODEColumn,value)
			End Set
		End Property

		<DisplayName("ID_VALUEINFOCONDPARAM")> _
		Public Property ID_VALUEINFOCONDPARAM() As String
			Get
				Return Me.Get(Of String)(CType(Me._container,SENDST01View)._ID_VALUEINFOCONDPARAMColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(Me._container,SENDST01View)._ID_VALUEINFOCONDPARAMColumn,value)
			End Set
		End Property

		<DisplayName("ID")> _
		Public Property ID_VALUEDB() As String
			Get
				Return Me.Get(Of String)(CType(Me._container,SENDST01View)._ID_VALUEDBColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(Me._container,SENDST01View)._ID_VALUEDBColumn,value)
			End Set
		End Property

		''' <summary>
		''' VALUE1 has no matching column on the GROUPID side, and setting SENDST01Row.ID to a
		''' different code clears it.
		''' </summary>
		<DisplayName("ID_VALUE1")> _
		Public Property ID_VALUE1() As String
			Get
				Return Me.Get(Of String)(CType(Me._container,SENDST01View)._ID_VALUE1Column)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(Me._container,SENDST01View)._ID_VALUE1Column,value)
			End Set
		End Property


	End Class

End Class

End Namespace
