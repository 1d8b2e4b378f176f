' Defines a view over a table of string-valued rows with key and index columns, plus the row types
' for both, on top of the ObroFen model classes. WSLTable owns eight columns, with PKEY flagged as
' the primary key. It stamps each new WSLRow's key from its RowIdentifier. CreateColumns wraps
' five of those columns as view columns. PKEY, REFPKEY and IDX are not wrapped, so they are not
' reachable through the view. WSLRowView accessors read the view column fields, which are Nothing
' until CreateColumns has assigned them, and WSLTable.CreateView picks the WSLView constructor
' from the runtime type of the parent row.
Imports ObroFen

Namespace BaseTypes.P6.PAGE
	Partial Public Class WSLView
		Inherits ObroFen.Data.Specialized.ModelView

		''' <summary>
		''' Unparented view over a whole table; CreateView uses it when no parent row is given.
		''' Every constructor passes the same view name "PAGE_WSL".
		''' </summary>
		Public Sub New(ByVal mt As WSLTable)
			MyBase.New("PAGE_WSL", mt)
		End Sub

		''' <summary>
		''' The four parent-row overloads differ only in the static type of parentRow, so the
		''' matching base overload is chosen at compile time; CreateView casts to one of them after
		''' its type test.
		''' </summary>
		Public Sub New(ByVal parentRow As PAGEView.PAGERowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("PAGE_WSL", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As PAGEView.PAGETable.PAGERow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("PAGE_WSL", parentRow, relation)
		End Sub

		''' <summary>
		''' A WSL row or row view can itself act as the parent, so views of this table can hang
		''' below rows of the same table.
		''' </summary>
		Public Sub New(ByVal parentRow As WSLRowView, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("PAGE_WSL", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As WSLTable.WSLRow, ByVal relation As ObroFen.Data.ModelRelation)
			MyBase.New("PAGE_WSL", parentRow, relation)
		End Sub

        ''' <summary>
        ''' Looks up the table stored under "WSL" in _tables and casts it with CType, which throws
        ''' InvalidCastException if that entry is another table type.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim dt As WSLTable = CType(_tables.Value("WSL"), WSLTable)
            ' Each view column pairs its own "WSL_" name with a source column of the table, and
            ' its field is assigned here before the WSLRowView accessors can use it.
            _WSL_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WSL_VALUE", dt.VALUEColumn)
            Me.Columns.Add(_WSL_VALUEColumn)
            _WSL_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WSL_VALUEFIC", dt.VALUEFICColumn)
            Me.Columns.Add(_WSL_VALUEFICColumn)
            _WSL_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WSL_VALUEQMODE", dt.VALUEQMODEColumn)
            Me.Columns.Add(_WSL_VALUEQMODEColumn)
            _WSL_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WSL_VALUEINFOCONDPARAM", dt.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(_WSL_VALUEINFOCONDPARAMColumn)
            _WSL_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("WSL_VALUEDB", dt.VALUEDBColumn)
            Me.Columns.Add(_WSL_VALUEDBColumn)

        End Sub

		''' <summary>
		''' The inner row must be a WSLRow; any other row type makes the CType throw instead of
		''' producing a row view.
		''' </summary>
		Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New WSLRowView(Me, CType(innerRow, WSLTable.WSLRow))
		End Function

		''' <summary>
		''' Must agree with NewRow, which always returns a WSLRowView.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(WSLRowView)
			End Get
		End Property


