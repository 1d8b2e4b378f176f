' Defines a typed view over the SEKTIONBER table, together with the nested table and row classes
' that the view reads from. SEKTIONBERTable owns eight raw columns. SEKTIONBERView wraps five of
' them as prefixed view columns in CreateColumns, and its row views read and write through those
' wrappers. CreateView on the table picks the matching view constructor from the runtime type of
' the parent row. Both NewRow methods produce typed rows, so callers get strongly typed access.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports System.ComponentModel

Namespace BaseTypes.P6.RGKO

	' View : SEKTIONBER
	Partial Public Class SEKTIONBERView
		Inherits ObroFen.Data.Specialized.ModelView

		' Column definitions
		Protected _SEKTIONBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _SEKTIONBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _SEKTIONBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _SEKTIONBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _SEKTIONBER_VALUEDBColumn As ModelColumn(Of String, String)

		' Table constructor
		Public Sub New(ByVal mt As SEKTIONBERTable)
			' Every constructor passes the same view name "RGKO_SEKTIONBER", so a view over the
			' base table and a view reached through a relation carry the same name.
			MyBase.New("RGKO_SEKTIONBER", mt)
		End Sub

		' Relation contructor: With parent RGKORowView
		Public Sub New(ByVal parentRow As RGKOView.RGKORowView, ByVal relation As ModelRelation)
			' The four relation constructors differ only in the parent type they accept;
			' SEKTIONBERTable.CreateView chooses among them by testing the parent row's runtime
			' type.
			MyBase.New("RGKO_SEKTIONBER", parentRow, relation)
		End Sub
		' Relation contructor: With parent RGKORow
		Public Sub New(ByVal parentRow As RGKOView.RGKOTable.RGKORow, ByVal relation As ModelRelation)
			MyBase.New("RGKO_SEKTIONBER", parentRow, relation)
		End Sub

		' Relation contructor: With parent SEKTIONBERRowView
		Public Sub New(ByVal parentRow As SEKTIONBERRowView, ByVal relation As ModelRelation)
			MyBase.New("RGKO_SEKTIONBER", parentRow, relation)
		End Sub
		' Relation contructor: With parent SEKTIONBERRow
		Public Sub New(ByVal parentRow As SEKTIONBERTable.SEKTIONBERRow, ByVal relation As ModelRelation)
			MyBase.New("RGKO_SEKTIONBER", parentRow, relation)
		End Sub

		' Column initialization
		Protected Overrides Sub CreateColumns()
			' The table is looked up under the key "SEKTIONBER", the same name SEKTIONBERTable
			' hands to its base constructor; if that key yields another type, this assignment
			' fails before any column is built.
			Dim t As SEKTIONBERTable = _tables("SEKTIONBER")

			' Only VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB are exposed; PKEY,
			' REFPKEY and IDX stay on the table only. Each view column takes the table column's
			' name prefixed with "SEKTIONBER_", for example VALUEFIC becomes SEKTIONBER_VALUEFIC,
			' and the order of the Add calls sets the column order.
			_SEKTIONBER_VALUEColumn = New ModelColumn(Of String, String)("SEKTIONBER_VALUE", t.VALUEColumn)
			MyBase.Columns.Add(_SEKTIONBER_VALUEColumn)
			_SEKTIONBER_VALUEFICColumn = New ModelColumn(Of String, String)("SEKTIONBER_VALUEFIC", t.VALUEFICColumn)
			MyBase.Columns.Add(_SEKTIONBER_VALUEFICColumn)
			_SEKTIONBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("SEKTIONBER_VALUEQMODE", t.VALUEQMODEColumn)
			MyBase.Columns.Add(_SEKTIONBER_VALUEQMODEColumn)
			_SEKTIONBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("SEKTIONBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn)
			MyBase.Columns.Add(_SEKTIONBER_VALUEINFOCONDPARAMColumn)
			_SEKTIONBER_VALUEDBColumn = New ModelColumn(Of String, String)("SEKTIONBER_VALUEDB", t.VALUEDBColumn)
			MyBase.Columns.Add(_SEKTIONBER_VALUEDBColumn)

		End Sub

		' Column getters
		Public ReadOnly Property SEKTIONBER_VALUEColumn As ModelColumn(Of String, String)
			Get
				' These getters return the fields as they stand, which hold Nothing until
				' CreateColumns has run.
				Return _SEKTIONBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property SEKTIONBER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _SEKTIONBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property SEKTIONBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _SEKTIONBER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property SEKTIONBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _SEKTIONBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property SEKTIONBER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _SEKTIONBER_VALUEDBColumn
			End Get
		End Property

		' NewRow implementation (typesafety)
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			' The inner row must be a SEKTIONBERRow, or CType throws InvalidCastException; passing
			' Me lets the row view resolve its columns through this view's getters.
			Return New SEKTIONBERRowView(Me, CType(innerRow, SEKTIONBERTable.SEKTIONBERRow))
		End Function

		Public Overrides ReadOnly Property RowType As System.Type
			Get
				' The view reports the row-view type, while the nested table reports SEKTIONBERRow
				' for its own rows.
				Return GetType(SEKTIONBERRowView)
			End Get
		End Property

		' SEKTIONBERRowView
		Partial Public Class SEKTIONBERRowView
			Inherits ModelRowView

			' Column-Getters (typesafety)
			<DisplayName("SEKTIONBER_DESC")>
			Public Property SEKTIONBER_VALUE As String
				Get
					' Each accessor casts _container to SEKTIONBERView to reach its column, so a
					' row view held by any other container type throws on access. The DisplayName
					' label "SEKTIONBER_DESC" is what property-descriptor based UI shows, not the
					' property name.
					Return Me.Get(Of String)(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEColumn, value)
				End Set
			End Property
			<DisplayName("VALUEFIC")>
			Public Property SEKTIONBER_VALUEFIC As String
				Get
					Return Me.Get(Of String)(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEFICColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEFICColumn, value)
				End Set
			End Property
			<DisplayName("VALUEQMODE")>
			Public Property SEKTIONBER_VALUEQMODE As String
				Get
					Return Me.Get(Of String)(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEQMODEColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEQMODEColumn, value)
				End Set
			End Property
			<DisplayName("VALUEINFOCONDPARAM")>
			Public Property SEKTIONBER_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(Of String)(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			''' <summary>
			''' This property is labelled "SEKTIONBER" for display, although it maps the VALUEDB
			''' table column.
			''' </summary>
			<DisplayName("SEKTIONBER")>
			Public Property SEKTIONBER_VALUEDB As String
				Get
					Return Me.Get(Of String)(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEDBColumn)
				End Get
				Set(ByVal value As String)
					Me.Set(Of String)(CType(_container, SEKTIONBERView).SEKTIONBER_VALUEDBColumn, value)
				End Set
			End Property

		End Class

		' Typesafe (view) table implementation
		Public Class SEKTIONBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			' Column definitions
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

			' Standalone table constructor
			Protected Sub New()
				MyBase.New("SEKTIONBER")
				' Only PKEY is flagged as the key column. Because the column fields are ReadOnly,
				' they can be assigned only in a constructor, and all of them must exist before
				' AddColumns registers them.
				PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Integer)("IDX")
				VALUEColumn = New ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
				' AddColumns must follow the assignments above, or it would add Nothing; InitClass
				' then runs on the fully registered column set.
				AddColumns()
				InitClass()
			End Sub

			' Table constructor: With parent RGKOTable
			Public Sub New(ByVal parentTable As RGKOView.RGKOTable)
				' The column setup is the same as in the parameterless constructor; the only
				' difference is that the parent RGKO table is passed to the base.
				MyBase.New("SEKTIONBER", parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Integer)("IDX")
				VALUEColumn = New ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
				AddColumns()
				InitClass()
			End Sub

			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' The clone starts from the protected parameterless constructor, which passes no
				' parent table to the base, before InitClone receives it.
				Return InitClone(New SEKTIONBERTable)
			End Function
			Protected Sub AddColumns()
				' This order fixes the column positions for every instance: PKEY first, REFPKEY
				' second, IDX third, then the five value columns.
				MyBase.Columns.Add(PKEYColumn)
				MyBase.Columns.Add(REFPKEYColumn)
				MyBase.Columns.Add(IDXColumn)
				MyBase.Columns.Add(VALUEColumn)
				MyBase.Columns.Add(VALUEFICColumn)
				MyBase.Columns.Add(VALUEQMODEColumn)
				MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
				MyBase.Columns.Add(VALUEDBColumn)
			End Sub

			' View factory (parent row)
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				' With no parent row, the view covers the whole table instead of the rows under
				' one parent.
				If parentRow Is Nothing Then Return New SEKTIONBERView(Me) ' Reference to base table.

				Dim v As ObroFen.Data.ModelView

				' The type tests run in order and the first match wins. For example, an RGKORow
				' skips the first test and takes the second branch. A row of any type not listed
				' falls through to the base implementation.
				If TypeOf parentRow Is RGKOView.RGKORowView Then
					v = New SEKTIONBERView(CType(parentRow, RGKOView.RGKORowView), parentRelation)
				ElseIf TypeOf parentRow Is RGKOView.RGKOTable.RGKORow Then
					v = New SEKTIONBERView(CType(parentRow, RGKOView.RGKOTable.RGKORow), parentRelation)
				ElseIf TypeOf parentRow Is SEKTIONBERRowView Then
					v = New SEKTIONBERView(CType(parentRow, SEKTIONBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is SEKTIONBERTable.SEKTIONBERRow Then
					v = New SEKTIONBERView(CType(parentRow, SEKTIONBERTable.SEKTIONBERRow), parentRelation)
				Else
					v = MyBase.CreateView(parentRelation, parentRow)
				End If

				Return v

			End Function

			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Each new row gets its RowIdentifier written into the primary key column, so a
				' row from NewRow already has a key before any value is set.
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				' NewRow always routes through InitRow, so rows created here never start with an
				' empty key.
				Return InitRow(New SEKTIONBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(SEKTIONBERRow)
				End Get
			End Property
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					' The table reports the SYSTEM kind whether it was built standalone or under
					' an RGKO parent.
					Return PatConstants.enumTableKind.SYSTEM
				End Get
			End Property

			' Typesafe row implementation
			Public Class SEKTIONBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As SEKTIONBERTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As String
					Get
						' Row accessors cast _container to SEKTIONBERTable to find the column
						' fields, so a row must belong to a SEKTIONBERTable, or every property
						' access throws.
						Return Me.Get(Of String)(CType(_container, SEKTIONBERTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(_container, SEKTIONBERTable).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY As String
					Get
						Return Me.Get(Of String)(CType(_container, SEKTIONBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(_container, SEKTIONBERTable).REFPKEYColumn, value)
					End Set
				End Property
				Public Property IDX As Integer
					Get
						' IDX is the only Integer column; every other column holds strings.
						Return Me.Get(Of Integer)(CType(_container, SEKTIONBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(Of Integer)(CType(_container, SEKTIONBERTable).IDXColumn, value)
					End Set
				End Property
				Public Property VALUE As String
					Get
						Return Me.Get(Of String)(CType(_container, SEKTIONBERTable).VALUEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(_container, SEKTIONBERTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC As String
					Get
						Return Me.Get(Of String)(CType(_container, SEKTIONBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(_container, SEKTIONBERTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE As String
					Get
						Return Me.Get(Of String)(CType(_container, SEKTIONBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(_container, SEKTIONBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(Of String)(CType(_container, SEKTIONBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(_container, SEKTIONBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property VALUEDB As String
					Get
						Return Me.Get(Of String)(CType(_container, SEKTIONBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.Set(Of String)(CType(_container, SEKTIONBERTable).VALUEDBColumn, value)
					End Set
				End Property
			End Class


		End Class

	End Class

End Namespace
