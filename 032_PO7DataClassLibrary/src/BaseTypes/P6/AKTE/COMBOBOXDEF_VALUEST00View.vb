' Defines a typed view over a small two-value table whose rows carry a PKEY string and a
' BEZEICHNUNG string, alongside GUID identifier, parent identifier and row index columns. The
' nested table builds its column objects in its constructor. CreateView picks one of the view's
' five constructors from the runtime type of the parent row it is given. When the view builds its
' own columns, it looks the table up by name and wraps the two data columns in view columns with
' prefixed names. Table rows read and write through the table's columns, and row views through the
' view's columns, each by casting its container to the matching class.
Imports PatConstants
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces
Imports ObroFen.Data.Generic
Imports ObroFen.UtilityExtensions
Imports ObroFen.Collections.Generic

Namespace BaseTypes.P6.AKTE


    ''' -------------------------------------------------------------------------------
    ''' <summary>
    ''' Schema: <see cref="COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00Table">tableCOMBOBOXDEF_VALUEST00</see>, Rows: <see cref="COMBOBOXDEF_VALUEST00View.COMBOBOXDEF_VALUEST00RowView">COMBOBOXDEF_VALUEST00Row</see>
    ''' </summary>
    ''' -------------------------------------------------------------------------------
    Public Class COMBOBOXDEF_VALUEST00View
        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' Assigned only in CreateColumns, so these stay Nothing until that has run; the row view
        ''' properties reach them through the view's public accessors.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEST00_PKEYColumn As ModelColumn(Of String, String)

        ''' -------------------------------------------------------------------------------
        ''' <summary>
        ''' Constructor: Creates a new data view and adds it to the given table as global view
        ''' </summary>
        ''' <param name="mt">The data view's related data table</param>
        ''' -------------------------------------------------------------------------------
        Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST00Table)
            ' All five constructors pass the same view name, so the view is named the same
            ' whichever parent form created it; this form takes no relation and is the one
            ' CreateView uses when it gets no parent row.
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", mt)
        End Sub


        ''' -------------------------------------------------------------------------------
        ''' <summary>
        ''' Constructor: Creates a new data view and adds it as child view to the given parent row view
        ''' </summary>
        ''' <param name="parentRow">The parent row view</param>
        ''' <param name="relation">The relation the data view will be related by</param>
        ''' -------------------------------------------------------------------------------
        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
            ' CreateView routes a parent that is a COMBOBOXDEF row view here; the relation is
            ' handed to the base class unchanged.
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
        End Sub


        ''' -------------------------------------------------------------------------------
        ''' <summary>
        ''' Constructor: Creates a new data view and adds it as child view to the given parent row view
        ''' </summary>
        ''' <param name="parentRow">The parent row view</param>
        ''' <param name="relation">The relation the data view will be related by</param>
        ''' -------------------------------------------------------------------------------
        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            ' Same as the previous constructor, but for a raw COMBOBOXDEF table row instead of its
            ' row view.
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
        End Sub


        ''' -------------------------------------------------------------------------------
        ''' <summary>
        ''' Constructor: Creates a new data view and adds it as child view to the given parent row view
        ''' </summary>
        ''' <param name="parentRow">The parent row view</param>
        ''' <param name="relation">The relation the data view will be related by</param>
        ''' -------------------------------------------------------------------------------
        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00RowView, ByVal relation As ModelRelation)
            ' Accepts a row view of this same view as parent, so a view of this table can be
            ' nested under one of its own rows.
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
        End Sub


        ''' -------------------------------------------------------------------------------
        ''' <summary>
        ''' Constructor: Creates a new data view and adds it as child view to the given parent row view
        ''' </summary>
        ''' <param name="parentRow">The parent row view</param>
        ''' <param name="relation">The relation the data view will be related by</param>
        ''' -------------------------------------------------------------------------------
        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row, ByVal relation As ModelRelation)
            ' Table-row counterpart of the self-parent constructor above.
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST00", parentRow, relation)
        End Sub

        ''' -------------------------------------------------------------------------------
        ''' <summary>
        ''' Creates the view's data columns
        ''' </summary>
        ''' <remarks>Called implicitly by the base table's CreateView function</remarks>
        ''' -------------------------------------------------------------------------------
        Protected Overrides Sub CreateColumns()
            ' The lookup key is the same name the nested table passes to its base constructor;
            ' CType throws InvalidCastException if the entry stored under that key is of another
            ' class.
            Dim table As COMBOBOXDEF_VALUEST00Table = CType(_tables("COMBOBOXDEF_VALUEST00"), COMBOBOXDEF_VALUEST00Table)

            ' Each view column wraps one table column under a name prefixed with the table name;
            ' the view adds BEZEICHNUNG before PKEY, while the table registers them in the
            ' opposite order.
            _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_BEZEICHNUNG", table.BEZEICHNUNGColumn)
            Columns.Add(_COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)

            _COMBOBOXDEF_VALUEST00_PKEYColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST00_PKEY", table.PKEYColumn)
            Columns.Add(_COMBOBOXDEF_VALUEST00_PKEYColumn)
        End Sub

        ''' <summary>
        ''' The row view properties call these accessors to find their column, so they return
        ''' Nothing before CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property [COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn] As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn
            End Get
        End Property
        Public ReadOnly Property [COMBOBOXDEF_VALUEST00_PKEYColumn] As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST00_PKEYColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner table row in this view's row view type; the cast throws if the base hands
        ''' over a row of any other table class.
        ''' </summary>
        Protected Overrides Function [NewRow](ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEF_VALUEST00RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row))
        End Function

        ''' <summary>
        ''' Reports the same row view type that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property [RowType] As Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST00RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table definition: its readonly column fields are assigned only in the two constructors,
        ''' and each constructor creates the data columns, then registers all columns, then calls
        ''' InitClass.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST00Table
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly [PKEYColumn] As ModelColumn(Of String)
            Public ReadOnly [BEZEICHNUNGColumn] As ModelColumn(Of String)

            ''' -------------------------------------------------------------------------------
            ''' <summary>
            ''' Creates a new table definition 
            ''' </summary>
            ''' -------------------------------------------------------------------------------
            Protected Sub New()
                ' Protected and parameterless, so outside code reaches it only through Clone; no
                ' parent table is passed to the base.
                MyBase.New("COMBOBOXDEF_VALUEST00")

                ' The data column objects must exist before AddColumns, which adds these fields to
                ' the column collection; calling it first would add Nothing.
                PKEYColumn = New ModelColumn(Of String)("PKEY")
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")

                ' columns hinzufügen
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Public form that ties the table to a COMBOBOXDEF parent table; apart from the base
            ''' call it builds the same columns as the protected constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
                MyBase.New("COMBOBOXDEF_VALUEST00", parentTable)


                PKEYColumn = New ModelColumn(Of String)("PKEY")
                BEZEICHNUNGColumn = New ModelColumn(Of String)("BEZEICHNUNG")

                AddColumns()
                InitClass()

            End Sub

            Public Overrides Function [Clone]() As ObroFen.Data.ModelTable
                ' The clone starts from the parameterless constructor, so it gets its own new
                ' column objects and no parent table from construction; InitClone receives that
                ' definition and returns the result.
                Return InitClone(New COMBOBOXDEF_VALUEST00Table())
            End Function

            Protected Sub [AddColumns]()

                ' Registration order is the row identifier GUID marked as primary key, the parent
                ' row identifier GUID, PKEY, BEZEICHNUNG, then the integer row index column given
                ' 0 as its second argument.
                Me.Columns.Add(New GuidColumn(ObroFen.Data.ModelColumn.RowIdentifierColumnName) With {.IsPKey = True})
                ' The GUID flag is set through a Column lookup by table and column name rather
                ' than on the new object, so it relies on the column just added being found under
                ' TableName.
                Column(TableName, ObroFen.Data.ModelColumn.RowIdentifierColumnName).ExtendedProperties("IsGuidColumn") = True
                Me.Columns.Add(New GuidColumn(ObroFen.Data.ModelColumn.ParentRowIdentifierColumnName))
                Column(TableName, ObroFen.Data.ModelColumn.ParentRowIdentifierColumnName).ExtendedProperties("IsGuidColumn") = True
                Me.Columns.Add([PKEYColumn])
                ' PKEY is tagged KEY and BEZEICHNUNG DESC through the ColFunction extended
                ' property.
                [PKEYColumn].ExtendedProperties("ColFunction") = "KEY"
                Me.Columns.Add([BEZEICHNUNGColumn])
                [BEZEICHNUNGColumn].ExtendedProperties("ColFunction") = "DESC"
                Me.Columns.Add(New ModelColumn(Of Integer)(ObroFen.Data.ModelColumn.RowIndexColumnName, 0))

            End Sub

            ''' <summary>
            ''' Type checks run in order and the first match wins; for example, a COMBOBOXDEFRowView
            ''' parent reaches the view constructor that takes that type along with parentRelation.
            ''' </summary>
            Public Overrides Function [CreateView](ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Depending on the given parent row select the appropriate view constructor


                If parentRow Is Nothing Then
                    ' With no parent row the view is built on the table alone, and parentRelation
                    ' is not used.
                    Return New COMBOBOXDEF_VALUEST00View(Me)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00RowView Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00RowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row Then
                    Return New COMBOBOXDEF_VALUEST00View(CType(parentRow, COMBOBOXDEF_VALUEST00Table.COMBOBOXDEF_VALUEST00Row), parentRelation)
                End If

                ' Reached only by a non-null parent that matches none of the four handled types.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function



            ''' <summary>
            ''' NewRow runs this on each fresh row; it writes the row's RowIdentifier into the
            ''' table's primary key column, so a row with identifier g starts with key value g, and
            ''' it sets no other column.
            ''' </summary>
            Protected Overrides Function [InitRow](ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' set defaults

                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function [NewRow]() As ModelRowBase
                ' Builds a typed row bound to this table and passes it through InitRow before
                ' returning it.
                Return InitRow(New COMBOBOXDEF_VALUEST00Row(Me))
            End Function

            Public Overrides ReadOnly Property [RowType] As System.Type
                Get
                    Return GetType(COMBOBOXDEF_VALUEST00Row)
                End Get
            End Property

            Public Overrides ReadOnly Property [TableKind] As enumTableKind
                Get
                    ' Reports this table as the LayoutSection kind.
                    Return enumTableKind.LayoutSection
                End Get
            End Property

            ''' -------------------------------------------------------------------------------
            ''' <summary>
            ''' Represents a row instance
            ''' </summary>
            ''' -------------------------------------------------------------------------------
            Public Class COMBOBOXDEF_VALUEST00Row
                Inherits ObroFen.Data.ModelRow


                ''' <summary>
                ''' The table becomes the row's container, which the typed properties below cast
                ''' back to this table class.
                ''' </summary>
                Public Sub New(ByVal table As COMBOBOXDEF_VALUEST00Table)
                    MyBase.New(table)
                End Sub


                Public Property [PKEY] As String
                    Get
                        ' CType throws InvalidCastException if the container is not a
                        ' COMBOBOXDEF_VALUEST00Table.
                        Return [Get](CType(_container, COMBOBOXDEF_VALUEST00Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEF_VALUEST00Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property [BEZEICHNUNG] As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEF_VALUEST00Table).BEZEICHNUNGColumn, value)
                    End Set
                End Property


            End Class


        End Class


        Partial Public Class COMBOBOXDEF_VALUEST00RowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName lets component-model consumers such as data binding and property grids
            ''' show the short column name instead of the prefixed property name.
            ''' </summary>
            <System.ComponentModel.DisplayName("BEZEICHNUNG")> _
            Public Property [COMBOBOXDEF_VALUEST00_BEZEICHNUNG] As String
                Get
                    ' Reads through the view column that wraps the table's BEZEICHNUNG column; the
                    ' cast requires the row view's container to be this view class.
                    Return [Get](CType(Me._container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_BEZEICHNUNGColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("PKEY")> _
            Public Property [COMBOBOXDEF_VALUEST00_PKEY] As String
                Get
                    Return [Get](CType(Me._container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, COMBOBOXDEF_VALUEST00View).COMBOBOXDEF_VALUEST00_PKEYColumn, value)
                End Set
            End Property

        End Class


    End Class
    'Class COMBOBOXDEF_VALUEST00View
End Namespace
