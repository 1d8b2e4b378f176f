' Defines a child table of two string columns, Farbe and Eintrag, that sits below COMBOBOXDEF
' rows, together with a view over that table. The nested table owns the real columns plus
' generated key columns, gives each new row a primary key equal to its row identifier, and chooses
' a view constructor from the kind of parent row it is given. The view wraps each table column in
' a prefixed view column in CreateColumns. Its row views read and write through those wrapped
' columns, while table rows use the table's own columns directly. The view's NewRow turns table
' rows into row views and expects rows of this table.
Namespace BaseTypes.PI.STPJ
Partial Public Class COMBOBOXDEF_VALUEST02View

    Inherits ObroFen.Data.Specialized.ModelView

#Region "Class Members Declarations "
    ''' <summary>
    ''' These view-side wrappers of the table columns stay Nothing until CreateColumns runs, and the
    ''' accessors and row-view properties rely on that call having happened.
    ''' </summary>
    Protected _COMBOBOXDEF_VALUEST02_FarbeColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
    Protected _COMBOBOXDEF_VALUEST02_EintragColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
#End Region

#Region "Standard Constructors "
    ''' <summary>
    ''' Every constructor passes the same view name. This one views the whole table, and the others
    ''' bind the view to a parent row through the given relation.
    ''' </summary>
    Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST02Table)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", mt)
    End Sub

    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
    End Sub
    ''' <summary>
    ''' A parent row of this same type is accepted too, which matches the self-parent cases in
    ''' CreateView.
    ''' </summary>
    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
    End Sub
    Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST02", parentRow, relation)
    End Sub

#End Region

#Region "Class Member Initialization "
    Protected Overrides Sub CreateColumns()
        ' DirectCast throws if the entry stored under this table name is of another table type.
        Dim tab As COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table = DirectCast(_tables("COMBOBOXDEF_VALUEST02"), COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table)
        ' The view columns get the table name as a prefix, so Farbe becomes
        ' COMBOBOXDEF_VALUEST02_Farbe and stays distinct from the table's own column name.
        _COMBOBOXDEF_VALUEST02_FarbeColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_Farbe", tab.FarbeColumn)
        Columns.Add(_COMBOBOXDEF_VALUEST02_FarbeColumn)
        _COMBOBOXDEF_VALUEST02_EintragColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST02_Eintrag", tab.EintragColumn)
        Columns.Add(_COMBOBOXDEF_VALUEST02_EintragColumn)

    End Sub
#End Region

#Region "Class Column Accessors "
    Public ReadOnly Property COMBOBOXDEF_VALUEST02_FarbeColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEST02_FarbeColumn
        End Get
    End Property
    Public ReadOnly Property COMBOBOXDEF_VALUEST02_EintragColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Get
            Return _COMBOBOXDEF_VALUEST02_EintragColumn
        End Get
    End Property

#End Region

#Region "Class Row Creation "

    ''' <summary>
    ''' The cast throws for any inner row that is not a COMBOBOXDEF_VALUEST02Row.
    ''' </summary>
    Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
        Return New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView(Me, DirectCast(innerRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row))
    End Function
    Public Overrides ReadOnly Property RowType() As Type
        Get
            Return GetType(COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView)
        End Get
    End Property

#End Region

#Region "Column Accessor in table managed by current view"
#End Region

End Class

#Region "Class Table Definitions "
Partial Public Class COMBOBOXDEF_VALUEST02View


#Region "Table Declaration "
    ''' <summary>
    ''' The two typed columns are read-only fields assigned once in each constructor, so every table
    ''' instance owns its own column objects.
    ''' </summary>
    Public Class COMBOBOXDEF_VALUEST02Table

        Inherits ObroFen.Data.Specialized.ModelTable
#Region "Class Members Declarations "
        Public ReadOnly FarbeColumn As ObroFen.Data.Generic.ModelColumn(Of String)
        Public ReadOnly EintragColumn As ObroFen.Data.Generic.ModelColumn(Of String)


#End Region

#Region "Standard Constructors "
        ''' <summary>
        ''' Clone uses this protected constructor to get an empty instance with no parent table.
        ''' </summary>
        Protected Sub New()
            MyBase.New("COMBOBOXDEF_VALUEST02")
            ' Instanciate new columns
            Me.FarbeColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("Farbe")
            Me.EintragColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("Eintrag")

            ' add columns to column collection
            AddColumns()

            ' The columns must exist before AddColumns, which adds the fields as they stand.
            ' InitClass runs last, so it sees the full column set.
            Me.InitClass()

        End Sub


        ''' <summary>
        ''' This creates the table as a child of a COMBOBOXDEF table. The column setup matches the
        ''' parameterless constructor.
        ''' </summary>
        Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
            MyBase.New("COMBOBOXDEF_VALUEST02", parentTable)
            ' Instanciate new columns
            Me.FarbeColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("Farbe")
            Me.EintragColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("Eintrag")

            ' add columns to column collection
            AddColumns()

            Me.InitClass()
        End Sub
#End Region

