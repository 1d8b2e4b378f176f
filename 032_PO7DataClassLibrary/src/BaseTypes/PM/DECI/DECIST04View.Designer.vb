Namespace BaseTypes.PM.DECI

Partial Public Class DECIST04View
	Inherits ObroFen.Data.Specialized.ModelView
	
	Protected _DECIST04_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	
	Protected _DECIST04_SIGNDATEColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
	
	Protected _DECIST04_SIGNEDColumn As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
	
	Protected _SIGNERADRSFUNCTION_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	
	Protected _SIGNERADRSFUNCTION_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	
	Protected _SIGNERADRSFUNCTION_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	
	Protected _SIGNERADRSFUNCTION_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	
	Protected _SIGNERADRSFUNCTION_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	
	Protected _SIGNERADRSID_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	
	Protected _SIGNERADRSID_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	
	Protected _SIGNERADRSID_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	
	Protected _SIGNERADRSID_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	
	Protected _SIGNERADRSID_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
	
	Public Sub New(mt As DECIST04Table)
		MyBase.New("DECI_DECIST04", mt)
	End Sub
	
	Public Sub New(parentRow As DECIView.DECIRowView, relation As ObroFen.Data.ModelRelation)
		MyBase.New("DECI_DECIST04", parentRow, relation)
	End Sub
	
	Public Sub New(parentRow As DECIView.DECITable.DECIRow, relation As ObroFen.Data.ModelRelation)
		MyBase.New("DECI_DECIST04", parentRow, relation)
	End Sub
	
	Public Sub New(parentRow As DECIST04RowView, relation As ObroFen.Data.ModelRelation)
		MyBase.New("DECI_DECIST04", parentRow, relation)
	End Sub
	
	Public Sub New(parentRow As DECIST04Table.DECIST04Row, relation As ObroFen.Data.ModelRelation)
		MyBase.New("DECI_DECIST04", parentRow, relation)
	End Sub
	
	Protected Overrides Sub CreateColumns()
		Dim source As DECIST04Table = _tables("DECIST04")
		Dim tab_SIGNERADRSFUNCTION As SIGNERADRSFUNCTIONTable = _tables("SIGNERADRSFUNCTION")
		Dim tab_SIGNERADRSID As SIGNERADRSIDTable = _tables("SIGNERADRSID")
		Me._DECIST04_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DECIST04_PKEY", source.PKEYColumn, CType(Nothing,ObroFen.Interfaces.IValueConverter(Of String, String)), CType(Nothing,String))
		MyBase.Columns.Add(Me._DECIST04_PKEYColumn)
		Me._DECIST04_SIGNDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)("DECIST04_SIGNDATE", source.SIGNDATEColumn, CType(Nothing,ObroFen.Interfaces.IValueConverter(Of DateTime, DateTime)), DateTime.MinValue)
		MyBase.Columns.Add(Me._DECIST04_SIGNDATEColumn)
		Me._DECIST04_SIGNEDColumn = New ObroFen.Data.Generic.ModelColumn(Of Short, Short)("DECIST04_SIGNED", source.SIGNEDColumn, CType(Nothing,ObroFen.Interfaces.IValueConverter(Of Short, Short)), 0)
		MyBase.Columns.Add(Me._DECIST04_SIGNEDColumn)
		Me._SIGNERADRSFUNCTION_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SIGNERADRSFUNCTION_VALUE", tab_SIGNERADRSFUNCTION.VALUEColumn, CType(Nothing,ObroFen.Interfaces.IValueConverter(Of String, String)), CType(Nothing,String))
		MyBase.Columns.Add(Me._SIGNERADRSFUNCTION_VALUEColumn)
		Me._SIGNERADRSFUNCTION_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SIGNERADRSFUNCTION_VALUEDB", tab_SIGNERADRSFUNCTION.VALUEDBColumn, CType(Nothing,ObroFen.Interfaces.IValueConverter(Of String, String)), CType(Nothing,String))
		MyBase.Columns.Add(Me._SIGNERADRSFUNCTION_VALUEDBColumn)
		Me._SIGNERADRSFUNCTION_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SIGNERADRSFUNCTION_VALUEFIC", tab_SIGNERADRSFUNCTION.VALUEFICColumn, CType(Nothing,ObroFen.Interfaces.IValueConverter(Of String, String)), CType(Nothing,String))
		MyBase.Columns.Add(Me._SIGNERADRSFUNCTION_VALUEFICColumn)
		Me._SIGNERADRSFUNCTION_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SIGNERADRSFUNCTION_VALUEINFOCONDPARAM", tab_SIGNERADRSFUNCTION.VALUEINFOCONDPARAMColumn, CType(Nothing,ObroFen.Interfaces.IValueConverter(Of String, String)), CType(Nothing,String))
		MyBase.Columns.Add(Me._SIGNERADRSFUNCTION_VALUEINFOCONDPARAMColumn)
		Me._SIGNERADRSFUNCTION_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SIGNERADRSFUNCTION_VALUEQMODE", tab_SIGNERADRSFUNCTION.VALUEQMODEColumn, CType(Nothing,ObroFen.Interfaces.IValueConverter(Of String, String)), CType(Nothing,String))
		MyBase.Columns.Add(Me._SIGNERADRSFUNCTION_VALUEQMODEColumn)
		Me._SIGNERADRSID_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SIGNERADRSID_VALUE", tab_SIGNERADRSID.VALUEColumn, CType(Nothing,ObroFen.Interfaces.IValueConverter(Of String, String)), CType(Nothing,String))
		MyBase.Columns.Add(Me._SIGNERADRSID_VALUEColumn)
		Me._SIGNERADRSID_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SIGNERADRSID_VALUEDB", tab_SIGNERADRSID.VALUEDBColumn, CType(Nothing,ObroFen.Interfaces.IValueConverter(Of String, String)), CType(Nothing,String))
		MyBase.Columns.Add(Me._SIGNERADRSID_VALUEDBColumn)
		Me._SIGNERADRSID_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SIGNERADRSID_VALUEFIC", tab_SIGNERADRSID.VALUEFICColumn, CType(Nothing,ObroFen.Interfaces.IValueConverter(Of String, String)), CType(Nothing,String))
		MyBase.Columns.Add(Me._SIGNERADRSID_VALUEFICColumn)
		Me._SIGNERADRSID_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SIGNERADRSID_VALUEINFOCONDPARAM", tab_SIGNERADRSID.VALUEINFOCONDPARAMColumn, CType(Nothing,ObroFen.Interfaces.IValueConverter(Of String, String)), CType(Nothing,String))
		MyBase.Columns.Add(Me._SIGNERADRSID_VALUEINFOCONDPARAMColumn)
		Me._SIGNERADRSID_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("SIGNERADRSID_VALUEQMODE", tab_SIGNERADRSID.VALUEQMODEColumn, CType(Nothing,ObroFen.Interfaces.IValueConverter(Of String, String)), CType(Nothing,String))
		MyBase.Columns.Add(Me._SIGNERADRSID_VALUEQMODEColumn)
	End Sub
	
	Public ReadOnly Property DECIST04_PKEYColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return Me._DECIST04_PKEYColumn
		End Get
	End Property
	
	Public ReadOnly Property DECIST04_SIGNDATEColumn() As ObroFen.Data.Generic.ModelColumn(Of DateTime, DateTime)
		Get
			Return Me._DECIST04_SIGNDATEColumn
		End Get
	End Property
	
	Public ReadOnly Property DECIST04_SIGNEDColumn() As ObroFen.Data.Generic.ModelColumn(Of Short, Short)
		Get
			Return Me._DECIST04_SIGNEDColumn
		End Get
	End Property
	
	Public ReadOnly Property SIGNERADRSFUNCTION_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return Me._SIGNERADRSFUNCTION_VALUEColumn
		End Get
	End Property
	
	Public ReadOnly Property SIGNERADRSFUNCTION_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return Me._SIGNERADRSFUNCTION_VALUEDBColumn
		End Get
	End Property
	
	Public ReadOnly Property SIGNERADRSFUNCTION_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return Me._SIGNERADRSFUNCTION_VALUEFICColumn
		End Get
	End Property
	
	Public ReadOnly Property SIGNERADRSFUNCTION_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return Me._SIGNERADRSFUNCTION_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	
	Public ReadOnly Property SIGNERADRSFUNCTION_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return Me._SIGNERADRSFUNCTION_VALUEQMODEColumn
		End Get
	End Property
	
	Public ReadOnly Property SIGNERADRSID_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return Me._SIGNERADRSID_VALUEColumn
		End Get
	End Property
	
	Public ReadOnly Property SIGNERADRSID_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return Me._SIGNERADRSID_VALUEDBColumn
		End Get
	End Property
	
	Public ReadOnly Property SIGNERADRSID_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return Me._SIGNERADRSID_VALUEFICColumn
		End Get
	End Property
	
	Public ReadOnly Property SIGNERADRSID_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return Me._SIGNERADRSID_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	
	Public ReadOnly Property SIGNERADRSID_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Get
			Return Me._SIGNERADRSID_VALUEQMODEColumn
		End Get
	End Property
	
	Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
		Return New DECIST04RowView(Me, CType(innerRow,DECIST04Table.DECIST04Row))
	End Function
	
	Public overrides ReadOnly Property RowType() As Type
		Get
			Return GetType(DECIST04RowView)
		End Get
	End Property
	
	Public Class DECIST04Table
		Inherits ObroFen.Data.Specialized.ModelTable
		
		Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		
		Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		
		Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		
		Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		
		Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		
		Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
		
		Public ReadOnly SIGNDATEColumn As ObroFen.Data.Generic.ModelColumn(Of DateTime)
		
		Public ReadOnly SIGNEDColumn As ObroFen.Data.Generic.ModelColumn(Of Short)
		
		Protected Sub New()
			MyBase.New("DECIST04")
			Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
			Me.PKEYColumn.IsPKey = true
			Me.USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")
			Me.USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")
			Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
			Me.REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
			Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
			Me.SIGNDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("SIGNDATE")
			Me.SIGNEDColumn = New ObroFen.Data.Generic.ModelColumn(Of Short)("SIGNED")
			Me.AddColumns()
			Me.InitClass()
		End Sub
		
		Public Sub New(parentTable As DECIView.DECITable)
			MyBase.New("DECIST04", parentTable)
			Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
			Me.PKEYColumn.IsPKey = true
			Me.USERDATZUIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER")
			Me.USERDATAENIDBERColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER")
			Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
			Me.REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
			Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
			Me.SIGNDATEColumn = New ObroFen.Data.Generic.ModelColumn(Of DateTime)("SIGNDATE")
			Me.SIGNEDColumn = New ObroFen.Data.Generic.ModelColumn(Of Short)("SIGNED")
			Me.AddColumns()
			Me.CreateChildTables()
			MyBase.CreateRelation("DECIST04_SIGNERADRSFUNCTION", MyBase.Columns.Column("PKEY"), MyBase.Column("SIGNERADRSFUNCTION", "REFPKEY"), true)
			MyBase.CreateRelation("DECIST04_SIGNERADRSID", MyBase.Columns.Column("PKEY"), MyBase.Column("SIGNERADRSID", "REFPKEY"), true)
			Me.InitClass()
		End Sub
		
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return Me.InitClone(New DECIST04Table)
		End Function
		
		Protected Sub AddColumns()
			MyBase.Columns.Add(Me.PKEYColumn)
			MyBase.Columns.Add(Me.USERDATZUIDBERColumn)
			MyBase.Columns.Add(Me.USERDATAENIDBERColumn)
			MyBase.Columns.Add(Me.REFPKEYColumn)
			MyBase.Columns.Add(Me.REFPKEYMAINColumn)
			MyBase.Columns.Add(Me.IDXColumn)
			MyBase.Columns.Add(Me.SIGNDATEColumn)
			MyBase.Columns.Add(Me.SIGNEDColumn)
		End Sub
		
		Protected Overridable Sub CreateChildTables()
			Dim functionTable As New DECIST04View.SIGNERADRSFUNCTIONTable(Me)
			Dim idTable As New DECIST04View.SIGNERADRSIDTable(Me)
		End Sub
		
		Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
			If parentRow Is Nothing Then
				Return New DECIST04View(Me)
			ElseIf TypeOf(parentRow) Is DECIView.DECIRowView Then
				Return New DECIST04View(CType(parentRow,DECIView.DECIRowView), parentRelation)
			ElseIf TypeOf(parentRow) Is DECIView.DECITable.DECIRow Then
				Return New DECIST04View(CType(parentRow,DECIView.DECITable.DECIRow), parentRelation)
			ElseIf TypeOf(parentRow) Is DECIST04RowView Then
				Return New DECIST04View(CType(parentRow,DECIST04RowView), parentRelation)
			ElseIf TypeOf(parentRow) Is DECIST04Table.DECIST04Row Then
				Return New DECIST04View(CType(parentRow,DECIST04Table.DECIST04Row), parentRelation)
			Else
				Return MyBase.CreateView(parentRelation, parentRow)
			End If
		End Function
		
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function
		
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			Return Me.InitRow(New DECIST04Row(Me))
		End Function
		
		Public overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(DECIST04Row)
			End Get
		End Property
		
		Public overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
			Get
				Return Global.PatConstants.enumTableKind.tkMaster
			End Get
		End Property
		
		Public Class DECIST04Row
			Inherits ObroFen.Data.ModelRow
			
			Public Sub New(table As DECIST04Table)
				MyBase.New(table)
			End Sub
			
			Public Property PKEY() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,DECIST04Table).PKEYColumn)
				End Get
				Set
					Me.Set(Of String)(CType(Me._container,DECIST04Table).PKEYColumn, value)
				End Set
			End Property
			
			Public Property USERDATZUIDBER() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,DECIST04Table).USERDATZUIDBERColumn)
				End Get
				Set
					Me.Set(Of String)(CType(Me._container,DECIST04Table).USERDATZUIDBERColumn, value)
				End Set
			End Property
			
			Public Property USERDATAENIDBER() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,DECIST04Table).USERDATAENIDBERColumn)
				End Get
				Set
					Me.Set(Of String)(CType(Me._container,DECIST04Table).USERDATAENIDBERColumn, value)
				End Set
			End Property
			
			Public Property REFPKEY() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,DECIST04Table).REFPKEYColumn)
				End Get
				Set
					Me.Set(Of String)(CType(Me._container,DECIST04Table).REFPKEYColumn, value)
				End Set
			End Property
			
			Public Property REFPKEYMAIN() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,DECIST04Table).REFPKEYMAINColumn)
				End Get
				Set
					Me.Set(Of String)(CType(Me._container,DECIST04Table).REFPKEYMAINColumn, value)
				End Set
			End Property
			
			Public Property IDX() As Integer
				Get
					Return Me.Get(Of Integer)(CType(Me._container,DECIST04Table).IDXColumn)
				End Get
				Set
					Me.Set(Of Integer)(CType(Me._container,DECIST04Table).IDXColumn, value)
				End Set
			End Property
			
			Public Property SIGNDATE() As DateTime
				Get
					Return Me.Get(Of DateTime)(CType(Me._container,DECIST04Table).SIGNDATEColumn)
				End Get
				Set
					Me.Set(Of DateTime)(CType(Me._container,DECIST04Table).SIGNDATEColumn, value)
				End Set
			End Property
			
			Public Property SIGNED() As Short
				Get
					Return Me.Get(Of Short)(CType(Me._container,DECIST04Table).SIGNEDColumn)
				End Get
				Set
					Me.Set(Of Short)(CType(Me._container,DECIST04Table).SIGNEDColumn, value)
				End Set
			End Property
			
			Public ReadOnly Property SIGNERADRSFUNCTION_Row() As SIGNERADRSFUNCTIONTable.SIGNERADRSFUNCTIONRow
				Get
					Dim tab As SIGNERADRSFUNCTIONTable = CType(MyBase.GetSafeChildTableProperties("SIGNERADRSFUNCTION"),SIGNERADRSFUNCTIONTable)
					Dim row As ObroFen.Data.Collections.ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
					If (row.Count <> 0) Then
						Return CType(row(0),SIGNERADRSFUNCTIONTable.SIGNERADRSFUNCTIONRow)
					Else
						Dim result As SIGNERADRSFUNCTIONTable.SIGNERADRSFUNCTIONRow = CType(tab.NewRow,SIGNERADRSFUNCTIONTable.SIGNERADRSFUNCTIONRow)
						result.PKEY = System.Guid.NewGuid.ToString("N")
						result.REFPKEY = Me.PKEY
						tab.AddRow(result)
						Return result
					End If
				End Get
			End Property
			
			Public Property SIGNERADRSFUNCTION() As String
				Get
					Return Me.SIGNERADRSFUNCTION_Row.VALUEDB
				End Get
				Set
					Dim row As SIGNERADRSFUNCTIONTable.SIGNERADRSFUNCTIONRow = Me.SIGNERADRSFUNCTION_Row
					If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
						row.VALUEDB = value
						row.VALUE = value
					End If
				End Set
			End Property
			
			Public ReadOnly Property SIGNERADRSFUNCTION_DESC() As String
				Get
					Return Me.SIGNERADRSFUNCTION_Row.VALUE
				End Get
			End Property
			
			Public ReadOnly Property SIGNERADRSID_Row() As SIGNERADRSIDTable.SIGNERADRSIDRow
				Get
					Dim tab As SIGNERADRSIDTable = CType(MyBase.GetSafeChildTableProperties("SIGNERADRSID"),SIGNERADRSIDTable)
					Dim row As ObroFen.Data.Collections.ModelRowCollection = tab.IndexContainer.GetIndex(tab.REFPKEYColumn).Rows(Me.PKEY)
					If (row.Count <> 0) Then
						Return CType(row(0),SIGNERADRSIDTable.SIGNERADRSIDRow)
					Else
						Dim result As SIGNERADRSIDTable.SIGNERADRSIDRow = CType(tab.NewRow,SIGNERADRSIDTable.SIGNERADRSIDRow)
						result.PKEY = System.Guid.NewGuid.ToString("N")
						result.REFPKEY = Me.PKEY
						tab.AddRow(result)
						Return result
					End If
				End Get
			End Property
			
			Public Property SIGNERADRSID() As String
				Get
					Return Me.SIGNERADRSID_Row.VALUEDB
				End Get
				Set
					Dim row As SIGNERADRSIDTable.SIGNERADRSIDRow = Me.SIGNERADRSID_Row
					If Not ObroFen.Common.CommonFunctions.Compare.String(row.VALUEDB, value) Then
						row.VALUEDB = value
						row.VALUE = value
					End If
				End Set
			End Property
			
			Public ReadOnly Property SIGNERADRSID_DESC() As String
				Get
					Return Me.SIGNERADRSID_Row.VALUE
				End Get
			End Property
			
		End Class
		
	End Class
	
	Public Class SIGNERADRSFUNCTIONTable
		Inherits ObroFen.Data.Specialized.ModelTable
		
		Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		
		Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		
		Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
		
		Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		
		Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		
		Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		
		Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		
		Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		
		Protected Sub New()
			MyBase.New("SIGNERADRSFUNCTION")
			Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
			Me.PKEYColumn.IsPKey = true
			Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
			Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
			Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
			Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
			Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
			Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
			Me.AddColumns()
			Me.InitClass()
		End Sub
		
		Public Sub New(parentTable As DECIST04Table)
			MyBase.New("SIGNERADRSFUNCTION", parentTable)
			Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
			Me.PKEYColumn.IsPKey = true
			Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
			Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
			Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
			Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
			Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
			Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
			Me.AddColumns()
			Me.InitClass()
		End Sub
		
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return Me.InitClone(New SIGNERADRSFUNCTIONTable)
		End Function
		
		Protected Sub AddColumns()
			MyBase.Columns.Add(Me.PKEYColumn)
			MyBase.Columns.Add(Me.REFPKEYColumn)
			MyBase.Columns.Add(Me.IDXColumn)
			MyBase.Columns.Add(Me.VALUEColumn)
			MyBase.Columns.Add(Me.VALUEFICColumn)
			MyBase.Columns.Add(Me.VALUEQMODEColumn)
			MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
			MyBase.Columns.Add(Me.VALUEDBColumn)
		End Sub
		
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function
		
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			Return Me.InitRow(New SIGNERADRSFUNCTIONRow(Me))
		End Function
		
		Public overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(SIGNERADRSFUNCTIONRow)
			End Get
		End Property
		
		Public overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
			Get
				Return Global.PatConstants.enumTableKind.tkCollection
			End Get
		End Property
		
		Public Class SIGNERADRSFUNCTIONRow
			Inherits ObroFen.Data.ModelRow
			
			Public Sub New(table As SIGNERADRSFUNCTIONTable)
				MyBase.New(table)
			End Sub
			
			Public Property PKEY() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SIGNERADRSFUNCTIONTable).PKEYColumn)
				End Get
				Set
					Me.Set(Of String)(CType(Me._container,SIGNERADRSFUNCTIONTable).PKEYColumn, value)
				End Set
			End Property
			
			Public Property REFPKEY() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SIGNERADRSFUNCTIONTable).REFPKEYColumn)
				End Get
				Set
					Me.Set(Of String)(CType(Me._container,SIGNERADRSFUNCTIONTable).REFPKEYColumn, value)
				End Set
			End Property
			
			Public Property IDX() As Integer
				Get
					Return Me.Get(Of Integer)(CType(Me._container,SIGNERADRSFUNCTIONTable).IDXColumn)
				End Get
				Set
					Me.Set(Of Integer)(CType(Me._container,SIGNERADRSFUNCTIONTable).IDXColumn, value)
				End Set
			End Property
			
			Public Property VALUE() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SIGNERADRSFUNCTIONTable).VALUEColumn)
				End Get
				Set
					Me.Set(Of String)(CType(Me._container,SIGNERADRSFUNCTIONTable).VALUEColumn, value)
				End Set
			End Property
			
			Public Property VALUEFIC() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SIGNERADRSFUNCTIONTable).VALUEFICColumn)
				End Get
				Set
					Me.Set(Of String)(CType(Me._container,SIGNERADRSFUNCTIONTable).VALUEFICColumn, value)
				End Set
			End Property
			
			Public Property VALUEQMODE() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SIGNERADRSFUNCTIONTable).VALUEQMODEColumn)
				End Get
				Set
					Me.Set(Of String)(CType(Me._container,SIGNERADRSFUNCTIONTable).VALUEQMODEColumn, value)
				End Set
			End Property
			
			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SIGNERADRSFUNCTIONTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set
					Me.Set(Of String)(CType(Me._container,SIGNERADRSFUNCTIONTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			
			Public Property VALUEDB() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SIGNERADRSFUNCTIONTable).VALUEDBColumn)
				End Get
				Set
					Me.Set(Of String)(CType(Me._container,SIGNERADRSFUNCTIONTable).VALUEDBColumn, value)
				End Set
			End Property
			
		End Class
		
	End Class
	
	Public Class SIGNERADRSIDTable
		Inherits ObroFen.Data.Specialized.ModelTable
		
		Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		
		Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		
		Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
		
		Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		
		Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		
		Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		
		Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		
		Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
		
		Protected Sub New()
			MyBase.New("SIGNERADRSID")
			Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
			Me.PKEYColumn.IsPKey = true
			Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
			Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
			Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
			Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
			Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
			Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
			Me.AddColumns()
			Me.InitClass()
		End Sub
		
		Public Sub New(parentTable As DECIST04Table)
			MyBase.New("SIGNERADRSID", parentTable)
			Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
			Me.PKEYColumn.IsPKey = true
			Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
			Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
			Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
			Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
			Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
			Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
			Me.AddColumns()
			Me.InitClass()
		End Sub
		
		Public Overrides Function Clone() As ObroFen.Data.ModelTable
			Return Me.InitClone(New SIGNERADRSIDTable)
		End Function
		
		Protected Sub AddColumns()
			MyBase.Columns.Add(Me.PKEYColumn)
			MyBase.Columns.Add(Me.REFPKEYColumn)
			MyBase.Columns.Add(Me.IDXColumn)
			MyBase.Columns.Add(Me.VALUEColumn)
			MyBase.Columns.Add(Me.VALUEFICColumn)
			MyBase.Columns.Add(Me.VALUEQMODEColumn)
			MyBase.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
			MyBase.Columns.Add(Me.VALUEDBColumn)
		End Sub
		
		Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function
		
		Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
			Return Me.InitRow(New SIGNERADRSIDRow(Me))
		End Function
		
		Public overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(SIGNERADRSIDRow)
			End Get
		End Property
		
		Public overrides ReadOnly Property TableKind() As Global.PatConstants.enumTableKind
			Get
				Return Global.PatConstants.enumTableKind.tkCollection
			End Get
		End Property
		
		Public Class SIGNERADRSIDRow
			Inherits ObroFen.Data.ModelRow
			
			Public Sub New(table As SIGNERADRSIDTable)
				MyBase.New(table)
			End Sub
			
			Public Property PKEY() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SIGNERADRSIDTable).PKEYColumn)
				End Get
				Set
					Me.Set(Of String)(CType(Me._container,SIGNERADRSIDTable).PKEYColumn, value)
				End Set
			End Property
			
			Public Property REFPKEY() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SIGNERADRSIDTable).REFPKEYColumn)
				End Get
				Set
					Me.Set(Of String)(CType(Me._container,SIGNERADRSIDTable).REFPKEYColumn, value)
				End Set
			End Property
			
			Public Property IDX() As Integer
				Get
					Return Me.Get(Of Integer)(CType(Me._container,SIGNERADRSIDTable).IDXColumn)
				End Get
				Set
					Me.Set(Of Integer)(CType(Me._container,SIGNERADRSIDTable).IDXColumn, value)
				End Set
			End Property
			
			Public Property VALUE() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SIGNERADRSIDTable).VALUEColumn)
				End Get
				Set
					Me.Set(Of String)(CType(Me._container,SIGNERADRSIDTable).VALUEColumn, value)
				End Set
			End Property
			
			Public Property VALUEFIC() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SIGNERADRSIDTable).VALUEFICColumn)
				End Get
				Set
					Me.Set(Of String)(CType(Me._container,SIGNERADRSIDTable).VALUEFICColumn, value)
				End Set
			End Property
			
			Public Property VALUEQMODE() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SIGNERADRSIDTable).VALUEQMODEColumn)
				End Get
				Set
					Me.Set(Of String)(CType(Me._container,SIGNERADRSIDTable).VALUEQMODEColumn, value)
				End Set
			End Property
			
			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SIGNERADRSIDTable).VALUEINFOCONDPARAMColumn)
				End Get
				Set
					Me.Set(Of String)(CType(Me._container,SIGNERADRSIDTable).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			
			Public Property VALUEDB() As String
				Get
					Return Me.Get(Of String)(CType(Me._container,SIGNERADRSIDTable).VALUEDBColumn)
				End Get
				Set
					Me.Set(Of String)(CType(Me._container,SIGNERADRSIDTable).VALUEDBColumn, value)
				End Set
			End Property
			
		End Class
		
	End Class
	
	Partial Public Class DECIST04RowView
		Inherits ObroFen.Data.ModelRowView
		
		<System.ComponentModel.DisplayName("PKEY")>  _
		Public Property DECIST04_PKEY() As String
			Get
				Return Me.Get(Of String)(CType(Me._container,DECIST04View).DECIST04_PKEYColumn)
			End Get
			Set
				Me.Set(Of String)(CType(Me._container,DECIST04View).DECIST04_PKEYColumn, value)
			End Set
		End Property
		
		<System.ComponentModel.DisplayName("SIGNDATE")>  _
		Public Property DECIST04_SIGNDATE() As DateTime
			Get
				Return Me.Get(Of DateTime)(CType(Me._container,DECIST04View).DECIST04_SIGNDATEColumn)
			End Get
			Set
				Me.Set(Of DateTime)(CType(Me._container,DECIST04View).DECIST04_SIGNDATEColumn, value)
			End Set
		End Property
		
		<System.ComponentModel.DisplayName("SIGNED")>  _
		Public Property DECIST04_SIGNED() As Short
			Get
				Return Me.Get(Of Short)(CType(Me._container,DECIST04View).DECIST04_SIGNEDColumn)
			End Get
			Set
				Me.Set(Of Short)(CType(Me._container,DECIST04View).DECIST04_SIGNEDColumn, value)
			End Set
		End Property
		
		<System.ComponentModel.DisplayName("SIGNERADRSFUNCTION_DESC")>  _
		Public Property SIGNERADRSFUNCTION_VALUE() As String
			Get
				Return Me.Get(Of String)(CType(Me._container,DECIST04View).SIGNERADRSFUNCTION_VALUEColumn)
			End Get
			Set
				Me.Set(Of String)(CType(Me._container,DECIST04View).SIGNERADRSFUNCTION_VALUEColumn, value)
			End Set
		End Property
		
		<System.ComponentModel.DisplayName("SIGNERADRSFUNCTION")>  _
		Public Property SIGNERADRSFUNCTION_VALUEDB() As String
			Get
				Return Me.Get(Of String)(CType(Me._container,DECIST04View).SIGNERADRSFUNCTION_VALUEDBColumn)
			End Get
			Set
				Me.Set(Of String)(CType(Me._container,DECIST04View).SIGNERADRSFUNCTION_VALUEDBColumn, value)
			End Set
		End Property
		
		<System.ComponentModel.DisplayName("SIGNERADRSFUNCTION_VALUEFIC")>  _
		Public Property SIGNERADRSFUNCTION_VALUEFIC() As String
			Get
				Return Me.Get(Of String)(CType(Me._container,DECIST04View).SIGNERADRSFUNCTION_VALUEFICColumn)
			End Get
			Set
				Me.Set(Of String)(CType(Me._container,DECIST04View).SIGNERADRSFUNCTION_VALUEFICColumn, value)
			End Set
		End Property
		
		<System.ComponentModel.DisplayName("SIGNERADRSFUNCTION_VALUEINFOCONDPARAM")>  _
		Public Property SIGNERADRSFUNCTION_VALUEINFOCONDPARAM() As String
			Get
				Return Me.Get(Of String)(CType(Me._container,DECIST04View).SIGNERADRSFUNCTION_VALUEINFOCONDPARAMColumn)
			End Get
			Set
				Me.Set(Of String)(CType(Me._container,DECIST04View).SIGNERADRSFUNCTION_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property
		
		<System.ComponentModel.DisplayName("SIGNERADRSFUNCTION_VALUEQMODE")>  _
		Public Property SIGNERADRSFUNCTION_VALUEQMODE() As String
			Get
				Return Me.Get(Of String)(CType(Me._container,DECIST04View).SIGNERADRSFUNCTION_VALUEQMODEColumn)
			End Get
			Set
				Me.Set(Of String)(CType(Me._container,DECIST04View).SIGNERADRSFUNCTION_VALUEQMODEColumn, value)
			End Set
		End Property
		
		<System.ComponentModel.DisplayName("SIGNERADRSID_DESC")>  _
		Public Property SIGNERADRSID_VALUE() As String
			Get
				Return Me.Get(Of String)(CType(Me._container,DECIST04View).SIGNERADRSID_VALUEColumn)
			End Get
			Set
				Me.Set(Of String)(CType(Me._container,DECIST04View).SIGNERADRSID_VALUEColumn, value)
			End Set
		End Property
		
		<System.ComponentModel.DisplayName("SIGNERADRSID")>  _
		Public Property SIGNERADRSID_VALUEDB() As String
			Get
				Return Me.Get(Of String)(CType(Me._container,DECIST04View).SIGNERADRSID_VALUEDBColumn)
			End Get
			Set
				Me.Set(Of String)(CType(Me._container,DECIST04View).SIGNERADRSID_VALUEDBColumn, value)
			End Set
		End Property
		
		<System.ComponentModel.DisplayName("SIGNERADRSID_VALUEFIC")>  _
		Public Property SIGNERADRSID_VALUEFIC() As String
			Get
				Return Me.Get(Of String)(CType(Me._container,DECIST04View).SIGNERADRSID_VALUEFICColumn)
			End Get
			Set
				Me.Set(Of String)(CType(Me._container,DECIST04View).SIGNERADRSID_VALUEFICColumn, value)
			End Set
		End Property
		
		<System.ComponentModel.DisplayName("SIGNERADRSID_VALUEINFOCONDPARAM")>  _
		Public Property SIGNERADRSID_VALUEINFOCONDPARAM() As String
			Get
				Return Me.Get(Of String)(CType(Me._container,DECIST04View).SIGNERADRSID_VALUEINFOCONDPARAMColumn)
			End Get
			Set
				Me.Set(Of String)(CType(Me._container,DECIST04View).SIGNERADRSID_VALUEINFOCONDPARAMColumn, value)
			End Set
		End Property
		
		<System.ComponentModel.DisplayName("SIGNERADRSID_VALUEQMODE")>  _
		Public Property SIGNERADRSID_VALUEQMODE() As String
			Get
				Return Me.Get(Of String)(CType(Me._container,DECIST04View).SIGNERADRSID_VALUEQMODEColumn)
			End Get
			Set
				Me.Set(Of String)(CType(Me._container,DECIST04View).SIGNERADRSID_VALUEQMODEColumn, value)
			End Set
		End Property
		
	End Class
	
End Class
End Namespace
