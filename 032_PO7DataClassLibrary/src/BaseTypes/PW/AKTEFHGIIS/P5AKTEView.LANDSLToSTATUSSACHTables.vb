' Defines four typed tables nested in the P5AKTEView model view: LANDSL, NAMEAGANID, STATUSAKT and
' STATUSSACH. Each registers the same eight columns (a PKEY key, REFPKEY, IDX and five VALUE
' columns) and reports itself as a View table. The table constructors create the column objects,
' register them with AddColumns in a fixed order and then call InitClass; the row classes later
' use those same column objects as handles. New rows come from NewRow, which builds a typed row
' and passes it through InitRow so that the primary key starts as the row's RowIdentifier. The
' Clone overrides build a fresh table that has the same expressions and extended properties but no
' parent table and no rows.
Namespace BaseTypes.PW.AKTEFHGIIS
Partial Public Class P5AKTEView
	Inherits ObroFen.Data.Specialized.ModelView


	Partial Public Class LANDSLTable
		Inherits ObroFen.Data.Specialized.ModelTable


		''' <summary>
		''' Registers the eight column fields in a fixed order: PKEY, REFPKEY and IDX, then the five
		''' VALUE columns. The fields must already hold column objects when this runs, because each
		''' Add receives the field's current reference.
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
		End Sub

		''' <summary>
		''' Writes the row's RowIdentifier into the table's primary key column, so that every row
		''' made through NewRow starts with a key value. It returns the same row object, which lets
		''' NewRow return the result directly.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function ' InitRow

		''' <summary>
		''' Create a new row
		''' </summary>
		''' <remarks>
		''' Creates a row matching the table schema
		''' </remarks>
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			' Builds a LANDSLRow bound to this table and stamps its key through InitRow. The
			' declared return type is ModelRowBase, so callers cast the result to LANDSLRow to use
			' the typed properties.
			Return InitRow(New LANDSLRow(Me))
		End Function ' NewRow

		''' <summary>
		''' Return the type of rows maintained by this table
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				' Must name the same class that NewRow instantiates, so that code asking the table
				' for its row type gets the class it actually creates.
				Return GetType(LANDSLRow)
			End Get
		End Property ' RowType

		''' <summary>
		''' Return Table KeyKind
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
			Get
				' Marks this table as a View; the other three tables in this class return the same
				' value.
				Return PatConstants.enumTableKind.View
			End Get
		End Property ' TableKind

		''' <summary>
		''' Class represents a LANDSL row
		''' </summary>
		Public Class LANDSLRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' Hands the owning table to the base row. Every accessor below casts _container to
			''' LANDSLTable, and CType throws InvalidCastException if the container is of any other
			''' type.
			''' </summary>
			Public Sub New(table As LANDSLTable)
				MyBase.New(table)
			End Sub ' New


			''' <summary>PKEY Property</summary>
			Public Property PKEY() As String
				Get
					' Reads through the table's column object rather than by column name. For a
					' row from NewRow, the value starts as the RowIdentifier written by InitRow
					' until the setter replaces it.
					Return Me.Get(CType(_container, LANDSLTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, LANDSLTable).PKEYColumn, value)
				End Set
			End Property

			''' <summary>REFPKEY Property</summary>
			Public Property REFPKEY() As String
				Get
					Return Me.Get(CType(_container, LANDSLTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, LANDSLTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>IDX Property</summary>
			Public Property IDX() As Integer
				Get
					' IDX is the one Integer-typed property; all the other properties here are
					' strings.
					Return Me.Get(CType(_container, LANDSLTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.Set(CType(_container, LANDSLTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>VALUE Property</summary>
			Public Property VALUE() As String
				Get
					' The setter's parameter is named newValue rather than value, but the write
					' goes through Set in the same way as the other properties.
					Return Me.Get(CType(_container, LANDSLTable).VALUEColumn)
				End Get
				Set(newValue As String)
					Me.Set(CType(_container, LANDSLTable).VALUEColumn, newValue)
				End Set
			End Property

			''' <summary>VALUEFIC Property</summary>
			Public Property VALUEFIC() As String
				Get
					Return Me.Get(CType(_container, LANDSLTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, LANDSLTable).VALUEFICColumn, value)
				End Set
			End Property

			''' <summary>VALUEQMODE Property</summary>
			Public Property VALUEQMODE() As String
				Get
					Return Me.Get(CType(_container, LANDSLTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, LANDSLTable).VALUEQMODEColumn, value)
				End Set
			End Property

			''' <summary>VALUEINFOCONDPARAM Property</summary>
			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(CType(_container, LANDSLTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, LANDSLTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>VALUEDB Property</summary>
			Public Property VALUEDB() As String
				Get
					' VALUEDB is the last of the eight registered columns, matching its position
					' in AddColumns.
					Return Me.Get(CType(_container, LANDSLTable).VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, LANDSLTable).VALUEDBColumn, value)
				End Set
			End Property


		End Class ' LANDSLRow

	End Class

	''' <summary>
	''' A table with the same column layout as LANDSL, stored under the name "NAMEAGANID". Its
	''' columns are public ReadOnly fields, so the row class and outside callers can address a
	''' column by object instead of by name.
	''' </summary>
	Public Class NAMEAGANIDTable
		Inherits ObroFen.Data.Specialized.ModelTable


		''' <summary>
		''' ReadOnly fields can be assigned only inside a constructor, which is why both
		''' constructors below repeat the full column setup.
		''' </summary>
		Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

		''' <summary>
		''' This parameterless constructor gives the table no parent. Clone uses it, so a cloned
		''' table is never attached to a P5AKTETable.
		''' </summary>
		Protected Sub New()
			MyBase.New("NAMEAGANID")
			' PKEY is the only column created with IsPKey = True. Each column gets a name and a
			' second argument of Nothing converted to the column's type.
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", CType(Nothing, String)) With {.IsPKey = True}
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", CType(Nothing, String))
			' CType(Nothing, Integer) evaluates to 0 in VB. IDX therefore receives 0 where the
			' string columns receive Nothing.
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", CType(Nothing, Integer))
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", CType(Nothing, String))
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", CType(Nothing, String))
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", CType(Nothing, String))
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", CType(Nothing, String))
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", CType(Nothing, String))
			' The order matters: all eight fields are assigned first, then AddColumns registers
			' them, then InitClass runs with the full column set already in place.
			AddColumns()
			InitClass()
		End Sub ' New

		''' <summary>
		''' This is the constructor used when the table belongs to a P5AKTETable. It passes both the
		''' name and the parent to the base class, then builds and registers the columns exactly as
		''' the parameterless constructor does.
		''' </summary>
		Public Sub New(parentTable As P5AKTETable)
			MyBase.New("NAMEAGANID", parentTable)
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", CType(Nothing, String)) With {.IsPKey = True}
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", CType(Nothing, String))
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", CType(Nothing, Integer))
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", CType(Nothing, String))
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", CType(Nothing, String))
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", CType(Nothing, String))
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", CType(Nothing, String))
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", CType(Nothing, String))
			AddColumns()
			InitClass()
		End Sub ' New

		''' <summary>
		''' Creates the copy through the parameterless constructor, so it gets its own new column
		''' objects and no parent. Only the expressions and extended properties are then copied
		''' across; this method copies no rows.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Dim result As ObroFen.Data.ModelTable = New NAMEAGANIDTable()
			Me.Expressions.CopyTo(result.Expressions)
			' The target's ExtendedProperties is reached through the ModelRowContainer type, so
			' result is cast to it before CopyTo.
			Me.ExtendedProperties.CopyTo(CType(result, ObroFen.Data.ModelRowContainer).ExtendedProperties)
			Return result
		End Function ' Clone

		''' <summary>
		''' Column order here fixes each column's position in Columns: PKEY is first, IDX is third
		''' and VALUEDB is eighth.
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
		End Sub

		''' <summary>
		''' Gives each new row a starting key of RowIdentifier. A caller that sets PKEY afterwards
		''' overwrites this value.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function ' InitRow

		''' <summary>
		''' Create a new row
		''' </summary>
		''' <remarks>
		''' Creates a row matching the table schema
		''' </remarks>
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			' Always returns a NAMEAGANIDRow whose key is already set by InitRow.
			Return InitRow(New NAMEAGANIDRow(Me))
		End Function ' NewRow

		''' <summary>
		''' Return the type of rows maintained by this table
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				' Kept in step with the class created by NewRow above.
				Return GetType(NAMEAGANIDRow)
			End Get
		End Property ' RowType

		''' <summary>
		''' Return Table KeyKind
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
			Get
				' Reports View, the same value the other three tables return.
				Return PatConstants.enumTableKind.View
			End Get
		End Property ' TableKind

		''' <summary>
		''' Class represents a NAMEAGANID row
		''' </summary>
		Public Class NAMEAGANIDRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' The accessors below depend on _container being a NAMEAGANIDTable, because each one
			''' casts it with CType before using a column field.
			''' </summary>
			Public Sub New(table As NAMEAGANIDTable)
				MyBase.New(table)
			End Sub ' New


			''' <summary>PKEY Property</summary>
			Public Property PKEY() As String
				Get
					' Each property pairs Get and Set with the same column field, so a value
					' written by the setter is read back from the same column.
					Return Me.Get(CType(_container, NAMEAGANIDTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, NAMEAGANIDTable).PKEYColumn, value)
				End Set
			End Property

			''' <summary>REFPKEY Property</summary>
			Public Property REFPKEY() As String
				Get
					Return Me.Get(CType(_container, NAMEAGANIDTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, NAMEAGANIDTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>IDX Property</summary>
			Public Property IDX() As Integer
				Get
					' Reads the Integer IDX column. A row whose IDX was never set reads the
					' column's 0 default, if that default has been applied to the row.
					Return Me.Get(CType(_container, NAMEAGANIDTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.Set(CType(_container, NAMEAGANIDTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>VALUE Property</summary>
			Public Property VALUE() As String
				Get
					Return Me.Get(CType(_container, NAMEAGANIDTable).VALUEColumn)
				End Get
				Set(newValue As String)
					' Writes through the VALUE column object with the same Set call that the other
					' setters use.
					Me.Set(CType(_container, NAMEAGANIDTable).VALUEColumn, newValue)
				End Set
			End Property

			''' <summary>VALUEFIC Property</summary>
			Public Property VALUEFIC() As String
				Get
					Return Me.Get(CType(_container, NAMEAGANIDTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, NAMEAGANIDTable).VALUEFICColumn, value)
				End Set
			End Property

			''' <summary>VALUEQMODE Property</summary>
			Public Property VALUEQMODE() As String
				Get
					Return Me.Get(CType(_container, NAMEAGANIDTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, NAMEAGANIDTable).VALUEQMODEColumn, value)
				End Set
			End Property

			''' <summary>VALUEINFOCONDPARAM Property</summary>
			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(CType(_container, NAMEAGANIDTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, NAMEAGANIDTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>VALUEDB Property</summary>
			Public Property VALUEDB() As String
				Get
					Return Me.Get(CType(_container, NAMEAGANIDTable).VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, NAMEAGANIDTable).VALUEDBColumn, value)
				End Set
			End Property


		End Class ' NAMEAGANIDRow

	End Class

	''' <summary>
	''' Mirrors NAMEAGANIDTable field for field; only the stored table name "STATUSAKT" and the row
	''' type differ.
	''' </summary>
	Public Class STATUSAKTTable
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
		''' Parameterless, protected constructor without a parent table, reached from Clone.
		''' </summary>
		Protected Sub New()
			MyBase.New("STATUSAKT")
			' PKEY is flagged IsPKey = True here as well; the remaining seven columns are plain.
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", CType(Nothing, String)) With {.IsPKey = True}
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", CType(Nothing, String))
			' IDX gets 0 as its second argument, because Nothing converted to Integer is 0.
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", CType(Nothing, Integer))
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", CType(Nothing, String))
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", CType(Nothing, String))
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", CType(Nothing, String))
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", CType(Nothing, String))
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", CType(Nothing, String))
			' AddColumns must follow the field assignments, or it would register Nothing in place
			' of the columns.
			AddColumns()
			InitClass()
		End Sub ' New

		''' <summary>
		''' Builds the table attached to a parent P5AKTETable, with the same column setup as the
		''' parameterless constructor.
		''' </summary>
		Public Sub New(parentTable As P5AKTETable)
			MyBase.New("STATUSAKT", parentTable)
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", CType(Nothing, String)) With {.IsPKey = True}
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", CType(Nothing, String))
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", CType(Nothing, Integer))
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", CType(Nothing, String))
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", CType(Nothing, String))
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", CType(Nothing, String))
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", CType(Nothing, String))
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", CType(Nothing, String))
			AddColumns()
			InitClass()
		End Sub ' New

		''' <summary>
		''' The copy has fresh column objects and no parent. Only Expressions and ExtendedProperties
		''' are copied, and rows stay with the original.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Dim result As ObroFen.Data.ModelTable = New STATUSAKTTable()
			Me.Expressions.CopyTo(result.Expressions)
			Me.ExtendedProperties.CopyTo(CType(result, ObroFen.Data.ModelRowContainer).ExtendedProperties)
			Return result
		End Function ' Clone

		''' <summary>
		''' Same fixed column order as the other tables, so a given column has the same position in
		''' all four tables.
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
		End Sub

		''' <summary>
		''' Seeds the primary key of each new row with its RowIdentifier.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function ' InitRow

		''' <summary>
		''' Create a new row
		''' </summary>
		''' <remarks>
		''' Creates a row matching the table schema
		''' </remarks>
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			' Returns a STATUSAKTRow already keyed by InitRow; cast the result to STATUSAKTRow to
			' use the typed accessors.
			Return InitRow(New STATUSAKTRow(Me))
		End Function ' NewRow

		''' <summary>
		''' Return the type of rows maintained by this table
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				' Must stay equal to the type built in NewRow.
				Return GetType(STATUSAKTRow)
			End Get
		End Property ' RowType

		''' <summary>
		''' Return Table KeyKind
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
			Get
				' Reports View, as the other three tables in this file do.
				Return PatConstants.enumTableKind.View
			End Get
		End Property ' TableKind

		''' <summary>
		''' Class represents a STATUSAKT row
		''' </summary>
		Public Class STATUSAKTRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' Binds the row to its STATUSAKTTable, which the accessors below recover by casting
			''' _container.
			''' </summary>
			Public Sub New(table As STATUSAKTTable)
				MyBase.New(table)
			End Sub ' New


			''' <summary>PKEY Property</summary>
			Public Property PKEY() As String
				Get
					' Returns the key written by InitRow unless the setter has since replaced it.
					Return Me.Get(CType(_container, STATUSAKTTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, STATUSAKTTable).PKEYColumn, value)
				End Set
			End Property

			''' <summary>REFPKEY Property</summary>
			Public Property REFPKEY() As String
				Get
					Return Me.Get(CType(_container, STATUSAKTTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, STATUSAKTTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>IDX Property</summary>
			Public Property IDX() As Integer
				Get
					' The Integer accessor, backed by the column created with a 0 second argument.
					Return Me.Get(CType(_container, STATUSAKTTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.Set(CType(_container, STATUSAKTTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>VALUE Property</summary>
			Public Property VALUE() As String
				Get
					' Same read path as the other properties: cast the container, then Get with
					' the column field.
					Return Me.Get(CType(_container, STATUSAKTTable).VALUEColumn)
				End Get
				Set(newValue As String)
					Me.Set(CType(_container, STATUSAKTTable).VALUEColumn, newValue)
				End Set
			End Property

			''' <summary>VALUEFIC Property</summary>
			Public Property VALUEFIC() As String
				Get
					Return Me.Get(CType(_container, STATUSAKTTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, STATUSAKTTable).VALUEFICColumn, value)
				End Set
			End Property

			''' <summary>VALUEQMODE Property</summary>
			Public Property VALUEQMODE() As String
				Get
					Return Me.Get(CType(_container, STATUSAKTTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, STATUSAKTTable).VALUEQMODEColumn, value)
				End Set
			End Property

			''' <summary>VALUEINFOCONDPARAM Property</summary>
			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(CType(_container, STATUSAKTTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, STATUSAKTTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>VALUEDB Property</summary>
			Public Property VALUEDB() As String
				Get
					' Accesses the eighth registered column, VALUEDB.
					Return Me.Get(CType(_container, STATUSAKTTable).VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, STATUSAKTTable).VALUEDBColumn, value)
				End Set
			End Property


		End Class ' STATUSAKTRow

	End Class

	Partial Public Class STATUSSACHTable
		Inherits ObroFen.Data.Specialized.ModelTable


		''' <summary>
		''' Same column fields as the other tables, for the table stored as "STATUSSACH"; this class
		''' and its row class are declared Partial.
		''' </summary>
		Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

		''' <summary>
		''' Parameterless constructor with no parent table, used by Clone.
		''' </summary>
		Protected Sub New()
			MyBase.New("STATUSSACH")
			' Only PKEY is created as the primary key column.
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", CType(Nothing, String)) With {.IsPKey = True}
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", CType(Nothing, String))
			' IDX receives 0, the value of Nothing converted to Integer.
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", CType(Nothing, Integer))
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", CType(Nothing, String))
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", CType(Nothing, String))
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", CType(Nothing, String))
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", CType(Nothing, String))
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", CType(Nothing, String))
			' Registers the eight columns only after every field has been assigned, and calls
			' InitClass last.
			AddColumns()
			InitClass()
		End Sub ' New

		''' <summary>
		''' Attaches the table to a parent P5AKTETable and then builds the same columns as the
		''' parameterless constructor.
		''' </summary>
		Public Sub New(parentTable As P5AKTETable)
			MyBase.New("STATUSSACH", parentTable)
			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", CType(Nothing, String)) With {.IsPKey = True}
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", CType(Nothing, String))
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", CType(Nothing, Integer))
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", CType(Nothing, String))
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", CType(Nothing, String))
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", CType(Nothing, String))
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", CType(Nothing, String))
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", CType(Nothing, String))
			AddColumns()
			InitClass()
		End Sub ' New

		''' <summary>
		''' Produces a parentless copy with new columns and the original's expressions and extended
		''' properties. Rows are not copied here.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Dim result As ObroFen.Data.ModelTable = New STATUSSACHTable()
			Me.Expressions.CopyTo(result.Expressions)
			' The cast to ModelRowContainer is used to reach ExtendedProperties on the new table.
			Me.ExtendedProperties.CopyTo(CType(result, ObroFen.Data.ModelRowContainer).ExtendedProperties)
			Return result
		End Function ' Clone

		''' <summary>
		''' Registers all eight columns in the fixed order. VALUEINFOCONDPARAMColumn and
		''' VALUEDBColumn are part of the table even where the row class offers no property for
		''' them.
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
		End Sub

		''' <summary>
		''' Seeds the new row's primary key with its RowIdentifier.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function ' InitRow

		''' <summary>
		''' Create a new row
		''' </summary>
		''' <remarks>
		''' Creates a row matching the table schema
		''' </remarks>
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			' Returns a STATUSSACHRow already passed through InitRow.
			Return InitRow(New STATUSSACHRow(Me))
		End Function ' NewRow

		''' <summary>
		''' Return the type of rows maintained by this table
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				' Matches the row class created by NewRow.
				Return GetType(STATUSSACHRow)
			End Get
		End Property ' RowType

		''' <summary>
		''' Return Table KeyKind
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
			Get
				' STATUSSACH is also reported as a View table.
				Return PatConstants.enumTableKind.View
			End Get
		End Property ' TableKind

		''' <summary>
		''' Class represents a STATUSSACH row
		''' </summary>
		Partial Public Class STATUSSACHRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' The accessors below cast _container to STATUSSACHTable, so the row must belong to a
			''' table of that type.
			''' </summary>
			Public Sub New(table As STATUSSACHTable)
				MyBase.New(table)
			End Sub ' New


			''' <summary>PKEY Property</summary>
			Public Property PKEY() As String
				Get
					' Reads the key, which starts as the RowIdentifier written by InitRow.
					Return Me.Get(CType(_container, STATUSSACHTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, STATUSSACHTable).PKEYColumn, value)
				End Set
			End Property

			''' <summary>REFPKEY Property</summary>
			Public Property REFPKEY() As String
				Get
					Return Me.Get(CType(_container, STATUSSACHTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, STATUSSACHTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>IDX Property</summary>
			Public Property IDX() As Integer
				Get
					' Reads the Integer IDX column.
					Return Me.Get(CType(_container, STATUSSACHTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.Set(CType(_container, STATUSSACHTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>VALUE Property</summary>
			Public Property VALUE() As String
				Get
					Return Me.Get(CType(_container, STATUSSACHTable).VALUEColumn)
				End Get
				Set(newValue As String)
					' Setter for VALUE; its parameter is named newValue, as in the other row
					' classes.
					Me.Set(CType(_container, STATUSSACHTable).VALUEColumn, newValue)
				End Set
			End Property

			''' <summary>VALUEFIC Property</summary>
			Public Property VALUEFIC() As String
				Get
					Return Me.Get(CType(_container, STATUSSACHTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, STATUSSACHTable).VALUEFICColumn, value)
				End Set
			End Property

			''' <summary>VALUEQMODE Property</summary>
			Public Property VALUEQMODE() As String
				Get
					' VALUEQMODE follows the same cast-then-Get pattern as every other accessor in
					' this file.
					Return Me.Get(CType(_container, STATUSSACHTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(CType(_container, STATUSSACHTable).VALUEQMODEColumn, value)
				End Set
			End Property


		End Class ' STATUSSACHRow

	End Class

End Class
End Namespace