#Region "Table"

        ''' <summary>
        ''' Eight typed columns; the string columns default to Nothing and IDX defaults to 0.
        ''' </summary>
        Public Class WSLTable
            Inherits ObroFen.Data.Specialized.ModelTable

			''' <summary>
			''' Column fields are ReadOnly and initialised inline, so they already exist when a
			''' constructor body calls AddColumns.
			''' </summary>
			Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of System.String)("PKEY", CType(Nothing, System.String)) With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of System.String)("REFPKEY", CType(Nothing, System.String))
			Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of System.Int32)("IDX", 0)
			Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUE", CType(Nothing, System.String))
			Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEFIC", CType(Nothing, System.String))
			Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEQMODE", CType(Nothing, System.String))
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEINFOCONDPARAM", CType(Nothing, System.String))
			Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of System.String)("VALUEDB", CType(Nothing, System.String))

			''' <summary>
			''' Parameterless constructor without a parent table; Clone depends on it.
			''' </summary>
			Protected Sub New()
				MyBase.New("WSL")
				' Columns are registered before InitClass runs; both constructors keep this order.
				Me.AddColumns()
				Me.InitClass()
			End Sub

			Public Sub New(ByVal parentTable As PAGEView.PAGETable)
				MyBase.New("WSL", parentTable)
				Me.AddColumns()
				Me.InitClass()
			End Sub

			''' <summary>
			''' Starts from an empty table built by the protected constructor, so the clone has no
			''' parent table of its own before InitClone.
			''' </summary>
			Public Overrides Function Clone() As ObroFen.Data.ModelTable
				Return Me.InitClone(New WSLTable)
			End Function

			''' <summary>
			''' Registers all eight column fields in declaration order, which becomes the column
			''' order of the table; each constructor calls it once.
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

			''' <summary>
			''' Chooses the constructor by testing parentRow's runtime type in a fixed order. For
			''' example, a WSLTable.WSLRow fails the first three tests and reaches the fourth
			''' branch, giving WSLView(WSLRow, relation). A row of any other type falls through to
			''' the base implementation. When parentRow is Nothing, parentRelation is ignored.
			''' </summary>
			Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
				If parentRow Is Nothing Then
					Return New WSLView(Me)
				ElseIf TypeOf parentRow Is PAGEView.PAGERowView Then
					Return New WSLView(CType(parentRow, PAGEView.PAGERowView), parentRelation)
				ElseIf TypeOf parentRow Is PAGEView.PAGETable.PAGERow Then
					Return New WSLView(CType(parentRow, PAGEView.PAGETable.PAGERow), parentRelation)
				ElseIf TypeOf parentRow Is WSLRowView Then
					Return New WSLView(CType(parentRow, WSLRowView), parentRelation)
				ElseIf TypeOf parentRow Is WSLTable.WSLRow Then
					Return New WSLView(CType(parentRow, WSLTable.WSLRow), parentRelation)
				End If
				Return MyBase.CreateView(parentRelation, parentRow)
			End Function

			''' <summary>
			''' Writes the row's RowIdentifier into PrimaryKeyColumn; PKEY is the only column here
			''' flagged IsPKey.
			''' </summary>
			Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
				result(Me.PrimaryKeyColumn) = result.RowIdentifier
				Return result
			End Function

			''' <summary>
			''' Every row built here passes through InitRow, so it has its key set before the caller
			''' sees it.
			''' </summary>
			Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
				Return InitRow(New WSLRow(Me))
			End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(WSLRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.MultiRowCount
                End Get
            End Property

			''' <summary>
			''' Each accessor casts _container to WSLTable, so a WSLRow only works while it belongs
			''' to a WSLTable; any other container throws InvalidCastException.
			''' </summary>
			Public Class WSLRow
				Inherits ObroFen.Data.ModelRow

				Public Sub New(ByVal table As WSLTable)
					MyBase.New(table)
				End Sub

				Public Property PKEY As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, WSLTable).PKEYColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, WSLTable).PKEYColumn, value)
					End Set
				End Property

				Public Property REFPKEY As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, WSLTable).REFPKEYColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, WSLTable).REFPKEYColumn, value)
					End Set
				End Property

				''' <summary>
				''' IDX is the one Int32 column; an unset value yields the column default of 0.
				''' </summary>
				Public Property IDX As System.Int32
					Get
						Return Me.Get(Of System.Int32)(CType(_container, WSLTable).IDXColumn)
					End Get
					Set(value As System.Int32)
						Me.Set(Of System.Int32)(CType(_container, WSLTable).IDXColumn, value)
					End Set
				End Property

				Public Property VALUE As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, WSLTable).VALUEColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, WSLTable).VALUEColumn, value)
					End Set
				End Property

				Public Property VALUEFIC As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, WSLTable).VALUEFICColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, WSLTable).VALUEFICColumn, value)
					End Set
				End Property

				Public Property VALUEQMODE As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, WSLTable).VALUEQMODEColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, WSLTable).VALUEQMODEColumn, value)
					End Set
				End Property

				Public Property VALUEINFOCONDPARAM As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, WSLTable).VALUEINFOCONDPARAMColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, WSLTable).VALUEINFOCONDPARAMColumn, value)
					End Set
				End Property

				Public Property VALUEDB As System.String
					Get
						Return Me.Get(Of System.String)(CType(_container, WSLTable).VALUEDBColumn)
					End Get
					Set(value As System.String)
						Me.Set(Of System.String)(CType(_container, WSLTable).VALUEDBColumn, value)
					End Set
				End Property


			End Class


		End Class

