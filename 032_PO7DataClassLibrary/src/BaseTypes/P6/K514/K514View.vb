' Defines a typed model view over one K514 table and the two child tables attached to it.
' K514Table owns five stored columns and, when built for a document, creates the USERDATAENIDBER
' and USERDATZUIDBER child tables and relates each child's REFPKEY to its own PKEY. K514View wraps
' each table column in a view column with a K514_ prefix, and K514RowView exposes those as typed
' properties. A K514Row reaches its child data through get-or-create properties that add a child
' row on first access; LastModifiedBy and Author read and write VALUEDB and VALUE on those rows.
' Order matters throughout: column fields are set before they are added, and child tables exist
' before the relations that look them up by name.
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.K514
''' <summary>
''' The column fields below are filled by CreateColumns, not by the constructors, so they stay
''' Nothing until that override has run. NewRow and RowType together make every row of this view a
''' K514RowView.
''' </summary>
Public Class K514View
    Inherits ObroFen.Data.Specialized.ModelView

	''' <summary>
	''' Each view column wraps exactly one K514Table column under a K514_-prefixed name; these are
	''' the columns K514RowView reads and writes.
	''' </summary>
	Protected _K514_BEZEICHNUNGColumn As ModelColumn(Of String, String)
	Protected _K514_EXTCDColumn As ModelColumn(Of String, String)
	Protected _K514_EXTTYPColumn As ModelColumn(Of String, String)
	''' <summary>
	''' The only Integer-typed pair; its table column is ModelColumn(Of Integer) as well, so both
	''' type arguments have to stay Integer to match it.
	''' </summary>
	Protected _K514_INFOLKOSColumn As ModelColumn(Of Integer, Integer)
	Protected _K514_PKEYColumn As ModelColumn(Of String, String)

	''' <summary>
	''' Creates a fresh K514Table for the document and views it; that table constructor also builds
	''' both child tables and their relations.
	''' </summary>
	Public Sub New(ByVal document As K514Document)
        Me.New(New K514Table(document))
    End Sub

    ''' <summary>
    ''' Views an existing table under the name "K514", the same key CreateColumns uses to find the
    ''' table in _tables.
    ''' </summary>
    Public Sub New(ByVal mt As K514Table)
        MyBase.New("K514", mt)
    End Sub

    ''' <summary>
    ''' Builds the view as a child of a row in another view, scoped through the given relation;
    ''' which rows appear is decided by the base class.
    ''' </summary>
    Public Sub New(ByVal parentRow As K514RowView, ByVal relation As ModelRelation)
        MyBase.New("K514", parentRow, relation)
    End Sub

	''' <summary>
	''' Same as the overload above, but the parent is a raw K514Row instead of a row view.
	''' </summary>
	Public Sub New(ByVal parentRow As K514Table.K514Row, ByVal relation As ModelRelation)
        MyBase.New("K514", parentRow, relation)
    End Sub

    ''' <summary>
    ''' Finds the table registered under "K514"; the DirectCast throws InvalidCastException if that
    ''' entry is not a K514Table. Columns are added in alphabetical order of their view names
    ''' (BEZEICHNUNG, EXTCD, EXTTYP, INFOLKOS, PKEY), which differs from the table's own order where
    ''' PKEY comes first, so positional access to Columns must follow this order.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
		Dim masterColumnContainer As K514Table = DirectCast(_tables.Value("K514"), K514Table)
        _K514_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K514_BEZEICHNUNG", masterColumnContainer.BEZEICHNUNGColumn, Nothing, Nothing)
		Columns.Add(_K514_BEZEICHNUNGColumn)
        _K514_EXTCDColumn = New ModelColumn(Of String, String)("K514_EXTCD", masterColumnContainer.EXTCDColumn, Nothing, Nothing)
		Columns.Add(_K514_EXTCDColumn)
        _K514_EXTTYPColumn = New ModelColumn(Of String, String)("K514_EXTTYP", masterColumnContainer.EXTTYPColumn, Nothing, Nothing)
		Columns.Add(_K514_EXTTYPColumn)
        _K514_INFOLKOSColumn = New ModelColumn(Of Integer, Integer)("K514_INFOLKOS", masterColumnContainer.INFOLKOSColumn, Nothing, Nothing)
		Columns.Add(_K514_INFOLKOSColumn)
        _K514_PKEYColumn = New ModelColumn(Of String, String)("K514_PKEY", masterColumnContainer.PKEYColumn, Nothing, Nothing)
		Columns.Add(_K514_PKEYColumn)
	End Sub

	''' <summary>
	''' Bezeichnung der Experimentparameter
	''' </summary>
	Public ReadOnly Property K514_BEZEICHNUNGColumn As ModelColumn(Of String, String)
		Get
			' Returns Nothing if read before CreateColumns has run.
			Return _K514_BEZEICHNUNGColumn
		End Get
	End Property

	''' <summary>
	''' External Code
	''' </summary>
	Public ReadOnly Property K514_EXTCDColumn As ModelColumn(Of String, String)
		Get
			Return _K514_EXTCDColumn
		End Get
	End Property

	''' <summary>
	''' External Table
	''' </summary>
	Public ReadOnly Property K514_EXTTYPColumn As ModelColumn(Of String, String)
		Get
			Return _K514_EXTTYPColumn
		End Get
	End Property

	''' <summary>
	''' Level 
	''' </summary>
	Public ReadOnly Property K514_INFOLKOSColumn As ModelColumn(Of Integer, Integer)
		Get
			Return _K514_INFOLKOSColumn
		End Get
	End Property

	''' <summary>
	''' Primärschlüssel
	''' </summary>
	Public ReadOnly Property K514_PKEYColumn As ModelColumn(Of String, String)
		Get
			Return _K514_PKEYColumn
		End Get
	End Property

	''' <summary>
	''' Wraps each underlying row in a K514RowView bound to this view; the cast assumes the inner
	''' row came from K514Table.NewRow, and a row of any other type raises InvalidCastException.
	''' </summary>
	Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
		Return New K514RowView(Me, DirectCast(innerRow, K514Table.K514Row))
	End Function

    ''' <summary>
    ''' Must agree with NewRow, which creates exactly this type.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(K514RowView)
        End Get
    End Property

	''' <summary>
	''' Stores the five K514 columns. The column fields are ReadOnly and can only be assigned in a
	''' constructor, so each constructor creates and adds them itself.
	''' </summary>
	Public Class K514Table
		Inherits ObroFen.Data.Specialized.ModelTable

		Public Readonly PKEYColumn As ModelColumn(Of String)
		Public Readonly BEZEICHNUNGColumn As ModelColumn(Of String)
		Public Readonly INFOLKOSColumn As ModelColumn(Of Integer)
		Public Readonly EXTCDColumn As ModelColumn(Of String)
		Public Readonly EXTTYPColumn As ModelColumn(Of String)
		
		''' <summary>
		''' Called by Clone here. It sets up the columns but creates neither the child tables nor
		''' the two relations, so a clone has those only if InitClone supplies them.
		''' </summary>
		Protected Sub New()
            MyBase.New("K514")
			' IsPKey marks PKEY as the key column that InitRow fills and that both child relations
			' point at.
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) with {.IsPKey=true}
			BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
			INFOLKOSColumn = New ModelColumn(Of Integer)("INFOLKOS", Nothing)
			EXTCDColumn = New ModelColumn(Of String)("EXTCD", Nothing)
			EXTTYPColumn = New ModelColumn(Of String)("EXTTYP", Nothing)
			' AddColumns must come after the assignments above, because it adds the fields
			' themselves; called earlier it would add Nothing.
			AddColumns()
            InitClass()
        End Sub

		''' <summary>
		''' Full constructor: columns first, then child tables, then relations, then InitClass.
		''' </summary>
		Public Sub New(ByVal document As K514Document)
            MyBase.New("K514", document)
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) with {.IsPKey=true}
			BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)
			INFOLKOSColumn = New ModelColumn(Of Integer)("INFOLKOS", Nothing)
			EXTCDColumn = New ModelColumn(Of String)("EXTCD", Nothing)
			EXTTYPColumn = New ModelColumn(Of String)("EXTTYP", Nothing)
			AddColumns()
			' Must run before the relations below, since each CreateRelation looks up the child's
			' REFPKEY column by child table name and column name.
			CreateChildTables()
			'Relation K514_USERDATAENIDBER
			MyBase.CreateRelation("K514_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
			'Relation K514_USERDATZUIDBER
			MyBase.CreateRelation("K514_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
			' Runs last, once columns, child tables and relations are all in place.
			InitClass()
		End Sub

		''' <summary>
		''' Starts the copy from the parameterless constructor, so the copy gets fresh column
		''' objects and no constructor-built child tables; everything else is left to InitClone.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New K514Table)
		End Function

		''' <summary>
		''' Fixes the table's column order: PKEY, BEZEICHNUNG, INFOLKOS, EXTCD, EXTTYP.
		''' </summary>
		Protected Sub AddColumns()
			Columns.Add(PKEYColumn)
			Columns.Add(BEZEICHNUNGColumn)
			Columns.Add(INFOLKOSColumn)
			Columns.Add(EXTCDColumn)
			Columns.Add(EXTTYPColumn)
		End Sub

		''' <summary>
		''' Each child table receives Me as its parent, and the locals are not used further. Any
		''' override still has to create both named tables, because the constructor's relations and
		''' K514Row's child properties find them by name.
		''' </summary>
		Protected Overridable Sub CreateChildTables()
			'Tabelle USERDATAENIDBER
			Dim TempUSERDATAENIDBEREnTable = New K514View.USERDATAENIDBERTable(Me)
 
			'Tabelle USERDATZUIDBER
			Dim TempUSERDATZUIDBEREnTable = New K514View.USERDATZUIDBERTable(Me)
     
		End Sub

        ''' <summary>
        ''' Ignores parentRelation and parentRow and returns an unscoped view over this table.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
            Return New K514View(Me)
        End Function

		''' <summary>
		''' Every new K514 row starts with the shared initialPrimaryKeyValue as its key, not a
		''' unique one. Child rows created through USERDATAENIDBER_Row or USERDATZUIDBER_Row copy
		''' whatever PKEY holds at that moment into their REFPKEY.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(Me.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
			Return result
		End Function

		''' <summary>
		''' Sends each new row through InitRow so the key default is applied before the caller sees
		''' it.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New K514Row(Me))
		End Function

        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(K514Row)
            End Get
        End Property

		''' <summary>
		''' kNotSet sets this table apart from its two child tables, which report kUserdefinedData.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.kNotSet
			End Get
		End Property
        ''' <summary>
        ''' Typed row over K514Table. Each property casts _container to K514Table to reach its
        ''' column fields, so a K514Row only works inside a K514Table.
        ''' </summary>
        Public Class K514Row
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As K514Table)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K514Table).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, K514Table).PKEYColumn, value)
				End Set
			End Property

			Public Property BEZEICHNUNG As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K514Table).BEZEICHNUNGColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, K514Table).BEZEICHNUNGColumn, value)
				End Set
			End Property

			Public Property INFOLKOS As Integer
				Get
					Return Me.[Get](Of Integer)(DirectCast(_container, K514Table).INFOLKOSColumn)
				End Get
				Set(ByVal value As Integer)
					Me.[Set](Of Integer)(DirectCast(_container, K514Table).INFOLKOSColumn, value)
				End Set
			End Property

			Public Property EXTCD As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K514Table).EXTCDColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, K514Table).EXTCDColumn, value)
				End Set
			End Property

			Public Property EXTTYP As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K514Table).EXTTYPColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, K514Table).EXTTYPColumn, value)
				End Set
			End Property

			''' <summary>
			''' Get-or-create accessor for this row's USERDATAENIDBER child. Example: for PKEY "A"
			''' with no matching child, it creates a row with a new GUID key and REFPKEY "A", adds
			''' it, and returns it; a later call finds that row instead of making another.
			''' </summary>
			Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
				Get
					Dim tempChildTable As USERDATAENIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
					' Uses an index on REFPKEY keyed with this row's PKEY, returning every child
					' row whose REFPKEY equals it.
					Dim rows As ModelRowCollection = tempChildTable.IndexContainer.GetIndex(New ModelColumn() { tempChildTable.REFPKEYColumn}).Rows(Me.PKEY)
					' When several child rows match, only the first is used.
					If rows.Count <> 0 Then Return DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
					' No match: the row is created now, so even reading this property can add a
					' row to the child table.
					Dim tempChildRow As  USERDATAENIDBERTable.USERDATAENIDBERRow = DirectCast(tempChildTable.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
					' Format "N" gives 32 hex digits without hyphens; it replaces the
					' RowIdentifier key that InitRow has just assigned.
					tempChildRow.PKEY = System.Guid.NewGuid().ToString("N")
					' Sets the column that the K514_USERDATAENIDBER relation and the lookup above
					' both match against.
					tempChildRow.REFPKEY = Me.PKEY
					' Adding the row is what lets the next lookup find it rather than create a
					' duplicate.
					tempChildTable.AddRow(tempChildRow)
					Return tempChildRow
				End Get
			End Property

			''' <summary>
			''' Backed by VALUEDB of the USERDATAENIDBER child row; every access goes through
			''' USERDATAENIDBER_Row, so even a read can create that row.
			''' </summary>
			Public Property LastModifiedBy As String
				Get
					Return (Me.USERDATAENIDBER_Row).VALUEDB
				End Get
				Set(ByVal value As String)
					' The With evaluates USERDATAENIDBER_Row once, so the comparison and both
					' writes hit the same child row.
					With Me.USERDATAENIDBER_Row
						' Equal values, as judged by CommonFunctions.Compare.String, skip both
						' writes. Example: VALUEDB "x" set to "y" writes "y" to VALUEDB and VALUE;
						' setting "y" again changes nothing.
						If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property

			''' <summary>
			''' Returns VALUE, which matches VALUEDB after a set through LastModifiedBy but can
			''' differ if VALUE was written directly on the child row.
			''' </summary>
			Public ReadOnly Property LastModifiedBy_DESC As String
				Get
					Return (Me.USERDATAENIDBER_Row).VALUE
				End Get
			End Property

			''' <summary>
			''' Same get-or-create pattern as USERDATAENIDBER_Row, but against the USERDATZUIDBER
			''' table, so Author is kept in a separate child row from LastModifiedBy.
			''' </summary>
			Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
				Get
					Dim tempChildTable As USERDATZUIDBERTable = DirectCast(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
					Dim rows As ModelRowCollection = tempChildTable.IndexContainer.GetIndex(New ModelColumn() { tempChildTable.REFPKEYColumn}).Rows(Me.PKEY)
					' Here too, the first matching row wins.
					If rows.Count <> 0 Then Return DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
					Dim tempChildRow As  USERDATZUIDBERTable.USERDATZUIDBERRow = DirectCast(tempChildTable.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
					' The new key is a hyphen-less GUID string, overriding the RowIdentifier value
					' from InitRow.
					tempChildRow.PKEY = System.Guid.NewGuid().ToString("N")
					tempChildRow.REFPKEY = Me.PKEY
					tempChildTable.AddRow(tempChildRow)
					Return tempChildRow
				End Get
			End Property

			''' <summary>
			''' Backed by VALUEDB of the USERDATZUIDBER child row, which a read alone can create.
			''' </summary>
			Public Property Author As String
				Get
					Return (Me.USERDATZUIDBER_Row).VALUEDB
				End Get
				Set(ByVal value As String)
					With Me.USERDATZUIDBER_Row
						' Writes only when the value differs, and then sets VALUEDB and VALUE to
						' the same string.
						If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property

			Public ReadOnly Property Author_DESC As String
				Get
					' Reports VALUE rather than VALUEDB, so it reflects a direct write to VALUE on
					' the child row.
					Return (Me.USERDATZUIDBER_Row).VALUE
				End Get
			End Property
		End Class
	End Class
	''' <summary>
	''' UserData
	''' </summary>
	Public Class USERDATAENIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Thirteen columns: PKEY as key, REFPKEY holding a K514 row's PKEY, IDX as the only
		''' Integer, and string ID and VALUE columns. Of these, K514Row touches only PKEY, REFPKEY,
		''' VALUE and VALUEDB.
		''' </summary>
		Public Readonly PKEYColumn As ModelColumn(Of String)
Public Readonly REFPKEYColumn As ModelColumn(Of String)
Public Readonly IDXColumn As ModelColumn(Of Integer)
Public Readonly IDColumn As ModelColumn(Of String)
Public Readonly IDFICColumn As ModelColumn(Of String)
Public Readonly IDQMODEColumn As ModelColumn(Of String)
Public Readonly IDINFOCONDPARAMColumn As ModelColumn(Of String)
Public Readonly IDDBColumn As ModelColumn(Of String)
Public Readonly VALUEColumn As ModelColumn(Of String)
Public Readonly VALUEFICColumn As ModelColumn(Of String)
Public Readonly VALUEQMODEColumn As ModelColumn(Of String)
Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
Public Readonly VALUEDBColumn As ModelColumn(Of String)
		
		''' <summary>
		''' Called by Clone here; unlike the other constructor it is given no parent table.
		''' </summary>
		Protected Sub New()
            MyBase.New("USERDATAENIDBER")
PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) with {.IsPKey=true}
REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
IDColumn = New ModelColumn(Of String)("ID", Nothing)
IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Passing parentTable to the base constructor makes this a child of the K514Table; it
        ''' creates no child tables or relations of its own.
        ''' </summary>
        Public Sub New(ByVal parentTable As K514Table)
			MyBase.New("USERDATAENIDBER", parentTable)
PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) with {.IsPKey=true}
REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
IDColumn = New ModelColumn(Of String)("ID", Nothing)
IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			' AddColumns runs only after every field above is set, since it adds those fields.
			AddColumns()
			InitClass()
        End Sub

		''' <summary>
		''' The copy comes from the parameterless constructor, so it carries no parent table unless
		''' InitClone sets one.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New USERDATAENIDBERTable)
		End Function

		''' <summary>
		''' The order here is the table's column order, with PKEY first and VALUEDB last.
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
        ''' The default key is the row's RowIdentifier; K514Row's get-or-create accessor overwrites
        ''' it with a GUID string.
        ''' </summary>
        Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(Me.PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New USERDATAENIDBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(USERDATAENIDBERRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
			Get
				' Same kind as USERDATZUIDBERTable; only the parent K514Table reports kNotSet.
				Return PatConstants.enumTableKind.kUserdefinedData
			End Get
		End Property
        ''' <summary>
        ''' Each property casts _container to USERDATAENIDBERTable, so these rows only work inside
        ''' that table.
        ''' </summary>
        Public Class USERDATAENIDBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As USERDATAENIDBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' Holds the PKEY of the owning K514 row; it is the column K514Row indexes on to find
			''' this row.
			''' </summary>
			Public Property REFPKEY As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX As Integer
				Get
					Return Me.[Get](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.[Set](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
				End Set
			End Property

			Public Property ID As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
				End Set
			End Property

			Public Property IDFIC As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
				End Set
			End Property

			Public Property IDQMODE As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
				End Set
			End Property

			Public Property IDINFOCONDPARAM As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property IDDB As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUE and VALUEDB are the pair that LastModifiedBy writes together;
			''' LastModifiedBy_DESC reads this one.
			''' </summary>
			Public Property VALUE As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' LastModifiedBy reads this column and compares against it before writing.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
				End Set
			End Property
		End Class
	End Class
	''' <summary>
	''' UserData
	''' </summary>
	Public Class USERDATZUIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' The same thirteen columns as USERDATAENIDBERTable; the two tables differ in table name
		''' and row type, so Author and LastModifiedBy rows never share a table.
		''' </summary>
		Public Readonly PKEYColumn As ModelColumn(Of String)
Public Readonly REFPKEYColumn As ModelColumn(Of String)
Public Readonly IDXColumn As ModelColumn(Of Integer)
Public Readonly IDColumn As ModelColumn(Of String)
Public Readonly IDFICColumn As ModelColumn(Of String)
Public Readonly IDQMODEColumn As ModelColumn(Of String)
Public Readonly IDINFOCONDPARAMColumn As ModelColumn(Of String)
Public Readonly IDDBColumn As ModelColumn(Of String)
Public Readonly VALUEColumn As ModelColumn(Of String)
Public Readonly VALUEFICColumn As ModelColumn(Of String)
Public Readonly VALUEQMODEColumn As ModelColumn(Of String)
Public Readonly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
Public Readonly VALUEDBColumn As ModelColumn(Of String)
		
		''' <summary>
		''' Called by Clone here; it builds the columns without linking to a parent table.
		''' </summary>
		Protected Sub New()
            MyBase.New("USERDATZUIDBER")
PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) with {.IsPKey=true}
REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
IDColumn = New ModelColumn(Of String)("ID", Nothing)
IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			AddColumns()
            InitClass()
        End Sub

        ''' <summary>
        ''' Registers the table as a child of the given K514Table through the base constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As K514Table)
			MyBase.New("USERDATZUIDBER", parentTable)
PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) with {.IsPKey=true}
REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
IDColumn = New ModelColumn(Of String)("ID", Nothing)
IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			' AddColumns has to follow the field assignments, or it would add Nothing.
			AddColumns()
			InitClass()
        End Sub

		''' <summary>
		''' Copies start from the parameterless constructor and depend on InitClone for anything
		''' beyond fresh columns.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New USERDATZUIDBERTable)
		End Function

		''' <summary>
		''' Column order matches USERDATAENIDBERTable exactly.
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
		''' RowIdentifier becomes the initial key, later replaced by a GUID string when K514Row
		''' creates the row.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New USERDATZUIDBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(USERDATZUIDBERRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
			Get
				' kUserdefinedData, like USERDATAENIDBERTable.
				Return PatConstants.enumTableKind.kUserdefinedData
			End Get
		End Property
        ''' <summary>
        ''' Properties cast _container to USERDATZUIDBERTable, so these rows belong to that table
        ''' only.
        ''' </summary>
        Public Class USERDATZUIDBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As USERDATZUIDBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' Set to the owning K514 row's PKEY when K514Row creates this row; the REFPKEY index
			''' lookup depends on it.
			''' </summary>
			Public Property REFPKEY As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX As Integer
				Get
					Return Me.[Get](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.[Set](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
				End Set
			End Property

			Public Property ID As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
				End Set
			End Property

			Public Property IDFIC As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
				End Set
			End Property

			Public Property IDQMODE As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
				End Set
			End Property

			Public Property IDINFOCONDPARAM As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property IDDB As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' Read by Author_DESC and written by the Author setter alongside VALUEDB.
			''' </summary>
			Public Property VALUE As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' Author returns this column, and its setter compares against it before writing.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
				End Set
			End Property
		End Class
	End Class

	Partial Public Class K514RowView
		Inherits ModelRowView

		''' <summary>
		''' DisplayName shows each column without the K514_ prefix to System.ComponentModel
		''' consumers such as data-bound controls; the value itself still goes through the view
		''' column, which wraps the K514Table column.
		''' </summary>
		<System.ComponentModel.DisplayName("BEZEICHNUNG")>
		Public Property K514_BEZEICHNUNG As String
			Get
				' The cast to K514View means a K514RowView works only inside a K514View, whose
				' NewRow creates it.
				Return Me.[Get](Of String)(DirectCast(_container, K514View).K514_BEZEICHNUNGColumn)
			End Get
			Set(ByVal value As String)
				Me.[Set](Of String)(DirectCast(_container, K514View).K514_BEZEICHNUNGColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("EXTCD")>
		Public Property K514_EXTCD As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K514View).K514_EXTCDColumn)
			End Get
			Set(ByVal value As String)
				Me.[Set](Of String)(DirectCast(_container, K514View).K514_EXTCDColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("EXTTYP")>
		Public Property K514_EXTTYP As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K514View).K514_EXTTYPColumn)
			End Get
			Set(ByVal value As String)
				Me.[Set](Of String)(DirectCast(_container, K514View).K514_EXTTYPColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("INFOLKOS")>
		Public Property K514_INFOLKOS As Integer
			Get
				' Integer on both sides, matching the Integer-typed view and table columns.
				Return Me.[Get](Of Integer)(DirectCast(_container, K514View).K514_INFOLKOSColumn)
			End Get
			Set(ByVal value As Integer)
				Me.[Set](Of Integer)(DirectCast(_container, K514View).K514_INFOLKOSColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("PKEY")>
		Public Property K514_PKEY As String
			Get
				' Writes go through the view column onto PKEY, the key that the two child
				' accessors copy into REFPKEY.
				Return Me.[Get](Of String)(DirectCast(_container, K514View).K514_PKEYColumn)
			End Get
			Set(ByVal value As String)
				Me.[Set](Of String)(DirectCast(_container, K514View).K514_PKEYColumn, value)
			End Set
		End Property
	End Class
End Class
End Namespace