#Region "Cloning Methodes "


        ''' <summary>
        ''' The clone starts from a fresh parent-less table, which is then handed to InitClone.
        ''' </summary>
        Public Overrides Function Clone() As ObroFen.Data.ModelTable
            Return InitClone(New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table)
        End Function

#End Region

#Region "Initialize Methods "
        ''' <summary>
        ''' Tags both data columns with a ColFunction extended property. It then appends three
        ''' columns named by the base class: a Guid primary key, a Guid reference to the parent row,
        ''' and an integer row index.
        ''' </summary>
        Protected Sub AddColumns()
            ' add columns to column collection
            Columns.Add(Me.FarbeColumn)
            Me.FarbeColumn.ExtendedProperties.Item("ColFunction") = "COMBOBOXITEMCOLOR"
            Columns.Add(Me.EintragColumn)
            Me.EintragColumn.ExtendedProperties.Item("ColFunction") = "COMBOBOXITEM"

            Columns.Add(New ObroFen.Data.GuidColumn(RowIdentifierColumnName) With {.IsPKey = True})
            ' The just-added column is looked up again by table and column name so it can be
            ' flagged as a Guid column.
            Me.Column(tableName, RowIdentifierColumnName).ExtendedProperties.Item("IsGuidColumn") = True
            Columns.Add(New ObroFen.Data.GuidColumn(ParentRowIdentifierColumnName))
            Me.Column(tableName, ParentRowIdentifierColumnName).ExtendedProperties.Item("IsGuidColumn") = True
            Columns.Add(New ObroFen.Data.Generic.ModelColumn(Of Integer)(RowIndexColumnName))
        End Sub
#End Region

#Region "CreateView Methodes "
        ''' <summary>
        ''' No parent row gives a view on the whole table. Each of the four known row types gives a
        ''' child view through the relation, and any other type goes to the base implementation.
        ''' </summary>
        Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
            If parentRow Is Nothing Then
                Return New COMBOBOXDEF_VALUEST02View(Me)
            End If
            If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
            End If
            If TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
            End If
            If TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView Then
                Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02RowView), parentRelation)
            End If
            If TypeOf parentRow Is COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row Then
                Return New COMBOBOXDEF_VALUEST02View(DirectCast(parentRow, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row), parentRelation)
            End If
            Return MyBase.CreateView(parentRelation, parentRow)
        End Function
#End Region

#Region "Row Factory "
        ''' <summary>
        ''' The row's RowIdentifier is copied into the primary key column, so a new row's key equals
        ''' its identifier.
        ''' </summary>
        Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
            result(PrimaryKeyColumn) = result.RowIdentifier
            Return result
        End Function


        ''' <summary>
        ''' Every new row passes through InitRow, so it comes back with its key already set.
        ''' </summary>
        Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
            Return InitRow(New COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row(Me))
        End Function

        Public Overrides ReadOnly Property RowType() As Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table.COMBOBOXDEF_VALUEST02Row)
            End Get
        End Property
#End Region
        Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
            Get
                Return PatConstants.enumTableKind.Value
            End Get
        End Property

#Region "Managed Table Row Class Definitions "
        Public Class COMBOBOXDEF_VALUEST02Row

            Inherits ObroFen.Data.ModelRow
            Public Sub New(ByVal table As COMBOBOXDEF_VALUEST02Table)
                MyBase.New(DirectCast(table, ObroFen.Data.ModelTable))
            End Sub

#Region "Column Value Accessors "
            Public Property Farbe() As String
                Get
                    ' The row's container is cast to this table to reach its typed column, and the
                    ' cast throws if the row belongs to another table type.
                    Return Me.Get(DirectCast(_container, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table).FarbeColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table).FarbeColumn, value)
                End Set
            End Property
            Public Property Eintrag() As String
                Get
                    Return Me.Get(DirectCast(_container, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table).EintragColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, COMBOBOXDEF_VALUEST02View.COMBOBOXDEF_VALUEST02Table).EintragColumn, value)
                End Set
            End Property


#End Region

        End Class

#End Region
    End Class
#End Region

#Region "Class RowView Definitions "
    Partial Public Class COMBOBOXDEF_VALUEST02RowView

        Inherits ObroFen.Data.ModelRowView

#Region "Class Column Value Accessors "
        ''' <summary>
        ''' DisplayName shows the plain column name, instead of the prefixed property name, to
        ''' component-model consumers.
        ''' </summary>
        <System.ComponentModel.DisplayName("Farbe")>
        Public Property COMBOBOXDEF_VALUEST02_Farbe() As String
            Get
                ' This reads through the view's wrapped column rather than the table column, so it
                ' depends on CreateColumns having filled the field.
                Return Me.Get(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_FarbeColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_FarbeColumn, value)
            End Set
        End Property
        <System.ComponentModel.DisplayName("Eintrag")>
        Public Property COMBOBOXDEF_VALUEST02_Eintrag() As String
            Get
                Return Me.Get(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_EintragColumn)
            End Get
            Set(ByVal value As String)
                Me.Set(DirectCast(_container, COMBOBOXDEF_VALUEST02View).COMBOBOXDEF_VALUEST02_EintragColumn, value)
            End Set
        End Property

#End Region

    End Class
#End Region

End Class
#End Region

End Namespace
