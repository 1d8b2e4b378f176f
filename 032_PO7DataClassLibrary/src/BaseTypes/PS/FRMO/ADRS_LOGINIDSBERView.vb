' Defines a typed child table and a view over it on the ObroFen model classes.
' ADRS_LOGINIDSBERTable declares eight typed columns, marks PKEY as the key and registers the
' columns in a fixed order. New rows get their key from RowIdentifier. CreateView picks a view
' constructor from the runtime type of the parent row. The outer view builds five wrapper columns
' over the table's VALUE-family columns in CreateColumns, and the row view's properties read and
' write through those wrappers, so CreateColumns must run before any of them is used.
Imports PatConstants
Imports ObroFen.Collections.Generic
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.FileDataSets
Imports ObroFen.Helpers.TypeExtensions
Imports ObroFen.Interfaces

Namespace BaseTypes.PS.FRMO


	''' <summary>
	''' Every constructor passes the same view name, "FRMOST02_ADRS_LOGINIDSBER", so the view can be
	''' rooted at the table or hung under a parent row without changing that name.
	''' </summary>
	Public Class ADRS_LOGINIDSBERView
		Inherits ObroFen.Data.Specialized.ModelView


#Region " Table "
		''' <summary>
		''' The table's name "ADRS_LOGINIDSBER" is the key that CreateColumns in the outer view uses
		''' to find it in _tables, so the two strings must stay equal.
		''' </summary>
		Public Class ADRS_LOGINIDSBERTable
			Inherits ObroFen.Data.Specialized.ModelTable


#Region " Columns "
			''' <summary>
			''' PKEY is the only column flagged as key here, and InitRow fills the key column of
			''' each new row.
			''' </summary>
			Public ReadOnly PKEYColumn As ModelColumn(Of String)

			Public ReadOnly REFPKEYColumn As ModelColumn(Of String)


			''' <summary>
			''' IDX is the only Integer column, and it is read and written through Integer
			''' properties on the row.
			''' </summary>
			Public ReadOnly IDXColumn As ModelColumn(Of Integer)


			Public ReadOnly VALUEColumn As ModelColumn(Of String)


			Public ReadOnly VALUEFICColumn As ModelColumn(Of String)


			Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)


			Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)


			Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

#End Region


#Region "  New()"
			''' <summary>
			''' Parameterless constructor with no parent table. Clone uses it to make a blank
			''' instance that InitClone then fills.
			''' </summary>
			Protected Sub New()
				MyBase.New("ADRS_LOGINIDSBER")
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
				Me.PKEYColumn.IsPKey = True
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
				' AddColumns reads the column fields, so it must run after all of them are
				' assigned, or it would add Nothing entries. Columns are registered before
				' InitClass runs.
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Repeats the column setup of the protected constructor, so any column added or
			''' renamed must be changed in both constructors and in AddColumns.
			''' </summary>
			Public Sub New(ByVal parentTable As FRMOST02View.FRMOST02Table)
				MyBase.New("ADRS_LOGINIDSBER", parentTable)
				Me.PKEYColumn = New ModelColumn(Of String)("PKEY")
				Me.PKEYColumn.IsPKey = True
				Me.REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
				Me.IDXColumn = New ModelColumn(Of Integer)("IDX")
				Me.VALUEColumn = New ModelColumn(Of String)("VALUE")
				Me.VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
				Me.VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
				Me.VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
				Me.VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
				Me.AddColumns()
				Me.InitClass()
			End Sub
#End Region


			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return Me.InitClone(New ADRS_LOGINIDSBERTable)
			End Function


			''' <summary>
			''' The order of these calls sets the column order in Columns: PKEY first, VALUEDB last.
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


