' Defines three nested table classes inside ADRSView. Each one has a fixed schema of typed model
' columns and a nested row class with typed property access. A constructor creates the column
' objects, AddColumns registers them in a set order and tags some with a "ColFunction" extended
' property, and InitClass then runs. NewRow builds a typed row bound to its table, and InitRow
' writes that row's RowIdentifier into the primary key column. Clone builds an empty instance
' through a parameterless constructor and hands it to InitClone. Row properties cast their
' container back to the owning table type to reach the shared column objects.
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.ADRS
	Partial Public Class ADRSView
		Inherits ObroFen.Data.Specialized.ModelView

#Region "GESCHLECHTTable"

		''' <summary>
		''' GESCHLECHTTable contains geschlecht columns
		''' </summary>
		Partial Public Class GESCHLECHTTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Builds the table under the name "GESCHLECHT" with the given ADRSTable as parent. All
			''' thirteen column objects must exist before AddColumns runs, because AddColumns reads
			''' these fields and would otherwise register Nothing. InitClass comes last, once the
			''' schema is complete.
			''' </summary>
			Public Sub New(ByVal parentTable As ADRSTable)
				MyBase.New("GESCHLECHT", parentTable)

				' PKEY is the only column created with IsPKey set. The other twelve are plain data
				' columns.
				PKEYColumn = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
				' IDX is the one Int32 column. VALUE4 below is the one Double column, and all the
				' others hold strings.
				IDXColumn = New ModelColumn(Of Int32)("IDX")
				VALUEColumn = New ModelColumn(Of System.String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")
				VALUE1Column = New ModelColumn(Of System.String)("VALUE1")
				VALUE2Column = New ModelColumn(Of System.String)("VALUE2")
				VALUE3Column = New ModelColumn(Of System.String)("VALUE3")
				' The Double type here is carried through to the VALUE4 row property, so changing
				' it means changing both places together.
				VALUE4Column = New ModelColumn(Of System.Double)("VALUE4")
				VALUE5Column = New ModelColumn(Of System.String)("VALUE5")
				' AddColumns must run before InitClass, so that any setup InitClass does can see
				' the full column list.
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Creates a fresh, parentless GESCHLECHTTable and passes it to InitClone, which
			''' returns the clone. The copy gets its own column objects from its constructor, not
			''' the ones from this instance.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' factory
				Return InitClone(New GESCHLECHTTable())
			End Function

			''' <summary>
			''' Adds the columns to Columns in a fixed order: key, reference key, index, the value
			''' columns, and then VALUE1 to VALUE5. Anything that reads columns by position depends
			''' on this order. Each ColFunction tag is set right after its column is added, on the
			''' same column object.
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
				' The tag is stored under the key "ColFunction", so code that reads it must use
				' exactly that key. VALUE1, VALUE2, VALUE3 and VALUE5 get tags here, and VALUE4
				' gets none.
				VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
				Columns.Add(VALUE2Column)
				VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
				Columns.Add(VALUE3Column)
				VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
				Columns.Add(VALUE4Column)
				Columns.Add(VALUE5Column)
				' VALUE5 is the last column added, so it is at index 12 of Columns. The tag is
				' assigned after the Add call, as for the other tagged columns.
				VALUE5Column.ExtendedProperties("ColFunction") = "TOOLTIP"
			End Sub

			''' <summary>
			''' Seeds the primary key with the row's own RowIdentifier, so every row from NewRow has
			''' a key before the caller sets any field. The same row instance is returned so NewRow
			''' can return the result directly.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Creates a GESCHLECHTRow bound to this table and runs it through InitRow. The
			''' declared return type is ModelRowBase, so callers cast to GESCHLECHTRow to use the
			''' typed properties.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New GESCHLECHTRow(Me))
			End Function

			''' <summary>
			''' Must name the same class that NewRow constructs. If one changes without the other,
			''' the table reports a row type it does not produce.
			''' </summary>
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(GESCHLECHTRow)
				End Get
			End Property

			''' <summary>
			''' Reports the Customer table kind, the same value the other two tables here return.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Customer
				End Get
			End Property

			''' <summary>
			''' GESCHLECHT view row
			''' </summary>
			Public Class GESCHLECHTRow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' Passes the owning table to the base row. Every property below casts _container
				''' to GESCHLECHTTable, so a row whose container is a different table type throws
				''' InvalidCastException on the first property access.
				''' </summary>
				Public Sub New(ByVal table As GESCHLECHTTable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' GESCHLECHT key column property 
				''' </summary>
				Public Property [PKEY]() As System.String
					Get
						' Each getter finds the column object through the container table and
						' reads it with the generic Get. The type argument matches the column's
						' declared type, here String.
						Return Me.Get(Of System.String)(CType(_container, GESCHLECHTTable).PKEYColumn)
					End Get
					Set(value As System.String)
						' Writes through the generic Set on the same column object the getter
						' reads. Overwriting PKEY replaces the RowIdentifier value that InitRow
						' stored.
						Me.Set(Of System.String)(CType(_container, GESCHLECHTTable).PKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' GESCHLECHT ref pkey column property 
				''' </summary>
				Public Property [REFPKEY]() As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, GESCHLECHTTable).REFPKEYColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, GESCHLECHTTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' GESCHLECHT idx column property 
				''' </summary>
				Public Property [IDX]() As Int32
					Get
						' Reads the Int32 IDX column. The value returned for a row that never had
						' IDX set is whatever Get yields for that column.
						Return Me.Get(Of Int32)(CType(_container, GESCHLECHTTable).IDXColumn)
					End Get
					Set(value As Int32)
						' The Int32 setter only accepts whole numbers, matching the IDX column's
						' type.
						Me.Set(Of Int32)(CType(_container, GESCHLECHTTable).IDXColumn, value)
					End Set
				End Property

				''' <summary>
				''' GESCHLECHT value column property 
				''' </summary>
				Public Property [VALUE]() As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, GESCHLECHTTable).VALUEColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, GESCHLECHTTable).VALUEColumn, value)
					End Set
				End Property

				''' <summary>
				''' GESCHLECHT value fic column property 
				''' </summary>
				Public Property [VALUEFIC]() As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, GESCHLECHTTable).VALUEFICColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, GESCHLECHTTable).VALUEFICColumn, value)
					End Set
				End Property

				''' <summary>
				''' GESCHLECHT value qmode column property 
				''' </summary>
				Public Property [VALUEQMODE]() As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, GESCHLECHTTable).VALUEQMODEColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, GESCHLECHTTable).VALUEQMODEColumn, value)
					End Set
				End Property

				''' <summary>
				''' GESCHLECHT value infocondparam column property 
				''' </summary>
				Public Property [VALUEINFOCONDPARAM]() As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, GESCHLECHTTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, GESCHLECHTTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' GESCHLECHT value db column property 
				''' </summary>
				Public Property [VALUEDB]() As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, GESCHLECHTTable).VALUEDBColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, GESCHLECHTTable).VALUEDBColumn, value)
					End Set
				End Property

				''' <summary>
				''' GESCHLECHT value1 column property 
				''' </summary>
				Public Property [VALUE1]() As System.String
					Get
						' VALUE1 is the column tagged "GALBETO" in AddColumns. The property itself
						' reads it like any other string column, and the tag is not involved.
						Return Me.Get(Of System.String)(CType(_container, GESCHLECHTTable).VALUE1Column)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, GESCHLECHTTable).VALUE1Column, value)
					End Set
				End Property

				''' <summary>
				''' GESCHLECHT value2 column property 
				''' </summary>
				Public Property [VALUE2]() As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, GESCHLECHTTable).VALUE2Column)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, GESCHLECHTTable).VALUE2Column, value)
					End Set
				End Property

				''' <summary>
				''' GESCHLECHT value3 column property 
				''' </summary>
				Public Property [VALUE3]() As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, GESCHLECHTTable).VALUE3Column)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, GESCHLECHTTable).VALUE3Column, value)
					End Set
				End Property

				''' <summary>
				''' GESCHLECHT value4 column property 
				''' </summary>
				Public Property [VALUE4]() As System.Double
					Get
						' VALUE4 is read as Double, matching the column created in the
						' constructor, and has no ColFunction tag.
						Return Me.Get(Of System.Double)(CType(_container, GESCHLECHTTable).VALUE4Column)
					End Get
					Set(value As System.Double)
						Me.Set(Of System.Double)(CType(_container, GESCHLECHTTable).VALUE4Column, value)
					End Set
				End Property

				''' <summary>
				''' GESCHLECHT value5 column property 
				''' </summary>
				Public Property [VALUE5]() As System.String
					Get
						' VALUE5 carries the "TOOLTIP" tag set in AddColumns. The property is a
						' plain string read.
						Return Me.Get(Of System.String)(CType(_container, GESCHLECHTTable).VALUE5Column)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, GESCHLECHTTable).VALUE5Column, value)
					End Set
				End Property

			End Class

		End Class

#End Region

#Region "KREWBERGRUNDNBTable"

		''' <summary>
		''' KREWBERGRUNDNBTable contains krewbergrundnb columns
		''' </summary>
		Public Class KREWBERGRUNDNBTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' KREWBERGRUNDNB key column
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of System.String)

			''' <summary>
			''' KREWBERGRUNDNB ref pkey column
			''' </summary>
			Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String)

			''' <summary>
			''' KREWBERGRUNDNB idx column
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Int32)

			''' <summary>
			''' KREWBERGRUNDNB value column
			''' </summary>
			Public ReadOnly VALUEColumn As ModelColumn(Of System.String)

			''' <summary>
			''' KREWBERGRUNDNB value fic column
			''' </summary>
			Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String)

			''' <summary>
			''' KREWBERGRUNDNB value qmode column
			''' </summary>
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String)

			''' <summary>
			''' KREWBERGRUNDNB value infocondparam column
			''' </summary>
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String)

			''' <summary>
			''' KREWBERGRUNDNB value db column
			''' </summary>
			Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String)

			''' <summary>
			''' Parameterless constructor used only by Clone. It names the table "KREWBERGRUNDNB"
			''' with no parent and otherwise builds the same eight columns as the public
			''' constructor. Both constructors must stay identical in their column setup, or clones
			''' will have a different schema from tables built with a parent.
			''' </summary>
			Protected Sub New()
				MyBase.New("KREWBERGRUNDNB")

				' PKEY is the only column marked IsPKey. IDX is the only non-string column in this
				' table.
				PKEYColumn = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Int32)("IDX")
				VALUEColumn = New ModelColumn(Of System.String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")
				' Columns are created first, then added, then InitClass runs, in the same order as
				' in the parent constructor.
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Builds the table under the name "KREWBERGRUNDNB" with the given ADRSTable as parent.
			''' It creates the eight column objects before AddColumns reads them.
			''' </summary>
			Public Sub New(ByVal parentTable As ADRSTable)
				MyBase.New("KREWBERGRUNDNB", parentTable)

				PKEYColumn = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Int32)("IDX")
				VALUEColumn = New ModelColumn(Of System.String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Uses the protected parameterless constructor to get an empty table with its own
			''' schema, then lets InitClone fill it in and return it.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' factory
				Return InitClone(New KREWBERGRUNDNBTable())
			End Function

			''' <summary>
			''' Registers eight columns in a fixed order. This table has no VALUE1 to VALUE5 columns
			''' and sets no ColFunction tags.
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
			''' Sets the primary key of a new row to its RowIdentifier and returns the same row.
			''' This gives each new row a key before the caller fills it.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Creates a KREWBERGRUNDNBRow for this table and initializes its key through InitRow.
			''' The result must be cast to the row type to use its properties.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New KREWBERGRUNDNBRow(Me))
			End Function

			''' <summary>
			''' Kept in line with the class NewRow creates.
			''' </summary>
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(KREWBERGRUNDNBRow)
				End Get
			End Property

			''' <summary>
			''' Returns the Customer table kind.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Customer
				End Get
			End Property

			''' <summary>
			''' KREWBERGRUNDNB view row
			''' </summary>
			Public Class KREWBERGRUNDNBRow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' Binds the row to its table. The properties cast _container to
				''' KREWBERGRUNDNBTable, which throws InvalidCastException if the row belongs to
				''' another table type.
				''' </summary>
				Public Sub New(ByVal table As KREWBERGRUNDNBTable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' KREWBERGRUNDNB key column property 
				''' </summary>
				Public Property [PKEY]() As System.String
					Get
						' Reads PKEY through the container's column object. For a row from NewRow
						' this starts out as the RowIdentifier.
						Return Me.Get(Of System.String)(CType(_container, KREWBERGRUNDNBTable).PKEYColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, KREWBERGRUNDNBTable).PKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' KREWBERGRUNDNB ref pkey column property 
				''' </summary>
				Public Property [REFPKEY]() As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, KREWBERGRUNDNBTable).REFPKEYColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, KREWBERGRUNDNBTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' KREWBERGRUNDNB idx column property 
				''' </summary>
				Public Property [IDX]() As Int32
					Get
						' IDX is read and written as Int32. Every other property in this row is a
						' string.
						Return Me.Get(Of Int32)(CType(_container, KREWBERGRUNDNBTable).IDXColumn)
					End Get
					Set(value As Int32)
						Me.Set(Of Int32)(CType(_container, KREWBERGRUNDNBTable).IDXColumn, value)
					End Set
				End Property

				''' <summary>
				''' KREWBERGRUNDNB value column property 
				''' </summary>
				Public Property [VALUE]() As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, KREWBERGRUNDNBTable).VALUEColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, KREWBERGRUNDNBTable).VALUEColumn, value)
					End Set
				End Property

				''' <summary>
				''' KREWBERGRUNDNB value fic column property 
				''' </summary>
				Public Property [VALUEFIC]() As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, KREWBERGRUNDNBTable).VALUEFICColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, KREWBERGRUNDNBTable).VALUEFICColumn, value)
					End Set
				End Property

				''' <summary>
				''' KREWBERGRUNDNB value qmode column property 
				''' </summary>
				Public Property [VALUEQMODE]() As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, KREWBERGRUNDNBTable).VALUEQMODEColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, KREWBERGRUNDNBTable).VALUEQMODEColumn, value)
					End Set
				End Property

				''' <summary>
				''' KREWBERGRUNDNB value infocondparam column property 
				''' </summary>
				Public Property [VALUEINFOCONDPARAM]() As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, KREWBERGRUNDNBTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, KREWBERGRUNDNBTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' KREWBERGRUNDNB value db column property 
				''' </summary>
				Public Property [VALUEDB]() As System.String
					Get
						' VALUEDB is the last column of this table, at index 7 of Columns.
						Return Me.Get(Of System.String)(CType(_container, KREWBERGRUNDNBTable).VALUEDBColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, KREWBERGRUNDNBTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

#End Region

#Region "LANDSLTable"

		''' <summary>
		''' LANDSLTable contains landsl columns
		''' </summary>
		Public Class LANDSLTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' LANDSL key column
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of System.String)

			''' <summary>
			''' LANDSL ref pkey column
			''' </summary>
			Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String)

			''' <summary>
			''' LANDSL idx column
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Int32)

			''' <summary>
			''' LANDSL value column
			''' </summary>
			Public ReadOnly VALUEColumn As ModelColumn(Of System.String)

			''' <summary>
			''' LANDSL value fic column
			''' </summary>
			Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String)

			''' <summary>
			''' LANDSL value qmode column
			''' </summary>
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String)

			''' <summary>
			''' LANDSL value infocondparam column
			''' </summary>
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String)

			''' <summary>
			''' LANDSL value db column
			''' </summary>
			Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String)

			''' <summary>
			''' LANDSL value1 column 
			''' </summary>
			''' <remarks>
			''' Spalte Galbeto
			''' </remarks>
			Public ReadOnly VALUE1Column As ModelColumn(Of System.String)

			''' <summary>
			''' LANDSL value2 column 
			''' </summary>
			''' <remarks>
			''' Spalte BulaAnz
			''' </remarks>
			Public ReadOnly VALUE2Column As ModelColumn(Of System.String)

			''' <summary>
			''' Parameterless constructor for Clone. It names the table "LANDSL" with no parent and
			''' builds the same ten columns as the public constructor. Any change to the column list
			''' has to be made in both constructors.
			''' </summary>
			Protected Sub New()
				MyBase.New("LANDSL")

				PKEYColumn = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Int32)("IDX")
				VALUEColumn = New ModelColumn(Of System.String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")
				' VALUE1 and VALUE2 exist only in this table's constructors, not in
				' KREWBERGRUNDNB. Both are strings.
				VALUE1Column = New ModelColumn(Of System.String)("VALUE1")
				VALUE2Column = New ModelColumn(Of System.String)("VALUE2")
				' AddColumns needs all ten fields set, so it runs after the assignments above and
				' before InitClass.
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Builds the table under the name "LANDSL" with the given ADRSTable as parent. It
			''' creates the ten column objects before AddColumns registers them.
			''' </summary>
			Public Sub New(ByVal parentTable As ADRSTable)
				MyBase.New("LANDSL", parentTable)

				PKEYColumn = New ModelColumn(Of System.String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Int32)("IDX")
				VALUEColumn = New ModelColumn(Of System.String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB")
				VALUE1Column = New ModelColumn(Of System.String)("VALUE1")
				VALUE2Column = New ModelColumn(Of System.String)("VALUE2")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Creates an empty LANDSLTable through the protected constructor and returns the
			''' result of InitClone on it.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' factory
				Return InitClone(New LANDSLTable())
			End Function

			''' <summary>
			''' Registers ten columns in a fixed order: the eight shared columns, then VALUE1 and
			''' VALUE2, each tagged right after it is added.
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
				' VALUE1 gets the same "GALBETO" tag string that GESCHLECHT's VALUE1 uses. Code
				' that looks up columns by this tag can therefore find a column in either table.
				VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
				Columns.Add(VALUE2Column)
				' VALUE2 is tagged "BULAANZ" here, while GESCHLECHT's VALUE2 is tagged "QMODE".
				' The same column name carries different tags in different tables.
				VALUE2Column.ExtendedProperties("ColFunction") = "BULAANZ"
			End Sub

			''' <summary>
			''' Assigns the row's RowIdentifier to the primary key column and returns the row
			''' unchanged, so new rows are keyed right away.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Creates a LANDSLRow bound to this table and gives it its key through InitRow.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New LANDSLRow(Me))
			End Function

			''' <summary>
			''' Must name the class NewRow constructs, LANDSLRow.
			''' </summary>
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(LANDSLRow)
				End Get
			End Property

			''' <summary>
			''' Returns the Customer table kind, the same as the other two tables.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.Customer
				End Get
			End Property

			''' <summary>
			''' LANDSL view row
			''' </summary>
			Public Class LANDSLRow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' Binds the row to its LANDSLTable. The typed properties depend on _container
				''' being castable to that type, and throw InvalidCastException otherwise.
				''' </summary>
				Public Sub New(ByVal table As LANDSLTable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' LANDSL key column property 
				''' </summary>
				Public Property [PKEY]() As System.String
					Get
						' Reads through the table's PKEY column object, so all rows of one table
						' share the same column instances.
						Return Me.Get(Of System.String)(CType(_container, LANDSLTable).PKEYColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, LANDSLTable).PKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' LANDSL ref pkey column property 
				''' </summary>
				Public Property [REFPKEY]() As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, LANDSLTable).REFPKEYColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, LANDSLTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' LANDSL idx column property 
				''' </summary>
				Public Property [IDX]() As Int32
					Get
						Return Me.Get(Of Int32)(CType(_container, LANDSLTable).IDXColumn)
					End Get
					Set(value As Int32)
						Me.Set(Of Int32)(CType(_container, LANDSLTable).IDXColumn, value)
					End Set
				End Property

				''' <summary>
				''' LANDSL value column property 
				''' </summary>
				Public Property [VALUE]() As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, LANDSLTable).VALUEColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, LANDSLTable).VALUEColumn, value)
					End Set
				End Property

				''' <summary>
				''' LANDSL value fic column property 
				''' </summary>
				Public Property [VALUEFIC]() As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, LANDSLTable).VALUEFICColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, LANDSLTable).VALUEFICColumn, value)
					End Set
				End Property

				''' <summary>
				''' LANDSL value qmode column property 
				''' </summary>
				Public Property [VALUEQMODE]() As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, LANDSLTable).VALUEQMODEColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, LANDSLTable).VALUEQMODEColumn, value)
					End Set
				End Property

				''' <summary>
				''' LANDSL value infocondparam column property 
				''' </summary>
				Public Property [VALUEINFOCONDPARAM]() As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, LANDSLTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, LANDSLTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' LANDSL value db column property 
				''' </summary>
				Public Property [VALUEDB]() As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, LANDSLTable).VALUEDBColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, LANDSLTable).VALUEDBColumn, value)
					End Set
				End Property

				''' <summary>
				''' LANDSL value1 column property 
				''' </summary>
				Public Property [VALUE1]() As System.String
					Get
						' Reads VALUE1, the column tagged "GALBETO". The tag does not change how
						' the value is read or written.
						Return Me.Get(Of System.String)(CType(_container, LANDSLTable).VALUE1Column)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, LANDSLTable).VALUE1Column, value)
					End Set
				End Property

				''' <summary>
				''' LANDSL value2 column property 
				''' </summary>
				Public Property [VALUE2]() As System.String
					Get
						' Reads VALUE2, the column tagged "BULAANZ" and the last column of this
						' table, at index 9 of Columns.
						Return Me.Get(Of System.String)(CType(_container, LANDSLTable).VALUE2Column)
					End Get
					Set(value As System.String)
						' Writes through Set on the VALUE2 column object. This is the last typed
						' property of LANDSLRow.
						Me.Set(Of System.String)(CType(_container, LANDSLTable).VALUE2Column, value)
					End Set
				End Property

			End Class

		End Class

#End Region

		Partial Public Class NUMERUSTable
			Inherits ObroFen.Data.Specialized.ModelTable

		End Class

	End Class

End Namespace
