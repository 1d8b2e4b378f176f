' Defines the schema and typed row access for three tables of the P5AKTE view, STATUSTX,
' STATUSTXID and VGART, which share the same eight columns, and extends two partial tables,
' STATUSSACH and AKTEEX01ST01. Each table constructor creates its ModelColumn fields, registers
' them in a fixed order through AddColumns and then calls InitClass, so the column collection is
' filled before that further setup runs. New rows come from NewRow, which builds a typed row and
' passes it to InitRow to stamp the row's identifier into the primary-key column. Every typed row
' property casts the row's container back to its own table class and hands the matching column to
' the base Get or Set, so a row works only inside the table type it was created for.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.AKTEFHGIIS
Partial Public Class P5AKTEView
	Inherits ObroFen.Data.Specialized.ModelView
	Partial Public Class STATUSSACHTable
		Inherits ObroFen.Data.Specialized.ModelTable
		Partial Public Class STATUSSACHRow
			Inherits ObroFen.Data.ModelRow
			''' <summary>
			''' Adds typed access to two columns that the STATUSSACH table class must expose as
			''' VALUEINFOCONDPARAMColumn and VALUEDBColumn; that class is declared in another part
			''' of the partial definition.
			''' </summary>
			Public property VALUEINFOCONDPARAM() As String
				Get
					' The DirectCast throws InvalidCastException if the row's container is not a
					' STATUSSACHTable, so these properties only work on rows owned by that table.
					Return Me.Get(Of String)(DirectCast(MyBase._container, P5AKTEView.STATUSSACHTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set
					Me.Set(Of String)(DirectCast(MyBase._container, P5AKTEView.STATUSSACHTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			''' <summary>
			''' Same access pattern as VALUEINFOCONDPARAM, reading and writing the VALUEDB column as
			''' a string.
			''' </summary>
			Public property VALUEDB() As String
				Get
					Return Me.Get(Of String)(DirectCast(MyBase._container, P5AKTEView.STATUSSACHTable).VALUEDBColumn)
				End Get
				Set
					Me.Set(Of String)(DirectCast(MyBase._container, P5AKTEView.STATUSSACHTable).VALUEDBColumn, value)
				End Set
			End Property
		End Class
	End Class
	''' <summary>
	''' Table named STATUSTX whose schema matches STATUSTXIDTable and VGARTTable column for column;
	''' only the table name and the row class differ, so a schema change usually has to be made in
	''' all three.
	''' </summary>
	Public Class STATUSTXTable
		Inherits ObroFen.Data.Specialized.ModelTable
		''' <summary>
		''' Shadows hides any base member of the same name; the row properties reach these fields
		''' through a cast to STATUSTXTable, not through the base type.
		''' </summary>
		Public Shadows ReadOnly PKEYColumn As ModelColumn(Of string)
		Public Shadows ReadOnly REFPKEYColumn As ModelColumn(Of string)
		''' <summary>
		''' IDX is the only non-string column here and starts from 0 rather than Nothing.
		''' </summary>
		Public Shadows ReadOnly IDXColumn As ModelColumn(Of integer)
		Public Shadows ReadOnly VALUEColumn As ModelColumn(Of string)
		Public Shadows ReadOnly VALUEFICColumn As ModelColumn(Of string)
		Public Shadows ReadOnly VALUEQMODEColumn As ModelColumn(Of string)
		Public Shadows ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of string)
		Public Shadows ReadOnly VALUEDBColumn As ModelColumn(Of string)
		''' <summary>
		''' Protected parameterless constructor with no parent table; Clone uses it to create an
		''' empty copy of the schema.
		''' </summary>
		Protected Sub New()
			MyBase.New("STATUSTX")
			' The second argument is CStr(Nothing), so each string column in this table is created
			' with Nothing as that value.
			Me.PKEYColumn = New ModelColumn(Of string)("PKEY", CStr(Nothing))
			' PKEY is the only column flagged as primary key; InitRow relies on the base
			' PrimaryKeyColumn to place each new row's identifier.
			Me.PKEYColumn.IsPKey = True
			Me.REFPKEYColumn = New ModelColumn(Of string)("REFPKEY", CStr(Nothing))
			' ReadOnly fields can only be assigned inside a constructor, which is why both
			' constructors repeat every assignment.
			Me.IDXColumn = New ModelColumn(Of integer)("IDX", 0)
			Me.VALUEColumn = New ModelColumn(Of string)("VALUE", CStr(Nothing))
			Me.VALUEFICColumn = New ModelColumn(Of string)("VALUEFIC", CStr(Nothing))
			Me.VALUEQMODEColumn = New ModelColumn(Of string)("VALUEQMODE", CStr(Nothing))
			Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of string)("VALUEINFOCONDPARAM", CStr(Nothing))
			Me.VALUEDBColumn = New ModelColumn(Of string)("VALUEDB", CStr(Nothing))
			' Must follow all field assignments: AddColumns adds the fields by reference, and a
			' field not yet assigned would be added as Nothing.
			Me.AddColumns()
			' Runs after the columns are registered, so any setup done by InitClass already sees
			' all eight columns.
			Me.InitClass()
		End Sub

		''' <summary>
		''' Public constructor that attaches the table to a P5AKTETable parent; it builds the same
		''' columns as the protected constructor, and the two must stay identical or cloned tables
		''' would differ in schema.
		''' </summary>
		Public Sub New(ByVal parentTable as P5AKTEView.P5AKTETable)
			MyBase.New("STATUSTX", parentTable)
			Me.PKEYColumn = New ModelColumn(Of string)("PKEY", CStr(Nothing))
			Me.PKEYColumn.IsPKey = True
			Me.REFPKEYColumn = New ModelColumn(Of string)("REFPKEY", CStr(Nothing))
			Me.IDXColumn = New ModelColumn(Of integer)("IDX", 0)
			Me.VALUEColumn = New ModelColumn(Of string)("VALUE", CStr(Nothing))
			Me.VALUEFICColumn = New ModelColumn(Of string)("VALUEFIC", CStr(Nothing))
			Me.VALUEQMODEColumn = New ModelColumn(Of string)("VALUEQMODE", CStr(Nothing))
			Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of string)("VALUEINFOCONDPARAM", CStr(Nothing))
			Me.VALUEDBColumn = New ModelColumn(Of string)("VALUEDB", CStr(Nothing))
			Me.AddColumns()
			Me.InitClass()
		End Sub
		''' <summary>
		''' Returns a table with the same schema, expressions and extended properties but, since it
		''' is built with the parameterless constructor, no parent table and no rows.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' The declared type is the base ModelTable, so the result must be cast back to
			' STATUSTXTable to reach the typed column fields.
			Dim d As ObroFen.Data.ModelTable = New P5AKTEView.STATUSTXTable()
			' Expressions and extended properties are copied into the new table's own collections,
			' after its columns already exist from the constructor.
			MyBase.Expressions.CopyTo(d.Expressions)
			MyBase.ExtendedProperties.CopyTo(DirectCast(d, ObroFen.Data.ModelRowContainer).ExtendedProperties)
			Return d
		End Function

		''' <summary>
		''' The order of the Add calls fixes the column order of the table: PKEY first, VALUEDB
		''' last.
		''' </summary>
		Protected Sub AddColumns()
			MyBase.Columns.Add(Me.PKEYColumn)
			MyBase.Columns.Add(Me.REFPKEYColumn)
			MyBase.Columns.Add(Me.IDXColumn)
			MyBase.Columns.Add(Me.VALUEColumn)
			MyBase.Columns.Add(Me.VALUEFICColumn)
			MyBase.Columns.Add(Me.VALUEQMODEColumn)
			MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
			MyBase.Columns.Add(Me.VALUEDBColumn)
		End Sub

		''' <summary>
		''' Writes the row's RowIdentifier into the primary-key column, so every row made by NewRow
		''' starts with a PKEY value instead of Nothing.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' Creates a STATUSTXRow bound to this table and returns it after InitRow has set its key;
		''' the result is typed as ModelRowBase, so callers cast to STATUSTXRow for the typed
		''' properties.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New STATUSTXRow(Me))
		End Function

		''' <summary>
		''' Reports STATUSTXRow as the row class, matching the type that NewRow creates.
		''' </summary>
		Public Overrides Readonly Property RowType() As System.Type
			Get
				Return GetType(STATUSTXTable.STATUSTXRow)
			End Get
		End Property

		''' <summary>
		''' Marks the table as enumTableKind.Update; the same value is returned by STATUSTXIDTable
		''' and VGARTTable.
		''' </summary>
		Public Overrides Readonly Property TableKind() As enumTableKind
			Get
				Return enumTableKind.Update
			End Get
		End Property


		''' <summary>
		''' Typed row for STATUSTX; each property looks up its column on the owning table on every
		''' call rather than caching it.
		''' </summary>
		Public Class STATUSTXRow
			Inherits ObroFen.Data.ModelRow
			Public Sub New(ByVal table As STATUSTXTable)
				MyBase.New(table)
			End Sub
			''' <summary>
			''' PKEY is filled by InitRow when the row comes from NewRow; setting it here overwrites
			''' that identifier.
			''' </summary>
			Public property PKEY() As string
				Get
					' If the row's container is not a STATUSTXTable, the DirectCast throws
					' InvalidCastException.
					Return Me.Get(Of string)(DirectCast(MyBase._container, STATUSTXTable).PKEYColumn)
				End Get
				Set
					Me.Set(Of string)(DirectCast(MyBase._container, STATUSTXTable).PKEYColumn, value)
				End Set
			End Property
			Public property REFPKEY() As string
				Get
					Return Me.Get(Of string)(DirectCast(MyBase._container, STATUSTXTable).REFPKEYColumn)
				End Get
				Set
					Me.Set(Of string)(DirectCast(MyBase._container, STATUSTXTable).REFPKEYColumn, value)
				End Set
			End Property
			''' <summary>
			''' Typed as Integer, so IDX uses the Integer overloads of Get and Set.
			''' </summary>
			Public property IDX() As integer
				Get
					Return Me.Get(Of integer)(DirectCast(MyBase._container, STATUSTXTable).IDXColumn)
				End Get
				Set
					Me.Set(Of integer)(DirectCast(MyBase._container, STATUSTXTable).IDXColumn, value)
				End Set
			End Property
			Public property VALUE() As string
				Get
					Return Me.Get(Of string)(DirectCast(MyBase._container, STATUSTXTable).VALUEColumn)
				End Get
				Set
					Me.Set(Of string)(DirectCast(MyBase._container, STATUSTXTable).VALUEColumn, value)
				End Set
			End Property
			Public property VALUEFIC() As string
				Get
					Return Me.Get(Of string)(DirectCast(MyBase._container, STATUSTXTable).VALUEFICColumn)
				End Get
				Set
					Me.Set(Of string)(DirectCast(MyBase._container, STATUSTXTable).VALUEFICColumn, value)
				End Set
			End Property
			Public property VALUEQMODE() As string
				Get
					Return Me.Get(Of string)(DirectCast(MyBase._container, STATUSTXTable).VALUEQMODEColumn)
				End Get
				Set
					Me.Set(Of string)(DirectCast(MyBase._container, STATUSTXTable).VALUEQMODEColumn, value)
				End Set
			End Property
			Public property VALUEINFOCONDPARAM() As string
				Get
					Return Me.Get(Of string)(DirectCast(MyBase._container, STATUSTXTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set
					Me.Set(Of string)(DirectCast(MyBase._container, STATUSTXTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			Public property VALUEDB() As string
				Get
					Return Me.Get(Of string)(DirectCast(MyBase._container, STATUSTXTable).VALUEDBColumn)
				End Get
				Set
					Me.Set(Of string)(DirectCast(MyBase._container, STATUSTXTable).VALUEDBColumn, value)
				End Set
			End Property
		End Class

	End Class
	''' <summary>
	''' Same eight-column schema as STATUSTXTable, registered under the table name STATUSTXID with
	''' STATUSTXIDRow as its row class.
	''' </summary>
	Public Class STATUSTXIDTable
		Inherits ObroFen.Data.Specialized.ModelTable
		Public Shadows ReadOnly PKEYColumn As ModelColumn(Of string)
		Public Shadows ReadOnly REFPKEYColumn As ModelColumn(Of string)
		Public Shadows ReadOnly IDXColumn As ModelColumn(Of integer)
		Public Shadows ReadOnly VALUEColumn As ModelColumn(Of string)
		Public Shadows ReadOnly VALUEFICColumn As ModelColumn(Of string)
		Public Shadows ReadOnly VALUEQMODEColumn As ModelColumn(Of string)
		Public Shadows ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of string)
		Public Shadows ReadOnly VALUEDBColumn As ModelColumn(Of string)
		''' <summary>
		''' Used by Clone; like the public constructor, it must assign every column field before
		''' AddColumns.
		''' </summary>
		Protected Sub New()
			MyBase.New("STATUSTXID")
			Me.PKEYColumn = New ModelColumn(Of string)("PKEY", CStr(Nothing))
			Me.PKEYColumn.IsPKey = True
			Me.REFPKEYColumn = New ModelColumn(Of string)("REFPKEY", CStr(Nothing))
			Me.IDXColumn = New ModelColumn(Of integer)("IDX", 0)
			Me.VALUEColumn = New ModelColumn(Of string)("VALUE", CStr(Nothing))
			Me.VALUEFICColumn = New ModelColumn(Of string)("VALUEFIC", CStr(Nothing))
			Me.VALUEQMODEColumn = New ModelColumn(Of string)("VALUEQMODE", CStr(Nothing))
			Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of string)("VALUEINFOCONDPARAM", CStr(Nothing))
			Me.VALUEDBColumn = New ModelColumn(Of string)("VALUEDB", CStr(Nothing))
			Me.AddColumns()
			Me.InitClass()
		End Sub

		''' <summary>
		''' Attaches the table to a P5AKTETable parent and repeats the protected constructor's
		''' column setup, so the two must be kept in step.
		''' </summary>
		Public Sub New(ByVal parentTable as P5AKTEView.P5AKTETable)
			MyBase.New("STATUSTXID", parentTable)
			Me.PKEYColumn = New ModelColumn(Of string)("PKEY", CStr(Nothing))
			Me.PKEYColumn.IsPKey = True
			Me.REFPKEYColumn = New ModelColumn(Of string)("REFPKEY", CStr(Nothing))
			Me.IDXColumn = New ModelColumn(Of integer)("IDX", 0)
			Me.VALUEColumn = New ModelColumn(Of string)("VALUE", CStr(Nothing))
			Me.VALUEFICColumn = New ModelColumn(Of string)("VALUEFIC", CStr(Nothing))
			Me.VALUEQMODEColumn = New ModelColumn(Of string)("VALUEQMODE", CStr(Nothing))
			Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of string)("VALUEINFOCONDPARAM", CStr(Nothing))
			Me.VALUEDBColumn = New ModelColumn(Of string)("VALUEDB", CStr(Nothing))
			Me.AddColumns()
			Me.InitClass()
		End Sub
		''' <summary>
		''' Copies schema, expressions and extended properties into a new parentless
		''' STATUSTXIDTable; rows are not copied.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Dim d As ObroFen.Data.ModelTable = New P5AKTEView.STATUSTXIDTable()
			MyBase.Expressions.CopyTo(d.Expressions)
			MyBase.ExtendedProperties.CopyTo(DirectCast(d, ObroFen.Data.ModelRowContainer).ExtendedProperties)
			Return d
		End Function

		Protected Sub AddColumns()
			MyBase.Columns.Add(Me.PKEYColumn)
			MyBase.Columns.Add(Me.REFPKEYColumn)
			MyBase.Columns.Add(Me.IDXColumn)
			MyBase.Columns.Add(Me.VALUEColumn)
			MyBase.Columns.Add(Me.VALUEFICColumn)
			MyBase.Columns.Add(Me.VALUEQMODEColumn)
			MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
			MyBase.Columns.Add(Me.VALUEDBColumn)
		End Sub

		''' <summary>
		''' Stamps RowIdentifier into the primary-key column before NewRow hands the row back.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' Builds the STATUSTXIDRow bound to this table; RowType below must name the same class.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New STATUSTXIDRow(Me))
		End Function

		Public Overrides Readonly Property RowType() As System.Type
			Get
				Return GetType(STATUSTXIDTable.STATUSTXIDRow)
			End Get
		End Property

		Public Overrides Readonly Property TableKind() As enumTableKind
			Get
				Return enumTableKind.Update
			End Get
		End Property


		''' <summary>
		''' Every property casts the container to STATUSTXIDTable, so these rows cannot be used with
		''' the STATUSTX or VGART tables despite identical column names.
		''' </summary>
		Public Class STATUSTXIDRow
			Inherits ObroFen.Data.ModelRow
			Public Sub New(ByVal table As STATUSTXIDTable)
				MyBase.New(table)
			End Sub
			Public property PKEY() As string
				Get
					Return Me.Get(Of string)(DirectCast(MyBase._container, STATUSTXIDTable).PKEYColumn)
				End Get
				Set
					Me.Set(Of string)(DirectCast(MyBase._container, STATUSTXIDTable).PKEYColumn, value)
				End Set
			End Property
			Public property REFPKEY() As string
				Get
					Return Me.Get(Of string)(DirectCast(MyBase._container, STATUSTXIDTable).REFPKEYColumn)
				End Get
				Set
					Me.Set(Of string)(DirectCast(MyBase._container, STATUSTXIDTable).REFPKEYColumn, value)
				End Set
			End Property
			Public property IDX() As integer
				Get
					Return Me.Get(Of integer)(DirectCast(MyBase._container, STATUSTXIDTable).IDXColumn)
				End Get
				Set
					Me.Set(Of integer)(DirectCast(MyBase._container, STATUSTXIDTable).IDXColumn, value)
				End Set
			End Property
			Public property VALUE() As string
				Get
					Return Me.Get(Of string)(DirectCast(MyBase._container, STATUSTXIDTable).VALUEColumn)
				End Get
				Set
					Me.Set(Of string)(DirectCast(MyBase._container, STATUSTXIDTable).VALUEColumn, value)
				End Set
			End Property
			Public property VALUEFIC() As string
				Get
					Return Me.Get(Of string)(DirectCast(MyBase._container, STATUSTXIDTable).VALUEFICColumn)
				End Get
				Set
					Me.Set(Of string)(DirectCast(MyBase._container, STATUSTXIDTable).VALUEFICColumn, value)
				End Set
			End Property
			Public property VALUEQMODE() As string
				Get
					Return Me.Get(Of string)(DirectCast(MyBase._container, STATUSTXIDTable).VALUEQMODEColumn)
				End Get
				Set
					Me.Set(Of string)(DirectCast(MyBase._container, STATUSTXIDTable).VALUEQMODEColumn, value)
				End Set
			End Property
			Public property VALUEINFOCONDPARAM() As string
				Get
					Return Me.Get(Of string)(DirectCast(MyBase._container, STATUSTXIDTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set
					Me.Set(Of string)(DirectCast(MyBase._container, STATUSTXIDTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			Public property VALUEDB() As string
				Get
					Return Me.Get(Of string)(DirectCast(MyBase._container, STATUSTXIDTable).VALUEDBColumn)
				End Get
				Set
					Me.Set(Of string)(DirectCast(MyBase._container, STATUSTXIDTable).VALUEDBColumn, value)
				End Set
			End Property
		End Class

	End Class
	''' <summary>
	''' Third table with the same eight columns, registered as VGART and producing VGARTRow
	''' instances.
	''' </summary>
	Public Class VGARTTable
		Inherits ObroFen.Data.Specialized.ModelTable
		Public Shadows ReadOnly PKEYColumn As ModelColumn(Of string)
		Public Shadows ReadOnly REFPKEYColumn As ModelColumn(Of string)
		Public Shadows ReadOnly IDXColumn As ModelColumn(Of integer)
		Public Shadows ReadOnly VALUEColumn As ModelColumn(Of string)
		Public Shadows ReadOnly VALUEFICColumn As ModelColumn(Of string)
		Public Shadows ReadOnly VALUEQMODEColumn As ModelColumn(Of string)
		Public Shadows ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of string)
		Public Shadows ReadOnly VALUEDBColumn As ModelColumn(Of string)
		''' <summary>
		''' Parentless constructor for Clone; column creation, AddColumns and InitClass follow the
		''' same order as in the public constructor.
		''' </summary>
		Protected Sub New()
			MyBase.New("VGART")
			Me.PKEYColumn = New ModelColumn(Of string)("PKEY", CStr(Nothing))
			Me.PKEYColumn.IsPKey = True
			Me.REFPKEYColumn = New ModelColumn(Of string)("REFPKEY", CStr(Nothing))
			Me.IDXColumn = New ModelColumn(Of integer)("IDX", 0)
			Me.VALUEColumn = New ModelColumn(Of string)("VALUE", CStr(Nothing))
			Me.VALUEFICColumn = New ModelColumn(Of string)("VALUEFIC", CStr(Nothing))
			Me.VALUEQMODEColumn = New ModelColumn(Of string)("VALUEQMODE", CStr(Nothing))
			Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of string)("VALUEINFOCONDPARAM", CStr(Nothing))
			Me.VALUEDBColumn = New ModelColumn(Of string)("VALUEDB", CStr(Nothing))
			Me.AddColumns()
			Me.InitClass()
		End Sub

		''' <summary>
		''' Public constructor taking a P5AKTETable parent; its column list must match the protected
		''' constructor's exactly.
		''' </summary>
		Public Sub New(ByVal parentTable as P5AKTEView.P5AKTETable)
			MyBase.New("VGART", parentTable)
			Me.PKEYColumn = New ModelColumn(Of string)("PKEY", CStr(Nothing))
			Me.PKEYColumn.IsPKey = True
			Me.REFPKEYColumn = New ModelColumn(Of string)("REFPKEY", CStr(Nothing))
			Me.IDXColumn = New ModelColumn(Of integer)("IDX", 0)
			Me.VALUEColumn = New ModelColumn(Of string)("VALUE", CStr(Nothing))
			Me.VALUEFICColumn = New ModelColumn(Of string)("VALUEFIC", CStr(Nothing))
			Me.VALUEQMODEColumn = New ModelColumn(Of string)("VALUEQMODE", CStr(Nothing))
			Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of string)("VALUEINFOCONDPARAM", CStr(Nothing))
			Me.VALUEDBColumn = New ModelColumn(Of string)("VALUEDB", CStr(Nothing))
			Me.AddColumns()
			Me.InitClass()
		End Sub
		''' <summary>
		''' Produces an empty VGARTTable carrying over expressions and extended properties but
		''' neither rows nor the parent link.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Dim d As ObroFen.Data.ModelTable = New P5AKTEView.VGARTTable()
			MyBase.Expressions.CopyTo(d.Expressions)
			MyBase.ExtendedProperties.CopyTo(DirectCast(d, ObroFen.Data.ModelRowContainer).ExtendedProperties)
			Return d
		End Function

		Protected Sub AddColumns()
			MyBase.Columns.Add(Me.PKEYColumn)
			MyBase.Columns.Add(Me.REFPKEYColumn)
			MyBase.Columns.Add(Me.IDXColumn)
			MyBase.Columns.Add(Me.VALUEColumn)
			MyBase.Columns.Add(Me.VALUEFICColumn)
			MyBase.Columns.Add(Me.VALUEQMODEColumn)
			MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
			MyBase.Columns.Add(Me.VALUEDBColumn)
		End Sub

		''' <summary>
		''' Gives each new VGART row its RowIdentifier as PKEY value.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' Wraps a new VGARTRow in InitRow so the key is set before the caller sees the row.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New VGARTRow(Me))
		End Function

		Public Overrides Readonly Property RowType() As System.Type
			Get
				Return GetType(VGARTTable.VGARTRow)
			End Get
		End Property

		Public Overrides Readonly Property TableKind() As enumTableKind
			Get
				Return enumTableKind.Update
			End Get
		End Property


		''' <summary>
		''' Typed VGART row; its properties cast the container to VGARTTable and throw
		''' InvalidCastException for any other container.
		''' </summary>
		Public Class VGARTRow
			Inherits ObroFen.Data.ModelRow
			Public Sub New(ByVal table As VGARTTable)
				MyBase.New(table)
			End Sub
			Public property PKEY() As string
				Get
					Return Me.Get(Of string)(DirectCast(MyBase._container, VGARTTable).PKEYColumn)
				End Get
				Set
					Me.Set(Of string)(DirectCast(MyBase._container, VGARTTable).PKEYColumn, value)
				End Set
			End Property
			Public property REFPKEY() As string
				Get
					Return Me.Get(Of string)(DirectCast(MyBase._container, VGARTTable).REFPKEYColumn)
				End Get
				Set
					Me.Set(Of string)(DirectCast(MyBase._container, VGARTTable).REFPKEYColumn, value)
				End Set
			End Property
			Public property IDX() As integer
				Get
					Return Me.Get(Of integer)(DirectCast(MyBase._container, VGARTTable).IDXColumn)
				End Get
				Set
					Me.Set(Of integer)(DirectCast(MyBase._container, VGARTTable).IDXColumn, value)
				End Set
			End Property
			Public property VALUE() As string
				Get
					Return Me.Get(Of string)(DirectCast(MyBase._container, VGARTTable).VALUEColumn)
				End Get
				Set
					Me.Set(Of string)(DirectCast(MyBase._container, VGARTTable).VALUEColumn, value)
				End Set
			End Property
			Public property VALUEFIC() As string
				Get
					Return Me.Get(Of string)(DirectCast(MyBase._container, VGARTTable).VALUEFICColumn)
				End Get
				Set
					Me.Set(Of string)(DirectCast(MyBase._container, VGARTTable).VALUEFICColumn, value)
				End Set
			End Property
			Public property VALUEQMODE() As string
				Get
					Return Me.Get(Of string)(DirectCast(MyBase._container, VGARTTable).VALUEQMODEColumn)
				End Get
				Set
					Me.Set(Of string)(DirectCast(MyBase._container, VGARTTable).VALUEQMODEColumn, value)
				End Set
			End Property
			Public property VALUEINFOCONDPARAM() As string
				Get
					Return Me.Get(Of string)(DirectCast(MyBase._container, VGARTTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set
					Me.Set(Of string)(DirectCast(MyBase._container, VGARTTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			Public property VALUEDB() As string
				Get
					Return Me.Get(Of string)(DirectCast(MyBase._container, VGARTTable).VALUEDBColumn)
				End Get
				Set
					Me.Set(Of string)(DirectCast(MyBase._container, VGARTTable).VALUEDBColumn, value)
				End Set
			End Property
		End Class

	End Class
	Partial Public Class AKTEEX01ST01Table
		Inherits ObroFen.Data.Specialized.ModelTable
		''' <summary>
		''' Only these fields and the parameterless constructor appear here; AddColumns, the public
		''' constructor and any row class must be supplied by the other parts of this partial class.
		''' </summary>
		Public Shadows ReadOnly PKEYColumn As ModelColumn(Of string)
		Public Shadows ReadOnly USERDATZUIDBERColumn As ModelColumn(Of string)
		Public Shadows ReadOnly USERDATAENIDBERColumn As ModelColumn(Of string)
		Public Shadows ReadOnly REFPKEYColumn As ModelColumn(Of string)
		Public Shadows ReadOnly REFPKEYMAINColumn As ModelColumn(Of string)
		Public Shadows ReadOnly IDXColumn As ModelColumn(Of integer)
		''' <summary>
		''' DATUM is the only date column in this document.
		''' </summary>
		Public Shadows ReadOnly DATUMColumn As ModelColumn(Of Date)
		Public Shadows ReadOnly NOTIZColumn As ModelColumn(Of string)
		''' <summary>
		''' Builds the AKTEEX01ST01 columns in the order PKEY, the two USERDAT columns, REFPKEY,
		''' REFPKEYMAIN, IDX, DATUM and NOTIZ.
		''' </summary>
		Protected Sub New()
			MyBase.New("AKTEEX01ST01")
			Me.PKEYColumn = New ModelColumn(Of string)("PKEY", CStr(Nothing))
			Me.PKEYColumn.IsPKey = True
			Me.USERDATZUIDBERColumn = New ModelColumn(Of string)("USERDATZUIDBER", CStr(Nothing))
			Me.USERDATAENIDBERColumn = New ModelColumn(Of string)("USERDATAENIDBER", CStr(Nothing))
			Me.REFPKEYColumn = New ModelColumn(Of string)("REFPKEY", CStr(Nothing))
			Me.REFPKEYMAINColumn = New ModelColumn(Of string)("REFPKEYMAIN", CStr(Nothing))
			Me.IDXColumn = New ModelColumn(Of integer)("IDX", 0)
			' Date.MinValue serves as the value for DATUM here, as 0 does for IDX and Nothing does
			' for the string columns.
			Me.DATUMColumn = New ModelColumn(Of Date)("DATUM", Date.MinValue)
			Me.NOTIZColumn = New ModelColumn(Of string)("NOTIZ", CStr(Nothing))
			' AddColumns and InitClass run only after all eight fields are assigned, keeping the
			' same order as the other tables.
			Me.AddColumns()
			Me.InitClass()
		End Sub
	End Class
End Class
End Namespace
