' Defines the data model for the MENGEIDBER list in two layers. The inner MENGEIDBERTable owns
' thirteen typed columns and creates MENGEIDBERRow objects. The outer MENGEIDBERView exposes ten
' of those columns under MENGEIDBER_-prefixed names through MENGEIDBERRowView. A view is built
' either straight over a table or beneath a parent row, and the table's CreateView picks the
' matching view constructor from the parent row's runtime type. CreateColumns pairs each view
' column with the table column it mirrors, and NewRow wraps each inner row in a row view; every
' property read or write on either row class goes through the base Get and Set with a column taken
' from the row's container.
Imports System.ComponentModel
Imports System.Windows.Controls
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen
Imports PatConstants
Imports ObroFen.Interfaces
Namespace BaseTypes.PW.AKTEFHGIIS
	''' <summary>
	''' Summary for MENGEIDBERView
	''' </summary>
	Partial Public Class MENGEIDBERView
		Inherits ObroFen.Data.Specialized.ModelView

#Region "Declare Column-Variables"
		''' <summary>
		''' The view-side columns are assigned only in CreateColumns below. Until that runs they
		''' hold Nothing, and the read-only properties further down return that Nothing unchanged.
		''' </summary>
		Protected _MENGEIDBER_IDColumn As ModelColumn(Of String, String)
		Protected _MENGEIDBER_IDFICColumn As ModelColumn(Of String, String)
		Protected _MENGEIDBER_IDQMODEColumn As ModelColumn(Of String, String)
		Protected _MENGEIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _MENGEIDBER_IDDBColumn As ModelColumn(Of String, String)

		''' <summary>
		''' The VALUE group repeats the same five suffixes as the ID group (plain, FIC, QMODE,
		''' INFOCONDPARAM, DB), each paired with the table column of the same suffix.
		''' </summary>
		Protected _MENGEIDBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _MENGEIDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _MENGEIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _MENGEIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _MENGEIDBER_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

		''' <summary>
		''' Constructor of first Level table 
		''' </summary>
		Public Sub New(ByVal mt As MENGEIDBERTable)
			' Every constructor passes the same view name "P5AKTE_MENGEIDBER", so a rename must be
			' made in all five places to keep them consistent.
			MyBase.New("P5AKTE_MENGEIDBER", mt)
		End Sub

		''' <summary>
		''' Constructor for rows
		''' </summary>
		Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
			' Used when the list hangs under a P5AKTE row view; the relation describes how that
			' parent row reaches these rows.
			MyBase.New("P5AKTE_MENGEIDBER", parentRow, relation)
		End Sub
		''' <summary>
		''' Constructor for rows
		''' </summary>
		Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
			MyBase.New("P5AKTE_MENGEIDBER", parentRow, relation)
		End Sub
		''' <summary>
		''' Constructor for rows
		''' </summary>
		Public Sub New(ByVal parentRow As MENGEIDBERRowView, ByVal relation As ModelRelation)
			' A MENGEIDBER row view can also act as parent, which lets this list nest under rows
			' of its own kind.
			MyBase.New("P5AKTE_MENGEIDBER", parentRow, relation)
		End Sub
		''' <summary>
		''' Constructor for rows
		''' </summary>
		Public Sub New(ByVal parentRow As MENGEIDBERTable.MENGEIDBERRow, ByVal relation As ModelRelation)
			MyBase.New("P5AKTE_MENGEIDBER", parentRow, relation)
		End Sub

		''' <summary>
		''' Create the references to columns.
		''' </summary>
		Protected Overrides Sub CreateColumns()

			' Fetches the table stored under "MENGEIDBER", the same name the table constructors
			' pass to their base. CType throws InvalidCastException if that entry is some other
			' table class.
			Dim thisTable As MENGEIDBERTable = CType(_tables("MENGEIDBER"), MENGEIDBERTable)

			' Each view column gets a view-side name plus the table column it reads through. PKEY,
			' REFPKEY and IDX have no counterpart here, so this view never exposes the key,
			' parent-key or index columns.
			_MENGEIDBER_IDColumn = New ModelColumn(Of String, String)("MENGEIDBER_ID", thisTable.IDColumn) : Columns.Add(_MENGEIDBER_IDColumn)
			_MENGEIDBER_IDFICColumn = New ModelColumn(Of String, String)("MENGEIDBER_IDFIC", thisTable.IDFICColumn) : Columns.Add(_MENGEIDBER_IDFICColumn)
			_MENGEIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("MENGEIDBER_IDQMODE", thisTable.IDQMODEColumn) : Columns.Add(_MENGEIDBER_IDQMODEColumn)
			_MENGEIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MENGEIDBER_IDINFOCONDPARAM", thisTable.IDINFOCONDPARAMColumn) : Columns.Add(_MENGEIDBER_IDINFOCONDPARAMColumn)
			_MENGEIDBER_IDDBColumn = New ModelColumn(Of String, String)("MENGEIDBER_IDDB", thisTable.IDDBColumn) : Columns.Add(_MENGEIDBER_IDDBColumn)

			_MENGEIDBER_VALUEColumn = New ModelColumn(Of String, String)("MENGEIDBER_VALUE", thisTable.VALUEColumn) : Columns.Add(_MENGEIDBER_VALUEColumn)
			_MENGEIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("MENGEIDBER_VALUEFIC", thisTable.VALUEFICColumn) : Columns.Add(_MENGEIDBER_VALUEFICColumn)
			_MENGEIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("MENGEIDBER_VALUEQMODE", thisTable.VALUEQMODEColumn) : Columns.Add(_MENGEIDBER_VALUEQMODEColumn)
			_MENGEIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("MENGEIDBER_VALUEINFOCONDPARAM", thisTable.VALUEINFOCONDPARAMColumn) : Columns.Add(_MENGEIDBER_VALUEINFOCONDPARAMColumn)
			_MENGEIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("MENGEIDBER_VALUEDB", thisTable.VALUEDBColumn) : Columns.Add(_MENGEIDBER_VALUEDBColumn)

		End Sub
#Region "Public Read-Only Properties to access Columns in Outer World"
		''' <summary>
		''' These properties only hand out the fields filled in CreateColumns, so row views and
		''' callers share one column instance per view.
		''' </summary>
		Public ReadOnly Property MENGEIDBER_IDColumn() As ModelColumn(Of String, String)
			Get
				Return _MENGEIDBER_IDColumn
			End Get
		End Property
		Public ReadOnly Property MENGEIDBER_IDFICColumn() As ModelColumn(Of String, String)
			Get
				Return _MENGEIDBER_IDFICColumn
			End Get
		End Property
		Public ReadOnly Property MENGEIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _MENGEIDBER_IDQMODEColumn
			End Get
		End Property
		Public ReadOnly Property MENGEIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _MENGEIDBER_IDINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property MENGEIDBER_IDDBColumn() As ModelColumn(Of String, String)
			Get
				Return _MENGEIDBER_IDDBColumn
			End Get
		End Property

		Public ReadOnly Property MENGEIDBER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _MENGEIDBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property MENGEIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _MENGEIDBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property MENGEIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _MENGEIDBER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property MENGEIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _MENGEIDBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property MENGEIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _MENGEIDBER_VALUEDBColumn
			End Get
		End Property

#End Region

		''' <summary>
		''' Wraps an inner row in a row view that belongs to this view. The CType means any inner
		''' row that is not a MENGEIDBERRow raises InvalidCastException instead of producing a
		''' wrongly typed wrapper.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New MENGEIDBERRowView(Me, CType(innerRow, MENGEIDBERTable.MENGEIDBERRow))
		End Function

		''' <summary>
		''' Reports the row view class, not the inner MENGEIDBERRow class that the table's own
		''' RowType reports.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(MENGEIDBERView.MENGEIDBERRowView)
			End Get
		End Property

