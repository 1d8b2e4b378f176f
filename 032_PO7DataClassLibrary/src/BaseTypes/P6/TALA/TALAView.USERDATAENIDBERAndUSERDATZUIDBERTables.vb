' Defines two nested table types on the partial TALAView with the same thirteen-column schema and
' a few typed properties on TALARowView. The two tables differ only in the table name they pass to
' the base constructor. Each table holds its columns as read-only fields and registers them with
' AddColumns before InitClass runs. NewRow builds the matching typed row and passes it through
' InitRow, which copies the row's identifier into the primary key column. Each typed row property
' reads or writes a value by casting the row's _container back to its owning table and passing one
' of that table's column fields to the base Get or Set.
#Region "ImportsDeclarations"
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

#End Region
Namespace BaseTypes.P6.TALA
Partial Public Class TALAView


	Inherits ObroFen.Data.Specialized.ModelView


#Region "Nested type: USERDATAENIDBERTable"

	''' <summary>
	''' Table registered under the name "USERDATAENIDBER"; its columns are instance fields, so each
	''' table instance, clones included, has its own column objects.
	''' </summary>
	Public Class USERDATAENIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable


		''' <summary>
		''' PKEY is the only column here flagged IsPKey, so it is the column InitRow fills with the
		''' row identifier through PrimaryKeyColumn.
		''' </summary>
		Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

		Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")

		''' <summary>
		''' IDX is the only Integer column; every other column in this table holds a String.
		''' </summary>
		Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

		Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")

		Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")

		Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")

		Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")

		Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")

		Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")

		Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")

		Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")

		Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")

		Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

		''' <summary>
		''' The parameterless constructor is protected and used by Clone; it builds the table
		''' without a parent TALATable.
		''' </summary>
		Protected Sub New()
			MyBase.New("USERDATAENIDBER")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Callers outside the class use this constructor, which ties the table to a parent
		''' TALATable. AddColumns runs before InitClass, so the column list is complete by the time
		''' InitClass is called.
		''' </summary>
		Public Sub New(parentTable As TALATable)
			MyBase.New("USERDATAENIDBER", parentTable)
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Clone creates a fresh instance through the protected constructor, so the copy already
		''' has all thirteen columns before InitClone fills it in from this table.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New USERDATAENIDBERTable())
		End Function

		''' <summary>
		''' The order of the Add calls fixes each column's position in Columns. USERDATZUIDBERTable
		''' uses the same order, so both tables line up column for column.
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
		''' Each row created through NewRow gets its primary key set to its RowIdentifier before the
		''' caller sees it, so new rows start with a non-blank key taken from the base row.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		#Region "Nested type: USERDATAENIDBERRow"

		''' <summary>
		''' Typed row for USERDATAENIDBERTable; every property forwards to the base Get or Set,
		''' using the column field of the table that owns the row.
		''' </summary>
		Public Class USERDATAENIDBERRow
			Inherits ObroFen.Data.ModelRow


			Public Sub New(table As USERDATAENIDBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY() As String
				Get
					' CType throws InvalidCastException if _container is not a
					' USERDATAENIDBERTable, so these properties only work on rows created by this
					' table.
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
			''' Goes through the Integer column, so the value passes through the base Get and Set
			''' typed as Integer rather than as text.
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

		#End Region


		''' <summary>
		''' NewRow is the path that applies InitRow. A USERDATAENIDBERRow created directly with New
		''' skips InitRow and gets no primary key from it.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New USERDATAENIDBERRow(Me))
		End Function


		''' <summary>
		''' Must name the same type that NewRow creates, so code that works from RowType sees the
		''' class of the rows this table actually produces.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(USERDATAENIDBERRow)
			End Get
		End Property

		''' <summary>
		''' Reports ModelView as the table kind, even though the class derives from ModelTable.
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.ModelView
			End Get
		End Property
	End Class

#End Region


#Region "Nested type: USERDATZUIDBERTable"

	''' <summary>
	''' Same column set, row layout and behaviour as USERDATAENIDBERTable, but registered under the
	''' name "USERDATZUIDBER". A change to one table's columns has to be made in both to keep them
	''' alike.
	''' </summary>
	Public Class USERDATZUIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable


		Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}

		Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")

		Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")

		Public ReadOnly IDColumn As New ModelColumn(Of String)("ID")

		Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC")

		Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE")

		Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM")

		Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB")

		Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")

		Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")

		Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")

		Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")

		Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

		''' <summary>
		''' Protected constructor used by Clone; it builds the table without a parent.
		''' </summary>
		Protected Sub New()
			MyBase.New("USERDATZUIDBER")
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Ties the table to its parent TALATable. The columns are added before InitClass is
		''' called.
		''' </summary>
		Public Sub New(parentTable As TALATable)
			MyBase.New("USERDATZUIDBER", parentTable)
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' The clone starts from a new instance that already has its columns, and InitClone then
		''' fills it from this table.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New USERDATZUIDBERTable())
		End Function

		''' <summary>
		''' Same column order as USERDATAENIDBERTable, so positions in Columns match between the two
		''' tables.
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
		''' Stamps each new row's primary key with its RowIdentifier, so rows made through NewRow
		''' start with a key.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		#Region "Nested type: USERDATZUIDBERRow"

		''' <summary>
		''' Typed row whose properties cast _container to USERDATZUIDBERTable, so they throw
		''' InvalidCastException on a row that belongs to any other table type.
		''' </summary>
		Public Class USERDATZUIDBERRow
			Inherits ObroFen.Data.ModelRow


			Public Sub New(table As USERDATZUIDBERTable)
				MyBase.New(table)
			End Sub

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

		#End Region


		''' <summary>
		''' Goes through InitRow, so the returned row already carries its primary key.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New USERDATZUIDBERRow(Me))
		End Function


		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(USERDATZUIDBERRow)
			End Get
		End Property

		''' <summary>
		''' Reports the same ModelView table kind as USERDATAENIDBERTable.
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.ModelView
			End Get
		End Property
	End Class

