' Defines the SPRSL, NUMERUS and NATSL detail tables of ADRSView, each with its own typed row
' class. Each table holds its columns as read-only fields. Its constructor registers them in a
' fixed order through AddColumns and then calls InitClass. NewRow builds the table's own row type
' and passes it through InitRow, which copies the row's RowIdentifier into the primary key column.
' Row properties store nothing themselves: every getter and setter casts the row's _container to
' the owning table type and hands that table's column field to the base [Get] or [Set].
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PO.ADRS

Partial Public Class ADRSView

	Inherits ObroFen.Data.Specialized.ModelView

	Partial Public Class SPRSLTable

		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' The column objects are per-instance fields, so every table instance, a clone included,
		''' owns its own set; PKEY is the only column flagged as key.
		''' </summary>
		Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
		''' <summary>
		''' IDX is the only Integer column and is created with 0, where every string column here is
		''' created with Nothing.
		''' </summary>
		Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
		Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
		Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
		Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
		Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
		Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

		''' <summary>
		''' Builds the table as a child of an ADRSTable under the name SPRSL. VB runs the field
		''' initializers right after MyBase.New, so the column fields already exist when AddColumns
		''' adds them, and the columns are in place before InitClass runs.
		''' </summary>
		Public Sub New(parentTable As ADRSTable)

			MyBase.New("SPRSL", parentTable)
			AddColumns()
			InitClass()

		End Sub

		''' <summary>
		''' Hands a new SPRSLTable to InitClone; that instance builds its own column objects from
		''' the field initializers rather than sharing these.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable

			Return InitClone(New SPRSLTable())

		End Function

		''' <summary>
		''' Shadows hides the base AddColumns instead of overriding it, so a call made through the
		''' base type reaches the base version; the constructor's direct call is what puts these
		''' columns in the table. The add order fixes the column order: PKEY, REFPKEY, IDX, then the
		''' VALUE columns.
		''' </summary>
		Protected Shadows Sub AddColumns()
			Columns.Add(PKEYColumn)
			Columns.Add(REFPKEYColumn)
			Columns.Add(IDXColumn)
			Columns.Add(VALUEColumn)
			Columns.Add(VALUEFICColumn)
			Columns.Add(VALUEQMODEColumn)
			Columns.Add(VALUEINFOCONDPARAMColumn)
			Columns.Add(VALUEDBColumn)
		End Sub

		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

			' Stamps the key before the row is returned, so a row from NewRow already carries its
			' RowIdentifier as primary key value; setting PKEY afterwards overwrites it.
			result(PrimaryKeyColumn) = result.RowIdentifier
			Return result

		End Function

		Public Overrides Function NewRow() As ModelRowBase

			' The row is built with Me as its table, which its properties rely on when they cast
			' back to SPRSLTable.
			Return InitRow(New SPRSLRow(Me))

		End Function

		''' <summary>
		''' Must name the same class that NewRow builds.
		''' </summary>
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(SPRSLRow)
			End Get
		End Property

		''' <summary>
		''' All three tables in this file report the Detail kind.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.Detail
			End Get
		End Property

		''' <summary>
		''' Typed access to one SPRSL row; every value lives in the base row and is reached through
		''' the table's column fields.
		''' </summary>
		Public Class SPRSLRow

			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As SPRSLTable)
				MyBase.New(table)
			End Sub
			''' <summary>
			''' Each property casts _container to SPRSLTable, so a row whose container is of another
			''' type fails here with InvalidCastException.
			''' </summary>
			Public Property PKEY As String
				Get
					Return [Get](CType(_container, SPRSLTable).PKEYColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, SPRSLTable).PKEYColumn, value)
				End Set
			End Property
			Public Property REFPKEY As String
				Get
					' VB names are case-insensitive, so REFPKEyColumn resolves to the
					' REFPKEYColumn field.
					Return [Get](CType(_container, SPRSLTable).REFPKEyColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, SPRSLTable).REFPKEyColumn, value)
				End Set
			End Property
			Public Property IDX As Integer
				Get
					' The Integer column is read back as Integer, so IDX needs no string
					' conversion on the caller's side.
					Return [Get](CType(_container, SPRSLTable).IDXColumn)
				End Get
				Set(value As Integer)
					[Set](CType(_container, SPRSLTable).IDXColumn, value)
				End Set
			End Property
			Public Property VALUE As String
				Get
					Return [Get](CType(_container, SPRSLTable).VALUEColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, SPRSLTable).VALUEColumn, value)
				End Set
			End Property
			Public Property VALUEFIC As String
				Get
					Return [Get](CType(_container, SPRSLTable).VALUEFICColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, SPRSLTable).VALUEFICColumn, value)
				End Set
			End Property
			Public Property VALUEQMODE As String
				Get
					Return [Get](CType(_container, SPRSLTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, SPRSLTable).VALUEQMODEColumn, value)
				End Set
			End Property
			Public Property VALUEINFOCONDPARAM As String
				Get
					Return [Get](CType(_container, SPRSLTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, SPRSLTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			Public Property VALUEDB As String
				Get
					Return [Get](CType(_container, SPRSLTable).VALUEDBColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, SPRSLTable).VALUEDBColumn, value)
				End Set
			End Property
		End Class

	End Class

	''' <summary>
	''' Same base columns as SPRSLTable, plus five string columns VALUE1 to VALUE5, four of which
	''' carry a ColFunction extended property.
	''' </summary>
	Public Class NUMERUSTable

		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
		Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
		Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
		Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
		Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
		Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
		Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
		''' <summary>
		''' VALUE1 to VALUE5 follow VALUEDB in column order.
		''' </summary>
		Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
		Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)
		Public ReadOnly VALUE3Column As New ModelColumn(Of String)("VALUE3", Nothing)
		Public ReadOnly VALUE4Column As New ModelColumn(Of String)("VALUE4", Nothing)
		Public ReadOnly VALUE5Column As New ModelColumn(Of String)("VALUE5", Nothing)

		''' <summary>
		''' Parameterless constructor without a parent table, used by Clone. It adds the same
		''' columns as the parent-table constructor, so a clone and its original share one column
		''' layout.
		''' </summary>
		Protected Sub New()

			MyBase.New("NUMERUS")
			AddColumns()
			InitClass()

		End Sub

		''' <summary>
		''' Builds the table as a child of an ADRSTable under the name NUMERUS.
		''' </summary>
		Public Sub New(parentTable As ADRSTable)

			MyBase.New("NUMERUS", parentTable)
			AddColumns()
			InitClass()

		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable

			Return InitClone(New NUMERUSTable())

		End Function

		''' <summary>
		''' Each ColFunction tag is written on the column object itself, right after that column is
		''' added. The mapping is VALUE1 GALBETO, VALUE2 QMODE, VALUE3 INFOCONDPARAM and VALUE5
		''' TOOLTIP. VALUE4 is left without a ColFunction entry.
		''' </summary>
		Protected Shadows Sub AddColumns()
			Columns.Add(PKEYColumn)
			Columns.Add(REFPKEYColumn)
			Columns.Add(IDXColumn)
			Columns.Add(VALUEColumn)
			Columns.Add(VALUEFICColumn)
			Columns.Add(VALUEQMODEColumn)
			Columns.Add(VALUEINFOCONDPARAMColumn)
			Columns.Add(VALUEDBColumn)
			Columns.Add(VALUE1Column)
			VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
			Columns.Add(VALUE2Column)
			VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
			Columns.Add(VALUE3Column)
			VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
			Columns.Add(VALUE4Column)
			Columns.Add(VALUE5Column)
			VALUE5Column.ExtendedProperties("ColFunction") = "TOOLTIP"
		End Sub

		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

			' Same key stamping as in SPRSLTable: the RowIdentifier becomes the primary key value.
			result(PrimaryKeyColumn) = result.RowIdentifier
			Return result

		End Function

		Public Overrides Function NewRow() As ModelRowBase

			' NewRow is the path that applies InitRow; a NUMERUSRow made directly through its
			' constructor does not pass through it.
			Return InitRow(New NUMERUSRow(Me))

		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				' Must match the row class that NewRow builds.
				Return GetType(NUMERUSRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.Detail
			End Get
		End Property

		''' <summary>
		''' Typed access to one NUMERUS row, with the same cast-and-delegate pattern as SPRSLRow.
		''' </summary>
		Public Class NUMERUSRow

			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As NUMERUSTable)
				MyBase.New(table)
			End Sub
			Public Property PKEY As String
				Get
					' The cast to NUMERUSTable fails with InvalidCastException if the row's
					' container is of another type.
					Return [Get](CType(_container, NUMERUSTable).PKEYColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, NUMERUSTable).PKEYColumn, value)
				End Set
			End Property
			Public Property REFPKEY As String
				Get
					' REFPKEyColumn resolves to REFPKEYColumn because VB names are
					' case-insensitive.
					Return [Get](CType(_container, NUMERUSTable).REFPKEyColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, NUMERUSTable).REFPKEyColumn, value)
				End Set
			End Property
			Public Property IDX As Integer
				Get
					Return [Get](CType(_container, NUMERUSTable).IDXColumn)
				End Get
				Set(value As Integer)
					[Set](CType(_container, NUMERUSTable).IDXColumn, value)
				End Set
			End Property
			Public Property VALUE As String
				Get
					Return [Get](CType(_container, NUMERUSTable).VALUEColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, NUMERUSTable).VALUEColumn, value)
				End Set
			End Property
			Public Property VALUEFIC As String
				Get
					Return [Get](CType(_container, NUMERUSTable).VALUEFICColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, NUMERUSTable).VALUEFICColumn, value)
				End Set
			End Property
			Public Property VALUEQMODE As String
				Get
					Return [Get](CType(_container, NUMERUSTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, NUMERUSTable).VALUEQMODEColumn, value)
				End Set
			End Property
			Public Property VALUEINFOCONDPARAM As String
				Get
					Return [Get](CType(_container, NUMERUSTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, NUMERUSTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			Public Property VALUEDB As String
				Get
					Return [Get](CType(_container, NUMERUSTable).VALUEDBColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, NUMERUSTable).VALUEDBColumn, value)
				End Set
			End Property
			''' <summary>
			''' The ColFunction tags belong to the columns, not to these properties, so reading or
			''' writing VALUE1 to VALUE5 here ignores them.
			''' </summary>
			Public Property VALUE1 As String
				Get
					Return [Get](CType(_container, NUMERUSTable).VALUE1Column)
				End Get
				Set(value As String)
					[Set](CType(_container, NUMERUSTable).VALUE1Column, value)
				End Set
			End Property
			Public Property VALUE2 As String
				Get
					Return [Get](CType(_container, NUMERUSTable).VALUE2Column)
				End Get
				Set(value As String)
					[Set](CType(_container, NUMERUSTable).VALUE2Column, value)
				End Set
			End Property
			Public Property VALUE3 As String
				Get
					Return [Get](CType(_container, NUMERUSTable).VALUE3Column)
				End Get
				Set(value As String)
					[Set](CType(_container, NUMERUSTable).VALUE3Column, value)
				End Set
			End Property
			Public Property VALUE4 As String
				Get
					Return [Get](CType(_container, NUMERUSTable).VALUE4Column)
				End Get
				Set(value As String)
					[Set](CType(_container, NUMERUSTable).VALUE4Column, value)
				End Set
			End Property
			Public Property VALUE5 As String
				Get
					Return [Get](CType(_container, NUMERUSTable).VALUE5Column)
				End Get
				Set(value As String)
					[Set](CType(_container, NUMERUSTable).VALUE5Column, value)
				End Set
			End Property
		End Class

	End Class

	''' <summary>
	''' Same base columns as SPRSLTable, plus VALUE1 and VALUE2, which are tagged DESC1 and DESC2.
	''' </summary>
	Public Class NATSLTable

		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
		Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
		Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
		Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
		Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
		Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
		Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)
		Public ReadOnly VALUE1Column As New ModelColumn(Of String)("VALUE1", Nothing)
		Public ReadOnly VALUE2Column As New ModelColumn(Of String)("VALUE2", Nothing)

		''' <summary>
		''' Parameterless constructor without a parent table, used by Clone. It adds the same
		''' columns as the other constructor.
		''' </summary>
		Protected Sub New()

			MyBase.New("NATSL")
			AddColumns()
			InitClass()

		End Sub

		''' <summary>
		''' Builds the table as a child of an ADRSTable under the name NATSL.
		''' </summary>
		Public Sub New(parentTable As ADRSTable)

			MyBase.New("NATSL", parentTable)
			AddColumns()
			InitClass()

		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable

			Return InitClone(New NATSLTable())

		End Function

		''' <summary>
		''' Column order is the eight base columns, then VALUE1 and VALUE2. Each one's ColFunction
		''' tag is set right after that column is added.
		''' </summary>
		Protected Shadows Sub AddColumns()
			Columns.Add(PKEYColumn)
			Columns.Add(REFPKEYColumn)
			Columns.Add(IDXColumn)
			Columns.Add(VALUEColumn)
			Columns.Add(VALUEFICColumn)
			Columns.Add(VALUEQMODEColumn)
			Columns.Add(VALUEINFOCONDPARAMColumn)
			Columns.Add(VALUEDBColumn)
			Columns.Add(VALUE1Column)
			VALUE1Column.ExtendedProperties("ColFunction") = "DESC1"
			Columns.Add(VALUE2Column)
			VALUE2Column.ExtendedProperties("ColFunction") = "DESC2"
		End Sub

		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

			' Writes the row's RowIdentifier into the primary key column before NewRow returns the
			' row.
			result(PrimaryKeyColumn) = result.RowIdentifier
			Return result

		End Function

		Public Overrides Function NewRow() As ModelRowBase

			' Me is passed as the row's table, which the NATSLRow properties cast back to
			' NATSLTable.
			Return InitRow(New NATSLRow(Me))

		End Function

		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(NATSLRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.Detail
			End Get
		End Property

		''' <summary>
		''' Typed access to one NATSL row; it keeps no values of its own.
		''' </summary>
		Public Class NATSLRow

			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As NATSLTable)
				MyBase.New(table)
			End Sub
			Public Property PKEY As String
				Get
					' A container that is not a NATSLTable makes this cast throw
					' InvalidCastException.
					Return [Get](CType(_container, NATSLTable).PKEYColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, NATSLTable).PKEYColumn, value)
				End Set
			End Property
			Public Property REFPKEY As String
				Get
					Return [Get](CType(_container, NATSLTable).REFPKEyColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, NATSLTable).REFPKEyColumn, value)
				End Set
			End Property
			Public Property IDX As Integer
				Get
					Return [Get](CType(_container, NATSLTable).IDXColumn)
				End Get
				Set(value As Integer)
					[Set](CType(_container, NATSLTable).IDXColumn, value)
				End Set
			End Property
			Public Property VALUE As String
				Get
					Return [Get](CType(_container, NATSLTable).VALUEColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, NATSLTable).VALUEColumn, value)
				End Set
			End Property
			Public Property VALUEFIC As String
				Get
					Return [Get](CType(_container, NATSLTable).VALUEFICColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, NATSLTable).VALUEFICColumn, value)
				End Set
			End Property
			Public Property VALUEQMODE As String
				Get
					Return [Get](CType(_container, NATSLTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, NATSLTable).VALUEQMODEColumn, value)
				End Set
			End Property
			Public Property VALUEINFOCONDPARAM As String
				Get
					Return [Get](CType(_container, NATSLTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, NATSLTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			Public Property VALUEDB As String
				Get
					Return [Get](CType(_container, NATSLTable).VALUEDBColumn)
				End Get
				Set(value As String)
					[Set](CType(_container, NATSLTable).VALUEDBColumn, value)
				End Set
			End Property
			''' <summary>
			''' VALUE1 and VALUE2 reach the tagged columns through the same [Get] and [Set] calls as
			''' the untagged ones.
			''' </summary>
			Public Property VALUE1 As String
				Get
					Return [Get](CType(_container, NATSLTable).VALUE1Column)
				End Get
				Set(value As String)
					[Set](CType(_container, NATSLTable).VALUE1Column, value)
				End Set
			End Property
			Public Property VALUE2 As String
				Get
					Return [Get](CType(_container, NATSLTable).VALUE2Column)
				End Get
				Set(value As String)
					[Set](CType(_container, NATSLTable).VALUE2Column, value)
				End Set
			End Property
		End Class

	End Class

End Class

End Namespace
