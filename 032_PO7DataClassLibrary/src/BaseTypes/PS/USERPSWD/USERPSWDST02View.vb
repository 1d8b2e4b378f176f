' Gives typed access to a sub table called "USERPSWDST02" and to a view that exposes three of its
' integer columns under names prefixed with the table name. The nested table class builds nine
' columns, flags PKEY as primary key and creates typed rows whose properties read and write
' through the table's column fields. The table's CreateView chooses a view constructor by the
' runtime type of the parent row. The view's CreateColumns then looks the table up in _tables and
' wraps ERRORMSG, WARNINGMSG and OUTPUTMSG. The view's NewRow wraps each inner row in a row view
' whose properties go through those wrapped columns, so the table's column fields must exist
' before CreateColumns runs.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PS.USERPSWD
Partial Public Class USERPSWDST02View
Inherits ObroFen.Data.Specialized.ModelView

	''' <summary>
	''' These three fields are assigned only in CreateColumns, so they and their public properties
	''' stay Nothing until it has run.
	''' </summary>
	Protected _USERPSWDST02_ERRORMSGColumn As ModelColumn(Of Integer,Integer) 
	Protected _USERPSWDST02_WARNINGMSGColumn As ModelColumn(Of Integer,Integer) 
	Protected _USERPSWDST02_OUTPUTMSGColumn As ModelColumn(Of Integer,Integer) 

	''' <summary>
	''' Builds a view over the table alone, with no parent row; the table's CreateView uses it when
	''' parentRow is Nothing.
	''' </summary>
	Public Sub New(ByVal mt As USERPSWDST02Table)
		MyBase.New("USERPSWD_USERPSWDST02", mt)
	End Sub

	''' <summary>
	''' The four parent overloads differ only in the accepted type (row view or raw row, of USERPSWD
	''' or of this view) and forward identical arguments, which lets CreateView call each one after
	''' a cast.
	''' </summary>
	Public Sub New(parentRow As USERPSWDView.USERPSWDRowView, relation as ModelRelation)
		MyBase.New("USERPSWD_USERPSWDST02", parentRow, relation)
	End Sub

	Public Sub New(parentRow As USERPSWDView.USERPSWDTable.USERPSWDRow, relation as ModelRelation)
		MyBase.New("USERPSWD_USERPSWDST02", parentRow, relation)
	End Sub

	Public Sub New(parentRow As USERPSWDST02View.USERPSWDST02RowView, relation as ModelRelation)
		MyBase.New("USERPSWD_USERPSWDST02", parentRow, relation)
	End Sub

	Public Sub New(parentRow As USERPSWDST02View.USERPSWDST02Table.USERPSWDST02Row, relation as ModelRelation)
		MyBase.New("USERPSWD_USERPSWDST02", parentRow, relation)
	End Sub

	''' <summary>
	''' DirectCast throws InvalidCastException if the "USERPSWDST02" entry in _tables is not this
	''' view's table type. Each wrapper gets the table column name prefixed with "USERPSWDST02_", so
	''' for example ERRORMSG becomes USERPSWDST02_ERRORMSG.
	''' </summary>
	Protected Overrides Sub CreateColumns()
		dim t = DirectCast(_tables("USERPSWDST02"),USERPSWDST02View.USERPSWDST02Table)
		_USERPSWDST02_ERRORMSGColumn = new ModelColumn(Of Integer,Integer)("USERPSWDST02_ERRORMSG", t.ERRORMSGColumn, nothing, 0)
		Columns.Add(_USERPSWDST02_ERRORMSGColumn)
		_USERPSWDST02_WARNINGMSGColumn = new ModelColumn(Of Integer,Integer)("USERPSWDST02_WARNINGMSG", t.WARNINGMSGColumn, nothing, 0)
		Columns.Add(_USERPSWDST02_WARNINGMSGColumn)
		_USERPSWDST02_OUTPUTMSGColumn = new ModelColumn(Of Integer,Integer)("USERPSWDST02_OUTPUTMSG", t.OUTPUTMSGColumn, nothing, 0)
		Columns.Add(_USERPSWDST02_OUTPUTMSGColumn)
	End Sub

	''' <summary>
	''' Returns Nothing if read before CreateColumns has run.
	''' </summary>
	Public ReadOnly Property USERPSWDST02_ERRORMSGColumn() As ModelColumn(Of Integer,Integer)
		Get
			Return _USERPSWDST02_ERRORMSGColumn
		End Get
	End Property

	Public ReadOnly Property USERPSWDST02_WARNINGMSGColumn() As ModelColumn(Of Integer,Integer)
		Get
			Return _USERPSWDST02_WARNINGMSGColumn
		End Get
	End Property

	Public ReadOnly Property USERPSWDST02_OUTPUTMSGColumn() As ModelColumn(Of Integer,Integer)
		Get
			Return _USERPSWDST02_OUTPUTMSGColumn
		End Get
	End Property

	''' <summary>
	''' Both constructors assign every ReadOnly column field, because a ReadOnly field can be set
	''' only in a constructor; a column added to one constructor must be added to the other too.
	''' </summary>
	Public Class USERPSWDST02Table
	Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As ModelColumn(Of String) 
		Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String) 
		Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String) 
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String) 
		Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String) 
		Public ReadOnly IDXColumn As ModelColumn(Of Integer) 
		Public ReadOnly ERRORMSGColumn As ModelColumn(Of Integer) 
		Public ReadOnly WARNINGMSGColumn As ModelColumn(Of Integer) 
		Public ReadOnly OUTPUTMSGColumn As ModelColumn(Of Integer) 
	
		''' <summary>
		''' Protected, so outside this class it is reached only through Clone; string columns
		''' default to Nothing and integer columns to 0.
		''' </summary>
		Protected  Sub New()
			MyBase.New("USERPSWDST02")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
			PKEYColumn.IsPKey = True
			USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
			USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			ERRORMSGColumn = New ModelColumn(Of Integer)("ERRORMSG", 0)
			WARNINGMSGColumn = New ModelColumn(Of Integer)("WARNINGMSG", 0)
			OUTPUTMSGColumn = New ModelColumn(Of Integer)("OUTPUTMSG", 0)
			
			' AddColumns must follow the assignments above, otherwise it would add Nothing in
			' place of each column.
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' Same column setup as the parameterless constructor, but it also passes the parent table
		''' to the base.
		''' </summary>
		Public Sub New(parentTable As USERPSWDView.USERPSWDTable)
			MyBase.New("USERPSWDST02", parentTable)
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing)
			PKEYColumn.IsPKey = True
			USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
			USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
			REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
			ERRORMSGColumn = New ModelColumn(Of Integer)("ERRORMSG", 0)
			WARNINGMSGColumn = New ModelColumn(Of Integer)("WARNINGMSG", 0)
			OUTPUTMSGColumn = New ModelColumn(Of Integer)("OUTPUTMSG", 0)
			
			AddColumns()
			InitClass()
		End Sub

		''' <summary>
		''' The clone is built with the parameterless constructor, so the parent table given to the
		''' other constructor is not handed to the new instance here.
		''' </summary>
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New USERPSWDST02Table)
		End Function

		''' <summary>
		''' Adds the nine columns in a fixed sequence, PKEY first and OUTPUTMSG last; the view reads
		''' ERRORMSGColumn, WARNINGMSGColumn and OUTPUTMSGColumn from these fields.
		''' </summary>
		Protected Sub AddColumns()
			Columns.Add(PKEYColumn)
			Columns.Add(USERDATZUIDBERColumn)
			Columns.Add(USERDATAENIDBERColumn)
			Columns.Add(REFPKEYColumn)
			Columns.Add(REFPKEYMAINColumn)
			Columns.Add(IDXColumn)
			Columns.Add(ERRORMSGColumn)
			Columns.Add(WARNINGMSGColumn)
			Columns.Add(OUTPUTMSGColumn)
		End Sub

		''' <summary>
		''' The checks run top to bottom and the first match wins: a Nothing parent gives a
		''' standalone view, and a USERPSWDST02RowView gives a view nested under a row of this same
		''' table. A parent row that matches none of the four types falls through to the base
		''' implementation.
		''' </summary>
		Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
			If parentRow Is Nothing Then
				Return New USERPSWDST02View(Me)
			ElseIf TypeOf parentRow Is USERPSWDView.USERPSWDRowView Then
				Return New USERPSWDST02View(CType(parentRow, USERPSWDView.USERPSWDRowView), parentRelation)
			ElseIf TypeOf parentRow Is USERPSWDView.USERPSWDTable.USERPSWDRow Then
				Return New USERPSWDST02View(CType(parentRow, USERPSWDView.USERPSWDTable.USERPSWDRow), parentRelation)
			ElseIf TypeOf parentRow Is USERPSWDST02View.USERPSWDST02RowView Then
				Return New USERPSWDST02View(CType(parentRow, USERPSWDST02View.USERPSWDST02RowView), parentRelation)
			ElseIf TypeOf parentRow Is USERPSWDST02View.USERPSWDST02Table.USERPSWDST02Row Then
				Return New USERPSWDST02View(CType(parentRow, USERPSWDST02View.USERPSWDST02Table.USERPSWDST02Row), parentRelation)
			Else
				Return MyBase.CreateView(parentRelation, parentRow)
			End If
		End Function

		''' <summary>
		''' Seeds the primary key column with the row's RowIdentifier, so every row from NewRow
		''' starts with a key; PKEY is the only column flagged IsPKey in this table.
		''' </summary>
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		''' <summary>
		''' Every new row goes through InitRow before it is returned, so callers never see a row
		''' without its key set.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New USERPSWDST02Row(Me))
		End Function

		''' <summary>
		''' Reports the raw row type, which matches what NewRow creates; the view's RowType reports
		''' the row view type instead.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(USERPSWDST02View.USERPSWDST02Table.USERPSWDST02Row)
			End Get
		End Property

		''' <summary>
		''' Marks this table as a sub table, matching the constructor that takes a USERPSWD parent
		''' table.
		''' </summary>
		Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
			Get
				Return PatConstants.enumTableKind.SubTable
			End Get
		End Property

		''' <summary>
		''' Each property casts _container to this table type to reach its column field, so a row
		''' whose container is some other table type throws InvalidCastException on any property
		''' access.
		''' </summary>
		Public Class USERPSWDST02Row
		Inherits ObroFen.Data.ModelRow

			Public Sub New(table As USERPSWDST02View.USERPSWDST02Table)
				MyBase.New(table)
			End Sub

			Public Property PKEY() As String
				Get
					Return [Get](DirectCast(_container, USERPSWDST02View.USERPSWDST02Table).PKEYColumn)
				End Get
				Set
					[Set](DirectCast(_container, USERPSWDST02View.USERPSWDST02Table).PKEYColumn, value)
				End Set
			End Property

			Public Property USERDATZUIDBER() As String
				Get
					Return [Get](DirectCast(_container, USERPSWDST02View.USERPSWDST02Table).USERDATZUIDBERColumn)
				End Get
				Set
					[Set](DirectCast(_container, USERPSWDST02View.USERPSWDST02Table).USERDATZUIDBERColumn, value)
				End Set
			End Property

			Public Property USERDATAENIDBER() As String
				Get
					Return [Get](DirectCast(_container, USERPSWDST02View.USERPSWDST02Table).USERDATAENIDBERColumn)
				End Get
				Set
					[Set](DirectCast(_container, USERPSWDST02View.USERPSWDST02Table).USERDATAENIDBERColumn, value)
				End Set
			End Property

			Public Property REFPKEY() As String
				Get
					Return [Get](DirectCast(_container, USERPSWDST02View.USERPSWDST02Table).REFPKEYColumn)
				End Get
				Set
					[Set](DirectCast(_container, USERPSWDST02View.USERPSWDST02Table).REFPKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEYMAIN() As String
				Get
					Return [Get](DirectCast(_container, USERPSWDST02View.USERPSWDST02Table).REFPKEYMAINColumn)
				End Get
				Set
					[Set](DirectCast(_container, USERPSWDST02View.USERPSWDST02Table).REFPKEYMAINColumn, value)
				End Set
			End Property

			''' <summary>
			''' IDX defaults to 0 through its column, as do the three message columns.
			''' </summary>
			Public Property IDX() As Integer
				Get
					Return [Get](DirectCast(_container, USERPSWDST02View.USERPSWDST02Table).IDXColumn)
				End Get
				Set
					[Set](DirectCast(_container, USERPSWDST02View.USERPSWDST02Table).IDXColumn, value)
				End Set
			End Property

			Public Property ERRORMSG() As Integer
				Get
					Return [Get](DirectCast(_container, USERPSWDST02View.USERPSWDST02Table).ERRORMSGColumn)
				End Get
				Set
					[Set](DirectCast(_container, USERPSWDST02View.USERPSWDST02Table).ERRORMSGColumn, value)
				End Set
			End Property

			Public Property WARNINGMSG() As Integer
				Get
					Return [Get](DirectCast(_container, USERPSWDST02View.USERPSWDST02Table).WARNINGMSGColumn)
				End Get
				Set
					[Set](DirectCast(_container, USERPSWDST02View.USERPSWDST02Table).WARNINGMSGColumn, value)
				End Set
			End Property

			Public Property OUTPUTMSG() As Integer
				Get
					Return [Get](DirectCast(_container, USERPSWDST02View.USERPSWDST02Table).OUTPUTMSGColumn)
				End Get
				Set
					[Set](DirectCast(_container, USERPSWDST02View.USERPSWDST02Table).OUTPUTMSGColumn, value)
				End Set
			End Property

		End Class
	End Class

	Partial Public Class USERPSWDST02RowView
	Inherits ModelRowView

		''' <summary>
		''' DisplayName lets component-model consumers such as property grids show the short name
		''' "ERRORMSG", while the property itself keeps the prefixed name.
		''' </summary>
		<System.ComponentModel.DisplayName("ERRORMSG")> 
		Public Property USERPSWDST02_ERRORMSG() As Integer
			Get
				' Reads through the view's wrapped column rather than the table's ERRORMSGColumn,
				' so the value passes through the ModelColumn(Of Integer,Integer) built in
				' CreateColumns.
				Return [Get](Of Integer)(DirectCast(_container, USERPSWDST02View).USERPSWDST02_ERRORMSGColumn)
			End Get
			Set
				[Set](Of Integer)(DirectCast(_container, USERPSWDST02View).USERPSWDST02_ERRORMSGColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("WARNINGMSG")> 
		Public Property USERPSWDST02_WARNINGMSG() As Integer
			Get
				Return [Get](Of Integer)(DirectCast(_container, USERPSWDST02View).USERPSWDST02_WARNINGMSGColumn)
			End Get
			Set
				[Set](Of Integer)(DirectCast(_container, USERPSWDST02View).USERPSWDST02_WARNINGMSGColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("OUTPUTMSG")> 
		Public Property USERPSWDST02_OUTPUTMSG() As Integer
			Get
				Return [Get](Of Integer)(DirectCast(_container, USERPSWDST02View).USERPSWDST02_OUTPUTMSGColumn)
			End Get
			Set
				[Set](Of Integer)(DirectCast(_container, USERPSWDST02View).USERPSWDST02_OUTPUTMSGColumn, value)
			End Set
		End Property

	End Class

	''' <summary>
	''' Wraps an inner table row in a row view bound to this view; CType throws InvalidCastException
	''' if innerRow is not a USERPSWDST02Row.
	''' </summary>
	Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
		Return new USERPSWDST02RowView(Me, CType(innerRow, USERPSWDST02Table.USERPSWDST02Row))
	End Function

	''' <summary>
	''' Returns the row view type, unlike the table's RowType, which returns the raw row type.
	''' </summary>
	Public Overrides ReadOnly Property RowType() As System.Type
		Get
			Return GetType(USERPSWDST02View.USERPSWDST02RowView)
		End Get
	End Property


End Class
End Namespace
