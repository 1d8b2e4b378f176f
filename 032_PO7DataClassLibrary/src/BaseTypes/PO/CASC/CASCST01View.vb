' Builds a typed view over the "CASCST01" table. The nested CASCST01Table declares ten typed
' columns and a row class with typed accessors. The outer view exposes five of those columns under
' CASCST01_-prefixed names, which CreateColumns wires to the table columns. New table rows get
' their primary key from InitRow, and the view's NewRow wraps each inner row in a CASCST01RowView
' whose properties read and write through the view columns. CreateView picks a view constructor by
' the runtime type of the parent row, so a view can stand alone or sit beneath a CASC or CASCST01
' row.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

'''<summary>
'''This view belongs to table "CASCST01" and it refers to "PO.CASC.CASCST01".
'''</summary>
Namespace BaseTypes.PO.CASC
	Public Class CASCST01View
		Inherits ObroFen.Data.Specialized.ModelView
		''' <summary>
		''' The five view-column fields stay Nothing until CreateColumns assigns them, and the
		''' public properties and CASCST01RowView accessors return them as they are.
		''' </summary>
		Protected _CASCST01_DESCRIPTIONColumn As ModelColumn(Of String, String)
		Protected _CASCST01_IDColumn As ModelColumn(Of String, String)
		Protected _CASCST01_PARENTROWColumn As ModelColumn(Of String, String)
		Protected _CASCST01_PKEYColumn As ModelColumn(Of String, String)
		Protected _CASCST01_VALUEColumn As ModelColumn(Of String, String)
		''' <summary>
		''' Every constructor passes the same view name "CASC_CASCST01" to the base. This one builds
		''' a view directly over a table, which CreateView uses when there is no parent row.
		''' </summary>
		Public Sub New(mt As CASCST01Table)
			MyBase.New("CASC_CASCST01", mt)
		End Sub
		''' <summary>
		''' The four parent-row constructors differ only in the parent's static type. Each lets
		''' CreateView pass a typed parent together with the relation that links it.
		''' </summary>
		Public Sub New(parentRow As CASCView.CASCRowView, relation As ModelRelation)
			MyBase.New("CASC_CASCST01", parentRow, relation)
		End Sub
		Public Sub New(parentRow As CASCView.CASCTable.CASCRow, relation As ModelRelation)
			MyBase.New("CASC_CASCST01", parentRow, relation)
		End Sub
		Public Sub New(parentRow As CASCST01View.CASCST01RowView, relation As ModelRelation)
			MyBase.New("CASC_CASCST01", parentRow, relation)
		End Sub
		Public Sub New(parentRow As CASCST01View.CASCST01Table.CASCST01Row, relation As ModelRelation)
			MyBase.New("CASC_CASCST01", parentRow, relation)
		End Sub
		Protected Overrides Sub CreateColumns()
			' Looks up the table registered as "CASCST01" and casts it. CType throws if that entry
			' is some other table type, and every later line in this method depends on curTable.
			Dim curTable = CType(_tables.Value("CASCST01"), CASCST01Table)
			' Each view column wraps the table column of the same base name. The Add calls fix the
			' view's column order as DESCRIPTION, ID, PARENTROW, PKEY, VALUE.
			_CASCST01_DESCRIPTIONColumn = New ModelColumn(Of String, String)("CASCST01_DESCRIPTION", curTable.DESCRIPTIONColumn, Nothing, Nothing)
			Columns.Add(_CASCST01_DESCRIPTIONColumn)
			_CASCST01_IDColumn = New ModelColumn(Of String, String)("CASCST01_ID", curTable.IDColumn, Nothing, Nothing)
			Columns.Add(_CASCST01_IDColumn)
			_CASCST01_PARENTROWColumn = New ModelColumn(Of String, String)("CASCST01_PARENTROW", curTable.PARENTROWColumn, Nothing, Nothing)
			Columns.Add(_CASCST01_PARENTROWColumn)
			_CASCST01_PKEYColumn = New ModelColumn(Of String, String)("CASCST01_PKEY", curTable.PKEYColumn, Nothing, Nothing)
			Columns.Add(_CASCST01_PKEYColumn)
			_CASCST01_VALUEColumn = New ModelColumn(Of String, String)("CASCST01_VALUE", curTable.VALUEColumn, Nothing, Nothing)
			Columns.Add(_CASCST01_VALUEColumn)
		End Sub
		Public ReadOnly Property CASCST01_DESCRIPTIONColumn As ModelColumn(Of String, String)
			Get
				Return _CASCST01_DESCRIPTIONColumn
			End Get
		End Property
		Public ReadOnly Property CASCST01_IDColumn As ModelColumn(Of String, String)
			Get
				Return _CASCST01_IDColumn
			End Get
		End Property
		Public ReadOnly Property CASCST01_PARENTROWColumn As ModelColumn(Of String, String)
			Get
				Return _CASCST01_PARENTROWColumn
			End Get
		End Property
		Public ReadOnly Property CASCST01_PKEYColumn As ModelColumn(Of String, String)
			Get
				Return _CASCST01_PKEYColumn
			End Get
		End Property
		Public ReadOnly Property CASCST01_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return _CASCST01_VALUEColumn
			End Get
		End Property
		''' <summary>
		''' Casts the inner row to CASCST01Row, so an inner row from any other table throws here
		''' instead of producing a mismatched row view.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			Return New CASCST01View.CASCST01RowView(Me, CType(innerRow, CASCST01Table.CASCST01Row))
		End Function
		''' <summary>
		''' Reports the same CASCST01RowView type that NewRow creates.
		''' </summary>
		Public Overrides ReadOnly Property RowType As System.Type
			Get
				Return GetType(CASCST01View.CASCST01RowView)
			End Get
		End Property
		''' <summary>
		''' Holds all ten stored columns, including the four that the outer view does not expose:
		''' USERDATZUIDBER, USERDATAENIDBER, REFPKEY and REFPKEYMAIN, plus IDX.
		''' </summary>
		Public Class CASCST01Table
			Inherits ObroFen.Data.Specialized.ModelTable
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
			Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
			''' <summary>
			''' IDX is the only Int32 column and defaults to 0; every String column defaults to
			''' Nothing.
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Int32)
			Public ReadOnly PARENTROWColumn As ModelColumn(Of String)
			Public ReadOnly IDColumn As ModelColumn(Of String)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly DESCRIPTIONColumn As ModelColumn(Of String)
			''' <summary>
			''' The parameterless constructor is only reached through Clone. It builds the same
			''' columns but creates no relation, because it has no parent table.
			''' </summary>
			Protected Sub New()
				MyBase.New("CASCST01")
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
				USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
				IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
				PARENTROWColumn = New ModelColumn(Of String)("PARENTROW", Nothing)
				IDColumn = New ModelColumn(Of String)("ID", Nothing)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				DESCRIPTIONColumn = New ModelColumn(Of String)("DESCRIPTION", Nothing)
				AddColumns()
				InitClass()
			End Sub
			''' <summary>
			''' Used when the table sits under a CASC table. Columns must be created and added
			''' before CreateRelation, which looks them up by name.
			''' </summary>
			Public Sub New(parentTable As CASCView.CASCTable)
				MyBase.New("CASCST01", parentTable)
				PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
				USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
				USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
				REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
				REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
				IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
				PARENTROWColumn = New ModelColumn(Of String)("PARENTROW", Nothing)
				IDColumn = New ModelColumn(Of String)("ID", Nothing)
				VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
				DESCRIPTIONColumn = New ModelColumn(Of String)("DESCRIPTION", Nothing)
				AddColumns()
				' Relation1 links this table's PKEY column to the PARENTROW column found under the
				' name "CASCST01". The False argument is passed to CreateRelation as it stands.
				CreateRelation("Relation1", Columns.Column("PKEY"), Column("CASCST01", "PARENTROW"), False)
				InitClass()
			End Sub
			''' <summary>
			''' Builds an empty table with the protected constructor and hands it to InitClone
			''' together with this table.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return InitClone(New CASCST01View.CASCST01Table())
			End Function
			''' <summary>
			''' The Add order defines the table's column order, PKEY first and DESCRIPTION last.
			''' Both constructors call this before InitClass.
			''' </summary>
			Protected Sub AddColumns()
				Columns.Add(PKEYColumn)
				Columns.Add(USERDATZUIDBERColumn)
				Columns.Add(USERDATAENIDBERColumn)
				Columns.Add(REFPKEYColumn)
				Columns.Add(REFPKEYMAINColumn)
				Columns.Add(IDXColumn)
				Columns.Add(PARENTROWColumn)
				Columns.Add(IDColumn)
				Columns.Add(VALUEColumn)
				Columns.Add(DESCRIPTIONColumn)
			End Sub
			''' <summary>
			''' Tests run in order. A Nothing parent gives a standalone view. A CASCRow parent, for
			''' example, falls through the first two tests and uses the CASCRow constructor. Any
			''' unmatched parent type goes to the base implementation.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				Dim result As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					result = New CASCST01View(Me)
				ElseIf TypeOf parentRow Is CASCView.CASCRowView Then
					result = New CASCST01View(CType(parentRow, CASCView.CASCRowView), parentRelation)
				ElseIf TypeOf parentRow Is CASCView.CASCTable.CASCRow Then
					result = New CASCST01View(CType(parentRow, CASCView.CASCTable.CASCRow), parentRelation)
				ElseIf TypeOf parentRow Is CASCST01View.CASCST01RowView Then
					result = New CASCST01View(CType(parentRow, CASCST01View.CASCST01RowView), parentRelation)
				ElseIf TypeOf parentRow Is CASCST01View.CASCST01Table.CASCST01Row Then
					result = New CASCST01View(CType(parentRow, CASCST01View.CASCST01Table.CASCST01Row), parentRelation)
				Else
					result = MyBase.CreateView(parentRelation, parentRow)
				End If
				Return result
			End Function
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Stores the row's RowIdentifier in the primary key column, so every row made by
				' NewRow starts with PKEY already equal to that identifier.
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New CASCST01Row(Me))
			End Function
			Public Overrides ReadOnly Property RowType As System.Type
				Get
					Return GetType(CASCST01View.CASCST01Table.CASCST01Row)
				End Get
			End Property
			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.ePdmTable
				End Get
			End Property
			''' <summary>
			''' Each typed property casts _container to CASCST01Table on every access and reads or
			''' writes through the base [Get] and [Set] using that table's column field.
			''' </summary>
			Public Class CASCST01Row
				Inherits ObroFen.Data.ModelRow
				Public Sub New(table As CASCST01Table)
					MyBase.New(table)
				End Sub
				Public Property PKEY As String
					Get
						Return [Get](Of String)(CType(_container, CASCST01Table).PKEYColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, CASCST01Table).PKEYColumn, value)
					End Set
				End Property

				Public Property USERDATZUIDBER As String
					Get
						Return [Get](Of String)(CType(_container, CASCST01Table).USERDATZUIDBERColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, CASCST01Table).USERDATZUIDBERColumn, value)
					End Set
				End Property

				Public Property USERDATAENIDBER As String
					Get
						Return [Get](Of String)(CType(_container, CASCST01Table).USERDATAENIDBERColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, CASCST01Table).USERDATAENIDBERColumn, value)
					End Set
				End Property

				Public Property REFPKEY As String
					Get
						Return [Get](Of String)(CType(_container, CASCST01Table).REFPKEYColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, CASCST01Table).REFPKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEYMAIN As String
					Get
						Return [Get](Of String)(CType(_container, CASCST01Table).REFPKEYMAINColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, CASCST01Table).REFPKEYMAINColumn, value)
					End Set
				End Property

				''' <summary>
				''' Typed as Int32 to match IDXColumn. Reading it on a new row yields the column
				''' default of 0.
				''' </summary>
				Public Property IDX As Int32
					Get
						Return [Get](Of Int32)(CType(_container, CASCST01Table).IDXColumn)
					End Get
					Set(value As Int32)
						[Set](Of Int32)(CType(_container, CASCST01Table).IDXColumn, value)
					End Set
				End Property

				Public Property PARENTROW As String
					Get
						Return [Get](Of String)(CType(_container, CASCST01Table).PARENTROWColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, CASCST01Table).PARENTROWColumn, value)
					End Set
				End Property

				Public Property ID As String
					Get
						Return [Get](Of String)(CType(_container, CASCST01Table).IDColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, CASCST01Table).IDColumn, value)
					End Set
				End Property

				Public Property VALUE As String
					Get
						Return [Get](Of String)(CType(_container, CASCST01Table).VALUEColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, CASCST01Table).VALUEColumn, value)
					End Set
				End Property

				Public Property DESCRIPTION As String
					Get
						Return [Get](Of String)(CType(_container, CASCST01Table).DESCRIPTIONColumn)
					End Get
					Set(value As String)
						[Set](Of String)(CType(_container, CASCST01Table).DESCRIPTIONColumn, value)
					End Set
				End Property

			End Class

		End Class
		Partial Public Class CASCST01RowView
			Inherits ModelRowView
			''' <summary>
			''' DisplayName sets the label that property grids and data-binding UIs show. The first
			''' four properties use the bare column name.
			''' </summary>
			<DisplayName("DESCRIPTION")>
			Public Property CASCST01_DESCRIPTION As String
				Get
					Return [Get](Of String)(CType(_container, CASCST01View).CASCST01_DESCRIPTIONColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, CASCST01View).CASCST01_DESCRIPTIONColumn, value)
				End Set
			End Property
			<DisplayName("ID")>
			Public Property CASCST01_ID As String
				Get
					Return [Get](Of String)(CType(_container, CASCST01View).CASCST01_IDColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, CASCST01View).CASCST01_IDColumn, value)
				End Set
			End Property
			<DisplayName("PARENTROW")>
			Public Property CASCST01_PARENTROW As String
				Get
					Return [Get](Of String)(CType(_container, CASCST01View).CASCST01_PARENTROWColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, CASCST01View).CASCST01_PARENTROWColumn, value)
				End Set
			End Property
			<DisplayName("PKEY")>
			Public Property CASCST01_PKEY As String
				Get
					Return [Get](Of String)(CType(_container, CASCST01View).CASCST01_PKEYColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, CASCST01View).CASCST01_PKEYColumn, value)
				End Set
			End Property
			''' <summary>
			''' Data-bound UIs show this VALUE-backed property under the label "CASCST01_DESC".
			''' </summary>
			<DisplayName("CASCST01_DESC")>
			Public Property CASCST01_VALUE As String
				Get
					Return [Get](Of String)(CType(_container, CASCST01View).CASCST01_VALUEColumn)
				End Get
				Set(value As String)
					[Set](Of String)(CType(_container, CASCST01View).CASCST01_VALUEColumn, value)
				End Set
			End Property
		End Class
	End Class
End Namespace
