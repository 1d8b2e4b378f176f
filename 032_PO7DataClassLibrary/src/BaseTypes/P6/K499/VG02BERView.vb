' Defines a data view named K499_VG02BER over the VG02BER table, which sits under the K499 table
' and stores keyed, indexed string values. VG02BERTable declares eight columns (PKEY, REFPKEY, IDX
' and five VALUE columns), assigns each new row's primary key from its row identifier, and builds
' views through CreateView. The view looks up that table in its table set, wraps only the five
' VALUE columns under VG02BER_-prefixed names, and wraps each table row in a VG02BERRowView. Row
' and row-view properties read and write through the column objects held by their container, so
' they work only while that container is the matching table or view type.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel.Server
Imports PatConstants

Namespace BaseTypes.P6.K499


	''' <summary>
	''' The view's own columns are created in CreateColumns and handed out through the read-only
	''' properties; PKEY, REFPKEY and IDX stay reachable only on the table.
	''' </summary>
	Public Class VG02BERView
		Inherits ObroFen.Data.Specialized.ModelView
		
		''' <summary>
		''' These fields stay Nothing until CreateColumns runs, and the matching properties below
		''' return them as they are.
		''' </summary>
		Protected _VG02BER_VALUEColumn As ModelColumn(Of String, String)
		Protected _VG02BER_VALUEFICColumn As ModelColumn(Of String, String)
		Protected _VG02BER_VALUEQMODEColumn As ModelColumn(Of String, String)
		Protected _VG02BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
		Protected _VG02BER_VALUEDBColumn As ModelColumn(Of String, String)
		
		''' <summary>
		''' Builds the view directly on a table, which is what CreateView does when no parent row is
		''' given.
		''' </summary>
		Public Sub New(mt As VG02BERTable)
			MyBase.New("K499_VG02BER", mt)
		End Sub
		
		''' <summary>
		''' The four parent-row overloads differ only in the parent's type and all pass the same
		''' view name; CreateView picks one by the runtime type of the parent row, whether a K499
		''' row, a K499 row view, or a VG02BER row or row view.
		''' </summary>
		Public Sub New(parentRow As K499View.K499RowView, relation As ModelRelation)
			MyBase.New("K499_VG02BER", parentRow, relation)
		End Sub
		
		Public Sub New(parentRow As K499View.K499Table.K499Row, relation As ModelRelation)
			MyBase.New("K499_VG02BER", parentRow, relation)
		End Sub
		
		Public Sub New(parentRow As VG02BERRowView, relation As ModelRelation)
			MyBase.New("K499_VG02BER", parentRow, relation)
		End Sub
		
		Public Sub New(parentRow As VG02BERTable.VG02BERRow, relation As ModelRelation)
			MyBase.New("K499_VG02BER", parentRow, relation)
		End Sub
		
		Protected Overrides Sub CreateColumns()
			' The key is the same string VG02BERTable passes to its base constructor; DirectCast
			' throws InvalidCastException if the stored table is of another type.
			Dim t As VG02BERTable = DirectCast(Me._tables("VG02BER"), VG02BERTable)
			
			' Each view column wraps the matching table column under a VG02BER_-prefixed name and
			' is then added to Columns.
			Me._VG02BER_VALUEColumn = New ModelColumn(Of String, String) ("VG02BER_VALUE", t.VALUEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._VG02BER_VALUEColumn)
			
			Me._VG02BER_VALUEFICColumn = New ModelColumn(Of String, String) ("VG02BER_VALUEFIC", t.VALUEFICColumn, Nothing, Nothing)
			Me.Columns.Add(Me._VG02BER_VALUEFICColumn)
			
			Me._VG02BER_VALUEQMODEColumn = New ModelColumn(Of String, String) ("VG02BER_VALUEQMODE", t.VALUEQMODEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._VG02BER_VALUEQMODEColumn)
			
			Me._VG02BER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String) ("VG02BER_VALUEINFOCONDPARAM", t.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
			Me.Columns.Add(Me._VG02BER_VALUEINFOCONDPARAMColumn)
			
			Me._VG02BER_VALUEDBColumn = New ModelColumn(Of String, String) ("VG02BER_VALUEDB", t.VALUEDBColumn, Nothing, Nothing)
			Me.Columns.Add(Me._VG02BER_VALUEDBColumn)
			
		End Sub
		
		Public ReadOnly Property VG02BER_VALUEColumn As ModelColumn(Of String, String)
			Get
				Return Me._VG02BER_VALUEColumn
			End Get
		End Property
		
		Public ReadOnly Property VG02BER_VALUEFICColumn As ModelColumn(Of String, String)
			Get
				Return Me._VG02BER_VALUEFICColumn
			End Get
		End Property
		
		Public ReadOnly Property VG02BER_VALUEQMODEColumn As ModelColumn(Of String, String)
			Get
				Return Me._VG02BER_VALUEQMODEColumn
			End Get
		End Property
		
		Public ReadOnly Property VG02BER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
			Get
				Return Me._VG02BER_VALUEINFOCONDPARAMColumn
			End Get
		End Property
		
		Public ReadOnly Property VG02BER_VALUEDBColumn As ModelColumn(Of String, String)
			Get
				Return Me._VG02BER_VALUEDBColumn
			End Get
		End Property
		
		''' <summary>
		''' Wraps a table row for this view; innerRow must be a VG02BERRow, otherwise DirectCast
		''' throws.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
			Return New VG02BERRowView(Me, DirectCast(innerRow, VG02BERTable.VG02BERRow))
		End Function
		
		Public Overrides ReadOnly Property RowType As Type
			Get
				Return GetType(VG02BERRowView)
			End Get
		End Property
		
		''' <summary>
		''' Holds the stored VG02BER columns; rows created through NewRow get their primary key from
		''' their own row identifier.
		''' </summary>
		Public Class VG02BERTable
			Inherits ObroFen.Data.Specialized.ModelTable
			
			''' <summary>
			''' Assigned once in either constructor; PKEYColumn is the only one flagged as primary
			''' key.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)
			Public ReadOnly VALUEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
			
			''' <summary>
			''' Used here by Clone to create a table without a parent K499 table.
			''' </summary>
			Protected Sub New()
				MyBase.New("VG02BER")
				Me.PKEYColumn = New ModelColumn(Of String) ("PKEY") With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String) ("REFPKEY")
				Me.IDXColumn = New ModelColumn(Of Integer) ("IDX")
				Me.VALUEColumn = New ModelColumn(Of String) ("VALUE")
				Me.VALUEFICColumn = New ModelColumn(Of String) ("VALUEFIC")
				Me.VALUEQMODEColumn = New ModelColumn(Of String) ("VALUEQMODE")
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String) ("VALUEINFOCONDPARAM")
				Me.VALUEDBColumn = New ModelColumn(Of String) ("VALUEDB")
				' AddColumns reads the fields assigned above, so it has to follow them, and
				' InitClass runs only after all eight columns are in Columns.
				AddColumns()
				Me.InitClass()
			End Sub
			''' <summary>
			''' Same column setup as the parameterless constructor, but the base is also given the
			''' parent K499 table.
			''' </summary>
			Public Sub New(parentTable As K499View.K499Table)
				MyBase.New("VG02BER", parentTable)
				Me.PKEYColumn = New ModelColumn(Of String) ("PKEY") With {.IsPKey = True}
				Me.REFPKEYColumn = New ModelColumn(Of String) ("REFPKEY")
				Me.IDXColumn = New ModelColumn(Of Integer) ("IDX")
				Me.VALUEColumn = New ModelColumn(Of String) ("VALUE")
				Me.VALUEFICColumn = New ModelColumn(Of String) ("VALUEFIC")
				Me.VALUEQMODEColumn = New ModelColumn(Of String) ("VALUEQMODE")
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String) ("VALUEINFOCONDPARAM")
				Me.VALUEDBColumn = New ModelColumn(Of String) ("VALUEDB")
				AddColumns()
				Me.InitClass()
			End Sub
			
			''' <summary>
			''' Starts from a fresh parentless table and lets InitClone fill it; because the column
			''' fields are ReadOnly, the copy keeps the column objects its own constructor created.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return MyBase.InitClone(New VG02BERView.VG02BERTable())
			End Function
			
			Protected Sub AddColumns()
				Columns.Add(Me.PKEYColumn)
				Columns.Add(Me.REFPKEYColumn)
				Columns.Add(Me.IDXColumn)
				Columns.Add(Me.VALUEColumn)
				Columns.Add(Me.VALUEFICColumn)
				Columns.Add(Me.VALUEQMODEColumn)
				Columns.Add(Me.VALUEINFOCONDPARAMColumn)
				Columns.Add(Me.VALUEDBColumn)
			End Sub
			
			''' <summary>
			''' Checks run in order: no parent row yields a root view on this table, then each known
			''' parent type selects its constructor; any other parent type is left to the base
			''' implementation.
			''' </summary>
			Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
				' Example: CreateView(rel, Nothing) returns New VG02BERView(Me), and
				' parentRelation is ignored in that case.
				If parentRow Is Nothing Then
					Return New VG02BERView(Me)
				ElseIf TypeOf(parentRow) Is K499View.K499RowView Then
					Return New VG02BERView(DirectCast(parentRow, K499View.K499RowView), parentRelation)
				ElseIf TypeOf(parentRow) Is K499View.K499Table.K499Row Then
					Return New VG02BERView(DirectCast(parentRow, K499View.K499Table.K499Row), parentRelation)
				ElseIf TypeOf(parentRow) Is VG02BERRowView Then
					Return New VG02BERView(DirectCast(parentRow, VG02BERRowView), parentRelation)
				ElseIf TypeOf(parentRow) Is VG02BERTable.VG02BERRow Then
					Return New VG02BERView(DirectCast(parentRow, VG02BERTable.VG02BERRow), parentRelation)
				End If
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function
			
			Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Each new row's primary key column gets the row's own identifier, so the caller
				' does not have to supply a key.
				result(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function
			
			''' <summary>
			''' Every row created here passes through InitRow before the caller sees it.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New VG02BERTable.VG02BERRow(Me))
			End Function
			
			Public Overrides ReadOnly Property RowType As Type
				Get
					Return GetType(VG02BERTable.VG02BERRow)
				End Get
			End Property
			
			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.Item
				End Get
			End Property
			
			''' <summary>
			''' Typed row whose properties all go through the column objects of its container cast
			''' to VG02BERTable; if the container is another type the cast throws.
			''' </summary>
			Public Class VG02BERRow
				Inherits ObroFen.Data.ModelRow
				
				Public Sub New(table As VG02BERTable)
					MyBase.New(table)
				End Sub
				
				Public Property PKEY As String
					Get
						Return Me.Get(DirectCast(Me._container, VG02BERTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(Me._container, VG02BERTable).PKEYColumn, value)
					End Set
				End Property
				
				Public Property REFPKEY As String
					Get
						Return Me.Get(DirectCast(Me._container, VG02BERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(Me._container, VG02BERTable).REFPKEYColumn, value)
					End Set
				End Property
				
				Public Property IDX As Integer
					Get
						Return Me.Get(DirectCast(Me._container, VG02BERTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.Set(DirectCast(Me._container, VG02BERTable).IDXColumn, value)
					End Set
				End Property
				
				Public Property VALUE As String
					Get
						Return Me.Get(DirectCast(Me._container, VG02BERTable).VALUEColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(Me._container, VG02BERTable).VALUEColumn, value)
					End Set
				End Property
				
				Public Property VALUEFIC As String
					Get
						Return Me.Get(DirectCast(Me._container, VG02BERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(Me._container, VG02BERTable).VALUEFICColumn, value)
					End Set
				End Property
				
				Public Property VALUEQMODE As String
					Get
						Return Me.Get(DirectCast(Me._container, VG02BERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(Me._container, VG02BERTable).VALUEQMODEColumn, value)
					End Set
				End Property
				
				Public Property VALUEINFOCONDPARAM As String
					Get
						Return Me.Get(DirectCast(Me._container, VG02BERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(Me._container, VG02BERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property
				
				Public Property VALUEDB As String
					Get
						Return Me.Get(DirectCast(Me._container, VG02BERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.Set(DirectCast(Me._container, VG02BERTable).VALUEDBColumn, value)
					End Set
				End Property
				
			End Class
			
		End Class
		
		Partial Public Class VG02BERRowView
			Inherits ModelRowView
			
			''' <summary>
			''' These properties go through the view's prefixed columns, not the table's, casting
			''' the container to VG02BERView; DisplayName sets the label a property grid or binding
			''' shows, here VG02BER_DESC rather than the property name.
			''' </summary>
			<DisplayName("VG02BER_DESC")> _
			Public Property VG02BER_VALUE As String
				Get
					Return Me.Get(DirectCast(Me._container, VG02BERView).VG02BER_VALUEColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(Me._container, VG02BERView).VG02BER_VALUEColumn, value)
				End Set
			End Property
			
			<DisplayName("VALUEFIC")> _
			Public Property VG02BER_VALUEFIC As String
				Get
					Return Me.Get(DirectCast(Me._container, VG02BERView).VG02BER_VALUEFICColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(Me._container, VG02BERView).VG02BER_VALUEFICColumn, value)
				End Set
			End Property
			
			<DisplayName("VALUEQMODE")> _
			Public Property VG02BER_VALUEQMODE As String
				Get
					Return Me.Get(DirectCast(Me._container, VG02BERView).VG02BER_VALUEQMODEColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(Me._container, VG02BERView).VG02BER_VALUEQMODEColumn, value)
				End Set
			End Property
			
			<DisplayName("VALUEINFOCONDPARAM")> _
			Public Property VG02BER_VALUEINFOCONDPARAM As String
				Get
					Return Me.Get(DirectCast(Me._container, VG02BERView).VG02BER_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(Me._container, VG02BERView).VG02BER_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			
			''' <summary>
			''' The VALUEDB property is labelled just VG02BER, while VG02BER_VALUE above carries
			''' VG02BER_DESC.
			''' </summary>
			<DisplayName("VG02BER")> _
			Public Property VG02BER_VALUEDB As String
				Get
					Return Me.Get(DirectCast(Me._container, VG02BERView).VG02BER_VALUEDBColumn)
				End Get
				Set(value As String)
					Me.Set(DirectCast(Me._container, VG02BERView).VG02BER_VALUEDBColumn, value)
				End Set
			End Property
			
		End Class
		
	End Class
	
End Namespace
