' Defines a model view over the "FNPR" table, the table itself with two child tables, typed rows
' for each table, and a row view that exposes the view's two columns. Building a view from a
' document creates an FNPRTable. That table adds its own columns, builds the USERDATAENIDBER and
' USERDATZUIDBER child tables, and links its PKEY to each child's REFPKEY. CreateColumns then
' wraps the table columns as view columns. FNPRRowView reads and writes through those view
' columns, while FNPRRow reaches its child rows through a get-or-create lookup keyed by its own
' PKEY. The order inside the table constructor matters: column fields before AddColumns, and child
' tables before the relations that look up their columns.
Imports PatConstants
Imports ColumnInfosDump
Imports System.Data.OleDb


#Region "IMPORTS"

Imports ObroFen.Common.CommonFunctions
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Imports Ctx = ObroFen.Data.Specialized

#End Region


Namespace BaseTypes.GS.FNPR
	Partial Public Class FNPRView
		Inherits ObroFen.Data.Specialized.ModelView


#Region "COLUMNS"
		''' <summary>
		''' View-level column bound to the table's BEZEICHNUNG column. It stays Nothing until
		''' CreateColumns runs, and FNPRRowView reaches it through the FNPR_BEZEICHNUNGColumn
		''' property.
		''' </summary>
		Protected _FNPR_BEZEICHNUNGColumn As ModelColumn(Of String, String)
		''' <summary>
		''' View-level column bound to the table's PKEY column, assigned in CreateColumns like the
		''' field above.
		''' </summary>
		Protected _FNPR_PKEYColumn As ModelColumn(Of String, String)
#End Region

#Region "CONSTRUCTORS"
		''' <summary>
		''' Builds a fresh FNPRTable for the document, which also creates the two child tables and
		''' their relations, then hands it to the table constructor.
		''' </summary>
		Public Sub New(document As FNPRDocument)
			Me.New(New FNPRTable(document))
		End Sub

		''' <summary>
		''' The view name passed here is the same "FNPR" string CreateColumns uses as the key into
		''' _tables, so both must change together if the name is ever changed.
		''' </summary>
		Public Sub New(mt As FNPRTable)
			MyBase.New("FNPR", mt)
		End Sub

		''' <summary>
		''' Builds a view of FNPR rows reached from a parent row view through the given relation,
		''' instead of over a whole table.
		''' </summary>
		Public Sub New(parentRow As FNPRRowView, relation As ModelRelation)
			MyBase.New("FNPR", parentRow, relation)
		End Sub

		''' <summary>
		''' Same as the row-view overload, but starts from a raw table row of type
		''' FNPRTable.FNPRRow.
		''' </summary>
		Public Sub New(parentRow As FNPRTable.FNPRRow, relation As ModelRelation)
			MyBase.New("FNPR", parentRow, relation)
		End Sub

#End Region

#Region "METHODS"

		''' <summary>
		''' Creating columns for the given view
		''' </summary>
		Protected Overrides Sub CreateColumns()
			' The entry stored under "FNPR" must be an FNPRTable; DirectCast throws
			' InvalidCastException for any other type, and a missing entry yields Nothing, which
			' fails on the next line.
			Dim _t As FNPRTable = DirectCast(_tables.Value("FNPR"), FNPRTable)

      ' The view column gets the name FNPR_BEZEICHNUNG, while the table column keeps the plain
      ' name BEZEICHNUNG; the two trailing arguments are passed as Nothing.
      _FNPR_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("FNPR_BEZEICHNUNG", _t.BEZEICHNUNGColumn, Nothing, Nothing)
			Columns.Add(_FNPR_BEZEICHNUNGColumn)

      ' The key column is wrapped the same way under the name FNPR_PKEY and registered in the
      ' view's Columns after BEZEICHNUNG.
      _FNPR_PKEYColumn = New ModelColumn(Of String, String)("FNPR_PKEY", _t.PKEYColumn, Nothing, Nothing)
			Columns.Add(_FNPR_PKEYColumn)

		End Sub 'CreateColumns
#End Region

#Region "PROPERTIES"

		''' <summary>
		''' Returns Nothing if read before CreateColumns has run; FNPRRowView depends on it for
		''' every get and set.
		''' </summary>
		Public ReadOnly Property FNPR_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
			Get
				Return _FNPR_BEZEICHNUNGColumn
			End Get
		End Property

		Public ReadOnly Property FNPR_PKEYColumn() As ModelColumn(Of String, String)
			Get
				Return _FNPR_PKEYColumn
			End Get
		End Property

