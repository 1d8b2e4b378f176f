' Defines a typed view over a table whose rows hold a key, a parent reference, an integer index
' and ten string fields in two parallel groups, ID* and VALUE*. The nested table class declares
' the storage columns, creates and keys new rows, and picks which view constructor to use for a
' given parent row. The outer view's CreateColumns binds one view column to each of the ten string
' table columns. Row views read and write values through those view columns, while table rows use
' the table columns directly. The view can only work after a S01TEXTIDBERTable is registered under
' the key "S01TEXTIDBER", because CreateColumns looks it up there.
Option Explicit On 
Option Strict On

Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports PatConstants

Namespace BaseTypes.P6.IDSF

	Partial Public Class S01TEXTIDBERView
		Inherits ObroFen.Data.Specialized.ModelView

#Region " Custom Table-Generated Column Declarations Code "

		''' <summary>
		''' View-level columns, each bound in CreateColumns to the table column with the same
		''' suffix. They stay Nothing until CreateColumns has run, and the row-view properties reach
		''' data only through them.
		''' </summary>
		Protected _S01TEXTIDBER_IDColumn As ModelColumn(Of String, String)
		Protected _S01TEXTIDBER_IDFICColumn As ModelColumn(Of String, String)
		Protected _S01TEXTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
		Protected _S01TEXTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _S01TEXTIDBER_IDDBColumn As ModelColumn(Of String, String)
		Protected _S01TEXTIDBER_VALUEColumn As ModelColumn(Of String, String)
		Protected _S01TEXTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _S01TEXTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _S01TEXTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _S01TEXTIDBER_VALUEDBColumn As ModelColumn(Of String, String)

#End Region

#Region " Constructor Code "

		''' <summary>
		''' Root view directly over a table. Every constructor passes the same view name
		''' "IDSF_S01TEXTIDBER", so all views built here share that name whatever their parent.
		''' </summary>
		Public Sub New(ByVal mt As S01TEXTIDBERTable)
			MyBase.New("IDSF_S01TEXTIDBER", mt)
		End Sub

		''' <summary>
		''' Child view under an IDSF row view. The four parent-row overloads match, one for one, the
		''' four typed branches in S01TEXTIDBERTable.CreateView.
		''' </summary>
		Public Sub New(ByVal parentRow As IDSFView.IDSFRowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("IDSF_S01TEXTIDBER", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As IDSFView.IDSFTable.IDSFRow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("IDSF_S01TEXTIDBER", parentRow, relation)
		End Sub

		''' <summary>
		''' The parent may also be a row of this same type, so these views can be nested under their
		''' own rows through the given relation.
		''' </summary>
		Public Sub New(ByVal parentRow As S01TEXTIDBERRowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("IDSF_S01TEXTIDBER", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As S01TEXTIDBERTable.S01TEXTIDBERRow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("IDSF_S01TEXTIDBER", parentRow, relation)
		End Sub
#End Region

#Region " CreateColumns Code "

		''' <summary>
		''' Builds the view's columns from the table registered under "S01TEXTIDBER". Only the ten
		''' string columns are mapped; PKEY, REFPKEY and IDX get no view column, so a row view
		''' cannot reach them.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			' The registered entry must be a S01TEXTIDBERTable; any other type makes CType throw
			' InvalidCastException before any column is created.
			Dim mytable As S01TEXTIDBERTable = CType(_tables("S01TEXTIDBER"), S01TEXTIDBERTable)
			' View column names carry the "S01TEXTIDBER_" prefix, while the bound table column
			' uses the bare name. For example, view column "S01TEXTIDBER_ID" reads table column
			' "ID".
			_S01TEXTIDBER_IDColumn = New ModelColumn(Of String, String)("S01TEXTIDBER_ID", mytable.IDColumn, Nothing, Nothing)
			' Columns are added in the same relative order the table uses after IDX: the ID group
			' first, then the VALUE group.
			Columns.Add(_S01TEXTIDBER_IDColumn)
			_S01TEXTIDBER_IDFICColumn = New ModelColumn(Of String, String)("S01TEXTIDBER_IDFIC", mytable.IDFICColumn, Nothing, Nothing)
			Columns.Add(_S01TEXTIDBER_IDFICColumn)
			_S01TEXTIDBER_IDQMODEColumn = New ModelColumn(Of String, String)("S01TEXTIDBER_IDQMODE", mytable.IDQMODEColumn, Nothing, Nothing)
			Columns.Add(_S01TEXTIDBER_IDQMODEColumn)
			_S01TEXTIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)("S01TEXTIDBER_IDINFOCONDPARAM", mytable.IDINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_S01TEXTIDBER_IDINFOCONDPARAMColumn)
			_S01TEXTIDBER_IDDBColumn = New ModelColumn(Of String, String)("S01TEXTIDBER_IDDB", mytable.IDDBColumn, Nothing, Nothing)
			Columns.Add(_S01TEXTIDBER_IDDBColumn)
			_S01TEXTIDBER_VALUEColumn = New ModelColumn(Of String, String)("S01TEXTIDBER_VALUE", mytable.VALUEColumn, Nothing, Nothing)
			Columns.Add(_S01TEXTIDBER_VALUEColumn)
			_S01TEXTIDBER_VALUEFICColumn = New ModelColumn(Of String, String)("S01TEXTIDBER_VALUEFIC", mytable.VALUEFICColumn, Nothing, Nothing)
			Columns.Add(_S01TEXTIDBER_VALUEFICColumn)
			_S01TEXTIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("S01TEXTIDBER_VALUEQMODE", mytable.VALUEQMODEColumn, Nothing, Nothing)
			Columns.Add(_S01TEXTIDBER_VALUEQMODEColumn)
			_S01TEXTIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("S01TEXTIDBER_VALUEINFOCONDPARAM", mytable.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Columns.Add(_S01TEXTIDBER_VALUEINFOCONDPARAMColumn)
			_S01TEXTIDBER_VALUEDBColumn = New ModelColumn(Of String, String)("S01TEXTIDBER_VALUEDB", mytable.VALUEDBColumn, Nothing, Nothing)
			Columns.Add(_S01TEXTIDBER_VALUEDBColumn)
		End Sub
#End Region

#Region " Public Properties "

		''' <summary>
		''' These getters return the fields as they are, so each one yields Nothing if called before
		''' CreateColumns.
		''' </summary>
		Public ReadOnly Property S01TEXTIDBER_IDColumn As ModelColumn(Of String, String)
			Get
				Return _S01TEXTIDBER_IDColumn
			End Get
		End Property
		Public ReadOnly Property S01TEXTIDBER_IDFICColumn As ModelColumn(Of String, String)
			Get
				Return _S01TEXTIDBER_IDFICColumn
			End Get
		End Property
		Public ReadOnly Property S01TEXTIDBER_IDQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _S01TEXTIDBER_IDQMODEColumn
			End Get
		End Property
		Public ReadOnly Property S01TEXTIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _S01TEXTIDBER_IDINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property S01TEXTIDBER_IDDBColumn As ModelColumn(Of String, String)
			Get
				Return _S01TEXTIDBER_IDDBColumn
			End Get
		End Property
		Public ReadOnly Property S01TEXTIDBER_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _S01TEXTIDBER_VALUEColumn
			End Get
		End Property
		Public ReadOnly Property S01TEXTIDBER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return _S01TEXTIDBER_VALUEFICColumn
			End Get
		End Property
		Public ReadOnly Property S01TEXTIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return _S01TEXTIDBER_VALUEQMODEColumn
			End Get
		End Property
		Public ReadOnly Property S01TEXTIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return _S01TEXTIDBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		Public ReadOnly Property S01TEXTIDBER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return _S01TEXTIDBER_VALUEDBColumn
			End Get
		End Property
#End Region
#Region " NewRow code "
		''' <summary>
		''' Wraps a table row in a row view owned by this view. The inner row must be a
		''' S01TEXTIDBERRow, or CType throws InvalidCastException.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New S01TEXTIDBERRowView(Me, CType(innerRow, S01TEXTIDBERTable.S01TEXTIDBERRow))
		End Function
