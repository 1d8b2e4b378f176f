' Defines a child table of the COMBOBOXDEF model with two string columns, and a view over that
' table. The nested COMBOBOXDEF_VALUEST02Table owns the real columns plus three bookkeeping
' columns and creates typed rows. Its CreateView chooses a view constructor from the runtime type
' of the parent row. The outer view wraps each table column in a ModelColumn(Of String, String)
' during CreateColumns, and its NewRow wraps each table row in a COMBOBOXDEF_VALUEST02RowView. Row
' and row-view properties read and write through the column objects of their container, which they
' reach by casting _container to this table or view type.
Option Explicit On
Option Strict On

Imports ObroFen.Data
Imports PatConstants
Imports ObroFen.Data.Generic

Namespace BaseTypes.PI.BIBLIMP

    Partial Public Class COMBOBOXDEF_VALUEST02View
        Inherits ObroFen.Data.Specialized.ModelView

        'Child table columns
        Protected _COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn As ModelColumn(Of String, String)
        'View constructors
        Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST02Table)
            ' Every view constructor passes the same name, "COMBOBOXDEF_COMBOBOXDEF_VALUEST02", to
            ' the base. This overload is the one CreateView uses when there is no parent row.
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", mt)
        End Sub

        ''' <summary>
        ''' Builds the view under a row view of the COMBOBOXDEF view, with the relation handed to
        ''' the base together with that row.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the previous overload, but the parent is a plain COMBOBOXDEF table row rather
        ''' than a row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
        End Sub

        ''' <summary>
        ''' These overloads take rows of this same table as parents, so CreateView can also nest one
        ''' view of this table under one of its own rows.
        ''' </summary>
        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
        End Sub

        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, ByVal relation As ModelRelation)
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
        End Sub

        'Create columns
        Protected Overrides Sub CreateColumns()
            'Child table columns
            Dim cc As COMBOBOXDEF_VALUEST02Table = CType(_tables.Value("COMBOBOXDEF_VALUEST02"), COMBOBOXDEF_VALUEST02Table)
            ' The view column name is the table name, an underscore and the table column name, for
            ' example "COMBOBOXDEF_VALUEST02" + "_" + "COMBOBOXITEMCOLOR". The backing fields are
            ' set only here, so the accessor properties return Nothing until CreateColumns has
            ' run.
            _COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLOR", cc.COMBOBOXITEMCOLORColumn)
            Columns.Add(_COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn)
            ' The same pattern applies to the COMBOBOXITEM column, which is added after the colour
            ' column and therefore follows it in Columns.
            _COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_COMBOBOXITEM", cc.COMBOBOXITEMColumn)
            Columns.Add(_COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn)
        End Sub

        'Child table column accessors
        Public ReadOnly Property COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn
            End Get
        End Property

        Public ReadOnly Property COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn() As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn
            End Get
        End Property

        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            ' CType throws InvalidCastException if innerRow is not a COMBOBOXDEF_VALUEST02Row.
            Return New COMBOBOXDEF_VALUEST02RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
        End Function

        ''' <summary>
        ''' This reports the row-view type, while the nested table's RowType reports the plain table
        ''' row type.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST02RowView)
            End Get
        End Property

        'ModelTable class
        Public Class COMBOBOXDEF_VALUEST02Table
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' These ReadOnly fields are assigned in each constructor before AddColumns runs,
            ''' because AddColumns adds these exact instances to Columns.
            ''' </summary>
            Public ReadOnly COMBOBOXITEMCOLORColumn As ModelColumn(Of String)
            Public ReadOnly COMBOBOXITEMColumn As ModelColumn(Of String)
            'Table Constructors
            Protected Sub New()
                ' This parameterless constructor creates a table with no parent table, and Clone
                ' is its only caller here.
                MyBase.New("COMBOBOXDEF_VALUEST02")
                COMBOBOXITEMCOLORColumn = New ModelColumn(Of String)("COMBOBOXITEMCOLOR")
                COMBOBOXITEMColumn = New ModelColumn(Of String)("COMBOBOXITEM")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' It runs the same column setup as the protected constructor, but also passes the
            ''' COMBOBOXDEF parent table to the base.
            ''' </summary>
            Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
                MyBase.New("COMBOBOXDEF_VALUEST02", parentTable)
                COMBOBOXITEMCOLORColumn = New ModelColumn(Of String)("COMBOBOXITEMCOLOR")
                COMBOBOXITEMColumn = New ModelColumn(Of String)("COMBOBOXITEM")
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone starts as a new parentless table, and InitClone is then given that
                ' instance to fill.
                Return InitClone(New COMBOBOXDEF_VALUEST02Table())
            End Function

            'Add columns
            Protected Sub AddColumns()
                ' Each data column gets a "ColFunction" extended property equal to its own column
                ' name.
                Columns.Add(COMBOBOXITEMCOLORColumn)
                COMBOBOXITEMCOLORColumn.ExtendedProperties("ColFunction") = "COMBOBOXITEMCOLOR"
                Columns.Add(COMBOBOXITEMColumn)
                COMBOBOXITEMColumn.ExtendedProperties("ColFunction") = "COMBOBOXITEM"
                ' After the two data columns, three bookkeeping columns are appended in a fixed
                ' order: two GuidColumns and then the integer ¤RowIndex.
                Columns.Add(New GuidColumn("¤RowIdentifier"))
                ' Each Guid column is looked up again by table name and column name so that it can
                ' be flagged with IsGuidColumn = True.
                Column("COMBOBOXDEF_VALUEST02", "¤RowIdentifier").ExtendedProperties("IsGuidColumn") = True
                Columns.Add(New GuidColumn("¤ParentRowIdentifier"))
                Column("COMBOBOXDEF_VALUEST02", "¤ParentRowIdentifier").ExtendedProperties("IsGuidColumn") = True
                ' ¤RowIndex is created with 0 as its second constructor argument.
                Columns.Add(New ModelColumn(Of Integer)("¤RowIndex", 0))

            End Sub

            ''' <summary>
            ''' The checks run in order and the first matching parent type picks the constructor.
            ''' Any other parent type falls through to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                Dim v As ModelView
                ' When there is no parent row, a view over the whole table is built and
                ' parentRelation is ignored.
                If parentRow Is Nothing Then
                    v = New COMBOBOXDEF_VALUEST02View(Me)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    v = New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    v = New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView Then
                    v = New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then
                    v = New COMBOBOXDEF_VALUEST02View(CType(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)
                Else
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
                Return v
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                ' Each new row is passed through InitRow before it is returned.
                Return InitRow(New COMBOBOXDEF_VALUEST02Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(COMBOBOXDEF_VALUEST02Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    ' The table reports itself as a child table, which matches the parentTable
                    ' argument of its public constructor.
                    Return enumTableKind.Child
                End Get
            End Property

            ' Table rows
            Public Class COMBOBOXDEF_VALUEST02Row
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As COMBOBOXDEF_VALUEST02Table)
                    MyBase.New(table)
                End Sub

                Public Property COMBOBOXITEMCOLOR() As String
                    Get
                        ' The getter casts _container to this table type to reach its column.
                        ' DirectCast throws if the row belongs to a different table type.
                        Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMCOLORColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](DirectCast(_container, COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMCOLORColumn, value)
                    End Set
                End Property

                Public Property COMBOBOXITEM() As String
                    Get
                        Return [Get](DirectCast(_container, COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMColumn)
                    End Get
                    Set(ByVal value As String)
                        ' The setter writes through the same container column that the getter
                        ' reads.
                        [Set](DirectCast(_container, COMBOBOXDEF_VALUEST02Table).COMBOBOXITEMColumn, value)
                    End Set
                End Property

            End Class
        End Class

        'ModelRowView class
        Partial Public Class COMBOBOXDEF_VALUEST02RowView
            Inherits ModelRowView

            <System.ComponentModel.DisplayName("COMBOBOXITEMCOLOR")> _
            Public Property COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLOR() As String
                Get
                    ' The view column is converted to ModelColumn(Of String) before being passed
                    ' to [Get]. DirectCast on _container throws if this row view is not held by a
                    ' COMBOBOXDEF_VALUEST02View. DisplayName exposes the short column name to
                    ' component-model consumers.
                    Return [Get](CType(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMCOLORColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("COMBOBOXITEM")> _
            Public Property COMBOBOXDEF_VALUEST02_COMBOBOXITEM() As String
                Get
                    ' This property follows the same cast chain as the colour property, using the
                    ' COMBOBOXITEM view column instead.
                    Return [Get](CType(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal Value As String)
                    [Set](CType(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_COMBOBOXITEMColumn, ModelColumn(Of String)), Value)
                End Set
            End Property

        End Class
    End Class
End Namespace