#End Region


#Region "Nested type: TALARowView"

	Partial Public Class TALARowView
		Inherits ModelRowView


		''' <summary>
		''' DisplayName gives this property the column name without the TALA_ prefix wherever
		''' System.ComponentModel metadata is read, such as in data binding or a property grid.
		''' </summary>
		<System.ComponentModel.DisplayName("AKTSTAOP")>
		Public Property TALA_AKTSTAOP() As String
			Get
				' The outer CType turns the TALAView column field into ModelColumn(Of String) so
				' that the generic Get(Of String) can be used. The cast throws if the field holds
				' a column of a different value type.
				Return [Get](Of String)(CType(CType(_container, TALAView).TALA_AKTSTAOPColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				[Set](Of String)(CType(CType(_container, TALAView).TALA_AKTSTAOPColumn, ModelColumn(Of String)), value)
			End Set
		End Property
		<System.ComponentModel.DisplayName("ALLGDATOP")>
		Public Property TALA_ALLGDATOP() As String
			Get
				Return [Get](Of String)(CType(CType(_container, TALAView).TALA_ALLGDATOPColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				[Set](Of String)(CType(CType(_container, TALAView).TALA_ALLGDATOPColumn, ModelColumn(Of String)), value)
			End Set
		End Property
		<System.ComponentModel.DisplayName("ALLGDATWRT")>
		Public Property TALA_ALLGDATWRT() As String
			Get
				Return [Get](Of String)(CType(CType(_container, TALAView).TALA_ALLGDATWRTColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				[Set](Of String)(CType(CType(_container, TALAView).TALA_ALLGDATWRTColumn, ModelColumn(Of String)), value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("BEZEICHNUNG")>
		Public Property TALA_BEZEICHNUNG() As String
			Get
				Return [Get](Of String)(CType(CType(_container, TALAView).TALA_BEZEICHNUNGColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				[Set](Of String)(CType(CType(_container, TALAView).TALA_BEZEICHNUNGColumn, ModelColumn(Of String)), value)
			End Set
		End Property
		<System.ComponentModel.DisplayName("BNLNDOP")>
		Public Property TALA_BNLNDOP() As String
			Get
				Return [Get](Of String)(CType(CType(_container, TALAView).TALA_BNLNDOPColumn, ModelColumn(Of String)))
			End Get
			Set(value As String)
				[Set](Of String)(CType(CType(_container, TALAView).TALA_BNLNDOPColumn, ModelColumn(Of String)), value)
			End Set
		End Property
		''' <summary>
		''' The DATUMÄN properties are typed as Date and go through ModelColumn(Of Date), so callers
		''' get a Date value rather than text.
		''' </summary>
		<System.ComponentModel.DisplayName("DATUMÄN1")>
		Public Property TALA_DATUMÄN1() As Date
			Get
				' Same double cast as the String properties, here with ModelColumn(Of Date). The
				' cast fails if the TALA_DATUMÄN1Column field is not a Date column.
				Return [Get](Of Date)(CType(CType(_container, TALAView).TALA_DATUMÄN1Column, ModelColumn(Of Date)))
			End Get
			Set(value As Date)
				[Set](Of Date)(CType(CType(_container, TALAView).TALA_DATUMÄN1Column, ModelColumn(Of Date)), value)
			End Set
		End Property
		<System.ComponentModel.DisplayName("DATUMÄN2")>
		Public Property TALA_DATUMÄN2() As Date
			Get
				Return [Get](Of Date)(CType(CType(_container, TALAView).TALA_DATUMÄN2Column, ModelColumn(Of Date)))
			End Get
			Set(value As Date)
				[Set](Of Date)(CType(CType(_container, TALAView).TALA_DATUMÄN2Column, ModelColumn(Of Date)), value)
			End Set
		End Property
		<System.ComponentModel.DisplayName("DATUMÄN3")>
		Public Property TALA_DATUMÄN3() As Date
			Get
				Return [Get](Of Date)(CType(CType(_container, TALAView).TALA_DATUMÄN3Column, ModelColumn(Of Date)))
			End Get
			Set(value As Date)
				[Set](Of Date)(CType(CType(_container, TALAView).TALA_DATUMÄN3Column, ModelColumn(Of Date)), value)
			End Set
		End Property


	End Class

#End Region
End Class
End Namespace