#End Region

#Region " public RowType property Code "

		''' <summary>
		''' Reports the same type that NewRow builds, so code that checks RowType and the rows it
		''' actually gets agree.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(S01TEXTIDBERRowView)
			End Get
		End Property

#End Region

#Region " Table and RowTable implementation "

		''' <summary>
		''' Storage table for these rows. It owns the thirteen columns, creates rows, assigns their
		''' keys and decides which view type wraps them.
		''' </summary>
		Public Class S01TEXTIDBERTable
			Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Used by Clone to build a table without a parent. AddColumns runs before InitClass,
			''' so InitClass already sees the full column set.
			''' </summary>
			Protected Sub New()
				MyBase.New("S01TEXTIDBER")
				AddColumns()
				InitClass()
			End Sub

			''' <summary>
			''' Table attached to a parent IDSF table. It sets up columns the same way as the
			''' parameterless constructor.
			''' </summary>
			Public Sub New(ByVal parentTable As IDSFView.IDSFTable)
				MyBase.New("S01TEXTIDBER", parentTable)
				AddColumns()
				InitClass()
			End Sub

#Region " Custom Table-Generated Column Declarations Code "

			''' <summary>
			''' PKEY is the only column here flagged IsPKey. It is filled when a row is created, not
			''' by callers.
			''' </summary>
			Public ReadOnly PKEYColumn As New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ModelColumn(Of String)("REFPKEY", Nothing)
			''' <summary>
			''' IDX is the only non-string column and defaults to 0; every other column defaults to
			''' Nothing.
			''' </summary>
			Public ReadOnly IDXColumn As New ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly IDColumn As New ModelColumn(Of String)("ID", Nothing)
			Public ReadOnly IDFICColumn As New ModelColumn(Of String)("IDFIC", Nothing)
			Public ReadOnly IDQMODEColumn As New ModelColumn(Of String)("IDQMODE", Nothing)
			Public ReadOnly IDINFOCONDPARAMColumn As New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
			Public ReadOnly IDDBColumn As New ModelColumn(Of String)("IDDB", Nothing)
			Public ReadOnly VALUEColumn As New ModelColumn(Of String)("VALUE", Nothing)
			Public ReadOnly VALUEFICColumn As New ModelColumn(Of String)("VALUEFIC", Nothing)
			Public ReadOnly VALUEQMODEColumn As New ModelColumn(Of String)("VALUEQMODE", Nothing)
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
			Public ReadOnly VALUEDBColumn As New ModelColumn(Of String)("VALUEDB", Nothing)

#End Region

			''' <summary>
			''' Registers the columns in a fixed order: key, parent reference, index, the five ID
			''' fields, then the five VALUE fields.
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
			''' Builds a fresh, parentless table through the protected constructor and lets the
			''' inherited InitClone fill it from this one.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return MyBase.InitClone(New S01TEXTIDBERView.S01TEXTIDBERTable())
			End Function

			''' <summary>
			''' Chooses a view constructor from the runtime type of parentRow. For example, Nothing
			''' gives a root view over this table, an IDSFRowView gives a child view under that row
			''' through parentRelation, and any type not listed falls through to the base
			''' implementation.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
				Dim result As ObroFen.Data.ModelView
				' The Nothing check must come first, because TypeOf on Nothing is False for every
				' branch and the row would otherwise reach the base call.
				If parentRow Is Nothing Then
					result = New S01TEXTIDBERView(Me)
				ElseIf TypeOf parentRow Is IDSFView.IDSFRowView Then
					result = New S01TEXTIDBERView(CType(parentRow, IDSFView.IDSFRowView), parentRelation)
				ElseIf TypeOf parentRow Is IDSFView.IDSFTable.IDSFRow Then
					result = New S01TEXTIDBERView(CType(parentRow, IDSFView.IDSFTable.IDSFRow), parentRelation)
				ElseIf TypeOf parentRow Is S01TEXTIDBERView.S01TEXTIDBERRowView Then
					result = New S01TEXTIDBERView(CType(parentRow, S01TEXTIDBERView.S01TEXTIDBERRowView), parentRelation)
				ElseIf TypeOf parentRow Is S01TEXTIDBERView.S01TEXTIDBERTable.S01TEXTIDBERRow Then
					result = New S01TEXTIDBERView(CType(parentRow, S01TEXTIDBERView.S01TEXTIDBERTable.S01TEXTIDBERRow), parentRelation)
				Else
					result = MyBase.CreateView(parentRelation, parentRow)
				End If
				Return result
			End Function

#Region " function Init/Create Row Code "
			''' <summary>
			''' Writes the row's RowIdentifier into the primary-key column. Every row created
			''' through NewRow therefore starts with a key equal to its own identifier.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			''' <summary>
			''' The only creation path shown here. It builds the typed row and then keys it with
			''' InitRow before returning it.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New S01TEXTIDBERRow(Me))
			End Function
#End Region
			''' <summary>
			''' Matches the class NewRow instantiates.
			''' </summary>
			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(S01TEXTIDBERRow)
				End Get
			End Property
			Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
				Get
					Return PatConstants.enumTableKind.T1
				End Get
			End Property