#Region "  CreateView()"
			''' <summary>
			''' The checks run in order, and the first match wins. Nothing gives a view rooted at
			''' this table. Each typed row or row view of FRMOST02View or of this view goes to its
			''' own constructor, so a view can also nest under a row of this same table. Any other
			''' type falls through to the base implementation. For example, an ADRS_LOGINIDSBERRow
			''' passed as parentRow fails the first three type tests and is handled by the fourth
			''' branch.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView

				If parentRow Is Nothing Then
					Return New ADRS_LOGINIDSBERView(Me)

				ElseIf TypeOf parentRow Is FRMOST02View.FRMOST02RowView Then
					Return New ADRS_LOGINIDSBERView(DirectCast(parentRow, FRMOST02View.FRMOST02RowView), parentRelation)

				ElseIf TypeOf parentRow Is FRMOST02View.FRMOST02Table.FRMOST02Row Then
					Return New ADRS_LOGINIDSBERView(DirectCast(parentRow, FRMOST02View.FRMOST02Table.FRMOST02Row), parentRelation)

				ElseIf TypeOf parentRow Is ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERRowView Then
					Return New ADRS_LOGINIDSBERView(DirectCast(parentRow, ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERRowView), parentRelation)

				ElseIf TypeOf parentRow Is ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERTable.ADRS_LOGINIDSBERRow Then
					Return New ADRS_LOGINIDSBERView(DirectCast(parentRow, ADRS_LOGINIDSBERView.ADRS_LOGINIDSBERTable.ADRS_LOGINIDSBERRow), parentRelation)

				Else
					Return MyBase.CreateView(parentRelation, parentRow)
				End If

			End Function
#End Region


			''' <summary>
			''' Copies the row's RowIdentifier into the primary key column, so a new row has a key
			''' before the caller sets any other field.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Builds the typed row bound to this table and passes it through InitRow before
			''' returning it.
			''' </summary>
			Public Overrides Function NewRow() As ModelRowBase
				Return InitRow(New ADRS_LOGINIDSBERRow(Me))
			End Function


#Region "  RowType, TableKind"
			Public Overrides ReadOnly Property RowType() As Type
				Get
					Return GetType(ADRS_LOGINIDSBERRow)
				End Get
			End Property


			''' <summary>
			''' The table kind is fixed to enumTableKind.Onetomeny.
			''' </summary>
			Public Overrides ReadOnly Property TableKind() As enumTableKind
				Get
					Return enumTableKind.Onetomeny
				End Get
			End Property
#End Region


#Region " Row "
			''' <summary>
			''' Each property casts _container to ADRS_LOGINIDSBERTable to reach its column. A row
			''' whose container is of another type throws InvalidCastException on any property
			''' access.
			''' </summary>
			Public Class ADRS_LOGINIDSBERRow
				Inherits ObroFen.Data.ModelRow


#Region "  New()"
				Public Sub New(ByVal table As ADRS_LOGINIDSBERTable)
					MyBase.New(table)
				End Sub
#End Region


