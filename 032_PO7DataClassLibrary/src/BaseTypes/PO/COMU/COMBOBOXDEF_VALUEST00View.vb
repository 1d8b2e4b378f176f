' Defines a view over a table with two string columns, BEZEICHNUNG and PKEY, together with that
' table's schema and row types. The nested table class adds its columns at construction and tags
' their roles in extended properties. The view then wraps those table columns under prefixed names
' in CreateColumns. A row made by the table's NewRow gets its key from its row identifier, and the
' view's NewRow wraps inner rows in row views whose properties go through the view's columns.
' CreateView chooses the view constructor that matches the parent row's concrete type.
Imports System.ComponentModel
Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.COMU
		Partial Public Class COMBOBOXDEF_VALUEST00View
				
				Inherits ObroFen.Data.Specialized.ModelView
				
				#Region "Column definitions" 
				''' <summary>
				''' View-level wrapper around the table's BEZEICHNUNG column; it stays Nothing until
				''' CreateColumns assigns it, and the row view properties read it through the public
				''' accessor.
				''' </summary>
				Protected _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn as ModelColumn(Of String, String)
				
				Protected _COMBOBOXDEF_VALUEST00_PKEYColumn as ModelColumn(Of String, String)
				
				#End Region 
				
				#Region "Constructors" 
				''' <summary>
				''' Builds a view directly on a table with no parent row. Every constructor passes
				''' the same view name to the base, so the name never depends on the parent.
				''' </summary>
				Public Sub New(mt As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table) 			
					MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", mt)
				End Sub
				
				''' <summary>
				''' Parent rows may come from the COMBOBOXDEF types or from this table itself, as in
				''' the later overloads. Each overload only forwards the parent and the relation,
				''' and CreateView selects among them.
				''' </summary>
				Public Sub New(parentRow as COMBOBOXDEFView.COMBOBOXDEFRowView, relation As ObroFen.Data.ModelRelation)	
					MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
				End Sub
				
				Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ObroFen.Data.ModelRelation) 	
					MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
				End Sub
				
				Public Sub New(parentRow as COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView, relation As ObroFen.Data.ModelRelation)	
					MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
				End Sub
				
				Public Sub New(parentRow As COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, relation As ObroFen.Data.ModelRelation) 	
					MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
				End Sub
				
				#End Region 
				
				#Region "Initialization"
					
				''' <summary>
				''' The lookup key "COMBOBOXDEF_VALUEST00" must equal the name the table passes to
				''' its base constructor. Each table column is wrapped under a name prefixed with
				''' the table name, kept in a field for the typed accessors and added to Columns.
				''' </summary>
				Protected Overrides Sub CreateColumns() 
					Dim table as COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table = _tables("COMBOBOXDEF_VALUEST00") 
					_COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_BEZEICHNUNG", table.BEZEICHNUNGColumn)
					Columns.Add(_COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)
					_COMBOBOXDEF_VALUEST00_PKEYColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_PKEY", table.PKEYColumn)
					Columns.Add(_COMBOBOXDEF_VALUEST00_PKEYColumn)
				End Sub
				
				#End Region
				
				#Region "ModelView specific"
					
				''' <summary>
				''' Returns by assigning to the property name, and yields Nothing while
				''' CreateColumns has not yet run.
				''' </summary>
				Public ReadOnly Property COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn As ModelColumn(Of String, String)
						Get
							COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn = _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn
						End Get
				End Property
				
				Public ReadOnly Property COMBOBOXDEF_VALUEST00_PKEYColumn As ModelColumn(Of String, String)
						Get
							COMBOBOXDEF_VALUEST00_PKEYColumn = _COMBOBOXDEF_VALUEST00_PKEYColumn
						End Get
				End Property
				
				
				''' <summary>
				''' Wraps an inner table row so that the row view resolves its columns through this
				''' view instance.
				''' </summary>
				Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase 
					Return new COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView(Me, innerRow)
				End Function
				
				Public Overrides ReadOnly Property RowType As Type
					Get
						Return GetType(COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView)
					End Get
				End Property
				
				#End Region
				
			''' <summary>
			''' Table schema: two string columns tagged DESC and KEY under ColFunction, then a GUID
			''' row identifier flagged IsPKey, a GUID parent row identifier and an integer row
			''' index, with these three names coming from the base class.
			''' </summary>
			Public Class COMBOBOXDEF_VALUEST00Table
				
				Inherits ObroFen.Data.Specialized.ModelTable
				
				#Region "Column definitions" 
				Public ReadOnly BEZEICHNUNGColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
				
				Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY")
				
				#End Region 
				
				#Region "Constructors" 
				
				''' <summary>
				''' Used by Clone and has no parent table. Both constructors add the columns before
				''' calling InitClass.
				''' </summary>
				Protected Sub New()
					MyBase.New("COMBOBOXDEF_VALUEST00")
					AddColumns()
					InitClass()
				End Sub
				
				Public Sub New(parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
					MyBase.New("COMBOBOXDEF_VALUEST00", parentTable)
					AddColumns()
					InitClass()
				End Sub
				
				#End Region 
				
				#Region "Clone"
				''' <summary>
				''' The copy is built through the parameterless constructor, so it starts with the
				''' full column set before InitClone receives it.
				''' </summary>
				Public Overrides Function Clone() as ObroFen.Data.ModelTable
	
					Return InitClone(New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table)
	
				End Function
				#End Region
				#Region "Initialization"
				
				''' <summary>
				''' Each column is added before the table-and-column indexer looks it up by name,
				''' because the lookup would find nothing otherwise. Both GUID columns get
				''' IsGuidColumn, and only the row identifier is flagged IsPKey.
				''' </summary>
				Protected Sub AddColumns() 
					Me.Columns.Add(BEZEICHNUNGColumn)
					BEZEICHNUNGColumn.ExtendedProperties("ColFunction")="DESC"
					Me.Columns.Add(PKEYColumn)
					PKEYColumn.ExtendedProperties("ColFunction")="KEY"
					Me.Columns.Add(New GuidColumn(RowIdentifierColumnName) With {.IsPKey = true})
					DirectCast(Me("COMBOBOXDEF_VALUEST00", RowIdentifierColumnName), ModelColumn).ExtendedProperties("IsGuidColumn") = True
					Me.Columns.Add(New GuidColumn(ParentRowIdentifierColumnName))
					DirectCast(Me("COMBOBOXDEF_VALUEST00", ParentRowIdentifierColumnName), ModelColumn).ExtendedProperties("IsGuidColumn") = True
					Me.Columns.Add(New ModelColumn(Of Integer)(RowIndexColumnName))
				End Sub
				#End Region 
				
				#Region "Unique ModelView creation"
				
				''' <summary>
				''' The checks run in order. A Nothing parent gives a top-level view, and otherwise
				''' the concrete type picks the constructor; for example, a COMBOBOXDEFRowView
				''' parent takes the second branch with the given relation. Any other type falls
				''' through to the base.
				''' </summary>
				Public Overrides Function CreateView(parentRelation as ObroFen.Data.ModelRelation, parentRow as ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                    If parentRow Is Nothing Then
                        Return New COMBOBOXDEF_VALUEST00View(Me)
                    ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                        Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                    ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                        Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                    ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView Then
                        Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView), parentRelation)
                    ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then
                        Return New COMBOBOXDEF_VALUEST00View(DirectCast(parentRow, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
                    Else 
						Return MyBase.CreateView(parentRelation, parentRow)
		            End If
				End Function
				
				#End Region
				
				''' <summary>
				''' Copies the row's RowIdentifier into the column the base reports as
				''' PrimaryKeyColumn, so a new row's key equals its identifier from the start.
				''' </summary>
				Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
					result(PrimaryKeyColumn) = result.RowIdentifier
					Return result
				End Function
				
				''' <summary>
				''' Rows created here pass through InitRow before they are returned.
				''' </summary>
				Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
					Return InitRow(New COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row(Me))
				End Function
				
				Public Overrides ReadOnly Property RowType As Type
					Get
						Return GetType(COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row)
					End Get
				End Property
				
				Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
					Get
						return PatConstants.enumTableKind.Base
					End Get
				End Property
				
					''' <summary>
					''' Each property casts _container to this table type to reach the column field,
					''' so the row must belong to an instance of this table.
					''' </summary>
					Public Class COMBOBOXDEF_VALUEST00Row
						Inherits ObroFen.Data.ModelRow
						
						Public Sub New(table as COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table)
							MyBase.New(table)
						End Sub
						
						Public Property BEZEICHNUNG() As String
							Get
								Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn)
							End Get
							Set
								Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn, value)
							End Set
						End Property
						
						Public Property PKEY() As String
							Get
								Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table).PKEYColumn)
							End Get
							Set
								Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table).PKEYColumn, value)
							End Set
						End Property
					End Class
		
		
			End Class
		
				
				Partial Public Shadows Class COMBOBOXDEF_VALUEST00RowView
				
					Inherits ObroFen.Data.ModelRowView
				
					''' <summary>
					''' Goes through the view's wrapper column, not the table column. DisplayName
					''' supplies the label without the table prefix that the property name carries.
					''' </summary>
					<DisplayName("BEZEICHNUNG")> _
					Public Property COMBOBOXDEF_VALUEST00_BEZEICHNUNG As String
						Get
							Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)
						End Get
						Set
							Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn, value)
						End Set
					End Property
					
					<DisplayName("PKEY")> _
					Public Property COMBOBOXDEF_VALUEST00_PKEY As String
						Get
							Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn)
						End Get
						Set
							Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn, value)
						End Set
					End Property
					
				End Class
	
		End Class
End Namespace
