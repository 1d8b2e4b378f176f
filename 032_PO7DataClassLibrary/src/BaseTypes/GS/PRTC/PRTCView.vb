' Defines a three-level data model. PRTCTable stores rows with a string key, a string BEZEICHNUNG
' and three integer columns READ, WRITE and EXECUTE, and the two child tables USERDATAENIDBERTable
' and USERDATZUIDBERTable hold extra string values tied to a parent row through REFPKEY. PRTCView
' exposes the parent table's columns under PRTC_-prefixed names and wraps each inner row in a
' PRTCRowView. Building a PRTCTable from a document adds its columns, then its child tables, then
' the two relations, and only then calls InitClass. A PRTCRow reaches its child row in each child
' table through a get-or-create lookup, which backs the LastModifiedBy and Author properties.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Common.CommonFunctions

Namespace BaseTypes.GS.PRTC
Partial Public Class PRTCView

	Inherits ObroFen.Data.Specialized.ModelView

	'ColumnDefinitions

Protected _PRTC_BEZEICHNUNGColumn As ModelColumn(Of String, String)
	''' <summary>
	''' The view's column fields stay Nothing until CreateColumns runs, and each one maps a view
	''' column onto the matching PRTCTable column.
	''' </summary>
	Protected _PRTC_EXECUTEColumn As ModelColumn(Of Int32, Int32)
	Protected _PRTC_PKEYColumn As ModelColumn(Of String, String)
	Protected _PRTC_READColumn As ModelColumn(Of Int32, Int32)
	Protected _PRTC_WRITEColumn As ModelColumn(Of Int32, Int32)
	#Region "Construktors"

	''' <summary>
	''' Creates a new PRTCTable bound to the document and views it through the table overload, so
	''' each view made this way gets a fresh table of its own.
	''' </summary>
	Public Sub New(document As PRTCDocument)
		MyClass.New(New PRTCTable(document))
	End Sub

    ''' <summary>
    ''' CreateColumns looks up its table under the same name "PRTC", so the name passed here and the
    ''' key used there must agree.
    ''' </summary>
    Public Sub New(mt As PRTCTable)
        MyBase.New("PRTC", mt)
    End Sub

    ''' <summary>
    ''' Builds a view of the rows related to a parent row through the given relation; this overload
    ''' and the next differ only in whether the parent is a row view or a raw PRTCRow.
    ''' </summary>
    Public Sub New(parentRow As PRTCRowView, relation As ModelRelation)
		MyBase.New("PRTC", parentRow, relation)
	End Sub

	Public Sub New(parentRow As PRTCTable.PRTCRow, relation As ModelRelation)
		MyBase.New("PRTC", parentRow, relation)
	End Sub

	#End Region 'Construktors

	''' <summary>
	''' Maps each view column onto the PRTCTable column it reads and writes. The DirectCast throws
	''' InvalidCastException if the table registered as "PRTC" is of another type. Integer columns
	''' pass 0 where string columns pass Nothing, matching the defaults the table columns declare.
	''' </summary>
	Protected Overrides Sub CreateColumns()
		Dim tab As PRTCTable = DirectCast(_tables.Value("PRTC"), PRTCTable)
	' Columns are added in the order BEZEICHNUNG, EXECUTE, PKEY, READ, WRITE, which differs from
	' the table's order PKEY, BEZEICHNUNG, READ, WRITE, EXECUTE, so a column's position in the
	' view does not match its position in the table.
	_PRTC_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("PRTC_BEZEICHNUNG", tab.BEZEICHNUNGColumn, Nothing, Nothing)
		Columns.Add(_PRTC_BEZEICHNUNGColumn)
		_PRTC_EXECUTEColumn = New ModelColumn(Of Int32, Int32)("PRTC_EXECUTE", tab.EXECUTEColumn, Nothing, 0)
		Columns.Add(_PRTC_EXECUTEColumn)
		_PRTC_PKEYColumn = New ModelColumn(Of String, String)("PRTC_PKEY", tab.PKEYColumn, Nothing, Nothing)
		Columns.Add(_PRTC_PKEYColumn)
		_PRTC_READColumn = New ModelColumn(Of Int32, Int32)("PRTC_READ", tab.READColumn, Nothing, 0)
		Columns.Add(_PRTC_READColumn)
		_PRTC_WRITEColumn = New ModelColumn(Of Int32, Int32)("PRTC_WRITE", tab.WRITEColumn, Nothing, 0)
		Columns.Add(_PRTC_WRITEColumn)
	End Sub

	''' <summary>
	''' Like the other column properties below, this returns Nothing if it is read before
	''' CreateColumns has run.
	''' </summary>
	Public ReadOnly Property PRTC_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
		Get
			Return _PRTC_BEZEICHNUNGColumn
		End Get
	End Property

	Public ReadOnly Property PRTC_EXECUTEColumn() As ModelColumn(Of Int32, Int32)
		Get
			Return _PRTC_EXECUTEColumn
		End Get
	End Property

	Public ReadOnly Property PRTC_PKEYColumn() As ModelColumn(Of String, String)
		Get
			Return _PRTC_PKEYColumn
		End Get
	End Property

	Public ReadOnly Property PRTC_READColumn() As ModelColumn(Of Int32, Int32)
		Get
			Return _PRTC_READColumn
		End Get
	End Property

	Public ReadOnly Property PRTC_WRITEColumn() As ModelColumn(Of Int32, Int32)
		Get
			Return _PRTC_WRITEColumn
		End Get
	End Property

	''' <summary>
	''' Wraps an inner table row in a PRTCRowView bound to this view. The DirectCast throws
	''' InvalidCastException for any row that is not a PRTCRow, so this view works only over
	''' PRTCTable rows.
	''' </summary>
	Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
		Return New PRTCRowView(Me, DirectCast(innerRow, PRTCTable.PRTCRow))
	End Function

	''' <summary>
	''' Reports PRTCRowView, the type NewRow produces, so the two must change together.
	''' </summary>
	Public Overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(PRTCRowView)
		End Get
	End Property
		''' <summary>
		''' Holds the PRTC rows. The column objects are instance ReadOnly fields, so each table,
		''' clones included, has its own column set.
		''' </summary>
		Public Class PRTCTable

	Inherits ObroFen.Data.Specialized.ModelTable

	#Region "Col-Def"
''' <summary>
''' PKEY is the only column marked as primary key. READ, WRITE and EXECUTE default to 0, and the
''' string columns default to Nothing.
''' </summary>
Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
	Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String) = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
	Public ReadOnly READColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("READ", 0)
	Public ReadOnly WRITEColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("WRITE", 0)
	Public ReadOnly EXECUTEColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("EXECUTE", 0)
	#End Region 'Col-Def

	''' <summary>
	''' Used by Clone. It adds the columns but passes no document and builds no child tables or
	''' relations, unlike the public constructor.
	''' </summary>
	Protected Sub New()
		MyBase.New("PRTC")
			AddColumns()
		InitClass()
	End Sub

	''' <summary>
	''' The order matters. AddColumns must run before CreateRelation looks up PKEY through
	''' Columns.Column, the child tables must exist before the relations name their REFPKEY columns,
	''' and InitClass runs last, once the table is fully built.
	''' </summary>
	Public Sub New(document As PRTCDocument)
		MyBase.New("PRTC", document)
		AddColumns()
		CreateChildTables()
			' Both relations join this table's PKEY to a child's REFPKEY. The row lookups in
			' PRTCRow match on the same two columns.
			CreateRelation("PRTC_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)
			CreateRelation("PRTC_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)
		InitClass()
	End Sub

	''' <summary>
	''' Hands a table built by the protected constructor to InitClone, so the new instance starts
	''' with its own column objects.
	''' </summary>
	Public Overrides Function Clone() As ObroFen.Data.ModelTable
		Return MyBase.InitClone(New PRTCTable())
	End Function
	Protected Sub AddColumns()
Columns.Add(PKEYColumn)
		Columns.Add(BEZEICHNUNGColumn)
		Columns.Add(READColumn)
		Columns.Add(WRITEColumn)
		Columns.Add(EXECUTEColumn)
	End Sub 'AddColumns

	''' <summary>
	''' Each child table gets this table as its parent through its constructor. The method is
	''' Overridable, but the relations in the public constructor still name these two child tables.
	''' </summary>
	Protected Overridable Sub CreateChildTables()
            Dim t0 As PRTCView.USERDATAENIDBERTable = New PRTCView.USERDATAENIDBERTable(Me)
			Dim t1 As PRTCView.USERDATZUIDBERTable = New PRTCView.USERDATZUIDBERTable(Me)
	End Sub
	Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
		Return New PRTCView(Me)
	End Function
	''' <summary>
	''' Seeds the primary key with initialPrimaryKeyValue. The child tables use the row's
	''' RowIdentifier instead.
	''' </summary>
	Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
		result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue
		Return result
	End Function
	''' <summary>
	''' Every new row passes through InitRow, so callers get it with its key already set. NewRow
	''' does not add the row to the table; USERDATAENIDBER_Row adds its new row with AddRow
	''' afterwards.
	''' </summary>
	Public Overrides Function NewRow() As ModelRowBase
		Return InitRow(New PRTCRow(Me))
	End Function

	Public Overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(PRTCRow)
		End Get
	End Property
	''' <summary>
	''' Regular marks this as the top-level table, while both child tables report ChildTable.
	''' </summary>
	Public Overrides ReadOnly Property TableKind() As enumTableKind
		Get
			Return enumTableKind.Regular
		End Get
	End Property
		''' <summary>
		''' Typed row of PRTCTable. Each column property casts _container to PRTCTable and reads or
		''' writes through that table's own column field, so the row works only inside a PRTCTable.
		''' </summary>
		Public Class PRTCRow

			Inherits ObroFen.Data.ModelRow

			Sub New(table As PRTCTable)
				MyBase.New(table)
			End Sub 'New
			#Region "columns"

	Public Property PKEY() As String
		Get
			Return [Get](DirectCast(_container, PRTCTable).PKEYColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, PRTCTable).PKEYColumn, value)
		End Set
	End Property
	Public Property BEZEICHNUNG() As String
		Get
			Return [Get](DirectCast(_container, PRTCTable).BEZEICHNUNGColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, PRTCTable).BEZEICHNUNGColumn, value)
		End Set
	End Property
	Public Property READ() As Int32
		Get
			Return [Get](DirectCast(_container, PRTCTable).READColumn)
		End Get
		Set(value As Int32)
			[Set](DirectCast(_container, PRTCTable).READColumn, value)
		End Set
	End Property
	Public Property WRITE() As Int32
		Get
			Return [Get](DirectCast(_container, PRTCTable).WRITEColumn)
		End Get
		Set(value As Int32)
			[Set](DirectCast(_container, PRTCTable).WRITEColumn, value)
		End Set
	End Property
	Public Property EXECUTE() As Int32
		Get
			Return [Get](DirectCast(_container, PRTCTable).EXECUTEColumn)
		End Get
		Set(value As Int32)
			[Set](DirectCast(_container, PRTCTable).EXECUTEColumn, value)
		End Set
	End Property
	#End Region 'columns

	''' <summary>
	''' Gets this row's child in USERDATAENIDBER, creating it on demand. With one or more matches it
	''' returns the first. Otherwise it makes a new row and replaces the RowIdentifier key set by
	''' InitRow with a GUID in "N" format (32 hex digits, no hyphens). It then links the row by
	''' REFPKEY and adds it to the child table. Reading this property can therefore add a row.
	''' </summary>
	Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
		Get
			Dim td As USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
			' The match is by PKEY value, so a child made earlier is found only while this row's
			' PKEY keeps the value it had then.
			Dim rows As ModelRowCollection = td.IndexContainer.GetIndex(td.REFPKEYColumn).Rows(PKEY)
			Dim childRow As USERDATAENIDBERTable.USERDATAENIDBERRow
			If (rows.Count <> 0) Then
				childRow = DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
			Else
				childRow = DirectCast(td.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
				childRow.PKEY = System.Guid.NewGuid().ToString("N")
				childRow.REFPKEY = PKEY
				td.AddRow(childRow)
			End If
		Return childRow
		End Get
		End Property
		''' <summary>
		''' Both the getter and the setter go through USERDATAENIDBER_Row, so either can add a child
		''' row. The setter writes only when Compare.String reports a difference, and then it writes
		''' the same value to both VALUEDB and VALUE. Setting "b" over "a" changes both columns,
		''' while setting "a" again changes neither.
		''' </summary>
		Public Property LastModifiedBy() As String
		Get
			Return USERDATAENIDBER_Row.VALUEDB
		End Get
		Set(value As String)
			Dim childRow As USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
	
			If(Not Compare.String.Invoke(childRow.VALUEDB, value)) Then
				childRow.VALUEDB = value
		        childRow.VALUE = value
		    End If
		End Set
		End Property
	''' <summary>
	''' Returns VALUE, which the setter keeps equal to VALUEDB. The two differ only if VALUE is
	''' written through the child row directly.
	''' </summary>
	Public ReadOnly Property LastModifiedBy_DESC() As String
		Get
			Return USERDATAENIDBER_Row.VALUE
		End Get
	End Property
	''' <summary>
	''' Uses the same get-or-create lookup as USERDATAENIDBER_Row, this time against the
	''' USERDATZUIDBER child table, and reading it can likewise add a row there.
	''' </summary>
	Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
		Get
			Dim td As USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
			Dim rows As ModelRowCollection = td.IndexContainer.GetIndex(td.REFPKEYColumn).Rows(PKEY)
			Dim childRow As USERDATZUIDBERTable.USERDATZUIDBERRow
			If (rows.Count <> 0) Then
				childRow = DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
			Else
				childRow = DirectCast(td.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
				childRow.PKEY = System.Guid.NewGuid().ToString("N")
				childRow.REFPKEY = PKEY
				td.AddRow(childRow)
			End If
		Return childRow
		End Get
		End Property
		''' <summary>
		''' Works like LastModifiedBy over the USERDATZUIDBER child row. The getter returns VALUEDB,
		''' and the setter writes VALUEDB and VALUE together only when the new value differs.
		''' </summary>
		Public Property Author() As String
		Get
			Return USERDATZUIDBER_Row.VALUEDB
		End Get
		Set(value As String)
			Dim childRow As USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
	
			If(Not Compare.String.Invoke(childRow.VALUEDB, value)) Then
				childRow.VALUEDB = value
		        childRow.VALUE = value
		    End If
		End Set
		End Property
	''' <summary>
	''' Returns VALUE of the same child row. As with Author, reading it can add the child row.
	''' </summary>
	Public ReadOnly Property Author_DESC() As String
		Get
			Return USERDATZUIDBER_Row.VALUE
		End Get
	End Property
	End Class 'PRTCRow
	End Class 'PRTCTable
	
	'ChildTable USERDATAENIDBER
	Public Class USERDATAENIDBERTable

	Inherits ObroFen.Data.Specialized.ModelTable

	#Region "Col-Def"
''' <summary>
''' REFPKEY holds the parent PRTC row's PKEY. It is the column that both the relation and the index
''' lookup in PRTCRow use.
''' </summary>
Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
	Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
	Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0)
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
	#End Region 'Col-Def

	''' <summary>
	''' Used by Clone. It builds the columns without a parent table.
	''' </summary>
	Protected Sub New()
		MyBase.New("USERDATAENIDBER")
			AddColumns()
		InitClass()
	End Sub

	''' <summary>
	''' Ties the child table to its parent PRTCTable. PRTCTable.CreateChildTables calls this while
	''' the parent is being built.
	''' </summary>
	Public Sub New(parentTable As PRTCTable)
		MyBase.New("USERDATAENIDBER", parentTable)
		AddColumns()
		InitClass()
	End Sub

	Public Overrides Function Clone() As ObroFen.Data.ModelTable
		Return MyBase.InitClone(New USERDATAENIDBERTable())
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
	End Sub 'AddColumns

	''' <summary>
	''' Sets the primary key to the row's RowIdentifier. Rows created through USERDATAENIDBER_Row
	''' later replace it with a GUID string.
	''' </summary>
	Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
		result.Item(PrimaryKeyColumn) = result.RowIdentifier
		Return result
	End Function
	Public Overrides Function NewRow() As ModelRowBase
		Return InitRow(New USERDATAENIDBERRow(Me))
	End Function

	Public Overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(USERDATAENIDBERRow)
		End Get
	End Property
	Public Overrides ReadOnly Property TableKind() As enumTableKind
		Get
			Return enumTableKind.ChildTable
		End Get
	End Property
		''' <summary>
		''' Typed child row. Every property casts _container to USERDATAENIDBERTable, so the row
		''' must belong to that table.
		''' </summary>
		Public Class USERDATAENIDBERRow

			Inherits ObroFen.Data.ModelRow

			Sub New(table As USERDATAENIDBERTable)
				MyBase.New(table)
			End Sub 'New
			#Region "columns"

	Public Property PKEY() As String
		Get
			Return [Get](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
		End Set
	End Property
	Public Property REFPKEY() As String
		Get
			Return [Get](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
		End Set
	End Property
	Public Property IDX() As Int32
		Get
			Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
		End Get
		Set(value As Int32)
			[Set](DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
		End Set
	End Property
	Public Property ID() As String
		Get
			Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
		End Set
	End Property
	Public Property IDFIC() As String
		Get
			Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
		End Set
	End Property
	Public Property IDQMODE() As String
		Get
			Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
		End Set
	End Property
	Public Property IDINFOCONDPARAM() As String
		Get
			Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
		End Set
	End Property
	Public Property IDDB() As String
		Get
			Return [Get](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
		End Set
	End Property
	Public Property VALUE() As String
		Get
			Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
		End Get
		Set(newValue As String)
			[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, newValue)
		End Set
	End Property
	Public Property VALUEFIC() As String
		Get
			Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
		End Set
	End Property
	Public Property VALUEQMODE() As String
		Get
			Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
		End Set
	End Property
	Public Property VALUEINFOCONDPARAM() As String
		Get
			Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
		End Set
	End Property
	Public Property VALUEDB() As String
		Get
			Return [Get](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
		End Set
	End Property
	#End Region 'columns

	End Class 'USERDATAENIDBERRow
	End Class 'USERDATAENIDBERTable
	
	'ChildTable USERDATZUIDBER
	Public Class USERDATZUIDBERTable

	Inherits ObroFen.Data.Specialized.ModelTable

	#Region "Col-Def"
''' <summary>
''' Same column names and types as USERDATAENIDBERTable. REFPKEY links each row to a PRTC row's
''' PKEY, and USERDATZUIDBER_Row looks rows up by it.
''' </summary>
Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
	Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", Nothing)
	Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX", 0)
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
	#End Region 'Col-Def

	''' <summary>
	''' Used by Clone. It builds the columns without a parent table.
	''' </summary>
	Protected Sub New()
		MyBase.New("USERDATZUIDBER")
			AddColumns()
		InitClass()
	End Sub

	''' <summary>
	''' Ties the child table to its parent PRTCTable. PRTCTable.CreateChildTables calls this while
	''' the parent is being built.
	''' </summary>
	Public Sub New(parentTable As PRTCTable)
		MyBase.New("USERDATZUIDBER", parentTable)
		AddColumns()
		InitClass()
	End Sub

	Public Overrides Function Clone() As ObroFen.Data.ModelTable
		Return MyBase.InitClone(New USERDATZUIDBERTable())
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
	End Sub 'AddColumns

	''' <summary>
	''' Sets the primary key to the row's RowIdentifier. Rows created through USERDATZUIDBER_Row
	''' later replace it with a GUID string.
	''' </summary>
	Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
		result.Item(PrimaryKeyColumn) = result.RowIdentifier
		Return result
	End Function
	Public Overrides Function NewRow() As ModelRowBase
		Return InitRow(New USERDATZUIDBERRow(Me))
	End Function

	Public Overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(USERDATZUIDBERRow)
		End Get
	End Property
	Public Overrides ReadOnly Property TableKind() As enumTableKind
		Get
			Return enumTableKind.ChildTable
		End Get
	End Property
		''' <summary>
		''' Typed child row. Every property casts _container to USERDATZUIDBERTable, so the row must
		''' belong to that table.
		''' </summary>
		Public Class USERDATZUIDBERRow

			Inherits ObroFen.Data.ModelRow

			Sub New(table As USERDATZUIDBERTable)
				MyBase.New(table)
			End Sub 'New
			#Region "columns"

	Public Property PKEY() As String
		Get
			Return [Get](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
		End Set
	End Property
	Public Property REFPKEY() As String
		Get
			Return [Get](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
		End Set
	End Property
	Public Property IDX() As Int32
		Get
			Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
		End Get
		Set(value As Int32)
			[Set](DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
		End Set
	End Property
	Public Property ID() As String
		Get
			Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
		End Set
	End Property
	Public Property IDFIC() As String
		Get
			Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
		End Set
	End Property
	Public Property IDQMODE() As String
		Get
			Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
		End Set
	End Property
	Public Property IDINFOCONDPARAM() As String
		Get
			Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
		End Set
	End Property
	Public Property IDDB() As String
		Get
			Return [Get](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
		End Set
	End Property
	Public Property VALUE() As String
		Get
			Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
		End Get
		Set(newValue As String)
			[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, newValue)
		End Set
	End Property
	Public Property VALUEFIC() As String
		Get
			Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
		End Set
	End Property
	Public Property VALUEQMODE() As String
		Get
			Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
		End Set
	End Property
	Public Property VALUEINFOCONDPARAM() As String
		Get
			Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
		End Set
	End Property
	Public Property VALUEDB() As String
		Get
			Return [Get](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
		End Get
		Set(value As String)
			[Set](DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
		End Set
	End Property
	#End Region 'columns

	End Class 'USERDATZUIDBERRow
	End Class 'USERDATZUIDBERTable
	
	#Region "Row-View"
	Partial Public Class PRTCRowView

		Inherits ModelRowView

		#Region "columns"

	''' <summary>
	''' DisplayName shows the column without its PRTC_ prefix to consumers that read
	''' System.ComponentModel attributes, such as property grids and data-bound controls.
	''' </summary>
	<System.ComponentModel.DisplayName("BEZEICHNUNG")>
	Public Property PRTC_BEZEICHNUNG() As String
		Get
			' Reads through the view column that maps to the table's BEZEICHNUNG. _container must
			' be a PRTCView, or the DirectCast throws; the same holds for the properties below.
			Return [Get](Of String)(DirectCast(_container, PRTCView).PRTC_BEZEICHNUNGColumn)
		End Get
		Set(value As String)
			[Set](Of String)(DirectCast(_container, PRTCView).PRTC_BEZEICHNUNGColumn, value)
		End Set
	End Property
	<System.ComponentModel.DisplayName("EXECUTE")>
	Public Property PRTC_EXECUTE() As Int32
		Get
			Return [Get](Of Int32)(DirectCast(_container, PRTCView).PRTC_EXECUTEColumn)
		End Get
		Set(value As Int32)
			[Set](Of Int32)(DirectCast(_container, PRTCView).PRTC_EXECUTEColumn, value)
		End Set
	End Property
	<System.ComponentModel.DisplayName("PKEY")>
	Public Property PRTC_PKEY() As String
		Get
			Return [Get](Of String)(DirectCast(_container, PRTCView).PRTC_PKEYColumn)
		End Get
		Set(value As String)
			[Set](Of String)(DirectCast(_container, PRTCView).PRTC_PKEYColumn, value)
		End Set
	End Property
	<System.ComponentModel.DisplayName("READ")>
	Public Property PRTC_READ() As Int32
		Get
			Return [Get](Of Int32)(DirectCast(_container, PRTCView).PRTC_READColumn)
		End Get
		Set(value As Int32)
			[Set](Of Int32)(DirectCast(_container, PRTCView).PRTC_READColumn, value)
		End Set
	End Property
	<System.ComponentModel.DisplayName("WRITE")>
	Public Property PRTC_WRITE() As Int32
		Get
			Return [Get](Of Int32)(DirectCast(_container, PRTCView).PRTC_WRITEColumn)
		End Get
		Set(value As Int32)
			[Set](Of Int32)(DirectCast(_container, PRTCView).PRTC_WRITEColumn, value)
		End Set
	End Property
	#End Region 'columns

	End Class 'PRTCRowView

	#End Region 'Row-View
End Class
End Namespace