#Region " Table-Generated Row Class Code "

			''' <summary>
			''' Typed row stored in S01TEXTIDBERTable. Every property casts _container to that table
			''' type, so a row held by any other container throws InvalidCastException on first
			''' access.
			''' </summary>
			Public Class S01TEXTIDBERRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As S01TEXTIDBERTable)
					MyBase.New(table)
				End Sub
#Region " typed Get/Set properties Code "

				''' <summary>
				''' The key is set by InitRow at creation. Writing it through this setter replaces
				''' that value.
				''' </summary>
				Public Property PKEY() As String
					Get
						Return [Get](Of String)(CType(_container, S01TEXTIDBERTable).PKEYColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, S01TEXTIDBERTable).PKEYColumn, value)
					End Set
				End Property
				Public Property REFPKEY() As String
					Get
						Return [Get](Of String)(CType(_container, S01TEXTIDBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, S01TEXTIDBERTable).REFPKEYColumn, value)
					End Set
				End Property
				''' <summary>
				''' Typed as Integer, so an unset IDX reads as the column default of 0 rather than
				''' Nothing.
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return [Get](Of Integer)(CType(_container, S01TEXTIDBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						[Set](Of Integer)(CType(_container, S01TEXTIDBERTable).IDXColumn, value)
					End Set
				End Property
				''' <summary>
				''' Each string property reads or writes the matching table column directly, with no
				''' conversion.
				''' </summary>
				Public Property ID() As String
					Get
						Return [Get](Of String)(CType(_container, S01TEXTIDBERTable).IDColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, S01TEXTIDBERTable).IDColumn, value)
					End Set
				End Property
				Public Property IDFIC() As String
					Get
						Return [Get](Of String)(CType(_container, S01TEXTIDBERTable).IDFICColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, S01TEXTIDBERTable).IDFICColumn, value)
					End Set
				End Property
				Public Property IDQMODE() As String
					Get
						Return [Get](Of String)(CType(_container, S01TEXTIDBERTable).IDQMODEColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, S01TEXTIDBERTable).IDQMODEColumn, value)
					End Set
				End Property
				Public Property IDINFOCONDPARAM() As String
					Get
						Return [Get](Of String)(CType(_container, S01TEXTIDBERTable).IDINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, S01TEXTIDBERTable).IDINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property IDDB() As String
					Get
						Return [Get](Of String)(CType(_container, S01TEXTIDBERTable).IDDBColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, S01TEXTIDBERTable).IDDBColumn, value)
					End Set
				End Property
				Public Property VALUE() As String
					Get
						Return [Get](Of String)(CType(_container, S01TEXTIDBERTable).VALUEColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, S01TEXTIDBERTable).VALUEColumn, value)
					End Set
				End Property
				Public Property VALUEFIC() As String
					Get
						Return [Get](Of String)(CType(_container, S01TEXTIDBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, S01TEXTIDBERTable).VALUEFICColumn, value)
					End Set
				End Property
				Public Property VALUEQMODE() As String
					Get
						Return [Get](Of String)(CType(_container, S01TEXTIDBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, S01TEXTIDBERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return [Get](Of String)(CType(_container, S01TEXTIDBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, S01TEXTIDBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				Public Property VALUEDB() As String
					Get
						Return [Get](Of String)(CType(_container, S01TEXTIDBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, S01TEXTIDBERTable).VALUEDBColumn, value)
					End Set
				End Property

#End Region

			End Class

#End Region

		End Class

#End Region

#Region " RowView Implementation "

		Partial Public Class S01TEXTIDBERRowView
			Inherits ModelRowView

#Region " public RowTypeName property Code "
			''' <summary>
			''' Row-view properties go through the view's columns, which are bound to the table
			''' columns. The DisplayName attribute sets the label that System.ComponentModel-based
			''' UIs show instead of the property name.
			''' </summary>
			<System.ComponentModel.DisplayName("ID")>
			Public Property S01TEXTIDBER_ID() As String
				Get
					' Casts _container to S01TEXTIDBERView. If that view's CreateColumns has not
					' run, the column passed here is still Nothing.
					Return [Get](Of String)(CType(_container, S01TEXTIDBERView).S01TEXTIDBER_IDColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, S01TEXTIDBERView).S01TEXTIDBER_IDColumn, value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("IDFIC")>
			Public Property S01TEXTIDBER_IDFIC() As String
				Get
					Return [Get](Of String)(CType(_container, S01TEXTIDBERView).S01TEXTIDBER_IDFICColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, S01TEXTIDBERView).S01TEXTIDBER_IDFICColumn, value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("IDQMODE")>
			Public Property S01TEXTIDBER_IDQMODE() As String
				Get
					Return [Get](Of String)(CType(_container, S01TEXTIDBERView).S01TEXTIDBER_IDQMODEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, S01TEXTIDBERView).S01TEXTIDBER_IDQMODEColumn, value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
			Public Property S01TEXTIDBER_IDINFOCONDPARAM() As String
				Get
					Return [Get](Of String)(CType(_container, S01TEXTIDBERView).S01TEXTIDBER_IDINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, S01TEXTIDBERView).S01TEXTIDBER_IDINFOCONDPARAMColumn, value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("IDDB")>
			Public Property S01TEXTIDBER_IDDB() As String
				Get
					Return [Get](Of String)(CType(_container, S01TEXTIDBERView).S01TEXTIDBER_IDDBColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, S01TEXTIDBERView).S01TEXTIDBER_IDDBColumn, value)
				End Set
			End Property
			''' <summary>
			''' This display label, "S01TEXTIDBER_DESC", differs from the property name
			''' S01TEXTIDBER_VALUE. The label therefore cannot be used to find the property by name.
			''' </summary>
			<System.ComponentModel.DisplayName("S01TEXTIDBER_DESC")>
			Public Property S01TEXTIDBER_VALUE() As String
				Get
					Return [Get](Of String)(CType(_container, S01TEXTIDBERView).S01TEXTIDBER_VALUEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, S01TEXTIDBERView).S01TEXTIDBER_VALUEColumn, value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("VALUEFIC")>
			Public Property S01TEXTIDBER_VALUEFIC() As String
				Get
					Return [Get](Of String)(CType(_container, S01TEXTIDBERView).S01TEXTIDBER_VALUEFICColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, S01TEXTIDBERView).S01TEXTIDBER_VALUEFICColumn, value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("VALUEQMODE")>
			Public Property S01TEXTIDBER_VALUEQMODE() As String
				Get
					Return [Get](Of String)(CType(_container, S01TEXTIDBERView).S01TEXTIDBER_VALUEQMODEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, S01TEXTIDBERView).S01TEXTIDBER_VALUEQMODEColumn, value)
				End Set
			End Property
			''' <summary>
			''' Like the other VALUE-group properties, this one mirrors its ID-group counterpart and
			''' is backed by its own separate table column.
			''' </summary>
			<System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
			Public Property S01TEXTIDBER_VALUEINFOCONDPARAM() As String
				Get
					Return [Get](Of String)(CType(_container, S01TEXTIDBERView).S01TEXTIDBER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, S01TEXTIDBERView).S01TEXTIDBER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			''' <summary>
			''' This property is labelled "S01TEXTIDBER" rather than "VALUEDB". Anything that lists
			''' columns by display name will show it under that label.
			''' </summary>
			<System.ComponentModel.DisplayName("S01TEXTIDBER")>
			Public Property S01TEXTIDBER_VALUEDB() As String
				Get
					Return [Get](Of String)(CType(_container, S01TEXTIDBERView).S01TEXTIDBER_VALUEDBColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, S01TEXTIDBERView).S01TEXTIDBER_VALUEDBColumn, value)
				End Set
			End Property
#End Region
		End Class
#End Region

	End Class

End Namespace
