' Defines a typed model view over a child table named BESCHRIDBER that sits under the DOVE view,
' together with the table that holds its rows and a typed row class for each of the two. The
' nested table declares thirteen columns and registers them in a fixed order. It stamps each new
' row's row identifier into its primary key, and CreateView picks the view constructor that
' matches the parent row's type. The view maps ten of those table columns (all except PKEY,
' REFPKEY and IDX) to view columns with a BESCHRIDBER_ prefix. It then wraps each inner table row
' in a BESCHRIDBERRowView. Both row classes read and write values by casting their _container to
' the owning table or view and handing that owner's column object to the base Get and Set.
Imports ObroFen.Data


Namespace BaseTypes.P6.DOVE

    ''' <summary>
    ''' Every constructor passes the same view name, "DOVE_BESCHRIDBER", to the base class. They
    ''' differ only in what scopes the view: the whole table, or one parent row reached through a
    ''' relation.
    ''' </summary>
    Public Class BESCHRIDBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' These ten fields stay Nothing until CreateColumns assigns them, so the matching public
        ''' properties and the row view accessors return or use Nothing before then.
        ''' </summary>
        Protected _BESCHRIDBER_IDColumn As Generic.ModelColumn(Of String, String)
        Protected _BESCHRIDBER_IDFICColumn As Generic.ModelColumn(Of String, String)
        Protected _BESCHRIDBER_IDQMODEColumn As Generic.ModelColumn(Of String, String)
        Protected _BESCHRIDBER_IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Protected _BESCHRIDBER_IDDBColumn As Generic.ModelColumn(Of String, String)
        Protected _BESCHRIDBER_VALUEColumn As Generic.ModelColumn(Of String, String)
        Protected _BESCHRIDBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
        Protected _BESCHRIDBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
        Protected _BESCHRIDBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
        Protected _BESCHRIDBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Unscoped view over a whole BESCHRIDBERTable. BESCHRIDBERTable.CreateView uses this one
        ''' when it is given no parent row.
        ''' </summary>
        Public Sub New(ByVal mt As BESCHRIDBERTable)

            MyBase.New("DOVE_BESCHRIDBER", mt)
        End Sub
        ''' <summary>
        ''' Scopes the view to the children of a DOVE row view through the given relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As DOVEView.DOVERowView, ByVal relation As ModelRelation)

            MyBase.New("DOVE_BESCHRIDBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Same scoping as the DOVERowView overload, but the parent is a raw DOVE table row rather
        ''' than its row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As DOVEView.DOVETable.DOVERow, ByVal relation As ModelRelation)

            MyBase.New("DOVE_BESCHRIDBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' The parent may itself be a BESCHRIDBER row view, so the relation can link this table to
        ''' itself.
        ''' </summary>
        Public Sub New(ByVal parentRow As BESCHRIDBERRowView, ByVal relation As ModelRelation)

            MyBase.New("DOVE_BESCHRIDBER", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Self-relation overload for a raw BESCHRIDBERRow parent. It is chosen by CreateView when
        ''' the parent is a table row rather than a row view.
        ''' </summary>
        Public Sub New(ByVal parentRow As BESCHRIDBERTable.BESCHRIDBERRow, ByVal relation As ModelRelation)

            MyBase.New("DOVE_BESCHRIDBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds the view's columns from the backing table. The table is looked up under the key
        ''' "BESCHRIDBER", which is the same name BESCHRIDBERTable passes to its base constructor.
        ''' Each view column is given its own name, the table column it reads from, and Nothing for
        ''' the last two arguments.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            Dim t As BESCHRIDBERTable = _tables("BESCHRIDBER")
            ' For example, the view column "BESCHRIDBER_ID" is backed by the table column "ID".
            ' Reading or writing it through a row view therefore goes to that table column.
            Me._BESCHRIDBER_IDColumn = New Generic.ModelColumn(Of String, String)("BESCHRIDBER_ID",
                                                                                t.IDColumn,
                                                                                Nothing,
                                                                                Nothing)
            ' Each view column is added right after it is created, so the view's Columns
            ' collection follows the table's order: the ID group first, then the VALUE group.
            Me.Columns.Add(Me._BESCHRIDBER_IDColumn)
            Me._BESCHRIDBER_IDFICColumn = New Generic.ModelColumn(Of String, String)("BESCHRIDBER_IDFIC",
                                                                                    t.IDFICColumn,
                                                                                    Nothing,
                                                                                    Nothing)
            Me.Columns.Add(Me._BESCHRIDBER_IDFICColumn)
            Me._BESCHRIDBER_IDQMODEColumn = New Generic.ModelColumn(Of String, String)("BESCHRIDBER_IDQMODE",
                                                                                    t.IDQMODEColumn,
                                                                                    Nothing,
                                                                                    Nothing)
            Me.Columns.Add(Me._BESCHRIDBER_IDQMODEColumn)
            Me._BESCHRIDBER_IDINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("BESCHRIDBER_IDINFOCONDPARAM",
                                                                                    t.IDINFOCONDPARAMColumn,
                                                                                    Nothing,
                                                                                    Nothing)
            Me.Columns.Add(Me._BESCHRIDBER_IDINFOCONDPARAMColumn)
            ' IDDB closes the ID group. The VALUE group below repeats the same five suffixes
            ' (plain, FIC, QMODE, INFOCONDPARAM, DB) against the VALUE columns.
            Me._BESCHRIDBER_IDDBColumn = New Generic.ModelColumn(Of String, String)("BESCHRIDBER_IDDB",
                                                                                t.IDDBColumn,
                                                                                Nothing,
                                                                                Nothing)
            Me.Columns.Add(Me._BESCHRIDBER_IDDBColumn)
            ' The VALUE group mirrors the ID group one to one. BESCHRIDBER_VALUE maps to table
            ' column VALUE in the same way BESCHRIDBER_ID maps to ID.
            Me._BESCHRIDBER_VALUEColumn = New Generic.ModelColumn(Of String, String)("BESCHRIDBER_VALUE",
                                                                                     t.VALUEColumn,
                                                                                     Nothing,
                                                                                     Nothing)
            Me.Columns.Add(Me._BESCHRIDBER_VALUEColumn)
            Me._BESCHRIDBER_VALUEFICColumn = New Generic.ModelColumn(Of String, String)("BESCHRIDBER_VALUEFIC",
                                                                                     t.VALUEFICColumn,
                                                                                     Nothing,
                                                                                     Nothing)
            Me.Columns.Add(Me._BESCHRIDBER_VALUEFICColumn)
            Me._BESCHRIDBER_VALUEQMODEColumn = New Generic.ModelColumn(Of String, String)("BESCHRIDBER_VALUEQMODE",
                                                                                     t.VALUEQMODEColumn,
                                                                                     Nothing,
                                                                                     Nothing)
            Me.Columns.Add(Me._BESCHRIDBER_VALUEQMODEColumn)
            Me._BESCHRIDBER_VALUEINFOCONDPARAMColumn = New Generic.ModelColumn(Of String, String)("BESCHRIDBER_VALUEINFOCONDPARAM",
                                                                                                t.VALUEINFOCONDPARAMColumn,
                                                                                                Nothing,
                                                                                                Nothing)
            Me.Columns.Add(Me._BESCHRIDBER_VALUEINFOCONDPARAMColumn)
            Me._BESCHRIDBER_VALUEDBColumn = New Generic.ModelColumn(Of String, String)("BESCHRIDBER_VALUEDB",
                                                                                t.VALUEDBColumn,
                                                                                Nothing,
                                                                                Nothing)
            ' After this, the view holds ten columns. PKEY, REFPKEY and IDX get no view column, so
            ' they cannot be reached through the row view's typed properties.
            Me.Columns.Add(Me._BESCHRIDBER_VALUEDBColumn)


        End Sub

        ''' <summary>
        ''' The column accessors below return the fields unchanged. Callers should read them only
        ''' after CreateColumns has run, or they get Nothing.
        ''' </summary>
        Public ReadOnly Property BESCHRIDBER_IDColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BESCHRIDBER_IDColumn
            End Get
        End Property
        Public ReadOnly Property BESCHRIDBER_IDFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BESCHRIDBER_IDFICColumn
            End Get
        End Property
        Public ReadOnly Property BESCHRIDBER_IDQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BESCHRIDBER_IDQMODEColumn
            End Get
        End Property
        Public ReadOnly Property BESCHRIDBER_IDINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BESCHRIDBER_IDINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property BESCHRIDBER_IDDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BESCHRIDBER_IDDBColumn
            End Get
        End Property
        Public ReadOnly Property BESCHRIDBER_VALUEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BESCHRIDBER_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property BESCHRIDBER_VALUEFICColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BESCHRIDBER_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property BESCHRIDBER_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BESCHRIDBER_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property BESCHRIDBER_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BESCHRIDBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' Last accessor; it exposes the column that BESCHRIDBER_VALUEDB on the row view reads and
        ''' writes.
        ''' </summary>
        Public ReadOnly Property BESCHRIDBER_VALUEDBColumn As Generic.ModelColumn(Of String, String)
            Get
                Return _BESCHRIDBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner table row in a typed row view bound to this view. DirectCast throws
        ''' InvalidCastException if the inner row is not a BESCHRIDBERRow, so only rows from
        ''' BESCHRIDBERTable can back this view.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BESCHRIDBERView.BESCHRIDBERRowView(Me, DirectCast(innerRow, BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow))
        End Function

        ''' <summary>
        ''' Reports the row view type, whereas the nested table's RowType reports BESCHRIDBERRow.
        ''' Each layer advertises its own row class.
        ''' </summary>
        Public Overloads Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(BESCHRIDBERRowView)
            End Get
        End Property
        ''' <summary>
        ''' Storage table for the BESCHRIDBER rows. Its column objects are per-instance ReadOnly
        ''' fields, so every table instance, clones included, gets its own set.
        ''' </summary>
        Public Class BESCHRIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' The only column flagged IsPKey. Its default is Nothing, but InitRow overwrites it
            ''' with the row identifier for every row made by NewRow.
            ''' </summary>
            Public ReadOnly PKEYColumn As New Generic.ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
            ''' <summary>
            ''' Defaults to Nothing. No code in this class ever assigns it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As New Generic.ModelColumn(Of String)("REFPKEY", Nothing)
            ''' <summary>
            ''' The only non-string column; new rows start with IDX = 0 unless it is set.
            ''' </summary>
            Public ReadOnly IDXColumn As New Generic.ModelColumn(Of Integer)("IDX", 0)
            ''' <summary>
            ''' ID through VALUEDB are string columns that default to Nothing. Each one is wrapped
            ''' by exactly one view column in BESCHRIDBERView.CreateColumns.
            ''' </summary>
            Public ReadOnly IDColumn As New Generic.ModelColumn(Of String)("ID", Nothing)
            Public ReadOnly IDFICColumn As New Generic.ModelColumn(Of String)("IDFIC", Nothing)
            Public ReadOnly IDQMODEColumn As New Generic.ModelColumn(Of String)("IDQMODE", Nothing)
            Public ReadOnly IDINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)
            Public ReadOnly IDDBColumn As New Generic.ModelColumn(Of String)("IDDB", Nothing)
            Public ReadOnly VALUEColumn As New Generic.ModelColumn(Of String)("VALUE", Nothing)
            Public ReadOnly VALUEFICColumn As New Generic.ModelColumn(Of String)("VALUEFIC", Nothing)
            Public ReadOnly VALUEQMODEColumn As New Generic.ModelColumn(Of String)("VALUEQMODE", Nothing)
            Public ReadOnly VALUEINFOCONDPARAMColumn As New Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
            Public ReadOnly VALUEDBColumn As New Generic.ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parameterless constructor with no parent table. Only Clone calls it here; being
            ''' Protected keeps outside code from building a parentless table directly.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BESCHRIDBER")
                ' Both constructors register the columns before calling InitClass, so keep that
                ' sequence identical in each.
                AddColumns()
                InitClass()
            End Sub
            ''' <summary>
            ''' Public constructor that ties the table to its DOVE parent table; otherwise it does
            ''' the same setup as the protected one.
            ''' </summary>
            Public Sub New(ByVal parentTable As DOVEView.DOVETable)
                MyBase.New("BESCHRIDBER", parentTable)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Creates a fresh, parentless instance through the protected constructor. It then lets
            ''' the base InitClone fill it from this table and returns the result.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New BESCHRIDBERTable())
            End Function
            ''' <summary>
            ''' Registers all thirteen columns in a fixed order: the key columns PKEY and REFPKEY,
            ''' then IDX, then the five ID columns and the five VALUE columns.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(PKEYColumn)
                Me.Columns.Add(REFPKEYColumn)
                Me.Columns.Add(IDXColumn)
                Me.Columns.Add(IDColumn)
                Me.Columns.Add(IDFICColumn)
                Me.Columns.Add(IDQMODEColumn)
                Me.Columns.Add(IDINFOCONDPARAMColumn)
                Me.Columns.Add(IDDBColumn)
                Me.Columns.Add(VALUEColumn)
                Me.Columns.Add(VALUEFICColumn)
                Me.Columns.Add(VALUEQMODEColumn)
                Me.Columns.Add(VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(VALUEDBColumn)

            End Sub
            ''' <summary>
            ''' Chooses the view constructor from the runtime type of parentRow. For example, a
            ''' DOVERowView parent with relation R yields New BESCHRIDBERView(thatRow, R). With no
            ''' parent row, the relation is ignored and the view covers the whole table.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ModelRowBase) As ModelView
                If parentRow Is Nothing Then
                    Return New BESCHRIDBERView(Me)
                ElseIf TypeOf parentRow Is DOVEView.DOVERowView Then
                    Return New BESCHRIDBERView(DirectCast(parentRow, DOVEView.DOVERowView), parentRelation)
                ElseIf TypeOf parentRow Is DOVEView.DOVETable.DOVERow Then
                    Return New BESCHRIDBERView(DirectCast(parentRow, DOVEView.DOVETable.DOVERow), parentRelation)
                ElseIf TypeOf parentRow Is BESCHRIDBERView.BESCHRIDBERRowView Then
                    Return New BESCHRIDBERView(DirectCast(parentRow, BESCHRIDBERView.BESCHRIDBERRowView), parentRelation)
                ElseIf TypeOf parentRow Is BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow Then
                    Return New BESCHRIDBERView(DirectCast(parentRow, BESCHRIDBERView.BESCHRIDBERTable.BESCHRIDBERRow), parentRelation)
                Else
                    ' Any other parent row type is handed to the base implementation unchanged.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function
            ''' <summary>
            ''' Writes the row's RowIdentifier into the base class's primary key column. A row from
            ''' NewRow therefore starts with a key equal to its identifier instead of Nothing.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result(MyBase.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
            ''' <summary>
            ''' Binds the new row to this table and runs InitRow before returning it, so callers
            ''' never see a row without its key value.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BESCHRIDBERRow(Me))
            End Function

            ''' <summary>
            ''' Row class for the storage layer; the view layer reports BESCHRIDBERRowView instead.
            ''' </summary>
            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(BESCHRIDBERRow)
                End Get
            End Property
            ''' <summary>
            ''' Fixed for every instance; it depends neither on the parent table nor on row content.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.CHR
                End Get
            End Property
            ''' <summary>
            ''' Typed table row. Each property casts _container to BESCHRIDBERTable to find the
            ''' column object, so a row must belong to a BESCHRIDBERTable or the cast throws
            ''' InvalidCastException.
            ''' </summary>
            Public Class BESCHRIDBERRow
                Inherits ObroFen.Data.ModelRow
                Public Sub New(ByVal table As BESCHRIDBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Setting PKEY replaces the identifier that InitRow stored when the row was
                ''' created.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return MyBase.Get(DirectCast(_container, BESCHRIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, BESCHRIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Plain string accessor with no checks; any value, Nothing included, goes straight
                ''' to the base Set.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return MyBase.Get(DirectCast(_container, BESCHRIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, BESCHRIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Typed as Integer, unlike every other accessor here. It returns the column
                ''' default 0 until a value is set.
                ''' </summary>
                Public Property IDX() As Integer
                    Get
                        Return MyBase.Get(DirectCast(_container, BESCHRIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        MyBase.Set(DirectCast(_container, BESCHRIDBERTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' ID and the properties after it share one pattern: Get and Set go through the
                ''' column object held by the owning table instance.
                ''' </summary>
                Public Property ID() As String
                    Get
                        Return MyBase.Get(DirectCast(_container, BESCHRIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, BESCHRIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC() As String
                    Get
                        Return MyBase.Get(DirectCast(_container, BESCHRIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, BESCHRIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE() As String
                    Get
                        Return MyBase.Get(DirectCast(_container, BESCHRIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, BESCHRIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return MyBase.Get(DirectCast(_container, BESCHRIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, BESCHRIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB() As String
                    Get
                        Return MyBase.Get(DirectCast(_container, BESCHRIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, BESCHRIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Identifiers in Visual Basic are case-insensitive, but inside this setter the
                ''' name value refers to the setter's parameter, not to the VALUE property itself.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return MyBase.Get(DirectCast(_container, BESCHRIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, BESCHRIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return MyBase.Get(DirectCast(_container, BESCHRIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, BESCHRIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return MyBase.Get(DirectCast(_container, BESCHRIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, BESCHRIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return MyBase.Get(DirectCast(_container, BESCHRIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, BESCHRIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Last table accessor. Its column is exposed on the view as
                ''' BESCHRIDBER_VALUEDBColumn, whose row view property carries the display label
                ''' "BESCHRIDBER".
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return MyBase.Get(DirectCast(_container, BESCHRIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        MyBase.Set(DirectCast(_container, BESCHRIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class
        End Class

        Partial Public Class BESCHRIDBERRowView
            Inherits ModelRowView
            ''' <summary>
            ''' BESCHRIDBERRowView properties go through the view's columns by casting _container to
            ''' BESCHRIDBERView, so the row view must sit in that view type. DisplayName sets the
            ''' label that System.ComponentModel-based UI, such as property grids and bound grids,
            ''' shows instead of the property name.
            ''' </summary>
            <System.ComponentModel.DisplayName("ID")>
            Public Property BESCHRIDBER_ID() As String
                Get
                    Return MyBase.Get(DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_IDColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_IDColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Here, as for most properties, the label is the backing table column's name without
            ''' the BESCHRIDBER_ prefix.
            ''' </summary>
            <System.ComponentModel.DisplayName("IDFIC")>
            Public Property BESCHRIDBER_IDFIC() As String
                Get
                    Return MyBase.Get(DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_IDFICColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_IDFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDQMODE")>
            Public Property BESCHRIDBER_IDQMODE() As String
                Get
                    Return MyBase.Get(DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_IDQMODEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_IDQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("IDINFOCONDPARAM")>
            Public Property BESCHRIDBER_IDINFOCONDPARAM() As String
                Get
                    Return MyBase.Get(DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_IDINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_IDINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes the table's IDDB column through the view column BESCHRIDBER_IDDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("IDDB")>
            Public Property BESCHRIDBER_IDDB() As String
                Get
                    Return MyBase.Get(DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_IDDBColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_IDDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This label is "BESCHRIDBER_DESC", not the table column name VALUE. A grid therefore
            ''' shows this property under that heading.
            ''' </summary>
            <System.ComponentModel.DisplayName("BESCHRIDBER_DESC")>
            Public Property BESCHRIDBER_VALUE() As String
                Get
                    Return MyBase.Get(DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The label follows the table column name, like the ID group.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEFIC")>
            Public Property BESCHRIDBER_VALUEFIC() As String
                Get
                    Return MyBase.Get(DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("VALUEQMODE")>
            Public Property BESCHRIDBER_VALUEQMODE() As String
                Get
                    Return MyBase.Get(DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Reads and writes table column VALUEINFOCONDPARAM through the view column of the same
            ''' suffix; it is labelled with that table column name.
            ''' </summary>
            <System.ComponentModel.DisplayName("VALUEINFOCONDPARAM")>
            Public Property BESCHRIDBER_VALUEINFOCONDPARAM() As String
                Get
                    Return MyBase.Get(DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled "BESCHRIDBER" rather than "VALUEDB". Together with BESCHRIDBER_VALUE, it is
            ''' one of two properties whose label differs from its table column name.
            ''' </summary>
            <System.ComponentModel.DisplayName("BESCHRIDBER")>
            Public Property BESCHRIDBER_VALUEDB() As String
                Get
                    ' If CreateColumns has not run yet, the column passed here is Nothing.
                    Return MyBase.Get(DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    MyBase.Set(DirectCast(_container, BESCHRIDBERView).BESCHRIDBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class


    End Class

End Namespace
