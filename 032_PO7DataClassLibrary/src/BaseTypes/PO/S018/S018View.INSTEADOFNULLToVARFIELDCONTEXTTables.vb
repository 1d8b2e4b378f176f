' Defines the child table schemas INSTEADOFNULL, UNITID and VARFIELDCONTEXT nested in S018View,
' plus the column fields of VZDFIDTable. Each table builds its typed columns in a constructor,
' flags PKEY as key, registers the columns in a fixed order through AddColumns and only then calls
' InitClass. NewRow wraps a fresh typed row bound to the table and passes it through InitRow,
' which copies the row's RowIdentifier into the primary key column. Typed row properties read and
' write cells by casting _container back to the owning table and using its column fields. Clone
' starts from the parameterless protected constructor and hands that new instance to InitClone.
Imports PO7DataClassLibrary.BaseTypes.PO.S018
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Lib
Imports S = PO7DataClassLibrary.BaseTypes.PO.S018.S018View

Namespace BaseTypes.PO.S018
	Partial Public Class S018View
		Inherits ObroFen.Data.Specialized.ModelView

#Region "Table and column definitions..."
		''' <summary>
		''' Child table named "INSTEADOFNULL" with eight columns; UNITIDTable has the same columns,
		''' and they are also the first eight of VARFIELDCONTEXTTable.
		''' </summary>
		Public Class INSTEADOFNULLTable
			Inherits ObroFen.Data.Specialized.ModelTable
			''' <summary>
			''' Columns are public ReadOnly fields, so typed rows and callers address cells by
			''' column object; as ReadOnly they can only be assigned in this class's constructors,
			''' which both do before AddColumns reads them.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			''' <summary>
			''' IDX is the only column typed Integer; every other column of this table holds a
			''' String.
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
			''' <summary>
			''' Used by Clone to get an empty instance with no parent table; every column field must
			''' be assigned before AddColumns, which adds the fields exactly as they stand at that
			''' moment.
			''' </summary>
			Protected Sub New()
				MyBase.New("INSTEADOFNULL")

				'Primary key
				PKEYColumn = New ModelColumn(Of String)("PKEY")
				' PKEY is the only column flagged as key in this table.
				PKEYColumn.IsPKey = True

				'other columns
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Integer)("IDX")
				VALUEColumn = New ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
				' Registration happens only after all eight columns exist, and the order of the
				' Columns collection follows the call order inside AddColumns.
				AddColumns()

				' InitClass is called last, after the Columns collection has been filled.
				InitClass()
			End Sub
			''' <summary>
			''' Links the table to its S018Table parent through the base constructor under the same
			''' name "INSTEADOFNULL"; the column setup repeats the protected constructor line for
			''' line, so a column change must be made in both.
			''' </summary>
			Public Sub New(ByVal parentTable As S018Table)
				MyBase.New("INSTEADOFNULL", parentTable)

				'Primary key
				PKEYColumn = New ModelColumn(Of String)("PKEY")
				PKEYColumn.IsPKey = True

				'other columns
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Integer)("IDX")
				VALUEColumn = New ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
				AddColumns()

				InitClass()
			End Sub
			''' <summary>
			''' The copy gets its own new column objects from the protected constructor, and
			''' InitClone then works on that instance; no parent table is passed on this path.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New INSTEADOFNULLTable())
			End Function
			''' <summary>
			''' Adds PKEY first, then REFPKEY, IDX and the value columns; a new column needs both a
			''' field assignment in each constructor and a line here.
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
			''' Gives each row a key value taken from its RowIdentifier as soon as NewRow builds it,
			''' before the caller sets any other cell.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			''' <summary>
			''' Builds a row typed to this table and returns it only after InitRow has set its key.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New INSTEADOFNULLRow(Me))
			End Function
			''' <summary>
			''' Names the same row class that NewRow constructs, so the two must change together.
			''' </summary>
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(INSTEADOFNULLRow)
				End Get
			End Property
			''' <summary>
			''' INSTEADOFNULLTable, UNITIDTable and VARFIELDCONTEXTTable all report FicChild.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.FicChild
				End Get
			End Property

			''' <summary>
			''' Typed row in which each property is a thin wrapper over the base [Get] and [Set]
			''' using the owning table's column object.
			''' </summary>
			Public Class INSTEADOFNULLRow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' The table passed here becomes the container that every property later casts back
				''' to INSTEADOFNULLTable.
				''' </summary>
				Public Sub New(ByVal table As INSTEADOFNULLTable)
					MyBase.New(table)
				End Sub
				''' <summary>
				''' The DirectCast succeeds because the constructor accepts only an
				''' INSTEADOFNULLTable as container.
				''' </summary>
				Public Property PKEY() As String
					Get
						Return [Get](DirectCast(_container, INSTEADOFNULLTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, INSTEADOFNULLTable).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY() As String
					Get
						Return [Get](DirectCast(_container, INSTEADOFNULLTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, INSTEADOFNULLTable).REFPKEYColumn, value)
					End Set
				End Property
				''' <summary>
				''' Reads and writes through the Integer-typed IDX column, so the value stays an
				''' Integer without conversion from String.
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return [Get](DirectCast(_container, INSTEADOFNULLTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						[Set](DirectCast(_container, INSTEADOFNULLTable).IDXColumn, value)
					End Set
				End Property
				''' <summary>
				''' The getter has no parameter, so inside it the name value refers to nothing in
				''' particular, while in the setter value is the incoming String being written to
				''' the VALUE column.
				''' </summary>
				Public Property VALUE() As String
					Get
						Return [Get](DirectCast(_container, INSTEADOFNULLTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, INSTEADOFNULLTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return [Get](DirectCast(_container, INSTEADOFNULLTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, INSTEADOFNULLTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return [Get](DirectCast(_container, INSTEADOFNULLTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, INSTEADOFNULLTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return [Get](DirectCast(_container, INSTEADOFNULLTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, INSTEADOFNULLTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property VALUEDB() As String
					Get
						Return [Get](DirectCast(_container, INSTEADOFNULLTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, INSTEADOFNULLTable).VALUEDBColumn, value)
					End Set
				End Property
			End Class 'INSTEADOFNULLRow
		End Class 'INSTEADOFNULLTable
		''' <summary>
		''' Same eight columns, constructors, key handling and FicChild kind as INSTEADOFNULLTable;
		''' only the table name "UNITID" and the row type differ.
		''' </summary>
		Public Class UNITIDTable
			Inherits ObroFen.Data.Specialized.ModelTable
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
			Protected Sub New()
				' Passes the name "UNITID" with no parent table; Clone relies on this constructor.
				MyBase.New("UNITID")

				'Primary key
				PKEYColumn = New ModelColumn(Of String)("PKEY")
				PKEYColumn.IsPKey = True

				'other columns
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Integer)("IDX")
				VALUEColumn = New ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
				AddColumns()

				InitClass()
			End Sub
			Public Sub New(ByVal parentTable As S018Table)
				' The parent-linked constructor uses the same name "UNITID" and the same column
				' setup as the protected one.
				MyBase.New("UNITID", parentTable)

				'Primary key
				PKEYColumn = New ModelColumn(Of String)("PKEY")
				PKEYColumn.IsPKey = True

				'other columns
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Integer)("IDX")
				VALUEColumn = New ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
				AddColumns()

				InitClass()
			End Sub
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' Creates the clone as a UNITIDTable, so the copy keeps this table's schema and
				' row type.
				Return InitClone(New UNITIDTable())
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
			End Sub
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Same key rule as the other tables: the row identifier becomes the PKEY value of
				' each new row.
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			Public Overrides Function NewRow() As ModelRowBase
				' Binds the new UNITIDRow to this table before InitRow sets its key.
				Return InitRow(New UNITIDRow(Me))
			End Function
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(UNITIDRow)
				End Get
			End Property
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.FicChild
				End Get
			End Property

			''' <summary>
			''' The DirectCast calls below rely on the row having been built with a UNITIDTable
			''' container.
			''' </summary>
			Public Class UNITIDRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As UNITIDTable)
					MyBase.New(table)
				End Sub
				Public Property PKEY() As String
					Get
						Return [Get](DirectCast(_container, UNITIDTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, UNITIDTable).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY() As String
					Get
						Return [Get](DirectCast(_container, UNITIDTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, UNITIDTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX() As Integer
					Get
						Return [Get](DirectCast(_container, UNITIDTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						[Set](DirectCast(_container, UNITIDTable).IDXColumn, value)
					End Set
				End Property
				Public Property VALUE() As String
					Get
						Return [Get](DirectCast(_container, UNITIDTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, UNITIDTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return [Get](DirectCast(_container, UNITIDTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, UNITIDTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return [Get](DirectCast(_container, UNITIDTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, UNITIDTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return [Get](DirectCast(_container, UNITIDTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, UNITIDTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property VALUEDB() As String
					Get
						Return [Get](DirectCast(_container, UNITIDTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, UNITIDTable).VALUEDBColumn, value)
					End Set
				End Property
			End Class 'UNITIDRow
		End Class 'UNITIDTable
		''' <summary>
		''' Ten-column table: the same eight columns as INSTEADOFNULLTable plus VALUE1 and VALUE2,
		''' which AddColumns tags with ColFunction extended properties.
		''' </summary>
		Public Class VARFIELDCONTEXTTable
			Inherits ObroFen.Data.Specialized.ModelTable
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
			''' <summary>
			''' VALUE1 and VALUE2 are extra String columns; only these two receive extended
			''' properties in this file.
			''' </summary>
			Public ReadOnly VALUE1Column As ModelColumn(Of String)
			Public ReadOnly VALUE2Column As ModelColumn(Of String)
			Protected Sub New()
				' Passes "VARFIELDCONTEXT" with no parent table; Clone uses this path, and that
				' path also runs AddColumns and its tagging.
				MyBase.New("VARFIELDCONTEXT")

				'Primary key
				PKEYColumn = New ModelColumn(Of String)("PKEY")
				PKEYColumn.IsPKey = True

				'other columns
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Integer)("IDX")
				VALUEColumn = New ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
				' VALUE1 and VALUE2 are created here but tagged only later, inside AddColumns.
				VALUE1Column = New ModelColumn(Of String)("VALUE1")
				VALUE2Column = New ModelColumn(Of String)("VALUE2")
				AddColumns()

				InitClass()
			End Sub
			Public Sub New(ByVal parentTable As S018Table)
				' Parent-linked constructor with the same ten columns; as with the other tables,
				' both constructors must list the same columns.
				MyBase.New("VARFIELDCONTEXT", parentTable)

				'Primary key
				PKEYColumn = New ModelColumn(Of String)("PKEY")
				PKEYColumn.IsPKey = True

				'other columns
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Integer)("IDX")
				VALUEColumn = New ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
				VALUE1Column = New ModelColumn(Of String)("VALUE1")
				VALUE2Column = New ModelColumn(Of String)("VALUE2")
				AddColumns()

				InitClass()
			End Sub
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' The clone comes from the protected constructor, so its VALUE1 and VALUE2 columns
				' are tagged by that constructor's own AddColumns call.
				Return InitClone(New VARFIELDCONTEXTTable())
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
				' VALUE1 is added and then tagged before VALUE2 is added, so the column order is
				' the eight shared columns, VALUE1, VALUE2.
				Columns.Add(VALUE1Column)
				' Tags VALUE1 with ColFunction "GALBETO", marking it as the context column. The tag
				' is set right after the column is added, inside AddColumns, so every constructor
				' and every clone gets it.
				With VALUE1Column.ExtendedProperties
					.Item("ColFunction") = "GALBETO"
				End With
				Columns.Add(VALUE2Column)
				' VALUE2 gets ColFunction "QMODE" the same way; the tag is written on the column
				' object after Columns.Add, so a second call to AddColumns would run Columns.Add
				' again on the same objects.
				With VALUE2Column.ExtendedProperties
					.Item("ColFunction") = "QMODE"
				End With
			End Sub
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Same key rule as the other tables; VALUE1 and VALUE2 stay unset until the caller
				' writes them.
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			Public Overrides Function NewRow() As ModelRowBase
				' Builds a VARFIELDCONTEXTRow bound to this table, so its VALUE1 and VALUE2
				' properties reach the tagged columns.
				Return InitRow(New VARFIELDCONTEXTRow(Me))
			End Function
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(VARFIELDCONTEXTRow)
				End Get
			End Property
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.FicChild
				End Get
			End Property

			''' <summary>
			''' Row type for the ten-column table; it repeats the eight shared accessors and adds
			''' VALUE1 and VALUE2.
			''' </summary>
			Public Class VARFIELDCONTEXTRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As VARFIELDCONTEXTTable)
					MyBase.New(table)
				End Sub
				Public Property PKEY() As String
					Get
						Return [Get](DirectCast(_container, VARFIELDCONTEXTTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, VARFIELDCONTEXTTable).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY() As String
					Get
						Return [Get](DirectCast(_container, VARFIELDCONTEXTTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, VARFIELDCONTEXTTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX() As Integer
					Get
						Return [Get](DirectCast(_container, VARFIELDCONTEXTTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						[Set](DirectCast(_container, VARFIELDCONTEXTTable).IDXColumn, value)
					End Set
				End Property
				Public Property VALUE() As String
					Get
						Return [Get](DirectCast(_container, VARFIELDCONTEXTTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, VARFIELDCONTEXTTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return [Get](DirectCast(_container, VARFIELDCONTEXTTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, VARFIELDCONTEXTTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return [Get](DirectCast(_container, VARFIELDCONTEXTTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, VARFIELDCONTEXTTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return [Get](DirectCast(_container, VARFIELDCONTEXTTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, VARFIELDCONTEXTTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property VALUEDB() As String
					Get
						Return [Get](DirectCast(_container, VARFIELDCONTEXTTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, VARFIELDCONTEXTTable).VALUEDBColumn, value)
					End Set
				End Property
				''' <summary>
				''' Reads and writes the cell of the column tagged ColFunction "GALBETO".
				''' </summary>
				Public Property VALUE1() As String
					Get
						Return [Get](DirectCast(_container, VARFIELDCONTEXTTable).VALUE1Column)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, VARFIELDCONTEXTTable).VALUE1Column, value)
					End Set
				End Property
				''' <summary>
				''' Reads and writes the cell of the column tagged ColFunction "QMODE".
				''' </summary>
				Public Property VALUE2() As String
					Get
						Return [Get](DirectCast(_container, VARFIELDCONTEXTTable).VALUE2Column)
					End Get
					Set(ByVal value As String)
						[Set](DirectCast(_container, VARFIELDCONTEXTTable).VALUE2Column, value)
					End Set
				End Property
			End Class 'VARFIELDCONTEXTRow
		End Class 'VARFIELDCONTEXTTable
		Partial Public Class VZDFIDTable
			Inherits ObroFen.Data.Specialized.ModelTable
			''' <summary>
			''' Declares eleven ReadOnly columns, the ten of VARFIELDCONTEXTTable plus VALUE3; as
			''' ReadOnly fields they can be assigned only inside a constructor of this class, and
			''' this file gives the class no constructor.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
			''' <summary>
			''' VALUE1 and VALUE2 have the same names as VARFIELDCONTEXTTable's tagged columns, but
			''' no ColFunction tag is set on them here.
			''' </summary>
			Public ReadOnly VALUE1Column As ModelColumn(Of String)
			Public ReadOnly VALUE2Column As ModelColumn(Of String)
			''' <summary>
			''' VALUE3 is the one column that none of the other tables in this file declares.
			''' </summary>
			Public ReadOnly VALUE3Column As ModelColumn(Of String)
		End Class 'VZDFIDTable
#End Region

#Region "Declarations..."
#End Region

#Region "Methods..."
#End Region

	End Class
	'================================================================================
End Namespace
