' Gives typed, named access to a table with thirteen columns and to a view that exposes ten of
' them under prefixed names. The nested table class creates its columns in each constructor,
' registers them through AddColumns and then runs InitClass. Its NewRow seeds each new row's key
' from the row identifier. CreateView picks a view constructor from the runtime type of the parent
' row, and the view's CreateColumns wraps each source table column in a view column. Row view
' properties read and write through those view columns, while table row properties go straight to
' the table's own columns.
Imports System.ComponentModel
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PW.AKTE

    Partial Public Class C01TEXTEIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Each view column field is assigned only in CreateColumns and stays Nothing until then;
        ''' the row view properties below dereference these fields directly, so they depend on
        ''' CreateColumns having run. Only ten of the table's thirteen columns get a view column:
        ''' PKEY, REFPKEY and IDX are not exposed through the view.
        ''' </summary>
        Protected _C01TEXTEIDBER_IDColumn As ModelColumn(Of String, String)
        Protected _C01TEXTEIDBER_IDFICColumn As ModelColumn(Of String, String)
        Protected _C01TEXTEIDBER_IDQMODEColumn As ModelColumn(Of String, String)
        Protected _C01TEXTEIDBER_IDINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _C01TEXTEIDBER_IDDBColumn As ModelColumn(Of String, String)
        Protected _C01TEXTEIDBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _C01TEXTEIDBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _C01TEXTEIDBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _C01TEXTEIDBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _C01TEXTEIDBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a view directly over a table with no parent row; CreateView uses this overload
        ''' when it gets no parent row. Every constructor passes the same view name to the base.
        ''' </summary>
        Public Sub New(ByVal mt As C01TEXTEIDBERTable)
            MyBase.New("P5AKTE_C01TEXTEIDBER", mt)
        End Sub

        ''' <summary>
        ''' Creates a ModelView from ParentRow and ParentRelation.
        ''' </summary>
        ''' <param name="parentRow"></param>
        ''' <param name="relation"></param>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTERowView, ByVal relation As ModelRelation)
            ' Used when the parent is a row view of the P5AKTE view; the relation is passed
            ' through unchanged to the base constructor.
            MyBase.New("P5AKTE_C01TEXTEIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates a ModelView from ParentRow and ParentRelation.
        ''' </summary>
        ''' <param name="parentRow"></param>
        ''' <param name="relation"></param>
        Public Sub New(ByVal parentRow As P5AKTEView.P5AKTETable.P5AKTERow, ByVal relation As ModelRelation)
            ' Overload for a raw P5AKTE table row rather than its row view; CreateView chooses
            ' between this one and the previous one by the parent's runtime type.
            MyBase.New("P5AKTE_C01TEXTEIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates a ModelView from ParentRow and ParentRelation.
        ''' </summary>
        ''' <param name="parentRow"></param>
        ''' <param name="relation"></param>
        Public Sub New(ByVal parentRow As C01TEXTEIDBERRowView, ByVal relation As ModelRelation)
            ' Accepts a row view of this same type as parent, so a C01TEXTEIDBER row view can head
            ' another view of this kind through the given relation.
            MyBase.New("P5AKTE_C01TEXTEIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates a ModelView from ParentRow and ParentRelation.
        ''' </summary>
        ''' <param name="parentRow"></param>
        ''' <param name="relation"></param>
        Public Sub New(ByVal parentRow As C01TEXTEIDBERTable.C01TEXTEIDBERRow, ByVal relation As ModelRelation)
            ' Raw-row counterpart of the previous overload, matching the last TypeOf branch in
            ' CreateView.
            MyBase.New("P5AKTE_C01TEXTEIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' CreateColumns will be called during initialization of table.
        ''' </summary>
        ''' <remarks></remarks>
        Protected Overrides Sub CreateColumns()
            ' The source table is looked up under the same string the table passes to its own base
            ' constructor. DirectCast throws InvalidCastException if that entry is not a
            ' C01TEXTEIDBERTable, and none of the columns below can be built without it.
            Dim sourceTable As C01TEXTEIDBERTable = DirectCast(_tables.Value("C01TEXTEIDBER"), C01TEXTEIDBERTable)

            ' Each view column pairs a prefixed name with the matching source column, for example
            ' C01TEXTEIDBER_ID with ID. The prefixed name is the one the view knows the column by,
            ' and the second argument ties it to the source column.
            _C01TEXTEIDBER_IDColumn = New ModelColumn(Of String, String)( _
                "C01TEXTEIDBER_ID", _
                sourceTable.IDColumn)
            ' Each column is added right after it is built, so the order of these blocks is the
            ' order in which columns are added to the view.
            Columns.Add(_C01TEXTEIDBER_IDColumn)

            _C01TEXTEIDBER_IDFICColumn = New ModelColumn(Of String, String)( _
                "C01TEXTEIDBER_IDFIC", _
                sourceTable.IDFICColumn)
            Columns.Add(_C01TEXTEIDBER_IDFICColumn)

            _C01TEXTEIDBER_IDQMODEColumn = New ModelColumn(Of String, String)( _
                "C01TEXTEIDBER_IDQMODE", _
                sourceTable.IDQMODEColumn)
            Columns.Add(_C01TEXTEIDBER_IDQMODEColumn)

            _C01TEXTEIDBER_IDINFOCONDPARAMColumn = New ModelColumn(Of String, String)( _
                "C01TEXTEIDBER_IDINFOCONDPARAM", _
                sourceTable.IDINFOCONDPARAMColumn)
            Columns.Add(_C01TEXTEIDBER_IDINFOCONDPARAMColumn)

            _C01TEXTEIDBER_IDDBColumn = New ModelColumn(Of String, String)( _
                "C01TEXTEIDBER_IDDB", _
                sourceTable.IDDBColumn)
            Columns.Add(_C01TEXTEIDBER_IDDBColumn)

            ' VALUE follows the same pattern as ID. The five ID columns come first, then the five
            ' VALUE columns, and each group runs in the order plain, FIC, QMODE, INFOCONDPARAM,
            ' DB.
            _C01TEXTEIDBER_VALUEColumn = New ModelColumn(Of String, String)( _
                "C01TEXTEIDBER_VALUE", _
                sourceTable.VALUEColumn)
            Columns.Add(_C01TEXTEIDBER_VALUEColumn)

            _C01TEXTEIDBER_VALUEFICColumn = New ModelColumn(Of String, String)( _
                "C01TEXTEIDBER_VALUEFIC", _
                sourceTable.VALUEFICColumn)
            Columns.Add(_C01TEXTEIDBER_VALUEFICColumn)

            _C01TEXTEIDBER_VALUEQMODEColumn = New ModelColumn(Of String, String)( _
                "C01TEXTEIDBER_VALUEQMODE", _
                sourceTable.VALUEQMODEColumn)
            Columns.Add(_C01TEXTEIDBER_VALUEQMODEColumn)

            _C01TEXTEIDBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)( _
                "C01TEXTEIDBER_VALUEINFOCONDPARAM", _
                sourceTable.VALUEINFOCONDPARAMColumn)
            Columns.Add(_C01TEXTEIDBER_VALUEINFOCONDPARAMColumn)

            ' Last of the ten. Any new source column meant to appear in the view needs its own
            ' field, a block here and a property below, and the row view needs a matching
            ' accessor.
            _C01TEXTEIDBER_VALUEDBColumn = New ModelColumn(Of String, String)( _
                "C01TEXTEIDBER_VALUEDB", _
                sourceTable.VALUEDBColumn)
            Columns.Add(_C01TEXTEIDBER_VALUEDBColumn)

        End Sub


        ''' <summary>
        ''' These properties only hand out the fields set in CreateColumns; they return Nothing if
        ''' read before that method has run.
        ''' </summary>
        Public ReadOnly Property C01TEXTEIDBER_IDColumn() As ModelColumn(Of String, String)
            Get
                Return _C01TEXTEIDBER_IDColumn
            End Get
        End Property

        Public ReadOnly Property C01TEXTEIDBER_IDFICColumn() As ModelColumn(Of String, String)
            Get
                Return _C01TEXTEIDBER_IDFICColumn
            End Get
        End Property

        Public ReadOnly Property C01TEXTEIDBER_IDQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _C01TEXTEIDBER_IDQMODEColumn
            End Get
        End Property

        Public ReadOnly Property C01TEXTEIDBER_IDINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _C01TEXTEIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property C01TEXTEIDBER_IDDBColumn() As ModelColumn(Of String, String)
            Get
                Return _C01TEXTEIDBER_IDDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Same shape for the VALUE group; each getter returns its field unchanged.
        ''' </summary>
        Public ReadOnly Property C01TEXTEIDBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _C01TEXTEIDBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property C01TEXTEIDBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _C01TEXTEIDBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property C01TEXTEIDBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _C01TEXTEIDBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property C01TEXTEIDBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _C01TEXTEIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Last accessor; it returns the view column built on the VALUEDB source column.
        ''' </summary>
        Public ReadOnly Property C01TEXTEIDBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _C01TEXTEIDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps a row of the source table in a row view bound to this view. DirectCast throws
        ''' InvalidCastException if the inner row comes from some other table type.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New C01TEXTEIDBERRowView(Me, DirectCast(innerRow, C01TEXTEIDBERTable.C01TEXTEIDBERRow))
        End Function

        ''' <summary>
        ''' Names the type that NewRow produces; keep the two in step if the row view class changes.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(C01TEXTEIDBERRowView)
            End Get
        End Property

        Partial Public Class C01TEXTEIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Public ReadOnly fields can be assigned only in constructors, which is why both
            ''' constructors create all thirteen columns themselves rather than calling a shared
            ''' helper.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' IDX is the only Integer column and the only one built with a second argument, 0.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly IDColumn As ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Protected parameterless constructor, used by Clone. It gives the base only the table
            ''' name, so a table built this way has no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New("C01TEXTEIDBER")

                ' PKEY is the only column flagged as a primary key; InitRow later writes each new
                ' row's identifier into the primary key column.
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                ' AddColumns must run after all thirteen fields are assigned, or it would add
                ' Nothing to Columns; InitClass runs last, once the columns are registered.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Used when this table hangs under a P5AKTE table. Apart from the parent passed to the
            ''' base, the body repeats the parameterless constructor, so a change to any column must
            ''' be made in both.
            ''' </summary>
            Public Sub New(ByVal parentTable As P5AKTEView.P5AKTETable)
                MyBase.New("C01TEXTEIDBER", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                IDColumn = New ModelColumn(Of String)("ID")
                IDFICColumn = New ModelColumn(Of String)("IDFIC")
                IDQMODEColumn = New ModelColumn(Of String)("IDQMODE")
                IDINFOCONDPARAMColumn = New ModelColumn(Of String)("IDINFOCONDPARAM")
                IDDBColumn = New ModelColumn(Of String)("IDDB")
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The new table gets this table's expressions and extended properties but no rows and
            ''' no parent table, because it is built through the parameterless constructor. Its
            ''' columns come from that constructor rather than from this instance.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Dim table As New C01TEXTEIDBERTable

                Expressions.CopyTo(table.Expressions)

                ExtendedProperties.CopyTo(table.ExtendedProperties)

                Return table
            End Function

            ''' <summary>
            ''' Registers the columns in a fixed order: key, parent reference and index first, then
            ''' the ID group, then the VALUE group.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(IDColumn)
                Columns.Add(IDFICColumn)
                Columns.Add(IDQMODEColumn)
                Columns.Add(IDINFOCONDPARAMColumn)
                Columns.Add(IDDBColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            ''' <summary>
            ''' Chooses a view constructor by the runtime type of parentRow. With no parent row it
            ''' returns a plain view over this table and ignores parentRelation. For the four known
            ''' parent types it casts and passes the relation on, and any other type goes to the
            ''' base implementation. The checks run in order, so the first matching TypeOf wins.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New C01TEXTEIDBERView(Me)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTERowView Then
                    Return New C01TEXTEIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is P5AKTEView.P5AKTETable.P5AKTERow Then
                    Return New C01TEXTEIDBERView(DirectCast(parentRow, P5AKTEView.P5AKTETable.P5AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is C01TEXTEIDBERView.C01TEXTEIDBERRowView Then
                    Return New C01TEXTEIDBERView(DirectCast(parentRow, C01TEXTEIDBERView.C01TEXTEIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow Then
                    Return New C01TEXTEIDBERView(DirectCast(parentRow, C01TEXTEIDBERView.C01TEXTEIDBERTable.C01TEXTEIDBERRow), parentRelation)
                End If

                ' Reached only when parentRow is not Nothing and matches none of the four types
                ' above.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Gives each new row a key equal to its RowIdentifier before NewRow hands it out, then
            ''' returns the same row so NewRow can return it directly.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates a row bound to this table and seeds its key through InitRow. A row
            ''' constructed directly with New C01TEXTEIDBERRow skips that step and keeps whatever
            ''' key it starts with.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New C01TEXTEIDBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(C01TEXTEIDBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Reports this table as enumTableKind.P7XmlTable for callers that branch on the table
            ''' kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As enumTableKind
                Get
                    Return enumTableKind.P7XmlTable
                End Get
            End Property

            ''' <summary>
            ''' A row whose typed properties read and write through the owning table's column
            ''' fields, not through the view's prefixed columns.
            ''' </summary>
            Public Class C01TEXTEIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As C01TEXTEIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each accessor casts the row's container to C01TEXTEIDBERTable on every call.
                ''' DirectCast throws InvalidCastException if the row belongs to another table type.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, C01TEXTEIDBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, C01TEXTEIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the only Integer property; all the others carry strings.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(_container, C01TEXTEIDBERTable).IDXColumn, value)
                    End Set
                End Property

                Public Property ID() As String
                    Get
                        Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, C01TEXTEIDBERTable).IDColumn, value)
                    End Set
                End Property

                Public Property IDFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, C01TEXTEIDBERTable).IDFICColumn, value)
                    End Set
                End Property

                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, C01TEXTEIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property

                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, C01TEXTEIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property IDDB() As String
                    Get
                        Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, C01TEXTEIDBERTable).IDDBColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE starts the second group of five string properties, mirroring ID through
                ''' IDDB.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, C01TEXTEIDBERTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, C01TEXTEIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, C01TEXTEIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, C01TEXTEIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Last typed property; it maps to VALUEDBColumn, the last column that AddColumns
                ''' registers.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(DirectCast(_container, C01TEXTEIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(_container, C01TEXTEIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class C01TEXTEIDBERRowView

            Inherits ModelRowView

            ''' <summary>
            ''' Row view properties use the view's prefixed columns rather than the table's, casting
            ''' the container to C01TEXTEIDBERView. They can reach the protected fields because this
            ''' class is nested in the view. DisplayName sets the label shown by components that
            ''' read System.ComponentModel attributes, such as property grids.
            ''' </summary>
            <DisplayName("ID")> _
            Public Property C01TEXTEIDBER_ID() As String
                Get
                    ' Getter and setter go through the same view field, so both fail if
                    ' CreateColumns has not yet assigned it.
                    Return Me.Get(DirectCast(_container, C01TEXTEIDBERView)._C01TEXTEIDBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, C01TEXTEIDBERView)._C01TEXTEIDBER_IDColumn, value)
                End Set
            End Property

            <DisplayName("IDFIC")> _
            Public Property C01TEXTEIDBER_IDFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, C01TEXTEIDBERView)._C01TEXTEIDBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, C01TEXTEIDBERView)._C01TEXTEIDBER_IDFICColumn, value)
                End Set
            End Property

            <DisplayName("IDQMODE")> _
            Public Property C01TEXTEIDBER_IDQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, C01TEXTEIDBERView)._C01TEXTEIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, C01TEXTEIDBERView)._C01TEXTEIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <DisplayName("IDINFOCONDPARAM")> _
            Public Property C01TEXTEIDBER_IDINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, C01TEXTEIDBERView)._C01TEXTEIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, C01TEXTEIDBERView)._C01TEXTEIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("IDDB")> _
            Public Property C01TEXTEIDBER_IDDB() As String
                Get
                    Return Me.Get(DirectCast(_container, C01TEXTEIDBERView)._C01TEXTEIDBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, C01TEXTEIDBERView)._C01TEXTEIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This label, C01TEXTEIDBER_DESC, does not repeat the column name as the other labels
            ''' do, so bound displays show it instead of VALUE.
            ''' </summary>
            <DisplayName("C01TEXTEIDBER_DESC")> _
            Public Property C01TEXTEIDBER_VALUE() As String
                Get
                    Return Me.Get(DirectCast(_container, C01TEXTEIDBERView)._C01TEXTEIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, C01TEXTEIDBERView)._C01TEXTEIDBER_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEFIC")> _
            Public Property C01TEXTEIDBER_VALUEFIC() As String
                Get
                    Return Me.Get(DirectCast(_container, C01TEXTEIDBERView)._C01TEXTEIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, C01TEXTEIDBERView)._C01TEXTEIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("VALUEQMODE")> _
            Public Property C01TEXTEIDBER_VALUEQMODE() As String
                Get
                    Return Me.Get(DirectCast(_container, C01TEXTEIDBERView)._C01TEXTEIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, C01TEXTEIDBERView)._C01TEXTEIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("VALUEINFOCONDPARAM")> _
            Public Property C01TEXTEIDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(DirectCast(_container, C01TEXTEIDBERView)._C01TEXTEIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, C01TEXTEIDBERView)._C01TEXTEIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The VALUEDB property is labelled with the bare table name, C01TEXTEIDBER, not with
            ''' VALUEDB.
            ''' </summary>
            <DisplayName("C01TEXTEIDBER")> _
            Public Property C01TEXTEIDBER_VALUEDB() As String
                Get
                    Return Me.Get(DirectCast(_container, C01TEXTEIDBERView)._C01TEXTEIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(DirectCast(_container, C01TEXTEIDBERView)._C01TEXTEIDBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
