' Defines the typed tables and rows for the view tables nested in AKTEView: STATUSAKT, STATUSSACH
' and STATUSTX, plus the factory and row members of VGARTGEBZAHLERTable. Each table constructor
' first creates its ModelColumn fields, then registers them through AddColumns, then calls
' InitClass. NewRow creates the matching row type and passes it through InitRow before returning
' it. Rows hold no column objects of their own. Every row property casts the row's container back
' to its own table class and reads or writes through that table's column field with Get(Of T) or
' Set(Of T). A row therefore works only while its container is the exact table type its properties
' cast to.
Imports System.ComponentModel

Imports PatConstants

Imports ObroFen
Imports ObroFen.Data.Generic

Imports PO7DataClassLibrary.BaseTypes.DB
Imports PO7DataClassLibrary.BaseTypes.PO.ANLAGE
Imports PO7DataClassLibrary.BaseTypes.PO.SACH
Imports PO7DataClassLibrary.BaseTypes.PO.PERSON
Imports PO7DataClassLibrary.BaseTypes.AUSWERTUNG

Imports StringHlp


Namespace BaseTypes.PO.AKTE
Partial Public Class AKTEView
	Inherits ObroFen.Data.Specialized.ModelView


	Partial Public Class VGARTGEBZAHLERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Creates a row bound to this table and sends it through InitRow, so callers get a
		''' VGARTGEBZAHLERRow behind the ModelRowBase return type.
		''' </summary>
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			Return Me.InitRow(New VGARTGEBZAHLERRow(Me))
		End Function

		''' <summary>
		''' Reports the same row class that NewRow creates, so code that inspects the type and code
		''' that creates rows agree.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(VGARTGEBZAHLERRow)
			End Get
		End Property

		''' <summary>
		''' Each of the four tables in this file reports VIEW here.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return enumTableKind.VIEW
			End Get
		End Property


		''' <summary>
		''' Typed wrapper over one row of VGARTGEBZAHLERTable. Each property casts _container to
		''' VGARTGEBZAHLERTable to reach the column field, so the cast throws InvalidCastException
		''' if the row sits in any other kind of container.
		''' </summary>
		Public Class VGARTGEBZAHLERRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' The table passed here is the one the properties expect to get back when they cast
			''' _container.
			''' </summary>
			Public Sub New(table As VGARTGEBZAHLERTable)
				MyBase.New(table)
			End Sub

			Public Property [PKEY] As String
				Get
					' The column is looked up on every access through the table field rather than
					' cached in the row, so the row always uses the table's current column
					' instance.
					Return Me.Get(Of String)(CType(_container, VGARTGEBZAHLERTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, VGARTGEBZAHLERTable).PKEYColumn, value)
				End Set
			End Property

			Public Property [REFPKEY] As String
				Get
					Return Me.Get(Of String)(CType(_container, VGARTGEBZAHLERTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, VGARTGEBZAHLERTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' IDX is the only Integer property. Because it goes through Get(Of Integer), reading
			''' it always yields an Integer value, never Nothing.
			''' </summary>
			Public Property [IDX] As Integer
				Get
					Return Me.Get(Of Integer)(CType(_container, VGARTGEBZAHLERTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.Set(Of Integer)(CType(Me._container, VGARTGEBZAHLERTable).IDXColumn, value)
				End Set
			End Property

			Public Property [VALUE] As String
				Get
					Return Me.Get(Of String)(CType(_container, VGARTGEBZAHLERTable).VALUEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, VGARTGEBZAHLERTable).VALUEColumn, value)
				End Set
			End Property

			Public Property [VALUEFIC] As String
				Get
					Return Me.Get(Of String)(CType(_container, VGARTGEBZAHLERTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, VGARTGEBZAHLERTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property [VALUEQMODE] As String
				Get
					Return Me.Get(Of String)(CType(_container, VGARTGEBZAHLERTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, VGARTGEBZAHLERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property [VALUEINFOCONDPARAM] As String
				Get
					Return Me.Get(Of String)(CType(_container, VGARTGEBZAHLERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, VGARTGEBZAHLERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property [VALUEDB] As String
				Get
					Return Me.Get(Of String)(CType(_container, VGARTGEBZAHLERTable).VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, VGARTGEBZAHLERTable).VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUE1 is the one property this row has beyond the eight it shares with STATUSAKTRow
			''' and STATUSSACHRow.
			''' </summary>
			Public Property [VALUE1] As String
				Get
					Return Me.Get(Of String)(CType(_container, VGARTGEBZAHLERTable).VALUE1Column)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, VGARTGEBZAHLERTable).VALUE1Column, value)
				End Set
			End Property

		End Class

	End Class


	''' <summary>
	''' Table named STATUSAKT with eight columns: a string key, a string reference key, an Integer
	''' IDX and five string value columns. It can be built either under an AKTETable parent or
	''' standalone for cloning.
	''' </summary>
	Public Class STATUSAKTTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' The columns are ReadOnly fields, so they can be assigned only in the constructors. Rows
		''' find their columns through these fields, which is why the same instances must also be
		''' the ones added to Columns.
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
		''' The parameterless constructor is used only by Clone in this class. It creates the table
		''' under the name STATUSAKT without passing a parent.
		''' </summary>
		Protected Sub New()
			MyBase.New("STATUSAKT")
			' PKEY is the only column flagged IsPKey. IDX is the only column given 0 as its second
			' argument; every string column gets Nothing.
			Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			' AddColumns must run after every field is assigned, because it adds the field values.
			' If it ran earlier, Columns.Add would receive Nothing. InitClass runs last, once the
			' columns are registered.
			Me.AddColumns()
			Me.InitClass()
		End Sub

		''' <summary>
		''' Normal constructor. It repeats the column setup of the parameterless one but passes the
		''' owning AKTETable to the base. Any column added to the table must be created in both
		''' constructors and added in AddColumns.
		''' </summary>
		Public Sub New(parentTable As AKTETable)
			MyBase.New("STATUSAKT", parentTable)
			Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			Me.AddColumns()
			Me.InitClass()
		End Sub

		''' <summary>
		''' The new instance comes from the parameterless constructor, so it starts without the
		''' AKTETable parent. It is then handed to InitClone, whose result is returned as the clone.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return Me.InitClone(New STATUSAKTTable())
		End Function

		''' <summary>
		''' Adds the columns in declaration order, which fixes their positions in Columns, with PKEY
		''' first and VALUEDB last.
		''' </summary>
		Protected Sub AddColumns()
			Columns.Add(Me.PKEYColumn)
			Columns.Add(Me.REFPKEYColumn)
			Columns.Add(Me.IDXColumn)
			Columns.Add(Me.VALUEColumn)
			Columns.Add(Me.VALUEFICColumn)
			Columns.Add(Me.VALUEQMODEColumn)
			Columns.Add(Me.VALUEINFOCONDPARAMColumn)
			Columns.Add(Me.VALUEDBColumn)
		End Sub

		''' <summary>
		''' Gives every new row a key before it is returned. The row's RowIdentifier is written into
		''' PrimaryKeyColumn, so a row whose RowIdentifier is r starts with r in that column and
		''' needs no key from the caller.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' NewRow is the path that runs InitRow. A STATUSAKTRow built directly with New skips the
		''' key assignment.
		''' </summary>
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			Return Me.InitRow(New STATUSAKTRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(STATUSAKTRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return enumTableKind.VIEW
			End Get
		End Property


		''' <summary>
		''' Typed wrapper over one STATUSAKT row. Every property casts _container to STATUSAKTTable,
		''' so a row placed in a different table type fails on first property access.
		''' </summary>
		Public Class STATUSAKTRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As STATUSAKTTable)
				MyBase.New(table)
			End Sub

			''' <summary>
			''' Writing PKEY replaces the RowIdentifier value that InitRow stored when the row was
			''' created.
			''' </summary>
			Public Property [PKEY] As String
				Get
					Return Me.Get(Of String)(CType(_container, STATUSAKTTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, STATUSAKTTable).PKEYColumn, value)
				End Set
			End Property

			Public Property [REFPKEY] As String
				Get
					Return Me.Get(Of String)(CType(_container, STATUSAKTTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, STATUSAKTTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' IDX is read as an Integer, so it always returns a number and never Nothing.
			''' </summary>
			Public Property [IDX] As Integer
				Get
					Return Me.Get(Of Integer)(CType(_container, STATUSAKTTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.Set(Of Integer)(CType(Me._container, STATUSAKTTable).IDXColumn, value)
				End Set
			End Property

			Public Property [VALUE] As String
				Get
					Return Me.Get(Of String)(CType(_container, STATUSAKTTable).VALUEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, STATUSAKTTable).VALUEColumn, value)
				End Set
			End Property

			Public Property [VALUEFIC] As String
				Get
					Return Me.Get(Of String)(CType(_container, STATUSAKTTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, STATUSAKTTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property [VALUEQMODE] As String
				Get
					Return Me.Get(Of String)(CType(_container, STATUSAKTTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, STATUSAKTTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property [VALUEINFOCONDPARAM] As String
				Get
					Return Me.Get(Of String)(CType(_container, STATUSAKTTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, STATUSAKTTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property [VALUEDB] As String
				Get
					Return Me.Get(Of String)(CType(_container, STATUSAKTTable).VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, STATUSAKTTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class


	''' <summary>
	''' Same column set, constructors and row factory as STATUSAKTTable, but under the table name
	''' STATUSSACH. The row classes are not interchangeable, because each row casts its container to
	''' its own table class.
	''' </summary>
	Public Class STATUSSACHTable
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
		''' Parameterless constructor reached through Clone; it creates the table without a parent.
		''' </summary>
		Protected Sub New()
			MyBase.New("STATUSSACH")
			Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			' Same ordering rule as the other tables: the fields are filled, then added, then
			' InitClass runs.
			Me.AddColumns()
			Me.InitClass()
		End Sub

		''' <summary>
		''' Takes an AKTETable parent, like the STATUSAKT and STATUSTX constructors, so all three
		''' tables in this file hang under the same parent type.
		''' </summary>
		Public Sub New(parentTable As AKTETable)
			MyBase.New("STATUSSACH", parentTable)
			Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			Me.AddColumns()
			Me.InitClass()
		End Sub

		''' <summary>
		''' The clone is built parentless and then passed to InitClone.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return Me.InitClone(New STATUSSACHTable())
		End Function

		Protected Sub AddColumns()
			Columns.Add(Me.PKEYColumn)
			Columns.Add(Me.REFPKEYColumn)
			Columns.Add(Me.IDXColumn)
			Columns.Add(Me.VALUEColumn)
			Columns.Add(Me.VALUEFICColumn)
			Columns.Add(Me.VALUEQMODEColumn)
			Columns.Add(Me.VALUEINFOCONDPARAMColumn)
			Columns.Add(Me.VALUEDBColumn)
		End Sub

		''' <summary>
		''' Copies the row's RowIdentifier into the primary key column, so each row created through
		''' NewRow starts with a key.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			Return Me.InitRow(New STATUSSACHRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(STATUSSACHRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return enumTableKind.VIEW
			End Get
		End Property


		''' <summary>
		''' Typed wrapper over one STATUSSACH row. Its properties depend on _container being a
		''' STATUSSACHTable.
		''' </summary>
		Public Class STATUSSACHRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As STATUSSACHTable)
				MyBase.New(table)
			End Sub

			Public Property [PKEY] As String
				Get
					Return Me.Get(Of String)(CType(_container, STATUSSACHTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, STATUSSACHTable).PKEYColumn, value)
				End Set
			End Property

			Public Property [REFPKEY] As String
				Get
					Return Me.Get(Of String)(CType(_container, STATUSSACHTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, STATUSSACHTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' Integer-typed like IDX in the other tables, so reading it yields a number and never
			''' Nothing.
			''' </summary>
			Public Property [IDX] As Integer
				Get
					Return Me.Get(Of Integer)(CType(_container, STATUSSACHTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.Set(Of Integer)(CType(Me._container, STATUSSACHTable).IDXColumn, value)
				End Set
			End Property

			Public Property [VALUE] As String
				Get
					Return Me.Get(Of String)(CType(_container, STATUSSACHTable).VALUEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, STATUSSACHTable).VALUEColumn, value)
				End Set
			End Property

			Public Property [VALUEFIC] As String
				Get
					Return Me.Get(Of String)(CType(_container, STATUSSACHTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, STATUSSACHTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property [VALUEQMODE] As String
				Get
					Return Me.Get(Of String)(CType(_container, STATUSSACHTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, STATUSSACHTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property [VALUEINFOCONDPARAM] As String
				Get
					Return Me.Get(Of String)(CType(_container, STATUSSACHTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, STATUSSACHTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property [VALUEDB] As String
				Get
					Return Me.Get(Of String)(CType(_container, STATUSSACHTable).VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, STATUSSACHTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class


	Partial Public Class STATUSTXTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' The first eight columns match STATUSAKT and STATUSSACH. STATUSTX adds VALUE1 and VALUE2,
		''' for ten columns in total.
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
		''' VALUE1 and VALUE2 are plain string columns. Their only difference from the others is the
		''' ColFunction tag they receive in AddColumns.
		''' </summary>
		Public ReadOnly VALUE1Column As ModelColumn(Of String)
		Public ReadOnly VALUE2Column As ModelColumn(Of String)

		''' <summary>
		''' Parameterless constructor used by Clone. It must set up the same ten fields as the
		''' parent constructor, or the clone would lack columns.
		''' </summary>
		Protected Sub New()
			MyBase.New("STATUSTX")
			Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
			Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
			' AddColumns reads all ten fields, including VALUE1 and VALUE2, so it must come after
			' their assignment.
			Me.AddColumns()
			Me.InitClass()
		End Sub

		''' <summary>
		''' Main constructor, taking the owning AKTETable. Its column setup duplicates the
		''' parameterless one field for field.
		''' </summary>
		Public Sub New(parentTable As AKTETable)
			MyBase.New("STATUSTX", parentTable)
			Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
			Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
			Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
			Me.VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
			Me.VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)
			Me.AddColumns()
			Me.InitClass()
		End Sub

		''' <summary>
		''' The clone is built from the parameterless constructor, so it also gets the ColFunction
		''' tags that AddColumns sets, before InitClone is applied.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return Me.InitClone(New STATUSTXTable())
		End Function

		''' <summary>
		''' Adds ten columns in declaration order, so VALUE1 and VALUE2 take the last two positions.
		''' </summary>
		Protected Sub AddColumns()
			Columns.Add(Me.PKEYColumn)
			Columns.Add(Me.REFPKEYColumn)
			Columns.Add(Me.IDXColumn)
			Columns.Add(Me.VALUEColumn)
			Columns.Add(Me.VALUEFICColumn)
			Columns.Add(Me.VALUEQMODEColumn)
			Columns.Add(Me.VALUEINFOCONDPARAMColumn)
			Columns.Add(Me.VALUEDBColumn)
			Columns.Add(Me.VALUE1Column)
			' Each tag is written into the column's ExtendedProperties under the key ColFunction
			' right after the column is added: WITHDATE on VALUE1 and WITHTEXT on VALUE2. No other
			' column in this file carries a ColFunction entry.
			Me.VALUE1Column.ExtendedProperties("ColFunction") = "WITHDATE"
			Columns.Add(Me.VALUE2Column)
			Me.VALUE2Column.ExtendedProperties("ColFunction") = "WITHTEXT"
		End Sub

		''' <summary>
		''' Same key rule as the other tables: the row's RowIdentifier becomes its primary key value
		''' at creation.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' Returns a STATUSTXRow that has already passed through InitRow.
		''' </summary>
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			Return Me.InitRow(New STATUSTXRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(STATUSTXRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return enumTableKind.VIEW
			End Get
		End Property


		Partial Public Class STATUSTXRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' Typed rows for STATUSTX are bound to this table. Their properties cast _container to
			''' STATUSTXTable.
			''' </summary>
			Public Sub New(table As STATUSTXTable)
				MyBase.New(table)
			End Sub

			''' <summary>
			''' Reads and writes go through the table's PKEYColumn field, the column flagged IsPKey,
			''' so setting this property changes the key that InitRow assigned.
			''' </summary>
			Public Property [PKEY] As String
				Get
					Return Me.Get(Of String)(CType(_container, STATUSTXTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, STATUSTXTable).PKEYColumn, value)
				End Set
			End Property

			Public Property [REFPKEY] As String
				Get
					Return Me.Get(Of String)(CType(_container, STATUSTXTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, STATUSTXTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' Integer property; reading it yields a number, never Nothing.
			''' </summary>
			Public Property [IDX] As Integer
				Get
					Return Me.Get(Of Integer)(CType(_container, STATUSTXTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.Set(Of Integer)(CType(Me._container, STATUSTXTable).IDXColumn, value)
				End Set
			End Property

			Public Property [VALUE] As String
				Get
					Return Me.Get(Of String)(CType(_container, STATUSTXTable).VALUEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, STATUSTXTable).VALUEColumn, value)
				End Set
			End Property

			Public Property [VALUEFIC] As String
				Get
					Return Me.Get(Of String)(CType(_container, STATUSTXTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, STATUSTXTable).VALUEFICColumn, value)
				End Set
			End Property

			''' <summary>
			''' Values not exposed as properties on this row are still reachable through the table's
			''' column fields.
			''' </summary>
			Public Property [VALUEQMODE] As String
				Get
					Return Me.Get(Of String)(CType(_container, STATUSTXTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, STATUSTXTable).VALUEQMODEColumn, value)
				End Set
			End Property

		End Class

	End Class

End Class
End Namespace
