' Exposes a typed, string-valued view named "ABFR_FEGRU" over the FEGRU table. FEGRUTable holds
' eight stored columns and creates FEGRURow records. FEGRUView projects five of those columns
' under "FEGRU_"-prefixed names and wraps each inner row in a FEGRURowView. A view is either built
' directly over a table or scoped to a parent row through a relation. FEGRUTable.CreateView picks
' the matching constructor from the parent row's runtime type.
Namespace BaseTypes.P6.ABFR
	Partial Public Class FEGRUView
		Inherits ObroFen.Data.Specialized.ModelView
		''' <summary>
		''' Filled only by CreateColumns, so these fields and their properties stay Nothing until
		''' the base class has run that override. Each one pairs a view-level name with one
		''' FEGRUTable column.
		''' </summary>
		Protected _FEGRU_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _FEGRU_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _FEGRU_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _FEGRU_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
		Protected _FEGRU_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

		''' <summary>
		''' An unscoped view over the whole table, used by CreateView when there is no parent row.
		''' </summary>
		Public Sub New(mt As FEGRUTable)
			MyBase.New("ABFR_FEGRU", mt)
		End Sub

        ''' <summary>
        ''' These four overloads all scope the view to a parent row through the given relation. They
        ''' differ only in whether the parent is an ABFR or a FEGRU row, and in whether it is a
        ''' plain row or a row view.
        ''' </summary>
        Public Sub New(parentRow As ABFRView.ABFRRowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("ABFR_FEGRU", parentRow, relation)
        End Sub

        Public Sub New(parentRow As ABFRView.ABFRTable.ABFRRow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("ABFR_FEGRU", parentRow, relation)
        End Sub

        Public Sub New(parentRow As FEGRURowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("ABFR_FEGRU", parentRow, relation)
        End Sub

        Public Sub New(parentRow As FEGRUTable.FEGRURow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("ABFR_FEGRU", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Exposes only the five VALUE* columns. PKEY, REFPKEY and IDX stay in the table but get no
        ''' view column, so rows viewed through FEGRUView cannot read or write them by these names.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
			' Looks up the table under "FEGRU", the name FEGRUTable passes to its base
			' constructor. The cast throws InvalidCastException if another table type is
			' registered under that key.
			Dim ft As FEGRUTable = CType(_tables("FEGRU"), FEGRUTable)
			' Each view column carries its own name and the table column it maps to. For example,
			' reading FEGRU_VALUE on a row view goes through this column to VALUE on the
			' underlying FEGRURow.
			_FEGRU_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUE", ft.VALUEColumn)
			Columns.Add(_FEGRU_VALUEColumn)
			_FEGRU_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEFIC", ft.VALUEFICColumn)
			Columns.Add(_FEGRU_VALUEFICColumn)
			_FEGRU_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEQMODE", ft.VALUEQMODEColumn)
			Columns.Add(_FEGRU_VALUEQMODEColumn)
			_FEGRU_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEINFOCONDPARAM", ft.VALUEINFOCONDPARAMColumn)
			Columns.Add(_FEGRU_VALUEINFOCONDPARAMColumn)
			_FEGRU_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FEGRU_VALUEDB", ft.VALUEDBColumn)
			Columns.Add(_FEGRU_VALUEDBColumn)
		End Sub

		Public ReadOnly Property FEGRU_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _FEGRU_VALUEColumn
			End Get
		End Property

		Public ReadOnly Property FEGRU_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _FEGRU_VALUEFICColumn
			End Get
		End Property

		Public ReadOnly Property FEGRU_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _FEGRU_VALUEQMODEColumn
			End Get
		End Property

		Public ReadOnly Property FEGRU_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _FEGRU_VALUEINFOCONDPARAMColumn
			End Get
		End Property

		Public ReadOnly Property FEGRU_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
			Get
				Return _FEGRU_VALUEDBColumn
			End Get
		End Property

		''' <summary>
		''' Called with rows from the underlying table. The cast means only FEGRURow instances can
		''' be wrapped; any other row type throws.
		''' </summary>
		Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
			Return New FEGRURowView(Me, CType(innerRow, FEGRUTable.FEGRURow))
		End Function

		''' <summary>
		''' Reports the wrapper type that NewRow produces, not the table's row type.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(FEGRURowView)
			End Get
		End Property

		''' <summary>
		''' Holds the stored data for the view above. Column order in the table's Columns collection
		''' follows the Columns.Add calls in AddColumns.
		''' </summary>
		Public Class FEGRUTable
			Inherits ObroFen.Data.Specialized.ModelTable
			''' <summary>
			''' PKEY is the only column flagged as the key, and InitRow fills the key column for
			''' every row created by NewRow.
			''' </summary>
			Public ReadOnly PKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
			Public ReadOnly REFPKEYColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
			''' <summary>
			''' The only non-string column. Through FEGRURow.IDX it is read and written as Integer.
			''' </summary>
			Public ReadOnly IDXColumn As New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
			Public ReadOnly VALUEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
			Public ReadOnly VALUEFICColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
			Public ReadOnly VALUEQMODEColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
			Public ReadOnly VALUEINFOCONDPARAMColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
			Public ReadOnly VALUEDBColumn As New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

			''' <summary>
			''' Protected so that Clone can build a blank instance without a parent table.
			''' </summary>
			Protected Sub New()
				MyBase.New("FEGRU")
				' Columns must be registered before InitClass runs, in case that setup relies on
				' them being present.
				AddColumns()
				InitClass()
			End Sub

            ''' <summary>
            ''' Creates the table as a child of an ABFR table. The column setup is the same as in
            ''' the parameterless constructor.
            ''' </summary>
            Public Sub New(parentTable As ABFRView.ABFRTable)
                MyBase.New("FEGRU", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' InitClone receives a fresh table that already has its columns. Copying state into it
            ''' is left to the base InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New FEGRUView.FEGRUTable())
            End Function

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
            ''' The checks run in a fixed order, and each parent type maps to the FEGRUView
            ''' constructor of the same parameter type. For example, Nothing gives an unscoped view,
            ''' and an ABFRRowView gives a view limited to that row through parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

                If parentRow Is Nothing Then
                    Return New FEGRUView(Me)
                ElseIf TypeOf parentRow Is ABFRView.ABFRRowView Then
                    ' The relation is passed on unchanged. The view uses it to pick the FEGRU rows
                    ' that belong to this parent.
                    Return New ABFR.FEGRUView(CType(parentRow, ABFRView.ABFRRowView), parentRelation)
                ElseIf TypeOf parentRow Is ABFRView.ABFRTable.ABFRRow Then
                    ' A plain ABFR row is handled like its row-view form. Only the constructor
                    ' overload differs.
                    Return New FEGRUView(CType(parentRow, ABFRView.ABFRTable.ABFRRow), parentRelation)
                ElseIf TypeOf parentRow Is FEGRURowView Then
                    ' A FEGRU row view as parent lets a FEGRU view be nested under another FEGRU
                    ' row.
                    Return New FEGRUView(CType(parentRow, FEGRURowView), parentRelation)
                ElseIf TypeOf parentRow Is FEGRUTable.FEGRURow Then
                    ' The same self-nesting case, for a plain FEGRURow.
                    Return New FEGRUView(CType(parentRow, FEGRUTable.FEGRURow), parentRelation)
                End If
                ' Any other parent row type falls back to the base implementation.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Runs on every row created through NewRow. The key column starts out equal to the
            ''' row's RowIdentifier, so a fresh row has a key before a caller sets PKEY.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Rows must come through here rather than from the FEGRURow constructor alone, or
            ''' InitRow would not assign the key.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return InitRow(New FEGRUTable.FEGRURow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FEGRUView.FEGRUTable.FEGRURow)
                End Get
            End Property

            ''' <summary>
            ''' Classifies the table as the UI kind from PatConstants.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As Global.PatConstants.enumTableKind
                Get
                    Return Global.PatConstants.enumTableKind.UI
                End Get
            End Property

            ''' <summary>
            ''' Typed accessors over the base [Get]/[Set] calls. Each one casts the row's container
            ''' to FEGRUTable, so using these properties on a row held by another table type throws
            ''' InvalidCastException.
            ''' </summary>
            Public Class FEGRURow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As FEGRUTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Setting PKEY overwrites the value InitRow copied from RowIdentifier.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, FEGRUTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FEGRUTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](Of String)(CType(_container, FEGRUTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FEGRUTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Passes Integer as the type argument, while every other accessor here uses
                ''' String.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return [Get](Of Integer)(CType(_container, FEGRUTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](Of Integer)(CType(_container, FEGRUTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE() As String
                    Get
                        Return [Get](Of String)(CType(_container, FEGRUTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FEGRUTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](Of String)(CType(_container, FEGRUTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FEGRUTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](Of String)(CType(_container, FEGRUTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FEGRUTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](Of String)(CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FEGRUTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB() As String
                    Get
                        Return [Get](Of String)(CType(_container, FEGRUTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](Of String)(CType(_container, FEGRUTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class

        Partial Public Class FEGRURowView
            Inherits ObroFen.Data.ModelRowView
            ''' <summary>
            ''' The DisplayName attribute supplies the label that ComponentModel-based UI shows. For
            ''' this property the label is "FEGRU_DESC", not the property name.
            ''' </summary>
            <System.ComponentModel.DisplayName("FEGRU_DESC")> Public Property FEGRU_VALUE() As String
                Get
                    Return [Get](Of String)(CType(_container, FEGRUView).FEGRU_VALUEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, FEGRUView).FEGRU_VALUEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEFIC")> Public Property FEGRU_VALUEFIC() As String
                Get
                    Return [Get](Of String)(CType(_container, FEGRUView).FEGRU_VALUEFICColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, FEGRUView).FEGRU_VALUEFICColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEQMODE")> Public Property FEGRU_VALUEQMODE() As String
                Get
                    Return [Get](Of String)(CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, FEGRUView).FEGRU_VALUEQMODEColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")> Public Property FEGRU_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](Of String)(CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, FEGRUView).FEGRU_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' This property shows under the label "FEGRU" and maps to the table's VALUEDB column
            ''' through FEGRU_VALUEDBColumn.
            ''' </summary>
            <System.ComponentModel.DisplayName("FEGRU")> Public Property FEGRU_VALUEDB() As String
                Get
                    Return [Get](Of String)(CType(_container, FEGRUView).FEGRU_VALUEDBColumn)
                End Get
                Set(value As String)
                    [Set](Of String)(CType(_container, FEGRUView).FEGRU_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
