' Maps the BIBLIMPOST06ST01 table, a dictionary-kind table of eight columns keyed by PKEY,
' together with a view that exposes only its PARAMETERNAME and PRAMETERVALUE columns under
' prefixed names. The nested table class declares the columns. Its CreateView chooses a view
' constructor from the runtime type of the parent row, so a view can stand alone, hang under a
' BIBLIMPOST06 row, or hang under a row of its own table. When the view builds its columns, it
' looks the table up by name and wraps each table column in a view column. NewRow then wraps each
' table row in a row view whose properties read and write through those view columns. New table
' rows take their row identifier as their primary key.
Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Common
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Server
Imports ObroFen.ComponentModel.Validation
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.BaseTypes.Generic
Imports PatConstants

Namespace BaseTypes.PI.BIBLIMP
	Public Class BIBLIMPOST06ST01View
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' Assigned only in CreateColumns, so this field and its public accessor stay Nothing until
		''' that override has run.
		''' </summary>
		Protected _BIBLIMPOST06ST01_PARAMETERNAMEColumn as ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _BIBLIMPOST06ST01_PRAMETERVALUEColumn as ObroFen.Data.Generic.ModelColumn(Of String, String)


		''' <summary>
		''' Stand-alone view over the whole table. Every constructor passes the same view name,
		''' "BIBLIMPOST06_BIBLIMPOST06ST01", to the base class.
		''' </summary>
		Public Sub New (ByVal mt as BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table)
			MyBase.New("BIBLIMPOST06_BIBLIMPOST06ST01", mt)
		End Sub

		''' <summary>
		''' Child-view constructors. The parent may be a BIBLIMPOST06 row view or a raw BIBLIMPOST06
		''' row, and the relation is passed on with it.
		''' </summary>
		Public Sub New (ByVal parentRow as BIBLIMPOST06View.BIBLIMPOST06RowView, ByVal relation as ObroFen.Data.ModelRelation)
			MyBase.New("BIBLIMPOST06_BIBLIMPOST06ST01", parentRow, relation)
		End Sub
		Public Sub New (ByVal parentRow as BIBLIMPOST06View.BIBLIMPOST06Table.BIBLIMPOST06Row, ByVal relation as ObroFen.Data.ModelRelation)
			MyBase.New("BIBLIMPOST06_BIBLIMPOST06ST01", parentRow, relation)
		End Sub

		''' <summary>
		''' Accepts a row of this same table as the parent, which lets the view nest under its own
		''' rows through the given relation.
		''' </summary>
		Public Sub New (ByVal parentRow as BIBLIMPOST06ST01View.BIBLIMPOST06ST01RowView, ByVal relation as ObroFen.Data.ModelRelation)
			MyBase.New("BIBLIMPOST06_BIBLIMPOST06ST01", parentRow, relation)
		End Sub
		Public Sub New (ByVal parentRow as BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table.BIBLIMPOST06ST01Row, ByVal relation as ObroFen.Data.ModelRelation)
			MyBase.New("BIBLIMPOST06_BIBLIMPOST06ST01", parentRow, relation)
		End Sub


		Protected Overrides Sub CreateColumns()

			' The table is fetched from the view's tables by its own name. DirectCast throws
			' InvalidCastException if that entry is some other table type, and both view columns
			' below depend on this table.
			Dim t As BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table = DirectCast(Me._tables.Value("BIBLIMPOST06ST01"), BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table)

			' Each view column gets a prefixed name such as "BIBLIMPOST06ST01_PARAMETERNAME" and
			' wraps the matching table column. The field is assigned before Columns.Add, so the
			' accessor and the collection hold the same object.
			Me._BIBLIMPOST06ST01_PARAMETERNAMEColumn = new ObroFen.Data.Generic.ModelColumn(Of String, String)("BIBLIMPOST06ST01_PARAMETERNAME", t.PARAMETERNAMEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._BIBLIMPOST06ST01_PARAMETERNAMEColumn)
		 
			Me._BIBLIMPOST06ST01_PRAMETERVALUEColumn = new ObroFen.Data.Generic.ModelColumn(Of String, String)("BIBLIMPOST06ST01_PRAMETERVALUE", t.PRAMETERVALUEColumn, Nothing, Nothing)
			Me.Columns.Add(Me._BIBLIMPOST06ST01_PRAMETERVALUEColumn)
		 
		End Sub

		Public ReadOnly Property BIBLIMPOST06ST01_PARAMETERNAMEColumn() as ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._BIBLIMPOST06ST01_PARAMETERNAMEColumn
			End Get
		End Property
		Public ReadOnly Property BIBLIMPOST06ST01_PRAMETERVALUEColumn() as ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return Me._BIBLIMPOST06ST01_PRAMETERVALUEColumn
			End Get
		End Property

		''' <summary>
		''' The cast throws if the base class supplies a row of another type. The row view keeps
		''' this view as its container, which is how its properties find the view columns.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New BIBLIMPOST06ST01RowView(Me, DirectCast(innerRow, BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table.BIBLIMPOST06ST01Row))
		End Function

		Public Overrides ReadOnly Property RowType() as System.Type
			Get
				Return GetType(BIBLIMPOST06ST01RowView)
			End Get
		End Property
		''' <summary>
		''' Holds all eight stored columns, while the outer view shows only two of them.
		''' </summary>
		Public Class BIBLIMPOST06ST01Table
			Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly USERDATZUIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly USERDATAENIDBERColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
			Public ReadOnly PARAMETERNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
			Public ReadOnly PRAMETERVALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

			''' <summary>
			''' Parameterless constructor used by Clone. It repeats the column setup of the public
			''' constructor but has no parent table.
			''' </summary>
			Protected Sub New ()
				MyBase.New("BIBLIMPOST06ST01")
				Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With { _
				.IsPKey = True _
				}
				Me.USERDATZUIDBERColumn = new ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
				Me.USERDATAENIDBERColumn = new ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
				Me.REFPKEYColumn = new ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
				Me.REFPKEYMAINColumn = new ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
				Me.IDXColumn = new ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
				Me.PARAMETERNAMEColumn = new ObroFen.Data.Generic.ModelColumn(Of String)("PARAMETERNAME", Nothing)
				Me.PRAMETERVALUEColumn = new ObroFen.Data.Generic.ModelColumn(Of String)("PRAMETERVALUE", Nothing)
				Me.AddColumns()
				Me.InitClass
			End Sub

			''' <summary>
			''' All columns must be created before AddColumns runs, because it adds these fields.
			''' InitClass runs last, after the column collection is complete.
			''' </summary>
			Public Sub New (ByVal parentTable as BIBLIMPOST06View.BIBLIMPOST06Table)
				MyBase.New("BIBLIMPOST06ST01", parentTable)
				Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With { _
				.IsPKey = True _
				}
				Me.USERDATZUIDBERColumn = new ObroFen.Data.Generic.ModelColumn(Of String)("USERDATZUIDBER", Nothing)
				Me.USERDATAENIDBERColumn = new ObroFen.Data.Generic.ModelColumn(Of String)("USERDATAENIDBER", Nothing)
				Me.REFPKEYColumn = new ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
				Me.REFPKEYMAINColumn = new ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
				Me.IDXColumn = new ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", Nothing)
				Me.PARAMETERNAMEColumn = new ObroFen.Data.Generic.ModelColumn(Of String)("PARAMETERNAME", Nothing)
				Me.PRAMETERVALUEColumn = new ObroFen.Data.Generic.ModelColumn(Of String)("PRAMETERVALUE", Nothing)
				Me.AddColumns()
				Me.InitClass
			End Sub

			''' <summary>
			''' InitClone receives a fresh, parentless instance that already has the same eight
			''' columns; what it copies into that instance is decided by the base class.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return Me.InitClone(New BIBLIMPOST06ST01Table())
			End Function

			''' <summary>
			''' The order of the adds fixes the column order in the collection: PKEY first, IDX
			''' sixth, and the two parameter columns last.
			''' </summary>
			Protected Sub AddColumns()
				Me.Columns.Add(Me.PKEYColumn)
				Me.Columns.Add(Me.USERDATZUIDBERColumn)
				Me.Columns.Add(Me.USERDATAENIDBERColumn)
				Me.Columns.Add(Me.REFPKEYColumn)
				Me.Columns.Add(Me.REFPKEYMAINColumn)
				Me.Columns.Add(Me.IDXColumn)
				Me.Columns.Add(Me.PARAMETERNAMEColumn)
				Me.Columns.Add(Me.PRAMETERVALUEColumn)
			End Sub

			''' <summary>
			''' For example, a BIBLIMPOST06RowView parent takes the second branch and yields a child
			''' view through parentRelation. A Nothing parent yields a stand-alone view and ignores
			''' the relation. Any other row type falls through to the base implementation.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New BIBLIMPOST06ST01View(Me)
				ElseIf TypeOf parentRow Is BIBLIMPOST06View.BIBLIMPOST06RowView Then
					Return New BIBLIMPOST06ST01View(DirectCast(parentRow, BIBLIMPOST06View.BIBLIMPOST06RowView), parentRelation)
				ElseIf TypeOf parentRow Is BIBLIMPOST06View.BIBLIMPOST06Table.BIBLIMPOST06Row Then
					Return New BIBLIMPOST06ST01View(DirectCast(parentRow, BIBLIMPOST06View.BIBLIMPOST06Table.BIBLIMPOST06Row), parentRelation)
				ElseIf TypeOf parentRow Is BIBLIMPOST06ST01View.BIBLIMPOST06ST01RowView Then
					Return New BIBLIMPOST06ST01View(DirectCast(parentRow, BIBLIMPOST06ST01View.BIBLIMPOST06ST01RowView), parentRelation)
				ElseIf TypeOf parentRow Is BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table.BIBLIMPOST06ST01Row Then
					Return New BIBLIMPOST06ST01View(DirectCast(parentRow, BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table.BIBLIMPOST06ST01Row), parentRelation)
				End If
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			''' <summary>
			''' Each row passed here gets its primary key seeded from its RowIdentifier, so it has a
			''' key before any value is set. A later PKEY assignment overwrites it.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' This is the path that applies the key seeding. A row built directly with New
			''' BIBLIMPOST06ST01Row(table) never passes through InitRow.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return Me.InitRow(New BIBLIMPOST06ST01Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(BIBLIMPOST06ST01Row)
				End Get
			End Property
			Public Overrides ReadOnly Property TableKind As enumTableKind
				Get
					Return enumTableKind.Dictionary
				End Get
			End Property

			Public Class BIBLIMPOST06ST01Row
				Inherits ObroFen.Data.ModelRow

				Public Sub New (ByVal table as BIBLIMPOST06ST01View.BIBLIMPOST06ST01Table)
					MyBase.New(table)
				End Sub

				''' <summary>
				''' Every accessor in this class reads or writes through the owning table's column.
				''' The DirectCast of _container throws if the row sits in a container that is not a
				''' BIBLIMPOST06ST01Table.
				''' </summary>
				Public Property PKEY() as String
					Get
						Return Me.Get(DirectCast(Me._container, BIBLIMPOST06ST01Table).PKEYColumn)
					End Get
					Set
						Me.Set(DirectCast(Me._container, BIBLIMPOST06ST01Table).PKEYColumn, Value)
					End Set
				End Property
				Public Property USERDATZUIDBER() as String
					Get
						Return Me.Get(DirectCast(Me._container, BIBLIMPOST06ST01Table).USERDATZUIDBERColumn)
					End Get
					Set
						Me.Set(DirectCast(Me._container, BIBLIMPOST06ST01Table).USERDATZUIDBERColumn, Value)
					End Set
				End Property
				Public Property USERDATAENIDBER() as String
					Get
						Return Me.Get(DirectCast(Me._container, BIBLIMPOST06ST01Table).USERDATAENIDBERColumn)
					End Get
					Set
						Me.Set(DirectCast(Me._container, BIBLIMPOST06ST01Table).USERDATAENIDBERColumn, Value)
					End Set
				End Property
				Public Property REFPKEY() as String
					Get
						Return Me.Get(DirectCast(Me._container, BIBLIMPOST06ST01Table).REFPKEYColumn)
					End Get
					Set
						Me.Set(DirectCast(Me._container, BIBLIMPOST06ST01Table).REFPKEYColumn, Value)
					End Set
				End Property
				Public Property REFPKEYMAIN() as String
					Get
						Return Me.Get(DirectCast(Me._container, BIBLIMPOST06ST01Table).REFPKEYMAINColumn)
					End Get
					Set
						Me.Set(DirectCast(Me._container, BIBLIMPOST06ST01Table).REFPKEYMAINColumn, Value)
					End Set
				End Property
				Public Property IDX() as Integer
					Get
						Return Me.Get(DirectCast(Me._container, BIBLIMPOST06ST01Table).IDXColumn)
					End Get
					Set
						Me.Set(DirectCast(Me._container, BIBLIMPOST06ST01Table).IDXColumn, Value)
					End Set
				End Property
				Public Property PARAMETERNAME() as String
					Get
						Return Me.Get(DirectCast(Me._container, BIBLIMPOST06ST01Table).PARAMETERNAMEColumn)
					End Get
					Set
						Me.Set(DirectCast(Me._container, BIBLIMPOST06ST01Table).PARAMETERNAMEColumn, Value)
					End Set
				End Property
				Public Property PRAMETERVALUE() as String
					Get
						Return Me.Get(DirectCast(Me._container, BIBLIMPOST06ST01Table).PRAMETERVALUEColumn)
					End Get
					Set
						Me.Set(DirectCast(Me._container, BIBLIMPOST06ST01Table).PRAMETERVALUEColumn, Value)
					End Set
				End Property
			End Class
		End Class
		Partial Public Class BIBLIMPOST06ST01RowView  
			Inherits ObroFen.Data.ModelRowView


			''' <summary>
			''' DisplayName shows the bare column name to designers and data binding, while the
			''' property keeps its prefixed name. Reads and writes go through the view column that
			''' wraps the table's PARAMETERNAME column, and the cast of _container requires the row
			''' view to belong to a BIBLIMPOST06ST01View.
			''' </summary>
			<DisplayName("PARAMETERNAME")>    
			Public Property BIBLIMPOST06ST01_PARAMETERNAME() as String
				Get
					Return Me.Get(DirectCast(Me._container, BIBLIMPOST06ST01View).BIBLIMPOST06ST01_PARAMETERNAMEColumn)
				End Get
				Set
					Me.Set(DirectCast(Me._container, BIBLIMPOST06ST01View).BIBLIMPOST06ST01_PARAMETERNAMEColumn, Value)
				End Set
			End Property

			''' <summary>
			''' Works like the PARAMETERNAME property, but through the view column that wraps
			''' PRAMETERVALUE.
			''' </summary>
			<DisplayName("PRAMETERVALUE")>    
			Public Property BIBLIMPOST06ST01_PRAMETERVALUE() as String
				Get
					Return Me.Get(DirectCast(Me._container, BIBLIMPOST06ST01View).BIBLIMPOST06ST01_PRAMETERVALUEColumn)
				End Get
				Set
					Me.Set(DirectCast(Me._container, BIBLIMPOST06ST01View).BIBLIMPOST06ST01_PRAMETERVALUEColumn, Value)
				End Set
			End Property
		End Class
	End Class
End Namespace
