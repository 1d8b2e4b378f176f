' Builds the column layouts and typed row wrappers for several tables nested in XDOCView. Each
' table class creates its ModelColumn objects in a constructor, registers them in Columns through
' AddColumns, and then calls InitClass. Its nested row class reads and writes values by looking up
' those same column instances on its owning table. NewRow creates a row bound to the table and
' passes it through InitRow, which fills PrimaryKeyColumn with the row's RowIdentifier. Clone
' builds an empty table through the parameterless protected constructor and hands it to InitClone.
' The USERDATZUIDBER and USERDATAENIDBER layouts have the same thirteen columns, and STATE and LAN
' build eight.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.XDOC
	Partial Public Class XDOCView
		Inherits ObroFen.Data.Specialized.ModelView
#Region "Tables"

		Partial Public Class USERDATZUIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable


			''' <summary>
			''' These ReadOnly fields are the exact column instances that AddColumns registers and
			''' that every row property resolves, so a row value and the table's column list always
			''' refer to the same object. Being ReadOnly, they can only be assigned inside a
			''' constructor of this class.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			''' <summary>
			''' IDX is the only Integer column in this layout; every other column holds a String.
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
			''' Adds the columns in a fixed order, which sets their order in Columns. It must run
			''' after every field is assigned: a field that is not yet assigned is still Nothing,
			''' and Nothing would be added in its place.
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
			End Sub


			''' <summary>
			''' Writes the row's RowIdentifier into PrimaryKeyColumn, so a row returned by NewRow
			''' already has a key before any caller sets a value. The same row instance is returned,
			''' not a copy.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function


			''' <summary>
			''' Binds the new row to this table by passing Me, which is the object each row property
			''' later casts back to USERDATZUIDBERTable. InitRow then fills in its key.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New USERDATZUIDBERRow(Me))
			End Function


			''' <summary>
			''' Reports the same row class that NewRow creates, so code that works from RowType sees
			''' the concrete type of the rows.
			''' </summary>
			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(USERDATZUIDBERRow)
				End Get
			End Property


			''' <summary>
			''' Every table class in this file that defines TableKind returns enumTableKind.DATAC.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.DATAC
				End Get
			End Property

			''' <summary>
			''' Typed view of one row. It stores no values of its own; each property goes through
			''' the base [Get] and [Set] with a column taken from the owning table.
			''' </summary>
			Public Class USERDATZUIDBERRow
				Inherits ObroFen.Data.ModelRow


				''' <summary>
				''' The table passed here becomes _container, so it must be a USERDATZUIDBERTable
				''' for the property casts below to succeed.
				''' </summary>
				Public Sub New(table As USERDATZUIDBERTable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' Each getter and setter casts _container to the owning table type and picks the
				''' matching column field. For example, setting row.PKEY = "k" resolves
				''' CType(_container, USERDATZUIDBERTable).PKEYColumn and calls [Set] with that
				''' column and "k". If _container is some other type, the CType throws
				''' InvalidCastException.
				''' </summary>
				Public Property PKEY() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).PKEYColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
					End Set
				End Property


				Public Property REFPKEY() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
					End Set
				End Property


				''' <summary>
				''' Typed as Integer to match IDXColumn, which is a ModelColumn(Of Integer).
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						[Set](CType(_container, USERDATZUIDBERTable).IDXColumn, value)
					End Set
				End Property


				Public Property ID() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDColumn, value)
					End Set
				End Property


				Public Property IDFIC() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDFICColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
					End Set
				End Property


				Public Property IDQMODE() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
					End Set
				End Property


				Public Property IDINFOCONDPARAM() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property


				Public Property IDDB() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).IDDBColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
					End Set
				End Property


				''' <summary>
				''' Inside the setter, the parameter named value and the property VALUE differ only
				''' in case. VB is not case-sensitive, so the bare name value here means the
				''' parameter.
				''' </summary>
				Public Property VALUE() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
					End Set
				End Property


				Public Property VALUEFIC() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
					End Set
				End Property


				Public Property VALUEQMODE() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property


				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property


				Public Property VALUEDB() As String
					Get
						Return [Get](CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
					End Set
				End Property
			End Class
		End Class

		''' <summary>
		''' Has the same thirteen columns, in the same order, as USERDATZUIDBERTable, but it is its
		''' own class with its own column instances.
		''' </summary>
		Public Class USERDATAENIDBERTable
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

			''' <summary>
			''' This constructor takes no parent table. Clone uses it, and being Protected it can
			''' only be called from within this class or derived classes.
			''' </summary>
			Protected Sub New()
				MyBase.New("USERDATAENIDBER")

				' PKEY is the only column flagged with IsPKey, set through the object initializer
				' right after the column is built. Each string column is built with Nothing as its
				' second argument.
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				' IDX is built with 0 where the string columns pass Nothing.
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

				' Columns are assigned first, then registered, then InitClass runs. InitClass
				' therefore sees a Columns collection that already holds all thirteen columns.
				AddColumns()
				InitClass()
			End Sub
			''' <summary>
			''' Same column setup as the protected constructor. The only difference is that the base
			''' receives parentTable, an XDOCTable, along with the table name.
			''' </summary>
			Public Sub New(parentTable As XDOCTable)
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
			End Sub


			''' <summary>
			''' Builds an empty, parentless instance of the same type through the protected
			''' constructor. InitClone then receives it, so the clone gets its own fresh column
			''' objects rather than sharing this table's.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New USERDATAENIDBERTable())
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
			End Sub


			''' <summary>
			''' Same key initialisation as the other tables: PrimaryKeyColumn gets RowIdentifier,
			''' and the same row is returned.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function


			''' <summary>
			''' Creates a USERDATAENIDBERRow bound to Me. InitRow must run before the row is handed
			''' out so that its key is filled.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New USERDATAENIDBERRow(Me))
			End Function


			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(USERDATAENIDBERRow)
				End Get
			End Property


			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.DATAC
				End Get
			End Property

			''' <summary>
			''' Row wrapper for USERDATAENIDBERTable. Its properties cast _container to that table
			''' type, so it only works for rows whose table is a USERDATAENIDBERTable.
			''' </summary>
			Public Class USERDATAENIDBERRow
				Inherits ObroFen.Data.ModelRow


				Public Sub New(table As USERDATAENIDBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).PKEYColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
					End Set
				End Property


				Public Property REFPKEY() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
					End Set
				End Property


				''' <summary>
				''' Reads and writes through IDXColumn, the Integer column that is created with 0.
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						[Set](CType(_container, USERDATAENIDBERTable).IDXColumn, value)
					End Set
				End Property


				Public Property ID() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDColumn, value)
					End Set
				End Property


				Public Property IDFIC() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDFICColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
					End Set
				End Property


				Public Property IDQMODE() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
					End Set
				End Property


				Public Property IDINFOCONDPARAM() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property


				Public Property IDDB() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).IDDBColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
					End Set
				End Property


				''' <summary>
				''' Trace: reading row.VALUE casts _container to USERDATAENIDBERTable, takes its
				''' VALUEColumn, and returns whatever [Get] yields for that column in this row.
				''' </summary>
				Public Property VALUE() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
					End Set
				End Property


				Public Property VALUEFIC() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
					End Set
				End Property


				Public Property VALUEQMODE() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property


				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property


				Public Property VALUEDB() As String
					Get
						Return [Get](CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
					End Set
				End Property
			End Class
		End Class

		''' <summary>
		''' Has the eight columns PKEY, REFPKEY, IDX and the five VALUE columns. It has none of the
		''' ID columns that the two USERDAT tables carry.
		''' </summary>
		Public Class STATETable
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
			''' Parameterless, protected constructor that passes only the name "STATE" to the base.
			''' Clone uses it to build an empty copy target.
			''' </summary>
			Protected Sub New()
				MyBase.New("STATE")

				' Column creation follows the same pattern as the other tables: PKEY is marked
				' IsPKey, IDX gets 0, and the string columns get Nothing.
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				' Registering before InitClass keeps the same order as the other tables, so
				' InitClass sees all eight columns.
				AddColumns()
				InitClass()
			End Sub
			''' <summary>
			''' Used when the table belongs to an XDOCTable, which is passed to the base together
			''' with the name "STATE".
			''' </summary>
			Public Sub New(parentTable As XDOCTable)
				MyBase.New("STATE", parentTable)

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
			''' Produces a parentless STATETable with new column instances and hands it to
			''' InitClone.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New STATETable())
			End Function

			''' <summary>
			''' Registers eight columns. A row of this table therefore has no ID, IDFIC, IDQMODE,
			''' IDINFOCONDPARAM or IDDB values.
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
			''' Fills PrimaryKeyColumn from RowIdentifier on each row created by NewRow below.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function


			''' <summary>
			''' Creates a STATERow bound to this table and fills its key through InitRow before
			''' returning it.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New STATERow(Me))
			End Function


			''' <summary>
			''' Matches the concrete row class that NewRow builds.
			''' </summary>
			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(STATERow)
				End Get
			End Property


			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.DATAC
				End Get
			End Property

			''' <summary>
			''' Row wrapper for STATETable. Its properties cover exactly the eight registered
			''' columns.
			''' </summary>
			Public Class STATERow
				Inherits ObroFen.Data.ModelRow


				Public Sub New(table As STATETable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' Getter and setter resolve PKEYColumn through the cast of _container to
				''' STATETable. The setter can overwrite the key that InitRow assigned when the row
				''' was created.
				''' </summary>
				Public Property PKEY() As String
					Get
						Return [Get](CType(_container, STATETable).PKEYColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, STATETable).PKEYColumn, value)
					End Set
				End Property


				Public Property REFPKEY() As String
					Get
						Return [Get](CType(_container, STATETable).REFPKEYColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, STATETable).REFPKEYColumn, value)
					End Set
				End Property


				''' <summary>
				''' Integer access through IDXColumn, matching that column's type.
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return [Get](CType(_container, STATETable).IDXColumn)
					End Get
					Set(value As Integer)
						[Set](CType(_container, STATETable).IDXColumn, value)
					End Set
				End Property


				''' <summary>
				''' Setting row.VALUE = "x" finds STATETable.VALUEColumn through _container and
				''' passes that column and "x" to [Set].
				''' </summary>
				Public Property VALUE() As String
					Get
						Return [Get](CType(_container, STATETable).VALUEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, STATETable).VALUEColumn, value)
					End Set
				End Property


				Public Property VALUEFIC() As String
					Get
						Return [Get](CType(_container, STATETable).VALUEFICColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, STATETable).VALUEFICColumn, value)
					End Set
				End Property


				Public Property VALUEQMODE() As String
					Get
						Return [Get](CType(_container, STATETable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, STATETable).VALUEQMODEColumn, value)
					End Set
				End Property


				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return [Get](CType(_container, STATETable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, STATETable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property


				Public Property VALUEDB() As String
					Get
						Return [Get](CType(_container, STATETable).VALUEDBColumn)
					End Get
					Set(value As String)
						[Set](CType(_container, STATETable).VALUEDBColumn, value)
					End Set
				End Property
			End Class
		End Class

		Partial Public Class LANTable
			Inherits ObroFen.Data.Specialized.ModelTable


			''' <summary>
			''' Builds the same eight column kinds as STATETable, under the name "LAN", and passes
			''' no parent to the base.
			''' </summary>
			Protected Sub New()
				MyBase.New("LAN")

				' Assigning these column fields here only compiles if LANTable declares them.
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

				' Registration and InitClass run in the same order as the other table
				' constructors, after every column object exists.
				AddColumns()
				InitClass()
			End Sub

		End Class


#End Region

	End Class
End Namespace
