' Defines a view named "AKTE_AKTEST22" over the table "AKTEST22", plus the nested table, row and
' row-view types it works with. The table builds nine typed columns (a key, two reference keys, an
' integer index and five string KLASSPT columns) in its constructor. Its CreateView picks a view
' constructor from the runtime type of the parent row. The view's CreateColumns finds that same
' table by name in _tables and wraps only the five KLASSPT columns. NewRow then wraps each table
' row in an AKTEST22RowView, whose properties read and write through those wrapped columns. The
' view's column fields stay Nothing until CreateColumns has run, so the row-view properties depend
' on it having been called first.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Collections.Generic
Imports ObroFen.Interfaces

Namespace BaseTypes.P6.AKTE

    Partial Public Class AKTEST22View
        Inherits Specialized.ModelView

        ''' <summary>
        ''' The ModelColumn for the physical table column AKTEST22.KLASSPT1
        ''' </summary>
        Protected _AKTEST22_KLASSPT1Column As ModelColumn(Of String, String)


        ''' <summary>
        ''' The ModelColumn for the physical table column AKTEST22.KLASSPT2
        ''' </summary>
        Protected _AKTEST22_KLASSPT2Column As ModelColumn(Of String, String)


        ''' <summary>
        ''' The ModelColumn for the physical table column AKTEST22.KLASSPT3
        ''' </summary>
        Protected _AKTEST22_KLASSPT3Column As ModelColumn(Of String, String)


        ''' <summary>
        ''' The ModelColumn for the physical table column AKTEST22.KLASSPT4
        ''' </summary>
        Protected _AKTEST22_KLASSPT4Column As ModelColumn(Of String, String)


        ''' <summary>
        ''' The ModelColumn for the physical table column AKTEST22.KLASSPT5
        ''' </summary>
        Protected _AKTEST22_KLASSPT5Column As ModelColumn(Of String, String)


        ''' <summary>
        ''' The default Constructor for View AKTEST22View
        ''' </summary>
        Public Sub New(ByVal mt As AKTEST22Table)
            ' Every constructor passes the same view name; this one binds the view directly to a
            ' table, upcast to Specialized.ModelTable for the base constructor.
            MyBase.New("AKTE_AKTEST22", CType(mt, Specialized.ModelTable))

        End Sub

        ''' <summary>
        ''' The Constructor for View AKTEST22View (View linked by a relation loading de NM relation)
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEView.AKTERowView,
            ByVal relation As ModelRelation)

            ' The four relation constructors differ only in the static type of parent row they
            ' accept. Each upcasts it to ModelRowBase and hands it to the base together with the
            ' relation, which lets AKTEST22Table.CreateView choose one by TypeOf.
            MyBase.New("AKTE_AKTEST22", CType(parentRow, ModelRowBase), relation)

        End Sub

        ''' <summary>
        ''' The Constructor for View AKTEST22View (View linked by a relation loading de NM relation)
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEView.AKTETable.AKTERow,
            ByVal relation As ModelRelation)

            MyBase.New("AKTE_AKTEST22", CType(parentRow, ModelRowBase), relation)

        End Sub

        ''' <summary>
        ''' The Constructor for View AKTEST22View (View linked by a relation loading de NM relation)
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEST22View.AKTEST22RowView,
            ByVal relation As ModelRelation)

            MyBase.New("AKTE_AKTEST22", CType(parentRow, ModelRowBase), relation)

        End Sub

        ''' <summary>
        ''' The Constructor for View AKTEST22View (View linked by a relation loading de NM relation)
        ''' </summary>
        Public Sub New(ByVal parentRow As AKTEST22View.AKTEST22Table.AKTEST22Row,
            ByVal relation As ModelRelation)

            MyBase.New("AKTE_AKTEST22", CType(parentRow, ModelRowBase), relation)

        End Sub

        ''' <summary>
        ''' The overridable function creates the columns of the view
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The "AKTEST22" key must match the name the table passes to its base constructor. If
            ' the stored entry is not an AKTEST22Table, the CType throws InvalidCastException.
            Dim t As AKTEST22Table = CType(CType(_tables, PeerToPeerDictionary(Of String, ModelTable)).Value("AKTEST22"), AKTEST22Table)

            ' Each view column gets the table name as a prefix to its own name and takes the
            ' table's matching column as its source; the other two arguments are passed as
            ' Nothing.
            _AKTEST22_KLASSPT1Column = New ModelColumn(Of String, String)("AKTEST22_KLASSPT1",
                                t.KLASSPT1Column, Nothing, Nothing)

            ' Only the five KLASSPT columns are added to the view. PKEY, REFPKEY, REFPKEYMAIN and
            ' IDX are reachable only through AKTEST22Row, not through this view's Columns.
            Columns.Add(_AKTEST22_KLASSPT1Column)

            _AKTEST22_KLASSPT2Column = New ModelColumn(Of String, String)("AKTEST22_KLASSPT2",
                                t.KLASSPT2Column, Nothing, Nothing)

            Columns.Add(_AKTEST22_KLASSPT2Column)

            _AKTEST22_KLASSPT3Column = New ModelColumn(Of String, String)("AKTEST22_KLASSPT3",
                                t.KLASSPT3Column, Nothing, Nothing)

            Columns.Add(_AKTEST22_KLASSPT3Column)

            _AKTEST22_KLASSPT4Column = New ModelColumn(Of String, String)("AKTEST22_KLASSPT4",
                                t.KLASSPT4Column, Nothing, Nothing)

            Columns.Add(_AKTEST22_KLASSPT4Column)

            _AKTEST22_KLASSPT5Column = New ModelColumn(Of String, String)("AKTEST22_KLASSPT5",
                                t.KLASSPT5Column, Nothing, Nothing)

            Columns.Add(_AKTEST22_KLASSPT5Column)

        End Sub

        ''' <summary>
        ''' Returns the ModelColumn AKTEST22.KLASSPT1
        ''' </summary>
        Public ReadOnly Property AKTEST22_KLASSPT1Column() As ModelColumn(Of String, String)
            Get
                ' Returns Nothing until CreateColumns has assigned the field; the same holds for
                ' the other four column properties.
                Return _AKTEST22_KLASSPT1Column

            End Get
        End Property

        ''' <summary>
        ''' Returns the ModelColumn AKTEST22.KLASSPT2
        ''' </summary>
        Public ReadOnly Property AKTEST22_KLASSPT2Column() As ModelColumn(Of String, String)
            Get
                Return _AKTEST22_KLASSPT2Column

            End Get
        End Property

        ''' <summary>
        ''' Returns the ModelColumn AKTEST22.KLASSPT3
        ''' </summary>
        Public ReadOnly Property AKTEST22_KLASSPT3Column() As ModelColumn(Of String, String)
            Get
                Return _AKTEST22_KLASSPT3Column

            End Get
        End Property

        ''' <summary>
        ''' Returns the ModelColumn AKTEST22.KLASSPT4
        ''' </summary>
        Public ReadOnly Property AKTEST22_KLASSPT4Column() As ModelColumn(Of String, String)
            Get
                Return _AKTEST22_KLASSPT4Column

            End Get
        End Property

        ''' <summary>
        ''' Returns the ModelColumn AKTEST22.KLASSPT5
        ''' </summary>
        Public ReadOnly Property AKTEST22_KLASSPT5Column() As ModelColumn(Of String, String)
            Get
                Return _AKTEST22_KLASSPT5Column

            End Get
        End Property

        ''' <summary>
        ''' Create a new Row with param innerRow
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

            ' The inner row must be an AKTEST22Row, or the CType throws. Passing Me as the
            ' container is what lets AKTEST22RowView cast _container back to AKTEST22View in its
            ' properties.
            Return New AKTEST22RowView(Me, CType(innerRow, AKTEST22Table.AKTEST22Row))

        End Function

        ''' <summary>
        ''' The RowType for this view
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                ' Matches the type NewRow actually creates, so code that checks RowType sees the
                ' same class the view produces.
                Return GetType(AKTEST22RowView)

            End Get
        End Property

        ''' <summary>
        ''' Table model for "AKTEST22". Its columns are created once per instance in either
        ''' constructor and are then fixed, because the fields are ReadOnly.
        ''' </summary>
        Public Class AKTEST22Table
            Inherits Specialized.ModelTable

            ''' <summary>
            ''' Both constructors must assign every ReadOnly field, because VB allows that only
            ''' inside a constructor of this class; AddColumns reads them afterwards.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly KLASSPT1Column As ModelColumn(Of String)
            Public ReadOnly KLASSPT2Column As ModelColumn(Of String)
            Public ReadOnly KLASSPT3Column As ModelColumn(Of String)
            Public ReadOnly KLASSPT4Column As ModelColumn(Of String)
            Public ReadOnly KLASSPT5Column As ModelColumn(Of String)

            ''' <summary>
            ''' The default constructor
            ''' </summary>
            Protected Sub New()
                ' The parameterless constructor is Protected. Outside code reaches it only through
                ' Clone, and the result has no parent table.
                MyBase.New("AKTEST22")

                ' PKEY is the only column flagged IsPKey. The string columns default to Nothing
                ' and IDX defaults to 0.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                KLASSPT1Column = New ModelColumn(Of String)("KLASSPT1", Nothing)
                KLASSPT2Column = New ModelColumn(Of String)("KLASSPT2", Nothing)
                KLASSPT3Column = New ModelColumn(Of String)("KLASSPT3", Nothing)
                KLASSPT4Column = New ModelColumn(Of String)("KLASSPT4", Nothing)
                KLASSPT5Column = New ModelColumn(Of String)("KLASSPT5", Nothing)
                ' AddColumns has to run after all nine assignments above, since it adds the fields
                ' themselves; called earlier it would add Nothing entries.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The constructor with the parent table
            ''' </summary>
            Public Sub New(ByVal parentTable As AKTEView.AKTETable)
                ' Same column setup as the protected constructor, but the table is attached to the
                ' AKTEView.AKTETable passed in as its parent.
                MyBase.New("AKTEST22", CType(parentTable, Specialized.ModelTable))

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                KLASSPT1Column = New ModelColumn(Of String)("KLASSPT1", Nothing)
                KLASSPT2Column = New ModelColumn(Of String)("KLASSPT2", Nothing)
                KLASSPT3Column = New ModelColumn(Of String)("KLASSPT3", Nothing)
                KLASSPT4Column = New ModelColumn(Of String)("KLASSPT4", Nothing)
                KLASSPT5Column = New ModelColumn(Of String)("KLASSPT5", Nothing)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates a copy of the table
            ''' </summary>
            Public Overrides Function Clone() As ModelTable
                ' The copy is built with the parameterless constructor, so it starts with its own
                ' fresh column objects and no parent. It is then handed to InitClone, whose result
                ' is returned.
                Return InitClone(New AKTEST22Table())

            End Function

            ''' <summary>
            ''' Adds the columns to the table
            ''' </summary>
            Protected Sub AddColumns()
                ' Fixes the order of the table's Columns: the four key and index columns come
                ' first, then KLASSPT1 to KLASSPT5, nine in all.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(KLASSPT1Column)
                Columns.Add(KLASSPT2Column)
                Columns.Add(KLASSPT3Column)
                Columns.Add(KLASSPT4Column)
                Columns.Add(KLASSPT5Column)

            End Sub

            ''' <summary>
            ''' Creates the view matching the parent row
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                Dim resultView As ModelView

                ' With no parent row, the view is bound straight to this table. Otherwise the
                ' TypeOf checks run in order and the first match picks the matching relation
                ' constructor.
                If parentRow Is Nothing Then
                    resultView = New AKTEST22View(Me)
                ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                    ' The parent relation is forwarded unchanged. The parent row keeps its
                    ' identity and is only cast to the type the chosen constructor expects.
                    resultView = New AKTEST22View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                    resultView = New AKTEST22View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST22View.AKTEST22RowView Then
                    ' An AKTEST22 row can itself act as the parent, so a view can be linked by a
                    ' relation that starts and ends on this table.
                    resultView = New AKTEST22View(CType(parentRow, AKTEST22View.AKTEST22RowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST22View.AKTEST22Table.AKTEST22Row Then
                    resultView = New AKTEST22View(CType(parentRow, AKTEST22View.AKTEST22Table.AKTEST22Row), parentRelation)
                Else
                    ' Any other parent row type, such as a row of an unrelated table, is left to
                    ' the base implementation, and its result is returned as is.
                    resultView = MyBase.CreateView(parentRelation, parentRow)
                End If

                Return resultView

            End Function

            ''' <summary>
            ''' Initializes a new row with its row identifier
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow
                ' Writes the row's own RowIdentifier into the base class's primary key column. For
                ' example, a fresh row whose RowIdentifier is "X" has "X" as its key value before
                ' NewRow returns it.
                result.Item(MyBase.PrimaryKeyColumn) = CType(result, ModelRowBase).RowIdentifier
                ' Returns the same instance it was given, so callers can chain construction and
                ' initialization in one expression, as NewRow does.
                Return result

            End Function

            ''' <summary>
            ''' Creates a new row
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                ' Every row made through this method passes through InitRow, so it never leaves
                ' here without its key set. A row constructed directly with New AKTEST22Row skips
                ' that step.
                Return InitRow(New AKTEST22Row(Me))

            End Function

            ''' <summary>
            ''' The RowType for this table
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Kept in step with the concrete row class that NewRow constructs.
                    Return GetType(AKTEST22Row)

                End Get
            End Property

            ''' <summary>
            ''' The kind of this table
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Reports this table as a Detail table, in contrast to whatever kind the
                    ' parent AKTETable reports.
                    Return PatConstants.enumTableKind.Detail

                End Get
            End Property

            ''' <summary>
            ''' Typed row of AKTEST22Table. Each property casts _container to AKTEST22Table to find
            ''' its column, so the row must belong to such a table, or the property throws
            ''' InvalidCastException.
            ''' </summary>
            Public Class AKTEST22Row
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' The default constructor
                ''' </summary>
                Public Sub New(ByVal table As AKTEST22Table)
                    MyBase.New(table)

                End Sub

                ''' <summary>
                ''' The property PKEY
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        ' The column is looked up on the owning table at each access instead of
                        ' being cached in the row, so a row always uses its own table's column
                        ' objects.
                        Return Me.Get(CType(_container, AKTEST22Table).PKEYColumn)

                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, AKTEST22Table).PKEYColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' The property REFPKEY
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(CType(_container, AKTEST22Table).REFPKEYColumn)

                    End Get
                    Set(value As String)
                        ' REFPKEY is stored as a plain string. Nothing here checks that it matches
                        ' a key in another row or table.
                        Me.Set(CType(_container, AKTEST22Table).REFPKEYColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' The property REFPKEYMAIN
                ''' </summary>
                Public Property REFPKEYMAIN() As String
                    Get
                        Return Me.Get(CType(_container, AKTEST22Table).REFPKEYMAINColumn)

                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, AKTEST22Table).REFPKEYMAINColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' The property IDX
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        ' IDX is the only non-string column. A row whose IDX has not been assigned
                        ' yields the column's default of 0.
                        Return Me.Get(CType(_container, AKTEST22Table).IDXColumn)

                    End Get
                    Set(value As Integer)
                        Me.Set(CType(_container, AKTEST22Table).IDXColumn, value)

                    End Set
                End Property

                ''' <summary>
                ''' The property KLASSPT1
                ''' </summary>
                Public Property KLASSPT1() As String
                    Get
                        ' KLASSPT1 is the source column that the view's AKTEST22_KLASSPT1Column
                        ' wraps, so writes through either path target the same column.
                        Return Me.Get(CType(_container, AKTEST22Table).KLASSPT1Column)

                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, AKTEST22Table).KLASSPT1Column, value)

                    End Set
                End Property

                ''' <summary>
                ''' The property KLASSPT2
                ''' </summary>
                Public Property KLASSPT2() As String
                    Get
                        Return Me.Get(CType(_container, AKTEST22Table).KLASSPT2Column)

                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, AKTEST22Table).KLASSPT2Column, value)

                    End Set
                End Property

                ''' <summary>
                ''' The property KLASSPT3
                ''' </summary>
                Public Property KLASSPT3() As String
                    Get
                        Return Me.Get(CType(_container, AKTEST22Table).KLASSPT3Column)

                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, AKTEST22Table).KLASSPT3Column, value)

                    End Set
                End Property

                ''' <summary>
                ''' The property KLASSPT4
                ''' </summary>
                Public Property KLASSPT4() As String
                    Get
                        Return Me.Get(CType(_container, AKTEST22Table).KLASSPT4Column)

                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, AKTEST22Table).KLASSPT4Column, value)

                    End Set
                End Property

                ''' <summary>
                ''' The property KLASSPT5
                ''' </summary>
                Public Property KLASSPT5() As String
                    Get
                        ' Last of the five KLASSPT accessors, which differ only in the column they
                        ' read and write.
                        Return Me.Get(CType(_container, AKTEST22Table).KLASSPT5Column)

                    End Get
                    Set(value As String)
                        Me.Set(CType(_container, AKTEST22Table).KLASSPT5Column, value)

                    End Set
                End Property

            End Class


        End Class

        Partial Public Class AKTEST22RowView
            Inherits ModelRowView

            ''' <summary>
            ''' The property AKTEST22_KLASSPT1
            ''' </summary>
            <System.ComponentModel.DisplayName("KLASSPT1")>
            Public Property AKTEST22_KLASSPT1() As String
                Get
                    ' Reads through the view's wrapped column rather than the table column
                    ' directly. DisplayName gives System.ComponentModel consumers, such as
                    ' data-binding grids, the label "KLASSPT1" instead of the prefixed property
                    ' name.
                    Return Me.Get(CType(_container, AKTEST22View).AKTEST22_KLASSPT1Column)

                End Get
                Set(value As String)
                    ' The CType needs _container to be the AKTEST22View that created this row view
                    ' in NewRow; if CreateColumns has not run, the column argument is Nothing.
                    Me.Set(CType(_container, AKTEST22View).AKTEST22_KLASSPT1Column, value)

                End Set
            End Property

            ''' <summary>
            ''' The property AKTEST22_KLASSPT2
            ''' </summary>
            <System.ComponentModel.DisplayName("KLASSPT2")>
            Public Property AKTEST22_KLASSPT2() As String
                Get
                    Return Me.Get(CType(_container, AKTEST22View).AKTEST22_KLASSPT2Column)

                End Get
                Set(value As String)
                    Me.Set(CType(_container, AKTEST22View).AKTEST22_KLASSPT2Column, value)

                End Set
            End Property

            ''' <summary>
            ''' The property AKTEST22_KLASSPT3
            ''' </summary>
            <System.ComponentModel.DisplayName("KLASSPT3")>
            Public Property AKTEST22_KLASSPT3() As String
                Get
                    Return Me.Get(CType(_container, AKTEST22View).AKTEST22_KLASSPT3Column)

                End Get
                Set(value As String)
                    Me.Set(CType(_container, AKTEST22View).AKTEST22_KLASSPT3Column, value)

                End Set
            End Property

            ''' <summary>
            ''' The property AKTEST22_KLASSPT4
            ''' </summary>
            <System.ComponentModel.DisplayName("KLASSPT4")>
            Public Property AKTEST22_KLASSPT4() As String
                Get
                    Return Me.Get(CType(_container, AKTEST22View).AKTEST22_KLASSPT4Column)

                End Get
                Set(value As String)
                    Me.Set(CType(_container, AKTEST22View).AKTEST22_KLASSPT4Column, value)

                End Set
            End Property

            ''' <summary>
            ''' The property AKTEST22_KLASSPT5
            ''' </summary>
            <System.ComponentModel.DisplayName("KLASSPT5")>
            Public Property AKTEST22_KLASSPT5() As String
                Get
                    ' The last KLASSPT property follows the same pattern: the view column it uses
                    ' wraps the table's KLASSPT5Column, and its display label is "KLASSPT5".
                    Return Me.Get(CType(_container, AKTEST22View).AKTEST22_KLASSPT5Column)

                End Get
                Set(value As String)
                    ' Writes go through the view column to the same value that
                    ' AKTEST22Row.KLASSPT5 exposes on the underlying table row.
                    Me.Set(CType(_container, AKTEST22View).AKTEST22_KLASSPT5Column, value)

                End Set
            End Property

        End Class

    End Class

End Namespace
