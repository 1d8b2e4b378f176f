' Defines a typed data model for an extension table under the P5AKTE table, two child tables with
' identical column layouts, and a flat view that shows selected child columns as its own.
' BV_CMERKIDBERTable, when built with its P5AKTE parent, creates the CMERKIDBER and CMERKDTIDBER
' child tables and relates its PKEY to their REFPKEY. Its row type reaches each child's row
' through an index on REFPKEY and creates that row on first access. Its CMERK and CMERKDT
' properties read and write the child's VALUEDB and VALUE. BV_CMERKIDBERView.CreateColumns maps
' twenty view columns onto the child tables' columns, and BV_CMERKIDBERRowView reads and writes
' through them.
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic

Imports PatConstants

Namespace BaseTypes.PW.AKTE

''' <summary>
''' Definition Object for View BV_CMERKIDBERView of Module P5AKTE
''' Class members describe Table structures corresponding to Module P5AKTE
''' </summary>
Public Class BV_CMERKIDBERView
	Inherits ObroFen.Data.Specialized.ModelView

	#Region "Children Clases"

''' <summary>
''' Child table of BV_CMERKIDBERTable in which REFPKEY holds the PKEY of the owning BV_CMERKIDBER
''' row, which is how both the parent relation and the parent row's index lookup find it. Its layout
''' matches CMERKDTIDBERTable column for column. A new column needs a field, a line in each
''' constructor, an AddColumns entry and a row property, and it appears in the view only if
''' CreateColumns maps it.
''' </summary>
Public Class CMERKIDBERTable
	Inherits ObroFen.Data.Specialized.ModelTable

	''' <summary>
	''' Column fields are ReadOnly and set only in the constructors; row properties reach them by
	''' casting their container to this table type.
	''' </summary>
	Public ReadOnly PKEYColumn As ModelColumn(Of String)
	Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
	''' <summary>
	''' IDX is the only non-string column; the view never maps it.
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
	''' Builds the table without a parent; Clone uses this constructor. Columns must exist before
	''' AddColumns, because AddColumns adds the field references and fields not yet assigned are
	''' still Nothing; InitClass runs last, once all columns are registered.
	''' </summary>
	Protected Sub New
		MyBase.New("CMERKIDBER")
		' PKEY is the only column built with a second argument and flagged IsPKey; InitRow fills
		' it through PrimaryKeyColumn.
		Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
		Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
		Me.IDColumn = New ModelColumn(Of String)("ID")
		Me.IDFICColumn = New ModelColumn(Of String)("IDFIC")
		Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
		Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
		Me.IDDBColumn = New ModelColumn(Of String)("IDDB")
		Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
		Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
		Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
		Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
		Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
		Me.AddColumns
		Me.InitClass
	End Sub

	''' <summary>
	''' Called from BV_CMERKIDBERTable.CreateChildTables; it differs from the parameterless
	''' constructor only in handing parentTable to the base constructor.
	''' </summary>
	Public Sub New(ByVal parentTable As BV_CMERKIDBERTable)
		MyBase.New("CMERKIDBER", parentTable)
		Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
		Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
		Me.IDColumn = New ModelColumn(Of String)("ID")
		Me.IDFICColumn = New ModelColumn(Of String)("IDFIC")
		Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
		Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
		Me.IDDBColumn = New ModelColumn(Of String)("IDDB")
		Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
		Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
		Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
		Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
		Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
		Me.AddColumns
		Me.InitClass
	End Sub

	''' <summary>
	''' Returns a fresh instance with the same columns, carrying over Expressions and
	''' ExtendedProperties; no rows are copied here, and since it is built through the parameterless
	''' constructor, no parent table is passed to it.
	''' </summary>
	Public Overrides Function Clone() As ObroFen.Data.ModelTable
		Dim result As ObroFen.Data.ModelTable = New CMERKIDBERTable()
		Me.Expressions.CopyTo(result.Expressions)
		Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
		Return result
	End Function

	''' <summary>
	''' Sets the order of Columns: PKEY, REFPKEY, IDX, then the five ID columns and the five VALUE
	''' columns.
	''' </summary>
	Protected Sub AddColumns
		Me.Columns.Add(Me.PKEYColumn)
		Me.Columns.Add(Me.REFPKEYColumn)
		Me.Columns.Add(Me.IDXColumn)
		Me.Columns.Add(Me.IDColumn)
		Me.Columns.Add(Me.IDFICColumn)
		Me.Columns.Add(Me.IDQMODEColumn)
		Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
		Me.Columns.Add(Me.IDDBColumn)
		Me.Columns.Add(Me.VALUEColumn)
		Me.Columns.Add(Me.VALUEFICColumn)
		Me.Columns.Add(Me.VALUEQMODEColumn)
		Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
		Me.Columns.Add(Me.VALUEDBColumn)
	End Sub

	''' <summary>
	''' Gives a new row a primary key equal to its RowIdentifier before anyone uses it; the CType
	''' throws for any row type other than CMERKIDBERRow, and NewRow always passes that type.
	''' </summary>
	Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
		result.Item(Me.PrimaryKeyColumn) = CType(result, CMERKIDBERRow).RowIdentifier
		Return result
	End Function

	''' <summary>
	''' Creates a typed row bound to this table and keyed by InitRow; the row is not added here, so
	''' callers such as BV_CMERKIDBERRow.CMERKIDBER_Row call AddRow themselves.
	''' </summary>
	Public Overrides Function NewRow() As ModelRowBase
		Return Me.InitRow(New CMERKIDBERRow(Me))
	End Function

	Public Overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(CMERKIDBERRow)
		End Get
	End Property

	''' <summary>
	''' Child kind, in contrast to the ExtensionTable kind that BV_CMERKIDBERTable reports.
	''' </summary>
	Public Overrides ReadOnly Property TableKind() As enumTableKind
		Get
			Return enumTableKind.ChildTable
		End Get
	End Property

	''' <summary>
	''' Typed row whose properties all pass the owning table's column objects to Get and Set; if
	''' _container is not a CMERKIDBERTable, every accessor's CType throws InvalidCastException.
	''' </summary>
	Public Class CMERKIDBERRow
		Inherits ObroFen.Data.ModelRow

		Public Sub New(ByVal table As CMERKIDBERTable)
			MyBase.New(table)
		End Sub

		Public Property PKEY() As String
			Get
				Return Me.Get(Of String)(CType(_container, CMERKIDBERTable).PKEYColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKIDBERTable).PKEYColumn, value)
			End Set
		End Property

		Public Property REFPKEY() As String
			Get
				' REFPKEY is the field the parent row's index lookup matches against the parent's
				' PKEY.
				Return Me.Get(Of String)(CType(_container, CMERKIDBERTable).REFPKEYColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKIDBERTable).REFPKEYColumn, value)
			End Set
		End Property

		Public Property IDX() As Integer
			Get
				Return Me.Get(Of Integer)(CType(_container, CMERKIDBERTable).IDXColumn)
			End Get
			Set(ByVal value As Integer)
				Me.Set(Of Integer)(CType(_container, CMERKIDBERTable).IDXColumn, value)
			End Set
		End Property

		Public Property ID() As String
			Get
				Return Me.Get(Of String)(CType(_container, CMERKIDBERTable).IDColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKIDBERTable).IDColumn, value)
			End Set
		End Property

		Public Property IDFIC() As String
			Get
				Return Me.Get(Of String)(CType(_container, CMERKIDBERTable).IDFICColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKIDBERTable).IDFICColumn, value)
			End Set
		End Property

		Public Property IDQMODE() As String
			Get
				Return Me.Get(Of String)(CType(_container, CMERKIDBERTable).IDQMODEColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKIDBERTable).IDQMODEColumn, value)
			End Set
		End Property

		Public Property IDINFOCONDPARAM() As String
			Get
				Return Me.Get(Of String)(CType(_container, CMERKIDBERTable).IDINFOCONDPARAMColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKIDBERTable).IDINFOCONDPARAMColumn, value)
			End Set
		End Property

		Public Property IDDB() As String
			Get
				Return Me.Get(Of String)(CType(_container, CMERKIDBERTable).IDDBColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKIDBERTable).IDDBColumn, value)
			End Set
		End Property

		Public Property VALUE() As String
			Get
				' VALUE is written together with VALUEDB by the parent row's CMERK setter and read
				' back as CMERK_DESC.
				Return Me.Get(Of String)(CType(_container, CMERKIDBERTable).VALUEColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKIDBERTable).VALUEColumn, value)
			End Set
		End Property

		Public Property VALUEFIC() As String
			Get
				Return Me.Get(Of String)(CType(_container, CMERKIDBERTable).VALUEFICColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKIDBERTable).VALUEFICColumn, value)
			End Set
		End Property

		Public Property VALUEQMODE() As String
			Get
				Return Me.Get(Of String)(CType(_container, CMERKIDBERTable).VALUEQMODEColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKIDBERTable).VALUEQMODEColumn, value)
			End Set
		End Property

		Public Property VALUEINFOCONDPARAM() As String
			Get
				Return Me.Get(Of String)(CType(_container, CMERKIDBERTable).VALUEINFOCONDPARAMColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKIDBERTable).VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		Public Property VALUEDB() As String
			Get
				' VALUEDB is the field the parent row's CMERK getter returns.
				Return Me.Get(Of String)(CType(_container, CMERKIDBERTable).VALUEDBColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKIDBERTable).VALUEDBColumn, value)
			End Set
		End Property

	End Class

End Class ' class CMERKIDBERTable

''' <summary>
''' Second child table of BV_CMERKIDBERTable, structurally identical to CMERKIDBERTable but
''' registered as CMERKDTIDBER; the parent row's CMERKDT and CMERKDT_DESC use it the way CMERK and
''' CMERK_DESC use CMERKIDBER.
''' </summary>
Public Class CMERKDTIDBERTable
	Inherits ObroFen.Data.Specialized.ModelTable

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

	Protected Sub New
		' The name CMERKDTIDBER has to match the string used by CreateColumns,
		' GetSafeChildTableProperties and CreateRelation, since all three find this table by that
		' name.
		MyBase.New("CMERKDTIDBER")
		Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
		Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
		Me.IDColumn = New ModelColumn(Of String)("ID")
		Me.IDFICColumn = New ModelColumn(Of String)("IDFIC")
		Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
		Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
		Me.IDDBColumn = New ModelColumn(Of String)("IDDB")
		Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
		Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
		Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
		Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
		Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
		Me.AddColumns
		Me.InitClass
	End Sub

	''' <summary>
	''' Called from BV_CMERKIDBERTable.CreateChildTables; apart from passing parentTable to the
	''' base, it is the same as the parameterless constructor.
	''' </summary>
	Public Sub New(ByVal parentTable As BV_CMERKIDBERTable)
		MyBase.New("CMERKDTIDBER", parentTable)
		Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
		Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
		Me.IDColumn = New ModelColumn(Of String)("ID")
		Me.IDFICColumn = New ModelColumn(Of String)("IDFIC")
		Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
		Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
		Me.IDDBColumn = New ModelColumn(Of String)("IDDB")
		Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
		Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
		Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
		Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
		Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
		Me.AddColumns
		Me.InitClass
	End Sub

	''' <summary>
	''' New CMERKDTIDBERTable built without a parent, with Expressions and ExtendedProperties copied
	''' and no rows.
	''' </summary>
	Public Overrides Function Clone() As ObroFen.Data.ModelTable
		Dim result As ObroFen.Data.ModelTable = New CMERKDTIDBERTable()
		Me.Expressions.CopyTo(result.Expressions)
		Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
		Return result
	End Function

	''' <summary>
	''' Same column order as CMERKIDBERTable.AddColumns.
	''' </summary>
	Protected Sub AddColumns
		Me.Columns.Add(Me.PKEYColumn)
		Me.Columns.Add(Me.REFPKEYColumn)
		Me.Columns.Add(Me.IDXColumn)
		Me.Columns.Add(Me.IDColumn)
		Me.Columns.Add(Me.IDFICColumn)
		Me.Columns.Add(Me.IDQMODEColumn)
		Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
		Me.Columns.Add(Me.IDDBColumn)
		Me.Columns.Add(Me.VALUEColumn)
		Me.Columns.Add(Me.VALUEFICColumn)
		Me.Columns.Add(Me.VALUEQMODEColumn)
		Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
		Me.Columns.Add(Me.VALUEDBColumn)
	End Sub

	''' <summary>
	''' Keys the new row with its RowIdentifier; the cast requires a CMERKDTIDBERRow, which NewRow
	''' supplies.
	''' </summary>
	Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
		result.Item(Me.PrimaryKeyColumn) = CType(result, CMERKDTIDBERRow).RowIdentifier
		Return result
	End Function

	''' <summary>
	''' The row is created and keyed but not added; BV_CMERKIDBERRow.CMERKDTIDBER_Row adds it with
	''' AddRow.
	''' </summary>
	Public Overrides Function NewRow() As ModelRowBase
		Return Me.InitRow(New CMERKDTIDBERRow(Me))
	End Function

	Public Overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(CMERKDTIDBERRow)
		End Get
	End Property

	Public Overrides ReadOnly Property TableKind() As enumTableKind
		Get
			Return enumTableKind.ChildTable
		End Get
	End Property

	''' <summary>
	''' Typed row over CMERKDTIDBERTable; each accessor casts _container to that table and throws if
	''' it is another type.
	''' </summary>
	Public Class CMERKDTIDBERRow
		Inherits ObroFen.Data.ModelRow

		Public Sub New(ByVal table As CMERKDTIDBERTable)
			MyBase.New(table)
		End Sub

		Public Property PKEY() As String
			Get
				Return Me.Get(Of String)(CType(_container, CMERKDTIDBERTable).PKEYColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKDTIDBERTable).PKEYColumn, value)
			End Set
		End Property

		Public Property REFPKEY() As String
			Get
				Return Me.Get(Of String)(CType(_container, CMERKDTIDBERTable).REFPKEYColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKDTIDBERTable).REFPKEYColumn, value)
			End Set
		End Property

		Public Property IDX() As Integer
			Get
				Return Me.Get(Of Integer)(CType(_container, CMERKDTIDBERTable).IDXColumn)
			End Get
			Set(ByVal value As Integer)
				Me.Set(Of Integer)(CType(_container, CMERKDTIDBERTable).IDXColumn, value)
			End Set
		End Property

		Public Property ID() As String
			Get
				Return Me.Get(Of String)(CType(_container, CMERKDTIDBERTable).IDColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKDTIDBERTable).IDColumn, value)
			End Set
		End Property

		Public Property IDFIC() As String
			Get
				Return Me.Get(Of String)(CType(_container, CMERKDTIDBERTable).IDFICColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKDTIDBERTable).IDFICColumn, value)
			End Set
		End Property

		Public Property IDQMODE() As String
			Get
				Return Me.Get(Of String)(CType(_container, CMERKDTIDBERTable).IDQMODEColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKDTIDBERTable).IDQMODEColumn, value)
			End Set
		End Property

		Public Property IDINFOCONDPARAM() As String
			Get
				Return Me.Get(Of String)(CType(_container, CMERKDTIDBERTable).IDINFOCONDPARAMColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKDTIDBERTable).IDINFOCONDPARAMColumn, value)
			End Set
		End Property

		Public Property IDDB() As String
			Get
				Return Me.Get(Of String)(CType(_container, CMERKDTIDBERTable).IDDBColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKDTIDBERTable).IDDBColumn, value)
			End Set
		End Property

		''' <summary>
		''' Written alongside VALUEDB by the parent row's CMERKDT setter and exposed read-only as
		''' CMERKDT_DESC.
		''' </summary>
		Public Property VALUE() As String
			Get
				Return Me.Get(Of String)(CType(_container, CMERKDTIDBERTable).VALUEColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKDTIDBERTable).VALUEColumn, value)
			End Set
		End Property

		Public Property VALUEFIC() As String
			Get
				Return Me.Get(Of String)(CType(_container, CMERKDTIDBERTable).VALUEFICColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKDTIDBERTable).VALUEFICColumn, value)
			End Set
		End Property

		Public Property VALUEQMODE() As String
			Get
				Return Me.Get(Of String)(CType(_container, CMERKDTIDBERTable).VALUEQMODEColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKDTIDBERTable).VALUEQMODEColumn, value)
			End Set
		End Property

		Public Property VALUEINFOCONDPARAM() As String
			Get
				Return Me.Get(Of String)(CType(_container, CMERKDTIDBERTable).VALUEINFOCONDPARAMColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKDTIDBERTable).VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		''' <summary>
		''' Returned by the parent row's CMERKDT getter.
		''' </summary>
		Public Property VALUEDB() As String
			Get
				Return Me.Get(Of String)(CType(_container, CMERKDTIDBERTable).VALUEDBColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, CMERKDTIDBERTable).VALUEDBColumn, value)
			End Set
		End Property

	End Class

