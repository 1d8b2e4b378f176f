' Defines a typed table of KLASSPTBER rows and a view named "P5AKTE_KLASSPTBER" that shows part of
' that table. KLASSPTBERTable declares eight typed columns. It creates rows whose primary key
' starts as the row identifier, and it chooses a view constructor from the runtime type of the
' parent row. The outer view republishes five of the table's columns under prefixed names, each
' bound to its source column. CreateColumns finds the table in _tables by the key "KLASSPTBER", so
' that entry has to exist when it runs. Row views read and write through the prefixed columns and
' cast their container back to KLASSPTBERView.
Imports System.ComponentModel

Imports Microsoft.VisualBasic

Imports PatConstants
Imports ObroFen.CoreBaseTypes
Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.PW.AKTE
	
#Region "P5AKTE_KLASSPTBER"
''' <summary>
''' View over KLASSPTBER rows. Every constructor passes the same view name, "P5AKTE_KLASSPTBER", to
''' the base and differs only in what it is anchored to.
''' </summary>
Public Class KLASSPTBERView
	Inherits Specialized.ModelView
	
	#Region "Constructors"
	''' <summary>
	''' Builds a view straight over a table instance, with no parent row or relation; CreateView
	''' uses this when it gets no parent row.
	''' </summary>
	Public Sub New(ByVal mt As KLASSPTBERView.KLASSPTBERTable)
		MyBase.New("P5AKTE_KLASSPTBER", mt)
	End Sub
	
	''' <summary>
	''' The four parent-row constructors accept a P5AKTE row or a KLASSPTBER row, each either as a
	''' row view or as a raw table row, so the view can hang under either kind of parent.
	''' </summary>
	Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
		MyBase.New("P5AKTE_KLASSPTBER", parentRow, relation)
	End Sub
	
	Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
		MyBase.New("P5AKTE_KLASSPTBER", parentRow, relation)
	End Sub
	
	Public Sub New(ByVal parentRow As KLASSPTBERView.KLASSPTBERRowView, ByVal relation As ModelRelation)
		MyBase.New("P5AKTE_KLASSPTBER", parentRow, relation)
	End Sub
	
	Public Sub New(ByVal parentRow As KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow, ByVal relation As ModelRelation)
		MyBase.New("P5AKTE_KLASSPTBER", parentRow, relation)
	End Sub
	#End Region
	
	#Region "KLASSPTBERTable"
	''' <summary>
	''' Schema and row factory for KLASSPTBER. TableKind reports it as a quantity table.
	''' </summary>
	Public Class KLASSPTBERTable
	Inherits Specialized.ModelTable
		
		''' <summary>
		''' Builds a table with no parent table. Clone uses it to create an independent copy.
		''' </summary>
		Protected Sub New()
			MyBase.New("KLASSPTBER")
			' VB runs field initializers before the rest of the constructor body, so the column
			' fields that AddColumns adds are already built at this point.
			Me.AddColumns()
			Me.InitClass()
		End Sub
		
		Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
			MyBase.New("KLASSPTBER", parentTable)
			Me.AddColumns()
			Me.InitClass()
		End Sub
		
		#Region "Clone"
		
		''' <summary>
		''' Copies table schema into new instance
		''' </summary>
		Public Overrides Function Clone() As ModelTable
			' Copies only Expressions and ExtendedProperties into a fresh parentless table; the
			' new table holds none of this table's rows.
			Dim result As ModelTable = New KLASSPTBERView.KLASSPTBERTable()
			MyBase.Expressions.CopyTo(result.Expressions)
			MyBase.ExtendedProperties.CopyTo(DirectCast(result, ModelRowContainer).ExtendedProperties)
			Return result
		End Function
		
		#End Region
		
		''' <summary>
		''' The order of these calls fixes the order of columns in Columns: PKEY first, VALUEDB
		''' last.
		''' </summary>
		Protected Sub AddColumns()
			Me.Columns.Add(Me.PKEYColumn)
			Me.Columns.Add(Me.REFPKEYColumn)
			Me.Columns.Add(Me.IDXColumn)
			Me.Columns.Add(Me.VALUEColumn)
			Me.Columns.Add(Me.VALUEFICColumn)
			Me.Columns.Add(Me.VALUEQMODEColumn)
			Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
			Me.Columns.Add(Me.VALUEDBColumn)
		End Sub
		
		#Region "Columns Definitions"
		''' <summary>
		''' PKEY is the only column flagged IsPKey. InitRow fills the key through PrimaryKeyColumn.
		''' </summary>
		Public ReadOnly PKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
		Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = New ModelColumn(Of String)("REFPKEY")
		''' <summary>
		''' IDX is the only non-string column, so its row property is typed Int32.
		''' </summary>
		Public ReadOnly IDXColumn As ModelColumn(Of Int32) = New ModelColumn(Of Int32)("IDX")
		Public ReadOnly VALUEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUE")
		Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEFIC")
		Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEQMODE")
		Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
		Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = New ModelColumn(Of String)("VALUEDB")
		#End Region
		
		''' <summary>
		''' Checks the parent row against four known types in a fixed order and passes it, with the
		''' relation, to the matching constructor. For example, a P5AKTERowView parent gives a view
		''' anchored to that row view. Any other row type goes to the base implementation.
		''' </summary>
		Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
			Dim result As ModelView
			' With no parent row, parentRelation is ignored and the view wraps this table alone.
			If parentRow Is Nothing Then
				result = New KLASSPTBERView(Me)
			Else
				If TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
					result = New KLASSPTBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
				Else
					If TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
						result = New KLASSPTBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
					Else
						If TypeOf parentRow Is KLASSPTBERView.KLASSPTBERRowView Then
							result = New KLASSPTBERView(DirectCast(parentRow, KLASSPTBERView.KLASSPTBERRowView), parentRelation)
						Else
							If TypeOf parentRow Is KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow Then
								result = New KLASSPTBERView(DirectCast(parentRow, KLASSPTBERView.KLASSPTBERTable.KLASSPTBERRow), parentRelation)
							Else
								result = MyBase.CreateView(parentRelation, parentRow)
							End If
						End If
					End If
				End If
			End If
			Return result
		End Function
		
		''' <summary>
		''' Every new row gets its own RowIdentifier as its key, so it has a primary key value
		''' before any caller sets PKEY.
		''' </summary>
		Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
			result(Me.PrimaryKeyColumn) = result.RowIdentifier
			Return result
		End Function
		
		#Region "New"
		''' <summary>
		''' Creates a new table row.
		''' </summary>
		Public Overrides Function NewRow() As ModelRowBase
			' Rows are created as KLASSPTBERRow and go through InitRow, so the key is filled
			' before the row is returned.
			Return DirectCast(Me.InitRow(New KLASSPTBERRow(Me)), ModelRowBase)
		End Function
		
		#End Region
		''' <summary>
		''' Row typed to this table. Each property casts _container to KLASSPTBERTable to find its
		''' column, so the row is expected to belong to a KLASSPTBERTable.
		''' </summary>
		Public Class KLASSPTBERRow
			Inherits ModelRow
			
			Public Sub New(ByVal table As KLASSPTBERTable)
				MyBase.New(table)
			End Sub
			
			#Region "PKEY"
			Public Property PKEY() As String
				Get
					Return Me.Get(Of String)((CType(Me._container,KLASSPTBERTable)).PKEYColumn)
				End Get
				Set
					Me.Set(Of String)((CType(Me._container,KLASSPTBERTable)).PKEYColumn, value)
				End Set
			End Property
			#End Region
			
			#Region "REFPKEY"
			Public Property REFPKEY() As String
				Get
					Return Me.Get(Of String)((CType(Me._container,KLASSPTBERTable)).REFPKEYColumn)
				End Get
				Set
					Me.Set(Of String)((CType(Me._container,KLASSPTBERTable)).REFPKEYColumn, value)
				End Set
			End Property
			#End Region
			
			#Region "IDX"
			''' <summary>
			''' Read and written as Int32 through IDXColumn. The other properties are strings.
			''' </summary>
			Public Property IDX() As Int32
				Get
					Return Me.Get(Of Int32)((CType(Me._container,KLASSPTBERTable)).IDXColumn)
				End Get
				Set
					Me.Set(Of Int32)((CType(Me._container,KLASSPTBERTable)).IDXColumn, value)
				End Set
			End Property
			#End Region
			
			#Region "VALUE"
			Public Property VALUE() As String
				Get
					Return Me.Get(Of String)((CType(Me._container,KLASSPTBERTable)).VALUEColumn)
				End Get
				Set
					Me.Set(Of String)((CType(Me._container,KLASSPTBERTable)).VALUEColumn, value)
				End Set
			End Property
			#End Region
			
			#Region "VALUEFIC"
			Public Property VALUEFIC() As String
				Get
					Return Me.Get(Of String)((CType(Me._container,KLASSPTBERTable)).VALUEFICColumn)
				End Get
				Set
					Me.Set(Of String)((CType(Me._container,KLASSPTBERTable)).VALUEFICColumn, value)
				End Set
			End Property
			#End Region
			
			#Region "VALUEQMODE"
			Public Property VALUEQMODE() As String
				Get
					Return Me.Get(Of String)((CType(Me._container,KLASSPTBERTable)).VALUEQMODEColumn)
				End Get
				Set
					Me.Set(Of String)((CType(Me._container,KLASSPTBERTable)).VALUEQMODEColumn, value)
				End Set
			End Property
			#End Region
			
			#Region "VALUEINFOCONDPARAM"
			Public Property VALUEINFOCONDPARAM() As String
				Get
					Return Me.Get(Of String)((CType(Me._container,KLASSPTBERTable)).VALUEINFOCONDPARAMColumn)
				End Get
				Set
					Me.Set(Of String)((CType(Me._container,KLASSPTBERTable)).VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			#End Region
			
			#Region "VALUEDB"
			Public Property VALUEDB() As String
				Get
					Return Me.Get(Of String)((CType(Me._container,KLASSPTBERTable)).VALUEDBColumn)
				End Get
				Set
					Me.Set(Of String)((CType(Me._container,KLASSPTBERTable)).VALUEDBColumn, value)
				End Set
			End Property
			#End Region
		End Class
		
		#Region "KlassTableKind Property"
		''' <summary>
		''' Fixed value for every instance of this table.
		''' </summary>
		Public Overrides ReadOnly Property TableKind As enumTableKind
			Get
				Return enumTableKind.quantity
			End Get
		End Property
		#End Region
		
		#Region "Row Type Configuration"
		''' <summary>
		''' Gets the type of the table's Row object
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				' Reports KLASSPTBERRow so that it matches the rows that NewRow builds.
				Return GetType(KLASSPTBERRow)
			End Get
		End Property
		#End Region
	End Class
	
	#End Region
	
	#Region "ColumnsDefinitions"
	
	''' <summary>
	''' Column objects for the view, created only in CreateColumns and Nothing until then. PKEY,
	''' REFPKEY and IDX get no view column, so the row view exposes only these five values.
	''' </summary>
	Protected _KLASSPTBER_VALUEColumn As ModelColumn(Of String,String)
	Protected _KLASSPTBER_VALUEFICColumn As ModelColumn(Of String,String)
	Protected _KLASSPTBER_VALUEQMODEColumn As ModelColumn(Of String,String)
	Protected _KLASSPTBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String,String)
	Protected _KLASSPTBER_VALUEDBColumn As ModelColumn(Of String,String)
	
	#End Region
	
	#Region "Create Columns"
	
	''' <summary>
	''' Creates the columns. 
	''' </summary>
	Protected Overrides Sub CreateColumns()
		' Fetches the table registered under "KLASSPTBER" and casts it directly, so the registered
		' entry has to be a KLASSPTBERTable.
		Dim tab As KLASSPTBERTable = DirectCast(MyBase._tables.Value("KLASSPTBER"),KLASSPTBERTable)
		
		' Each view column gets a prefixed name and a reference to its source column in the table.
		' The same pattern repeats for the four columns below.
		Me._KLASSPTBER_VALUEColumn = New ModelColumn(Of String,String)("KLASSPTBER_VALUE", tab.VALUEColumn)
		Me.Columns.Add(Me._KLASSPTBER_VALUEColumn)
		
		Me._KLASSPTBER_VALUEFICColumn = New ModelColumn(Of String,String)("KLASSPTBER_VALUEFIC", tab.VALUEFICColumn)
		Me.Columns.Add(Me._KLASSPTBER_VALUEFICColumn)
		
		Me._KLASSPTBER_VALUEQMODEColumn = New ModelColumn(Of String,String)("KLASSPTBER_VALUEQMODE", tab.VALUEQMODEColumn)
		Me.Columns.Add(Me._KLASSPTBER_VALUEQMODEColumn)
		
		Me._KLASSPTBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String,String)("KLASSPTBER_VALUEINFOCONDPARAM", tab.VALUEINFOCONDPARAMColumn)
		Me.Columns.Add(Me._KLASSPTBER_VALUEINFOCONDPARAMColumn)
		
		Me._KLASSPTBER_VALUEDBColumn = New ModelColumn(Of String,String)("KLASSPTBER_VALUEDB", tab.VALUEDBColumn)
		Me.Columns.Add(Me._KLASSPTBER_VALUEDBColumn)
		
	End Sub
	''' <summary>
	''' Gets the Column objects
	''' </summary>
	Public ReadOnly Property KLASSPTBER_VALUEColumn() As ModelColumn(Of String,String)
		Get
			Return Me._KLASSPTBER_VALUEColumn
		End Get
	End Property
	Public ReadOnly Property KLASSPTBER_VALUEFICColumn() As ModelColumn(Of String,String)
		Get
			Return Me._KLASSPTBER_VALUEFICColumn
		End Get
	End Property
	Public ReadOnly Property KLASSPTBER_VALUEQMODEColumn() As ModelColumn(Of String,String)
		Get
			Return Me._KLASSPTBER_VALUEQMODEColumn
		End Get
	End Property
	Public ReadOnly Property KLASSPTBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String,String)
		Get
			Return Me._KLASSPTBER_VALUEINFOCONDPARAMColumn
		End Get
	End Property
	Public ReadOnly Property KLASSPTBER_VALUEDBColumn() As ModelColumn(Of String,String)
		Get
			Return Me._KLASSPTBER_VALUEDBColumn
		End Get
	End Property
	#End Region
	
	#Region "New"
	''' <summary>
	''' Creates a new row in the RowContainer. 
	''' </summary>
	Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
		' Wraps an inner table row in a row view bound to this view. DirectCast fails if the inner
		' row is not a KLASSPTBERRow.
		Return New KLASSPTBERRowView(Me, DirectCast(innerRow, KLASSPTBERTable.KLASSPTBERRow))
	End Function
	#End Region
	
	#Region "Row Type Configuration"
	''' <summary>
	''' Gets the type of the RowContainers Row object
	''' </summary>
	Public Overrides ReadOnly Property RowType() As System.Type
		Get
			' Gives KLASSPTBERRowView as the view's row type, matching what NewRow returns.
			Return GetType(KLASSPTBERRowView)
		End Get
	End Property
	#End Region
	
	#Region "RowView class"
	Partial Public Class KLASSPTBERRowView
		Inherits ModelRowView
		
		#Region "Properties"
		''' <summary>
		''' DisplayName sets the label that binding and property grids show. Here it is
		''' "KLASSPTBER_DESC", not the property name.
		''' </summary>
		<DisplayName("KLASSPTBER_DESC")>
		Public Property [KLASSPTBER_VALUE]() As String
			Get
				' The view column is converted to ModelColumn(Of String) so the typed Get and Set
				' overloads can use it. The container has to be a KLASSPTBERView for the cast to
				' work.
				Return Me.Get(Of String)(CType(DirectCast(Me._container,KLASSPTBERView).KLASSPTBER_VALUEColumn,ModelColumn(Of String)))
				
			End Get
			Set
				Me.Set(Of String)(CType(DirectCast(Me._container,KLASSPTBERView).KLASSPTBER_VALUEColumn,ModelColumn(Of String)), value)
				
			End Set
		End Property
		
		<DisplayName("VALUEFIC")>
		Public Property [KLASSPTBER_VALUEFIC]() As String
			Get
				Return Me.Get(Of String)(CType(DirectCast(Me._container,KLASSPTBERView).KLASSPTBER_VALUEFICColumn,ModelColumn(Of String)))
				
			End Get
			Set
				Me.Set(Of String)(CType(DirectCast(Me._container,KLASSPTBERView).KLASSPTBER_VALUEFICColumn,ModelColumn(Of String)), value)
				
			End Set
		End Property
		
		<DisplayName("VALUEQMODE")>
		Public Property [KLASSPTBER_VALUEQMODE]() As String
			Get
				Return Me.Get(Of String)(CType(DirectCast(Me._container,KLASSPTBERView).KLASSPTBER_VALUEQMODEColumn,ModelColumn(Of String)))
				
			End Get
			Set
				Me.Set(Of String)(CType(DirectCast(Me._container,KLASSPTBERView).KLASSPTBER_VALUEQMODEColumn,ModelColumn(Of String)), value)
				
			End Set
		End Property
		
		<DisplayName("VALUEINFOCONDPARAM")>
		Public Property [KLASSPTBER_VALUEINFOCONDPARAM]() As String
			Get
				Return Me.Get(Of String)(CType(DirectCast(Me._container,KLASSPTBERView).KLASSPTBER_VALUEINFOCONDPARAMColumn,ModelColumn(Of String)))
				
			End Get
			Set
				Me.Set(Of String)(CType(DirectCast(Me._container,KLASSPTBERView).KLASSPTBER_VALUEINFOCONDPARAMColumn,ModelColumn(Of String)), value)
				
			End Set
		End Property
		
		''' <summary>
		''' The display label of this property is "KLASSPTBER", while the property maps to the
		''' VALUEDB column.
		''' </summary>
		<DisplayName("KLASSPTBER")>
		Public Property [KLASSPTBER_VALUEDB]() As String
			Get
				Return Me.Get(Of String)(CType(DirectCast(Me._container,KLASSPTBERView).KLASSPTBER_VALUEDBColumn,ModelColumn(Of String)))
				
			End Get
			Set
				Me.Set(Of String)(CType(DirectCast(Me._container,KLASSPTBERView).KLASSPTBER_VALUEDBColumn,ModelColumn(Of String)), value)
				
			End Set
		End Property
		
		#End Region
	End Class
	#End Region
	
End Class
#End Region
	
End Namespace
