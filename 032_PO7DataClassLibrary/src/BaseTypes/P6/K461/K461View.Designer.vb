Option Explicit On
Option Strict On

Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants
Imports ObroFen.Data.Specialized

Namespace BaseTypes.P6.K461


Public Partial Class K461View
	Inherits ObroFen.Data.Specialized.ModelView

	Protected _K461_BEZEICHNUNGColumn As ModelColumn(Of String, String)
	Protected _K461_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)
	Protected _K461_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)
	Protected _K461_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)
	Protected _K461_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)
	Protected _K461_PKEYColumn As ModelColumn(Of String, String)
	Protected _K461_USERÄN1Column As ModelColumn(Of String, String)
	Protected _K461_USERÄN2Column As ModelColumn(Of String, String)
	Protected _K461_USERÄN3Column As ModelColumn(Of String, String)
	Protected _K461_USERZUColumn As ModelColumn(Of String, String)
	Protected _PERSAP_VALUEColumn As ModelColumn(Of String, String)
	Protected _PERSAP_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _PERSAP_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _PERSAP_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _PERSAP_VALUEQMODEColumn As ModelColumn(Of String, String)
	Protected _PERSID_VALUEColumn As ModelColumn(Of String, String)
	Protected _PERSID_VALUEDBColumn As ModelColumn(Of String, String)
	Protected _PERSID_VALUEFICColumn As ModelColumn(Of String, String)
	Protected _PERSID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
	Protected _PERSID_VALUEQMODEColumn As ModelColumn(Of String, String)

#Region "Constructors"

	Public Sub New(document As K461Document)
		Me.New(New K461Table(document))
	End Sub

	Public Sub New(mt As K461Table)
		MyBase.New("K461", mt)
	End Sub

	Public Sub New(parentRow As K461RowView, relation As ObroFen.Data.ModelRelation)
		MyBase.New("K461", parentRow, relation)
	End Sub

	Public Sub New(parentRow As K461Table.K461Row, relation As ObroFen.Data.ModelRelation)
		MyBase.New("K461", parentRow, relation)
	End Sub

