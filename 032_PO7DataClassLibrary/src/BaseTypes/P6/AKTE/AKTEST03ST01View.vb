' Defines a view over the child records of AKTEST03, together with the table and row types behind
' it. AKTEST03ST01Table holds seven columns: three string keys (PKEY, REFPKEY, REFPKEYMAIN), an
' integer IDX, and three string data columns. AKTEST03ST01View exposes only those three data
' columns, through its own ModelColumn objects built from the matching table columns. The table's
' CreateView chooses a view constructor by the runtime type of the parent row. The view's NewRow
' wraps each inner table row in an AKTEST03ST01RowView, and InitRow gives every new table row its
' primary key from its row identifier.
Namespace BaseTypes.P6.AKTE


#Region "AKTEST03ST01View"

	Partial Public Class AKTEST03ST01View : Inherits ObroFen.Data.Specialized.ModelView

#Region "c'tor's"

		''' <summary>
		''' Unscoped view over the whole table; CreateView takes this path when it gets no parent
		''' row. Every constructor passes the same view name "AKTEST03_AKTEST03ST01" to the base.
		''' </summary>
		Public Sub New(ByVal mt As AKTEST03ST01Table)
			MyBase.New("AKTEST03_AKTEST03ST01", mt)
		End Sub

		''' <summary>
		''' The four parent-row overloads accept a parent given either as a row view or as a raw
		''' table row, from AKTEST03 or from this same table. Each forwards the row and relation
		''' unchanged.
		''' </summary>
		Public Sub New(ByVal parentRow As AKTEST03View.AKTEST03RowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("AKTEST03_AKTEST03ST01", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As AKTEST03View.AKTEST03Table.AKTEST03Row, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("AKTEST03_AKTEST03ST01", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As AKTEST03ST01View.AKTEST03ST01RowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("AKTEST03_AKTEST03ST01", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As AKTEST03ST01View.AKTEST03ST01Table.AKTEST03ST01Row, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("AKTEST03_AKTEST03ST01", parentRow, relation)
		End Sub
#End Region

#Region "Columns"

		Protected Overrides Sub CreateColumns()
			' The table is looked up under the key "AKTEST03ST01". DirectCast throws
			' InvalidCastException if that entry is of another type.
			Dim t As AKTEST03ST01Table = DirectCast(Me._tables.Value("AKTEST03ST01"), AKTEST03ST01Table)
			' PKEY, REFPKEY, REFPKEYMAIN and IDX get no view column, so row views cannot reach the
			' keys or the index through this view.
			Me._AKTEST03ST01_VERWEIColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTEST03ST01_VERWEI", t.VERWEIColumn, Nothing, Nothing)
			' The field and the Columns collection hold the same instance, so the public
			' properties return exactly the columns the view uses.
			MyBase.Columns.Add(Me._AKTEST03ST01_VERWEIColumn)
			Me._AKTEST03ST01_IPCColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTEST03ST01_IPC", t.IPCColumn, Nothing, Nothing)
			MyBase.Columns.Add(Me._AKTEST03ST01_IPCColumn)
			Me._AKTEST03ST01_BEMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTEST03ST01_BEM", t.BEMColumn, Nothing, Nothing)
			MyBase.Columns.Add(Me._AKTEST03ST01_BEMColumn)
		End Sub

		Protected _AKTEST03ST01_VERWEIColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		''' <summary>
		''' Returns Nothing until CreateColumns has run.
		''' </summary>
		Public ReadOnly Property AKTEST03ST01_VERWEIColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				AKTEST03ST01_VERWEIColumn = Me._AKTEST03ST01_VERWEIColumn
			End Get
		End Property

		Protected _AKTEST03ST01_IPCColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property AKTEST03ST01_IPCColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				AKTEST03ST01_IPCColumn = Me._AKTEST03ST01_IPCColumn
			End Get
		End Property

		Protected _AKTEST03ST01_BEMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Public ReadOnly Property AKTEST03ST01_BEMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				AKTEST03ST01_BEMColumn = Me._AKTEST03ST01_BEMColumn
			End Get
		End Property