#Region "  Properties"
				Public Property PKEY() As String
					Get
						Return Me.[Get](DirectCast(Me._container, ADRS_LOGINIDSBERTable).PKEYColumn)
					End Get
					Set(value As String)
						Me.[Set](DirectCast(Me._container, ADRS_LOGINIDSBERTable).PKEYColumn, value)
					End Set
				End Property


				Public Property REFPKEY() As String
					Get
						Return Me.[Get](DirectCast(Me._container, ADRS_LOGINIDSBERTable).REFPKEYColumn)
					End Get
					Set(value As String)
						Me.[Set](DirectCast(Me._container, ADRS_LOGINIDSBERTable).REFPKEYColumn, value)
					End Set
				End Property


				''' <summary>
				''' IDX goes through the Integer column, while every other property here goes
				''' through a String column.
				''' </summary>
				Public Property IDX() As Integer
					Get
						Return Me.[Get](DirectCast(Me._container, ADRS_LOGINIDSBERTable).IDXColumn)
					End Get
					Set(value As Integer)
						Me.[Set](DirectCast(Me._container, ADRS_LOGINIDSBERTable).IDXColumn, value)
					End Set
				End Property


				Public Property VALUE() As String
					Get
						Return Me.[Get](DirectCast(Me._container, ADRS_LOGINIDSBERTable).VALUEColumn)
					End Get
					Set(newValue As String)
						Me.[Set](DirectCast(Me._container, ADRS_LOGINIDSBERTable).VALUEColumn, newValue)
					End Set
				End Property


				Public Property VALUEFIC() As String
					Get
						Return Me.[Get](DirectCast(Me._container, ADRS_LOGINIDSBERTable).VALUEFICColumn)
					End Get
					Set(value As String)
						Me.[Set](DirectCast(Me._container, ADRS_LOGINIDSBERTable).VALUEFICColumn, value)
					End Set
				End Property


				Public Property VALUEQMODE() As String
					Get
						Return Me.[Get](DirectCast(Me._container, ADRS_LOGINIDSBERTable).VALUEQMODEColumn)
					End Get
					Set(value As String)
						Me.[Set](DirectCast(Me._container, ADRS_LOGINIDSBERTable).VALUEQMODEColumn, value)
					End Set
				End Property


				Public Property VALUEINFOCONDPARAM() As String
					Get
						Return Me.[Get](DirectCast(Me._container, ADRS_LOGINIDSBERTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As String)
						Me.[Set](DirectCast(Me._container, ADRS_LOGINIDSBERTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property


				Public Property VALUEDB() As String
					Get
						Return Me.[Get](DirectCast(Me._container, ADRS_LOGINIDSBERTable).VALUEDBColumn)
					End Get
					Set(value As String)
						Me.[Set](DirectCast(Me._container, ADRS_LOGINIDSBERTable).VALUEDBColumn, value)
					End Set
				End Property
#End Region


			End Class
#End Region

		End Class
#End Region


#Region " Columns "
		''' <summary>
		''' Only the five VALUE-family table columns get a view column. PKEY, REFPKEY and IDX are
		''' reachable only through the table row.
		''' </summary>
		Protected _ADRS_LOGINIDSBER_VALUEColumn As ModelColumn(Of String, String)

		Protected _ADRS_LOGINIDSBER_VALUEFICColumn As ModelColumn(Of String, String)

		Protected _ADRS_LOGINIDSBER_VALUEQMODEColumn As ModelColumn(Of String, String)

		Protected _ADRS_LOGINIDSBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

		Protected _ADRS_LOGINIDSBER_VALUEDBColumn As ModelColumn(Of String, String)


#End Region


#Region " CreateColumns()"
		''' <summary>
		''' The DirectCast throws if the "ADRS_LOGINIDSBER" entry in _tables holds a table of
		''' another type.
		''' </summary>
		Protected Overrides Sub CreateColumns()
			Dim table As ADRS_LOGINIDSBERTable = DirectCast(MyBase._tables.Value("ADRS_LOGINIDSBER"), ADRS_LOGINIDSBERTable)

			' Each wrapper is named by prefixing the table column name with "ADRS_LOGINIDSBER_"
			' and is bound to that table column. Adding them in this order sets the view's column
			' order.
			Me._ADRS_LOGINIDSBER_VALUEColumn = New ModelColumn(Of String, String)("ADRS_LOGINIDSBER_VALUE", table.VALUEColumn)
			Me.Columns.Add(Me._ADRS_LOGINIDSBER_VALUEColumn)

			Me._ADRS_LOGINIDSBER_VALUEFICColumn = New ModelColumn(Of String, String)("ADRS_LOGINIDSBER_VALUEFIC", table.VALUEFICColumn)
			Me.Columns.Add(Me._ADRS_LOGINIDSBER_VALUEFICColumn)

			Me._ADRS_LOGINIDSBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("ADRS_LOGINIDSBER_VALUEQMODE", table.VALUEQMODEColumn)
			Me.Columns.Add(Me._ADRS_LOGINIDSBER_VALUEQMODEColumn)

			Me._ADRS_LOGINIDSBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ADRS_LOGINIDSBER_VALUEINFOCONDPARAM", table.VALUEINFOCONDPARAMColumn)
			Me.Columns.Add(Me._ADRS_LOGINIDSBER_VALUEINFOCONDPARAMColumn)

			Me._ADRS_LOGINIDSBER_VALUEDBColumn = New ModelColumn(Of String, String)("ADRS_LOGINIDSBER_VALUEDB", table.VALUEDBColumn)
			Me.Columns.Add(Me._ADRS_LOGINIDSBER_VALUEDBColumn)

		End Sub
#End Region


		''' <summary>
		''' Each of these properties returns Nothing until CreateColumns has assigned its backing
		''' field.
		''' </summary>
		Public ReadOnly Property ADRS_LOGINIDSBER_VALUEColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_LOGINIDSBER_VALUEColumn
			End Get
		End Property


		Public ReadOnly Property ADRS_LOGINIDSBER_VALUEFICColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_LOGINIDSBER_VALUEFICColumn
			End Get
		End Property


		Public ReadOnly Property ADRS_LOGINIDSBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_LOGINIDSBER_VALUEQMODEColumn
			End Get
		End Property


		Public ReadOnly Property ADRS_LOGINIDSBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_LOGINIDSBER_VALUEINFOCONDPARAMColumn
			End Get
		End Property


		Public ReadOnly Property ADRS_LOGINIDSBER_VALUEDBColumn() As ModelColumn(Of String, String)
			Get
				Return _ADRS_LOGINIDSBER_VALUEDBColumn
			End Get
		End Property


#Region "  ModelView Creation"

		''' <summary>
		''' Roots the view directly at the table, with no parent row or relation.
		''' </summary>
		Public Sub New(ByVal mt As ADRS_LOGINIDSBERTable)
			MyBase.New("FRMOST02_ADRS_LOGINIDSBER", mt)
		End Sub

		''' <summary>
		''' Each parent-row overload forwards the row and the relation unchanged to the base
		''' constructor; only the parent type differs.
		''' </summary>
		Public Sub New(ByVal parentRow As FRMOST02View.FRMOST02RowView, ByVal relation As ModelRelation)
			MyBase.New("FRMOST02_ADRS_LOGINIDSBER", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As FRMOST02View.FRMOST02Table.FRMOST02Row, ByVal relation As ModelRelation)
			MyBase.New("FRMOST02_ADRS_LOGINIDSBER", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As ADRS_LOGINIDSBERRowView, ByVal relation As ModelRelation)
			MyBase.New("FRMOST02_ADRS_LOGINIDSBER", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As ADRS_LOGINIDSBERTable.ADRS_LOGINIDSBERRow, ByVal relation As ModelRelation)
			MyBase.New("FRMOST02_ADRS_LOGINIDSBER", parentRow, relation)
		End Sub


#End Region


#Region " CreateRow "
		''' <summary>
		''' Wraps an inner table row in a row view bound to this view. The DirectCast requires the
		''' inner row to be an ADRS_LOGINIDSBERRow.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
			Return New ADRS_LOGINIDSBERRowView(Me, DirectCast(innerRow, ADRS_LOGINIDSBERTable.ADRS_LOGINIDSBERRow))
		End Function
#End Region


#Region "  RowType"
		''' <summary>
		''' The view reports the row view type, while the table's RowType reports the plain table
		''' row type.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As Type
			Get
				Return GetType(ADRS_LOGINIDSBERRowView)
			End Get
		End Property
#End Region

#Region " RowView "
		Partial Public Class ADRS_LOGINIDSBERRowView
			Inherits ObroFen.Data.ModelRowView

			''' <summary>
			''' The DisplayName labels do not always match the property names. VALUE shows as
			''' "ADRS_LOGINIDSBER_DESC" and VALUEDB as "ADRS_LOGINIDSBER", so check any component
			''' that reads DisplayNameAttribute before renaming them.
			''' </summary>
			<System.ComponentModel.DisplayName("ADRS_LOGINIDSBER_DESC")>
			Public Property ADRS_LOGINIDSBER_VALUE() As String
				Get
					' Reads through the view's wrapper column, which CreateColumns bound to the
					' table's VALUE column. The cast requires _container to be an
					' ADRS_LOGINIDSBERView.
					Return [Get]((DirectCast(Me._container, ADRS_LOGINIDSBERView).ADRS_LOGINIDSBER_VALUEColumn))
				End Get
				Set(value As String)
					Me.[Set]((DirectCast(Me._container, ADRS_LOGINIDSBERView).ADRS_LOGINIDSBER_VALUEColumn), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("VALUEFIC")>
			Public Property ADRS_LOGINIDSBER_VALUEFIC() As String
				Get
					Return [Get]((DirectCast(Me._container, ADRS_LOGINIDSBERView).ADRS_LOGINIDSBER_VALUEFICColumn))
				End Get
				Set(value As String)
					Me.[Set]((DirectCast(Me._container, ADRS_LOGINIDSBERView).ADRS_LOGINIDSBER_VALUEFICColumn), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("VALUEQMODE")>
			Public Property ADRS_LOGINIDSBER_VALUEQMODE() As String
				Get
					Return [Get]((DirectCast(Me._container, ADRS_LOGINIDSBERView).ADRS_LOGINIDSBER_VALUEQMODEColumn))
				End Get
				Set(value As String)
					Me.[Set]((DirectCast(Me._container, ADRS_LOGINIDSBERView).ADRS_LOGINIDSBER_VALUEQMODEColumn), value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
			Public Property ADRS_LOGINIDSBER_VALUEINFOCONDPARAM() As String
				Get
					Return [Get]((DirectCast(Me._container, ADRS_LOGINIDSBERView).ADRS_LOGINIDSBER_VALUEINFOCONDPARAMColumn))
				End Get
				Set(value As String)
					Me.[Set]((DirectCast(Me._container, ADRS_LOGINIDSBERView).ADRS_LOGINIDSBER_VALUEINFOCONDPARAMColumn), value)
				End Set
			End Property

			''' <summary>
			''' The VALUEDB property is labelled with the plain table name instead of its column
			''' name.
			''' </summary>
			<System.ComponentModel.DisplayName("ADRS_LOGINIDSBER")>
			Public Property ADRS_LOGINIDSBER_VALUEDB() As String
				Get
					Return [Get]((DirectCast(Me._container, ADRS_LOGINIDSBERView).ADRS_LOGINIDSBER_VALUEDBColumn))
				End Get
				Set(value As String)
					Me.[Set]((DirectCast(Me._container, ADRS_LOGINIDSBERView).ADRS_LOGINIDSBER_VALUEDBColumn), value)
				End Set
			End Property

		End Class
#End Region

	End Class
End Namespace