End Class ' class CMERKDTIDBERTable

	#End Region

	#Region "Table Declarations"

	''' <summary>
	''' Backing fields for the view's columns, assigned only in CreateColumns; until it runs they
	''' are Nothing, and so are the accessors below that return them.
	''' </summary>
	Protected _CMERKIDBER_IDColumn As ModelColumn(Of String, String)
	Protected _CMERKIDBER_IDFICColumn As ModelColumn(Of String, String)
	Protected _CMERKIDBER_IDQMODEColumn As ModelColumn(Of String, String)
	Protected _CMERKIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _CMERKIDBER_IDDBColumn As ModelColumn(Of String, String)
	Protected _CMERKIDBER_VALUEColumn As ModelColumn(Of String, String)
	Protected _CMERKIDBER_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _CMERKIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _CMERKIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _CMERKIDBER_VALUEDBColumn As ModelColumn(Of String, String)
	''' <summary>
	''' Same ten column names for the CMERKDTIDBER child; PKEY, REFPKEY and IDX of neither child get
	''' a view column.
	''' </summary>
	Protected _CMERKDTIDBER_IDColumn As ModelColumn(Of String, String)
	Protected _CMERKDTIDBER_IDFICColumn As ModelColumn(Of String, String)
	Protected _CMERKDTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
	Protected _CMERKDTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _CMERKDTIDBER_IDDBColumn As ModelColumn(Of String, String)
	Protected _CMERKDTIDBER_VALUEColumn As ModelColumn(Of String, String)
	Protected _CMERKDTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _CMERKDTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _CMERKDTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _CMERKDTIDBER_VALUEDBColumn As ModelColumn(Of String, String)

	#End Region ' Table Declarations

	#Region "Table Accessors"

	''' <summary>
	''' Read-only access to the view columns; BV_CMERKIDBERRowView casts its container to this view
	''' and passes these columns to Get and Set.
	''' </summary>
	Public ReadOnly Property CMERKIDBER_IDColumn() As ModelColumn(Of String, String)
		Get
			Return Me._CMERKIDBER_IDColumn
		End Get
	End Property

	Public ReadOnly Property CMERKIDBER_IDFICColumn() As ModelColumn(Of String, String)
		Get
			Return Me._CMERKIDBER_IDFICColumn
		End Get
	End Property

	Public ReadOnly Property CMERKIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
		Get
			Return Me._CMERKIDBER_IDQMODEColumn
		End Get
	End Property

	Public ReadOnly Property CMERKIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
		Get
			Return Me._CMERKIDBER_IDINFOCONDPARAMColumn
		End Get
	End Property

	Public ReadOnly Property CMERKIDBER_IDDBColumn() As ModelColumn(Of String, String)
		Get
			Return Me._CMERKIDBER_IDDBColumn
		End Get
	End Property

	Public ReadOnly Property CMERKIDBER_VALUEColumn() As ModelColumn(Of String, String)
		Get
			Return Me._CMERKIDBER_VALUEColumn
		End Get
	End Property

	Public ReadOnly Property CMERKIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
		Get
			Return Me._CMERKIDBER_VALUEFICColumn
		End Get
	End Property

	Public ReadOnly Property CMERKIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
		Get
			Return Me._CMERKIDBER_VALUEQMODEColumn
		End Get
	End Property

	Public ReadOnly Property CMERKIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
		Get
			Return Me._CMERKIDBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Public ReadOnly Property CMERKIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
		Get
			Return Me._CMERKIDBER_VALUEDBColumn
		End Get
	End Property

	''' <summary>
	''' The CMERKDTIDBER accessors follow the same pattern as the CMERKIDBER ones above.
	''' </summary>
	Public ReadOnly Property CMERKDTIDBER_IDColumn() As ModelColumn(Of String, String)
		Get
			Return Me._CMERKDTIDBER_IDColumn
		End Get
	End Property

	Public ReadOnly Property CMERKDTIDBER_IDFICColumn() As ModelColumn(Of String, String)
		Get
			Return Me._CMERKDTIDBER_IDFICColumn
		End Get
	End Property

	Public ReadOnly Property CMERKDTIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
		Get
			Return Me._CMERKDTIDBER_IDQMODEColumn
		End Get
	End Property

	Public ReadOnly Property CMERKDTIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
		Get
			Return Me._CMERKDTIDBER_IDINFOCONDPARAMColumn
		End Get
	End Property

	Public ReadOnly Property CMERKDTIDBER_IDDBColumn() As ModelColumn(Of String, String)
		Get
			Return Me._CMERKDTIDBER_IDDBColumn
		End Get
	End Property

	Public ReadOnly Property CMERKDTIDBER_VALUEColumn() As ModelColumn(Of String, String)
		Get
			Return Me._CMERKDTIDBER_VALUEColumn
		End Get
	End Property

	Public ReadOnly Property CMERKDTIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
		Get
			Return Me._CMERKDTIDBER_VALUEFICColumn
		End Get
	End Property

	Public ReadOnly Property CMERKDTIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
		Get
			Return Me._CMERKDTIDBER_VALUEQMODEColumn
		End Get
	End Property

	Public ReadOnly Property CMERKDTIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
		Get
			Return Me._CMERKDTIDBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Public ReadOnly Property CMERKDTIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
		Get
			Return Me._CMERKDTIDBER_VALUEDBColumn
		End Get
	End Property

	#End Region ' Table Accessors

	#Region "Constructors"

	''' <summary>
	''' View over a whole BV_CMERKIDBERTable; CreateView picks this when parentRow is Nothing. All
	''' five constructors pass the same view name to the base.
	''' </summary>
	Public Sub New(ByVal mt As BV_CMERKIDBERTable)
		MyBase.New("P5AKTE_BV_CMERKIDBER", mt)
	End Sub

	''' <summary>
	''' View bound to a P5AKTE row view and the relation leading from it; CreateView picks this for
	''' a P5AKTERowView parent.
	''' </summary>
	Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
		MyBase.New("P5AKTE_BV_CMERKIDBER", parentRow, relation)
	End Sub

	''' <summary>
	''' Same as above, for a plain P5AKTERow parent rather than its row view.
	''' </summary>
	Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
		MyBase.New("P5AKTE_BV_CMERKIDBER", parentRow, relation)
	End Sub

	''' <summary>
	''' Lets a BV_CMERKIDBER row view act as the parent row of another view.
	''' </summary>
	Public Sub New(ByVal parentRow As BV_CMERKIDBERRowView, ByVal relation As ModelRelation)
		MyBase.New("P5AKTE_BV_CMERKIDBER", parentRow, relation)
	End Sub

	''' <summary>
	''' Lets a plain BV_CMERKIDBERRow act as the parent row.
	''' </summary>
	Public Sub New(ByVal parentRow As BV_CMERKIDBERTable.BV_CMERKIDBERRow, ByVal relation As ModelRelation)
		MyBase.New("P5AKTE_BV_CMERKIDBER", parentRow, relation)
	End Sub

	#End Region ' Constructors

	#Region "Methods"

	''' <summary>
	''' Takes both child tables from _tables by their registered names and wraps ten columns of each
	''' in view columns named table_column. If either entry holds a table of another type, the CType
	''' throws before any column is added.
	''' </summary>
	Protected Overrides Sub CreateColumns()
		Dim merkTable As CMERKIDBERTable = CType(Me._tables.Value("CMERKIDBER"), CMERKIDBERTable)
		Dim merkDtTable As CMERKDTIDBERTable = CType(Me._tables.Value("CMERKDTIDBER"), CMERKDTIDBERTable)

		' Each view column pairs a view name with its source column and is added to Columns as
		' soon as it exists. The view therefore has twenty columns: ten from CMERKIDBER, then ten
		' from CMERKDTIDBER, in the same field order.
		Me._CMERKIDBER_IDColumn = New ModelColumn(Of String, String)("CMERKIDBER_ID", merkTable.IDColumn)
		Me.Columns.Add(Me._CMERKIDBER_IDColumn)
		Me._CMERKIDBER_IDFICColumn = New ModelColumn(Of String, String)("CMERKIDBER_IDFIC", merkTable.IDFICColumn)
		Me.Columns.Add(Me._CMERKIDBER_IDFICColumn)
		Me._CMERKIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("CMERKIDBER_IDQMODE", merkTable.IDQMODEColumn)
		Me.Columns.Add(Me._CMERKIDBER_IDQMODEColumn)
		Me._CMERKIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CMERKIDBER_IDINFOCONDPARAM", merkTable.IDINFOCONDPARAMColumn)
		Me.Columns.Add(Me._CMERKIDBER_IDINFOCONDPARAMColumn)
		Me._CMERKIDBER_IDDBColumn = New ModelColumn(Of String, String)("CMERKIDBER_IDDB", merkTable.IDDBColumn)
		Me.Columns.Add(Me._CMERKIDBER_IDDBColumn)
		Me._CMERKIDBER_VALUEColumn = New ModelColumn(Of String, String)("CMERKIDBER_VALUE", merkTable.VALUEColumn)
		Me.Columns.Add(Me._CMERKIDBER_VALUEColumn)
		Me._CMERKIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("CMERKIDBER_VALUEFIC", merkTable.VALUEFICColumn)
		Me.Columns.Add(Me._CMERKIDBER_VALUEFICColumn)
		Me._CMERKIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("CMERKIDBER_VALUEQMODE", merkTable.VALUEQMODEColumn)
		Me.Columns.Add(Me._CMERKIDBER_VALUEQMODEColumn)
		Me._CMERKIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CMERKIDBER_VALUEINFOCONDPARAM", merkTable.VALUEINFOCONDPARAMColumn)
		Me.Columns.Add(Me._CMERKIDBER_VALUEINFOCONDPARAMColumn)
		Me._CMERKIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("CMERKIDBER_VALUEDB", merkTable.VALUEDBColumn)
		Me.Columns.Add(Me._CMERKIDBER_VALUEDBColumn)
		' From here on the source is merkDtTable, in the same field order as the CMERKIDBER block.
		Me._CMERKDTIDBER_IDColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_ID", merkDtTable.IDColumn)
		Me.Columns.Add(Me._CMERKDTIDBER_IDColumn)
		Me._CMERKDTIDBER_IDFICColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_IDFIC", merkDtTable.IDFICColumn)
		Me.Columns.Add(Me._CMERKDTIDBER_IDFICColumn)
		Me._CMERKDTIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_IDQMODE", merkDtTable.IDQMODEColumn)
		Me.Columns.Add(Me._CMERKDTIDBER_IDQMODEColumn)
		Me._CMERKDTIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_IDINFOCONDPARAM", merkDtTable.IDINFOCONDPARAMColumn)
		Me.Columns.Add(Me._CMERKDTIDBER_IDINFOCONDPARAMColumn)
		Me._CMERKDTIDBER_IDDBColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_IDDB", merkDtTable.IDDBColumn)
		Me.Columns.Add(Me._CMERKDTIDBER_IDDBColumn)
		Me._CMERKDTIDBER_VALUEColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_VALUE", merkDtTable.VALUEColumn)
		Me.Columns.Add(Me._CMERKDTIDBER_VALUEColumn)
		Me._CMERKDTIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_VALUEFIC", merkDtTable.VALUEFICColumn)
		Me.Columns.Add(Me._CMERKDTIDBER_VALUEFICColumn)
		Me._CMERKDTIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_VALUEQMODE", merkDtTable.VALUEQMODEColumn)
		Me.Columns.Add(Me._CMERKDTIDBER_VALUEQMODEColumn)
		Me._CMERKDTIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_VALUEINFOCONDPARAM", merkDtTable.VALUEINFOCONDPARAMColumn)
		Me.Columns.Add(Me._CMERKDTIDBER_VALUEINFOCONDPARAMColumn)
		Me._CMERKDTIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("CMERKDTIDBER_VALUEDB", merkDtTable.VALUEDBColumn)
		Me.Columns.Add(Me._CMERKDTIDBER_VALUEDBColumn)
	End Sub

	''' <summary>
	''' Wraps an underlying table row in a row view bound to this view; an innerRow that is not a
	''' BV_CMERKIDBERRow makes the CType throw.
	''' </summary>
	Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
		Return New BV_CMERKIDBERRowView(Me, CType(innerRow, BV_CMERKIDBERTable.BV_CMERKIDBERRow))
	End Function

	Public Overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(BV_CMERKIDBERRowView)
		End Get
	End Property

	#End Region ' Methods

	#Region "Nested Classes"

''' <summary>
''' Extension table keyed by PKEY, with REFPKEY and IDX. Only when built with a P5AKTE parent does
''' it create the two child tables and its relations to them.
''' </summary>
Public Class BV_CMERKIDBERTable
	Inherits ObroFen.Data.Specialized.ModelTable

	Public ReadOnly IDXColumn As ModelColumn(Of Integer)
	Public ReadOnly PKEYColumn As ModelColumn(Of String)
	Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

	''' <summary>
	''' Used by Clone; unlike the parented constructor it skips CreateChildTables and both
	''' CreateRelation calls, so an instance made here owns no child tables.
	''' </summary>
	Protected Sub New
		MyBase.New("BV_CMERKIDBER")
		Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
		Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
		Me.AddColumns
		Me.InitClass
	End Sub

	''' <summary>
	''' The order matters: columns first, then child tables, then the relations that refer to both,
	''' and InitClass last.
	''' </summary>
	Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
		MyBase.New("BV_CMERKIDBER", parentTable)
		Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
		Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
		Me.AddColumns
		' The child tables have to exist before the relations, because Me.Column finds their
		' REFPKEY columns by table name.
		Me.CreateChildTables
		' Each relation joins this table's PKEY to a child's REFPKEY, the same key pair that
		' BV_CMERKIDBERRow searches through the REFPKEY index.
		Me.CreateRelation("BV_CMERKIDBER_CMERKIDBER", Me.Columns.Column("PKEY"), Me.Column("CMERKIDBER", "REFPKEY"), True)
		Me.CreateRelation("BV_CMERKIDBER_CMERKDTIDBER", Me.Columns.Column("PKEY"), Me.Column("CMERKDTIDBER", "REFPKEY"), True)
		Me.InitClass
	End Sub

	''' <summary>
	''' Copy made through the parameterless constructor, so it has the three columns, Expressions
	''' and ExtendedProperties, but no child tables, relations or rows.
	''' </summary>
	Public Overrides Function Clone() As ObroFen.Data.ModelTable
		Dim result As ObroFen.Data.ModelTable = New BV_CMERKIDBERTable()
		Me.Expressions.CopyTo(result.Expressions)
		Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
		Return result
	End Function

	''' <summary>
	''' IDX comes first here, whereas the child tables list PKEY first.
	''' </summary>
	Protected Sub AddColumns
		Me.Columns.Add(Me.IDXColumn)
		Me.Columns.Add(Me.PKEYColumn)
		Me.Columns.Add(Me.REFPKEYColumn)
	End Sub

	''' <summary>
	''' Overridable, so a subclass can build other child tables. Each table is built with Me as its
	''' parent, and later code reaches them only by the names CMERKIDBER and CMERKDTIDBER.
	''' </summary>
	Protected Overridable Sub CreateChildTables
		Dim merkChild As New CMERKIDBERTable(Me)
		Dim merkDtChild As New CMERKDTIDBERTable(Me)
	End Sub

	''' <summary>
	''' Picks the view constructor that fits the runtime type of parentRow. Nothing gives a view
	''' over the whole table, and each of the four known row types gives a view tied to that row and
	''' parentRelation. Any other type falls through to the base CreateView.
	''' </summary>
	Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
		If (parentRow Is Nothing) Then
			Return New BV_CMERKIDBERView(Me)
		ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
			Return New BV_CMERKIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
		ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
			Return New BV_CMERKIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
		ElseIf TypeOf parentRow Is BV_CMERKIDBERView.BV_CMERKIDBERRowView Then
			Return New BV_CMERKIDBERView(CType(parentRow, BV_CMERKIDBERView.BV_CMERKIDBERRowView), parentRelation)
		ElseIf TypeOf parentRow Is BV_CMERKIDBERTable.BV_CMERKIDBERRow Then
			Return New BV_CMERKIDBERView(CType(parentRow, BV_CMERKIDBERTable.BV_CMERKIDBERRow), parentRelation)
		End If
		Return MyBase.CreateView(parentRelation, parentRow)
	End Function

	''' <summary>
	''' Keys a new row with its RowIdentifier; the cast requires a BV_CMERKIDBERRow.
	''' </summary>
	Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
		result.Item(Me.PrimaryKeyColumn) = CType(result, BV_CMERKIDBERTable.BV_CMERKIDBERRow).RowIdentifier
		Return result
	End Function

	''' <summary>
	''' Row is created and keyed but not yet added to the table.
	''' </summary>
	Public Overrides Function NewRow() As ModelRowBase
		Return Me.InitRow(New BV_CMERKIDBERRow(Me))
	End Function

	Public Overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(BV_CMERKIDBERRow)
		End Get
	End Property

	''' <summary>
	''' ExtensionTable kind, whereas both of its children report ChildTable.
	''' </summary>
	Public Overrides ReadOnly Property TableKind() As enumTableKind
		Get
			Return enumTableKind.ExtensionTable
		End Get
	End Property

	''' <summary>
	''' Typed row for BV_CMERKIDBERTable. Besides its three columns it gives access to the matching
	''' row in each child table and shortcut properties over that row's VALUEDB and VALUE.
	''' </summary>
	Public Class BV_CMERKIDBERRow
		Inherits ObroFen.Data.ModelRow

		Public Sub New(ByVal table As BV_CMERKIDBERTable)
			MyBase.New(table)
		End Sub

		Public Property IDX() As Integer
			Get
				Return Me.Get(Of Integer)(CType(_container, BV_CMERKIDBERTable).IDXColumn)
			End Get
			Set(ByVal value As Integer)
				Me.Set(Of Integer)(CType(_container, BV_CMERKIDBERTable).IDXColumn, value)
			End Set
		End Property

		Public Property PKEY() As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_CMERKIDBERTable).PKEYColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, BV_CMERKIDBERTable).PKEYColumn, value)
			End Set
		End Property

		Public Property REFPKEY() As String
			Get
				Return Me.Get(Of String)(CType(_container, BV_CMERKIDBERTable).REFPKEYColumn)
			End Get
			Set(ByVal value As String)
				Me.Set(Of String)(CType(_container, BV_CMERKIDBERTable).REFPKEYColumn, value)
			End Set
		End Property

		''' <summary>
		''' Finds the CMERKIDBER row whose REFPKEY equals this row's PKEY through the table's
		''' REFPKEY index. If none exists, it creates, keys and adds one, so even reading this
		''' property can change the child table. Example: for a row with PKEY "A1" and no child, the
		''' first read adds a child with REFPKEY "A1" and a fresh GUID key.
		''' </summary>
		Public ReadOnly Property CMERKIDBER_Row() As CMERKIDBERTable.CMERKIDBERRow
			Get
				' The child table is looked up by name; the CType throws if the entry is not a
				' CMERKIDBERTable.
				Dim table As CMERKIDBERTable = CType(Me.GetSafeChildTableProperties("CMERKIDBER"), CMERKIDBERTable)
				Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(Me.PKEY)

				' Only the first match is returned; any further rows with the same REFPKEY are
				' ignored here.
				If (rows.Count <> 0) Then
					Return CType(rows(0), CMERKIDBERTable.CMERKIDBERRow)
				End If

				' table.NewRow has already set PKEY to the RowIdentifier through InitRow; the next
				' line replaces it.
				Dim row As CMERKIDBERTable.CMERKIDBERRow = CType(table.NewRow(), CMERKIDBERTable.CMERKIDBERRow)
				' Format "N" gives 32 hex digits without hyphens, so the child key does not depend
				' on RowIdentifier.
				row.PKEY = Guid.NewGuid().ToString("N")
				' This link is what the index lookup above matches on. If this row's PKEY changes
				' later, existing children keep the old value, and the next read creates another
				' child.
				row.REFPKEY = Me.PKEY
				table.AddRow(row)
				Return row
			End Get
		End Property

		''' <summary>
		''' Returns the child's VALUEDB; the getter creates the child row first if it is missing.
		''' </summary>
		Public Property CMERK() As String
			Get
				Return Me.CMERKIDBER_Row.VALUEDB
			End Get
			Set(ByVal value As String)
				' With evaluates CMERKIDBER_Row once, so both assignments go to the same child
				' row, even one created by this call.
				With Me.CMERKIDBER_Row
					' Nothing is written when CommonFunctions.Compare.String reports the strings
					' as equal. Otherwise VALUE is overwritten with the same string, so CMERK_DESC
					' equals CMERK after any change made here. Example: VALUEDB "X" set to "Y"
					' gives VALUEDB "Y" and VALUE "Y".
					If (Not (CommonFunctions.Compare.String(.VALUEDB, value))) Then
						.VALUEDB = value
						.VALUE = value
					End If
				End With
			End Set
		End Property

		''' <summary>
		''' Returns the child's VALUE; it can differ from CMERK only if VALUE was written some other
		''' way, such as through the row view's CMERKIDBER_VALUE.
		''' </summary>
		Public ReadOnly Property CMERK_DESC() As String
			Get
				Return Me.CMERKIDBER_Row.VALUE
			End Get
		End Property

		''' <summary>
		''' Same lookup and create-on-miss logic as CMERKIDBER_Row, applied to the CMERKDTIDBER
		''' table and its REFPKEY index.
		''' </summary>
		Public ReadOnly Property CMERKDTIDBER_Row() As CMERKDTIDBERTable.CMERKDTIDBERRow
			Get
				' The CType throws if the entry named CMERKDTIDBER is not a CMERKDTIDBERTable.
				Dim table As CMERKDTIDBERTable = CType(Me.GetSafeChildTableProperties("CMERKDTIDBER"), CMERKDTIDBERTable)
				Dim rows As ModelRowCollection = table.IndexContainer.GetIndex(New ModelColumn() {table.REFPKEYColumn}).Rows(Me.PKEY)

				If (rows.Count <> 0) Then
					Return CType(rows(0), CMERKDTIDBERTable.CMERKDTIDBERRow)
				End If

				' NewRow keys the row with its RowIdentifier; the GUID on the next line replaces
				' that key.
				Dim row As CMERKDTIDBERTable.CMERKDTIDBERRow = CType(table.NewRow(), CMERKDTIDBERTable.CMERKDTIDBERRow)
				row.PKEY = Guid.NewGuid().ToString("N")
				row.REFPKEY = Me.PKEY
				table.AddRow(row)
				Return row
			End Get
		End Property

		''' <summary>
		''' Returns the CMERKDTIDBER child's VALUEDB, creating the child on first read just as CMERK
		''' does.
		''' </summary>
		Public Property CMERKDT() As String
			Get
				Return Me.CMERKDTIDBER_Row.VALUEDB
			End Get
			Set(ByVal value As String)
				With Me.CMERKDTIDBER_Row
					' Both fields are written only when the comparison reports a change, so VALUE
					' stays in step with VALUEDB.
					If (Not (CommonFunctions.Compare.String(.VALUEDB, value))) Then
						.VALUEDB = value
						.VALUE = value
					End If
				End With
			End Set
		End Property

		''' <summary>
		''' Returns the CMERKDTIDBER child's VALUE, written by the CMERKDT setter.
		''' </summary>
		Public ReadOnly Property CMERKDT_DESC() As String
			Get
				Return Me.CMERKDTIDBER_Row.VALUE
			End Get
		End Property

	End Class

