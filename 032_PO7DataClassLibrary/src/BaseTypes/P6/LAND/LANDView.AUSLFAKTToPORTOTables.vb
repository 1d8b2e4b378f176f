' Defines typed tables and rows for the AUSLFAKT, ERDTEIL and PORTO tables of the LAND view, plus
' string accessors on rows of the ADRSALGO table. The three tables share one schema: a string PKEY
' flagged as key, a string REFPKEY, an integer IDX and five string value columns. Each table
' creates its column objects as instance fields, registers them in a fixed order in AddColumns,
' and then calls InitClass from either constructor. NewRow builds a typed row bound to its table,
' and InitRow copies that row's RowIdentifier into the primary key column before the row is handed
' back. Each typed row property reads or writes through a column field of the table it casts
' _container to, so a row works only while that container is the matching table type.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.LAND

	Partial Public Class LANDView
		Inherits ObroFen.Data.Specialized.ModelView

		Partial Public Class ADRSALGOTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Partial Public Class ADRSALGORow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' Like every accessor in this file, the getter casts _container to the owning
				''' table type and passes that table's column object to the base Get. A container of
				''' another type makes DirectCast throw InvalidCastException, and a Nothing
				''' container fails when the column field is read.
				''' </summary>
				Public Property VALUE() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, ADRSALGOTable).VALUEColumn)
					End Get
					Set(value As String)
						' The setter goes through the same cast, so writes reach the same column
						' object the getter reads and the two always stay in step.
						Me.Set(Of String)(DirectCast(Me._container, ADRSALGOTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, ADRSALGOTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, ADRSALGOTable).VALUEFICColumn, value)
					End Set
				End Property

				''' <summary>
				''' The ADRSALGO accessors use the same names as the three tables below but resolve
				''' against ADRSALGOTable's own column fields, so they cannot be shared with those
				''' tables' rows.
				''' </summary>
				Public Property VALUEQMODE() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, ADRSALGOTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, ADRSALGOTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, ADRSALGOTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, ADRSALGOTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, ADRSALGOTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, ADRSALGOTable).VALUEDBColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUE1 and VALUE2 appear only on ADRSALGORow; none of the three tables below
				''' declares a matching column.
				''' </summary>
				Public Property VALUE1() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, ADRSALGOTable).VALUE1Column)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, ADRSALGOTable).VALUE1Column, value)
					End Set
				End Property

				Public Property VALUE2() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, ADRSALGOTable).VALUE2Column)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, ADRSALGOTable).VALUE2Column, value)
					End Set
				End Property

			End Class

		End Class

		''' <summary>
		''' Table named "AUSLFAKT". ERDTEILTable and PORTOTable below repeat its fields,
		''' constructors and overrides and differ only in the table name and row type, so a schema
		''' change has to be made in all three.
		''' </summary>
		Public Class AUSLFAKTTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' PKEY is the only column in this table flagged IsPKey.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", CType(Nothing, String)) With {
				.IsPKey = True
			}

			''' <summary>
			''' Starts as Nothing, like every string column here, so an unset REFPKEY reads back as
			''' Nothing rather than an empty string.
			''' </summary>
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", CType(Nothing, String))

			''' <summary>
			''' The only Integer column; it is created with 0 where the string columns are created
			''' with Nothing.
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", CType(Nothing, String))

			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", CType(Nothing, String))

			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", CType(Nothing, String))

			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", CType(Nothing, String))

			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", CType(Nothing, String))

			''' <summary>
			''' Parameterless and protected, so the only caller shown is Clone, which gets a table
			''' with no parent. VB runs the field initializers right after MyBase.New, so the column
			''' fields are already set when AddColumns runs.
			''' </summary>
			Protected Sub New()
				MyBase.New("AUSLFAKT")

				' Columns are registered before InitClass runs, so InitClass sees all eight of
				' them.
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' The public way to build the table: it is always attached to a LANDTable parent and
			''' gets the same columns as the parentless form.
			''' </summary>
			Public Sub New(parentTable As LANDTable)
				MyBase.New("AUSLFAKT", parentTable)

				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Hands InitClone a new parentless AUSLFAKTTable, so the clone starts with all eight
			''' columns already registered and InitClone does any copying beyond that.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return Me.InitClone(New AUSLFAKTTable)
			End Function

			''' <summary>
			''' The Add order sets the column order: PKEY first, then REFPKEY, IDX and the five
			''' value columns. Each field must be added exactly once, or the table and its typed
			''' rows disagree on the column set.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
				Me.Columns.Add(Me.IDXColumn)
				Me.Columns.Add(Me.VALUEColumn)
				Me.Columns.Add(Me.VALUEFICColumn)
				Me.Columns.Add(Me.VALUEQMODEColumn)
				Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(Me.VALUEDBColumn)
			End Sub

			''' <summary>
			''' Seeds the key of each new row with its own identifier. For example, a row whose
			''' RowIdentifier is "R1" comes back with "R1" in PrimaryKeyColumn, so no new row starts
			''' with a Nothing key.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Creates a typed row bound to this table and runs it through InitRow, so callers get
			''' an AUSLFAKTRow that already has its key, typed only as ModelRowBase.
			''' </summary>
			Public Overrides Function [NewRow]() As ModelRowBase
				Return InitRow(New AUSLFAKTRow(Me))
			End Function

			''' <summary>
			''' Must name the same class that NewRow builds, so code that goes by RowType and code
			''' that calls NewRow see one row type.
			''' </summary>
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(AUSLFAKTRow)
				End Get
			End Property

			''' <summary>
			''' Always reports SecondLevelTable, the same kind ERDTEILTable and PORTOTable report.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return enumTableKind.SecondLevelTable
				End Get
			End Property

			''' <summary>
			''' Typed view over one AUSLFAKT row. Its eight properties map one to one onto the
			''' table's eight column fields.
			''' </summary>
			Public Class AUSLFAKTRow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' The table passed here is the type each property casts _container to.
				''' </summary>
				Public Sub New(table As AUSLFAKTTable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' The setter can replace the key InitRow put in, so a caller that sets PKEY is
				''' responsible for keeping it distinct.
				''' </summary>
				Public Property PKEY() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, AUSLFAKTTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, AUSLFAKTTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, AUSLFAKTTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, AUSLFAKTTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Reads and writes through Get(Of Integer) and Set(Of Integer), matching the
				''' Integer type of IDXColumn. A mismatch between the property type and the column
				''' type is not caught by the compiler.
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return Me.Get(Of Integer)(DirectCast(Me._container, AUSLFAKTTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(DirectCast(Me._container, AUSLFAKTTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, AUSLFAKTTable).VALUEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, AUSLFAKTTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, AUSLFAKTTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, AUSLFAKTTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, AUSLFAKTTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, AUSLFAKTTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, AUSLFAKTTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, AUSLFAKTTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' Last of the eight properties. A new column needs a field, an AddColumns entry
				''' and a property like this one.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, AUSLFAKTTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, AUSLFAKTTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

		''' <summary>
		''' Table named "ERDTEIL", built exactly like AUSLFAKTTable with the same eight columns in
		''' the same order.
		''' </summary>
		Public Class ERDTEILTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Key column for ERDTEIL; InitRow fills the key with the row identifier.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", CType(Nothing, String)) With {
				.IsPKey = True
			}

			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", CType(Nothing, String))

			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", CType(Nothing, String))

			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", CType(Nothing, String))

			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", CType(Nothing, String))

			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", CType(Nothing, String))

			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", CType(Nothing, String))

			''' <summary>
			''' Parentless constructor used by Clone. The column fields are already initialized when
			''' AddColumns runs.
			''' </summary>
			Protected Sub New()
				MyBase.New("ERDTEIL")

				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Attaches the table to its LANDTable parent, then registers the columns before
			''' InitClass, as the parentless form does.
			''' </summary>
			Public Sub New(parentTable As LANDTable)
				MyBase.New("ERDTEIL", parentTable)

				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Clones from a fresh parentless ERDTEILTable, so the clone has the full column set
			''' before InitClone runs.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return Me.InitClone(New ERDTEILTable)
			End Function

			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
				Me.Columns.Add(Me.IDXColumn)
				Me.Columns.Add(Me.VALUEColumn)
				Me.Columns.Add(Me.VALUEFICColumn)
				Me.Columns.Add(Me.VALUEQMODEColumn)
				Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(Me.VALUEDBColumn)
			End Sub

			''' <summary>
			''' Same key seeding as AUSLFAKT: each new row's RowIdentifier becomes its key value.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Returns an ERDTEILRow whose key InitRow has already set.
			''' </summary>
			Public Overrides Function [NewRow]() As ModelRowBase
				Return InitRow(New ERDTEILRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(ERDTEILRow)
				End Get
			End Property

			''' <summary>
			''' Reports SecondLevelTable, like the other two tables here.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return enumTableKind.SecondLevelTable
				End Get
			End Property

			''' <summary>
			''' Typed row for ERDTEIL. Every property casts _container to ERDTEILTable, so this row
			''' fails if it is given another table type.
			''' </summary>
			Public Class ERDTEILRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As ERDTEILTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, ERDTEILTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, ERDTEILTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, ERDTEILTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, ERDTEILTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Integer access to IDX, which is created with 0.
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return Me.Get(Of Integer)(DirectCast(Me._container, ERDTEILTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(DirectCast(Me._container, ERDTEILTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, ERDTEILTable).VALUEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, ERDTEILTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, ERDTEILTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, ERDTEILTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, ERDTEILTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, ERDTEILTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, ERDTEILTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, ERDTEILTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, ERDTEILTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, ERDTEILTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

		''' <summary>
		''' Table named "PORTO", the third copy of the shared schema. Only the name and the PORTORow
		''' type set it apart from the other two.
		''' </summary>
		Public Class PORTOTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Key column for PORTO; InitRow puts each new row's identifier here.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY", CType(Nothing, String)) With {
				.IsPKey = True
			}

			Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY", CType(Nothing, String))

			Public ReadOnly IDXColumn As ModelColumn(Of Integer) = New ModelColumn(Of Integer)("IDX", 0)

			Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE", CType(Nothing, String))

			Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC", CType(Nothing, String))

			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE", CType(Nothing, String))

			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM", CType(Nothing, String))

			Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB", CType(Nothing, String))

			''' <summary>
			''' Parentless form used by Clone. Column fields exist before AddColumns runs because
			''' field initializers follow MyBase.New.
			''' </summary>
			Protected Sub New()
				MyBase.New("PORTO")

				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Attaches to a LANDTable parent. The AddColumns-then-InitClass order matches the
			''' other constructors.
			''' </summary>
			Public Sub New(parentTable As LANDTable)
				MyBase.New("PORTO", parentTable)

				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Clones from a new parentless PORTOTable, which already has all eight columns.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return Me.InitClone(New PORTOTable)
			End Function

			''' <summary>
			''' Same order as in the other two tables, so a column has the same position in all
			''' three.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
				Me.Columns.Add(Me.IDXColumn)
				Me.Columns.Add(Me.VALUEColumn)
				Me.Columns.Add(Me.VALUEFICColumn)
				Me.Columns.Add(Me.VALUEQMODEColumn)
				Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				Me.Columns.Add(Me.VALUEDBColumn)
			End Sub

			''' <summary>
			''' Copies the row identifier into the key column, so a PORTORow from NewRow never
			''' starts with a Nothing key.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Builds the PORTORow and seeds its key in one step. Rows made by calling the PORTORow
			''' constructor directly skip InitRow and keep a Nothing key.
			''' </summary>
			Public Overrides Function [NewRow]() As ModelRowBase
				Return InitRow(New PORTORow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(PORTORow)
				End Get
			End Property

			''' <summary>
			''' Reports SecondLevelTable, so PORTO is treated like AUSLFAKT and ERDTEIL wherever
			''' that kind is checked.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					Return enumTableKind.SecondLevelTable
				End Get
			End Property

			''' <summary>
			''' Typed row for PORTO. Each property casts _container to PORTOTable before it reads or
			''' writes a column.
			''' </summary>
			Public Class PORTORow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(table As PORTOTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, PORTOTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, PORTOTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, PORTOTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, PORTOTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' IDX is the only Integer property on this row; the rest are strings.
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return Me.Get(Of Integer)(DirectCast(Me._container, PORTOTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(DirectCast(Me._container, PORTOTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, PORTOTable).VALUEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, PORTOTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, PORTOTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, PORTOTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, PORTOTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, PORTOTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, PORTOTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, PORTOTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				''' <summary>
				''' Last column accessor for PORTO. It reads the VALUEDB column field that
				''' AddColumns registers last.
				''' </summary>
				Public Property VALUEDB() As String
					Get
						Return Me.Get(Of String)(DirectCast(Me._container, PORTOTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(DirectCast(Me._container, PORTOTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

		Partial Public Class USERDATAENIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

		End Class

	End Class

End Namespace
