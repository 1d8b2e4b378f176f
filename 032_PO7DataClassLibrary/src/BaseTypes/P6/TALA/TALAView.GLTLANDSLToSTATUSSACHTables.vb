' Defines the typed tables GLTLANDSL, STATUSAKT and STATUSSACH inside TALAView, plus typed
' accessors for ERSTLZY rows. Each table class creates its ModelColumn fields in a constructor,
' registers them in a fixed order through AddColumns, then calls InitClass. The public constructor
' attaches the table to a parent TALATable, while the protected one serves Clone. NewRow builds a
' row of the matching nested row class and passes it through InitRow, which seeds the PKEY column
' with the row's RowIdentifier. Every row property reads or writes one column by casting the row's
' container back to its own table type and using that table's column field.
Namespace BaseTypes.P6.TALA
Partial Public Class TALAView
	Inherits ObroFen.Data.Specialized.ModelView

	''' <summary>
	'''ERSTLZY (Erstellungszeiten)
	''' </summary>
	Partial Public Class ERSTLZYTable
		Inherits ObroFen.Data.Specialized.ModelTable
		Partial Public Class ERSTLZYRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			'''Gets or sets the REFPKEY typed column.
			''' </summary>
			Public Property REFPKEY() As String
				Get
					' Fetches the column object from the owning table rather than holding its own
					' reference, so the value goes through the column instance the table
					' registered; if the container is not an ERSTLZYTable the cast throws
					' InvalidCastException.
					Return Me.Get(CType(_container, ERSTLZYTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					' Writes through the same cast path as the getter, so the row works only while
					' its container is an ERSTLZYTable.
					Me.Set(CType(_container, ERSTLZYTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the IDX typed column.
			''' </summary>
			Public Property IDX() As Integer
				Get
					' IDX is the only Integer accessor in this row class; every other ERSTLZY
					' property here is String.
					Return Me.Get(CType(_container, ERSTLZYTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(CType(_container, ERSTLZYTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the VALUE typed column.
			''' </summary>
			Public Property VALUE() As String
				Get
					Return Me.Get(CType(_container, ERSTLZYTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, ERSTLZYTable).VALUEColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the VALUEFIC typed column.
			''' </summary>
			Public Property VALUEFIC() As String
				Get
					Return Me.Get(CType(_container, ERSTLZYTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, ERSTLZYTable).VALUEFICColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the VALUEQMODE typed column.
			''' </summary>
			Public Property VALUEQMODE() As String
				Get
					Return Me.Get(CType(_container, ERSTLZYTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, ERSTLZYTable).VALUEQMODEColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the VALUEINFOCONDPARAM typed column.
			''' </summary>
			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(CType(_container, ERSTLZYTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, ERSTLZYTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the VALUEDB typed column.
			''' </summary>
			Public Property VALUEDB() As String
				Get
					Return Me.Get(CType(_container, ERSTLZYTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, ERSTLZYTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class
	End Class

	''' <summary>
	'''GLTLANDSL
	''' </summary>
	Public Class GLTLANDSLTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' The column fields are ReadOnly, so VB allows them to be assigned only in a constructor;
		''' that is why both constructors create every column before AddColumns registers them.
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
		''' VALUE1 and VALUE2 exist only in GLTLANDSL among the three tables here; the other two
		''' stop at VALUEDB.
		''' </summary>
		Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)
		Public ReadOnly VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String)

		''' <summary>
		''' Parameterless constructor with no parent table; Clone uses it to get an empty instance
		''' of the same shape, so its column setup must stay identical to the public constructor's.
		''' </summary>
		Protected Sub New()
			MyBase.New("GLTLANDSL")

			' PKEY is the only column created with IsPKey set; every column is passed Nothing as
			' its second constructor argument.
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

			' AddColumns must follow the column assignments, otherwise Columns.Add would receive
			' Nothing; InitClass is called last, so when it runs the table already holds all ten
			' columns.
			AddColumns()
			InitClass()
		End Sub
		''' <summary>
		''' Builds the table under a TALATable parent. Adding a column means changing the field
		''' list, both constructors and AddColumns together, or tables made by Clone will differ
		''' from tables made here.
		''' </summary>
		Public Sub New(parentTable As TALATable)
			MyBase.New("GLTLANDSL", parentTable)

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

			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Hands a fresh parentless GLTLANDSLTable to the base InitClone and returns its result, so
		''' the clone starts from the same ten columns and ColFunction tags that the protected
		''' constructor sets up.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return MyBase.InitClone(New GLTLANDSLTable())
		End Function

		''' <summary>
		''' Registers the columns in the order listed, which fixes their order in Columns: PKEY
		''' first, then REFPKEY and IDX, then the VALUE columns.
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
			' Stores a ColFunction entry in the column's ExtendedProperties; the VALUE1 row
			' property reads and writes the column as a plain String without consulting the tag.
			VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
			Me.Columns.Add(VALUE2Column)
			' VALUE2 gets its own ColFunction entry with a different string from VALUE1, so code
			' reading that key can tell the two columns apart.
			VALUE2Column.ExtendedProperties("ColFunction") = "BULAANZ"
		End Sub

		''' <summary>
		''' Seeds the primary key with the row's RowIdentifier, so a row from NewRow already has a
		''' PKEY value before any caller sets a field; a later PKEY assignment replaces it.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' Creates the typed row bound to this table and returns it only after InitRow has filled
		''' its key; callers can cast the result to GLTLANDSLRow to reach the typed accessors.
		''' </summary>
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			Return InitRow(New GLTLANDSLRow(Me))
		End Function

		''' <summary>
		''' Must name the same class that NewRow instantiates; here both are GLTLANDSLRow.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(GLTLANDSLRow)
			End Get
		End Property
		''' <summary>
		''' Classifies the table as Data; all three tables here return the same kind.
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As Patconstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.Data
			End Get
		End Property

		''' <summary>
		''' Typed row for GLTLANDSL with one property per column; each property looks up its column
		''' through the owning table, so the row carries no column references of its own.
		''' </summary>
		Public Class GLTLANDSLRow
			Inherits ObroFen.Data.ModelRow
			''' <summary>
			''' Passes the table to the base row; the properties below rely on the row's container
			''' being a GLTLANDSLTable when they cast it.
			''' </summary>
			Public Sub New(table As GLTLANDSLTable)
				MyBase.New(table)
			End Sub

			''' <summary>
			'''Gets or sets the PKEY typed column.
			''' </summary>
			Public Property PKEY() As String
				Get
					' For a row that came from NewRow this already holds the RowIdentifier, since
					' InitRow wrote it.
					Return Me.Get(CType(_container, GLTLANDSLTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					' Overwrites the value InitRow seeded from RowIdentifier.
					Me.Set(CType(_container, GLTLANDSLTable).PKEYColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the REFPKEY typed column.
			''' </summary>
			Public Property REFPKEY() As String
				Get
					Return Me.Get(CType(_container, GLTLANDSLTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, GLTLANDSLTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the IDX typed column.
			''' </summary>
			Public Property IDX() As Integer
				Get
					' Matches the ModelColumn(Of Integer) created for IDX in both constructors;
					' the remaining GLTLANDSL properties are String.
					Return Me.Get(CType(_container, GLTLANDSLTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(CType(_container, GLTLANDSLTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the VALUE typed column.
			''' </summary>
			Public Property VALUE() As String
				Get
					Return Me.Get(CType(_container, GLTLANDSLTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, GLTLANDSLTable).VALUEColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the VALUEFIC typed column.
			''' </summary>
			Public Property VALUEFIC() As String
				Get
					Return Me.Get(CType(_container, GLTLANDSLTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, GLTLANDSLTable).VALUEFICColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the VALUEQMODE typed column.
			''' </summary>
			Public Property VALUEQMODE() As String
				Get
					Return Me.Get(CType(_container, GLTLANDSLTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, GLTLANDSLTable).VALUEQMODEColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the VALUEINFOCONDPARAM typed column.
			''' </summary>
			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(CType(_container, GLTLANDSLTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, GLTLANDSLTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the VALUEDB typed column.
			''' </summary>
			Public Property VALUEDB() As String
				Get
					Return Me.Get(CType(_container, GLTLANDSLTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, GLTLANDSLTable).VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the VALUE1 typed column.
			''' </summary>
			Public Property VALUE1() As String
				Get
					' Backs the column tagged GALBETO in AddColumns.
					Return Me.Get(CType(_container, GLTLANDSLTable).VALUE1Column)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, GLTLANDSLTable).VALUE1Column, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the VALUE2 typed column.
			''' </summary>
			Public Property VALUE2() As String
				Get
					' Backs the column tagged BULAANZ in AddColumns.
					Return Me.Get(CType(_container, GLTLANDSLTable).VALUE2Column)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, GLTLANDSLTable).VALUE2Column, value)
				End Set
			End Property

		End Class

	End Class

	''' <summary>
	'''STATUSAKT (Status Akte)
	''' </summary>
	Public Class STATUSAKTTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Same eight columns and types as GLTLANDSL without VALUE1 and VALUE2; ReadOnly again ties
		''' their creation to the constructors.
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
		''' Parameterless and parentless, used by Clone; its column setup must match the parent
		''' constructor below.
		''' </summary>
		Protected Sub New()
			MyBase.New("STATUSAKT")

			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

			' Registration follows the eight assignments and precedes InitClass, the same order as
			' in GLTLANDSLTable.
			AddColumns()
			InitClass()
		End Sub
		''' <summary>
		''' Builds the table under a TALATable parent with the same eight columns as the protected
		''' constructor.
		''' </summary>
		Public Sub New(parentTable As TALATable)
			MyBase.New("STATUSAKT", parentTable)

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

		''' <summary>
		''' Clones via a fresh STATUSAKTTable from the protected constructor, so clones get the
		''' eight columns with no ColFunction tags.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return MyBase.InitClone(New STATUSAKTTable())
		End Function

		''' <summary>
		''' Adds the columns without any ExtendedProperties entries, unlike GLTLANDSL.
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
		''' Writes the RowIdentifier into PKEY, the only column flagged IsPKey, so every row from
		''' NewRow starts keyed.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' NewRow and RowType both use STATUSAKTRow; changing one without the other would make them
		''' disagree.
		''' </summary>
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			Return InitRow(New STATUSAKTRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(STATUSAKTRow)
			End Get
		End Property
		Public Overrides ReadOnly Property TableKind() As Patconstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.Data
			End Get
		End Property

		''' <summary>
		''' Typed row for STATUSAKT; each accessor casts the container to STATUSAKTTable, so the row
		''' works only while owned by one.
		''' </summary>
		Public Class STATUSAKTRow
			Inherits ObroFen.Data.ModelRow
			Public Sub New(table As STATUSAKTTable)
				MyBase.New(table)
			End Sub

			''' <summary>
			'''Gets or sets the PKEY typed column.
			''' </summary>
			Public Property PKEY() As String
				Get
					' Returns the RowIdentifier written by InitRow until a caller sets a different
					' key.
					Return Me.Get(CType(_container, STATUSAKTTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, STATUSAKTTable).PKEYColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the REFPKEY typed column.
			''' </summary>
			Public Property REFPKEY() As String
				Get
					Return Me.Get(CType(_container, STATUSAKTTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, STATUSAKTTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the IDX typed column.
			''' </summary>
			Public Property IDX() As Integer
				Get
					' Integer accessor for IDX, matching the ModelColumn(Of Integer) created in
					' both constructors.
					Return Me.Get(CType(_container, STATUSAKTTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(CType(_container, STATUSAKTTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the VALUE typed column.
			''' </summary>
			Public Property VALUE() As String
				Get
					Return Me.Get(CType(_container, STATUSAKTTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, STATUSAKTTable).VALUEColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the VALUEFIC typed column.
			''' </summary>
			Public Property VALUEFIC() As String
				Get
					Return Me.Get(CType(_container, STATUSAKTTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, STATUSAKTTable).VALUEFICColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the VALUEQMODE typed column.
			''' </summary>
			Public Property VALUEQMODE() As String
				Get
					Return Me.Get(CType(_container, STATUSAKTTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, STATUSAKTTable).VALUEQMODEColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the VALUEINFOCONDPARAM typed column.
			''' </summary>
			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(CType(_container, STATUSAKTTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, STATUSAKTTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the VALUEDB typed column.
			''' </summary>
			Public Property VALUEDB() As String
				Get
					Return Me.Get(CType(_container, STATUSAKTTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, STATUSAKTTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class

	''' <summary>
	'''STATUSSACH (Status Sache)
	''' </summary>
	Public Class STATUSSACHTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Declares the same eight columns as STATUSAKT; the two tables differ in their table name
		''' and row class, not in their columns.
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
		''' Parentless constructor used by Clone; it passes the table name STATUSSACH to the base.
		''' </summary>
		Protected Sub New()
			MyBase.New("STATUSSACH")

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
		''' <summary>
		''' Parent constructor; its eight column assignments must stay in step with the protected
		''' constructor above.
		''' </summary>
		Public Sub New(parentTable As TALATable)
			MyBase.New("STATUSSACH", parentTable)

			PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
			VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE", Nothing)
			VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
			VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
			VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB", Nothing)

			' Columns are registered before InitClass, as in the other two tables.
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Returns the base InitClone result for a new parentless STATUSSACHTable.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return MyBase.InitClone(New STATUSSACHTable())
		End Function

		''' <summary>
		''' Fixes the column order PKEY, REFPKEY, IDX, VALUE, VALUEFIC, VALUEQMODE,
		''' VALUEINFOCONDPARAM, VALUEDB, with no extended properties.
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
		''' Same key seeding as the other tables: PKEY takes the row's RowIdentifier.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' Returns a STATUSSACHRow already keyed by InitRow.
		''' </summary>
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			Return InitRow(New STATUSSACHRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(STATUSSACHRow)
			End Get
		End Property
		''' <summary>
		''' Reports Data, like GLTLANDSL and STATUSAKT.
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As Patconstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.Data
			End Get
		End Property

		''' <summary>
		''' Typed row for STATUSSACH; the cast in every accessor throws InvalidCastException if the
		''' container is another table type.
		''' </summary>
		Public Class STATUSSACHRow
			Inherits ObroFen.Data.ModelRow
			Public Sub New(table As STATUSSACHTable)
				MyBase.New(table)
			End Sub

			''' <summary>
			'''Gets or sets the PKEY typed column.
			''' </summary>
			Public Property PKEY() As String
				Get
					' Holds the RowIdentifier seeded by InitRow for rows made through NewRow.
					Return Me.Get(CType(_container, STATUSSACHTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, STATUSSACHTable).PKEYColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the REFPKEY typed column.
			''' </summary>
			Public Property REFPKEY() As String
				Get
					Return Me.Get(CType(_container, STATUSSACHTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, STATUSSACHTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the IDX typed column.
			''' </summary>
			Public Property IDX() As Integer
				Get
					Return Me.Get(CType(_container, STATUSSACHTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(CType(_container, STATUSSACHTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the VALUE typed column.
			''' </summary>
			Public Property VALUE() As String
				Get
					Return Me.Get(CType(_container, STATUSSACHTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, STATUSSACHTable).VALUEColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the VALUEFIC typed column.
			''' </summary>
			Public Property VALUEFIC() As String
				Get
					Return Me.Get(CType(_container, STATUSSACHTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, STATUSSACHTable).VALUEFICColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the VALUEQMODE typed column.
			''' </summary>
			Public Property VALUEQMODE() As String
				Get
					Return Me.Get(CType(_container, STATUSSACHTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, STATUSSACHTable).VALUEQMODEColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the VALUEINFOCONDPARAM typed column.
			''' </summary>
			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(CType(_container, STATUSSACHTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, STATUSSACHTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			'''Gets or sets the VALUEDB typed column.
			''' </summary>
			Public Property VALUEDB() As String
				Get
					' Reads VALUEDB, the last column AddColumns registers for this table.
					Return Me.Get(CType(_container, STATUSSACHTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					' Writes VALUEDB through the same container cast as the other setters.
					Me.Set(CType(_container, STATUSSACHTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class

End Class
End Namespace