#End Region

		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			' innerRow must be an AKTEST03ST01Row, otherwise the cast throws. The wrapper is tied
			' to this view, which its properties later cast back to.
			NewRow = New AKTEST03ST01RowView(Me, DirectCast(innerRow, AKTEST03ST01Table.AKTEST03ST01Row))
		End Function

		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				' Matches the type NewRow creates, so anything sizing or reflecting rows sees the
				' row view type.
				Return GetType(AKTEST03ST01RowView)
			End Get
		End Property

		Public Class AKTEST03ST01Table : Inherits ObroFen.Data.Specialized.ModelTable

			Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY", Nothing)
			Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN", Nothing)
			''' <summary>
			''' IDX is the only non-string column and the only one given 0 rather than Nothing as
			''' its second argument.
			''' </summary>
			Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer) = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX", 0)
			Public ReadOnly VERWEIColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("VERWEI", Nothing)
			Public ReadOnly IPCColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("IPC", Nothing)
			Public ReadOnly BEMColumn As ObroFen.Data.Generic.ModelColumn(Of String) = New ObroFen.Data.Generic.ModelColumn(Of String)("BEM", Nothing)

			''' <summary>
			''' Used only by Clone. Both constructors call AddColumns before InitClass, so InitClass
			''' always sees the full seven-column set.
			''' </summary>
			Protected Sub New()
				MyBase.New("AKTEST03ST01")
				Me.AddColumns()
				MyBase.InitClass()
			End Sub

			Public Sub New(ByVal parentTable As AKTEST03View.AKTEST03Table)
				MyBase.New("AKTEST03ST01", parentTable)
				Me.AddColumns()
				MyBase.InitClass()
			End Sub


			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				' The copy is built with no parent table and then passed to the base InitClone.
				Clone = InitClone(New AKTEST03ST01Table)
			End Function

			Protected Sub AddColumns()
				' Columns are added in declaration order: PKEY first, BEM last.
				MyBase.Columns.Add(Me.PKEYColumn)
				MyBase.Columns.Add(Me.REFPKEYColumn)
				MyBase.Columns.Add(Me.REFPKEYMAINColumn)
				MyBase.Columns.Add(Me.IDXColumn)
				MyBase.Columns.Add(Me.VERWEIColumn)
				MyBase.Columns.Add(Me.IPCColumn)
				MyBase.Columns.Add(Me.BEMColumn)
			End Sub

			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				' Example: given an AKTEST03RowView, the second branch runs the matching
				' constructor with parentRelation. With no row, the relation is ignored. Any
				' parent type not listed falls through to the base implementation. Assigning
				' CreateView and using Return have the same effect here.
				If (parentRow Is Nothing) Then
					CreateView = New AKTEST03ST01View(Me)
				ElseIf (TypeOf parentRow Is AKTEST03View.AKTEST03RowView) Then
					Return New AKTEST03ST01View(DirectCast(parentRow, AKTEST03View.AKTEST03RowView), parentRelation)
				ElseIf (TypeOf parentRow Is AKTEST03View.AKTEST03Table.AKTEST03Row) Then
					Return New AKTEST03ST01View(DirectCast(parentRow, AKTEST03View.AKTEST03Table.AKTEST03Row), parentRelation)
				ElseIf (TypeOf parentRow Is AKTEST03ST01View.AKTEST03ST01RowView) Then
					Return New AKTEST03ST01View(DirectCast(parentRow, AKTEST03ST01View.AKTEST03ST01RowView), parentRelation)
				ElseIf (TypeOf parentRow Is AKTEST03ST01View.AKTEST03ST01Table.AKTEST03ST01Row) Then
					Return New AKTEST03ST01View(DirectCast(parentRow, AKTEST03ST01View.AKTEST03ST01Table.AKTEST03ST01Row), parentRelation)
				Else
					CreateView = MyBase.CreateView(parentRelation, parentRow)
				End If
			End Function

			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				' Writes the row's RowIdentifier into the primary key column, so each row from
				' NewRow already carries a key before the caller sees it.
				result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				' Rows must be created here rather than by calling the row constructor directly,
				' or they skip InitRow and have no key.
				Return Me.InitRow(New AKTEST03ST01Row(Me))
			End Function

			Public Overrides ReadOnly Property RowType() As System.Type
				Get
					Return GetType(AKTEST03ST01Row)
				End Get
			End Property

			Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
				Get
					' Classifies the table as txtinfo in PatConstants.enumTableKind.
					Return PatConstants.enumTableKind.txtinfo
				End Get
			End Property

			''' <summary>
			''' Each property casts _container to AKTEST03ST01Table to reach its column object, so a
			''' row only works while its container is that table type.
			''' </summary>
			Public Class AKTEST03ST01Row : Inherits ObroFen.Data.ModelRow
				Public Sub New(ByVal table As AKTEST03ST01Table)
					MyBase.New(table)
				End Sub

				Public Property PKEY() As String
					Get
						Return MyBase.Get(Of String)(DirectCast(Me._container, AKTEST03ST01Table).PKEYColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(DirectCast(Me._container, AKTEST03ST01Table).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY() As String
					Get
						Return MyBase.Get(Of String)(DirectCast(Me._container, AKTEST03ST01Table).REFPKEYColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(DirectCast(Me._container, AKTEST03ST01Table).REFPKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEYMAIN() As String
					Get
						Return MyBase.Get(Of String)(DirectCast(Me._container, AKTEST03ST01Table).REFPKEYMAINColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(DirectCast(Me._container, AKTEST03ST01Table).REFPKEYMAINColumn, value)
					End Set
				End Property

				Public Property IDX() As Integer
					Get
						' Typed Of Integer, unlike the other accessors, matching IDXColumn's
						' declared type.
						Return MyBase.Get(Of Integer)(DirectCast(Me._container, AKTEST03ST01Table).IDXColumn)
					End Get
					Set(ByVal value As Integer)
						MyBase.Set(Of Integer)(DirectCast(Me._container, AKTEST03ST01Table).IDXColumn, value)
					End Set
				End Property

				Public Property VERWEI() As String
					Get
						Return MyBase.Get(Of String)(DirectCast(Me._container, AKTEST03ST01Table).VERWEIColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(DirectCast(Me._container, AKTEST03ST01Table).VERWEIColumn, value)
					End Set
				End Property

				Public Property IPC() As String
					Get
						Return MyBase.Get(Of String)(DirectCast(Me._container, AKTEST03ST01Table).IPCColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(DirectCast(Me._container, AKTEST03ST01Table).IPCColumn, value)
					End Set
				End Property

				Public Property BEM() As String
					Get
						Return MyBase.Get(Of String)(DirectCast(Me._container, AKTEST03ST01Table).BEMColumn)
					End Get
					Set(ByVal value As String)
						MyBase.Set(Of String)(DirectCast(Me._container, AKTEST03ST01Table).BEMColumn, value)
					End Set
				End Property

			End Class

		End Class

		Partial Public Class AKTEST03ST01RowView : Inherits ObroFen.Data.ModelRowView

			''' <summary>
			''' DisplayName gives component-model consumers the short column name without the
			''' AKTEST03ST01_ prefix.
			''' </summary>
			<System.ComponentModel.DisplayName("VERWEI")>
			Public Property AKTEST03ST01_VERWEI() As String
				Get
					' Reads through the view's column rather than the table's, casting _container
					' to AKTEST03ST01View. A row view built for another view type fails the cast.
					Return MyBase.Get(Of String)(DirectCast(Me._container, AKTEST03ST01View).AKTEST03ST01_VERWEIColumn)
				End Get
				Set(ByVal value As String)
					' Writes go through the same view column as the read, so a set value is
					' visible through the matching getter.
					MyBase.Set(Of String)(DirectCast(Me._container, AKTEST03ST01View).AKTEST03ST01_VERWEIColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("IPC")>
			Public Property AKTEST03ST01_IPC() As String
				Get
					Return MyBase.Get(Of String)(DirectCast(Me._container, AKTEST03ST01View).AKTEST03ST01_IPCColumn)
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(DirectCast(Me._container, AKTEST03ST01View).AKTEST03ST01_IPCColumn, value)
				End Set
			End Property

			<System.ComponentModel.DisplayName("BEM")>
			Public Property AKTEST03ST01_BEM() As String
				Get
					Return MyBase.Get(Of String)(DirectCast(Me._container, AKTEST03ST01View).AKTEST03ST01_BEMColumn)
				End Get
				Set(ByVal value As String)
					MyBase.Set(Of String)(DirectCast(Me._container, AKTEST03ST01View).AKTEST03ST01_BEMColumn, value)
				End Set
			End Property

		End Class

	End Class

#End Region

End Namespace