#End Region

		Partial Public Class WSLRowView
			Inherits ObroFen.Data.ModelRowView

			''' <summary>
			''' Each property goes through the view's column field, which maps to the matching table
			''' column. The DisplayName labels do not all match the property names: WSL_VALUE is
			''' labelled "WSL_DESC" and WSL_VALUEDB is labelled "WSL".
			''' </summary>
			<System.ComponentModel.DisplayName("WSL_DESC")>
			Public Property WSL_VALUE As System.String
				Get
					Return Me.Get(Of System.String)(CType(_container, WSLView).WSL_VALUEColumn)
				End Get
				Set(value As System.String)
					Me.Set(Of System.String)(CType(_container, WSLView).WSL_VALUEColumn, value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("VALUEFIC")>
			Public Property WSL_VALUEFIC As System.String
				Get
					Return Me.Get(Of System.String)(CType(_container, WSLView).WSL_VALUEFICColumn)
				End Get
				Set(value As System.String)
					Me.Set(Of System.String)(CType(_container, WSLView).WSL_VALUEFICColumn, value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("VALUEQMODE")>
			Public Property WSL_VALUEQMODE As System.String
				Get
					Return Me.Get(Of System.String)(CType(_container, WSLView).WSL_VALUEQMODEColumn)
				End Get
				Set(value As System.String)
					Me.Set(Of System.String)(CType(_container, WSLView).WSL_VALUEQMODEColumn, value)
				End Set
			End Property
			<System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
			Public Property WSL_VALUEINFOCONDPARAM As System.String
				Get
					Return Me.Get(Of System.String)(CType(_container, WSLView).WSL_VALUEINFOCONDPARAMColumn)
				End Get
				Set(value As System.String)
					Me.Set(Of System.String)(CType(_container, WSLView).WSL_VALUEINFOCONDPARAMColumn, value)
				End Set
			End Property
			''' <summary>
			''' Reads VALUEDB of the underlying row through WSL_VALUEDBColumn, even though its
			''' display label is just "WSL".
			''' </summary>
			<System.ComponentModel.DisplayName("WSL")>
			Public Property WSL_VALUEDB As System.String
				Get
					Return Me.Get(Of System.String)(CType(_container, WSLView).WSL_VALUEDBColumn)
				End Get
				Set(value As System.String)
					Me.Set(Of System.String)(CType(_container, WSLView).WSL_VALUEDBColumn, value)
				End Set
			End Property


		End Class

	End Class

    Partial Public Class WSLView

        ''' <summary>
        ''' Protected fields that stay Nothing until CreateColumns assigns them; subclasses can
        ''' reach them directly.
        ''' </summary>
        Protected _WSL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Protected _WSL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Protected _WSL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Protected _WSL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
        Protected _WSL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)

        ''' <summary>
        ''' Read-only exposure of the fields above; these return Nothing if read before
        ''' CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property WSL_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                Return _WSL_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property WSL_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                Return _WSL_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property WSL_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                Return _WSL_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property WSL_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                Return _WSL_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property WSL_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of System.String, System.String)
            Get
                Return _WSL_VALUEDBColumn
            End Get
        End Property

    End Class

End Namespace
