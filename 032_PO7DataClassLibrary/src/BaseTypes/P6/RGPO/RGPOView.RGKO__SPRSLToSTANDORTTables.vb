' Defines typed table classes that RGPOView holds for RGKO__ child data. Three tables are
' complete, and a fourth gets its columns, constructors and clone here. Each table is keyed by a
' string PKEY and also carries REFPKEY, an Integer IDX and five string VALUE columns. Both
' constructors of each table register the columns in AddColumns and then call InitClass, so the
' schema is in place before base setup. NewRow builds the nested typed row and passes it through
' InitRow, which writes the row identifier into the key column before returning it. The nested row
' classes read and write each field by casting their container back to the owning table and using
' that table's column objects.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PatConstants

Namespace BaseTypes.P6.RGPO
Partial Public Class RGPOView
	Inherits ObroFen.Data.Specialized.ModelView

#Region ".. RGKO__ tables specializations .."

	Partial Public Class RGKO__SPRSLTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' IsPKey marks PKEY as the key column. The column objects are instance fields, so each
		''' table instance owns its own set, and row properties must reach them through their table
		''' rather than through a shared definition.
		''' </summary>
		Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
		''' <summary>
		''' IDX is the only non-string column here; the matching row property is typed Integer.
		''' </summary>
		Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
		Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
		Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
		Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
		Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
		Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

		''' <summary>
		''' Clone uses this constructor to make an empty instance with no parent table. It is
		''' Protected, so outside code creates tables through the overload that takes a parent.
		''' </summary>
		Protected Sub New()
			MyBase.New("RGKO__SPRSL")
			' Columns are added before InitClass runs, so whatever InitClass does already sees all
			' eight columns.
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Only an RGKO__RGKOTable is accepted as parent, which ties this table beneath that one.
		''' </summary>
		Public Sub New(ByVal parentTable As RGKO__RGKOTable)
			MyBase.New("RGKO__SPRSL", parentTable)
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Builds a blank RGKO__SPRSLTable through the protected constructor and hands it to
		''' InitClone. The result keeps this exact type, so rows created by the clone still pass the
		''' DirectCast in the row properties.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New RGKO__SPRSLTable)
		End Function

		''' <summary>
		''' Registers the column fields in declaration order. A column declared above but left out
		''' here would exist as a field without being part of Columns.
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

		Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			' Seeds the key column with the row's own identifier, so a new row has a key value
			' before the caller sets PKEY. A caller that assigns PKEY afterwards overwrites this
			' seed.
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			' Create rows through this method rather than with New RGKO__SPRSLRow directly,
			' because only this path runs InitRow and assigns the key.
			Return InitRow(New RGKO__SPRSLRow(Me))
		End Function

		''' <summary>
		''' Must name the same class that NewRow instantiates, or the reported type and the created
		''' rows would disagree.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(RGKO__SPRSLRow)
			End Get
		End Property

		''' <summary>
		''' Every table in this file reports enumTableKind.ITSelf.
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As enumTableKind
			Get
				Return enumTableKind.ITSelf
			End Get
		End Property

		Public Class RGKO__SPRSLRow
			Inherits ObroFen.Data.ModelRow

			''' <summary>
			''' The row stores the table passed here, and its property accessors later cast that
			''' table back to RGKO__SPRSLTable.
			''' </summary>
			Public Sub New(ByVal table As RGKO__SPRSLTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY() As String
				Get
					' DirectCast throws InvalidCastException if _container is not an
					' RGKO__SPRSLTable, so a row only works inside the table type it was built
					' for.
					Return [Get](DirectCast(_container, RGKO__SPRSLTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					[Set](DirectCast(_container, RGKO__SPRSLTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY() As String
				Get
					Return [Get](DirectCast(_container, RGKO__SPRSLTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					[Set](DirectCast(_container, RGKO__SPRSLTable).REFPKEYColumn, value)
				End Set
			End Property

			''' <summary>
			''' Reads and writes through the Integer-typed column, so this class does no conversion.
			''' </summary>
			Public Property IDX() As Integer
				Get
					Return [Get](DirectCast(_container, RGKO__SPRSLTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					[Set](DirectCast(_container, RGKO__SPRSLTable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE() As String
				Get
					Return [Get](DirectCast(_container, RGKO__SPRSLTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					[Set](DirectCast(_container, RGKO__SPRSLTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC() As String
				Get
					Return [Get](DirectCast(_container, RGKO__SPRSLTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					[Set](DirectCast(_container, RGKO__SPRSLTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE() As String
				Get
					Return [Get](DirectCast(_container, RGKO__SPRSLTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					[Set](DirectCast(_container, RGKO__SPRSLTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return [Get](DirectCast(_container, RGKO__SPRSLTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					[Set](DirectCast(_container, RGKO__SPRSLTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB() As String
				Get
					Return [Get](DirectCast(_container, RGKO__SPRSLTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					[Set](DirectCast(_container, RGKO__SPRSLTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class

	''' <summary>
	''' Has the same columns, key seeding and row pattern as RGKO__SPRSLTable. It differs only in
	''' the table name passed to the base and in its own row class.
	''' </summary>
	Public Class RGKO__SRECNRTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
		Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
		Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
		Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
		Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
		Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
		Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

		Protected Sub New()
			MyBase.New("RGKO__SRECNR")
			AddColumns()
			InitClass()
		End Sub

		Public Sub New(ByVal parentTable As RGKO__RGKOTable)
			MyBase.New("RGKO__SRECNR", parentTable)
			AddColumns()
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' Clones through the parameterless constructor, keeping the RGKO__SRECNRTable type so
			' the row casts still hold.
			Return InitClone(New RGKO__SRECNRTable)
		End Function

		Protected Sub AddColumns()

			' Uses the same column order as the sibling tables.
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
			' Gives a new row its identifier as the initial key, as in the sibling tables.
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			' This is the only path that runs InitRow for RGKO__SRECNRRow, so rows made elsewhere
			' start without the seeded key.
			Return InitRow(New RGKO__SRECNRRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(RGKO__SRECNRRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind() As enumTableKind
			Get
				Return enumTableKind.ITSelf
			End Get
		End Property

		Public Class RGKO__SRECNRRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As RGKO__SRECNRTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY() As String
				Get
					' The cast targets RGKO__SRECNRTable. A row of this class placed in a sibling
					' table with identical columns would still fail here.
					Return [Get](DirectCast(_container, RGKO__SRECNRTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					[Set](DirectCast(_container, RGKO__SRECNRTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY() As String
				Get
					Return [Get](DirectCast(_container, RGKO__SRECNRTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					[Set](DirectCast(_container, RGKO__SRECNRTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX() As Integer
				Get
					' The Integer column keeps IDX numeric here as well.
					Return [Get](DirectCast(_container, RGKO__SRECNRTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					[Set](DirectCast(_container, RGKO__SRECNRTable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE() As String
				Get
					Return [Get](DirectCast(_container, RGKO__SRECNRTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					[Set](DirectCast(_container, RGKO__SRECNRTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC() As String
				Get
					Return [Get](DirectCast(_container, RGKO__SRECNRTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					[Set](DirectCast(_container, RGKO__SRECNRTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE() As String
				Get
					Return [Get](DirectCast(_container, RGKO__SRECNRTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					[Set](DirectCast(_container, RGKO__SRECNRTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return [Get](DirectCast(_container, RGKO__SRECNRTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					[Set](DirectCast(_container, RGKO__SRECNRTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB() As String
				Get
					Return [Get](DirectCast(_container, RGKO__SRECNRTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					[Set](DirectCast(_container, RGKO__SRECNRTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class

	''' <summary>
	''' A third table with the identical column set, registered under the name RGKO__STANDORT.
	''' </summary>
	Public Class RGKO__STANDORTTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
		Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
		Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
		Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
		Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
		Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
		Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

		Protected Sub New()
			MyBase.New("RGKO__STANDORT")
			' Runs AddColumns before InitClass, as the sibling tables do.
			AddColumns()
			InitClass()
		End Sub

		Public Sub New(ByVal parentTable As RGKO__RGKOTable)
			MyBase.New("RGKO__STANDORT", parentTable)
			AddColumns()
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' The protected constructor gives the clone the same concrete type, which its rows
			' depend on when they cast their container.
			Return InitClone(New RGKO__STANDORTTable)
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
			' Seeds the key from the row identifier, so a freshly created row is keyed even if
			' PKEY is never assigned.
			result.Item(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			' NewRow is the only path shown here that runs InitRow for RGKO__STANDORTRow.
			Return InitRow(New RGKO__STANDORTRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				' Must stay in step with the class created in NewRow.
				Return GetType(RGKO__STANDORTRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind() As enumTableKind
			Get
				Return enumTableKind.ITSelf
			End Get
		End Property

		Public Class RGKO__STANDORTRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(ByVal table As RGKO__STANDORTTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY() As String
				Get
					' Fails with InvalidCastException when the row's container is not an
					' RGKO__STANDORTTable.
					Return [Get](DirectCast(_container, RGKO__STANDORTTable).PKEYColumn)
				End Get
				Set(ByVal value As String)
					[Set](DirectCast(_container, RGKO__STANDORTTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY() As String
				Get
					Return [Get](DirectCast(_container, RGKO__STANDORTTable).REFPKEYColumn)
				End Get
				Set(ByVal value As String)
					[Set](DirectCast(_container, RGKO__STANDORTTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX() As Integer
				Get
					' Typed as Integer through the IDX column.
					Return [Get](DirectCast(_container, RGKO__STANDORTTable).IDXColumn)
				End Get
				Set(ByVal value As Integer)
					[Set](DirectCast(_container, RGKO__STANDORTTable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE() As String
				Get
					Return [Get](DirectCast(_container, RGKO__STANDORTTable).VALUEColumn)
				End Get
				Set(ByVal value As String)
					[Set](DirectCast(_container, RGKO__STANDORTTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC() As String
				Get
					Return [Get](DirectCast(_container, RGKO__STANDORTTable).VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					[Set](DirectCast(_container, RGKO__STANDORTTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE() As String
				Get
					Return [Get](DirectCast(_container, RGKO__STANDORTTable).VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					[Set](DirectCast(_container, RGKO__STANDORTTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return [Get](DirectCast(_container, RGKO__STANDORTTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					[Set](DirectCast(_container, RGKO__STANDORTTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB() As String
				Get
					Return [Get](DirectCast(_container, RGKO__STANDORTTable).VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					[Set](DirectCast(_container, RGKO__STANDORTTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class

	Partial Public Class RGKO__STATUSTable
		Inherits ObroFen.Data.Specialized.ModelTable

		''' <summary>
		''' Declares the same eight column fields as the sibling tables, with PKEY as the key.
		''' </summary>
		Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY")
		Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX")
		Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE")
		Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC")
		Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE")
		Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM")
		Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB")

		Protected Sub New()
			MyBase.New("RGKO__STATUS")
			AddColumns()
			' Both constructors call AddColumns and then InitClass, in the same order as the
			' sibling tables.
			InitClass()
		End Sub

		Public Sub New(ByVal parentTable As RGKO__RGKOTable)
			' Like its siblings, this table accepts only an RGKO__RGKOTable as parent.
			MyBase.New("RGKO__STATUS", parentTable)
			AddColumns()
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			' Builds the clone from a blank RGKO__STATUSTable made by the protected constructor,
			' so it keeps this table's concrete type.
			Return InitClone(New RGKO__STATUSTable)
		End Function

	End Class

#End Region

End Class
End Namespace
