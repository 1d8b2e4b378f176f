' Defines a typed table of eight columns and a view over it that exposes five of those columns
' under MNGIDBER_-prefixed names, each with a typed row wrapper. The table builds its columns in
' its constructors, registers them with AddColumns and then calls InitClass, and every new row
' gets its primary key from its RowIdentifier. The table's CreateView builds the view either over
' the whole table or under a parent row and relation. The view's CreateColumns then looks up the
' MNGIDBER table and binds each view column to the table column of the same suffix. Row view
' properties read and write through those view columns, so they depend on CreateColumns having
' run.
Option Strict Off
Option Explicit On

Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports PatConstants

Namespace BaseTypes.P6.LKOS

    Partial  Public Class MNGIDBERView
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' Each view column field is assigned only in CreateColumns and stays Nothing until then;
		''' the read-only properties below just return these fields.
		''' </summary>
		Protected _MNGIDBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _MNGIDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _MNGIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _MNGIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _MNGIDBER_VALUEDBColumn As ModelColumn(Of String, String)

		''' <summary>
		''' Builds a view over the whole table; every constructor passes the same view name,
		''' LKOS_MNGIDBER, to the base class.
		''' </summary>
		Public Sub New(ByVal mt As MNGIDBERTable)
			MyBase.New("LKOS_MNGIDBER", mt)
		End Sub

		''' <summary>
		''' Builds a view of the rows reached from an LKOS row view through the given relation;
		''' CreateView selects this overload for that parent type.
		''' </summary>
		Public Sub New(ByVal parentRow As LKOSView.LKOSRowView, ByVal relation As ModelRelation)
			MyBase.New("LKOS_MNGIDBER", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As LKOSView.LKOSTable.LKOSRow, ByVal relation As ModelRelation)
			MyBase.New("LKOS_MNGIDBER", parentRow, relation)
		End Sub

		''' <summary>
		''' Accepting a row view of this same table as parent lets the view be built under another
		''' MNGIDBER row through a relation.
		''' </summary>
		Public Sub New(ByVal parentRow As MNGIDBERRowView, ByVal relation As ModelRelation)
			MyBase.New("LKOS_MNGIDBER", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As MNGIDBERTable.MNGIDBERRow, ByVal relation As ModelRelation)
			MyBase.New("LKOS_MNGIDBER", parentRow, relation)
		End Sub

		''' <summary>
		''' Each view column gets a prefixed name and wraps the table column with the same suffix,
		''' and the order of the Columns.Add calls sets the view's column order. PKEY, REFPKEY and
		''' IDX get no view column, so row views cannot reach them.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			' The entry registered under MNGIDBER must be an MNGIDBERTable, or this conversion
			' fails at run time.
			Dim t As MNGIDBERTable = _tables.Value("MNGIDBER")
			_MNGIDBER_VALUEColumn = new ModelColumn(of String, String)("MNGIDBER_VALUE", t.VALUEColumn)
			Columns.Add(_MNGIDBER_VALUEColumn)
			_MNGIDBER_VALUEFICColumn = new ModelColumn(of String, String)("MNGIDBER_VALUEFIC", t.VALUEFICColumn)
			Columns.Add(_MNGIDBER_VALUEFICColumn)
			_MNGIDBER_VALUEQMODEColumn = new ModelColumn(of String, String)("MNGIDBER_VALUEQMODE", t.VALUEQMODEColumn)
			Columns.Add(_MNGIDBER_VALUEQMODEColumn)
			_MNGIDBER_VALUEINFOCONDPARAMColumn = new ModelColumn(of String, String)("MNGIDBER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn)
			Columns.Add(_MNGIDBER_VALUEINFOCONDPARAMColumn)
			_MNGIDBER_VALUEDBColumn = new ModelColumn(of String, String)("MNGIDBER_VALUEDB", t.VALUEDBColumn)
			Columns.Add(_MNGIDBER_VALUEDBColumn)
		End Sub

		Public ReadOnly Property MNGIDBER_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _MNGIDBER_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property MNGIDBER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _MNGIDBER_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property MNGIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _MNGIDBER_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property MNGIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _MNGIDBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property MNGIDBER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _MNGIDBER_VALUEDBColumn
			End Get
		End Property

		''' <summary>
		''' Wraps each inner row in a typed row view; the cast fails at run time if the inner row
		''' belongs to another table type.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New MNGIDBERRowView(Me, DirectCast(innerRow, MNGIDBERTable.MNGIDBERRow))
		End Function

		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(MNGIDBERRowView)
			End Get
		End Property

		''' <summary>
		''' Nested typed table holding all eight columns; its rows are MNGIDBERRow objects and the
		''' view above is built over it.
		''' </summary>
		Public Class MNGIDBERTable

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
			''' Clone uses this parentless constructor.
			''' </summary>
			Protected Sub New()
				MyBase.New("MNGIDBER")
				' PKEY is flagged as the primary key, and InitRow fills it in for each new row.
				PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Repeats the parentless constructor's column setup, differing only in passing the
			''' parent LKOS table, so a new column has to be added in both constructors and in
			''' AddColumns.
			''' </summary>
			Public Sub New(ByVal parentTable As LKOSView.LKOSTable)
				MyBase.New("MNGIDBER", parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of String)("VALUE")
				VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
				VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
				VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Creates a clone of the schema
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' The copy starts from the parentless constructor and is then passed through
				' InitClone.
				Return (InitClone(New MNGIDBERTable()))
			End Function

			''' <summary>
			''' A column created in a constructor but not added here is not part of the table's
			''' Columns collection.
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
			''' A Nothing parent yields a view over the whole table. Otherwise the parent's runtime
			''' type picks the matching view constructor, and any other type falls through to the
			''' base implementation. For example, an LKOSRowView parent takes the first branch and
			''' yields a view built from that row and parentRelation.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New MNGIDBERView(Me)
				Else
					If TypeOf parentRow Is LKOSView.LKOSRowView Then
						Return New MNGIDBERView(DirectCast(parentRow, LKOSView.LKOSRowView), parentRelation)
					ElseIf TypeOf parentRow Is LKOSView.LKOSTable.LKOSRow Then
						Return New MNGIDBERView(DirectCast(parentRow, LKOSView.LKOSTable.LKOSRow), parentRelation)
					ElseIf TypeOf parentRow Is MNGIDBERRowView Then
						Return New MNGIDBERView(DirectCast(parentRow, MNGIDBERRowView), parentRelation)
					ElseIf TypeOf parentRow Is MNGIDBERTable.MNGIDBERRow Then
						Return New MNGIDBERView(DirectCast(parentRow, MNGIDBERTable.MNGIDBERRow), parentRelation)
					End If
				End If
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Each new row's primary key is set to its RowIdentifier, so a row already has a
				' key when NewRow returns.
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ModelRowBase
				' New rows always pass through InitRow, so the key is assigned before the caller
				' sees the row.
				Return InitRow(New MNGIDBERRow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(MNGIDBERRow)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					' Reports the table as a Domain table to callers that branch on enumTableKind.
					Return enumTableKind.Domain
				End Get
			End Property

			''' <summary>
			''' Typed row whose properties cast _container to MNGIDBERTable on every access and read
			''' or write through that table's column fields.
			''' </summary>
			Public Class MNGIDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As MNGIDBERTable)
					MyBase.new(table)
				End Sub

			  Public Property PKEY As String
				  Get
					  Return Me.Get(DirectCast(_container, MNGIDBERTable).PKEYColumn)
				  End Get
				  Set(ByVal Value As String)
					  Me.Set(DirectCast(_container, MNGIDBERTable).PKEYColumn, Value)
				  End Set
			  End Property

			  Public Property REFPKEY As String
				  Get
					  Return Me.Get(DirectCast(_container, MNGIDBERTable).REFPKEYColumn)
				  End Get
				  Set(ByVal Value As String)
					  Me.Set(DirectCast(_container, MNGIDBERTable).REFPKEYColumn, Value)
				  End Set
			  End Property

			  ''' <summary>
			  ''' IDX is the only Integer column; the other seven are strings.
			  ''' </summary>
			  Public Property IDX As Integer
				  Get
					  Return Me.Get(DirectCast(_container, MNGIDBERTable).IDXColumn)
				  End Get
				  Set(ByVal Value As Integer)
					  Me.Set(DirectCast(_container, MNGIDBERTable).IDXColumn, Value)
				  End Set
			  End Property

			  Public Property VALUE As String
				  Get
					  Return Me.Get(DirectCast(_container, MNGIDBERTable).VALUEColumn)
				  End Get
				  Set(ByVal Value As String)
					  Me.Set(DirectCast(_container, MNGIDBERTable).VALUEColumn, Value)
				  End Set
			  End Property

			  Public Property VALUEFIC As String
				  Get
					  Return Me.Get(DirectCast(_container, MNGIDBERTable).VALUEFICColumn)
				  End Get
				  Set(ByVal Value As String)
					  Me.Set(DirectCast(_container, MNGIDBERTable).VALUEFICColumn, Value)
				  End Set
			  End Property

			  Public Property VALUEQMODE As String
				  Get
					  Return Me.Get(DirectCast(_container, MNGIDBERTable).VALUEQMODEColumn)
				  End Get
				  Set(ByVal Value As String)
					  Me.Set(DirectCast(_container, MNGIDBERTable).VALUEQMODEColumn, Value)
				  End Set
			  End Property

			  Public Property VALUEINFOCONDPARAM As String
				  Get
					  Return Me.Get(DirectCast(_container, MNGIDBERTable).VALUEINFOCONDPARAMColumn)
				  End Get
				  Set(ByVal Value As String)
					  Me.Set(DirectCast(_container, MNGIDBERTable).VALUEINFOCONDPARAMColumn, Value)
				  End Set
			  End Property

			  Public Property VALUEDB As String
				  Get
					  Return Me.Get(DirectCast(_container, MNGIDBERTable).VALUEDBColumn)
				  End Get
				  Set(ByVal Value As String)
					  Me.Set(DirectCast(_container, MNGIDBERTable).VALUEDBColumn, Value)
				  End Set
			  End Property

			End Class

		End Class
		Partial Public Class MNGIDBERRowView
			Inherits ModelRowView
	 
			''' <summary>
			''' DisplayName sets the label that System.ComponentModel consumers, such as bound
			''' grids, show for the property. Here MNGIDBER_VALUE is labelled MNGIDBER_DESC rather
			''' than by its own name.
			''' </summary>
			<System.ComponentModel.DisplayName("MNGIDBER_DESC")> _
			 Public Property MNGIDBER_VALUE As String
				Get
					' Reads through the view column that CreateColumns bound to the table's VALUE
					' column, so _container must be an MNGIDBERView.
					Return Me.Get(DirectCast(_container, MNGIDBERView).MNGIDBER_VALUEColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, MNGIDBERView).MNGIDBER_VALUEColumn, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("VALUEFIC")> _
			 Public Property MNGIDBER_VALUEFIC As String
				Get
					Return Me.Get(DirectCast(_container, MNGIDBERView).MNGIDBER_VALUEFICColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, MNGIDBERView).MNGIDBER_VALUEFICColumn, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("VALUEQMODE")> _
			 Public Property MNGIDBER_VALUEQMODE As String
				Get
					Return Me.Get(DirectCast(_container, MNGIDBERView).MNGIDBER_VALUEQMODEColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, MNGIDBERView).MNGIDBER_VALUEQMODEColumn, Value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> _
			 Public Property MNGIDBER_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(DirectCast(_container, MNGIDBERView).MNGIDBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, MNGIDBERView).MNGIDBER_VALUEINFOCONDPARAMColumn, Value)
				End Set
			End Property

			''' <summary>
			''' The VALUEDB value is shown under the plain label MNGIDBER.
			''' </summary>
			<System.ComponentModel.DisplayName("MNGIDBER")> _
			 Public Property MNGIDBER_VALUEDB As String
				Get
					Return Me.Get(DirectCast(_container, MNGIDBERView).MNGIDBER_VALUEDBColumn)
				End Get
				Set(ByVal Value As String)
					Me.Set(DirectCast(_container, MNGIDBERView).MNGIDBER_VALUEDBColumn, Value)
				End Set
			End Property

		End Class

	End Class

End Namespace