#End Region

#Region "OVERRIDED METHODS"

		''' <summary>
		''' Creating new rows for the view's own rows
		''' </summary>
		''' <param name="innerRow"></param>
		''' <returns></returns>
		Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			' Wraps each inner table row in an FNPRRowView owned by this view; CType throws if the
			' inner row is not an FNPRTable.FNPRRow.
			Return New FNPRRowView(Me, CType(innerRow, FNPRTable.FNPRRow))
		End Function

		''' <summary>
		''' Type of the rows following the table pattern
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
			Get
				' Must agree with the type NewRow creates, which is FNPRRowView.
				Return GetType(FNPRRowView)
			End Get
		End Property

#End Region

#Region "NESTED CLASSES"

#Region "FNPRTABLE"

		''' <summary>
		''' The FNPR base table holds the PKEY and BEZEICHNUNG columns. When built for a document,
		''' it also owns two child tables linked by PKEY to REFPKEY.
		''' </summary>
		Public Class FNPRTable
			Inherits Ctx.ModelTable
			''' <summary>
			''' Both column fields are ReadOnly, so only a constructor can assign them, and each
			''' constructor does so before calling AddColumns.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)


			''' <summary>
			''' Parameterless constructor used by Clone. Unlike the document constructor, it creates
			''' neither child tables nor relations.
			''' </summary>
			Protected Sub New()
				MyBase.New("FNPR")
        ' PKEY is flagged IsPKey and starts with a Nothing default; InitRow later overwrites it
        ' with initialPrimaryKeyValue for new rows.
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)

				' AddColumns must follow the assignments above, otherwise Nothing would be added
				' to Columns.
				AddColumns()
        InitClass()

      End Sub 'New

      ''' <summary>
      ''' Full constructor that registers the table under "FNPR" with the document and sets up its
      ''' child tables and relations.
      ''' </summary>
      Public Sub New(document As FNPRDocument)
        MyBase.New("FNPR", document)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing)

        AddColumns()

        ' The child tables must exist before CreateRelation runs, because the relation arguments
        ' look up each child's REFPKEY column by table name through Me.Column.
        CreateChildTables()
        ' Links this table's PKEY to USERDATAENIDBER.REFPKEY; the USERDATAENIDBER_Row property on
        ' FNPRRow fills REFPKEY with the parent PKEY to match this link.
        CreateRelation("FNPR_USERDATAENIDBER", Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
        ' Same link for USERDATZUIDBER, keyed from PKEY to that child's REFPKEY.
        CreateRelation("FNPR_USERDATZUIDBER", Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)
        ' InitClass runs last in both constructors, after the columns (and here also the child
        ' tables and relations) are in place.
        InitClass()
      End Sub

      ''' <summary>
      ''' The copy starts from the parameterless constructor, so it begins without the child tables
      ''' and relations the document constructor builds; InitClone fills in the rest.
      ''' </summary>
      Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New FNPRTable())
      End Function

			''' <summary>
			''' Registers PKEY first, then BEZEICHNUNG. Both constructors call it after the ReadOnly
			''' fields are set.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(PKEYColumn)
				Columns.Add(BEZEICHNUNGColumn)
      End Sub

      ''' <summary>
      ''' Each child table receives Me as its parent. No reference is kept here: later code reaches
      ''' the children by name, via Me.Column in the constructor and GetSafeChildTableProperties in
      ''' FNPRRow. A subclass may override this to build a different set.
      ''' </summary>
      Protected Overridable Sub CreateChildTables()
				Dim enidberTable As New FNPRView.USERDATAENIDBERTable(Me)
				Dim zuidberTable As New FNPRView.USERDATZUIDBERTable(Me)
			End Sub

			''' <summary>
			''' Ignores both parentRelation and parentRow and always returns a top-level FNPRView
			''' over this table.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				Return New FNPRView(Me)
			End Function

			''' <summary>
			''' Every new FNPR row starts with its PKEY set to the inherited initialPrimaryKeyValue,
			''' not to a generated identifier as in the child tables.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = initialPrimaryKeyValue

				Return result
			End Function

      ''' <summary>
      ''' New rows come back already initialized by InitRow, but they are not yet added to the
      ''' table.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New FNPRRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(FNPRRow)
        End Get
      End Property


      ''' <summary>
      ''' Marks this as a plain table; both child tables report EnidberTable instead.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return enumTableKind.Table
        End Get
      End Property

      ''' <summary>
      ''' Typed FNPR row. Besides its two columns, it exposes LastModifiedBy and Author, which are
      ''' stored in the two child tables.
      ''' </summary>
      Public Class FNPRRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As FNPRTable)
          MyBase.New(table)
        End Sub 'New


        ''' <summary>
        ''' Casts the owning container to FNPRTable so it can address the typed column; the same
        ''' pattern repeats in every row property below.
        ''' </summary>
        Public Property PKEY() As String
          Get
            Return Me.Get(CType(_container, FNPRTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, FNPRTable).PKEYColumn, value)
          End Set
        End Property

        Public Property BEZEICHNUNG() As String
          Get
            Return Me.Get(CType(_container, FNPRTable).BEZEICHNUNGColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, FNPRTable).BEZEICHNUNGColumn, value)
          End Set
        End Property


#Region "RELATION COLUMNS READ-ONLY PROPERTIES"

        ''' <summary>
        ''' Get-or-create lookup: it queries the child table's index on REFPKEY with this row's
        ''' PKEY. With no match, it creates, keys and adds a new child row, so even a read can add a
        ''' row. With several matches, only the first is returned. Example: for PKEY "A1" with no
        ''' child row, a row with REFPKEY "A1" is added and returned, and the next read finds it.
        ''' </summary>
        Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
          Get
            Dim table = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
						Dim resultRows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})

            Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow

            If resultRows.Count = 0 Then
              result = CType(table.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
  						' Overwrites the RowIdentifier that InitRow assigned with a new GUID in
  						' "N" format, meaning 32 hex digits and no hyphens.
  						result.PKEY = Guid.NewGuid().ToString("N")

							' Ties the child row to this parent so that the REFPKEY index lookup
							' above finds it on the next read.
							result.REFPKEY = PKEY
              table.AddRow(result)

            Else
              result = CType(resultRows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
            End If

            Return result
          End Get
        End Property

        ''' <summary>
        ''' Both the getter and the setter go through USERDATAENIDBER_Row, so either one creates the
        ''' child row if it does not exist yet.
        ''' </summary>
        Public Property LastModifiedBy() As String
          Get
            Return USERDATAENIDBER_Row.VALUEDB
          End Get
          Set(value As String)
						With USERDATAENIDBER_Row
							' Writes only when Compare.[String] reports a difference, so assigning
							' the current value leaves the child row untouched.
							If Not Compare.[String](.VALUEDB, value) Then
								.VALUEDB = value
								' VALUE is set to the same text as VALUEDB, so right after a set
								' both read back equal.
								.VALUE = value
							End If
						End With
          End Set
        End Property

        ''' <summary>
        ''' Reads VALUE rather than VALUEDB; it differs from LastModifiedBy only if VALUE was
        ''' changed directly on the child row.
        ''' </summary>
        Public ReadOnly Property LastModifiedBy_DESC() As String
          Get
            Return USERDATAENIDBER_Row.VALUE
          End Get
        End Property


        ''' <summary>
        ''' Same get-or-create lookup as USERDATAENIDBER_Row, run against the USERDATZUIDBER child
        ''' table; a read may add a row keyed by a new GUID.
        ''' </summary>
        Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
          Get
            Dim table = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
						Dim resultRows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(New Object() {PKEY})

            Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow

            If resultRows.Count = 0 Then
              result = CType(table.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
  						result.PKEY = Guid.NewGuid().ToString("N")

							result.REFPKEY = PKEY
              table.AddRow(result)

            Else
              result = CType(resultRows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
            End If

            Return result
          End Get
        End Property

        ''' <summary>
        ''' Stored in VALUEDB of the USERDATZUIDBER child row, which is created on first access.
        ''' </summary>
        Public Property Author() As String
          Get
            Return USERDATZUIDBER_Row.VALUEDB
          End Get
          Set(value As String)
						With USERDATZUIDBER_Row
							' Skips both writes when Compare.[String] treats the old and new
							' values as equal.
							If Not Compare.[String](.VALUEDB, value) Then
								.VALUEDB = value
								.VALUE = value
							End If
						End With
          End Set
        End Property

        ''' <summary>
        ''' Returns the child row's VALUE, which the Author setter keeps equal to VALUEDB.
        ''' </summary>
        Public ReadOnly Property Author_DESC() As String
          Get
            Return USERDATZUIDBER_Row.VALUE
          End Get
        End Property


#End Region


      End Class

    End Class

#End Region

#Region "USERDATAENIDBERTABLE"

		''' <summary>
		''' Child table of FNPR. Each row refers to its parent through REFPKEY and carries paired ID
		''' and VALUE column groups.
		''' </summary>
		Public Class USERDATAENIDBERTable
			Inherits Ctx.ModelTable
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			''' <summary>
			''' The only non-string column; its default is 0 rather than Nothing.
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly IDColumn As ModelColumn(Of String)
			Public ReadOnly IDFICColumn As ModelColumn(Of String)
			Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
			Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly IDDBColumn As ModelColumn(Of String)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)


			''' <summary>
			''' Parentless constructor, used only by Clone. The column set matches the parent-bound
			''' constructor, which must stay in step with it.
			''' </summary>
			Protected Sub New()
        MyBase.New("USERDATAENIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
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
      End Sub 'New
      ''' <summary>
      ''' Registers the table as a child of the given FNPRTable; FNPRTable.CreateChildTables calls
      ''' it.
      ''' </summary>
      Public Sub New(parentTable As FNPRTable)
        MyBase.New("USERDATAENIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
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
      End Sub 'New


			''' <summary>
			''' The clone starts from the parentless constructor; InitClone completes the copy.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New USERDATAENIDBERTable())
			End Function

			''' <summary>
			''' Column order here follows the field declarations, with PKEY first and VALUEDB last.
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
      End Sub 'AddColumns

      ''' <summary>
      ''' New rows are keyed with their RowIdentifier; the FNPRRow get-or-create path then replaces
      ''' this key with a GUID.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' Returns an initialized but unattached row; the caller must call AddRow, as
      ''' USERDATAENIDBER_Row does.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATAENIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(USERDATAENIDBERRow )
        End Get
      End Property


      ''' <summary>
      ''' Reports EnidberTable, the same kind as USERDATZUIDBERTable.
      ''' </summary>
      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          Return enumTableKind.EnidberTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row whose properties cast the container to USERDATAENIDBERTable; it fails if the row
      ''' belongs to another table type.
      ''' </summary>
      Public Class USERDATAENIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERDATAENIDBERTable)
          MyBase.New(table)
        End Sub 'New

        Public Property PKEY() As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' Backed by an Integer column with default 0, so a new row reads 0 here rather than
        ''' Nothing.
        ''' </summary>
        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(CType(_container, USERDATAENIDBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property ID() As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATAENIDBERTable).IDColumn, value)
          End Set
        End Property
        Public Property IDFIC() As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
          End Set
        End Property
        Public Property IDQMODE() As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property IDDB() As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUEDB is the value that LastModifiedBy on FNPRRow reads, and its setter compares
        ''' against it.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

#Region "RELATION COLUMNS READ-ONLY PROPERTIES"

#End Region

#Region "VIRTUAL COLUMNS READ-ONLY PROPERTIES"


#End Region

      End Class

    End Class

#End Region

#Region "USERDATZUIDBERTABLE"

		''' <summary>
		''' Second child table of FNPR, with the same thirteen columns and the same keying rules as
		''' USERDATAENIDBERTable. FNPRRow stores its Author value here.
		''' </summary>
		Public Class USERDATZUIDBERTable
			Inherits Ctx.ModelTable
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly IDColumn As ModelColumn(Of String)
			Public ReadOnly IDFICColumn As ModelColumn(Of String)
			Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
			Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly IDDBColumn As ModelColumn(Of String)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)


			''' <summary>
			''' Parentless constructor used by Clone; it must stay in step with the parent-bound
			''' constructor below.
			''' </summary>
			Protected Sub New()
        MyBase.New("USERDATZUIDBER")
        PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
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
      End Sub 'New
      ''' <summary>
      ''' Registers the table as a child of the given FNPRTable so the relation in FNPRTable can
      ''' find its REFPKEY column.
      ''' </summary>
      Public Sub New(parentTable As FNPRTable)
        MyBase.New("USERDATZUIDBER", parentTable)
        PKEYColumn = New ModelColumn(Of String)("PKEY",  Nothing) With {.IsPKey = True}
        REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
        IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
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
      End Sub 'New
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
      End Sub 'AddColumns

      ''' <summary>
      ''' Keys new rows with their RowIdentifier before any GUID is assigned by
      ''' FNPRRow.USERDATZUIDBER_Row.
      ''' </summary>
      Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
        result(PrimaryKeyColumn) = result.RowIdentifier
        Return result
      End Function

      ''' <summary>
      ''' The caller must still add the returned row to the table.
      ''' </summary>
      Public Overrides Function NewRow() As ModelRowBase
        Return InitRow(New USERDATZUIDBERRow(Me))
      End Function

      Public Overrides ReadOnly Property RowType() As Type
        Get
          Return GetType(USERDATZUIDBERRow )
        End Get
      End Property


      Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
        Get
          ' Reports the same kind as USERDATAENIDBERTable, so code branching on TableKind treats
          ' both child tables alike.
          Return enumTableKind.EnidberTable
        End Get
      End Property

      ''' <summary>
      ''' Typed row for USERDATZUIDBER; every property casts the container to USERDATZUIDBERTable.
      ''' </summary>
      Public Class USERDATZUIDBERRow
        Inherits ObroFen.Data.ModelRow

        Public Sub New(table As USERDATZUIDBERTable)
          MyBase.New(table)
        End Sub 'New

        Public Property PKEY() As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).PKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
          End Set
        End Property
        Public Property REFPKEY() As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
          End Set
        End Property
        Public Property IDX() As Integer
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).IDXColumn)
          End Get
          Set(value As Integer)
            Me.Set(CType(_container, USERDATZUIDBERTable).IDXColumn, value)
          End Set
        End Property
        Public Property ID() As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).IDColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATZUIDBERTable).IDColumn, value)
          End Set
        End Property
        Public Property IDFIC() As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).IDFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
          End Set
        End Property
        Public Property IDQMODE() As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
          End Set
        End Property
        Public Property IDINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
          End Set
        End Property
        Public Property IDDB() As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).IDDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
          End Set
        End Property
        Public Property VALUE() As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
          End Set
        End Property
        Public Property VALUEFIC() As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
          End Set
        End Property
        Public Property VALUEQMODE() As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
          End Set
        End Property
        Public Property VALUEINFOCONDPARAM() As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
          End Set
        End Property
        ''' <summary>
        ''' VALUEDB is the value Author reads and compares against on FNPRRow.
        ''' </summary>
        Public Property VALUEDB() As String
          Get
            Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
          End Get
          Set(value As String)
            Me.Set(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
          End Set
        End Property

#Region "RELATION COLUMNS READ-ONLY PROPERTIES"

#End Region

#Region "VIRTUAL COLUMNS READ-ONLY PROPERTIES"


#End Region

      End Class

    End Class

#End Region

#Region "FNPRROWVIEW"

		Partial Public Class FNPRRowView
			Inherits ModelRowView

			''' <summary>
			''' The System.ComponentModel DisplayName attribute lets components that honour it show
			''' "BEZEICHNUNG" instead of the prefixed property name.
			''' </summary>
			<System.ComponentModel.DisplayName("BEZEICHNUNG")> _
			Public Property FNPR_BEZEICHNUNG() As String
				Get
					' DirectCast requires the owning container to be an FNPRView; it goes through
					' the view column, not straight to the table column.
					Return Me.Get(DirectCast(_container, FNPRView).FNPR_BEZEICHNUNGColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, FNPRView).FNPR_BEZEICHNUNGColumn, value)
				End Set
			End Property
			''' <summary>
			''' Displayed as "PKEY"; it reads and writes the view column wrapping the table's
			''' primary key.
			''' </summary>
			<System.ComponentModel.DisplayName("PKEY")> _
			Public Property FNPR_PKEY() As String
				Get
					' Reads through FNPR_PKEYColumn, which is Nothing if the view's CreateColumns
					' has not run.
					Return Me.Get(DirectCast(_container, FNPRView).FNPR_PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(_container, FNPRView).FNPR_PKEYColumn, value)
				End Set
			End Property



		End Class

#End Region

#End Region
	End Class
End Namespace