#End Region

	Protected Overrides Sub CreateColumns()
		Dim mainTable As K461Table = DirectCast(_tables.Value("K461"), K461Table)
		Dim persapChild As PERSAPTable = DirectCast(_tables.Value("PERSAP"), PERSAPTable)
		Dim persidChild As PERSIDTable = DirectCast(_tables.Value("PERSID"), PERSIDTable)
		_K461_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("K461_BEZEICHNUNG", mainTable.BEZEICHNUNGColumn, Nothing, Nothing, New ModelColumnFilter() {})
		MyBase.Columns.Add(_K461_BEZEICHNUNGColumn)
		_K461_DATUMÄN1Column = New ModelColumn(Of DateTime, DateTime)("K461_DATUMÄN1", mainTable.DATUMÄN1Column, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
		MyBase.Columns.Add(_K461_DATUMÄN1Column)
		_K461_DATUMÄN2Column = New ModelColumn(Of DateTime, DateTime)("K461_DATUMÄN2", mainTable.DATUMÄN2Column, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
		MyBase.Columns.Add(_K461_DATUMÄN2Column)
		_K461_DATUMÄN3Column = New ModelColumn(Of DateTime, DateTime)("K461_DATUMÄN3", mainTable.DATUMÄN3Column, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
		MyBase.Columns.Add(_K461_DATUMÄN3Column)
		_K461_DATUMZUColumn = New ModelColumn(Of DateTime, DateTime)("K461_DATUMZU", mainTable.DATUMZUColumn, Nothing, DateTime.MinValue, New ModelColumnFilter() {})
		MyBase.Columns.Add(_K461_DATUMZUColumn)
		_K461_PKEYColumn = New ModelColumn(Of String, String)("K461_PKEY", mainTable.PKEYColumn, Nothing, Nothing, New ModelColumnFilter() {})
		MyBase.Columns.Add(_K461_PKEYColumn)
		_K461_USERÄN1Column = New ModelColumn(Of String, String)("K461_USERÄN1", mainTable.USERÄN1Column, Nothing, Nothing, New ModelColumnFilter() {})
		MyBase.Columns.Add(_K461_USERÄN1Column)
		_K461_USERÄN2Column = New ModelColumn(Of String, String)("K461_USERÄN2", mainTable.USERÄN2Column, Nothing, Nothing, New ModelColumnFilter() {})
		MyBase.Columns.Add(_K461_USERÄN2Column)
		_K461_USERÄN3Column = New ModelColumn(Of String, String)("K461_USERÄN3", mainTable.USERÄN3Column, Nothing, Nothing, New ModelColumnFilter() {})
		MyBase.Columns.Add(_K461_USERÄN3Column)
		_K461_USERZUColumn = New ModelColumn(Of String, String)("K461_USERZU", mainTable.USERZUColumn, Nothing, Nothing, New ModelColumnFilter() {})
		MyBase.Columns.Add(_K461_USERZUColumn)
		_PERSAP_VALUEColumn = New ModelColumn(Of String, String)("PERSAP_VALUE", persapChild.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
		MyBase.Columns.Add(_PERSAP_VALUEColumn)
		_PERSAP_VALUEDBColumn = New ModelColumn(Of String, String)("PERSAP_VALUEDB", persapChild.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
		MyBase.Columns.Add(_PERSAP_VALUEDBColumn)
		_PERSAP_VALUEFICColumn = New ModelColumn(Of String, String)("PERSAP_VALUEFIC", persapChild.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
		MyBase.Columns.Add(_PERSAP_VALUEFICColumn)
		_PERSAP_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PERSAP_VALUEINFOCONDPARAM", persapChild.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
		MyBase.Columns.Add(_PERSAP_VALUEINFOCONDPARAMColumn)
		_PERSAP_VALUEQMODEColumn = New ModelColumn(Of String, String)("PERSAP_VALUEQMODE", persapChild.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
		MyBase.Columns.Add(_PERSAP_VALUEQMODEColumn)
		_PERSID_VALUEColumn = New ModelColumn(Of String, String)("PERSID_VALUE", persidChild.VALUEColumn, Nothing, Nothing, New ModelColumnFilter() {})
		MyBase.Columns.Add(_PERSID_VALUEColumn)
		_PERSID_VALUEDBColumn = New ModelColumn(Of String, String)("PERSID_VALUEDB", persidChild.VALUEDBColumn, Nothing, Nothing, New ModelColumnFilter() {})
		MyBase.Columns.Add(_PERSID_VALUEDBColumn)
		_PERSID_VALUEFICColumn = New ModelColumn(Of String, String)("PERSID_VALUEFIC", persidChild.VALUEFICColumn, Nothing, Nothing, New ModelColumnFilter() {})
		MyBase.Columns.Add(_PERSID_VALUEFICColumn)
		_PERSID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PERSID_VALUEINFOCONDPARAM", persidChild.VALUEINFOCONDPARAMColumn, Nothing, Nothing, New ModelColumnFilter() {})
		MyBase.Columns.Add(_PERSID_VALUEINFOCONDPARAMColumn)
		_PERSID_VALUEQMODEColumn = New ModelColumn(Of String, String)("PERSID_VALUEQMODE", persidChild.VALUEQMODEColumn, Nothing, Nothing, New ModelColumnFilter() {})
		MyBase.Columns.Add(_PERSID_VALUEQMODEColumn)
	End Sub

	Public ReadOnly Property K461_BEZEICHNUNGColumn() As ModelColumn(Of String, String)
		Get
			Return _K461_BEZEICHNUNGColumn
		End Get
	End Property

	Public ReadOnly Property K461_DATUMÄN1Column() As ModelColumn(Of DateTime, DateTime)
		Get
			Return _K461_DATUMÄN1Column
		End Get
	End Property

	Public ReadOnly Property K461_DATUMÄN2Column() As ModelColumn(Of DateTime, DateTime)
		Get
			Return _K461_DATUMÄN2Column
		End Get
	End Property

	Public ReadOnly Property K461_DATUMÄN3Column() As ModelColumn(Of DateTime, DateTime)
		Get
			Return _K461_DATUMÄN3Column
		End Get
	End Property

	Public ReadOnly Property K461_DATUMZUColumn() As ModelColumn(Of DateTime, DateTime)
		Get
			Return _K461_DATUMZUColumn
		End Get
	End Property

	Public ReadOnly Property K461_PKEYColumn() As ModelColumn(Of String, String)
		Get
			Return _K461_PKEYColumn
		End Get
	End Property

	Public ReadOnly Property K461_USERÄN1Column() As ModelColumn(Of String, String)
		Get
			Return _K461_USERÄN1Column
		End Get
	End Property

	Public ReadOnly Property K461_USERÄN2Column() As ModelColumn(Of String, String)
		Get
			Return _K461_USERÄN2Column
		End Get
	End Property

	Public ReadOnly Property K461_USERÄN3Column() As ModelColumn(Of String, String)
		Get
			Return _K461_USERÄN3Column
		End Get
	End Property

	Public ReadOnly Property K461_USERZUColumn() As ModelColumn(Of String, String)
		Get
			Return _K461_USERZUColumn
		End Get
	End Property

	Public ReadOnly Property PERSAP_VALUEColumn() As ModelColumn(Of String, String)
		Get
			Return _PERSAP_VALUEColumn
		End Get
	End Property

	Public ReadOnly Property PERSAP_VALUEDBColumn() As ModelColumn(Of String, String)
		Get
			Return _PERSAP_VALUEDBColumn
		End Get
	End Property

	Public ReadOnly Property PERSAP_VALUEFICColumn() As ModelColumn(Of String, String)
		Get
			Return _PERSAP_VALUEFICColumn
		End Get
	End Property

	Public ReadOnly Property PERSAP_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
		Get
			Return _PERSAP_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Public ReadOnly Property PERSAP_VALUEQMODEColumn() As ModelColumn(Of String, String)
		Get
			Return _PERSAP_VALUEQMODEColumn
		End Get
	End Property

	Public ReadOnly Property PERSID_VALUEColumn() As ModelColumn(Of String, String)
		Get
			Return _PERSID_VALUEColumn
		End Get
	End Property

	Public ReadOnly Property PERSID_VALUEDBColumn() As ModelColumn(Of String, String)
		Get
			Return _PERSID_VALUEDBColumn
		End Get
	End Property

	Public ReadOnly Property PERSID_VALUEFICColumn() As ModelColumn(Of String, String)
		Get
			Return _PERSID_VALUEFICColumn
		End Get
	End Property

	Public ReadOnly Property PERSID_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
		Get
			Return _PERSID_VALUEINFOCONDPARAMColumn
		End Get
	End Property

	Public ReadOnly Property PERSID_VALUEQMODEColumn() As ModelColumn(Of String, String)
		Get
			Return _PERSID_VALUEQMODEColumn
		End Get
	End Property

	Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
		Return New K461RowView(Me, DirectCast(innerRow, K461Table.K461Row))
	End Function

	Public Overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(K461RowView)
		End Get
	End Property

	Public Class K461Table
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly DATUMÄN1Column As ModelColumn(Of DateTime)
		Public ReadOnly USERÄN1Column As ModelColumn(Of String)
		Public ReadOnly DATUMÄN2Column As ModelColumn(Of DateTime)
		Public ReadOnly USERÄN2Column As ModelColumn(Of String)
		Public ReadOnly DATUMÄN3Column As ModelColumn(Of DateTime)
		Public ReadOnly USERÄN3Column As ModelColumn(Of String)
		Public ReadOnly DATUMZUColumn As ModelColumn(Of DateTime)
		Public ReadOnly USERZUColumn As ModelColumn(Of String)
		Public ReadOnly BEZEICHNUNGColumn As ModelColumn(Of String)

		Protected Sub New()
			MyBase.New("K461")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
			DATUMÄN1Column = New ModelColumn(Of DateTime)("DATUMÄN1", DateTime.MinValue, New ModelColumnFilter() {})
			USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing, New ModelColumnFilter() {})
			DATUMÄN2Column = New ModelColumn(Of DateTime)("DATUMÄN2", DateTime.MinValue, New ModelColumnFilter() {})
			USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing, New ModelColumnFilter() {})
			DATUMÄN3Column = New ModelColumn(Of DateTime)("DATUMÄN3", DateTime.MinValue, New ModelColumnFilter() {})
			USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing, New ModelColumnFilter() {})
			DATUMZUColumn = New ModelColumn(Of DateTime)("DATUMZU", DateTime.MinValue, New ModelColumnFilter() {})
			USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing, New ModelColumnFilter() {})
			BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ModelColumnFilter() {})
			AddColumns()
			InitClass()
		End Sub

		Public Sub New(document As K461Document)
			MyBase.New("K461", document)
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
			DATUMÄN1Column = New ModelColumn(Of DateTime)("DATUMÄN1", DateTime.MinValue, New ModelColumnFilter() {})
			USERÄN1Column = New ModelColumn(Of String)("USERÄN1", Nothing, New ModelColumnFilter() {})
			DATUMÄN2Column = New ModelColumn(Of DateTime)("DATUMÄN2", DateTime.MinValue, New ModelColumnFilter() {})
			USERÄN2Column = New ModelColumn(Of String)("USERÄN2", Nothing, New ModelColumnFilter() {})
			DATUMÄN3Column = New ModelColumn(Of DateTime)("DATUMÄN3", DateTime.MinValue, New ModelColumnFilter() {})
			USERÄN3Column = New ModelColumn(Of String)("USERÄN3", Nothing, New ModelColumnFilter() {})
			DATUMZUColumn = New ModelColumn(Of DateTime)("DATUMZU", DateTime.MinValue, New ModelColumnFilter() {})
			USERZUColumn = New ModelColumn(Of String)("USERZU", Nothing, New ModelColumnFilter() {})
			BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG", Nothing, New ModelColumnFilter() {})
			AddColumns()
			CreateChildTables()
			MyBase.CreateRelation("K461_PERSAP", MyBase.Columns.Column("PKEY"), MyBase.Column("PERSAP", "REFPKEY"), True)
			MyBase.CreateRelation("K461_PERSID", MyBase.Columns.Column("PKEY"), MyBase.Column("PERSID", "REFPKEY"), True)
			MyBase.CreateRelation("K461_USERDATAENIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATAENIDBER", "REFPKEY"), True)
			MyBase.CreateRelation("K461_USERDATZUIDBER", MyBase.Columns.Column("PKEY"), MyBase.Column("USERDATZUIDBER", "REFPKEY"), True)
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New K461Table())
		End Function

		Protected Sub AddColumns()
			MyBase.Columns.Add(PKEYColumn)
			MyBase.Columns.Add(DATUMÄN1Column)
			MyBase.Columns.Add(USERÄN1Column)
			MyBase.Columns.Add(DATUMÄN2Column)
			MyBase.Columns.Add(USERÄN2Column)
			MyBase.Columns.Add(DATUMÄN3Column)
			MyBase.Columns.Add(USERÄN3Column)
			MyBase.Columns.Add(DATUMZUColumn)
			MyBase.Columns.Add(USERZUColumn)
			MyBase.Columns.Add(BEZEICHNUNGColumn)
		End Sub

		Protected Overridable Sub CreateChildTables()
			Dim persapChild As New PERSAPTable(Me)
			Dim persidChild As New PERSIDTable(Me)
			Dim lastModifiedByChild As New USERDATAENIDBERTable(Me)
			Dim authorChild As New USERDATZUIDBERTable(Me)
		End Sub

		Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
			Return New K461View(Me)
		End Function

		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(MyBase.PrimaryKeyColumn) = ObroFen.Data.Specialized.ModelTable.initialPrimaryKeyValue
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New K461Row(Me))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(K461Row)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind() As enumTableKind
			Get
				Return CType(0, enumTableKind)
			End Get
		End Property

		Public Class K461Row
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As K461Table)
				MyBase.New(table)
			End Sub

			Public Property PKEY() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K461Table).PKEYColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K461Table).PKEYColumn, value)
				End Set
			End Property

			Public Property DATUMÄN1() As DateTime
				Get
					Return Me.[Get](Of DateTime)(DirectCast(_container, K461Table).DATUMÄN1Column)
				End Get
				Set(value As DateTime)
					Me.[Set](Of DateTime)(DirectCast(_container, K461Table).DATUMÄN1Column, value)
				End Set
			End Property

			Public Property USERÄN1() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K461Table).USERÄN1Column)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K461Table).USERÄN1Column, value)
				End Set
			End Property

			Public Property DATUMÄN2() As DateTime
				Get
					Return Me.[Get](Of DateTime)(DirectCast(_container, K461Table).DATUMÄN2Column)
				End Get
				Set(value As DateTime)
					Me.[Set](Of DateTime)(DirectCast(_container, K461Table).DATUMÄN2Column, value)
				End Set
			End Property

			Public Property USERÄN2() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K461Table).USERÄN2Column)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K461Table).USERÄN2Column, value)
				End Set
			End Property

			Public Property DATUMÄN3() As DateTime
				Get
					Return Me.[Get](Of DateTime)(DirectCast(_container, K461Table).DATUMÄN3Column)
				End Get
				Set(value As DateTime)
					Me.[Set](Of DateTime)(DirectCast(_container, K461Table).DATUMÄN3Column, value)
				End Set
			End Property

			Public Property USERÄN3() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K461Table).USERÄN3Column)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K461Table).USERÄN3Column, value)
				End Set
			End Property

			Public Property DATUMZU() As DateTime
				Get
					Return Me.[Get](Of DateTime)(DirectCast(_container, K461Table).DATUMZUColumn)
				End Get
				Set(value As DateTime)
					Me.[Set](Of DateTime)(DirectCast(_container, K461Table).DATUMZUColumn, value)
				End Set
			End Property

			Public Property USERZU() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K461Table).USERZUColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K461Table).USERZUColumn, value)
				End Set
			End Property

			Public Property BEZEICHNUNG() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, K461Table).BEZEICHNUNGColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, K461Table).BEZEICHNUNGColumn, value)
				End Set
			End Property

			Public ReadOnly Property PERSAP_Row() As PERSAPTable.PERSAPRow
				Get
					Dim row As PERSAPTable.PERSAPRow
					Dim childTable As PERSAPTable = DirectCast(MyBase.GetSafeChildTableProperties("PERSAP"), PERSAPTable)
					Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
					If rows.Count <> 0 Then
						row = DirectCast(rows(0), PERSAPTable.PERSAPRow)
					Else
						row = DirectCast(childTable.NewRow(), PERSAPTable.PERSAPRow)
						row.PKEY = Guid.NewGuid().ToString("N")
						row.REFPKEY = PKEY
						childTable.AddRow(row)
					End If
					Return row
				End Get
			End Property

			Public Property PERSAP() As String
				Get
					Return PERSAP_Row.VALUEDB
				End Get
				Set(value As String)
					With PERSAP_Row
						If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property

			Public ReadOnly Property PERSAP_DESC() As String
				Get
					Return PERSAP_Row.VALUE
				End Get
			End Property

			Public ReadOnly Property PERSID_Row() As PERSIDTable.PERSIDRow
				Get
					Dim row As PERSIDTable.PERSIDRow
					Dim childTable As PERSIDTable = DirectCast(MyBase.GetSafeChildTableProperties("PERSID"), PERSIDTable)
					Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
					If rows.Count <> 0 Then
						row = DirectCast(rows(0), PERSIDTable.PERSIDRow)
					Else
						row = DirectCast(childTable.NewRow(), PERSIDTable.PERSIDRow)
						row.PKEY = Guid.NewGuid().ToString("N")
						row.REFPKEY = PKEY
						childTable.AddRow(row)
					End If
					Return row
				End Get
			End Property

			Public Property PERSID() As String
				Get
					Return PERSID_Row.VALUEDB
				End Get
				Set(value As String)
					With PERSID_Row
						If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property

			Public ReadOnly Property PERSID_DESC() As String
				Get
					Return PERSID_Row.VALUE
				End Get
			End Property

			Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
				Get
					Dim row As USERDATAENIDBERTable.USERDATAENIDBERRow
					Dim childTable As USERDATAENIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
					Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
					If rows.Count <> 0 Then
						row = DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
					Else
						row = DirectCast(childTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
						row.PKEY = Guid.NewGuid().ToString("N")
						row.REFPKEY = PKEY
						childTable.AddRow(row)
					End If
					Return row
				End Get
			End Property

			Public Property LastModifiedBy() As String
				Get
					Return USERDATAENIDBER_Row.VALUEDB
				End Get
				Set(value As String)
					With USERDATAENIDBER_Row
						If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property

			Public ReadOnly Property LastModifiedBy_DESC() As String
				Get
					Return USERDATAENIDBER_Row.VALUE
				End Get
			End Property

			Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
				Get
					Dim row As USERDATZUIDBERTable.USERDATZUIDBERRow
					Dim childTable As USERDATZUIDBERTable = DirectCast(MyBase.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
					Dim rows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
					If rows.Count <> 0 Then
						row = DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
					Else
						row = DirectCast(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
						row.PKEY = Guid.NewGuid().ToString("N")
						row.REFPKEY = PKEY
						childTable.AddRow(row)
					End If
					Return row
				End Get
			End Property

			Public Property Author() As String
				Get
					Return USERDATZUIDBER_Row.VALUEDB
				End Get
				Set(value As String)
					With USERDATZUIDBER_Row
						If Not CommonFunctions.Compare.[String].Invoke(.VALUEDB, value) Then
							.VALUEDB = value
							.VALUE = value
						End If
					End With
				End Set
			End Property

			Public ReadOnly Property Author_DESC() As String
				Get
					Return USERDATZUIDBER_Row.VALUE
				End Get
			End Property

		End Class

	End Class

	Public Class PERSAPTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		Public ReadOnly IDXColumn As ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

		Protected Sub New()
			MyBase.New("PERSAP")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
			AddColumns()
			InitClass()
		End Sub

		Public Sub New(parentTable As K461Table)
			MyBase.New("PERSAP", parentTable)
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
			AddColumns()
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New PERSAPTable())
		End Function

		Protected Sub AddColumns()
			MyBase.Columns.Add(PKEYColumn)
			MyBase.Columns.Add(REFPKEYColumn)
			MyBase.Columns.Add(IDXColumn)
			MyBase.Columns.Add(VALUEColumn)
			MyBase.Columns.Add(VALUEFICColumn)
			MyBase.Columns.Add(VALUEQMODEColumn)
			MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
			MyBase.Columns.Add(VALUEDBColumn)
		End Sub

		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New PERSAPRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(PERSAPRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind() As enumTableKind
			Get
				Return CType(2, enumTableKind)
			End Get
		End Property

		Public Class PERSAPRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As PERSAPTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, PERSAPTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, PERSAPTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, PERSAPTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, PERSAPTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX() As Integer
				Get
					Return Me.[Get](Of Integer)(DirectCast(_container, PERSAPTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.[Set](Of Integer)(DirectCast(_container, PERSAPTable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, PERSAPTable).VALUEColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, PERSAPTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, PERSAPTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, PERSAPTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, PERSAPTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, PERSAPTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, PERSAPTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, PERSAPTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, PERSAPTable).VALUEDBColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, PERSAPTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class

	Public Class PERSIDTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		Public ReadOnly IDXColumn As ModelColumn(Of Integer)
		Public ReadOnly VALUEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

		Protected Sub New()
			MyBase.New("PERSID")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
			AddColumns()
			InitClass()
		End Sub

		Public Sub New(parentTable As K461Table)
			MyBase.New("PERSID", parentTable)
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
			AddColumns()
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New PERSIDTable())
		End Function

		Protected Sub AddColumns()
			MyBase.Columns.Add(PKEYColumn)
			MyBase.Columns.Add(REFPKEYColumn)
			MyBase.Columns.Add(IDXColumn)
			MyBase.Columns.Add(VALUEColumn)
			MyBase.Columns.Add(VALUEFICColumn)
			MyBase.Columns.Add(VALUEQMODEColumn)
			MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
			MyBase.Columns.Add(VALUEDBColumn)
		End Sub

		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New PERSIDRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(PERSIDRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind() As enumTableKind
			Get
				Return CType(2, enumTableKind)
			End Get
		End Property

		Public Class PERSIDRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As PERSIDTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, PERSIDTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, PERSIDTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, PERSIDTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, PERSIDTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX() As Integer
				Get
					Return Me.[Get](Of Integer)(DirectCast(_container, PERSIDTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.[Set](Of Integer)(DirectCast(_container, PERSIDTable).IDXColumn, value)
				End Set
			End Property

			Public Property VALUE() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, PERSIDTable).VALUEColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, PERSIDTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, PERSIDTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, PERSIDTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, PERSIDTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, PERSIDTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, PERSIDTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, PERSIDTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, PERSIDTable).VALUEDBColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, PERSIDTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class

	Public Class USERDATAENIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		Public ReadOnly IDXColumn As ModelColumn(Of Integer)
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

		Protected Sub New()
			MyBase.New("USERDATAENIDBER")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
			IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
			IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
			IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
			IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
			IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
			AddColumns()
			InitClass()
		End Sub

		Public Sub New(parentTable As K461Table)
			MyBase.New("USERDATAENIDBER", parentTable)
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
			IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
			IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
			IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
			IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
			IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
			AddColumns()
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New USERDATAENIDBERTable())
		End Function

		Protected Sub AddColumns()
			MyBase.Columns.Add(PKEYColumn)
			MyBase.Columns.Add(REFPKEYColumn)
			MyBase.Columns.Add(IDXColumn)
			MyBase.Columns.Add(IDColumn)
			MyBase.Columns.Add(IDFICColumn)
			MyBase.Columns.Add(IDQMODEColumn)
			MyBase.Columns.Add(IDINFOCONDPARAMColumn)
			MyBase.Columns.Add(IDDBColumn)
			MyBase.Columns.Add(VALUEColumn)
			MyBase.Columns.Add(VALUEFICColumn)
			MyBase.Columns.Add(VALUEQMODEColumn)
			MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
			MyBase.Columns.Add(VALUEDBColumn)
		End Sub

		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New USERDATAENIDBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(USERDATAENIDBERRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind() As enumTableKind
			Get
				Return CType(2, enumTableKind)
			End Get
		End Property

		Public Class USERDATAENIDBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As USERDATAENIDBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX() As Integer
				Get
					Return Me.[Get](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.[Set](Of Integer)(DirectCast(_container, USERDATAENIDBERTable).IDXColumn, value)
				End Set
			End Property

			Public Property ID() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDColumn, value)
				End Set
			End Property

			Public Property IDFIC() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDFICColumn, value)
				End Set
			End Property

			Public Property IDQMODE() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
				End Set
			End Property

			Public Property IDINFOCONDPARAM() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property IDDB() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).IDDBColumn, value)
				End Set
			End Property

			Public Property VALUE() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class

	Public Class USERDATZUIDBERTable
		Inherits ObroFen.Data.Specialized.ModelTable

		Public ReadOnly PKEYColumn As ModelColumn(Of String)
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
		Public ReadOnly IDXColumn As ModelColumn(Of Integer)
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

		Protected Sub New()
			MyBase.New("USERDATZUIDBER")
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
			IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
			IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
			IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
			IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
			IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
			AddColumns()
			InitClass()
		End Sub

		Public Sub New(parentTable As K461Table)
			MyBase.New("USERDATZUIDBER", parentTable)
			PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing, New ModelColumnFilter() {}) With {.IsPKey = True}
			REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing, New ModelColumnFilter() {})
			IDXColumn = New ModelColumn(Of Integer)("IDX", 0, New ModelColumnFilter() {})
			IDColumn = New ModelColumn(Of String)("ID", Nothing, New ModelColumnFilter() {})
			IDFICColumn = New ModelColumn(Of String)("IDFIC", Nothing, New ModelColumnFilter() {})
			IDQMODEColumn = New ModelColumn(Of String)("IDQMODE", Nothing, New ModelColumnFilter() {})
			IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
			IDDBColumn = New ModelColumn(Of String)("IDDB", Nothing, New ModelColumnFilter() {})
			VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing, New ModelColumnFilter() {})
			VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing, New ModelColumnFilter() {})
			VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing, New ModelColumnFilter() {})
			VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing, New ModelColumnFilter() {})
			VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing, New ModelColumnFilter() {})
			AddColumns()
			InitClass()
		End Sub

		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return InitClone(New USERDATZUIDBERTable())
		End Function

		Protected Sub AddColumns()
			MyBase.Columns.Add(PKEYColumn)
			MyBase.Columns.Add(REFPKEYColumn)
			MyBase.Columns.Add(IDXColumn)
			MyBase.Columns.Add(IDColumn)
			MyBase.Columns.Add(IDFICColumn)
			MyBase.Columns.Add(IDQMODEColumn)
			MyBase.Columns.Add(IDINFOCONDPARAMColumn)
			MyBase.Columns.Add(IDDBColumn)
			MyBase.Columns.Add(VALUEColumn)
			MyBase.Columns.Add(VALUEFICColumn)
			MyBase.Columns.Add(VALUEQMODEColumn)
			MyBase.Columns.Add(VALUEINFOCONDPARAMColumn)
			MyBase.Columns.Add(VALUEDBColumn)
		End Sub

		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result.Item(MyBase.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function

		Public Overrides Function NewRow() As ModelRowBase
			Return InitRow(New USERDATZUIDBERRow(Me))
		End Function

		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(USERDATZUIDBERRow)
			End Get
		End Property

		Public Overrides ReadOnly Property TableKind() As enumTableKind
			Get
				Return CType(2, enumTableKind)
			End Get
		End Property

		Public Class USERDATZUIDBERRow
			Inherits ObroFen.Data.ModelRow

			Public Sub New(table As USERDATZUIDBERTable)
				MyBase.New(table)
			End Sub

			Public Property PKEY() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).PKEYColumn, value)
				End Set
			End Property

			Public Property REFPKEY() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
				End Set
			End Property

			Public Property IDX() As Integer
				Get
					Return Me.[Get](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn)
				End Get
				Set(value As Integer)
					Me.[Set](Of Integer)(DirectCast(_container, USERDATZUIDBERTable).IDXColumn, value)
				End Set
			End Property

			Public Property ID() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDColumn, value)
				End Set
			End Property

			Public Property IDFIC() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDFICColumn, value)
				End Set
			End Property

			Public Property IDQMODE() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
				End Set
			End Property

			Public Property IDINFOCONDPARAM() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property IDDB() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).IDDBColumn, value)
				End Set
			End Property

			Public Property VALUE() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEColumn, value)
				End Set
			End Property

			Public Property VALUEFIC() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
				End Set
			End Property

			Public Property VALUEQMODE() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
				End Set
			End Property

			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property

			Public Property VALUEDB() As String
				Get
					Return Me.[Get](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn)
				End Get
				Set(value As String)
					Me.[Set](Of String)(DirectCast(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
				End Set
			End Property

		End Class

	End Class

	Partial Public Class K461RowView
		Inherits ObroFen.Data.ModelRowView

		<System.ComponentModel.DisplayName("BEZEICHNUNG")>
		Public Property K461_BEZEICHNUNG() As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K461View).K461_BEZEICHNUNGColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K461View).K461_BEZEICHNUNGColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("DATUMÄN1")>
		Public Property K461_DATUMÄN1() As DateTime
			Get
				Return Me.[Get](Of DateTime)(DirectCast(_container, K461View).K461_DATUMÄN1Column)
			End Get
			Set(value As DateTime)
				Me.[Set](Of DateTime)(DirectCast(_container, K461View).K461_DATUMÄN1Column, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("DATUMÄN2")>
		Public Property K461_DATUMÄN2() As DateTime
			Get
				Return Me.[Get](Of DateTime)(DirectCast(_container, K461View).K461_DATUMÄN2Column)
			End Get
			Set(value As DateTime)
				Me.[Set](Of DateTime)(DirectCast(_container, K461View).K461_DATUMÄN2Column, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("DATUMÄN3")>
		Public Property K461_DATUMÄN3() As DateTime
			Get
				Return Me.[Get](Of DateTime)(DirectCast(_container, K461View).K461_DATUMÄN3Column)
			End Get
			Set(value As DateTime)
				Me.[Set](Of DateTime)(DirectCast(_container, K461View).K461_DATUMÄN3Column, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("DATUMZU")>
		Public Property K461_DATUMZU() As DateTime
			Get
				Return Me.[Get](Of DateTime)(DirectCast(_container, K461View).K461_DATUMZUColumn)
			End Get
			Set(value As DateTime)
				Me.[Set](Of DateTime)(DirectCast(_container, K461View).K461_DATUMZUColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("PKEY")>
		Public Property K461_PKEY() As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K461View).K461_PKEYColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K461View).K461_PKEYColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("USERÄN1")>
		Public Property K461_USERÄN1() As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K461View).K461_USERÄN1Column)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K461View).K461_USERÄN1Column, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("USERÄN2")>
		Public Property K461_USERÄN2() As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K461View).K461_USERÄN2Column)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K461View).K461_USERÄN2Column, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("USERÄN3")>
		Public Property K461_USERÄN3() As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K461View).K461_USERÄN3Column)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K461View).K461_USERÄN3Column, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("USERZU")>
		Public Property K461_USERZU() As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K461View).K461_USERZUColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K461View).K461_USERZUColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("PERSAP_DESC")>
		Public Property PERSAP_VALUE() As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K461View).PERSAP_VALUEColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K461View).PERSAP_VALUEColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("PERSAP")>
		Public Property PERSAP_VALUEDB() As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K461View).PERSAP_VALUEDBColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K461View).PERSAP_VALUEDBColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("PERSAP_VALUEFIC")>
		Public Property PERSAP_VALUEFIC() As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K461View).PERSAP_VALUEFICColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K461View).PERSAP_VALUEFICColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("PERSAP_VALUEINFOCONDPARAM")>
		Public Property PERSAP_VALUEINFOCONDPARAM() As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K461View).PERSAP_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K461View).PERSAP_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("PERSAP_VALUEQMODE")>
		Public Property PERSAP_VALUEQMODE() As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K461View).PERSAP_VALUEQMODEColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K461View).PERSAP_VALUEQMODEColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("PERSID_DESC")>
		Public Property PERSID_VALUE() As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K461View).PERSID_VALUEColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K461View).PERSID_VALUEColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("PERSID")>
		Public Property PERSID_VALUEDB() As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K461View).PERSID_VALUEDBColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K461View).PERSID_VALUEDBColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("PERSID_VALUEFIC")>
		Public Property PERSID_VALUEFIC() As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K461View).PERSID_VALUEFICColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K461View).PERSID_VALUEFICColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("PERSID_VALUEINFOCONDPARAM")>
		Public Property PERSID_VALUEINFOCONDPARAM() As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K461View).PERSID_VALUEINFOCONDPARAMColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K461View).PERSID_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property

		<System.ComponentModel.DisplayName("PERSID_VALUEQMODE")>
		Public Property PERSID_VALUEQMODE() As String
			Get
				Return Me.[Get](Of String)(DirectCast(_container, K461View).PERSID_VALUEQMODEColumn)
			End Get
			Set(value As String)
				Me.[Set](Of String)(DirectCast(_container, K461View).PERSID_VALUEQMODEColumn, value)
			End Set
		End Property

	End Class

End Class

End Namespace
