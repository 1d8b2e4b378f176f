' Provides a view over a two-column string table, Farbe and ID, along with the table's schema, its
' row class and the row view the view produces. The nested table adds its columns when constructed
' and marks their roles under ColFunction. CreateColumns on the view looks that table up by name
' and wraps its columns with prefixed names. The table's NewRow makes rows whose key is set to
' their row identifier, and the view's NewRow wraps inner rows so that their typed properties use
' the view's columns. CreateView chooses a view constructor from the parent row's concrete type.
Imports System.ComponentModel
Imports ObroFen.Data.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PO.COMU
		Partial Public Class COMBOBOXDEF_VALUEST01View
				
				Inherits ObroFen.Data.Specialized.ModelView
				
				#Region "Column definitions" 
				''' <summary>
				''' Wrapper for the table's Farbe column; it is Nothing until CreateColumns runs,
				''' and the row view's Farbe property reads it through the public accessor.
				''' </summary>
				Protected _COMBOBOXDEF_VALUEST01_FarbeColumn as ModelColumn(Of String, String)
				
				Protected _COMBOBOXDEF_VALUEST01_IDColumn as ModelColumn(Of String, String)
				
				#End Region 
				
				#Region "Constructors" 
				''' <summary>
				''' Top-level view over a table with no parent row. All five constructors hand the
				''' base the same view name.
				''' </summary>
				Public Sub New(mt As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table) 			
					MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", mt)
				End Sub
				
				''' <summary>
				''' The four parent overloads accept a row or a row view of either COMBOBOXDEF or
				''' this table, and they only forward the parent and the relation to the base.
				''' </summary>
				Public Sub New(parentRow as COMBOBOXDEFView.COMBOBOXDEFRowView, relation As ObroFen.Data.ModelRelation)	
					MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
				End Sub
				
				Public Sub New(parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, relation As ObroFen.Data.ModelRelation) 	
					MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
				End Sub
				
				Public Sub New(parentRow as COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView, relation As ObroFen.Data.ModelRelation)	
					MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
				End Sub
				
				Public Sub New(parentRow As COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, relation As ObroFen.Data.ModelRelation) 	
					MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
				End Sub
				
				#End Region 
				
				#Region "Initialization"
					
				''' <summary>
				''' "COMBOBOXDEF_VALUEST01" has to match the name the table gives its base
				''' constructor, or the lookup returns another table or none. Each wrapper is stored
				''' for its accessor and added to Columns.
				''' </summary>
				Protected Overrides Sub CreateColumns() 
					Dim table as COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table = _tables("COMBOBOXDEF_VALUEST01") 
					_COMBOBOXDEF_VALUEST01_FarbeColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_Farbe", table.FarbeColumn)
					Columns.Add(_COMBOBOXDEF_VALUEST01_FarbeColumn)
					_COMBOBOXDEF_VALUEST01_IDColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_ID", table.IDColumn)
					Columns.Add(_COMBOBOXDEF_VALUEST01_IDColumn)
				End Sub
				
				#End Region
				
				#Region "ModelView specific"
					
				''' <summary>
				''' Returns through assignment to the property name, which gives Nothing before
				''' CreateColumns.
				''' </summary>
				Public ReadOnly Property COMBOBOXDEF_VALUEST01_FarbeColumn As ModelColumn(Of String, String)
						Get
							COMBOBOXDEF_VALUEST01_FarbeColumn = _COMBOBOXDEF_VALUEST01_FarbeColumn
						End Get
				End Property
				
				Public ReadOnly Property COMBOBOXDEF_VALUEST01_IDColumn As ModelColumn(Of String, String)
						Get
							COMBOBOXDEF_VALUEST01_IDColumn = _COMBOBOXDEF_VALUEST01_IDColumn
						End Get
				End Property
				
				
				''' <summary>
				''' Binds the inner row to this view, so the row view resolves its wrapper columns
				''' through this instance.
				''' </summary>
				Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase 
					Return new COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView(Me, innerRow)
				End Function
				
				Public Overrides ReadOnly Property RowType As Type
					Get
						Return GetType(COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView)
					End Get
				End Property
				
				#End Region
				
			''' <summary>
			''' Table schema: Farbe tagged COLOR and ID tagged KEY, followed by a GUID row
			''' identifier marked as primary key, a GUID parent row identifier and an integer row
			''' index, all named by the base class.
			''' </summary>
			Public Class COMBOBOXDEF_VALUEST01Table
				
				Inherits ObroFen.Data.Specialized.ModelTable
				
				#Region "Column definitions" 
				Public ReadOnly FarbeColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("Farbe")
				
				Public ReadOnly IDColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
				
				#End Region 
				
				#Region "Constructors" 
				
				''' <summary>
				''' Parameterless constructor, used by Clone. Like the public constructor, it adds
				''' the columns before it calls InitClass.
				''' </summary>
				Protected Sub New()
					MyBase.New("COMBOBOXDEF_VALUEST01")
					AddColumns()
					InitClass()
				End Sub
				
				Public Sub New(parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
					MyBase.New("COMBOBOXDEF_VALUEST01", parentTable)
					AddColumns()
					InitClass()
				End Sub
				
				#End Region 
				
				#Region "Clone"
				''' <summary>
				''' The new instance comes from the parameterless constructor and so already has
				''' every column when InitClone gets it.
				''' </summary>
				Public Overrides Function Clone() as ObroFen.Data.ModelTable
	
					Return InitClone(New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table)
	
				End Function
				#End Region
				#Region "Initialization"
				
				''' <summary>
				''' Columns are added first so that the indexer, which looks them up by table and
				''' column name, can find the GUID columns to tag with IsGuidColumn. Only the row
				''' identifier is flagged IsPKey.
				''' </summary>
				Protected Sub AddColumns() 
					Me.Columns.Add(FarbeColumn)
					FarbeColumn.ExtendedProperties("ColFunction")="COLOR"
					Me.Columns.Add(IDColumn)
					IDColumn.ExtendedProperties("ColFunction")="KEY"
					Me.Columns.Add(New GuidColumn(RowIdentifierColumnName) With {.IsPKey = true})
					DirectCast(Me("COMBOBOXDEF_VALUEST01", RowIdentifierColumnName), ModelColumn).ExtendedProperties("IsGuidColumn") = True
					Me.Columns.Add(New GuidColumn(ParentRowIdentifierColumnName))
					DirectCast(Me("COMBOBOXDEF_VALUEST01", ParentRowIdentifierColumnName), ModelColumn).ExtendedProperties("IsGuidColumn") = True
					Me.Columns.Add(New ModelColumn(Of Integer)(RowIndexColumnName))
				End Sub
				#End Region 
				
				#Region "Unique ModelView creation"
				
				''' <summary>
				''' The branches are tested in order. A Nothing parent gives a top-level view; for
				''' example, a COMBOBOXDEFTable.COMBOBOXDEFRow parent takes the third branch, and
				''' any unmatched type goes to the base implementation.
				''' </summary>
				Public Overrides Function CreateView(parentRelation as ObroFen.Data.ModelRelation, parentRow as ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                    If parentRow Is Nothing Then
                        Return New COMBOBOXDEF_VALUEST01View(Me)
                    ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                        Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                    ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                        Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                    ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView Then
                        Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView), parentRelation)
                    ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then
                        Return New COMBOBOXDEF_VALUEST01View(DirectCast(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)
                    Else 
						Return MyBase.CreateView(parentRelation, parentRow)
		            End If
				End Function
				
				#End Region
				
				''' <summary>
				''' Sets the column the base reports as PrimaryKeyColumn to the row's RowIdentifier,
				''' so a new row's key equals its identifier.
				''' </summary>
				Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
					result(PrimaryKeyColumn) = result.RowIdentifier
					Return result
				End Function
				
				''' <summary>
				''' Each new row goes through InitRow before the caller receives it.
				''' </summary>
				Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
					Return InitRow(New COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row(Me))
				End Function
				
				Public Overrides ReadOnly Property RowType As Type
					Get
						Return GetType(COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row)
					End Get
				End Property
				
				Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
					Get
						return PatConstants.enumTableKind.Base
					End Get
				End Property
				
					''' <summary>
					''' The property accessors cast _container to this table type to reach the
					''' column fields, so the row must belong to an instance of this table.
					''' </summary>
					Public Class COMBOBOXDEF_VALUEST01Row
						Inherits ObroFen.Data.ModelRow
						
						Public Sub New(table as COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table)
							MyBase.New(table)
						End Sub
						
						Public Property Farbe() As String
							Get
								Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table).FarbeColumn)
							End Get
							Set
								Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table).FarbeColumn, value)
							End Set
						End Property
						
						Public Property ID() As String
							Get
								Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table).IDColumn)
							End Get
							Set
								Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table).IDColumn, value)
							End Set
						End Property
					End Class
		
		
			End Class
		
				
				Partial Public Shadows Class COMBOBOXDEF_VALUEST01RowView
				
					Inherits ObroFen.Data.ModelRowView
				
					''' <summary>
					''' Reads and writes through the view's wrapper column. DisplayName provides the
					''' short label, without the prefix that the property name has.
					''' </summary>
					<DisplayName("Farbe")> _
					Public Property COMBOBOXDEF_VALUEST01_Farbe As String
						Get
							Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn)
						End Get
						Set
							Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn, value)
						End Set
					End Property
					
					<DisplayName("ID")> _
					Public Property COMBOBOXDEF_VALUEST01_ID As String
						Get
							Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn)
						End Get
						Set
							Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn, value)
						End Set
					End Property
					
				End Class
	
		End Class
End Namespace
