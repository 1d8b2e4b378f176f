' Defines a typed in-memory model for AKTEST17 records: a parent table with four data columns, and
' four child tables (ERGGERICHT, ERGTXT, ERGVERFART, ERGZNR) that each point back to it through a
' REFPKEY matching the parent's PKEY. A view flattens the parent columns and five columns from
' every child into one 24-column row. The parent table's public constructor first builds its
' columns, then creates the children, then the four relations. CreateView picks a view constructor
' from the kind of parent row it receives. The parent row's four child-backed properties find or
' create the one child row they use, and the view's row type exposes the same cells by view
' column.
Imports PatConstants       ' Constantes und Enumerations
Imports ObroFen.Collections    ' generische Container für Datenbanken
Imports ObroFen.Data           ' Datenbank-Definitionen
Imports ObroFen.Data.Generic   ' generische Datenbank-Klassen
Imports ObroFen.Fields
Imports ObroFen.Interfaces
Imports ObroFen.SysInfractructure
Imports ObroFen.Common

Namespace BaseTypes.P6.AKTE
    ''' <summary>
    ''' A flattened view over AKTEST17 and its four child tables. Every constructor passes the fixed
    ''' base name "AKTE_AKTEST17" whatever source it gets. The view produces AKTEST17RowView rows
    ''' whose properties resolve their cells through the column fields that CreateColumns assigns.
    ''' </summary>
    Public Class AKTEST17View

        Inherits ObroFen.Data.Specialized.ModelView


        ''' <summary>
        ''' These view columns come from the AKTEST17 table itself: one String and three Date
        ''' columns. This field and all the fields below are assigned only in CreateColumns, so they
        ''' hold Nothing until that method has run.
        ''' </summary>
        Protected _AKTEST17_ERGAKTZEIColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _AKTEST17_ERGDATEINRColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Protected _AKTEST17_ERGDATVERKColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Protected _AKTEST17_ERGDATZUGColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        ''' <summary>
        ''' Each child table contributes five view columns in the same order: VALUE, VALUEFIC,
        ''' VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB. This group reads from ERGGERICHT, and the
        ''' three groups that follow repeat the pattern for the other children.
        ''' </summary>
        Protected _ERGGERICHT_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ERGGERICHT_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ERGGERICHT_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ERGGERICHT_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ERGGERICHT_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' ERGTXT group, filled from the ERGTXTTable fetched as t2 in CreateColumns.
        ''' </summary>
        Protected _ERGTXT_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ERGTXT_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ERGTXT_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ERGTXT_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ERGTXT_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' ERGVERFART group, filled from the ERGVERFARTTable fetched as t3 in CreateColumns.
        ''' </summary>
        Protected _ERGVERFART_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ERGVERFART_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ERGVERFART_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ERGVERFART_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ERGVERFART_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' ERGZNR group, filled from the ERGZNRTable fetched as t4 in CreateColumns. It is the last
        ''' group added, so it occupies the final five column positions.
        ''' </summary>
        Protected _ERGZNR_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ERGZNR_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ERGZNR_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ERGZNR_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _ERGZNR_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a view directly over a table with no parent row. CreateView uses this overload
        ''' when its parentRow argument is Nothing.
        ''' </summary>
        Public Sub New(mt As AKTEST17Table)
            MyBase.New("AKTE_AKTEST17", mt)
        End Sub

        ''' <summary>
        ''' Builds a view scoped to a parent AKTE row view through the given relation. The relation
        ''' is handed to the base ModelView unchanged.
        ''' </summary>
        Public Sub New(parentRow As AKTEView.AKTERowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTE_AKTEST17", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the previous overload, but for a plain AKTE table row instead of its row-view
        ''' wrapper. CreateView tests for AKTERowView before it tests for this type.
        ''' </summary>
        Public Sub New(parentRow As AKTEView.AKTETable.AKTERow, relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTE_AKTEST17", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Overload for an AKTEST17RowView as parent, so a view can be opened relative to a row of
        ''' this view's own row type.
        ''' </summary>
        Public Sub New(parentRow As AKTEST17RowView, relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTE_AKTEST17", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Overload for a raw AKTEST17Row as parent. All five constructors keep the same name and
        ''' differ only in the source they give the base class.
        ''' </summary>
        Public Sub New(parentRow As AKTEST17Table.AKTEST17Row, relation As ObroFen.Data.ModelRelation)
            MyBase.New("AKTE_AKTEST17", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Creates the 24 view columns and registers them in Columns. Each view column is built
        ''' from a name of the form table_column plus the matching typed column of its source table.
        ''' For example, "ERGTXT_VALUEDB" is built from ERGTXTTable.VALUEDBColumn. The order of the
        ''' Add calls fixes the column order: the four AKTEST17 columns come first, then five per
        ''' child in the order ERGGERICHT, ERGTXT, ERGVERFART, ERGZNR.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' Source tables are fetched from _tables by the same strings the table constructors
            ' pass to their base. The two must be kept in step if a table is ever renamed.
            ' Assigning each result to a typed local makes that table's typed column fields
            ' reachable below.
            Dim t As AKTEST17Table = _tables.Value("AKTEST17")
            Dim t1 As ERGGERICHTTable = _tables.Value("ERGGERICHT")
            Dim t2 As ERGTXTTable = _tables.Value("ERGTXT")
            Dim t3 As ERGVERFARTTable = _tables.Value("ERGVERFART")
            Dim t4 As ERGZNRTable = _tables.Value("ERGZNR")
            ' For parent columns, the view name is the table column name with "AKTEST17_" in
            ' front. Both generic arguments follow the source column's type: String here, Date for
            ' the next three.
            _AKTEST17_ERGAKTZEIColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("AKTEST17_ERGAKTZEI", t.ERGAKTZEIColumn)
            Columns.Add(_AKTEST17_ERGAKTZEIColumn)
            _AKTEST17_ERGDATEINRColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("AKTEST17_ERGDATEINR", t.ERGDATEINRColumn)
            Columns.Add(_AKTEST17_ERGDATEINRColumn)
            _AKTEST17_ERGDATVERKColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("AKTEST17_ERGDATVERK", t.ERGDATVERKColumn)
            Columns.Add(_AKTEST17_ERGDATVERKColumn)
            _AKTEST17_ERGDATZUGColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("AKTEST17_ERGDATZUG", t.ERGDATZUGColumn)
            Columns.Add(_AKTEST17_ERGDATZUGColumn)
            ' From here on the sources are child-table columns. The child table name is used as
            ' the prefix, so the shared column name VALUE yields four distinct view columns such
            ' as ERGGERICHT_VALUE and ERGTXT_VALUE.
            _ERGGERICHT_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERGGERICHT_VALUE", t1.VALUEColumn)
            Columns.Add(_ERGGERICHT_VALUEColumn)
            _ERGGERICHT_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERGGERICHT_VALUEFIC", t1.VALUEFICColumn)
            Columns.Add(_ERGGERICHT_VALUEFICColumn)
            _ERGGERICHT_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERGGERICHT_VALUEQMODE", t1.VALUEQMODEColumn)
            Columns.Add(_ERGGERICHT_VALUEQMODEColumn)
            _ERGGERICHT_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERGGERICHT_VALUEINFOCONDPARAM", t1.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ERGGERICHT_VALUEINFOCONDPARAMColumn)
            ' VALUEDB is the cell that the parent row's ERGGERICHT property reads and writes.
            ' VALUE, added first in this block, is what ERGGERICHT_DESC returns. The row view's
            ' display names follow the same split.
            _ERGGERICHT_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERGGERICHT_VALUEDB", t1.VALUEDBColumn)
            Columns.Add(_ERGGERICHT_VALUEDBColumn)
            ' ERGTXT block, built from t2 in the same five-column order as the ERGGERICHT block.
            _ERGTXT_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERGTXT_VALUE", t2.VALUEColumn)
            Columns.Add(_ERGTXT_VALUEColumn)
            _ERGTXT_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERGTXT_VALUEFIC", t2.VALUEFICColumn)
            Columns.Add(_ERGTXT_VALUEFICColumn)
            _ERGTXT_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERGTXT_VALUEQMODE", t2.VALUEQMODEColumn)
            Columns.Add(_ERGTXT_VALUEQMODEColumn)
            _ERGTXT_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERGTXT_VALUEINFOCONDPARAM", t2.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ERGTXT_VALUEINFOCONDPARAMColumn)
            _ERGTXT_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERGTXT_VALUEDB", t2.VALUEDBColumn)
            Columns.Add(_ERGTXT_VALUEDBColumn)
            ' ERGVERFART block, built from t3 with the same five source columns.
            _ERGVERFART_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERGVERFART_VALUE", t3.VALUEColumn)
            Columns.Add(_ERGVERFART_VALUEColumn)
            _ERGVERFART_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERGVERFART_VALUEFIC", t3.VALUEFICColumn)
            Columns.Add(_ERGVERFART_VALUEFICColumn)
            _ERGVERFART_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERGVERFART_VALUEQMODE", t3.VALUEQMODEColumn)
            Columns.Add(_ERGVERFART_VALUEQMODEColumn)
            _ERGVERFART_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERGVERFART_VALUEINFOCONDPARAM", t3.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ERGVERFART_VALUEINFOCONDPARAMColumn)
            _ERGVERFART_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERGVERFART_VALUEDB", t3.VALUEDBColumn)
            Columns.Add(_ERGVERFART_VALUEDBColumn)
            ' ERGZNR block, built from t4. It ends the column list.
            _ERGZNR_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERGZNR_VALUE", t4.VALUEColumn)
            Columns.Add(_ERGZNR_VALUEColumn)
            _ERGZNR_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERGZNR_VALUEFIC", t4.VALUEFICColumn)
            Columns.Add(_ERGZNR_VALUEFICColumn)
            _ERGZNR_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERGZNR_VALUEQMODE", t4.VALUEQMODEColumn)
            Columns.Add(_ERGZNR_VALUEQMODEColumn)
            _ERGZNR_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERGZNR_VALUEINFOCONDPARAM", t4.VALUEINFOCONDPARAMColumn)
            Columns.Add(_ERGZNR_VALUEINFOCONDPARAMColumn)
            _ERGZNR_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("ERGZNR_VALUEDB", t4.VALUEDBColumn)
            Columns.Add(_ERGZNR_VALUEDBColumn)
        End Sub

        ''' <summary>
        ''' Read-only accessors for the view column fields. AKTEST17RowView calls one of them on
        ''' every get and set, and each returns Nothing if read before CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property AKTEST17_ERGAKTZEIColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _AKTEST17_ERGAKTZEIColumn
            End Get
        End Property

        ''' <summary>
        ''' The three Date accessors hand out ModelColumn(Of Date, Date). The Date-typed row view
        ''' properties pass these columns to [Get] and [Set].
        ''' </summary>
        Public ReadOnly Property AKTEST17_ERGDATEINRColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return _AKTEST17_ERGDATEINRColumn
            End Get
        End Property

        Public ReadOnly Property AKTEST17_ERGDATVERKColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return _AKTEST17_ERGDATVERKColumn
            End Get
        End Property

        Public ReadOnly Property AKTEST17_ERGDATZUGColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return _AKTEST17_ERGDATZUGColumn
            End Get
        End Property

        ''' <summary>
        ''' Accessors for the ERGGERICHT block. The ERGTXT, ERGVERFART and ERGZNR blocks below
        ''' follow the same five-member pattern.
        ''' </summary>
        Public ReadOnly Property ERGGERICHT_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ERGGERICHT_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ERGGERICHT_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ERGGERICHT_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ERGGERICHT_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ERGGERICHT_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ERGGERICHT_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ERGGERICHT_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Returns the view column that the row view exposes under the display name "ERGGERICHT".
        ''' </summary>
        Public ReadOnly Property ERGGERICHT_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ERGGERICHT_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ERGTXT_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ERGTXT_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ERGTXT_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ERGTXT_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ERGTXT_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ERGTXT_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ERGTXT_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ERGTXT_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ERGTXT_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ERGTXT_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ERGVERFART_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ERGVERFART_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ERGVERFART_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ERGVERFART_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ERGVERFART_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ERGVERFART_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ERGVERFART_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ERGVERFART_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ERGVERFART_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ERGVERFART_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' ERGZNR accessors, matching the last five columns added in CreateColumns.
        ''' </summary>
        Public ReadOnly Property ERGZNR_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ERGZNR_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ERGZNR_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ERGZNR_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ERGZNR_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ERGZNR_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ERGZNR_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ERGZNR_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ERGZNR_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return _ERGZNR_VALUEDBColumn
            End Get
        End Property

        ''' <summary>
        ''' Wraps an underlying row in a row view. The CType requires an AKTEST17Row and raises
        ''' InvalidCastException for any other row type, while Nothing passes through unchanged.
        ''' Passing Me lets the row view later cast its container back to AKTEST17View.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New AKTEST17RowView(Me, CType(innerRow, AKTEST17Table.AKTEST17Row))
        End Function

        ''' <summary>
        ''' Reports AKTEST17RowView, which is the same type NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As System.Type
            Get
                Return GetType(AKTEST17RowView)
            End Get
        End Property

        ''' <summary>
        ''' Parent table of the model. It holds the primary key PKEY, the link columns REFPKEY and
        ''' REFPKEYMAIN, an IDX column and four data columns. Its public constructor also builds the
        ''' four child tables and relates each of them to this table through PKEY.
        ''' </summary>
        Public Class AKTEST17Table

            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' Column objects are created once per table instance in the constructor and are
            ''' ReadOnly afterwards. Rows reach them through their container rather than holding
            ''' their own copies.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' IDX is the only Integer column in this table. The remaining data columns are String
            ''' or Date.
            ''' </summary>
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly ERGAKTZEIColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly ERGDATEINRColumn As ObroFen.Data.Generic.ModelColumn(Of Date)
            Public ReadOnly ERGDATVERKColumn As ObroFen.Data.Generic.ModelColumn(Of Date)
            Public ReadOnly ERGDATZUGColumn As ObroFen.Data.Generic.ModelColumn(Of Date)

            ''' <summary>
            ''' Protected parameterless constructor that Clone uses. It builds the same eight
            ''' columns, but this constructor itself creates neither child tables nor relations.
            ''' </summary>
            Protected Sub New()
                MyBase.New("AKTEST17")
                ' PKEY is the only column in this table created with IsPKey = True.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                ERGAKTZEIColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ERGAKTZEI")
                ERGDATEINRColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("ERGDATEINR")
                ERGDATVERKColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("ERGDATVERK")
                ERGDATZUGColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("ERGDATZUG")
                ' The column fields must exist before AddColumns registers them. InitClass runs
                ' only after all eight columns are in Columns.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor for use under an AKTE table. The order of steps is: columns first, then
            ''' child tables, then relations, then InitClass.
            ''' </summary>
            Public Sub New(parentTable As AKTEView.AKTETable)
                MyBase.New("AKTEST17", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                REFPKEYMAINColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEYMAIN")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                ERGAKTZEIColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ERGAKTZEI")
                ERGDATEINRColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("ERGDATEINR")
                ERGDATVERKColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("ERGDATVERK")
                ERGDATZUGColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("ERGDATZUG")
                AddColumns()
                ' The child tables must exist before the relations below are created. Each
                ' Column("ERGGERICHT", "REFPKEY") style lookup finds a child column by table name
                ' and column name.
                CreateChildTables()
                ' Each relation links this table's PKEY to the child's REFPKEY. That is the same
                ' pair the row's find-or-create accessors use when they search the child's REFPKEY
                ' index for the parent's PKEY. Relation names are "AKTEST17_" plus the child table
                ' name.
                CreateRelation("AKTEST17_ERGGERICHT", Columns.Column("PKEY"), Column("ERGGERICHT", "REFPKEY"), True)
                CreateRelation("AKTEST17_ERGTXT", Columns.Column("PKEY"), Column("ERGTXT", "REFPKEY"), True)
                CreateRelation("AKTEST17_ERGVERFART", Columns.Column("PKEY"), Column("ERGVERFART", "REFPKEY"), True)
                CreateRelation("AKTEST17_ERGZNR", Columns.Column("PKEY"), Column("ERGZNR", "REFPKEY"), True)
                ' InitClass runs last, once all columns, child tables and relations are in place.
                InitClass()
            End Sub

            ''' <summary>
            ''' Builds the copy from the protected constructor and hands it to InitClone. Any
            ''' children or relations on the copy come only from what InitClone does, because that
            ''' constructor creates none.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New AKTEST17Table)
            End Function

            ''' <summary>
            ''' Registers the eight column fields in declaration order. Both constructors call this
            ''' right after creating the fields, so a new column must be created in both
            ''' constructors and also added here.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(ERGAKTZEIColumn)
                Columns.Add(ERGDATEINRColumn)
                Columns.Add(ERGDATVERKColumn)
                Columns.Add(ERGDATZUGColumn)
            End Sub

            ''' <summary>
            ''' Overridable, so a derived table can supply other children. Each child table is
            ''' constructed with Me as its parent, and nothing here stores the new instances. Later
            ''' code reaches them only by name, so their link to this table comes from the reference
            ''' passed to their constructors.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim _new1 = New ERGGERICHTTable(Me)
                Dim _new2 = New ERGTXTTable(Me)
                Dim _new3 = New ERGVERFARTTable(Me)
                Dim _new4 = New ERGZNRTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses a view constructor from the run-time type of parentRow. A missing row gives
            ''' a table-wide view, and each of the four known row types gets its matching overload
            ''' with the relation passed through. Any other type falls to the base class. The tests
            ''' run top to bottom, so a row that matches several types uses the earliest branch.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                ' Nothing means there is no parent context. The view is built directly over this
                ' table and parentRelation is not used.
                If parentRow Is Nothing Then
                    Return New AKTEST17View(Me)
                ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                    Return New AKTEST17View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                    Return New AKTEST17View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST17RowView Then
                    Return New AKTEST17View(CType(parentRow, AKTEST17RowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST17Table.AKTEST17Row Then
                    Return New AKTEST17View(CType(parentRow, AKTEST17Table.AKTEST17Row), parentRelation)
                End If
                ' Reached only for a non-null parentRow whose type matches none of the four
                ' branches above.
                Return MyBase.CreateView(parentRelation, parentRow)
            End Function

            ''' <summary>
            ''' Writes each new row's RowIdentifier into the primary key column before the row is
            ''' returned. A new row therefore has a PKEY value even before the caller sets one.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Row creation through this table always runs the constructor and then InitRow, which
            ''' gives the key its initial value.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New AKTEST17Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(AKTEST17Row)
                End Get
            End Property

            ''' <summary>
            ''' This table reports the View kind, whereas the four child tables report MicroTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.View
                End Get
            End Property

            ''' <summary>
            ''' Typed row of the parent table. The plain properties each map to one cell through the
            ''' container's column fields. The ERGGERICHT, ERGTXT, ERGVERFART and ERGZNR properties
            ''' each read or write a single child row, creating it on first access.
            ''' </summary>
            Public Class AKTEST17Row

                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As AKTEST17Table)
                    MyBase.New(table)
                End Sub

                ' PK : PKEY, FK : REFPKEY

                Public Property PKEY As String
                    Get
                        ' _container is cast to AKTEST17Table on every access. A row held by any
                        ' other container type makes the cast throw InvalidCastException.
                        Return [Get](CType(_container, AKTEST17Table).PKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, AKTEST17Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, AKTEST17Table).REFPKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, AKTEST17Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        Return [Get](CType(_container, AKTEST17Table).REFPKEYMAINColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, AKTEST17Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' IDX is stored as Integer, and the setter passes the value to [Set] unchanged.
                ''' </summary>
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, AKTEST17Table).IDXColumn)
                    End Get

                    Set(value As Integer)
                        [Set](CType(_container, AKTEST17Table).IDXColumn, value)
                    End Set
                End Property

                Public Property ERGAKTZEI As String
                    Get
                        Return [Get](CType(_container, AKTEST17Table).ERGAKTZEIColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, AKTEST17Table).ERGAKTZEIColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' The three Date properties behave like the String ones, but use the Date columns
                ''' of the table.
                ''' </summary>
                Public Property ERGDATEINR As Date
                    Get
                        Return [Get](CType(_container, AKTEST17Table).ERGDATEINRColumn)
                    End Get

                    Set(value As Date)
                        [Set](CType(_container, AKTEST17Table).ERGDATEINRColumn, value)
                    End Set
                End Property

                Public Property ERGDATVERK As Date
                    Get
                        Return [Get](CType(_container, AKTEST17Table).ERGDATVERKColumn)
                    End Get

                    Set(value As Date)
                        [Set](CType(_container, AKTEST17Table).ERGDATVERKColumn, value)
                    End Set
                End Property

                Public Property ERGDATZUG As Date
                    Get
                        Return [Get](CType(_container, AKTEST17Table).ERGDATZUGColumn)
                    End Get

                    Set(value As Date)
                        [Set](CType(_container, AKTEST17Table).ERGDATZUGColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Find-or-create accessor for this row's ERGGERICHT child. It locates the child
                ''' table by name, queries that table's REFPKEY index with this row's PKEY, and
                ''' returns the first match. If nothing matches, it makes a new child row, gives it
                ''' a fresh key, sets REFPKEY to this row's PKEY, adds it to the child table and
                ''' returns it. Reading this property can therefore add a row.
                ''' </summary>
                Public ReadOnly Property ERGGERICHT_Row As ERGGERICHTTable.ERGGERICHTRow
                    Get
                        Dim _childTable As ERGGERICHTTable = GetSafeChildTableProperties("ERGGERICHT")
                        ' The index is keyed by REFPKEY and queried with this row's PKEY. For
                        ' example, PKEY "A1" returns every ERGGERICHT row whose REFPKEY is "A1".
                        Dim rowList As ObroFen.Data.Collections.ModelRowCollection = _childTable.IndexContainer.GetIndex(_childTable.REFPKEYColumn).Rows(PKEY)
                        ' When no child exists yet, the accessor creates one instead of returning
                        ' Nothing, so callers never receive a missing child from this property.
                        If rowList.Count = 0 Then
                            Dim _newRow As ERGGERICHTTable.ERGGERICHTRow = _childTable.NewRow
                            ' The key that InitRow set is replaced by a new Guid in "N" format: 32
                            ' hexadecimal digits with no hyphens.
                            _newRow.PKEY = System.Guid.NewGuid.ToString("N")
                            ' Setting REFPKEY to this row's PKEY is what lets the index lookup
                            ' above match the new row on later reads.
                            _newRow.REFPKEY = PKEY
                            ' The row joins the child table before it is returned, even when the
                            ' caller only meant to read a value.
                            _childTable.AddRow(_newRow)
                            Return _newRow
                        Else
                            ' If several children share this REFPKEY, only the first in the
                            ' collection's order is returned and the others are left untouched.
                            Return rowList(0)
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Reads and writes the VALUEDB cell of the ERGGERICHT child through
                ''' ERGGERICHT_Row. Both the getter and the setter therefore create the child row
                ''' when none exists.
                ''' </summary>
                Public Property ERGGERICHT As String
                    Get
                        Return ERGGERICHT_Row.VALUEDB
                    End Get

                    Set(value As String)
                        ' The With block evaluates ERGGERICHT_Row once, so the comparison and both
                        ' writes act on the same child row.
                        With ERGGERICHT_Row
                            ' Writes only when CommonFunctions.Compare.String reports that the
                            ' stored VALUEDB differs from the new value. On a change, VALUE
                            ' receives the same value, so ERGGERICHT_DESC matches afterwards.
                            ' Example: with VALUEDB "X" and VALUE "Y", setting "Z" makes both "Z",
                            ' while setting "X" writes nothing and VALUE stays "Y".
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child's VALUE cell. The ERGGERICHT setter copies VALUEDB into it on
                ''' every write that changes the value. Reading it also creates the child row if one
                ''' is missing.
                ''' </summary>
                Public ReadOnly Property ERGGERICHT_DESC As String
                    Get
                        Return ERGGERICHT_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create logic as ERGGERICHT_Row, applied to the child table found
                ''' under the name "ERGTXT".
                ''' </summary>
                Public ReadOnly Property ERGTXT_Row As ERGTXTTable.ERGTXTRow
                    Get
                        Dim _childTable As ERGTXTTable = GetSafeChildTableProperties("ERGTXT")
                        Dim rowList As ObroFen.Data.Collections.ModelRowCollection = _childTable.IndexContainer.GetIndex(_childTable.REFPKEYColumn).Rows(PKEY)
                        If rowList.Count = 0 Then
                            ' The row is created through the child table's NewRow, so InitRow runs
                            ' before the key is replaced on the next line.
                            Dim _newRow As ERGTXTTable.ERGTXTRow = _childTable.NewRow
                            _newRow.PKEY = System.Guid.NewGuid.ToString("N")
                            _newRow.REFPKEY = PKEY
                            _childTable.AddRow(_newRow)
                            Return _newRow
                        Else
                            Return rowList(0)
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' VALUEDB-backed property for the ERGTXT child. Its setter follows the same
                ''' compare-then-write rule as ERGGERICHT and keeps VALUE equal to VALUEDB on
                ''' change.
                ''' </summary>
                Public Property ERGTXT As String
                    Get
                        Return ERGTXT_Row.VALUEDB
                    End Get

                    Set(value As String)
                        With ERGTXT_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the VALUE cell of the ERGTXT child row, creating that row first if none
                ''' is linked yet.
                ''' </summary>
                Public ReadOnly Property ERGTXT_DESC As String
                    Get
                        Return ERGTXT_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create logic, applied to the child table found under the name
                ''' "ERGVERFART".
                ''' </summary>
                Public ReadOnly Property ERGVERFART_Row As ERGVERFARTTable.ERGVERFARTRow
                    Get
                        Dim _childTable As ERGVERFARTTable = GetSafeChildTableProperties("ERGVERFART")
                        Dim rowList As ObroFen.Data.Collections.ModelRowCollection = _childTable.IndexContainer.GetIndex(_childTable.REFPKEYColumn).Rows(PKEY)
                        If rowList.Count = 0 Then
                            Dim _newRow As ERGVERFARTTable.ERGVERFARTRow = _childTable.NewRow
                            ' A new ERGVERFART child also receives a 32-character "N" Guid as its
                            ' key, and this row's PKEY as its REFPKEY.
                            _newRow.PKEY = System.Guid.NewGuid.ToString("N")
                            _newRow.REFPKEY = PKEY
                            _childTable.AddRow(_newRow)
                            Return _newRow
                        Else
                            Return rowList(0)
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' VALUEDB-backed property for the ERGVERFART child. Setting an equal value, as
                ''' judged by Compare.String, leaves both VALUEDB and VALUE untouched.
                ''' </summary>
                Public Property ERGVERFART As String
                    Get
                        Return ERGVERFART_Row.VALUEDB
                    End Get

                    Set(value As String)
                        With ERGVERFART_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the VALUE cell of the ERGVERFART child row, which may have been created
                ''' by this read.
                ''' </summary>
                Public ReadOnly Property ERGVERFART_DESC As String
                    Get
                        Return ERGVERFART_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create logic, applied to the child table found under the name
                ''' "ERGZNR". Like the other three, only the first matching row is used.
                ''' </summary>
                Public ReadOnly Property ERGZNR_Row As ERGZNRTable.ERGZNRRow
                    Get
                        Dim _childTable As ERGZNRTable = GetSafeChildTableProperties("ERGZNR")
                        Dim rowList As ObroFen.Data.Collections.ModelRowCollection = _childTable.IndexContainer.GetIndex(_childTable.REFPKEYColumn).Rows(PKEY)
                        If rowList.Count = 0 Then
                            Dim _newRow As ERGZNRTable.ERGZNRRow = _childTable.NewRow
                            _newRow.PKEY = System.Guid.NewGuid.ToString("N")
                            _newRow.REFPKEY = PKEY
                            _childTable.AddRow(_newRow)
                            Return _newRow
                        Else
                            Return rowList(0)
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' VALUEDB-backed property for the ERGZNR child, using the same compare-then-write
                ''' setter as the other three.
                ''' </summary>
                Public Property ERGZNR As String
                    Get
                        Return ERGZNR_Row.VALUEDB
                    End Get

                    Set(value As String)
                        With ERGZNR_Row
                            If Not CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the VALUE cell of the ERGZNR child. It is the last of the four accessor
                ''' groups, and all four share one pattern.
                ''' </summary>
                Public ReadOnly Property ERGZNR_DESC As String
                    Get
                        Return ERGZNR_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child table for ERGGERICHT values. It holds PKEY, a REFPKEY pointing at an AKTEST17 row,
        ''' IDX, and five String value columns. It has no child tables or relations of its own and
        ''' does not override CreateView.
        ''' </summary>
        Public Class ERGGERICHTTable

            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor used by Clone. It differs from the public one only in not
            ''' passing a parent table to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New("ERGGERICHT")
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from AKTEST17Table.CreateChildTables with the parent table. The name
            ''' "ERGGERICHT" is how the parent finds this table again, in CreateRelation and in
            ''' GetSafeChildTableProperties, and how the view finds it in CreateColumns.
            ''' </summary>
            Public Sub New(parentTable As AKTEST17Table)
                MyBase.New("ERGGERICHT", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ERGGERICHTTable)
            End Function

            ''' <summary>
            ''' The five value columns are registered in the same order as the ERGGERICHT block in
            ''' AKTEST17View.CreateColumns. They are preceded by PKEY, REFPKEY and IDX, which the
            ''' view does not expose.
            ''' </summary>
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
            ''' Uses the same key stamping as the parent table. For rows created by the parent's
            ''' ERGGERICHT_Row accessor, the stamped key is overwritten with a Guid immediately
            ''' afterwards.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERGGERICHTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(ERGGERICHTRow)
                End Get
            End Property

            ''' <summary>
            ''' The MicroTable kind sets these child tables apart from the parent's View kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.MicroTable
                End Get
            End Property

            ''' <summary>
            ''' Typed child row. Each property reads or writes one cell through the ERGGERICHTTable
            ''' column fields, with no checks or conversions of its own.
            ''' </summary>
            Public Class ERGGERICHTRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As ERGGERICHTTable)
                    MyBase.New(table)
                End Sub

                ' PK : PKEY, FK : REFPKEY

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, ERGGERICHTTable).PKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGGERICHTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, ERGGERICHTTable).REFPKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGGERICHTTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, ERGGERICHTTable).IDXColumn)
                    End Get

                    Set(value As Integer)
                        [Set](CType(_container, ERGGERICHTTable).IDXColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUE is the cell surfaced as ERGGERICHT_DESC on the parent row.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, ERGGERICHTTable).VALUEColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGGERICHTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, ERGGERICHTTable).VALUEFICColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGGERICHTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, ERGGERICHTTable).VALUEQMODEColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGGERICHTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, ERGGERICHTTable).VALUEINFOCONDPARAMColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGGERICHTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the cell the parent's ERGGERICHT property compares against and
                ''' writes. Writing it directly here leaves VALUE unchanged.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, ERGGERICHTTable).VALUEDBColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGGERICHTTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child table for ERGTXT with the same column layout, constructors and row logic as
        ''' ERGGERICHTTable. Only the table name and the type names differ.
        ''' </summary>
        Public Class ERGTXTTable

            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Protected Sub New()
                MyBase.New("ERGTXT")
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The name "ERGTXT" must stay equal to the strings AKTEST17Table and AKTEST17View use
            ''' to look this table up.
            ''' </summary>
            Public Sub New(parentTable As AKTEST17Table)
                MyBase.New("ERGTXT", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ERGTXTTable)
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

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERGTXTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(ERGTXTRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.MicroTable
                End Get
            End Property

            ''' <summary>
            ''' Typed ERGTXT row with direct cell access only. Its VALUE and VALUEDB cells back the
            ''' parent's ERGTXT_DESC and ERGTXT properties.
            ''' </summary>
            Public Class ERGTXTRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As ERGTXTTable)
                    MyBase.New(table)
                End Sub

                ' PK : PKEY, FK : REFPKEY

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, ERGTXTTable).PKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGTXTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, ERGTXTTable).REFPKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGTXTTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, ERGTXTTable).IDXColumn)
                    End Get

                    Set(value As Integer)
                        [Set](CType(_container, ERGTXTTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, ERGTXTTable).VALUEColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGTXTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, ERGTXTTable).VALUEFICColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGTXTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, ERGTXTTable).VALUEQMODEColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGTXTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, ERGTXTTable).VALUEINFOCONDPARAMColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGTXTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the cell the parent's ERGTXT setter compares before writing both
                ''' VALUEDB and VALUE.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, ERGTXTTable).VALUEDBColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGTXTTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child table for ERGVERFART, laid out exactly like the other child tables and reporting
        ''' the MicroTable kind.
        ''' </summary>
        Public Class ERGVERFARTTable

            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Protected Sub New()
                MyBase.New("ERGVERFART")
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The name "ERGVERFART" must match the lookups in the parent table, in the parent row
            ''' accessor and in the view.
            ''' </summary>
            Public Sub New(parentTable As AKTEST17Table)
                MyBase.New("ERGVERFART", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ERGVERFARTTable)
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

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERGVERFARTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(ERGVERFARTRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.MicroTable
                End Get
            End Property

            ''' <summary>
            ''' Typed ERGVERFART row with direct cell access only. A write to VALUEDB here does not
            ''' touch VALUE.
            ''' </summary>
            Public Class ERGVERFARTRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As ERGVERFARTTable)
                    MyBase.New(table)
                End Sub

                ' PK : PKEY, FK : REFPKEY

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, ERGVERFARTTable).PKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGVERFARTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, ERGVERFARTTable).REFPKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGVERFARTTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, ERGVERFARTTable).IDXColumn)
                    End Get

                    Set(value As Integer)
                        [Set](CType(_container, ERGVERFARTTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, ERGVERFARTTable).VALUEColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGVERFARTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, ERGVERFARTTable).VALUEFICColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGVERFARTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, ERGVERFARTTable).VALUEQMODEColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGVERFARTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, ERGVERFARTTable).VALUEINFOCONDPARAMColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGVERFARTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the cell read by the parent's ERGVERFART property and by the view
                ''' column ERGVERFART_VALUEDB.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, ERGVERFARTTable).VALUEDBColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGVERFARTTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child table for ERGZNR, identical in structure to the other three children.
        ''' </summary>
        Public Class ERGZNRTable

            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Protected Sub New()
                MyBase.New("ERGZNR")
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' The name "ERGZNR" must match the lookups in the parent table, in the parent row
            ''' accessor and in the view.
            ''' </summary>
            Public Sub New(parentTable As AKTEST17Table)
                MyBase.New("ERGZNR", parentTable)
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }
                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return InitClone(New ERGZNRTable)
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

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERGZNRRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As System.Type
                Get
                    Return GetType(ERGZNRRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.MicroTable
                End Get
            End Property

            ''' <summary>
            ''' Typed ERGZNR row. Its key is set by InitRow and then replaced with a Guid when the
            ''' parent's ERGZNR_Row accessor creates it.
            ''' </summary>
            Public Class ERGZNRRow

                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As ERGZNRTable)
                    MyBase.New(table)
                End Sub

                ' PK : PKEY, FK : REFPKEY

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, ERGZNRTable).PKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGZNRTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, ERGZNRTable).REFPKEYColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGZNRTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, ERGZNRTable).IDXColumn)
                    End Get

                    Set(value As Integer)
                        [Set](CType(_container, ERGZNRTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, ERGZNRTable).VALUEColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGZNRTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, ERGZNRTable).VALUEFICColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGZNRTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, ERGZNRTable).VALUEQMODEColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGZNRTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, ERGZNRTable).VALUEINFOCONDPARAMColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGZNRTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' VALUEDB is the cell read by the parent's ERGZNR property and by the view column
                ''' ERGZNR_VALUEDB.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, ERGZNRTable).VALUEDBColumn)
                    End Get

                    Set(value As String)
                        [Set](CType(_container, ERGZNRTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        Partial Public Class AKTEST17RowView

            Inherits ModelRowView

            ''' <summary>
            ''' Each property reads or writes one view column through the owning AKTEST17View's
            ''' accessors, so the row must belong to such a view; NewRow passes the view as
            ''' container. For the parent columns, DisplayName drops the "AKTEST17_" prefix.
            ''' </summary>
            <System.ComponentModel.DisplayName("ERGAKTZEI")>
            Public Property AKTEST17_ERGAKTZEI As String
                Get
                    ' The cast to AKTEST17View runs on every access and throws
                    ' InvalidCastException for any other container type.
                    Return [Get](CType(_container, AKTEST17View).AKTEST17_ERGAKTZEIColumn)
                End Get

                Set(value As String)
                    [Set](CType(_container, AKTEST17View).AKTEST17_ERGAKTZEIColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The three Date properties pass Date values straight through to the view's Date
            ''' columns.
            ''' </summary>
            <System.ComponentModel.DisplayName("ERGDATEINR")>
            Public Property AKTEST17_ERGDATEINR As Date
                Get
                    Return [Get](CType(_container, AKTEST17View).AKTEST17_ERGDATEINRColumn)
                End Get

                Set(value As Date)
                    [Set](CType(_container, AKTEST17View).AKTEST17_ERGDATEINRColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ERGDATVERK")>
            Public Property AKTEST17_ERGDATVERK As Date
                Get
                    Return [Get](CType(_container, AKTEST17View).AKTEST17_ERGDATVERKColumn)
                End Get

                Set(value As Date)
                    [Set](CType(_container, AKTEST17View).AKTEST17_ERGDATVERKColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ERGDATZUG")>
            Public Property AKTEST17_ERGDATZUG As Date
                Get
                    Return [Get](CType(_container, AKTEST17View).AKTEST17_ERGDATZUGColumn)
                End Get

                Set(value As Date)
                    [Set](CType(_container, AKTEST17View).AKTEST17_ERGDATZUGColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The display name ERGGERICHT_DESC is the same name the parent row gives its
            ''' VALUE-backed property, so both label this cell alike.
            ''' </summary>
            <System.ComponentModel.DisplayName("ERGGERICHT_DESC")>
            Public Property ERGGERICHT_VALUE As String
                Get
                    Return [Get](CType(_container, AKTEST17View).ERGGERICHT_VALUEColumn)
                End Get

                Set(value As String)
                    ' Writing here sets only the VALUE cell. Unlike the parent row's ERGGERICHT
                    ' setter, nothing here writes VALUEDB as well.
                    [Set](CType(_container, AKTEST17View).ERGGERICHT_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM keep their own names as display names.
            ''' Only VALUE and VALUEDB are renamed.
            ''' </summary>
            <System.ComponentModel.DisplayName("ERGGERICHT_VALUEFIC")>
            Public Property ERGGERICHT_VALUEFIC As String
                Get
                    Return [Get](CType(_container, AKTEST17View).ERGGERICHT_VALUEFICColumn)
                End Get

                Set(value As String)
                    [Set](CType(_container, AKTEST17View).ERGGERICHT_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ERGGERICHT_VALUEQMODE")>
            Public Property ERGGERICHT_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, AKTEST17View).ERGGERICHT_VALUEQMODEColumn)
                End Get

                Set(value As String)
                    [Set](CType(_container, AKTEST17View).ERGGERICHT_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ERGGERICHT_VALUEINFOCONDPARAM")>
            Public Property ERGGERICHT_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, AKTEST17View).ERGGERICHT_VALUEINFOCONDPARAMColumn)
                End Get

                Set(value As String)
                    [Set](CType(_container, AKTEST17View).ERGGERICHT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Shown as "ERGGERICHT", matching the parent row property that reads VALUEDB. Setting
            ''' it writes VALUEDB alone, with no comparison and no copy into VALUE.
            ''' </summary>
            <System.ComponentModel.DisplayName("ERGGERICHT")>
            Public Property ERGGERICHT_VALUEDB As String
                Get
                    Return [Get](CType(_container, AKTEST17View).ERGGERICHT_VALUEDBColumn)
                End Get

                Set(value As String)
                    [Set](CType(_container, AKTEST17View).ERGGERICHT_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The ERGTXT block repeats the ERGGERICHT display naming: VALUE is shown as
            ''' ERGTXT_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("ERGTXT_DESC")>
            Public Property ERGTXT_VALUE As String
                Get
                    Return [Get](CType(_container, AKTEST17View).ERGTXT_VALUEColumn)
                End Get

                Set(value As String)
                    [Set](CType(_container, AKTEST17View).ERGTXT_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ERGTXT_VALUEFIC")>
            Public Property ERGTXT_VALUEFIC As String
                Get
                    Return [Get](CType(_container, AKTEST17View).ERGTXT_VALUEFICColumn)
                End Get

                Set(value As String)
                    [Set](CType(_container, AKTEST17View).ERGTXT_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ERGTXT_VALUEQMODE")>
            Public Property ERGTXT_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, AKTEST17View).ERGTXT_VALUEQMODEColumn)
                End Get

                Set(value As String)
                    [Set](CType(_container, AKTEST17View).ERGTXT_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ERGTXT_VALUEINFOCONDPARAM")>
            Public Property ERGTXT_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, AKTEST17View).ERGTXT_VALUEINFOCONDPARAMColumn)
                End Get

                Set(value As String)
                    [Set](CType(_container, AKTEST17View).ERGTXT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is shown as "ERGTXT", the same name as the parent row's VALUEDB-backed
            ''' property.
            ''' </summary>
            <System.ComponentModel.DisplayName("ERGTXT")>
            Public Property ERGTXT_VALUEDB As String
                Get
                    Return [Get](CType(_container, AKTEST17View).ERGTXT_VALUEDBColumn)
                End Get

                Set(value As String)
                    [Set](CType(_container, AKTEST17View).ERGTXT_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The ERGVERFART block follows the same naming: VALUE is shown as ERGVERFART_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("ERGVERFART_DESC")>
            Public Property ERGVERFART_VALUE As String
                Get
                    Return [Get](CType(_container, AKTEST17View).ERGVERFART_VALUEColumn)
                End Get

                Set(value As String)
                    [Set](CType(_container, AKTEST17View).ERGVERFART_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ERGVERFART_VALUEFIC")>
            Public Property ERGVERFART_VALUEFIC As String
                Get
                    Return [Get](CType(_container, AKTEST17View).ERGVERFART_VALUEFICColumn)
                End Get

                Set(value As String)
                    [Set](CType(_container, AKTEST17View).ERGVERFART_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ERGVERFART_VALUEQMODE")>
            Public Property ERGVERFART_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, AKTEST17View).ERGVERFART_VALUEQMODEColumn)
                End Get

                Set(value As String)
                    [Set](CType(_container, AKTEST17View).ERGVERFART_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ERGVERFART_VALUEINFOCONDPARAM")>
            Public Property ERGVERFART_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, AKTEST17View).ERGVERFART_VALUEINFOCONDPARAMColumn)
                End Get

                Set(value As String)
                    [Set](CType(_container, AKTEST17View).ERGVERFART_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is shown as "ERGVERFART". A write here changes only that cell.
            ''' </summary>
            <System.ComponentModel.DisplayName("ERGVERFART")>
            Public Property ERGVERFART_VALUEDB As String
                Get
                    Return [Get](CType(_container, AKTEST17View).ERGVERFART_VALUEDBColumn)
                End Get

                Set(value As String)
                    [Set](CType(_container, AKTEST17View).ERGVERFART_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The ERGZNR block follows the same naming: VALUE is shown as ERGZNR_DESC.
            ''' </summary>
            <System.ComponentModel.DisplayName("ERGZNR_DESC")>
            Public Property ERGZNR_VALUE As String
                Get
                    Return [Get](CType(_container, AKTEST17View).ERGZNR_VALUEColumn)
                End Get

                Set(value As String)
                    [Set](CType(_container, AKTEST17View).ERGZNR_VALUEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ERGZNR_VALUEFIC")>
            Public Property ERGZNR_VALUEFIC As String
                Get
                    Return [Get](CType(_container, AKTEST17View).ERGZNR_VALUEFICColumn)
                End Get

                Set(value As String)
                    [Set](CType(_container, AKTEST17View).ERGZNR_VALUEFICColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ERGZNR_VALUEQMODE")>
            Public Property ERGZNR_VALUEQMODE As String
                Get
                    Return [Get](CType(_container, AKTEST17View).ERGZNR_VALUEQMODEColumn)
                End Get

                Set(value As String)
                    [Set](CType(_container, AKTEST17View).ERGZNR_VALUEQMODEColumn, value)
                End Set
            End Property

            <System.ComponentModel.DisplayName("ERGZNR_VALUEINFOCONDPARAM")>
            Public Property ERGZNR_VALUEINFOCONDPARAM As String
                Get
                    Return [Get](CType(_container, AKTEST17View).ERGZNR_VALUEINFOCONDPARAMColumn)
                End Get

                Set(value As String)
                    [Set](CType(_container, AKTEST17View).ERGZNR_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUEDB is shown as "ERGZNR". It is the last of the 24 view columns, in the same
            ''' position it has in CreateColumns.
            ''' </summary>
            <System.ComponentModel.DisplayName("ERGZNR")>
            Public Property ERGZNR_VALUEDB As String
                Get
                    Return [Get](CType(_container, AKTEST17View).ERGZNR_VALUEDBColumn)
                End Get

                Set(value As String)
                    [Set](CType(_container, AKTEST17View).ERGZNR_VALUEDBColumn, value)
                End Set
            End Property

        End Class

    End Class

End Namespace
