' Defines the schema for "FEGRU" rows, which hold a key, a reference key, an integer index and
' five string value columns, together with a view that exposes the five value columns under
' "FEGRU_"-prefixed names. FEGRUTable builds its column objects in each constructor, registers
' them through AddColumns and then calls InitClass. NewRow and InitRow give every new row a
' primary key equal to its row identifier. CreateView chooses a FEGRUView constructor from the
' runtime type of the parent row. FEGRUView.CreateColumns wraps the table's value columns, and
' FEGRURowView reads and writes through those wrappers, so its properties depend on CreateColumns
' having assigned the view column fields.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants
Imports System.ComponentModel
Namespace BaseTypes.PW.ADRS
 
	Public Class FEGRUView
		Inherits ObroFen.Data.Specialized.ModelView
		
		#Region "FEGRUTable"
        
		''' <summary>
		''' Table definition. The fields below hold the column objects, and the typed properties of
		''' FEGRURow and the view's CreateColumns reach the stored values through them.
		''' </summary>
		Public Class FEGRUTable
			Inherits ObroFen.Data.Specialized.ModelTable

#Region "Table Field Definitions"
			''' <summary>
			''' Only this column is flagged as the primary key, and InitRow fills it automatically
			''' for new rows.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of System.String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of System.String)
			''' <summary>
			''' IDX defaults to 0, while every string column defaults to Nothing.
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of System.String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of System.String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of System.String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of System.String)
#End Region
			
			''' <summary>
			''' This parameterless constructor is used by Clone and creates a table without a parent
			''' P5ADRS table.
			''' </summary>
			Protected Sub New()
				MyBase.New("FEGRU")

				' The column objects must be assigned before AddColumns runs, because AddColumns
				' adds these fields. Any field still unassigned at that point would be added as
				' Nothing.
				PKEYColumn = New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = true}
				REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of System.String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB", Nothing)

                AddColumns()
				' InitClass runs only after all eight columns are in the Columns collection.
				InitClass
			End Sub

			''' <summary>
			''' This constructor is used when the table hangs under a P5ADRS table. Its column setup
			''' repeats the parameterless constructor, so any added or renamed column has to be
			''' changed in both places.
			''' </summary>
			Public Sub New(ByVal parentTable As P5ADRSView.P5ADRSTable)
				MyBase.New("FEGRU", parentTable)

				PKEYColumn = New ModelColumn(Of System.String)("PKEY", Nothing) With {.IsPKey = true}
				REFPKEYColumn = New ModelColumn(Of System.String)("REFPKEY", Nothing)
				IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
				VALUEColumn = New ModelColumn(Of System.String)("VALUE", Nothing)
				VALUEFICColumn = New ModelColumn(Of System.String)("VALUEFIC", Nothing)
				VALUEQMODEColumn = New ModelColumn(Of System.String)("VALUEQMODE", Nothing)
				VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String)("VALUEINFOCONDPARAM", Nothing)
				VALUEDBColumn = New ModelColumn(Of System.String)("VALUEDB", Nothing)

                AddColumns()
				InitClass
			End Sub

            ''' <summary>
            ''' The copy is created through the parentless constructor. Only Expressions and
            ''' ExtendedProperties are copied into it; this method copies no rows and does not pass
            ''' on the parent table.
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                Dim result As ModelTable = New FEGRUTable()

                Expressions.CopyTo(result.Expressions)
                ExtendedProperties.CopyTo(CType(result, ModelRowContainer).ExtendedProperties)

                Return result
            End Function

            ''' <summary>
            ''' The order of these Add calls sets the column order in the Columns collection, with
            ''' PKEY first and VALUEDB last.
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
			''' Picks the view constructor by testing the parent row's runtime type: Nothing gives
			''' an unparented view over this table, then P5ADRS row views and rows are checked, then
			''' FEGRU row views and rows. For example, a plain P5ADRSRow parent reaches the third
			''' branch and uses the constructor that takes a P5ADRSRow. Any other row type is left
			''' to the base implementation.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
				Dim result As ModelView

				If parentRow Is Nothing Then
					result = new FEGRUView(Me)
				ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSRowView
					result = new FEGRUView(CType(parentRow, P5ADRSView.P5ADRSRowView), parentRelation)
				ElseIf TypeOf parentRow Is P5ADRSView.P5ADRSTable.P5ADRSRow
					result = new FEGRUView(CType(parentRow, P5ADRSView.P5ADRSTable.P5ADRSRow), parentRelation)
				ElseIf TypeOf parentRow Is FEGRUView.FEGRURowView
					result = new FEGRUView(CType(parentRow, FEGRUView.FEGRURowView), parentRelation)
				ElseIf TypeOf parentRow Is FEGRUView.FEGRUTable.FEGRURow
					result = new FEGRUView(CType(parentRow, FEGRUView.FEGRUTable.FEGRURow), parentRelation)
				Else
					result = MyBase.CreateView(parentRelation, parentRow)
				End If

				Return result
			End Function 

			#Region "InitRow"
			''' <summary>
			''' Copies the row identifier into the primary key column, so a fresh row's PKEY equals
			''' its RowIdentifier until it is changed.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
				result.Item(PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			#End Region
			
			''' <summary>
			''' Every row created here passes through InitRow, so it already has its key when it is
			''' returned.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New FEGRURow(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(FEGRURow)
				End Get
			End Property
			
			''' <summary>
			''' This table reports its kind as a link table.
			''' </summary>
			Public Overrides ReadOnly property TableKind As enumTableKind
				Get
					Return enumTableKind.LINKTABLE
				End Get
			End Property 
        
			''' <summary>
			''' Row type of this table. Each property casts _container to FEGRUTable to find its
			''' column, so CType throws if the row's container is a different table type.
			''' </summary>
			Public Class FEGRURow
				Inherits ModelRow
				

				Public Sub New(table as FEGRUTable)
					MyBase.New(table)
				    
				End Sub
				
				Public Property [PKEY]() As System.String
					Get
						Return Me.[Get](Of System.String)(CType(_container, FEGRUTable).PKEYColumn)
					End Get
					Set(ByVal value As System.String)
						Me.[Set](Of System.String)(CType(_container, FEGRUTable).PKEYColumn, value)
					End Set
				End Property
				
				Public Property [REFPKEY]() As System.String
					Get
						Return Me.[Get](Of System.String)(CType(_container, FEGRUTable).REFPKEYColumn)
					End Get
					Set(ByVal value As System.String)
						Me.[Set](Of System.String)(CType(_container, FEGRUTable).REFPKEYColumn, value)
					End Set
				End Property
				
				''' <summary>
				''' IDX is the only non-string column, so reading it on a new row gives the column
				''' default of 0 rather than Nothing.
				''' </summary>
				Public Property [IDX]() As Integer
					Get
						Return Me.[Get](Of Integer)(CType(_container, FEGRUTable).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						Me.[Set](Of Integer)(CType(_container, FEGRUTable).IDXColumn, value)
					End Set
				End Property

				Public Property [VALUE]() As System.String
					Get
						Return Me.[Get](Of System.String)(CType(_container, FEGRUTable).VALUEColumn)
					End Get
					Set(ByVal value As System.String)
						Me.[Set](Of System.String)(CType(_container, FEGRUTable).VALUEColumn, value)
					End Set
				End Property
				
				Public Property [VALUEFIC]() As System.String
					Get
						Return Me.[Get](Of System.String)(CType(_container, FEGRUTable).VALUEFICColumn)
					End Get
					Set(ByVal value As System.String)
						Me.[Set](Of System.String)(CType(_container, FEGRUTable).VALUEFICColumn, value)
					End Set
				End Property
				
				Public Property [VALUEQMODE]() As System.String
					Get
						Return Me.[Get](Of System.String)(CType(_container, FEGRUTable).VALUEQMODEColumn)
					End Get
					Set(ByVal value As System.String)
						Me.[Set](Of System.String)(CType(_container, FEGRUTable).VALUEQMODEColumn, value)
					End Set
				End Property
				
				Public Property [VALUEINFOCONDPARAM]() As System.String
					Get
						Return Me.[Get](Of System.String)(CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(ByVal value As System.String)
						Me.[Set](Of System.String)(CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				
				Public Property [VALUEDB]() As System.String
					Get
						Return Me.[Get](Of System.String)(CType(_container, FEGRUTable).VALUEDBColumn)
					End Get
					Set(ByVal value As System.String)
						Me.[Set](Of System.String)(CType(_container, FEGRUTable).VALUEDBColumn, value)
					End Set
				End Property
				
			End Class
		End Class
		
		#End Region
		#Region "FEGRURowView"
		Partial Public Class FEGRURowView
			Inherits ModelRowView
			
	        
			''' <summary>
			''' The display name differs from the property name. This property shows as "FEGRU_DESC"
			''' and FEGRU_VALUEDB shows as "FEGRU", so code that matches on display names sees those
			''' labels.
			''' </summary>
			<DisplayName("FEGRU_DESC")>
			Public Property [FEGRU_VALUE]() As System.String
				Get
					' Reads through the view column that CreateColumns mapped to the table's VALUE
					' column. _container is cast to FEGRUView, so the row view must belong to a
					' FEGRUView.
					Return Me.[Get](Of System.String)(CType(_container, FEGRUView).FEGRU_VALUEColumn)
				End Get
				Set(ByVal value As System.String)
					Me.[Set](Of System.String)(CType(_container, FEGRUView).FEGRU_VALUEColumn, value)
				End Set
			End Property
			

			<DisplayName("VALUEFIC")>
			Public Property [FEGRU_VALUEFIC]() As System.String
				Get
					Return Me.[Get](Of System.String)(CType(_container, FEGRUView).FEGRU_VALUEFICColumn)
				End Get
				Set(ByVal value As System.String)
					Me.[Set](Of System.String)(CType(_container, FEGRUView).FEGRU_VALUEFICColumn, value)
				End Set
			End Property
			

			<DisplayName("VALUEQMODE")>
			Public Property [FEGRU_VALUEQMODE]() As System.String
				Get
					Return Me.[Get](Of System.String)(CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn)
				End Get
				Set(ByVal value As System.String)
					Me.[Set](Of System.String)(CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn, value)
				End Set
			End Property
			

			<DisplayName("VALUEINFOCONDPARAM")>
			Public Property [FEGRU_VALUEINFOCONDPARAM]() As System.String
				Get
					Return Me.[Get](Of System.String)(CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn)
				End Get
				Set(ByVal value As System.String)
					Me.[Set](Of System.String)(CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			

			<DisplayName("FEGRU")>
			Public Property [FEGRU_VALUEDB]() As System.String
				Get
					Return Me.[Get](Of System.String)(CType(_container, FEGRUView).FEGRU_VALUEDBColumn)
				End Get
				Set(ByVal value As System.String)
					Me.[Set](Of System.String)(CType(_container, FEGRUView).FEGRU_VALUEDBColumn, value)
				End Set
			End Property
			
		End Class
		#End Region
		#Region "FEGRUView"
		''' <summary>
		''' These view columns stay Nothing until CreateColumns assigns them, and the public
		''' properties below return them unchanged.
		''' </summary>
		Protected _FEGRU_VALUEColumn As ModelColumn(Of System.String, System.String)
        Protected _FEGRU_VALUEFICColumn As ModelColumn(Of System.String, System.String)
        Protected _FEGRU_VALUEQMODEColumn As ModelColumn(Of System.String, System.String)
        Protected _FEGRU_VALUEINFOCONDPARAMColumn As ModelColumn(Of System.String, System.String)
        Protected _FEGRU_VALUEDBColumn As ModelColumn(Of System.String, System.String)
		''' <summary>
		''' Every constructor passes the same view name "P5ADRS_FEGRU" and differs only in what the
		''' view is attached to.
		''' </summary>
		Public Sub New(ByVal mt as FEGRUTable)
			MyBase.New("P5ADRS_FEGRU", mt)
		End Sub
		
		Public Sub New(ByVal parentRow as P5ADRSView.P5ADRSRowView, ByVal relation as ModelRelation)
			MyBase.New("P5ADRS_FEGRU", parentRow, relation)
		End Sub
		
		Public Sub New(ByVal parentRow as P5ADRSView.P5ADRSTable.P5ADRSRow, ByVal relation as ModelRelation)
			MyBase.New("P5ADRS_FEGRU", parentRow, relation)
		End Sub
		
		''' <summary>
		''' A FEGRU row view or row can itself act as the parent, and CreateView routes those
		''' parents to this constructor and the next one.
		''' </summary>
		Public Sub New(ByVal parentRow as FEGRURowView, ByVal relation as ModelRelation)
			MyBase.New("P5ADRS_FEGRU", parentRow, relation)
		End Sub
		
		Public Sub New(ByVal parentRow as FEGRUTable.FEGRURow, ByVal relation as ModelRelation)
			MyBase.New("P5ADRS_FEGRU", parentRow, relation)
		End Sub

        ''' <summary>
        ''' Looks up the table registered as "FEGRU" and builds each view column from a name, the
        ''' source table column and a default of Nothing. Only the five value-type columns are
        ''' exposed, so PKEY, REFPKEY and IDX have no view columns here.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim mt As FEGRUTable = _tables("FEGRU")

            ' Each view column is created, then added to Columns, and in the same order as the
            ' table's value columns.
            Me._FEGRU_VALUEColumn = New ModelColumn(Of System.String, System.String)("FEGRU_VALUE", mt.VALUEColumn, Nothing)
            Columns.Add(Me._FEGRU_VALUEColumn)
            Me._FEGRU_VALUEFICColumn = New ModelColumn(Of System.String, System.String)("FEGRU_VALUEFIC", mt.VALUEFICColumn, Nothing)
            Columns.Add(Me._FEGRU_VALUEFICColumn)
            Me._FEGRU_VALUEQMODEColumn = New ModelColumn(Of System.String, System.String)("FEGRU_VALUEQMODE", mt.VALUEQMODEColumn, Nothing)
            Columns.Add(Me._FEGRU_VALUEQMODEColumn)
            Me._FEGRU_VALUEINFOCONDPARAMColumn = New ModelColumn(Of System.String, System.String)("FEGRU_VALUEINFOCONDPARAM", mt.VALUEINFOCONDPARAMColumn, Nothing)
            Columns.Add(Me._FEGRU_VALUEINFOCONDPARAMColumn)
            Me._FEGRU_VALUEDBColumn = New ModelColumn(Of System.String, System.String)("FEGRU_VALUEDB", mt.VALUEDBColumn, Nothing)
            Columns.Add(Me._FEGRU_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' FEGRURowView uses these accessors to find the column it reads or writes.
        ''' </summary>
        Public ReadOnly Property FEGRU_VALUEColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return _FEGRU_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property FEGRU_VALUEFICColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return _FEGRU_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property FEGRU_VALUEQMODEColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return _FEGRU_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property FEGRU_VALUEINFOCONDPARAMColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return _FEGRU_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property FEGRU_VALUEDBColumn() As ModelColumn(Of System.String, System.String)
            Get
                Return _FEGRU_VALUEDBColumn
            End Get
        End Property
        ''' <summary>
        ''' Wraps an inner table row in a FEGRURowView bound to this view. CType throws if the inner
        ''' row is not a FEGRURow.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow as ModelRowBase) As ModelRowBase
			Return New FEGRURowView(Me, CType(innerRow, FEGRUTable.FEGRURow))
		End Function
		
		''' <summary>
		''' Reports the row view type, not the table's FEGRURow type.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(FEGRURowView)
			End Get
		End Property
		
		#End Region
	End Class
	 
End Namespace