#Region "TABLE SECTION"
		''' <summary>
		''' Holds the stored columns, including the key columns the view hides, and creates rows
		''' with their primary key already filled in.
		''' </summary>
		Public Class MENGEIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region "Column Properties"
#Region "Declare Column-Variables"
			''' <summary>
			''' PKEY is flagged as primary key in both constructors. REFPKEY and IDX are plain
			''' columns here; the shown code gives them no special handling.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			''' <summary>
			''' IDX is the only non-string column, so its row property is typed Int32.
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Int32)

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

#End Region

#End Region

			''' <summary>
			''' Constructor of first Level tabl
			''' </summary>
			Protected Sub New()
				' This parameterless constructor creates a table with no parent table. Clone
				' relies on it, so a copy is always first-level even when the source had a parent.
				MyBase.New("MENGEIDBER")

				' IsPKey is set right after the column is created and before AddColumns registers
				' it.
				PKEYColumn = New ModelColumn(Of String)("PKEY") : PKEYColumn.IsPKey = True
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Int32)("IDX")

				IDColumn = New ModelColumn(Of String)("ID")
				IDFICColumn = New ModelColumn(Of String)("IDFIC")
				IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
				IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
				IDDBColumn = New ModelColumn(Of String)("IDDB")

				VALUEColumn = New ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")

				' AddColumns must come after every column assignment. The fields are ReadOnly and
				' can only be set in a constructor, so calling it earlier would add Nothing for
				' the columns not yet created. InitClass runs last, once all columns are
				' registered.
				AddColumns()
				InitClass()
			End Sub
			''' <summary>
			''' Constructor of second Level table 
			''' </summary>
			''' <param name="parentTable">Parent table containing information about this collection.</param>
			Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
				' Column setup duplicates the first-level constructor line for line. Any column
				' added, removed or flagged there must be changed here too, or the two kinds of
				' table will have different shapes.
				MyBase.New("MENGEIDBER", parentTable)

				PKEYColumn = New ModelColumn(Of String)("PKEY") : PKEYColumn.IsPKey = True
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Int32)("IDX")

				IDColumn = New ModelColumn(Of String)("ID")
				IDFICColumn = New ModelColumn(Of String)("IDFIC")
				IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
				IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
				IDDBColumn = New ModelColumn(Of String)("IDDB")

				VALUEColumn = New ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
				AddColumns()
				InitClass()
			End Sub
			''' <summary>
			''' Clone
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' Builds an empty first-level table and copies over only the expressions and
				' extended properties. No rows are added here, and no parent table is carried
				' over.
				Dim ct As ObroFen.Data.ModelTable = New MENGEIDBERTable()
				Me.Expressions.CopyTo(ct.Expressions)
				' ExtendedProperties is read through ModelRowContainer, so the new table is cast
				' to that type before the copy.
				Me.ExtendedProperties.CopyTo(CType(ct, ModelRowContainer).ExtendedProperties)
				Return ct
			End Function

			''' <summary>
			''' Add columns of this table.
			''' </summary>
			''' <remarks>Do not use in generated code other than within constructors.</remarks>
			Protected Sub AddColumns()
				' Registers the columns in a fixed order: the key and index columns first, then
				' the ID group, then the VALUE group.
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

			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				' With no parent row the view is built directly over this table. Otherwise the
				' row's runtime type picks a constructor, and the first TypeOf test that matches
				' wins.
				If parentRow Is Nothing Then
					Return New MENGEIDBERView(Me)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
					Return New MENGEIDBERView(CType(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
				ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
					Return New MENGEIDBERView(CType(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
				ElseIf TypeOf parentRow Is MENGEIDBERView.MENGEIDBERRowView Then
					Return New MENGEIDBERView(CType(parentRow, MENGEIDBERView.MENGEIDBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow Then
					Return New MENGEIDBERView(CType(parentRow, MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow), parentRelation)
				Else
					' Any other parent row type is passed to the base implementation unchanged.
					Return MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function


			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Seeds the primary key column with the row's RowIdentifier, so every row from
				' NewRow starts with a key value before any caller sets a field.
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				' Every new row goes through InitRow, which is why a fresh MENGEIDBERRow already
				' carries its key.
				Return InitRow(New MENGEIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(MENGEIDBERView.MENGEIDBERTable.MENGEIDBERRow)
				End Get
			End Property

			''' <summary>
			''' Marks this table as a List kind. The view is likewise built beneath a parent row,
			''' through a relation.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.List
				End Get
			End Property


			''' <summary>
			''' Typed row over the table's columns. Every property casts _container to
			''' MENGEIDBERTable, so a row is only usable while its container is a MENGEIDBERTable.
			''' </summary>
			Public Class MENGEIDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As MENGEIDBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY() As String
					Get
						' The getter resolves the column through the container on each call, so it
						' always reads the column instance that this row's own table holds.
						Return [Get](CType(_container, MENGEIDBERTable).PKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, MENGEIDBERTable).PKEYColumn, value)
					End Set

				End Property
				Public Property REFPKEY() As String
					Get
						Return [Get](CType(_container, MENGEIDBERTable).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, MENGEIDBERTable).REFPKEYColumn, value)
					End Set

				End Property
				''' <summary>
				''' Get and Set are called with the Int32 column here, matching the IDX column
				''' declared as ModelColumn(Of Int32).
				''' </summary>
				Public Property IDX() As Int32
					Get
						Return [Get](CType(_container, MENGEIDBERTable).IDXColumn)
					End Get
					Set(ByVal value As Int32)
						[Set](CType(_container, MENGEIDBERTable).IDXColumn, value)
					End Set

				End Property

				Public Property ID() As String
					Get
						Return [Get](CType(_container, MENGEIDBERTable).IDColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, MENGEIDBERTable).IDColumn, value)
					End Set

				End Property
				Public Property IDFIC() As String
					Get
						Return [Get](CType(_container, MENGEIDBERTable).IDFICColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, MENGEIDBERTable).IDFICColumn, value)
					End Set

				End Property
				Public Property IDQMODE() As String
					Get
						Return [Get](CType(_container, MENGEIDBERTable).IDQMODEColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, MENGEIDBERTable).IDQMODEColumn, value)
					End Set

				End Property
				Public Property IDINFOCONDPARAM() As String
					Get
						Return [Get](CType(_container, MENGEIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, MENGEIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set

				End Property
				Public Property IDDB() As String
					Get
						Return [Get](CType(_container, MENGEIDBERTable).IDDBColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, MENGEIDBERTable).IDDBColumn, value)
					End Set
				End Property

				''' <summary>
				''' VALUE's setter parameter is also named value. Inside the setter, VB resolves
				''' that name to the parameter, not the property, because the language is
				''' case-insensitive.
				''' </summary>
				Public Property VALUE() As String
					Get
						Return [Get](CType(_container, MENGEIDBERTable).VALUEColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, MENGEIDBERTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return [Get](CType(_container, MENGEIDBERTable).VALUEFICColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, MENGEIDBERTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return [Get](CType(_container, MENGEIDBERTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, MENGEIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return [Get](CType(_container, MENGEIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, MENGEIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property VALUEDB() As String
					Get
						Return [Get](CType(_container, MENGEIDBERTable).VALUEDBColumn)
					End Get
					Set(ByVal value As String)
						[Set](CType(_container, MENGEIDBERTable).VALUEDBColumn, value)
					End Set
				End Property
			End Class

		End Class

#End Region

#Region "INDIVIDUAL ROWVIEW SECTION"
		''' <summary>
		''' Summary description for RowView
		''' </summary>
		Partial Public Class MENGEIDBERRowView
			Inherits ModelRowView

#Region "Properties to Access Columns"
			''' <summary>
			''' DisplayName from System.ComponentModel gives the label that property grids and
			''' data-binding tools show. Most labels are the bare column suffix without the
			''' MENGEIDBER_ prefix.
			''' </summary>
			<DisplayName("ID")>
			Public Property MENGEIDBER_ID() As String
				Get
					' Row view properties go through the view's columns, not the table's, so each
					' read passes through the ModelColumn(Of String, String) pairing set up in
					' CreateColumns.
					Return [Get](CType(_container, MENGEIDBERView).MENGEIDBER_IDColumn)
				End Get
				Set(ByVal value As String)
					[Set](CType(_container, MENGEIDBERView).MENGEIDBER_IDColumn, value)
				End Set
			End Property
			<DisplayName("IDFIC")>
			Public Property MENGEIDBER_IDFIC() As String
				Get
					Return [Get](CType(_container, MENGEIDBERView).MENGEIDBER_IDFICColumn)
				End Get
				Set(ByVal value As String)
					[Set](CType(_container, MENGEIDBERView).MENGEIDBER_IDFICColumn, value)
				End Set
			End Property
			<DisplayName("IDQMODE")>
			Public Property MENGEIDBER_IDQMODE() As String
				Get
					Return [Get](CType(_container, MENGEIDBERView).MENGEIDBER_IDQMODEColumn)
				End Get
				Set(ByVal value As String)
					[Set](CType(_container, MENGEIDBERView).MENGEIDBER_IDQMODEColumn, value)
				End Set
			End Property
			<DisplayName("IDINFOCONDPARAM")>
			Public Property MENGEIDBER_IDINFOCONDPARAM() As String
				Get
					Return [Get](CType(_container, MENGEIDBERView).MENGEIDBER_IDINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					[Set](CType(_container, MENGEIDBERView).MENGEIDBER_IDINFOCONDPARAMColumn, value)
				End Set
			End Property
			<DisplayName("IDDB")>
			Public Property MENGEIDBER_IDDB() As String
				Get
					Return [Get](CType(_container, MENGEIDBERView).MENGEIDBER_IDDBColumn)
				End Get
				Set(ByVal value As String)
					[Set](CType(_container, MENGEIDBERView).MENGEIDBER_IDDBColumn, value)
				End Set
			End Property

			''' <summary>
			''' Unlike the others, this label does not follow the suffix pattern: MENGEIDBER_VALUE
			''' is shown as "MENGEIDBER_DESC".
			''' </summary>
			<DisplayName("MENGEIDBER_DESC")>
			Public Property MENGEIDBER_VALUE() As String
				Get
					Return [Get](CType(_container, MENGEIDBERView).MENGEIDBER_VALUEColumn)
				End Get
				Set(ByVal value As String)
					[Set](CType(_container, MENGEIDBERView).MENGEIDBER_VALUEColumn, value)
				End Set
			End Property
			<DisplayName("VALUEFIC")>
			Public Property MENGEIDBER_VALUEFIC() As String
				Get
					Return [Get](CType(_container, MENGEIDBERView).MENGEIDBER_VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					[Set](CType(_container, MENGEIDBERView).MENGEIDBER_VALUEFICColumn, value)
				End Set
			End Property
			<DisplayName("VALUEQMODE")>
			Public Property MENGEIDBER_VALUEQMODE() As String
				Get
					Return [Get](CType(_container, MENGEIDBERView).MENGEIDBER_VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					[Set](CType(_container, MENGEIDBERView).MENGEIDBER_VALUEQMODEColumn, value)
				End Set
			End Property
			<DisplayName("VALUEINFOCONDPARAM")>
			Public Property MENGEIDBER_VALUEINFOCONDPARAM() As String
				Get
					Return [Get](CType(_container, MENGEIDBERView).MENGEIDBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					[Set](CType(_container, MENGEIDBERView).MENGEIDBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			''' <summary>
			''' MENGEIDBER_VALUEDB is also labelled differently, displayed simply as "MENGEIDBER"
			''' rather than "VALUEDB".
			''' </summary>
			<DisplayName("MENGEIDBER")>
			Public Property MENGEIDBER_VALUEDB() As String
				Get
					Return [Get](CType(_container, MENGEIDBERView).MENGEIDBER_VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					[Set](CType(_container, MENGEIDBERView).MENGEIDBER_VALUEDBColumn, value)
				End Set
			End Property


#End Region

		End Class
#End Region

	End Class


End Namespace
