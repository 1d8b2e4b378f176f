Imports xPatConstants = PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.TODO
Partial Public Class TODOView
	Inherits ObroFen.Data.Specialized.ModelView


#Region "Tables"

#Region "TODO"

#Region "AUFWANDUSER"

	Partial Public Class AUFWANDUSERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Creates a row bound to this table and passes it through InitRow, so callers get a row
		''' the table has already prepared rather than a bare AUFWANDUSERRow.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New AUFWANDUSERRow(Me))
		End Function

		''' <summary>
		''' Names the row class this table produces. It must match the class NewRow instantiates, so
		''' change both together.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(AUFWANDUSERRow)
			End Get
		End Property

		''' <summary>
		''' Reports Virtual from the PatConstants table-kind enumeration, the same value the two
		''' USERDAT tables below return.
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As xPatConstants.enumTableKind
			Get
				Return xPatConstants.enumTableKind.Virtual
			End Get
		End Property

		''' <summary>
		''' Typed view over one row of AUFWANDUSERTable with eleven properties. It holds no values
		''' of its own: every read and write goes through the base Get and Set using a column field
		''' of the owning table.
		''' </summary>
		Public Class AUFWANDUSERRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' The properties cast _container to AUFWANDUSERTable, so a row built here is only
			''' usable while it belongs to a table of that type.
			''' </summary>
			Public Sub New(ByVal table As AUFWANDUSERTable)
				MyBase.New(table)
			End Sub

			''' <summary>
			''' The cast of _container to AUFWANDUSERTable throws InvalidCastException if the row is
			''' attached to a table of another type. The same holds for every property of this row.
			''' </summary>
			Public Property PKEY() As String
				Get
					Return Me.Get(Of String)(CType(_container, AUFWANDUSERTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AUFWANDUSERTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY() As String
				Get
					Return Me.Get(Of String)(CType(_container, AUFWANDUSERTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AUFWANDUSERTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' IDX is the only Integer property of this row; it uses Get(Of Integer) and an Integer
			''' setter, while the other ten properties are strings.
			''' </summary>
			Public Property IDX() As Integer
				Get
					Return Me.Get(Of Integer)(CType(_container, AUFWANDUSERTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(CType(_container, AUFWANDUSERTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>
			''' Starts the VALUE group (VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM, VALUEDB),
			''' which uses the same suffixes as the ID and VALUE groups of the USERDAT rows.
			''' </summary>
			Public Property VALUE() As String
				Get
					Return Me.Get(Of String)(CType(_container, AUFWANDUSERTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AUFWANDUSERTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC() As String
				Get
					Return Me.Get(Of String)(CType(_container, AUFWANDUSERTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AUFWANDUSERTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE() As String
				Get
					Return Me.Get(Of String)(CType(_container, AUFWANDUSERTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AUFWANDUSERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(Of String)(CType(_container, AUFWANDUSERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AUFWANDUSERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB() As String
				Get
					Return Me.Get(Of String)(CType(_container, AUFWANDUSERTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AUFWANDUSERTable).VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUE1, VALUE2 and VALUE3 appear only on this row; the USERDAT rows carry the ID
			''' group in their place.
			''' </summary>
			Public Property VALUE1() As String
				Get
					Return Me.Get(Of String)(CType(_container, AUFWANDUSERTable).VALUE1Column)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AUFWANDUSERTable).VALUE1Column, value)
				End Set
			End Property

			Public Property VALUE2() As String
				Get
					Return Me.Get(Of String)(CType(_container, AUFWANDUSERTable).VALUE2Column)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AUFWANDUSERTable).VALUE2Column, value)
				End Set
			End Property

			Public Property VALUE3() As String
				Get
					Return Me.Get(Of String)(CType(_container, AUFWANDUSERTable).VALUE3Column)
				End Get
				Set(ByVal value As String)
					Me.Set(CType(_container, AUFWANDUSERTable).VALUE3Column, value)
				End Set
			End Property

		End Class

	End Class

#End Region

#End Region

#Region "TODODetails"

#Region "USERDATZUIDBER"

	''' <summary>
	''' Table named USERDATZUIDBER with thirteen typed columns. Apart from its name and row class,
	''' it is built line for line like USERDATAENIDBERTable, so the two layouts stay parallel only
	''' if edited together.
	''' </summary>
	Public Class USERDATZUIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' The column fields are ReadOnly, so only a constructor can assign them; both constructors
		''' do so before AddColumns reads them.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		''' <summary>
		''' IDX is the only Integer column; the other twelve columns hold strings.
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
		''' Parameterless constructor used by Clone. It builds the same columns as the public
		''' constructor but gives the base only the table name, with no parent table.
		''' </summary>
		Protected Sub New()
			MyBase.New("USERDATZUIDBER")

			' PKEY is the only column flagged IsPKey. Every column is created with its name and
			' Nothing as the second argument.
			Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			Me.IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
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

			' AddColumns must come after the assignments above, because it adds the field values
			' to Columns and would add Nothing for any field not yet set. InitClass runs only once
			' all thirteen columns are registered.
			Me.AddColumns()
			Me.InitClass()
		End Sub

		Public Sub New(parentTable As TODOTable)
			MyBase.New("USERDATZUIDBER", parentTable)

			Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			Me.IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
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

			' Same order as the protected constructor: create the columns, register them, then
			' call InitClass.
			Me.AddColumns()
			Me.InitClass()
		End Sub

		''' <summary>
		''' The copy is created through the protected constructor, so it gets its own fresh column
		''' objects and no parent argument. Whatever else is carried over is left to InitClone.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable

			Return InitClone(New USERDATZUIDBERTable())

		End Function

		''' <summary>
		''' Adds the columns in a fixed order, PKEY first and VALUEDB last. A new column needs a
		''' field, a creation line in both constructors, an Add call here and a row property.
		''' </summary>
		Protected Sub AddColumns()
			Me.Columns.Add(Me.PKEYColumn)
			Me.Columns.Add(Me.REFPKEYColumn)
			Me.Columns.Add(Me.IDXColumn)
			Me.Columns.Add(Me.IDColumn)
			Me.Columns.Add(Me.IDFICColumn)
			Me.Columns.Add(Me.IDQMODEColumn)
			Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
			Me.Columns.Add(Me.IDDBColumn)
			Me.Columns.Add(Me.VALUEColumn)
			Me.Columns.Add(Me.VALUEFICColumn)
			Me.Columns.Add(Me.VALUEQMODEColumn)
			Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
			Me.Columns.Add(Me.VALUEDBColumn)
		End Sub

		''' <summary>
		''' Writes the row's RowIdentifier into its primary-key cell, so a row from NewRow already
		''' carries a PKEY value before the caller sets anything else.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

			result(Me.PrimaryKeyColumn) = result.RowIdentifier

			Return result
		End Function

		''' <summary>
		''' Builds a USERDATZUIDBERRow bound to this table and runs it through InitRow, which fills
		''' PKEY before the row is returned.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New USERDATZUIDBERRow(Me))
		End Function

		''' <summary>
		''' Must name the same class NewRow instantiates.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(USERDATZUIDBERRow)
			End Get
		End Property

		''' <summary>
		''' Same Virtual kind as the other two tables in this class.
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As xPatConstants.enumTableKind
			Get
				Return xPatConstants.enumTableKind.Virtual
			End Get
		End Property


		''' <summary>
		''' Typed view over one row of USERDATZUIDBERTable with one property per column. Each
		''' property casts _container to USERDATZUIDBERTable and calls the generic Get or Set with
		''' the matching column field.
		''' </summary>
		Public Class USERDATZUIDBERRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' The properties assume the row belongs to a USERDATZUIDBERTable; attached to any
			''' other table type, their casts throw InvalidCastException.
			''' </summary>
			Public Sub New(table As USERDATZUIDBERTable)
				MyBase.New(table)
			End Sub

			''' <summary>
			''' Setting PKEY replaces the RowIdentifier value that InitRow wrote when NewRow created
			''' the row.
			''' </summary>
			Public Property PKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' The only Integer property; it reads and writes through Get(Of Integer) and Set(Of
			''' Integer).
			''' </summary>
			Public Property IDX As Integer
				Get
					Return Me.Get(Of Integer)(CType(Me._container, USERDATZUIDBERTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.Set(Of Integer)(CType(Me._container, USERDATZUIDBERTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>
			''' Starts the ID group (ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB). Each property maps
			''' to the column field of the same name with the Column suffix.
			''' </summary>
			Public Property ID As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDColumn, value)
				End Set
			End Property

			Public Property IDFIC As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDFICColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDFICColumn, value)
				End Set
			End Property

			Public Property IDQMODE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
				End Set
			End Property

			Public Property IDINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property IDDB As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).IDDBColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).IDDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' Starts the VALUE group, which repeats the ID group's suffixes and pattern for the
			''' VALUE columns.
			''' </summary>
			Public Property VALUE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' Last column registered by AddColumns; a property added after it should match a
			''' column added after VALUEDBColumn.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class

#End Region

#Region "USERDATAENIDBER"

	''' <summary>
	''' Table named USERDATAENIDBER, built exactly like USERDATZUIDBERTable: thirteen typed columns,
	''' PKEY as key, and rows seeded from RowIdentifier.
	''' </summary>
	Public Class USERDATAENIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' ReadOnly fields are set once in a constructor and read by AddColumns and by every row
		''' property.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		''' <summary>
		''' IDX is the only Integer column; the other twelve hold strings.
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
		''' Used by Clone. It creates the columns without a parent table, passing only the name
		''' USERDATAENIDBER to the base.
		''' </summary>
		Protected Sub New()
			MyBase.New("USERDATAENIDBER")

			' PKEY is the only column marked IsPKey; the others are plain columns created with
			' Nothing as their second argument.
			Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			Me.IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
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

			' Registration must follow the field assignments, or Columns would receive Nothing.
			' InitClass is called once all columns are in place.
			Me.AddColumns()
			Me.InitClass()
		End Sub

		Public Sub New(parentTable As TODOTable)
			MyBase.New("USERDATAENIDBER", parentTable)

			Me.PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			Me.IDXColumn = New ModelColumn(Of Integer)("IDX", Nothing)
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

			' Same sequence as the protected constructor: fields first, then AddColumns, then
			' InitClass.
			Me.AddColumns()
			Me.InitClass()
		End Sub

		''' <summary>
		''' The clone starts from the protected constructor with fresh column objects and no parent;
		''' InitClone handles everything further.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable

			Return InitClone(New USERDATAENIDBERTable())

		End Function

		''' <summary>
		''' Fixes the column order from PKEY to VALUEDB. Adding a column means a field, creation
		''' lines in both constructors, an Add here and a row property.
		''' </summary>
		Protected Sub AddColumns()
			Me.Columns.Add(Me.PKEYColumn)
			Me.Columns.Add(Me.REFPKEYColumn)
			Me.Columns.Add(Me.IDXColumn)
			Me.Columns.Add(Me.IDColumn)
			Me.Columns.Add(Me.IDFICColumn)
			Me.Columns.Add(Me.IDQMODEColumn)
			Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
			Me.Columns.Add(Me.IDDBColumn)
			Me.Columns.Add(Me.VALUEColumn)
			Me.Columns.Add(Me.VALUEFICColumn)
			Me.Columns.Add(Me.VALUEQMODEColumn)
			Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
			Me.Columns.Add(Me.VALUEDBColumn)
		End Sub

		''' <summary>
		''' Copies RowIdentifier into the primary-key cell, giving every row from NewRow a PKEY
		''' value from the start.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

			result(Me.PrimaryKeyColumn) = result.RowIdentifier

			Return result
		End Function

		''' <summary>
		''' Returns a USERDATAENIDBERRow bound to this table, with PKEY already filled by InitRow.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New USERDATAENIDBERRow(Me))
		End Function

		''' <summary>
		''' Must stay in step with the row class NewRow creates.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(USERDATAENIDBERRow)
			End Get
		End Property

		''' <summary>
		''' Virtual, like the other two tables here.
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As xPatConstants.enumTableKind
			Get
				Return xPatConstants.enumTableKind.Virtual
			End Get
		End Property


		''' <summary>
		''' Typed view over one row of USERDATAENIDBERTable. Each property casts _container to
		''' USERDATAENIDBERTable and uses the column field with the matching name.
		''' </summary>
		Public Class USERDATAENIDBERRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' The row must belong to a USERDATAENIDBERTable, since every property casts _container
			''' to that type.
			''' </summary>
			Public Sub New(table As USERDATAENIDBERTable)
				MyBase.New(table)
			End Sub

			''' <summary>
			''' Overwrites the RowIdentifier value InitRow stored when the row was created.
			''' </summary>
			Public Property PKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' Integer column, read and written with Get(Of Integer) and Set(Of Integer).
			''' </summary>
			Public Property IDX As Integer
				Get
					Return Me.Get(Of Integer)(CType(Me._container, USERDATAENIDBERTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.Set(Of Integer)(CType(Me._container, USERDATAENIDBERTable).IDXColumn, value)
				End Set
			End Property

			''' <summary>
			''' Start of the ID group; its suffixes FIC, QMODE, INFOCONDPARAM and DB repeat in the
			''' VALUE group below.
			''' </summary>
			Public Property ID As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDColumn, value)
				End Set
			End Property

			Public Property IDFIC As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDFICColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
				End Set
			End Property

			Public Property IDQMODE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
				End Set
			End Property

			Public Property IDINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property IDDB As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).IDDBColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' Start of the VALUE group, following the same pattern as the ID group.
			''' </summary>
			Public Property VALUE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			''' <summary>
			''' Maps to VALUEDBColumn, the last column registered by AddColumns.
			''' </summary>
			Public Property VALUEDB As String
				Get
					Return Me.Get(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(Of String)(CType(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class

#End Region

#End Region

#End Region

End Class
End Namespace
