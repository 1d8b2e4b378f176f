' Adds typed row accessors to SENDView's STATUSTable and defines two tables, USERDATAENIDBERTable
' and USERDATZUIDBERTable, which have identical thirteen-column layouts. Each table's constructor
' creates its ModelColumn fields, registers them in Columns in a fixed order, and then calls
' InitClass. NewRow builds a row bound to the table, and InitRow writes the row's RowIdentifier
' into the primary key column. Every row property reads or writes through Get/Set, passing the
' owning table's column object, which it finds by casting the row's _container to that table type.
' A row must therefore belong to a table of the matching class, or the DirectCast throws
' InvalidCastException.
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.SEND
	Partial Public Class SENDView
		Inherits ObroFen.Data.Specialized.ModelView

		Partial Public Class STATUSTable
			Inherits ObroFen.Data.Specialized.ModelTable

			Partial Public Class STATUSRow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' The value is stored in the row under the STATUSTable's PKEY column object, not
				''' in a field on the row. Each access casts _container to STATUSTable, so a
				''' STATUSRow placed in any other table type fails here with InvalidCastException.
				''' </summary>
				Public Property PKEY As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, STATUSTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, STATUSTable).PKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Follows the same pattern as PKEY: Get and Set are keyed by the column instance
				''' that the owning STATUSTable exposes, so the property name and the column name do
				''' not have to match.
				''' </summary>
				Public Property REFPKEY As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, STATUSTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, STATUSTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' IDX is the only Integer accessor on STATUSRow. Get(Of Integer) and Set(Of
				''' Integer) must use the same type argument as the column, so changing this
				''' property's type means changing the column's type as well.
				''' </summary>
				Public Property IDX As Integer
					Get
						Return Me.[Get](Of Integer)(DirectCast(_container, STATUSTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.[Set](Of Integer)(DirectCast(_container, STATUSTable).IDXColumn, value)
					End Set
				End Property

				''' <summary>
				''' The setter parameter is named newValue rather than value. VB names are
				''' case-insensitive, so a parameter called value would share its name with this
				''' VALUE property.
				''' </summary>
				Public Property VALUE As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, STATUSTable).VALUEColumn)
					End Get
					Set(newValue As String)
						Me.[Set](Of String)(DirectCast(_container, STATUSTable).VALUEColumn, newValue)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, STATUSTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, STATUSTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, STATUSTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, STATUSTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, STATUSTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, STATUSTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, STATUSTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, STATUSTable).VALUEDBColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUE1 through VALUE5 exist only on STATUSRow. The two USERDATA tables below
				''' have ID-prefixed columns in their place and no numbered VALUE columns.
				''' </summary>
				Public Property VALUE1 As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, STATUSTable).VALUE1Column)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, STATUSTable).VALUE1Column, value)
					End Set
				End Property

				Public Property VALUE2 As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, STATUSTable).VALUE2Column)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, STATUSTable).VALUE2Column, value)
					End Set
				End Property

				Public Property VALUE3 As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, STATUSTable).VALUE3Column)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, STATUSTable).VALUE3Column, value)
					End Set
				End Property

				Public Property VALUE4 As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, STATUSTable).VALUE4Column)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, STATUSTable).VALUE4Column, value)
					End Set
				End Property

				Public Property VALUE5 As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, STATUSTable).VALUE5Column)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, STATUSTable).VALUE5Column, value)
					End Set
				End Property

			End Class

		End Class

		''' <summary>
		''' A standalone model table named USERDATAENIDBER whose rows hold an ID group and a VALUE
		''' group of five string columns each, plus the PKEY, REFPKEY and IDX columns. The nested
		''' row class reaches every column through the ReadOnly fields declared here.
		''' </summary>
		Public Class USERDATAENIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable
			''' <summary>
			''' The column fields are ReadOnly, so each is assigned once in a constructor. They are
			''' public because the nested row's properties and outside callers refer to these exact
			''' instances when calling Get and Set.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			''' <summary>
			''' IDXColumn is the only Integer column and is created with default 0. Every other
			''' column is String with default Nothing.
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			''' <summary>
			''' The five ID* columns mirror the five VALUE* columns suffix for suffix (plain, FIC,
			''' QMODE, INFOCONDPARAM, DB).
			''' </summary>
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
			''' This parameterless constructor is Protected and is used by Clone to build an empty
			''' copy with no parent table. All thirteen fields must be assigned before AddColumns
			''' runs, because AddColumns adds the fields themselves and an unassigned field would
			''' add Nothing.
			''' </summary>
			Protected Sub New()
				MyBase.New("USERDATAENIDBER")
				' PKEY is the only column flagged IsPKey in this table.
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
				Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
				Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
				Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				' Columns are registered first, and InitClass is called last, once all thirteen
				' columns are in Columns.
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Public constructor that attaches the table to a SENDTable parent through the base
			''' constructor. Its column setup duplicates the protected constructor line for line, so
			''' adding, removing or retyping a column has to be done in both.
			''' </summary>
			Public Sub New(parentTable As SENDTable)
				MyBase.New("USERDATAENIDBER", parentTable)
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
				Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
				Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
				Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' The copy is created through the protected constructor, so it starts without a parent
			''' table. The new instance is then passed to InitClone, and this method returns
			''' whatever InitClone returns.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return MyBase.InitClone(New USERDATAENIDBERTable())
			End Function

			''' <summary>
			''' The order of the Add calls sets the order of Columns: PKEY, REFPKEY, IDX, then the
			''' five ID* columns, then the five VALUE* columns. Adding a column here without
			''' creating it in both constructors would add Nothing.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(Me.PKEYColumn)
				Columns.Add(Me.REFPKEYColumn)
				Columns.Add(Me.IDXColumn)
				Columns.Add(Me.IDColumn)
				Columns.Add(Me.IDFICColumn)
				Columns.Add(Me.IDQMODEColumn)
				Columns.Add(Me.IDINFOCONDPARAMColumn)
				Columns.Add(Me.IDDBColumn)
				Columns.Add(Me.VALUEColumn)
				Columns.Add(Me.VALUEFICColumn)
				Columns.Add(Me.VALUEQMODEColumn)
				Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				Columns.Add(Me.VALUEDBColumn)
			End Sub

			''' <summary>
			''' Assigns through the row's default indexer. Whichever column the base reports as
			''' PrimaryKeyColumn receives the row's RowIdentifier, so every row from NewRow starts
			''' with a key value instead of the column default of Nothing.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' The row is created with Me as its table, which is what makes the DirectCast in its
			''' properties succeed. It is then keyed by InitRow and returned as ModelRowBase.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return Me.InitRow(New USERDATAENIDBERRow(Me))
			End Function

			''' <summary>
			''' Must name the same class that NewRow instantiates, USERDATAENIDBERRow, so that the
			''' type reported here and the rows actually produced agree.
			''' </summary>
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(USERDATAENIDBERRow)
				End Get
			End Property

			''' <summary>
			''' Both tables in this file report enumTableKind.PO7DB.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.PO7DB
				End Get
			End Property


			''' <summary>
			''' A typed row whose properties are thin wrappers over Get/Set, keyed by the
			''' USERDATAENIDBERTable column fields.
			''' </summary>
			Public Class USERDATAENIDBERRow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' The table passed in becomes the row's container, and every property later casts
				''' that container back to USERDATAENIDBERTable.
				''' </summary>
				Public Sub New(table As USERDATAENIDBERTable)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' After NewRow this already holds the RowIdentifier written by InitRow. Assigning
				''' a new value replaces that key.
				''' </summary>
				Public Property PKEY As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' Returns the column's Integer value, which starts at the IDXColumn default of 0.
				''' </summary>
				Public Property IDX As Integer
					Get
						Return Me.[Get](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.[Set](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
					End Set
				End Property

				''' <summary>
				''' The six ID* accessors and the six VALUE* accessors differ only in which column
				''' field they pass to Get and Set.
				''' </summary>
				Public Property ID As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
					End Set
				End Property

				Public Property IDFIC As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
					End Set
				End Property

				Public Property IDQMODE As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
					End Set
				End Property

				Public Property IDINFOCONDPARAM As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property IDDB As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
					End Set
				End Property

				''' <summary>
				''' The setter parameter is named newValue here as well, so that it does not collide
				''' with the VALUE property name under VB's case-insensitive naming.
				''' </summary>
				Public Property VALUE As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
					End Get
					Set(newValue As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, newValue)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

		''' <summary>
		''' Has the same thirteen columns, types, defaults, key flag and table kind as
		''' USERDATAENIDBERTable. It differs only in the table name given to the base constructor
		''' and in its nested row class, so a column change made to one table is not picked up by
		''' the other.
		''' </summary>
		Public Class USERDATZUIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable
			''' <summary>
			''' These are separate column instances from the identically named fields of
			''' USERDATAENIDBERTable, so the rows of one table cannot be read through the other
			''' table's columns.
			''' </summary>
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
			''' Used only by Clone. It must create all thirteen columns before AddColumns for the
			''' same reason as in the other table.
			''' </summary>
			Protected Sub New()
				' The name string passed here is the only thing in this constructor that differs
				' from its counterpart in USERDATAENIDBERTable.
				MyBase.New("USERDATZUIDBER")
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
				Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
				Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
				Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Same setup as the protected constructor, but it also passes the SENDTable parent to
			''' the base. The two constructors must be kept in step.
			''' </summary>
			Public Sub New(parentTable As SENDTable)
				MyBase.New("USERDATZUIDBER", parentTable)
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				Me.IDColumn = New ModelColumn(Of String)("ID", Nothing)
				Me.IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing)
				Me.IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing)
				Me.IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
				Me.IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing)
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Builds the parentless copy through the protected constructor and returns the result
			''' of InitClone.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return MyBase.InitClone(New USERDATZUIDBERTable())
			End Function

			''' <summary>
			''' Adds the columns in the same order as USERDATAENIDBERTable, so the two tables have
			''' matching column positions.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(Me.PKEYColumn)
				Columns.Add(Me.REFPKEYColumn)
				Columns.Add(Me.IDXColumn)
				Columns.Add(Me.IDColumn)
				Columns.Add(Me.IDFICColumn)
				Columns.Add(Me.IDQMODEColumn)
				Columns.Add(Me.IDINFOCONDPARAMColumn)
				Columns.Add(Me.IDDBColumn)
				Columns.Add(Me.VALUEColumn)
				Columns.Add(Me.VALUEFICColumn)
				Columns.Add(Me.VALUEQMODEColumn)
				Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				Columns.Add(Me.VALUEDBColumn)
			End Sub

			''' <summary>
			''' Writes RowIdentifier into PrimaryKeyColumn, exactly as the other table does, so
			''' every new row is keyed on creation.
			''' </summary>
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Binds the row to Me before InitRow runs, which the row's DirectCast-based properties
			''' rely on.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return Me.InitRow(New USERDATZUIDBERRow(Me))
			End Function

			''' <summary>
			''' Must stay consistent with the class that NewRow creates.
			''' </summary>
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(USERDATZUIDBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.PO7DB
				End Get
			End Property


			''' <summary>
			''' Mirrors USERDATAENIDBERRow, but every accessor casts its container to
			''' USERDATZUIDBERTable, so a row of this class cannot be used with the other table.
			''' </summary>
			Public Class USERDATZUIDBERRow
				Inherits ObroFen.Data.ModelRow

				''' <summary>
				''' The table given here is the container that every property casts back to
				''' USERDATZUIDBERTable.
				''' </summary>
				Public Sub New(table As USERDATZUIDBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' An Integer accessor whose value starts at the IDXColumn default of 0 in a new
				''' row.
				''' </summary>
				Public Property IDX As Integer
					Get
						Return Me.[Get](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.[Set](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
					End Set
				End Property

				Public Property ID As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
					End Set
				End Property

				Public Property IDFIC As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
					End Set
				End Property

				Public Property IDQMODE As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
					End Set
				End Property

				Public Property IDINFOCONDPARAM As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property IDDB As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
					End Set
				End Property

				''' <summary>
				''' The setter parameter is named newValue to avoid clashing with the VALUE property
				''' name, as in the other row classes.
				''' </summary>
				Public Property VALUE As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
					End Get
					Set(newValue As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, newValue)
					End Set
				End Property

				Public Property VALUEFIC As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As String
					Get
						Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
					End Set
				End Property

			End Class

		End Class

	End Class

End Namespace
