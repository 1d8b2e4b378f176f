' Defines the nested tables SPRSL, SRECNR, STANDORT and STATUS inside RGKOView, together with
' their typed rows. Each table exposes the same eight columns: string PKEY and REFPKEY, Integer
' IDX, and the string columns VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. In
' SRECNR, STANDORT and STATUS, a constructor first creates the column objects, then registers them
' through AddColumns, and only then calls InitClass. In every table, NewRow creates a typed row
' and passes it through InitRow, which seeds the primary key from the row's RowIdentifier. Each
' row property casts the row's container back to its owning table and hands that table's column
' object to the base Get or Set.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.RGKO
	Partial Public Class RGKOView
		Inherits ObroFen.Data.Specialized.ModelView

		Partial Public Class SPRSLTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Holt alle Columns und fügt sie der Tabelle hinzu
			''' </summary>
			Protected Sub AddColumns()
				' The order of these Add calls fixes the column order in Columns. It matches the
				' order used by AddColumns in the three sibling tables, so keep all four lists in
				' step if the schemas are meant to stay alike.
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
			''' Writes the row's RowIdentifier into the table's PrimaryKeyColumn, so a row created
			''' through NewRow starts with a key value instead of the column default. Returning the
			''' same row object lets NewRow return the call's result directly.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Builds an SPRSLRow bound to this table and passes it through InitRow. A row created
			''' with New SPRSLRow directly does not get its key seeded this way.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New SPRSLRow(Me))
			End Function

			''' <summary>
			''' Reports SPRSLRow as the row type, which matches the type NewRow constructs.
			''' </summary>
			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(SPRSLRow)
				End Get
			End Property

			''' <summary>
			''' All four tables here report enumTableKind.DataTable.
			''' </summary>
			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.DataTable
				End Get
			End Property

			''' <summary>
			''' Each property is a thin wrapper: it casts _container to SPRSLTable and passes the
			''' matching column object to the base Get or Set. If the container were any other type,
			''' the CType cast would throw InvalidCastException.
			''' </summary>
			Public Class SPRSLRow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' Erstellt eine neue Row
				''' </summary>
				Public Sub New(ByVal table As SPRSLTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return [Get](CType(_container, SPRSLTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, SPRSLTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](CType(_container, SPRSLTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, SPRSLTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Get returns the stored value, which is converted to Integer when it is returned
				''' through this property.
				''' </summary>
				Public Property IDX As Integer
					Get
						Return [Get](CType(_container, SPRSLTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						[Set](CType(_container, SPRSLTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return [Get](CType(_container, SPRSLTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, SPRSLTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](CType(_container, SPRSLTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, SPRSLTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](CType(_container, SPRSLTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, SPRSLTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](CType(_container, SPRSLTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, SPRSLTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return [Get](CType(_container, SPRSLTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, SPRSLTable).VALUEDBColumn, value)
					End Set
				End Property
			End Class

		End Class


		''' <summary>
		''' Holds the SRECNR rows for an RGKOTable, using the same column set as SPRSLTable.
		''' </summary>
		Public Class SRECNRTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' The column objects are ReadOnly fields, so they can be assigned only inside a
			''' constructor. That is why both constructors below repeat the same eight assignments.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			''' <summary>
			''' IDX is the only Integer column; its default is 0, while every string column defaults
			''' to Nothing.
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

			''' <summary>
			''' Prototyp-Konstruktor
			''' </summary>
			Protected Sub New()
				' This prototype constructor takes no parent table; Clone uses it. The string
				' passed to the base, "SRECNR", is the same name the parented constructor uses.
				MyBase.New("SRECNR")
				' IsPKey = True marks PKEY as the key column. No other column in this table sets
				' that flag.
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				' AddColumns must run after all eight fields are assigned, otherwise Columns.Add
				' would receive Nothing. InitClass runs last, once Columns is complete.
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Erzeugt eine neue Instanz und ordnet sie parentTable unter
			''' </summary>
			Public Sub New(ByVal parentTable As RGKOTable)
				' Attaches the new table under the given RGKOTable through the base constructor.
				' Apart from that, it builds exactly the same columns as the prototype
				' constructor.
				MyBase.New("SRECNR", parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Creates a parentless instance through the protected constructor and hands it to
			''' InitClone. The copy therefore owns newly created column objects rather than sharing
			''' this table's fields.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New SRECNRTable())
			End Function

			''' <summary>
			''' Holt alle Columns und fügt sie der Tabelle hinzu
			''' </summary>
			Protected Sub AddColumns()
				' The registration order here is PKEY, REFPKEY, IDX, then the five VALUE columns,
				' the same order as the field declarations.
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
			''' Seeds the key column from RowIdentifier, so every row coming from NewRow has a key
			''' before a caller sets PKEY. Setting PKEY afterwards overwrites that seed.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Creates an SRECNRRow bound to this table, so the row property casts to SRECNRTable
			''' succeed.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New SRECNRRow(Me))
			End Function

			''' <summary>
			''' Matches the concrete type returned by NewRow.
			''' </summary>
			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(SRECNRRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.DataTable
				End Get
			End Property

			''' <summary>
			''' Typed access to one SRECNR row. Every property resolves its column through the
			''' container cast to SRECNRTable, so the row must have been built with an SRECNRTable.
			''' </summary>
			Public Class SRECNRRow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' Erstellt eine neue Row
				''' </summary>
				Public Sub New(ByVal table As SRECNRTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return [Get](CType(_container, SRECNRTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, SRECNRTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](CType(_container, SRECNRTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, SRECNRTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' The column behind this property is created with default 0, so a fresh row reads
				''' 0 here until IDX is set.
				''' </summary>
				Public Property IDX As Integer
					Get
						Return [Get](CType(_container, SRECNRTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						[Set](CType(_container, SRECNRTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return [Get](CType(_container, SRECNRTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, SRECNRTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](CType(_container, SRECNRTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, SRECNRTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](CType(_container, SRECNRTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, SRECNRTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](CType(_container, SRECNRTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, SRECNRTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return [Get](CType(_container, SRECNRTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, SRECNRTable).VALUEDBColumn, value)
					End Set
				End Property
			End Class

		End Class


		''' <summary>
		''' Uses the same schema and construction sequence as SRECNRTable, under the table name
		''' STANDORT. Any change to the column list has to be made in the field declarations, both
		''' constructors and AddColumns together.
		''' </summary>
		Public Class STANDORTTable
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
			''' Prototyp-Konstruktor
			''' </summary>
			Protected Sub New()
				' This is the parentless prototype that Clone uses. It builds the columns in the
				' same order as the parented constructor.
				MyBase.New("STANDORT")
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				' The columns are registered before InitClass, for the same reason as in
				' SRECNRTable.
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Erzeugt eine neue Instanz und ordnet sie parentTable unter
			''' </summary>
			Public Sub New(ByVal parentTable As RGKOTable)
				' Places the table under the given RGKOTable. Its column setup is identical to the
				' prototype constructor.
				MyBase.New("STANDORT", parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Builds a new parentless STANDORTTable and lets InitClone fill it from this instance.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New STANDORTTable())
			End Function

			''' <summary>
			''' Holt alle Columns und fügt sie der Tabelle hinzu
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
			''' Seeds the primary key of a new STANDORTRow with its RowIdentifier before the row is
			''' handed out.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Always pairs the new row with this table, which the STANDORTRow accessors depend on
			''' for their cast.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New STANDORTRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(STANDORTRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.DataTable
				End Get
			End Property

			''' <summary>
			''' Each property reads or writes through the STANDORTTable column object of the same
			''' name. A container of another table type would make the cast throw.
			''' </summary>
			Public Class STANDORTRow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' Erstellt eine neue Row
				''' </summary>
				Public Sub New(ByVal table As STANDORTTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return [Get](CType(_container, STANDORTTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, STANDORTTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](CType(_container, STANDORTTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, STANDORTTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Reads through the Integer column, whose default is 0.
				''' </summary>
				Public Property IDX As Integer
					Get
						Return [Get](CType(_container, STANDORTTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						[Set](CType(_container, STANDORTTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return [Get](CType(_container, STANDORTTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, STANDORTTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](CType(_container, STANDORTTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, STANDORTTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](CType(_container, STANDORTTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, STANDORTTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](CType(_container, STANDORTTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, STANDORTTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return [Get](CType(_container, STANDORTTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, STANDORTTable).VALUEDBColumn, value)
					End Set
				End Property
			End Class

		End Class


		''' <summary>
		''' Holds the STATUS rows for an RGKOTable. Its columns, defaults and row factory are the
		''' same as those of SRECNRTable and STANDORTTable.
		''' </summary>
		Public Class STATUSTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			''' <summary>
			''' VALUEDB is the last of the eight column fields and is also the last one registered
			''' in AddColumns.
			''' </summary>
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

			''' <summary>
			''' Prototyp-Konstruktor
			''' </summary>
			Protected Sub New()
				' This prototype constructor has no parent and is used by Clone. The columns have
				' to be assigned before AddColumns runs, and InitClass is called only after that.
				MyBase.New("STATUS")
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Erzeugt eine neue Instanz und ordnet sie parentTable unter
			''' </summary>
			Public Sub New(ByVal parentTable As RGKOTable)
				' Creates the table as a child of parentTable under the name "STATUS", then
				' repeats the column setup because the ReadOnly fields must be assigned in each
				' constructor.
				MyBase.New("STATUS", parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Clone goes through the protected constructor, so the returned table has its own
			''' column objects and no parent passed at construction.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New STATUSTable())
			End Function

			''' <summary>
			''' Holt alle Columns und fügt sie der Tabelle hinzu
			''' </summary>
			Protected Sub AddColumns()
				' The registration order is the same as in the other three tables.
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
			''' Copies RowIdentifier into the primary key column of a new STATUSRow, so no row
			''' leaves NewRow with an empty key.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Builds the row against this table and then seeds its key through InitRow.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New STATUSRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(STATUSRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.DataTable
				End Get
			End Property

			''' <summary>
			''' Typed accessors for one STATUS row. Each casts _container to STATUSTable and
			''' delegates to the base Get and Set with that table's column object.
			''' </summary>
			Public Class STATUSRow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' Erstellt eine neue Row
				''' </summary>
				Public Sub New(ByVal table As STATUSTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return [Get](CType(_container, STATUSTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, STATUSTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](CType(_container, STATUSTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, STATUSTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' IDX is the only Integer-typed property; the other seven are strings that default
				''' to Nothing.
				''' </summary>
				Public Property IDX As Integer
					Get
						Return [Get](CType(_container, STATUSTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						[Set](CType(_container, STATUSTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return [Get](CType(_container, STATUSTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, STATUSTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return [Get](CType(_container, STATUSTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, STATUSTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return [Get](CType(_container, STATUSTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, STATUSTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return [Get](CType(_container, STATUSTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, STATUSTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' Reads the VALUEDB column, which defaults to Nothing like the other string
				''' columns.
				''' </summary>
				Public Property VALUEDB As String
					Get
						Return [Get](CType(_container, STATUSTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, STATUSTable).VALUEDBColumn, value)
					End Set
				End Property
			End Class

		End Class

		Partial Public Class TAXKYTable
			Inherits ObroFen.Data.Specialized.ModelTable

		End Class

	End Class

End Namespace
