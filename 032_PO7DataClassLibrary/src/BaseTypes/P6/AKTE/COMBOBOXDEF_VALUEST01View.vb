' Defines a typed view over a table whose rows hold an ID string, a Farbe string, a RefPKey string
' and a Double Index, besides GUID identifier, parent identifier and row index columns. The nested
' table creates its column objects in its constructor and registers them in a fixed order.
' CreateView chooses one of the view's five constructors from the runtime type of the parent row.
' The view's CreateColumns finds the table by name and wraps ID, Farbe and Index in prefixed view
' columns, which leaves RefPKey reachable only through table rows. Table rows and row views each
' read and write by casting their container to the matching class.
Imports PatConstants
Imports System.ComponentModel
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Generic
Imports ObroFen.Interfaces
Imports ObroFen.Collections.Generic
Imports ObroFen.UtilityExtensions

Namespace BaseTypes.P6.AKTE

    ''' -------------------------------------------------------------------------------
    ''' <summary>
    ''' Schema: <see cref="COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01Table">tableCOMBOBOXDEF_VALUEST01</see>, Rows: <see cref="COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView">COMBOBOXDEF_VALUEST01Row</see>
    ''' </summary>
    ''' -------------------------------------------------------------------------------
    Public Class COMBOBOXDEF_VALUEST01View
        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' Assigned only in CreateColumns and Nothing until then; there is no view field for the
        ''' table's RefPKey column.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEST01_IDColumn As ModelColumn(Of String, String)
        Protected _COMBOBOXDEF_VALUEST01_FarbeColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Uses Double for both type arguments, matching the Double column it wraps in the table.
        ''' </summary>
        Protected _COMBOBOXDEF_VALUEST01_IndexColumn As ModelColumn(Of Double, Double)

        ''' -------------------------------------------------------------------------------
        ''' <summary>
        ''' Constructor: Creates a new data view and adds it to the given table as global view
        ''' </summary>
        ''' <param name="mt">The data view's related data table</param>
        ''' -------------------------------------------------------------------------------
        Public Sub New(ByVal mt As COMBOBOXDEF_VALUEST01Table)
            ' All five constructors pass the same view name; this parentless form, which takes no
            ' relation, is the one CreateView uses when it gets no parent row.
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", mt)
        End Sub


        ''' -------------------------------------------------------------------------------
        ''' <summary>
        ''' Constructor: Creates a new data view and adds it as child view to the given parent row view
        ''' </summary>
        ''' <param name="parentRow">The parent row view</param>
        ''' <param name="relation">The relation the data view will be related by</param>
        ''' -------------------------------------------------------------------------------
        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFRowView, ByVal relation As ModelRelation)
            ' CreateView chooses this constructor for a COMBOBOXDEF row view parent; the relation
            ' goes to the base class unchanged.
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
        End Sub


        ''' -------------------------------------------------------------------------------
        ''' <summary>
        ''' Constructor: Creates a new data view and adds it as child view to the given parent row view
        ''' </summary>
        ''' <param name="parentRow">The parent row view</param>
        ''' <param name="relation">The relation the data view will be related by</param>
        ''' -------------------------------------------------------------------------------
        Public Sub New(ByVal parentRow As COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow, ByVal relation As ModelRelation)
            ' Counterpart of the previous constructor for a raw COMBOBOXDEF table row.
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
        End Sub


        ''' -------------------------------------------------------------------------------
        ''' <summary>
        ''' Constructor: Creates a new data view and adds it as child view to the given parent row view
        ''' </summary>
        ''' <param name="parentRow">The parent row view</param>
        ''' <param name="relation">The relation the data view will be related by</param>
        ''' -------------------------------------------------------------------------------
        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01RowView, ByVal relation As ModelRelation)
            ' Accepts a row view of this same view as parent, so a view of this table can be
            ' nested under one of its own rows.
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
        End Sub


        ''' -------------------------------------------------------------------------------
        ''' <summary>
        ''' Constructor: Creates a new data view and adds it as child view to the given parent row view
        ''' </summary>
        ''' <param name="parentRow">The parent row view</param>
        ''' <param name="relation">The relation the data view will be related by</param>
        ''' -------------------------------------------------------------------------------
        Public Sub New(ByVal parentRow As COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row, ByVal relation As ModelRelation)
            ' Table-row form of the self-parent constructor above.
            MyBase.New("COMBOBOXDEF_COMBOBOXDEF_VALUEST01", parentRow, relation)
        End Sub

        ''' -------------------------------------------------------------------------------
        ''' <summary>
        ''' Creates the view's data columns
        ''' </summary>
        ''' <remarks>Called implicitly by the base table's CreateView function</remarks>
        ''' -------------------------------------------------------------------------------
        Protected Overrides Sub CreateColumns()
            ' The lookup key is the name the nested table gives its base constructor; CType throws
            ' InvalidCastException if the stored table is of another class.
            Dim table As COMBOBOXDEF_VALUEST01Table = CType(_tables("COMBOBOXDEF_VALUEST01"), COMBOBOXDEF_VALUEST01Table)

            ' ID, Farbe and Index each get a view column named with the table prefix; RefPKey gets
            ' none, so row views have no property for it.
            _COMBOBOXDEF_VALUEST01_IDColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_ID", table.IDColumn)
            Columns.Add(_COMBOBOXDEF_VALUEST01_IDColumn)

            _COMBOBOXDEF_VALUEST01_FarbeColumn = New ModelColumn(Of String, String)("COMBOBOXDEF_VALUEST01_Farbe", table.FarbeColumn)
            Columns.Add(_COMBOBOXDEF_VALUEST01_FarbeColumn)

            ' Wraps the table's Double IndexColumn with a Double view column.
            _COMBOBOXDEF_VALUEST01_IndexColumn = New ModelColumn(Of Double, Double)("COMBOBOXDEF_VALUEST01_Index", table.IndexColumn)
            Columns.Add(_COMBOBOXDEF_VALUEST01_IndexColumn)
        End Sub

        ''' <summary>
        ''' The row view properties call these accessors, so they return Nothing before
        ''' CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property [COMBOBOXDEF_VALUEST01_IDColumn] As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST01_IDColumn
            End Get
        End Property
        Public ReadOnly Property [COMBOBOXDEF_VALUEST01_FarbeColumn] As ModelColumn(Of String, String)
            Get
                Return _COMBOBOXDEF_VALUEST01_FarbeColumn
            End Get
        End Property
        Public ReadOnly Property [COMBOBOXDEF_VALUEST01_IndexColumn] As ModelColumn(Of Double, Double)
            Get
                Return _COMBOBOXDEF_VALUEST01_IndexColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps each inner table row in a row view of this class; the cast throws for a row of any
        ''' other table class.
        ''' </summary>
        Protected Overrides Function [NewRow](ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New COMBOBOXDEF_VALUEST01RowView(Me, CType(innerRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row))
        End Function

        Public Overrides ReadOnly Property [RowType] As Type
            Get
                Return GetType(COMBOBOXDEF_VALUEST01RowView)
            End Get
        End Property

        ''' <summary>
        ''' Table definition: its four readonly data column fields are set only in the constructors,
        ''' and each constructor creates them before AddColumns registers them and InitClass runs.
        ''' </summary>
        Public Class COMBOBOXDEF_VALUEST01Table
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly [IDColumn] As ModelColumn(Of String)
            Public ReadOnly [FarbeColumn] As ModelColumn(Of String)
            Public ReadOnly [RefPKeyColumn] As ModelColumn(Of String)
            Public ReadOnly [IndexColumn] As ModelColumn(Of Double)

            ''' -------------------------------------------------------------------------------
            ''' <summary>
            ''' Creates a new table definition 
            ''' </summary>
            ''' -------------------------------------------------------------------------------
            Protected Sub New()
                ' Protected, so only Clone creates a table this way; no parent table reaches the
                ' base.
                MyBase.New("COMBOBOXDEF_VALUEST01")

                IDColumn = New ModelColumn(Of String)("ID")
                FarbeColumn = New ModelColumn(Of String)("Farbe")
                RefPKeyColumn = New ModelColumn(Of String)("RefPKey")
                ' Index is the only data column built with a second argument, 0; the other three
                ' take just a name.
                IndexColumn = New ModelColumn(Of Double)("Index", 0)

                ' columns hinzufügen
                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Public form bound to a COMBOBOXDEF parent table; it builds the same four data
            ''' columns as the protected constructor.
            ''' </summary>
            Public Sub New(ByVal parentTable As COMBOBOXDEFView.COMBOBOXDEFTable)
                MyBase.New("COMBOBOXDEF_VALUEST01", parentTable)


                IDColumn = New ModelColumn(Of String)("ID")
                FarbeColumn = New ModelColumn(Of String)("Farbe")
                RefPKeyColumn = New ModelColumn(Of String)("RefPKey")
                IndexColumn = New ModelColumn(Of Double)("Index", 0)

                AddColumns()
                InitClass()

            End Sub

            Public Overrides Function [Clone]() As ObroFen.Data.ModelTable
                ' The clone comes from the parameterless constructor, so it has its own new column
                ' objects and no parent table from construction; InitClone receives it and returns
                ' the result.
                Return InitClone(New COMBOBOXDEF_VALUEST01Table())
            End Function

            Protected Sub [AddColumns]()

                ' Registration order is the row identifier GUID as primary key, the parent row
                ' identifier GUID, ID, Farbe, RefPKey, Index, then the integer row index column
                ' given 0 as its second argument.
                Me.Columns.Add(New GuidColumn(ObroFen.Data.ModelColumn.RowIdentifierColumnName) With {.IsPKey = True})
                ' The GUID flag is set through a Column lookup by table and column name, so it
                ' depends on the column just added being found under TableName.
                Column(TableName, ObroFen.Data.ModelColumn.RowIdentifierColumnName).ExtendedProperties("IsGuidColumn") = True
                Me.Columns.Add(New GuidColumn(ObroFen.Data.ModelColumn.ParentRowIdentifierColumnName))
                Column(TableName, ObroFen.Data.ModelColumn.ParentRowIdentifierColumnName).ExtendedProperties("IsGuidColumn") = True
                Me.Columns.Add([IDColumn])
                ' ID is tagged KEY and Farbe COLOR through ColFunction; RefPKey and Index get no
                ' ColFunction entry.
                [IDColumn].ExtendedProperties("ColFunction") = "KEY"
                Me.Columns.Add([FarbeColumn])
                [FarbeColumn].ExtendedProperties("ColFunction") = "COLOR"
                Me.Columns.Add([RefPKeyColumn])
                Me.Columns.Add([IndexColumn])
                Me.Columns.Add(New ModelColumn(Of Integer)(ObroFen.Data.ModelColumn.RowIndexColumnName, 0))

            End Sub

            ''' <summary>
            ''' Type checks run in order and the first match wins; for example, a
            ''' COMBOBOXDEFTable.COMBOBOXDEFRow parent fails the Nothing test and the row view test,
            ''' then reaches the table-row constructor along with parentRelation.
            ''' </summary>
            Public Overrides Function [CreateView](ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' Depending on the given parent row select the appropriate view constructor


                If parentRow Is Nothing Then
                    ' With no parent row the view is built on the table alone, and parentRelation
                    ' is not used.
                    Return New COMBOBOXDEF_VALUEST01View(Me)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFRowView Then
                    Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFRowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow Then
                    Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEFView.COMBOBOXDEFTable.COMBOBOXDEFRow), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView Then
                    Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEF_VALUEST01View.COMBOBOXDEF_VALUEST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row Then
                    Return New COMBOBOXDEF_VALUEST01View(CType(parentRow, COMBOBOXDEF_VALUEST01Table.COMBOBOXDEF_VALUEST01Row), parentRelation)
                End If

                ' Only non-null parents of none of the four handled types get here.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function



            ''' <summary>
            ''' NewRow runs this on each new row; it writes the row's RowIdentifier into the primary
            ''' key column, so a row with identifier g starts with key g, and it sets no other
            ''' column here.
            ''' </summary>
            Protected Overrides Function [InitRow](ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' set defaults

                result(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function [NewRow]() As ModelRowBase
                ' Builds a typed row on this table, then initialises it through InitRow.
                Return InitRow(New COMBOBOXDEF_VALUEST01Row(Me))
            End Function

            Public Overrides ReadOnly Property [RowType] As System.Type
                Get
                    Return GetType(COMBOBOXDEF_VALUEST01Row)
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
            Public Class COMBOBOXDEF_VALUEST01Row
                Inherits ObroFen.Data.ModelRow


                ''' <summary>
                ''' The table becomes the row's container, which each typed property below casts
                ''' back to this table class.
                ''' </summary>
                Public Sub New(ByVal table As COMBOBOXDEF_VALUEST01Table)
                    MyBase.New(table)
                End Sub


                Public Property [ID] As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEF_VALUEST01Table).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEF_VALUEST01Table).IDColumn, value)
                    End Set
                End Property
                Public Property [Farbe] As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEF_VALUEST01Table).FarbeColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEF_VALUEST01Table).FarbeColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' RefPKey can be read and written only here on the table row; the row view has no
                ''' matching property.
                ''' </summary>
                Public Property [RefPKey] As String
                    Get
                        Return [Get](CType(_container, COMBOBOXDEF_VALUEST01Table).RefPKeyColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(_container, COMBOBOXDEF_VALUEST01Table).RefPKeyColumn, value)
                    End Set
                End Property
                Public Property [Index] As Double
                    Get
                        ' Index reads and writes as Double; CType throws InvalidCastException if
                        ' the container is not a COMBOBOXDEF_VALUEST01Table.
                        Return [Get](CType(_container, COMBOBOXDEF_VALUEST01Table).IndexColumn)
                    End Get
                    Set(ByVal value As Double)
                        [Set](CType(_container, COMBOBOXDEF_VALUEST01Table).IndexColumn, value)
                    End Set
                End Property


            End Class


        End Class


        Partial Public Class COMBOBOXDEF_VALUEST01RowView
            Inherits ModelRowView

            ''' <summary>
            ''' DisplayName lets component-model consumers such as data binding and property grids
            ''' show the short column name rather than the prefixed property name.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID")> _
            Public Property [COMBOBOXDEF_VALUEST01_ID] As String
                Get
                    ' Each row view property reads through the view column from its container,
                    ' which must be a COMBOBOXDEF_VALUEST01View for the cast to succeed.
                    Return [Get](CType(Me._container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IDColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("Farbe")> _
            Public Property [COMBOBOXDEF_VALUEST01_Farbe] As String
                Get
                    Return [Get](CType(Me._container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn)
                End Get
                Set(value As String)
                    [Set](CType(Me._container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_FarbeColumn, value)
                End Set
            End Property
            <System.ComponentModel.DisplayName("Index")> _
            Public Property [COMBOBOXDEF_VALUEST01_Index] As Double
                Get
                    ' Index is surfaced as Double, through the view's Double column over the
                    ' table's Index column.
                    Return [Get](CType(Me._container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IndexColumn)
                End Get
                Set(value As Double)
                    [Set](CType(Me._container, COMBOBOXDEF_VALUEST01View).COMBOBOXDEF_VALUEST01_IndexColumn, value)
                End Set
            End Property

        End Class


    End Class
    'Class COMBOBOXDEF_VALUEST01View
End Namespace
