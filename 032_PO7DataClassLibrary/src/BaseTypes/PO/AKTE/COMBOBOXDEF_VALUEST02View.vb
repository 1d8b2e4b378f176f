' Defines a view with two string columns, plus its nested table, row and row-view types. The table
' holds the two string columns, a GUID row identifier used as primary key, a GUID parent row
' identifier and an integer row index. Every view is given the name
' "COMBOBOXDEF_COMBOBOXDEF_VALUEST02". Its CreateColumns wraps each table column in a view column,
' looking the table up by name. CreateView on the table picks a view constructor from the runtime
' type of the parent row. Row and row-view properties read and write values through column objects
' taken from their container, cast to the table or view type.
Option Strict Off
Option Explicit On
Imports Data = ObroFen.Data

Namespace BaseTypes.PO.AKTE
	Partial Public Class COMBOBOXDEF_VALUEST02View
		Inherits Data.Specialized.ModelView

        ''' <summary>
        ''' View-level wrapper around the table's color column. It is assigned only in
        ''' CreateColumns, so the property below returns Nothing before that has run.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn as Data.Generic.ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn as Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a view over the whole table with no parent row. Every constructor passes the same
        ''' view name to the base.
        ''' </summary>
        Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST02Table)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", mt)
        End Sub

		''' <summary>
		''' Builds a child view under a parent row view through the given relation. The four
		''' parent-row overloads match the four type checks in CreateView, one for one.
		''' </summary>
		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As Data.ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
		End Sub

		Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As Data.ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
		End Sub

        ''' <summary>
        ''' Takes a row view of this same type as parent, so rows of this table can act as parents
        ''' of another view of it.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView, ByVal relation As Data.ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, ByVal relation As Data.ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Relies on _tables holding an entry under "COMBOBOXDEF_VALUEST02", the name the table
        ''' passes to its base constructor. Each view column is named as table name, underscore and
        ''' source column name, for example "COMBOBOXDEF_VALUEST02_COMBOBOXITEM", and is bound to
        ''' the matching table column.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim mt As COMBOBOXDEF_VALUEST02Table = _tables.Value("COMBOBOXDEF_VALUEST02")
            Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn = new Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLOR", mt.COMBOBOXITEMCOLORColumn)
            MyBase.Columns.Add(Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn)
            Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn = new Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_COMBOBOXITEM", mt.COMBOBOXITEMColumn)
            MyBase.Columns.Add(Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn)
        End Sub

        Public ReadOnly Property COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn() as Data.Generic.ModelColumn(Of String, String)
            Get
                return Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn
            End Get
        End Property

        Public ReadOnly Property COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn() as Data.Generic.ModelColumn(Of String, String)
            Get
                return Me._COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn
            End Get
        End Property

        ''' <summary>
        ''' DirectCast throws InvalidCastException if innerRow is not a COMBOBOXDEF_VALUEST02Row.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As Data.ModelRowBase) As Data.ModelRowBase
			Return New COMBOBOXDEF_VALUEST02RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
		End Function

		''' <summary>
		''' Matches the type that NewRow creates.
		''' </summary>
		Public Overrides ReadOnly Property RowType() As System.Type
			Get
				Return GetType(COMBOBOXDEF_VALUEST02RowView)
			End Get
		End Property
	End Class
    Partial Public Class COMBOBOXDEF_VALUEST02View
        Public Class COMBOBOXDEF_VALUEST02Table
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' These fields are created in each constructor before AddColumns runs, because
            ''' AddColumns adds these same objects to the base column list.
            ''' </summary>
            Public ReadOnly COMBOBOXITEMCOLORColumn As Data.Generic.ModelColumn(Of String)
            Public ReadOnly COMBOBOXITEMColumn As Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Protected parameterless constructor, used by Clone to get an empty table with the
            ''' same columns.
            ''' </summary>
            Protected Sub New()
                MyBase.New("COMBOBOXDEF_VALUEST02")

                COMBOBOXITEMCOLORColumn = new Data.Generic.ModelColumn(Of String)("COMBOBOXITEMCOLOR")
                COMBOBOXITEMColumn = new Data.Generic.ModelColumn(Of String)("COMBOBOXITEM")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Same setup as the protected constructor, but the table is attached to a parent
            ''' table. The order is: create the columns, then AddColumns, then InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
                MyBase.New("COMBOBOXDEF_VALUEST02", parentTable)

                COMBOBOXITEMCOLORColumn = new Data.Generic.ModelColumn(Of String)("COMBOBOXITEMCOLOR")
                COMBOBOXITEMColumn = new Data.Generic.ModelColumn(Of String)("COMBOBOXITEM")

                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds a fresh table through the protected constructor and hands it to InitClone.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                Return Me.InitClone(new COMBOBOXDEF_VALUEST02Table())
            End Function

            ''' <summary>
            ''' Adds the columns in a fixed order: color, item, ¤RowIdentifier,
            ''' ¤ParentRowIdentifier, ¤RowIndex. Each data column gets a "ColFunction" extended
            ''' property equal to its own name.
            ''' </summary>
            Protected Sub AddColumns()
                MyBase.Columns.Add(Me.COMBOBOXITEMCOLORColumn)
                Me.COMBOBOXITEMCOLORColumn.ExtendedProperties("ColFunction") = "COMBOBOXITEMCOLOR"
                MyBase.Columns.Add(Me.COMBOBOXITEMColumn)
                Me.COMBOBOXITEMColumn.ExtendedProperties("ColFunction") = "COMBOBOXITEM"
                Me.Columns.Add(new Data.GuidColumn("¤RowIdentifier") With { .IsPKey = True })
                ' Finds the GUID column just added by table name and column name, and flags it
                ' with "IsGuidColumn"; the next GUID column is flagged the same way.
                MyBase.Column("COMBOBOXDEF_VALUEST02", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
                Me.Columns.Add(new Data.GuidColumn("¤ParentRowIdentifier"))
                MyBase.Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
                Me.Columns.Add(new Data.Generic.ModelColumn(Of Integer)("¤RowIndex", 0))
            End Sub

            ''' <summary>
            ''' The checks run in a fixed order. Nothing gives an unparented view. Next come the
            ''' COMBOBOXDEF row view and row, then this table's own row view and row. Any other
            ''' parent goes to the base implementation. For example, a COMBOBOXDEFRowView parent
            ''' reaches the constructor taking that type together with parentRelation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As Data.ModelRelation, ByVal parentRow As Data.ModelRowBase) As Data.ModelView
                If parentRow Is Nothing Then
                    Return new COMBOBOXDEF_VALUEST02View(Me)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return new COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return new COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView Then
                    Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then
                    Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Writes the row's own RowIdentifier into the primary key column, so a new row is
            ''' keyed from the moment it is created.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As Data.ModelRow) As Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Every row made here passes through InitRow before it is returned.
            ''' </summary>
            Public Overrides Function NewRow() As Data.ModelRowBase
                Return InitRow(New COMBOBOXDEF_VALUEST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(COMBOBOXDEF_VALUEST02Row)
                End Get
            End Property

            ''' <summary>
            ''' Reports this table as an ObjectView kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As Patconstants.enumTableKind
                Get
                    Return Patconstants.enumTableKind.ObjectView
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the table. Its properties go straight to the table's column fields.
            ''' </summary>
            Public Class COMBOBOXDEF_VALUEST02Row
                Inherits Data.ModelRow

                Public Sub New(ByVal table As COMBOBOXDEF_VALUEST02Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Casts _container to the table type to reach the column field, so the row must
                ''' belong to a COMBOBOXDEF_VALUEST02Table or the cast throws.
                ''' </summary>
                Public Property COMBOBOXITEMCOLOR() as String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMCOLORColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMCOLORColumn, Value)
                    End Set
                End Property

                Public Property COMBOBOXITEM() as String
                    Get
                        Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMColumn)
                    End Get
                    Set
                        Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMColumn, Value)
                    End Set
                End Property

            End Class

        End Class

	    Partial Public Class COMBOBOXDEF_VALUEST02RowView
		    Inherits Data.ModelRowView

		    ''' <summary>
		    ''' DisplayName shows the short column name in places that read this attribute, such as
		    ''' property grids, while the property name keeps the table prefix.
		    ''' </summary>
		    <System.ComponentModel.DisplayName("COMBOBOXITEMCOLOR")>
            Public Property COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLOR() as String
                Get
                    ' Reads through the view's wrapped column rather than the table column, so the
                    ' container must be a COMBOBOXDEF_VALUEST02View.
                    Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn, Value)
                End Set
            End Property

		    <System.ComponentModel.DisplayName("COMBOBOXITEM")>
            Public Property COMBOBOXDEF_VALUEST02_COMBOBOXITEM() as String
                Get
                    ' Same pattern as the color property, using the view's item column.
                    Return Me.Get(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn)
                End Get
                Set
                    Me.Set(Of String)(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn, Value)
                End Set
            End Property

	    End Class

	End Class

End Namespace