End Class ' class BV_CMERKIDBERTable

''' <summary>
''' Typed access class to row views contained in BV_CMERKIDBERView
''' </summary>
Partial Public Class BV_CMERKIDBERRowView
	Inherits ModelRowView

	''' <summary>
	''' Each property reads or writes the view column of the same name by casting _container to
	''' BV_CMERKIDBERView; the DisplayName attribute sets the label that System.ComponentModel
	''' consumers show.
	''' </summary>
	<System.ComponentModel.DisplayName("CMERKIDBER_ID")> _
	Public Property CMERKIDBER_ID() As String
		Get
			' Throws if the row view belongs to a view of another type, and reads through a
			' Nothing column if CreateColumns has not run.
			Return Me.Get(Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_IDColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_IDColumn, value)
		End Set
	End Property

	<System.ComponentModel.DisplayName("CMERKIDBER_IDFIC")> _
	Public Property CMERKIDBER_IDFIC() As String
		Get
			Return Me.Get(Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_IDFICColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_IDFICColumn, value)
		End Set
	End Property

	<System.ComponentModel.DisplayName("CMERKIDBER_IDQMODE")> _
	Public Property CMERKIDBER_IDQMODE() As String
		Get
			Return Me.Get(Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_IDQMODEColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_IDQMODEColumn, value)
		End Set
	End Property

	<System.ComponentModel.DisplayName("CMERKIDBER_IDINFOCONDPARAM")> _
	Public Property CMERKIDBER_IDINFOCONDPARAM() As String
		Get
			Return Me.Get(Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_IDINFOCONDPARAMColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_IDINFOCONDPARAMColumn, value)
		End Set
	End Property

	<System.ComponentModel.DisplayName("CMERKIDBER_IDDB")> _
	Public Property CMERKIDBER_IDDB() As String
		Get
			Return Me.Get(Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_IDDBColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_IDDBColumn, value)
		End Set
	End Property

	''' <summary>
	''' VALUE is labelled with the _DESC suffix, matching the parent row's CMERK_DESC, while VALUEDB
	''' below is labelled with the bare table name.
	''' </summary>
	<System.ComponentModel.DisplayName("CMERKIDBER_DESC")> _
	Public Property CMERKIDBER_VALUE() As String
		Get
			Return Me.Get(Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEColumn, value)
		End Set
	End Property

	<System.ComponentModel.DisplayName("CMERKIDBER_VALUEFIC")> _
	Public Property CMERKIDBER_VALUEFIC() As String
		Get
			Return Me.Get(Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEFICColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEFICColumn, value)
		End Set
	End Property

	<System.ComponentModel.DisplayName("CMERKIDBER_VALUEQMODE")> _
	Public Property CMERKIDBER_VALUEQMODE() As String
		Get
			Return Me.Get(Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEQMODEColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEQMODEColumn, value)
		End Set
	End Property

	<System.ComponentModel.DisplayName("CMERKIDBER_VALUEINFOCONDPARAM")> _
	Public Property CMERKIDBER_VALUEINFOCONDPARAM() As String
		Get
			Return Me.Get(Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEINFOCONDPARAMColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEINFOCONDPARAMColumn, value)
		End Set
	End Property

	''' <summary>
	''' Labelled with the bare table name; it maps to VALUEDB, the field the table row's CMERK
	''' property reads and writes.
	''' </summary>
	<System.ComponentModel.DisplayName("CMERKIDBER")> _
	Public Property CMERKIDBER_VALUEDB() As String
		Get
			Return Me.Get(Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEDBColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(CType(_container, BV_CMERKIDBERView).CMERKIDBER_VALUEDBColumn, value)
		End Set
	End Property

	''' <summary>
	''' The CMERKDTIDBER properties mirror the CMERKIDBER ones above, using the CMERKDTIDBER_ view
	''' columns.
	''' </summary>
	<System.ComponentModel.DisplayName("CMERKDTIDBER_ID")> _
	Public Property CMERKDTIDBER_ID() As String
		Get
			Return Me.Get(Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDColumn, value)
		End Set
	End Property

	<System.ComponentModel.DisplayName("CMERKDTIDBER_IDFIC")> _
	Public Property CMERKDTIDBER_IDFIC() As String
		Get
			Return Me.Get(Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDFICColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDFICColumn, value)
		End Set
	End Property

	<System.ComponentModel.DisplayName("CMERKDTIDBER_IDQMODE")> _
	Public Property CMERKDTIDBER_IDQMODE() As String
		Get
			Return Me.Get(Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDQMODEColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDQMODEColumn, value)
		End Set
	End Property

	<System.ComponentModel.DisplayName("CMERKDTIDBER_IDINFOCONDPARAM")> _
	Public Property CMERKDTIDBER_IDINFOCONDPARAM() As String
		Get
			Return Me.Get(Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDINFOCONDPARAMColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDINFOCONDPARAMColumn, value)
		End Set
	End Property

	<System.ComponentModel.DisplayName("CMERKDTIDBER_IDDB")> _
	Public Property CMERKDTIDBER_IDDB() As String
		Get
			Return Me.Get(Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDDBColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_IDDBColumn, value)
		End Set
	End Property

	''' <summary>
	''' Labelled with the _DESC suffix, like CMERKIDBER_VALUE; it maps to the child's VALUE.
	''' </summary>
	<System.ComponentModel.DisplayName("CMERKDTIDBER_DESC")> _
	Public Property CMERKDTIDBER_VALUE() As String
		Get
			Return Me.Get(Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEColumn, value)
		End Set
	End Property

	<System.ComponentModel.DisplayName("CMERKDTIDBER_VALUEFIC")> _
	Public Property CMERKDTIDBER_VALUEFIC() As String
		Get
			Return Me.Get(Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEFICColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEFICColumn, value)
		End Set
	End Property

	<System.ComponentModel.DisplayName("CMERKDTIDBER_VALUEQMODE")> _
	Public Property CMERKDTIDBER_VALUEQMODE() As String
		Get
			Return Me.Get(Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEQMODEColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEQMODEColumn, value)
		End Set
	End Property

	<System.ComponentModel.DisplayName("CMERKDTIDBER_VALUEINFOCONDPARAM")> _
	Public Property CMERKDTIDBER_VALUEINFOCONDPARAM() As String
		Get
			Return Me.Get(Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEINFOCONDPARAMColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEINFOCONDPARAMColumn, value)
		End Set
	End Property

	''' <summary>
	''' Labelled with the bare table name; it maps to the VALUEDB that CMERKDT reads and writes.
	''' </summary>
	<System.ComponentModel.DisplayName("CMERKDTIDBER")> _
	Public Property CMERKDTIDBER_VALUEDB() As String
		Get
			Return Me.Get(Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEDBColumn)
		End Get
		Set(ByVal value As String)
			Me.Set(Of String)(CType(_container, BV_CMERKIDBERView).CMERKDTIDBER_VALUEDBColumn, value)
		End Set
	End Property

End Class

	#End Region ' Nested Classes

End Class ' class BV_CMERKIDBERView

End Namespace ' Namespace PO7DataClassLibrary.BaseTypes.PW.AKTE
