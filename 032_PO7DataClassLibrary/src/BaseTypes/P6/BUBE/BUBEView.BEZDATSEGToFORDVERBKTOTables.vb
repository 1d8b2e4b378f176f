' Declares typed table and row classes, nested in BUBEView, for record sets that share one column
' layout: a key, a reference key, an integer index and several string value fields. Each row
' property reads or writes its cell by casting the row's _container to the owning table class and
' passing that table's ModelColumn field to the inherited Get or Set. BUTEXTTable, BUTYPTable and
' FORDVERBKTOTable are built alike. Each constructor registers eight columns in a fixed order and
' then calls InitClass. NewRow creates the typed row and stamps its RowIdentifier into the
' primary-key column, and TableKind reports BackupData. BEZDATSEGRow carries the same eight fields
' plus VALUE1 to VALUE5.
Imports PatConstants
Imports PatConstants.CommPat
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports stringhlp
Namespace BaseTypes.P6.BUBE
Partial Public Class BUBEView
	Inherits ObroFen.Data.Specialized.ModelView

	Partial Public Class BEZDATSEGTable
		Inherits ObroFen.Data.Specialized.ModelTable
		Partial Public Class BEZDATSEGRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' Every property of this row follows one pattern: DirectCast turns _container into
			''' BEZDATSEGTable to reach the column object. The call therefore throws
			''' InvalidCastException if the row belongs to a table of any other class, and
			''' NullReferenceException if _container is Nothing.
			''' </summary>
			Public Property PKEY As String
				Get
					Return Me.Get(DirectCast(_container, BEZDATSEGTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BEZDATSEGTable).PKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' REFPKEY is stored as a plain string cell; nothing in this property checks it against
			''' any PKEY value.
			''' </summary>
			Public Property REFPKEY As String
				Get
					Return Me.Get(DirectCast(_container, BEZDATSEGTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BEZDATSEGTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' IDX is the one Integer-typed field of this row; all the others are strings.
			''' </summary>
			Public Property IDX As Integer
				Get
					Return Me.Get(DirectCast(_container, BEZDATSEGTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(DirectCast(_container, BEZDATSEGTable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE As String
				Get
					Return Me.Get(DirectCast(_container, BEZDATSEGTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BEZDATSEGTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return Me.Get(DirectCast(_container, BEZDATSEGTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BEZDATSEGTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return Me.Get(DirectCast(_container, BEZDATSEGTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BEZDATSEGTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(DirectCast(_container, BEZDATSEGTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BEZDATSEGTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB As String
				Get
					Return Me.Get(DirectCast(_container, BEZDATSEGTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BEZDATSEGTable).VALUEDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' VALUE1 to VALUE5 exist only on BEZDATSEGRow. The rows of BUTEXT, BUTYP and
			''' FORDVERBKTO below have no matching fields, so copying data into those rows can carry
			''' over only the first eight fields.
			''' </summary>
			Public Property VALUE1 As String
				Get
					Return Me.Get(DirectCast(_container, BEZDATSEGTable).VALUE1Column)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BEZDATSEGTable).VALUE1Column, value)
				End Set
			End Property

			Public Property VALUE2 As String
				Get
					Return Me.Get(DirectCast(_container, BEZDATSEGTable).VALUE2Column)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BEZDATSEGTable).VALUE2Column, value)
				End Set
			End Property

			Public Property VALUE3 As String
				Get
					Return Me.Get(DirectCast(_container, BEZDATSEGTable).VALUE3Column)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BEZDATSEGTable).VALUE3Column, value)
				End Set
			End Property

			Public Property VALUE4 As String
				Get
					Return Me.Get(DirectCast(_container, BEZDATSEGTable).VALUE4Column)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BEZDATSEGTable).VALUE4Column, value)
				End Set
			End Property

			Public Property VALUE5 As String
				Get
					Return Me.Get(DirectCast(_container, BEZDATSEGTable).VALUE5Column)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BEZDATSEGTable).VALUE5Column, value)
				End Set
			End Property


		End Class

	End Class

	''' <summary>
	''' Table class for the set named "BUTEXT", owning its eight ModelColumn fields and its typed
	''' row class. BUTYPTable and FORDVERBKTOTable repeat this code with only the name and row type
	''' changed, so a layout change here does not reach them.
	''' </summary>
	Public Class BUTEXTTable
		Inherits ObroFen.Data.Specialized.ModelTable
		''' <summary>
		''' Registers the columns in a fixed order: PKEY, REFPKEY, IDX, then the five VALUE fields.
		''' It is declared Overloads, not Overrides, so it runs only through the explicit calls in
		''' this class's constructors. VB runs the field initializers right after MyBase.New
		''' returns, so the column fields already exist when either constructor body calls this.
		''' </summary>
		Protected Overloads Sub AddColumns()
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
		''' Parent-less constructor, kept Protected; within this class only Clone uses it. It passes
		''' just the table name to the base.
		''' </summary>
		Protected Sub New()
			MyBase.New("BUTEXT")
			AddColumns()
			' InitClass runs after AddColumns, so all eight columns are already in Columns when it
			' is called.
			Call InitClass()
		End Sub

		''' <summary>
		''' Copies the new row's RowIdentifier into the table's primary-key column, the one flagged
		''' IsPKey here (PKEYColumn). A row whose RowIdentifier is X therefore reads back X from
		''' PKEY as soon as NewRow returns it. Without this step, the key would keep the Nothing
		''' default that PKEYColumn declares.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' Constructor for a table that belongs to a BUBETable: the parent goes to the base
		''' together with the name "BUTEXT", and the columns are set up exactly as in the
		''' parent-less constructor.
		''' </summary>
		Public Sub New(ByVal parentTable As BUBETable)
			MyBase.New("BUTEXT", parentTable)
			Call AddColumns()
			Call InitClass()
		End Sub

		''' <summary>
		''' Builds a fresh table through the Protected parameterless constructor, so the new
		''' instance is created without a parent BUBETable. It then returns whatever InitClone makes
		''' of that instance.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New BUTEXTTable())
		End Function

		''' <summary>
		''' Creates a BUTEXTRow bound to this table and passes it through InitRow, so the returned
		''' row already has its key set.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New BUTEXTRow(Me))
		End Function

		''' <summary>
		''' Reports BUTEXTRow, the same class that NewRow builds; the two must name the same type.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(BUTEXTRow)
			End Get
		End Property

		''' <summary>
		''' BUTEXT, BUTYP and FORDVERBKTO all report enumTableKind.BackupData.
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As enumTableKind
			Get
				Return enumTableKind.BackupData
			End Get
		End Property

		''' <summary>
		''' Typed row for BUTEXTTable. Its constructor accepts only a BUTEXTTable, which is the type
		''' each property casts _container to.
		''' </summary>
		Public Class BUTEXTRow
			Inherits ObroFen.Data.ModelRow
			Public Sub New(ByVal table As BUTEXTTable)
				MyBase.New(table)
			End Sub

			''' <summary>
			''' Each property looks up the column field on the owning table instance. Because the
			''' fields are per instance, the same property reads a different ModelColumn object in
			''' each BUTEXTTable, clones included.
			''' </summary>
			Public Property PKEY As String
				Get
					Return Me.Get(DirectCast(_container, BUTEXTTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BUTEXTTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return Me.Get(DirectCast(_container, BUTEXTTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BUTEXTTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' IDX is backed by the only Integer column, declared with default 0; the other seven
			''' fields use string columns declared with default Nothing.
			''' </summary>
			Public Property IDX As Integer
				Get
					Return Me.Get(DirectCast(_container, BUTEXTTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(DirectCast(_container, BUTEXTTable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE As String
				Get
					Return Me.Get(DirectCast(_container, BUTEXTTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BUTEXTTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return Me.Get(DirectCast(_container, BUTEXTTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BUTEXTTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return Me.Get(DirectCast(_container, BUTEXTTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BUTEXTTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(DirectCast(_container, BUTEXTTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BUTEXTTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB As String
				Get
					Return Me.Get(DirectCast(_container, BUTEXTTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BUTEXTTable).VALUEDBColumn, value)
				End Set
			End Property


		End Class

		''' <summary>
		''' The column fields are instance members created with New, so every table instance holds
		''' its own ModelColumn objects. The name strings given here are the column names that
		''' AddColumns registers. Only PKEY is flagged IsPKey, which ties it to InitRow's key
		''' assignment.
		''' </summary>
		Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
		''' <summary>
		''' The declared default for IDX is 0 rather than Nothing, since the column is
		''' Integer-typed.
		''' </summary>
		Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
		Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
		Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
		Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
		Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
		Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
	End Class

	''' <summary>
	''' Same layout and behaviour as BUTEXTTable, under the name "BUTYP" with BUTYPRow as its row
	''' class.
	''' </summary>
	Public Class BUTYPTable
		Inherits ObroFen.Data.Specialized.ModelTable
		Protected Overloads Sub AddColumns()
			Me.Columns.Add(PKEYColumn)
			Me.Columns.Add(REFPKEYColumn)
			Me.Columns.Add(IDXColumn)
			Me.Columns.Add(VALUEColumn)
			Me.Columns.Add(VALUEFICColumn)
			Me.Columns.Add(VALUEQMODEColumn)
			Me.Columns.Add(VALUEINFOCONDPARAMColumn)
			Me.Columns.Add(VALUEDBColumn)
		End Sub

		Protected Sub New()
			MyBase.New("BUTYP")
			AddColumns()
			Call InitClass()
		End Sub

		''' <summary>
		''' Copies RowIdentifier into the IsPKey column (PKEYColumn) so that each row from NewRow
		''' starts with its key set rather than Nothing.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Sub New(ByVal parentTable As BUBETable)
			MyBase.New("BUTYP", parentTable)
			Call AddColumns()
			Call InitClass()
		End Sub

		''' <summary>
		''' The copy is built with the Protected parameterless constructor, so it starts without a
		''' parent BUBETable before InitClone handles it.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New BUTYPTable())
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New BUTYPRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(BUTYPRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind() As enumTableKind
			Get
				Return enumTableKind.BackupData
			End Get
		End Property

		''' <summary>
		''' Typed row for BUTYPTable. Each property casts _container to BUTYPTable, so the row works
		''' only while held by a table of that class.
		''' </summary>
		Public Class BUTYPRow
			Inherits ObroFen.Data.ModelRow
			Public Sub New(ByVal table As BUTYPTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return Me.Get(DirectCast(_container, BUTYPTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BUTYPTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return Me.Get(DirectCast(_container, BUTYPTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BUTYPTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX As Integer
				Get
					Return Me.Get(DirectCast(_container, BUTYPTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(DirectCast(_container, BUTYPTable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE As String
				Get
					Return Me.Get(DirectCast(_container, BUTYPTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BUTYPTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return Me.Get(DirectCast(_container, BUTYPTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BUTYPTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return Me.Get(DirectCast(_container, BUTYPTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BUTYPTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(DirectCast(_container, BUTYPTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BUTYPTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB As String
				Get
					Return Me.Get(DirectCast(_container, BUTYPTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, BUTYPTable).VALUEDBColumn, value)
				End Set
			End Property


		End Class

		''' <summary>
		''' Same column set, types and defaults as BUTEXTTable, declared again as per-instance
		''' fields for this table.
		''' </summary>
		Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
		Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
		Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
		Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
		Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
		Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
		Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
	End Class

	''' <summary>
	''' Same layout and behaviour as BUTEXTTable, under the name "FORDVERBKTO" with FORDVERBKTORow
	''' as its row class.
	''' </summary>
	Public Class FORDVERBKTOTable
		Inherits ObroFen.Data.Specialized.ModelTable
		Protected Overloads Sub AddColumns()
			Me.Columns.Add(PKEYColumn)
			Me.Columns.Add(REFPKEYColumn)
			Me.Columns.Add(IDXColumn)
			Me.Columns.Add(VALUEColumn)
			Me.Columns.Add(VALUEFICColumn)
			Me.Columns.Add(VALUEQMODEColumn)
			Me.Columns.Add(VALUEINFOCONDPARAMColumn)
			Me.Columns.Add(VALUEDBColumn)
		End Sub

		Protected Sub New()
			MyBase.New("FORDVERBKTO")
			AddColumns()
			Call InitClass()
		End Sub

		''' <summary>
		''' Stamps the row's RowIdentifier into the IsPKey column, PKEYColumn, before NewRow hands
		''' the row out.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Sub New(ByVal parentTable As BUBETable)
			MyBase.New("FORDVERBKTO", parentTable)
			Call AddColumns()
			Call InitClass()
		End Sub

		''' <summary>
		''' Uses the parent-less constructor, so the cloned table is created without a BUBETable
		''' parent.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New FORDVERBKTOTable())
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New FORDVERBKTORow(Me))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(FORDVERBKTORow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind() As enumTableKind
			Get
				Return enumTableKind.BackupData
			End Get
		End Property

		''' <summary>
		''' Typed row for FORDVERBKTOTable; its properties reach their cells through that table's
		''' column fields via DirectCast on _container.
		''' </summary>
		Public Class FORDVERBKTORow
			Inherits ObroFen.Data.ModelRow
			Public Sub New(ByVal table As FORDVERBKTOTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY As String
				Get
					Return Me.Get(DirectCast(_container, FORDVERBKTOTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, FORDVERBKTOTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY As String
				Get
					Return Me.Get(DirectCast(_container, FORDVERBKTOTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, FORDVERBKTOTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX As Integer
				Get
					Return Me.Get(DirectCast(_container, FORDVERBKTOTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					Me.Set(DirectCast(_container, FORDVERBKTOTable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE As String
				Get
					Return Me.Get(DirectCast(_container, FORDVERBKTOTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, FORDVERBKTOTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC As String
				Get
					Return Me.Get(DirectCast(_container, FORDVERBKTOTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, FORDVERBKTOTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE As String
				Get
					Return Me.Get(DirectCast(_container, FORDVERBKTOTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, FORDVERBKTOTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(DirectCast(_container, FORDVERBKTOTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, FORDVERBKTOTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB As String
				Get
					Return Me.Get(DirectCast(_container, FORDVERBKTOTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(DirectCast(_container, FORDVERBKTOTable).VALUEDBColumn, value)
				End Set
			End Property


		End Class

		''' <summary>
		''' Per-instance column fields in the same order that AddColumns registers them; PKEY is the
		''' key column, and IDX is the only Integer column, with default 0.
		''' </summary>
		Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
		Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
		Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
		Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
		Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
		Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
		Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
	End Class

End Class
End Namespace
