' Defines the view named PRDK_BV_UZBER, which flattens one BV_UZBER row and its four single-value
' child rows (UZBER, PROZBER, UZBENBEGINNBER, UZBENENDEBER) into twenty string columns.
' BV_UZBERTable holds rows keyed by PKEY. When it is built with a PRDK parent table, it creates
' the four child tables and relates each child's REFPKEY to its own PKEY. For each child,
' BV_UZBERRow finds the first child row whose REFPKEY equals the row's PKEY, and creates and adds
' one when none exists, so even a plain read can add rows. The view's CreateColumns binds each
' view column to a child table column fetched by table name, and BV_UZBERRowView exposes those
' view columns as typed properties.
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Collections
Imports patc = PatConstants
Imports ObroFen.Common
Imports ObroFen.Interfaces
Imports ObroFen.Collections.Generic

Namespace BaseTypes.P6.PRDK
    ''' <summary>
    ''' View over BV_UZBER data. Every constructor passes the same view name, PRDK_BV_UZBER, to the
    ''' base class. The nested table classes and BV_UZBERRowView supply the row types this view
    ''' builds and exposes.
    ''' </summary>
    Public Class BV_UZBERView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' View-side columns for the UZBER child, one per child value column. They are assigned
        ''' only in CreateColumns, so they are Nothing until that override has run. Each is typed
        ''' (Of String, String) and built around the matching UZBERTable column.
        ''' </summary>
        Protected _UZBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _UZBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _UZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _UZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _UZBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' The same five-column group for the PROZBER child, filled from PROZBERTable.
        ''' </summary>
        Protected _PROZBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _PROZBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _PROZBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _PROZBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _PROZBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' The five-column group for the UZBENBEGINNBER child; the full table name is kept as the
        ''' field prefix.
        ''' </summary>
        Protected _UZBENBEGINNBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _UZBENBEGINNBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _UZBENBEGINNBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _UZBENBEGINNBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _UZBENBEGINNBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' The five-column group for the UZBENENDEBER child, the last one added in CreateColumns.
        ''' </summary>
        Protected _UZBENENDEBER_VALUEColumn As ModelColumn(Of String, String)
        Protected _UZBENENDEBER_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _UZBENENDEBER_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _UZBENENDEBER_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _UZBENENDEBER_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds the view over a whole BV_UZBERTable with no parent row. BV_UZBERTable.CreateView
        ''' takes this path when its parentRow argument is Nothing.
        ''' </summary>
        Public Sub New(ByVal mt As BV_UZBERTable)
            MyBase.New("PRDK_BV_UZBER", mt)
        End Sub

        ''' <summary>
        ''' Builds a view restricted through a relation from a PRDK row view. CreateView picks this
        ''' overload when the parent row is a PRDKView.PRDKRowView.
        ''' </summary>
        Public Sub New(ByVal parentRow As PRDKView.PRDKRowView, ByVal relation As ModelRelation)
            MyBase.New("PRDK_BV_UZBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Overload for a raw PRDK table row rather than its row view. As in every parent-row
        ''' constructor, the relation is passed to the base unchanged.
        ''' </summary>
        Public Sub New(ByVal parentRow As PRDKView.PRDKTable.PRDKRow, ByVal relation As ModelRelation)
            MyBase.New("PRDK_BV_UZBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Accepts a BV_UZBERRowView as parent, so a view of this same kind can be the parent of
        ''' another one through a relation.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_UZBERRowView, ByVal relation As ModelRelation)
            MyBase.New("PRDK_BV_UZBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Overload for the table row type BV_UZBERTable.BV_UZBERRow. CreateView casts to this
        ''' exact type before the call, because VB chooses the overload at compile time from the
        ''' static type.
        ''' </summary>
        Public Sub New(ByVal parentRow As BV_UZBERTable.BV_UZBERRow, ByVal relation As ModelRelation)
            MyBase.New("PRDK_BV_UZBER", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Builds the twenty view columns. It fetches the four child tables from _tables by name
        ''' and wraps each child's VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB
        ''' columns under the name &lt;table&gt;_&lt;column&gt;. For example, UZBER_VALUEDB wraps
        ''' UZBERTable.VALUEDBColumn. Columns are added in a fixed order: UZBER, PROZBER,
        ''' UZBENBEGINNBER, then UZBENENDEBER, five each, which fixes their positions in Columns.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The lookup keys are the same strings the child tables pass as their names. CType
            ' throws InvalidCastException if the stored table is of another type.
            Dim ut As UZBERTable = CType(_tables.Value("UZBER"), UZBERTable)
            Dim pr As PROZBERTable = CType(_tables.Value("PROZBER"), PROZBERTable)
            Dim beg As UZBENBEGINNBERTable = CType(_tables.Value("UZBENBEGINNBER"), UZBENBEGINNBERTable)
            Dim ende As UZBENENDEBERTable = CType(_tables.Value("UZBENENDEBER"), UZBENENDEBERTable)

            ' Each column is both stored in its field and added to Columns. The field is what the
            ' accessors and BV_UZBERRowView use, so both the assignment and the Add are needed.
            _UZBER_VALUEColumn = New ModelColumn(Of String, String)("UZBER_VALUE", ut.VALUEColumn)
            Columns.Add(_UZBER_VALUEColumn)
            _UZBER_VALUEFICColumn = New ModelColumn(Of String, String)("UZBER_VALUEFIC", ut.VALUEFICColumn)
            Columns.Add(_UZBER_VALUEFICColumn)
            _UZBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UZBER_VALUEQMODE", ut.VALUEQMODEColumn)
            Columns.Add(_UZBER_VALUEQMODEColumn)
            _UZBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UZBER_VALUEINFOCONDPARAM", ut.VALUEINFOCONDPARAMColumn)
            Columns.Add(_UZBER_VALUEINFOCONDPARAMColumn)
            ' VALUEDB comes last in each group. BV_UZBERRowView labels it with the bare table
            ' name, while VALUE is labelled <table>_DESC.
            _UZBER_VALUEDBColumn = New ModelColumn(Of String, String)("UZBER_VALUEDB", ut.VALUEDBColumn)
            Columns.Add(_UZBER_VALUEDBColumn)

            ' PROZBER columns must come from pr. Using another table variable here would bind a
            ' PROZBER-named view column to a different child's data.
            _PROZBER_VALUEColumn = New ModelColumn(Of String, String)("PROZBER_VALUE", pr.VALUEColumn)
            Columns.Add(_PROZBER_VALUEColumn)
            _PROZBER_VALUEFICColumn = New ModelColumn(Of String, String)("PROZBER_VALUEFIC", pr.VALUEFICColumn)
            Columns.Add(_PROZBER_VALUEFICColumn)
            _PROZBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("PROZBER_VALUEQMODE", pr.VALUEQMODEColumn)
            Columns.Add(_PROZBER_VALUEQMODEColumn)
            _PROZBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PROZBER_VALUEINFOCONDPARAM", pr.VALUEINFOCONDPARAMColumn)
            Columns.Add(_PROZBER_VALUEINFOCONDPARAMColumn)
            _PROZBER_VALUEDBColumn = New ModelColumn(Of String, String)("PROZBER_VALUEDB", pr.VALUEDBColumn)
            Columns.Add(_PROZBER_VALUEDBColumn)

            ' beg holds the UZBENBEGINNBER table, and these five columns wrap its value columns.
            _UZBENBEGINNBER_VALUEColumn = New ModelColumn(Of String, String)("UZBENBEGINNBER_VALUE", beg.VALUEColumn)
            Columns.Add(_UZBENBEGINNBER_VALUEColumn)
            _UZBENBEGINNBER_VALUEFICColumn = New ModelColumn(Of String, String)("UZBENBEGINNBER_VALUEFIC", beg.VALUEFICColumn)
            Columns.Add(_UZBENBEGINNBER_VALUEFICColumn)
            _UZBENBEGINNBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UZBENBEGINNBER_VALUEQMODE", beg.VALUEQMODEColumn)
            Columns.Add(_UZBENBEGINNBER_VALUEQMODEColumn)
            _UZBENBEGINNBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UZBENBEGINNBER_VALUEINFOCONDPARAM", beg.VALUEINFOCONDPARAMColumn)
            Columns.Add(_UZBENBEGINNBER_VALUEINFOCONDPARAMColumn)
            _UZBENBEGINNBER_VALUEDBColumn = New ModelColumn(Of String, String)("UZBENBEGINNBER_VALUEDB", beg.VALUEDBColumn)
            Columns.Add(_UZBENBEGINNBER_VALUEDBColumn)

            ' The last group, bound to the UZBENENDEBER table held in ende.
            _UZBENENDEBER_VALUEColumn = New ModelColumn(Of String, String)("UZBENENDEBER_VALUE", ende.VALUEColumn)
            Columns.Add(_UZBENENDEBER_VALUEColumn)
            _UZBENENDEBER_VALUEFICColumn = New ModelColumn(Of String, String)("UZBENENDEBER_VALUEFIC", ende.VALUEFICColumn)
            Columns.Add(_UZBENENDEBER_VALUEFICColumn)
            _UZBENENDEBER_VALUEQMODEColumn = New ModelColumn(Of String, String)("UZBENENDEBER_VALUEQMODE", ende.VALUEQMODEColumn)
            Columns.Add(_UZBENENDEBER_VALUEQMODEColumn)
            _UZBENENDEBER_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UZBENENDEBER_VALUEINFOCONDPARAM", ende.VALUEINFOCONDPARAMColumn)
            Columns.Add(_UZBENENDEBER_VALUEINFOCONDPARAMColumn)
            _UZBENENDEBER_VALUEDBColumn = New ModelColumn(Of String, String)("UZBENENDEBER_VALUEDB", ende.VALUEDBColumn)
            Columns.Add(_UZBENENDEBER_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' These read-only accessors hand out the column objects built in CreateColumns, and return
        ''' Nothing if read before it has run. BV_UZBERRowView reads and writes cell values through
        ''' them.
        ''' </summary>
        Public ReadOnly Property UZBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property UZBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property UZBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property UZBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property UZBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _UZBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' PROZBER accessors, listed in the same order in which CreateColumns added the columns.
        ''' </summary>
        Public ReadOnly Property PROZBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _PROZBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property PROZBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _PROZBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property PROZBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _PROZBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property PROZBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _PROZBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property PROZBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _PROZBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' UZBENBEGINNBER accessors follow the same pattern over their own fields.
        ''' </summary>
        Public ReadOnly Property UZBENBEGINNBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _UZBENBEGINNBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property UZBENBEGINNBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _UZBENBEGINNBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property UZBENBEGINNBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _UZBENBEGINNBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property UZBENBEGINNBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _UZBENBEGINNBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property UZBENBEGINNBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _UZBENBEGINNBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' UZBENENDEBER accessors, matching the last group added in CreateColumns.
        ''' </summary>
        Public ReadOnly Property UZBENENDEBER_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _UZBENENDEBER_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property UZBENENDEBER_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _UZBENENDEBER_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property UZBENENDEBER_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _UZBENENDEBER_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property UZBENENDEBER_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _UZBENENDEBER_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property UZBENENDEBER_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _UZBENENDEBER_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps an inner table row in a BV_UZBERRowView tied to this view. CType requires the
        ''' inner row to be a BV_UZBERTable.BV_UZBERRow and throws InvalidCastException for any
        ''' other ModelRowBase.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase
            Return New BV_UZBERRowView(Me, CType(innerRow, BV_UZBERTable.BV_UZBERRow))
        End Function

        ''' <summary>
        ''' Reports the row view type this view produces. It must stay in step with the class NewRow
        ''' constructs.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(BV_UZBERRowView)
            End Get
        End Property

        ''' <summary>
        ''' Table of BV_UZBER rows with only the PKEY, REFPKEY and IDX columns. The view's twenty
        ''' value columns come from the four child tables, which this table creates when built with
        ''' a PRDK parent table.
        ''' </summary>
        Public Class BV_UZBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            ''' <summary>
            ''' The fields are ReadOnly and set in both constructors, so each table instance keeps
            ''' its own column objects for its whole life.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Int32)

            ''' <summary>
            ''' Parameterless constructor used by Clone. It sets up the three columns but, unlike
            ''' the public constructor, creates no child tables and no relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("BV_UZBER")
                ' PKEY is the only column flagged IsPKey. Here REFPKEY is a plain string column;
                ' in the child tables the same name carries the link back to this table's PKEY.
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                ' IDX is built with 0 as a second argument, while the string columns get only a
                ' name.
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor for use under a PRDK table. Besides the columns, it creates the
            ''' four child tables and one relation per child. Order matters: AddColumns must run
            ''' before Columns.Column("PKEY") is looked up, and CreateChildTables must run before
            ''' each Column(table, "REFPKEY") call, which finds the child column by child table
            ''' name.
            ''' </summary>
            Public Sub New(ByVal parentTable As PRDKView.PRDKTable)
                MyBase.New("BV_UZBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                AddColumns()
                CreateChildTables()
                ' Each relation joins this table's PKEY to one child's REFPKEY and is named
                ' BV_UZBER_<child>. The lookup properties on BV_UZBERRow match the same column
                ' pair through an index, so changing either side alone would break the other.
                CreateRelation("BV_UZBER_UZBER", Columns.Column("PKEY"), Column("UZBER", "REFPKEY"), True)
                CreateRelation("BV_UZBER_PROZBER", Columns.Column("PKEY"), Column("PROZBER", "REFPKEY"), True)
                CreateRelation("BV_UZBER_UZBENBEGINNBER", Columns.Column("PKEY"), Column("UZBENBEGINNBER", "REFPKEY"), True)
                CreateRelation("BV_UZBER_UZBENENDEBER", Columns.Column("PKEY"), Column("UZBENENDEBER", "REFPKEY"), True)
                ' In both constructors InitClass is called last, after all columns exist; here the
                ' child tables and relations also exist by then.
                InitClass()
            End Sub

            ''' <summary>
            ''' Clone starts from the parameterless constructor, so the new instance has no child
            ''' tables or relations from this code. Anything else it gets comes from InitClone.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New BV_UZBERTable)
            End Function

            ''' <summary>
            ''' Declared Overloads rather than Overrides, so it hides any base AddColumns with the
            ''' same signature; the constructors call it directly. The Add order places PKEY,
            ''' REFPKEY and IDX in that order in Columns.
            ''' </summary>
            Protected Overloads Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
            End Sub

            ''' <summary>
            ''' Creates the four child tables with Me as parent. Later code reaches them by name
            ''' (UZBER, PROZBER, UZBENBEGINNBER, UZBENENDEBER), not through these locals. The method
            ''' is Overridable, but the relations in the constructor still expect all four names to
            ''' resolve.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim uzberTable As New UZBERTable(Me)
                Dim prozberTable As New PROZBERTable(Me)
                Dim uzbenbeginnberTable As New UZBENBEGINNBERTable(Me)
                Dim uzbenendeberTable As New UZBENENDEBERTable(Me)
            End Sub


            ''' <summary>
            ''' Picks a BV_UZBERView constructor from the runtime type of parentRow and returns the
            ''' first match. Nothing gives a view over this whole table. The other tests run in
            ''' order: PRDK row view, PRDK table row, BV_UZBER row view, BV_UZBER table row. For
            ''' example, a PRDKRowView parent yields New BV_UZBERView(row, parentRelation). Any
            ''' other row type goes to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                ' The Nothing test must come first. TypeOf on Nothing is False for every type, so
                ' without it a missing parent would fall through to the base call instead of
                ' producing a whole-table view.
                If parentRow Is Nothing Then
                    Return New BV_UZBERView(Me)
                ElseIf TypeOf (parentRow) Is PRDKView.PRDKRowView Then
                    Return New BV_UZBERView(CType(parentRow, PRDKView.PRDKRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is PRDKView.PRDKTable.PRDKRow Then
                    Return New BV_UZBERView(CType(parentRow, PRDKView.PRDKTable.PRDKRow), parentRelation)
                ElseIf TypeOf (parentRow) Is BV_UZBERRowView Then
                    Return New BV_UZBERView(CType(parentRow, BV_UZBERRowView), parentRelation)
                ElseIf TypeOf (parentRow) Is BV_UZBERTable.BV_UZBERRow Then
                    Return New BV_UZBERView(CType(parentRow, BV_UZBERTable.BV_UZBERRow), parentRelation)
                Else
                    ' Fallback for parent rows of any other type. The result then depends on the
                    ' base ModelTable.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Writes the row's RowIdentifier into the primary key column, so a row from NewRow has
            ''' a key before any caller sets PKEY. Callers may still overwrite it through the PKEY
            ''' property.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds a BV_UZBERRow and passes it through InitRow, so the row returned already
            ''' carries its key.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New BV_UZBERRow(Me))
            End Function

            ''' <summary>
            ''' Must name the same class that NewRow builds.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(BV_UZBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns DbView for this table; its four child tables return DbViewChild.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return patc.enumTableKind.DbView
                End Get
            End Property

            ''' <summary>
            ''' Row of BV_UZBERTable. Besides typed PKEY, REFPKEY and IDX access, it offers three
            ''' things per child table: a &lt;child&gt;_Row lookup, a value property that reads and
            ''' writes VALUEDB, and a read-only _DESC property that reads VALUE.
            ''' </summary>
            Public Class BV_UZBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As BV_UZBERTable)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' Each accessor casts _container to BV_UZBERTable to reach the column objects. A
                ''' row held by a container of another type throws InvalidCastException.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return [Get](CType(Me._container, BV_UZBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, BV_UZBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(Me._container, BV_UZBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, BV_UZBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is the one Int32 column; it uses the same typed Get/Set helpers as the
                ''' string columns.
                ''' </summary>
                Public Property IDX() As Int32
                    Get
                        Return [Get](CType(Me._container, BV_UZBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        [Set](CType(Me._container, BV_UZBERTable).IDXColumn, value)
                    End Set
                End Property


                ''' <summary>
                ''' Returns the UZBER child row whose REFPKEY equals this row's PKEY, found through
                ''' the child table's REFPKEY index. If several match, only the first in the index
                ''' result is used. If none match, a new child row is created, given a fresh key and
                ''' this row's PKEY as REFPKEY, and added to the child table. Reading this property,
                ''' or UZ or UZ_DESC, which call it, can therefore add a row.
                ''' </summary>
                Public ReadOnly Property UZBER_Row() As UZBERTable.UZBERRow
                    Get
                        ' Fetches the child table by its name, UZBER, which is the same string the
                        ' view's CreateColumns uses.
                        Dim ut As UZBERTable = CType(GetSafeChildTableProperties("UZBER"), UZBERTable)
                        ' The lookup uses the current PKEY every time. Example: with PKEY "A" and
                        ' one UZBER row whose REFPKEY is "A", that row is returned. After PKEY
                        ' becomes "B", the next read finds no match and adds a second UZBER row
                        ' with REFPKEY "B".
                        Dim res As ModelRowCollection = ut.IndexContainer.GetIndex(ut.REFPKEYColumn).Rows(PKEY)
                        Dim r As UZBERTable.UZBERRow
                        If res.Count <> 0 Then
                            r = CType(res(0), UZBERTable.UZBERRow)
                        Else
                            r = CType(ut.NewRow, UZBERTable.UZBERRow)
                            ' NewRow has already put the RowIdentifier into PKEY through InitRow.
                            ' This replaces it with a GUID in format "N", 32 hex digits with no
                            ' hyphens.
                            r.PKEY = Guid.NewGuid.ToString("N")
                            ' The link to this row is written before AddRow, so the row already
                            ' carries its REFPKEY when it enters the table.
                            r.REFPKEY = PKEY
                            ut.AddRow(r)
                        End If
                        Return r
                    End Get
                End Property

                ''' <summary>
                ''' The getter returns the UZBER child's VALUEDB. The setter writes only when
                ''' CommonFunctions.Compare.String reports VALUEDB and the new value as different,
                ''' and then writes that string to both VALUEDB and VALUE. Example: with VALUEDB
                ''' "01" and VALUE "text", setting "02" makes both "02". Setting "01" writes nothing
                ''' if Compare.String reports a match, so VALUE stays "text".
                ''' </summary>
                Public Property UZ() As String
                    Get
                        Return UZBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' With evaluates UZBER_Row once, so the comparison and both writes use a
                        ' single lookup and the same child row.
                        With UZBER_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE rather than VALUEDB. It differs from UZ only when VALUE was written
                ''' without going through UZ's setter, for example through UZBER_Row.VALUE directly.
                ''' </summary>
                Public ReadOnly Property UZ_DESC() As String
                    Get
                        Return UZBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Finds or creates the PROZBER child row by matching PROZBERTable's REFPKEY
                ''' against this row's PKEY. A newly made child gets a GUID key and is added to that
                ''' table.
                ''' </summary>
                Public ReadOnly Property PROZBER_Row() As PROZBERTable.PROZBERRow
                    Get
                        Dim ut As PROZBERTable = CType(GetSafeChildTableProperties("PROZBER"), PROZBERTable)
                        Dim res As ModelRowCollection = ut.IndexContainer.GetIndex(ut.REFPKEYColumn).Rows(PKEY)
                        Dim r As PROZBERTable.PROZBERRow
                        If res.Count <> 0 Then
                            r = CType(res(0), PROZBERTable.PROZBERRow)
                        Else
                            r = CType(ut.NewRow, PROZBERTable.PROZBERRow)
                            ' The GUID replaces the RowIdentifier that InitRow wrote into the new
                            ' child's PKEY.
                            r.PKEY = Guid.NewGuid.ToString("N")
                            r.REFPKEY = PKEY
                            ut.AddRow(r)
                        End If
                        Return r
                    End Get
                End Property

                ''' <summary>
                ''' Uses the same write rule as UZ, on the PROZBER child. Nothing is written when
                ''' Compare.String finds VALUEDB already matching; otherwise VALUEDB and then VALUE
                ''' take the new value.
                ''' </summary>
                Public Property PROZ() As String
                    Get
                        Return PROZBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With PROZBER_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the PROZBER child. Reading it may create that child, just as
                ''' reading PROZ may.
                ''' </summary>
                Public ReadOnly Property PROZ_DESC() As String
                    Get
                        Return PROZBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Lookup for the UZBENBEGINNBER child. The index comes from that table's own
                ''' REFPKEYColumn, the same column the BV_UZBER_UZBENBEGINNBER relation uses.
                ''' </summary>
                Public ReadOnly Property UZBENBEGINNBER_Row() As UZBENBEGINNBERTable.UZBENBEGINNBERRow
                    Get
                        Dim ut As UZBENBEGINNBERTable = CType(GetSafeChildTableProperties("UZBENBEGINNBER"), UZBENBEGINNBERTable)
                        Dim res As ModelRowCollection = ut.IndexContainer.GetIndex(ut.REFPKEYColumn).Rows(PKEY)
                        Dim r As UZBENBEGINNBERTable.UZBENBEGINNBERRow
                        If res.Count <> 0 Then
                            r = CType(res(0), UZBENBEGINNBERTable.UZBENBEGINNBERRow)
                        Else
                            r = CType(ut.NewRow, UZBENBEGINNBERTable.UZBENBEGINNBERRow)
                            r.PKEY = Guid.NewGuid.ToString("N")
                            ' A created child takes the current PKEY, so the next read with the
                            ' same PKEY can find it through the index.
                            r.REFPKEY = PKEY
                            ut.AddRow(r)
                        End If
                        Return r
                    End Get
                End Property

                ''' <summary>
                ''' Value property for the UZBENBEGINNBER child. Its name drops the BER suffix of
                ''' the table name, as UZ and PROZ do.
                ''' </summary>
                Public Property UZBENBEGINN() As String
                    Get
                        Return UZBENBEGINNBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With UZBENBEGINNBER_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Read-only. To change this child's VALUE, go through UZBENBEGINN, which sets both
                ''' fields, or through UZBENBEGINNBER_Row directly.
                ''' </summary>
                Public ReadOnly Property UZBENBEGINN_DESC() As String
                    Get
                        Return UZBENBEGINNBER_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' The last of the four lookups. After all four value properties have been read, a
                ''' BV_UZBER row has at least one child in each child table, created on demand where
                ''' missing.
                ''' </summary>
                Public ReadOnly Property UZBENENDEBER_Row() As UZBENENDEBERTable.UZBENENDEBERRow
                    Get
                        Dim ut As UZBENENDEBERTable = CType(GetSafeChildTableProperties("UZBENENDEBER"), UZBENENDEBERTable)
                        Dim res As ModelRowCollection = ut.IndexContainer.GetIndex(ut.REFPKEYColumn).Rows(PKEY)
                        Dim r As UZBENENDEBERTable.UZBENENDEBERRow
                        If res.Count <> 0 Then
                            r = CType(res(0), UZBENENDEBERTable.UZBENENDEBERRow)
                        Else
                            r = CType(ut.NewRow, UZBENENDEBERTable.UZBENENDEBERRow)
                            r.PKEY = Guid.NewGuid.ToString("N")
                            r.REFPKEY = PKEY
                            ut.AddRow(r)
                        End If
                        Return r
                    End Get
                End Property

                ''' <summary>
                ''' Writes VALUEDB and VALUE of the UZBENENDEBER child together. A Nothing value
                ''' also goes through Compare.String, and its result alone decides whether anything
                ''' is written.
                ''' </summary>
                Public Property UZBENENDE() As String
                    Get
                        Return UZBENENDEBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With UZBENENDEBER_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Description side of UZBENENDE. Unlike the view column UZBENENDEBER_VALUE, it
                ''' goes through the row lookup and can create the child.
                ''' </summary>
                Public ReadOnly Property UZBENENDE_DESC() As String
                    Get
                        Return UZBENENDEBER_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child table holding UZBER values: PKEY, REFPKEY and IDX like the parent, plus five
        ''' string value columns. Rows link to a BV_UZBER row through REFPKEY, and BV_UZBERRow
        ''' treats the first match as that row's UZBER entry.
        ''' </summary>
        Public Class UZBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Int32)
            ''' <summary>
            ''' These five value columns are the ones the view wraps as UZBER_VALUE through
            ''' UZBER_VALUEDB.
            ''' </summary>
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor for Clone. It passes no parent table, whereas the public
            ''' constructor passes the BV_UZBERTable it belongs to.
            ''' </summary>
            Protected Sub New()
                MyBase.New("UZBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from BV_UZBERTable.CreateChildTables with the owning table. Its column setup
            ''' matches the parameterless constructor field for field, so a change to one must be
            ''' made in both.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_UZBERTable)
                MyBase.New("UZBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy is built through the protected constructor, so this code gives it no parent
            ''' table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New UZBERTable)
            End Function

            ''' <summary>
            ''' Adds all eight columns in fixed order: PKEY, REFPKEY, IDX, then the five value
            ''' columns.
            ''' </summary>
            Protected Overloads Sub AddColumns()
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
            ''' Gives each new row its RowIdentifier as PKEY. BV_UZBERRow's UZBER_Row overwrites it
            ''' with a GUID when it creates the row.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Builds and keys a row. BV_UZBERRow.UZBER_Row calls AddRow separately after calling
            ''' this.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New UZBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(UZBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns DbViewChild, the kind shared by all four child tables, while BV_UZBERTable
            ''' returns DbView.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return patc.enumTableKind.DbViewChild
                End Get
            End Property

            ''' <summary>
            ''' Typed row of UZBERTable. Every property casts _container to UZBERTable and reads or
            ''' writes one column through the base Get/Set helpers.
            ''' </summary>
            Public Class UZBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As UZBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return [Get](CType(Me._container, UZBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, UZBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(Me._container, UZBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, UZBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Int32
                    Get
                        Return [Get](CType(Me._container, UZBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        [Set](CType(Me._container, UZBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE and VALUEDB are the pair that BV_UZBERRow's UZ setter writes together.
                ''' Setting either one directly here changes only that column.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(Me._container, UZBERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](CType(Me._container, UZBERTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(Me._container, UZBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, UZBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(Me._container, UZBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, UZBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(Me._container, UZBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, UZBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is what UZ returns and what its setter compares against before writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(Me._container, UZBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, UZBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Second child table, laid out like UZBERTable but named PROZBER. It is joined through
        ''' relation BV_UZBER_PROZBER and read by BV_UZBERRow.PROZBER_Row.
        ''' </summary>
        Public Class PROZBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Int32)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            Protected Sub New()
                MyBase.New("PROZBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Public constructor taking the owning BV_UZBERTable. Like its protected twin, it must
            ''' create every column before AddColumns and InitClass run.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_UZBERTable)
                MyBase.New("PROZBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The copy comes from the protected constructor, which sets no parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New PROZBERTable)
            End Function

            Protected Overloads Sub AddColumns()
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
            ''' Sets PKEY from RowIdentifier. A PROZBER row made by PROZBER_Row then gets a GUID
            ''' instead.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New PROZBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(PROZBERRow)
                End Get
            End Property

            ''' <summary>
            ''' Returns the same DbViewChild kind as the other child tables.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return patc.enumTableKind.DbViewChild
                End Get
            End Property

            ''' <summary>
            ''' Typed access to PROZBER columns. The _container cast throws InvalidCastException if
            ''' the row sits in a table of another type.
            ''' </summary>
            Public Class PROZBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As PROZBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return [Get](CType(Me._container, PROZBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, PROZBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(Me._container, PROZBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, PROZBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Int32
                    Get
                        Return [Get](CType(Me._container, PROZBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        [Set](CType(Me._container, PROZBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' PROZ's setter writes this column right after VALUEDB when the value changes.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(Me._container, PROZBERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](CType(Me._container, PROZBERTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(Me._container, PROZBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, PROZBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(Me._container, PROZBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, PROZBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(Me._container, PROZBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, PROZBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' PROZ reads this column and compares the new value against it before writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(Me._container, PROZBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, PROZBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Third child table, named UZBENBEGINNBER, with the same eight columns. Relation
        ''' BV_UZBER_UZBENBEGINNBER joins its REFPKEY to BV_UZBERTable.PKEY.
        ''' </summary>
        Public Class UZBENBEGINNBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Int32)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            Protected Sub New()
                MyBase.New("UZBENBEGINNBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor used under a BV_UZBERTable. Its name string must stay UZBENBEGINNBER,
            ''' because the parent's relation, the row lookup and the view's CreateColumns all fetch
            ''' the table by that string.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_UZBERTable)
                MyBase.New("UZBENBEGINNBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The clone is built from the parameterless constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New UZBENBEGINNBERTable)
            End Function

            Protected Overloads Sub AddColumns()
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
            ''' New rows start with RowIdentifier as PKEY until UZBENBEGINNBER_Row puts a GUID
            ''' there.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New UZBENBEGINNBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(UZBENBEGINNBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return patc.enumTableKind.DbViewChild
                End Get
            End Property

            ''' <summary>
            ''' Typed row of UZBENBEGINNBERTable; each property reaches its column through a cast of
            ''' _container.
            ''' </summary>
            Public Class UZBENBEGINNBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As UZBENBEGINNBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return [Get](CType(Me._container, UZBENBEGINNBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, UZBENBEGINNBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(Me._container, UZBENBEGINNBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, UZBENBEGINNBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Int32
                    Get
                        Return [Get](CType(Me._container, UZBENBEGINNBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        [Set](CType(Me._container, UZBENBEGINNBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' UZBENBEGINN sets this column together with VALUEDB when the value changes, and
                ''' UZBENBEGINN_DESC reads it.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(Me._container, UZBENBEGINNBERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](CType(Me._container, UZBENBEGINNBERTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(Me._container, UZBENBEGINNBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, UZBENBEGINNBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(Me._container, UZBENBEGINNBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, UZBENBEGINNBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(Me._container, UZBENBEGINNBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, UZBENBEGINNBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' UZBENBEGINN reads this column and compares new values against it.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(Me._container, UZBENBEGINNBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, UZBENBEGINNBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Fourth child table, UZBENENDEBER, with the same structure. It is reached through
        ''' relation BV_UZBER_UZBENENDEBER and through BV_UZBERRow.UZBENENDEBER_Row.
        ''' </summary>
        Public Class UZBENENDEBERTable
            Inherits ObroFen.Data.Specialized.ModelTable
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Int32)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            Protected Sub New()
                MyBase.New("UZBENENDEBER")
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' As with the other children, the name passed here is the key the parent table and the
            ''' view use to find this table.
            ''' </summary>
            Public Sub New(ByVal parentTable As BV_UZBERTable)
                MyBase.New("UZBENENDEBER", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ModelColumn(Of Int32)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Clones start from the protected constructor with no parent table.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New UZBENENDEBERTable)
            End Function

            Protected Overloads Sub AddColumns()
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
            ''' PKEY comes from RowIdentifier here; the parent row's lookup replaces it with a GUID
            ''' for children it creates.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New UZBENENDEBERRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(UZBENENDEBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return patc.enumTableKind.DbViewChild
                End Get
            End Property

            ''' <summary>
            ''' Typed row of UZBENENDEBERTable, read and written by UZBENENDE and UZBENENDE_DESC on
            ''' the parent row.
            ''' </summary>
            Public Class UZBENENDEBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(ByVal table As UZBENENDEBERTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY() As String
                    Get
                        Return [Get](CType(Me._container, UZBENENDEBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, UZBENENDEBERTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY() As String
                    Get
                        Return [Get](CType(Me._container, UZBENENDEBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, UZBENENDEBERTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX() As Int32
                    Get
                        Return [Get](CType(Me._container, UZBENENDEBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Int32)
                        [Set](CType(Me._container, UZBENENDEBERTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Written together with VALUEDB by UZBENENDE when Compare.String reports a change.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return [Get](CType(Me._container, UZBENENDEBERTable).VALUEColumn)
                    End Get
                    Set(ByVal newValue As String)
                        [Set](CType(Me._container, UZBENENDEBERTable).VALUEColumn, newValue)
                    End Set
                End Property

                Public Property VALUEFIC() As String
                    Get
                        Return [Get](CType(Me._container, UZBENENDEBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, UZBENENDEBERTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE() As String
                    Get
                        Return [Get](CType(Me._container, UZBENENDEBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, UZBENENDEBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return [Get](CType(Me._container, UZBENENDEBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, UZBENENDEBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The column UZBENENDE returns and compares against.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return [Get](CType(Me._container, UZBENENDEBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        [Set](CType(Me._container, UZBENENDEBERTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class BV_UZBERRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' These properties read and write through the view columns of the containing
            ''' BV_UZBERView, casting _container to that type. DisplayName labels each VALUE column
            ''' as &lt;table&gt;_DESC and each VALUEDB column with the bare table name, matching the
            ''' row-level value and _DESC properties. The other three columns keep their property
            ''' names as labels.
            ''' </summary>
            <System.ComponentModel.DisplayName("UZBER_DESC")> _
            Public Property UZBER_VALUE() As String
                Get
                    Return [Get](CType(Me._container, BV_UZBERView).UZBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, BV_UZBERView).UZBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("UZBER_VALUEFIC")> _
            Public Property UZBER_VALUEFIC() As String
                Get
                    Return [Get](CType(Me._container, BV_UZBERView).UZBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, BV_UZBERView).UZBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("UZBER_VALUEQMODE")> _
            Public Property UZBER_VALUEQMODE() As String
                Get
                    Return [Get](CType(Me._container, BV_UZBERView).UZBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, BV_UZBERView).UZBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("UZBER_VALUEINFOCONDPARAM")> _
            Public Property UZBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(Me._container, BV_UZBERView).UZBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, BV_UZBERView).UZBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Labelled UZBER, in line with BV_UZBERRow.UZ, which also returns VALUEDB.
            ''' </summary>
            <System.ComponentModel.DisplayName("UZBER")> _
            Public Property UZBER_VALUEDB() As String
                Get
                    Return [Get](CType(Me._container, BV_UZBERView).UZBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, BV_UZBERView).UZBER_VALUEDBColumn, value)
                End Set
            End Property


            ''' <summary>
            ''' PROZBER group, following the same labelling rule.
            ''' </summary>
            <System.ComponentModel.DisplayName("PROZBER_DESC")> _
            Public Property PROZBER_VALUE() As String
                Get
                    Return [Get](CType(Me._container, BV_UZBERView).PROZBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, BV_UZBERView).PROZBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("PROZBER_VALUEFIC")> _
            Public Property PROZBER_VALUEFIC() As String
                Get
                    Return [Get](CType(Me._container, BV_UZBERView).PROZBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, BV_UZBERView).PROZBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("PROZBER_VALUEQMODE")> _
            Public Property PROZBER_VALUEQMODE() As String
                Get
                    Return [Get](CType(Me._container, BV_UZBERView).PROZBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, BV_UZBERView).PROZBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("PROZBER_VALUEINFOCONDPARAM")> _
            Public Property PROZBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(Me._container, BV_UZBERView).PROZBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, BV_UZBERView).PROZBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Bare table name as label, since this is the VALUEDB column.
            ''' </summary>
            <System.ComponentModel.DisplayName("PROZBER")> _
            Public Property PROZBER_VALUEDB() As String
                Get
                    Return [Get](CType(Me._container, BV_UZBERView).PROZBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, BV_UZBERView).PROZBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' UZBENBEGINNBER group; VALUE is again labelled with the _DESC suffix.
            ''' </summary>
            <System.ComponentModel.DisplayName("UZBENBEGINNBER_DESC")> _
            Public Property UZBENBEGINNBER_VALUE() As String
                Get
                    Return [Get](CType(Me._container, BV_UZBERView).UZBENBEGINNBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, BV_UZBERView).UZBENBEGINNBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("UZBENBEGINNBER_VALUEFIC")> _
            Public Property UZBENBEGINNBER_VALUEFIC() As String
                Get
                    Return [Get](CType(Me._container, BV_UZBERView).UZBENBEGINNBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, BV_UZBERView).UZBENBEGINNBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("UZBENBEGINNBER_VALUEQMODE")> _
            Public Property UZBENBEGINNBER_VALUEQMODE() As String
                Get
                    Return [Get](CType(Me._container, BV_UZBERView).UZBENBEGINNBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, BV_UZBERView).UZBENBEGINNBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("UZBENBEGINNBER_VALUEINFOCONDPARAM")> _
            Public Property UZBENBEGINNBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(Me._container, BV_UZBERView).UZBENBEGINNBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, BV_UZBERView).UZBENBEGINNBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB of UZBENBEGINNBER, labelled with the table name alone.
            ''' </summary>
            <System.ComponentModel.DisplayName("UZBENBEGINNBER")> _
            Public Property UZBENBEGINNBER_VALUEDB() As String
                Get
                    Return [Get](CType(Me._container, BV_UZBERView).UZBENBEGINNBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, BV_UZBERView).UZBENBEGINNBER_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' UZBENENDEBER group, the last five view columns.
            ''' </summary>
            <System.ComponentModel.DisplayName("UZBENENDEBER_DESC")> _
            Public Property UZBENENDEBER_VALUE() As String
                Get
                    Return [Get](CType(Me._container, BV_UZBERView).UZBENENDEBER_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, BV_UZBERView).UZBENENDEBER_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("UZBENENDEBER_VALUEFIC")> _
            Public Property UZBENENDEBER_VALUEFIC() As String
                Get
                    Return [Get](CType(Me._container, BV_UZBERView).UZBENENDEBER_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, BV_UZBERView).UZBENENDEBER_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("UZBENENDEBER_VALUEQMODE")> _
            Public Property UZBENENDEBER_VALUEQMODE() As String
                Get
                    Return [Get](CType(Me._container, BV_UZBERView).UZBENENDEBER_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, BV_UZBERView).UZBENENDEBER_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("UZBENENDEBER_VALUEINFOCONDPARAM")> _
            Public Property UZBENENDEBER_VALUEINFOCONDPARAM() As String
                Get
                    Return [Get](CType(Me._container, BV_UZBERView).UZBENENDEBER_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, BV_UZBERView).UZBENENDEBER_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Last property, labelled UZBENENDEBER, over the VALUEDB column added last in
            ''' CreateColumns.
            ''' </summary>
            <System.ComponentModel.DisplayName("UZBENENDEBER")> _
            Public Property UZBENENDEBER_VALUEDB() As String
                Get
                    Return [Get](CType(Me._container, BV_UZBERView).UZBENENDEBER_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    [Set](CType(Me._container, BV_UZBERView).UZBENENDEBER_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
