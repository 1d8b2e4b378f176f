' Presents one AKTEST14 row, together with the single rows of its four child tables ERFID,
' ERFVIELZW1, ERFVIELZW2 and ERFVIELZW3, as one flat row view. AKTEST14Table builds its nine
' columns and creates the four child tables. It links each child through a relation from its own
' PKEY to the child's REFPKEY, and AKTEST14Row finds or creates each child row by that same key.
' CreateColumns then fetches the table instances by name and wraps selected columns as view
' columns. AKTEST14RowView exposes those view columns as properties with display names, and NewRow
' and CreateView tie rows and parent rows to this view.
#Region "Imports"

Imports System.ComponentModel
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports PatConstants
Imports ObroFen.Data.Specialized
#End Region

Namespace BaseTypes.P6.AKTE

    Partial Public Class AKTEST14View
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' View column fields. Only CreateColumns assigns them, so they and the public properties
        ''' that return them stay Nothing until CreateColumns has run. The five decimal fields wrap
        ''' AKTEST14's own value columns. PKEY, REFPKEY, REFPKEYMAIN and IDX of AKTEST14 get no view
        ''' column at all.
        ''' </summary>
        Protected _AKTEST14_ERFANTFAK1Column As ModelColumn(Of Decimal, Decimal)
        Protected _AKTEST14_ERFANTFAK2Column As ModelColumn(Of Decimal, Decimal)
        Protected _AKTEST14_ERFANTFAK3Column As ModelColumn(Of Decimal, Decimal)
        Protected _AKTEST14_ERFBETEILColumn As ModelColumn(Of Decimal, Decimal)
        Protected _AKTEST14_ERFANTEILColumn As ModelColumn(Of Decimal, Decimal)
        ''' <summary>
        ''' The ERFID group has seven fields against five for each ERFVIELZW group, because
        ''' ERFIDTable adds VALUE1 and VALUE2 to the column set the ERFVIELZW tables share.
        ''' </summary>
        Protected _ERFID_VALUEColumn As ModelColumn(Of String, String)
        Protected _ERFID_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ERFID_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ERFID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ERFID_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ERFID_VALUE1Column As ModelColumn(Of String, String)
        Protected _ERFID_VALUE2Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' Each ERFVIELZW group wraps the same five string columns: VALUE, VALUEFIC, VALUEQMODE,
        ''' VALUEINFOCONDPARAM and VALUEDB. The child tables' PKEY, REFPKEY and IDX are not mapped
        ''' into the view.
        ''' </summary>
        Protected _ERFVIELZW1_VALUEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW1_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW1_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW1_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW1_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW2_VALUEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW2_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW2_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW2_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW2_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW3_VALUEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW3_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW3_VALUEQMODEColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW3_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _ERFVIELZW3_VALUEDBColumn As ModelColumn(Of String, String)
        #Region "Constructor"

        ''' <summary>
        ''' Root-view constructor, chosen by CreateView when no parent row is given. Every
        ''' constructor passes the same view name "AKTE_AKTEST14" and differs only in what the view
        ''' is attached to, so the name stays fixed however the view is reached.
        ''' </summary>
        Public Sub New(mt As AKTEST14Table)
            MyBase.New("AKTE_AKTEST14", mt)
        End Sub

        ''' <summary>
        ''' The next two overloads take a parent AKTE row, either as its row view or as the raw
        ''' table row, plus the relation leading from it to AKTEST14. CreateView picks between them
        ''' by the runtime type of the parent row.
        ''' </summary>
        Public Sub New(parentRow As AKTEView.AKTERowView, relation As ModelRelation)
            MyBase.New("AKTE_AKTEST14", parentRow, relation)
        End Sub

        Public Sub New(parentRow As AKTEView.AKTETable.AKTERow, relation As ModelRelation)
            MyBase.New("AKTE_AKTEST14", parentRow, relation)
        End Sub

        ''' <summary>
        ''' The next two overloads take an AKTEST14 row itself as the parent, as a row view or a
        ''' table row. The relation argument therefore starts at this table; the four relations
        ''' created in the AKTEST14Table constructor are of that kind.
        ''' </summary>
        Public Sub New(parentRow As AKTEST14RowView, relation As ModelRelation)
            MyBase.New("AKTE_AKTEST14", parentRow, relation)
        End Sub

        Public Sub New(parentRow As AKTEST14Table.AKTEST14Row, relation As ModelRelation)
            MyBase.New("AKTE_AKTEST14", parentRow, relation)
        End Sub
        #End Region

        ''' <summary>
        ''' Builds the view's columns in a fixed sequence: five decimals from AKTEST14, then seven
        ''' ERFID strings, then five strings for each ERFVIELZW table. Columns receives them in call
        ''' order. Each view column is built from a column of the table instance fetched at the top
        ''' of the method, which ties it to that instance.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' Each table instance is fetched from _tables by the name its constructor passes to
            ' the base: AKTEST14, ERFID, ERFVIELZW1, ERFVIELZW2 or ERFVIELZW3. Renaming a table
            ' breaks this lookup. If an entry is Nothing, CType yields Nothing and the first
            ' column access below throws NullReferenceException. An entry of another type makes
            ' CType throw InvalidCastException.
            Dim tAKTEST14 As AKTEST14Table = CType(_tables.Value("AKTEST14"), AKTEST14Table)
            Dim tERFID As ERFIDTable = CType(_tables.Value("ERFID"), ERFIDTable)
            Dim tERFVIELZW1 As ERFVIELZW1Table = CType(_tables.Value("ERFVIELZW1"), ERFVIELZW1Table)
            Dim tERFVIELZW2 As ERFVIELZW2Table = CType(_tables.Value("ERFVIELZW2"), ERFVIELZW2Table)
            Dim tERFVIELZW3 As ERFVIELZW3Table = CType(_tables.Value("ERFVIELZW3"), ERFVIELZW3Table)

            ' The trailing argument matches the default given to the source column in
            ' AKTEST14Table, which is 0 for each decimal column. The string columns below pass
            ' Nothing, matching their table defaults. Each view column name is the table name, an
            ' underscore and the column name, and AKTEST14RowView's property names follow the same
            ' pattern.
            _AKTEST14_ERFANTFAK1Column = New ModelColumn(Of Decimal, Decimal)("AKTEST14_ERFANTFAK1", tAKTEST14.ERFANTFAK1Column, Nothing, 0)
            Columns.Add(_AKTEST14_ERFANTFAK1Column)
            _AKTEST14_ERFANTFAK2Column = New ModelColumn(Of Decimal, Decimal)("AKTEST14_ERFANTFAK2", tAKTEST14.ERFANTFAK2Column, Nothing, 0)
            Columns.Add(_AKTEST14_ERFANTFAK2Column)
            _AKTEST14_ERFANTFAK3Column = New ModelColumn(Of Decimal, Decimal)("AKTEST14_ERFANTFAK3", tAKTEST14.ERFANTFAK3Column, Nothing, 0)
            Columns.Add(_AKTEST14_ERFANTFAK3Column)
            _AKTEST14_ERFBETEILColumn = New ModelColumn(Of Decimal, Decimal)("AKTEST14_ERFBETEIL", tAKTEST14.ERFBETEILColumn, Nothing, 0)
            Columns.Add(_AKTEST14_ERFBETEILColumn)
            _AKTEST14_ERFANTEILColumn = New ModelColumn(Of Decimal, Decimal)("AKTEST14_ERFANTEIL", tAKTEST14.ERFANTEILColumn, Nothing, 0)
            Columns.Add(_AKTEST14_ERFANTEILColumn)
            ' ERFID columns are read from the ERFID table instance, not from AKTEST14. The only
            ' link between the two tables built in this file is the relation AKTEST14_ERFID, from
            ' AKTEST14's PKEY to ERFID's REFPKEY, created in AKTEST14Table.
            _ERFID_VALUEColumn = New ModelColumn(Of String, String)("ERFID_VALUE", tERFID.VALUEColumn, Nothing, Nothing)
            Columns.Add(_ERFID_VALUEColumn)
            _ERFID_VALUEFICColumn = New ModelColumn(Of String, String)("ERFID_VALUEFIC", tERFID.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_ERFID_VALUEFICColumn)
            _ERFID_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERFID_VALUEQMODE", tERFID.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_ERFID_VALUEQMODEColumn)
            _ERFID_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERFID_VALUEINFOCONDPARAM", tERFID.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_ERFID_VALUEINFOCONDPARAMColumn)
            _ERFID_VALUEDBColumn = New ModelColumn(Of String, String)("ERFID_VALUEDB", tERFID.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_ERFID_VALUEDBColumn)
            _ERFID_VALUE1Column = New ModelColumn(Of String, String)("ERFID_VALUE1", tERFID.VALUE1Column, Nothing, Nothing)
            Columns.Add(_ERFID_VALUE1Column)
            _ERFID_VALUE2Column = New ModelColumn(Of String, String)("ERFID_VALUE2", tERFID.VALUE2Column, Nothing, Nothing)
            Columns.Add(_ERFID_VALUE2Column)
            ' The three ERFVIELZW blocks repeat one pattern with their own table variable. Copying
            ' a block for another table means changing the table variable on every line. A
            ' leftover variable would wrap the wrong table's column under the new view name.
            _ERFVIELZW1_VALUEColumn = New ModelColumn(Of String, String)("ERFVIELZW1_VALUE", tERFVIELZW1.VALUEColumn, Nothing, Nothing)
            Columns.Add(_ERFVIELZW1_VALUEColumn)
            _ERFVIELZW1_VALUEFICColumn = New ModelColumn(Of String, String)("ERFVIELZW1_VALUEFIC", tERFVIELZW1.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_ERFVIELZW1_VALUEFICColumn)
            _ERFVIELZW1_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERFVIELZW1_VALUEQMODE", tERFVIELZW1.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_ERFVIELZW1_VALUEQMODEColumn)
            _ERFVIELZW1_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERFVIELZW1_VALUEINFOCONDPARAM", tERFVIELZW1.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_ERFVIELZW1_VALUEINFOCONDPARAMColumn)
            _ERFVIELZW1_VALUEDBColumn = New ModelColumn(Of String, String)("ERFVIELZW1_VALUEDB", tERFVIELZW1.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_ERFVIELZW1_VALUEDBColumn)
            _ERFVIELZW2_VALUEColumn = New ModelColumn(Of String, String)("ERFVIELZW2_VALUE", tERFVIELZW2.VALUEColumn, Nothing, Nothing)
            Columns.Add(_ERFVIELZW2_VALUEColumn)
            _ERFVIELZW2_VALUEFICColumn = New ModelColumn(Of String, String)("ERFVIELZW2_VALUEFIC", tERFVIELZW2.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_ERFVIELZW2_VALUEFICColumn)
            _ERFVIELZW2_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERFVIELZW2_VALUEQMODE", tERFVIELZW2.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_ERFVIELZW2_VALUEQMODEColumn)
            _ERFVIELZW2_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERFVIELZW2_VALUEINFOCONDPARAM", tERFVIELZW2.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_ERFVIELZW2_VALUEINFOCONDPARAMColumn)
            _ERFVIELZW2_VALUEDBColumn = New ModelColumn(Of String, String)("ERFVIELZW2_VALUEDB", tERFVIELZW2.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_ERFVIELZW2_VALUEDBColumn)
            _ERFVIELZW3_VALUEColumn = New ModelColumn(Of String, String)("ERFVIELZW3_VALUE", tERFVIELZW3.VALUEColumn, Nothing, Nothing)
            Columns.Add(_ERFVIELZW3_VALUEColumn)
            _ERFVIELZW3_VALUEFICColumn = New ModelColumn(Of String, String)("ERFVIELZW3_VALUEFIC", tERFVIELZW3.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_ERFVIELZW3_VALUEFICColumn)
            _ERFVIELZW3_VALUEQMODEColumn = New ModelColumn(Of String, String)("ERFVIELZW3_VALUEQMODE", tERFVIELZW3.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_ERFVIELZW3_VALUEQMODEColumn)
            _ERFVIELZW3_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("ERFVIELZW3_VALUEINFOCONDPARAM", tERFVIELZW3.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_ERFVIELZW3_VALUEINFOCONDPARAMColumn)
            _ERFVIELZW3_VALUEDBColumn = New ModelColumn(Of String, String)("ERFVIELZW3_VALUEDB", tERFVIELZW3.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_ERFVIELZW3_VALUEDBColumn)
        End Sub

        #Region "Public Column Properties"

        ''' <summary>
        ''' Read-only accessors over the fields set in CreateColumns. AKTEST14RowView reaches its
        ''' view columns through these by casting its container to AKTEST14View, so renaming one
        ''' also means renaming its use there.
        ''' </summary>
        Public ReadOnly Property AKTEST14_ERFANTFAK1Column As ModelColumn(Of Decimal, Decimal)
            <DebuggerStepThrough()> Get
                Return _AKTEST14_ERFANTFAK1Column
            End Get
        End Property

        Public ReadOnly Property AKTEST14_ERFANTFAK2Column As ModelColumn(Of Decimal, Decimal)
            <DebuggerStepThrough()> Get
                Return _AKTEST14_ERFANTFAK2Column
            End Get
        End Property

        Public ReadOnly Property AKTEST14_ERFANTFAK3Column As ModelColumn(Of Decimal, Decimal)
            <DebuggerStepThrough()> Get
                Return _AKTEST14_ERFANTFAK3Column
            End Get
        End Property

        Public ReadOnly Property AKTEST14_ERFBETEILColumn As ModelColumn(Of Decimal, Decimal)
            <DebuggerStepThrough()> Get
                Return _AKTEST14_ERFBETEILColumn
            End Get
        End Property

        Public ReadOnly Property AKTEST14_ERFANTEILColumn As ModelColumn(Of Decimal, Decimal)
            <DebuggerStepThrough()> Get
                Return _AKTEST14_ERFANTEILColumn
            End Get
        End Property

        ''' <summary>
        ''' The string accessors follow the same naming as their fields. The ERFID_ properties of
        ''' AKTEST14RowView use these ERFID accessors.
        ''' </summary>
        Public ReadOnly Property ERFID_VALUEColumn As ModelColumn(Of String, String)
            <DebuggerStepThrough()> Get
                Return _ERFID_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ERFID_VALUEFICColumn As ModelColumn(Of String, String)
            <DebuggerStepThrough()> Get
                Return _ERFID_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ERFID_VALUEQMODEColumn As ModelColumn(Of String, String)
            <DebuggerStepThrough()> Get
                Return _ERFID_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ERFID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            <DebuggerStepThrough()> Get
                Return _ERFID_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ERFID_VALUEDBColumn As ModelColumn(Of String, String)
            <DebuggerStepThrough()> Get
                Return _ERFID_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ERFID_VALUE1Column As ModelColumn(Of String, String)
            <DebuggerStepThrough()> Get
                Return _ERFID_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property ERFID_VALUE2Column As ModelColumn(Of String, String)
            <DebuggerStepThrough()> Get
                Return _ERFID_VALUE2Column
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW1_VALUEColumn As ModelColumn(Of String, String)
            <DebuggerStepThrough()> Get
                Return _ERFVIELZW1_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW1_VALUEFICColumn As ModelColumn(Of String, String)
            <DebuggerStepThrough()> Get
                Return _ERFVIELZW1_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW1_VALUEQMODEColumn As ModelColumn(Of String, String)
            <DebuggerStepThrough()> Get
                Return _ERFVIELZW1_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW1_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            <DebuggerStepThrough()> Get
                Return _ERFVIELZW1_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW1_VALUEDBColumn As ModelColumn(Of String, String)
            <DebuggerStepThrough()> Get
                Return _ERFVIELZW1_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW2_VALUEColumn As ModelColumn(Of String, String)
            <DebuggerStepThrough()> Get
                Return _ERFVIELZW2_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW2_VALUEFICColumn As ModelColumn(Of String, String)
            <DebuggerStepThrough()> Get
                Return _ERFVIELZW2_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW2_VALUEQMODEColumn As ModelColumn(Of String, String)
            <DebuggerStepThrough()> Get
                Return _ERFVIELZW2_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW2_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            <DebuggerStepThrough()> Get
                Return _ERFVIELZW2_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW2_VALUEDBColumn As ModelColumn(Of String, String)
            <DebuggerStepThrough()> Get
                Return _ERFVIELZW2_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW3_VALUEColumn As ModelColumn(Of String, String)
            <DebuggerStepThrough()> Get
                Return _ERFVIELZW3_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW3_VALUEFICColumn As ModelColumn(Of String, String)
            <DebuggerStepThrough()> Get
                Return _ERFVIELZW3_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW3_VALUEQMODEColumn As ModelColumn(Of String, String)
            <DebuggerStepThrough()> Get
                Return _ERFVIELZW3_VALUEQMODEColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW3_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
            <DebuggerStepThrough()> Get
                Return _ERFVIELZW3_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property ERFVIELZW3_VALUEDBColumn As ModelColumn(Of String, String)
            <DebuggerStepThrough()> Get
                Return _ERFVIELZW3_VALUEDBColumn
            End Get
        End Property

        #End Region

        ''' <summary>
        ''' Wraps each inner row in an AKTEST14RowView. The cast requires an
        ''' AKTEST14Table.AKTEST14Row, so any other ModelRowBase passed in throws
        ''' InvalidCastException. This view must therefore only receive rows from AKTEST14Table or a
        ''' subclass of it.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
            Return New AKTEST14RowView(Me, CType(innerRow, AKTEST14Table.AKTEST14Row))
        End Function

        ''' <summary>
        ''' Reports the wrapper type that NewRow builds; keep the two in step if AKTEST14RowView is
        ''' ever replaced.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(AKTEST14RowView)
            End Get
        End Property

        ''' <summary>
        ''' Content table holding the nine AKTEST14 columns. The public constructor gives it four
        ''' child tables and the relations that key them to its PKEY. Its nested AKTEST14Row gives
        ''' typed access to the columns and finds or creates the child rows.
        ''' </summary>
        Public Class AKTEST14Table
            Inherits ObroFen.Data.Specialized.ModelTable


            #Region "Columns"

            ''' <summary>
            ''' The columns are ReadOnly fields, assigned once in each constructor before AddColumns
            ''' registers them. If a field were left unassigned, AddColumns would pass Nothing to
            ''' Columns.Add.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)

            ''' <summary>
            ''' IDX and the five decimal columns default to 0, while the string key columns default
            ''' to Nothing.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            Public ReadOnly ERFANTFAK1Column As ModelColumn(Of Decimal)

            Public ReadOnly ERFANTFAK2Column As ModelColumn(Of Decimal)

            Public ReadOnly ERFANTFAK3Column As ModelColumn(Of Decimal)

            Public ReadOnly ERFBETEILColumn As ModelColumn(Of Decimal)

            Public ReadOnly ERFANTEILColumn As ModelColumn(Of Decimal)

            #End Region

            #Region "Constructors"

            ''' <summary>
            ''' Protected parameterless constructor, used by Clone. Unlike the public constructor,
            ''' it only builds and adds the columns. It calls neither CreateChildTables nor
            ''' CreateRelation, so a table made this way gets no child tables or relations from this
            ''' code.
            ''' </summary>
            Protected Sub New()
                MyBase.New ("AKTEST14")

                ' PKEY is the only column flagged IsPKey. InitRow writes each new row's
                ' RowIdentifier into PrimaryKeyColumn. The child tables' REFPKEY values and the
                ' child lookups in AKTEST14Row are matched against PKEY.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                ERFANTFAK1Column = New ModelColumn(Of Decimal)("ERFANTFAK1", 0)
                ERFANTFAK2Column = New ModelColumn(Of Decimal)("ERFANTFAK2", 0)
                ERFANTFAK3Column = New ModelColumn(Of Decimal)("ERFANTFAK3", 0)
                ERFBETEILColumn = New ModelColumn(Of Decimal)("ERFBETEIL", 0)
                ERFANTEILColumn = New ModelColumn(Of Decimal)("ERFANTEIL", 0)

                ' AddColumns must come after the field assignments, and InitClass runs last, once
                ' all columns are in place.
                Call AddColumns()
                Call InitClass()
            End Sub

            ''' <summary>
            ''' Constructor for a table attached to an AKTE parent table. The steps run in a fixed
            ''' order: assign the column fields, add them, create the child tables, create the
            ''' relations, then call InitClass. The relations look up each child's REFPKEY column by
            ''' table name. They therefore depend on CreateChildTables having already created tables
            ''' under those names.
            ''' </summary>
            Public Sub New(parentTable As AKTEView.AKTETable)
                MyBase.New ("AKTEST14", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                ERFANTFAK1Column = New ModelColumn(Of Decimal)("ERFANTFAK1", 0)
                ERFANTFAK2Column = New ModelColumn(Of Decimal)("ERFANTFAK2", 0)
                ERFANTFAK3Column = New ModelColumn(Of Decimal)("ERFANTFAK3", 0)
                ERFBETEILColumn = New ModelColumn(Of Decimal)("ERFBETEIL", 0)
                ERFANTEILColumn = New ModelColumn(Of Decimal)("ERFANTEIL", 0)

                Call AddColumns()
                ' CreateChildTables is Overridable and runs inside this constructor. An override
                ' therefore executes before the constructor body and field initialisers of any
                ' derived class. An override must still produce child tables named ERFID,
                ' ERFVIELZW1, ERFVIELZW2 and ERFVIELZW3, because the next four lines look them up
                ' by those names.
                Call CreateChildTables()
                ' Each relation links this table's PKEY to the child's REFPKEY, the same pairing
                ' AKTEST14Row uses when it looks up or creates child rows. Columns.Column("PKEY")
                ' finds the key by column name, and Column("ERFID", "REFPKEY") finds the child
                ' column by table and column name. All four relations pass True as the last
                ' argument.
                Call CreateRelation("AKTEST14_ERFID", Columns.Column("PKEY"), Column("ERFID", "REFPKEY"), True)
                Call CreateRelation("AKTEST14_ERFVIELZW1", Columns.Column("PKEY"), Column("ERFVIELZW1", "REFPKEY"), True)
                Call CreateRelation("AKTEST14_ERFVIELZW2", Columns.Column("PKEY"), Column("ERFVIELZW2", "REFPKEY"), True)
                Call CreateRelation("AKTEST14_ERFVIELZW3", Columns.Column("PKEY"), Column("ERFVIELZW3", "REFPKEY"), True)
                ' InitClass runs only after all four relations exist, just as it runs last in the
                ' parameterless constructor.
                Call InitClass()
            End Sub
            #End Region

            ''' <summary>
            ''' create a new instance of AKTEST14Table and initialize the new instance with this instance
            ''' persisting the data in the new instance in the xml file is equivalent
            ''' to persist the data in this instance in the xml file
            ''' </summary>
            ''' <returns>The cloned ModelTable</returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The new table comes from the Protected parameterless constructor. It starts with
                ' its nine columns but without the child tables and relations the public
                ' constructor creates, and anything beyond that is left to InitClone.
                Return MyBase.InitClone(New AKTEST14Table)
            End Function

            ''' <summary>
            ''' Registers the nine columns in a fixed order, PKEY first. Both constructors call it
            ''' right after setting the fields.
            ''' </summary>
            Protected Sub AddColumns()
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(ERFANTFAK1Column)
                Columns.Add(ERFANTFAK2Column)
                Columns.Add(ERFANTFAK3Column)
                Columns.Add(ERFBETEILColumn)
                Columns.Add(ERFANTEILColumn)
            End Sub

            ''' <summary>
            ''' Creates the four child tables, passing Me as their parent. The instances sit only in
            ''' locals that end with the method, so this code keeps no reference to them. The
            ''' relation lookups in the constructor find them by name, which works only through what
            ''' each child's constructor does with the parent it receives.
            ''' </summary>
            Protected overridable Sub CreateChildTables()
                Dim erfidTable As New ERFIDTable(ME)

                Dim erfvielzw1Table As New ERFVIELZW1Table(ME)

                Dim erfvielzw2Table As New ERFVIELZW2Table(ME)

                Dim erfvielzw3Table As New ERFVIELZW3Table(ME)
            End Sub

            ''' <summary>
            ''' Chooses the AKTEST14View constructor by the runtime type of parentRow. Nothing gives
            ''' a root view over this table. AKTE row views and rows give a view under an AKTE
            ''' parent, and AKTEST14 row views and rows give a view under an AKTEST14 parent. Any
            ''' other parent type falls through to the base CreateView. Within each parent kind, the
            ''' row-view test comes before the table-row test.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ModelRelation, parentRow As ModelRowBase) As ObroFen.Data.ModelView
                If parentRow Is Nothing Then
                    Return New AKTEST14View(Me)
                ElseIf TypeOf parentRow Is AKTEView.AKTERowView Then
                    ' For example, an AKTEView.AKTERowView parent is cast and passed with
                    ' parentRelation to the matching constructor. This code does not check
                    ' parentRelation and passes it on as given.
                    Return New AKTEST14View(CType(parentRow, AKTEView.AKTERowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEView.AKTETable.AKTERow Then
                    Return New AKTEST14View(CType(parentRow, AKTEView.AKTETable.AKTERow), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST14RowView Then
                    ' An AKTEST14 row as parent, as for the four relations from PKEY to the child
                    ' tables' REFPKEY.
                    Return New AKTEST14View(CType(parentRow, AKTEST14RowView), parentRelation)
                ElseIf TypeOf parentRow Is AKTEST14Table.AKTEST14Row Then
                    Return New AKTEST14View(CType(parentRow, AKTEST14Table.AKTEST14Row), parentRelation)
                Else
                    ' Parent types not tested above, including rows of the four child tables, are
                    ' handled by the base implementation.
                    Return MyBase.CreateView(parentRelation, parentRow)
                End If
            End Function

            ''' <summary>
            ''' Writes each new row's RowIdentifier into PrimaryKeyColumn before returning it, so a
            ''' fresh row already has a key. For child rows, AKTEST14Row replaces that key with a
            ''' new GUID string right after calling NewRow.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            ''' <summary>
            ''' Creates the typed row and runs it through InitRow, so rows built here carry a key. A
            ''' row built directly with New AKTEST14Row skips that step.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New AKTEST14Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(AKTEST14Row)
                End Get
            End Property

            ''' <summary>
            ''' AKTEST14 reports Content, whereas all four child tables report Language.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Content
                End Get
            End Property

            ''' <summary>
            ''' Typed row for AKTEST14Table. Every accessor casts _container to AKTEST14Table to
            ''' reach the column, so a row whose container is not an AKTEST14Table throws
            ''' InvalidCastException on first access. The child row properties find or create the
            ''' single child row in each child table for this row's PKEY.
            ''' </summary>
            Public Class AKTEST14Row
                Inherits ObroFen.Data.ModelRow

                #Region "Constructor"

                Public Sub New(table As AKTEST14Table)
                    MyBase.New(table)
                End Sub

                #End Region

                #Region "ModelColumn Properties"

                ''' <summary>
                ''' PKEY starts as the RowIdentifier set by InitRow. The child lookups below search
                ''' by the current PKEY, so this code does not find child rows stored under an
                ''' earlier PKEY value, and it creates new ones instead.
                ''' </summary>
                Public Property PKEY As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, AKTEST14Table).PKEYColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, AKTEST14Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, AKTEST14Table).REFPKEYColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, AKTEST14Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEYMAIN As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, AKTEST14Table).REFPKEYMAINColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, AKTEST14Table).REFPKEYMAINColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, AKTEST14Table).IDXColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As Integer)
                        [Set](CType(_container, AKTEST14Table).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The five decimal properties default to 0 through their column definitions in the
                ''' table constructors.
                ''' </summary>
                Public Property ERFANTFAK1 As Decimal
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, AKTEST14Table).ERFANTFAK1Column)
                    End Get
                    <DebuggerStepThrough()> Set(value As Decimal)
                        [Set](CType(_container, AKTEST14Table).ERFANTFAK1Column, value)
                    End Set
                End Property
                Public Property ERFANTFAK2 As Decimal
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, AKTEST14Table).ERFANTFAK2Column)
                    End Get
                    <DebuggerStepThrough()> Set(value As Decimal)
                        [Set](CType(_container, AKTEST14Table).ERFANTFAK2Column, value)
                    End Set
                End Property
                Public Property ERFANTFAK3 As Decimal
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, AKTEST14Table).ERFANTFAK3Column)
                    End Get
                    <DebuggerStepThrough()> Set(value As Decimal)
                        [Set](CType(_container, AKTEST14Table).ERFANTFAK3Column, value)
                    End Set
                End Property
                Public Property ERFBETEIL As Decimal
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, AKTEST14Table).ERFBETEILColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As Decimal)
                        [Set](CType(_container, AKTEST14Table).ERFBETEILColumn, value)
                    End Set
                End Property
                Public Property ERFANTEIL As Decimal
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, AKTEST14Table).ERFANTEILColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As Decimal)
                        [Set](CType(_container, AKTEST14Table).ERFANTEILColumn, value)
                    End Set
                End Property
                #End Region

                #Region "ChildRows Properties"

                ''' <summary>
                ''' Returns the ERFID child row for this row, creating it on first use. The ERFID
                ''' table's REFPKEY index is queried with this row's PKEY. When it holds rows, the
                ''' first one is returned and any others are ignored. This getter can add a row:
                ''' reading ERFID_Row, ERFID or ERFID_DESC, or setting ERFID, on a row without a
                ''' child adds one to the ERFID table.
                ''' </summary>
                Public ReadOnly Property ERFID_Row As ERFIDTable.ERFIDRow
                    <DebuggerStepThrough()> Get
                        ' The child table is requested by the name ERFIDTable passes to its base,
                        ' and the CType requires the result to be an ERFIDTable.
                        Dim tERFID = CType(GetSafeChildTableProperties("ERFID"), ERFIDTable)
                        ' The lookup goes through the index on REFPKEYColumn, so it sees only rows
                        ' that index holds. A later access finds a row created by an earlier one
                        ' only if AddRow places it in that index.
                        Dim childRows = tERFID.IndexContainer.GetIndex(tERFID.REFPKEYColumn).Rows(PKEY)
                        If childRows.Count <> 0 Then
                            Return CType(childRows(0), ERFIDTable.ERFIDRow)
                        Else
                            ' NewRow sets the new child row's key to its RowIdentifier through
                            ' InitRow, and the next line replaces that key.
                            Dim result As ERFIDTable.ERFIDRow = CType(tERFID.NewRow, ERFIDTable.ERFIDRow)
                            ' Guid format "N" gives 32 hex digits with no hyphens, for example
                            ' 0f8fad5bd9cb469fa16570867728950e, so each created child row gets a
                            ' fresh key.
                            result.PKEY = Guid.NewGuid.ToString("N")
                            ' REFPKEY ties the new row to this row's PKEY, matching the relation
                            ' built in AKTEST14Table, so the index lookup above can find it on
                            ' later access.
                            result.REFPKEY = Me.PKEY
                            ' The row is added to the table before it is returned, so even a read
                            ' leaves it in the ERFID table.
                            tERFID.AddRow(result)

                            Return result
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' ERFID reads and writes the child row's VALUEDB, while ERFID_DESC reads its
                ''' VALUE. When the setter changes VALUEDB it also sets VALUE, so the two match
                ''' afterwards.
                ''' </summary>
                Public Property ERFID As String
                    <DebuggerStepThrough()> Get
                        Return ERFID_Row.VALUEDB
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        ' The With block evaluates ERFID_Row once, so the comparison and all
                        ' writes use the same child row, and only one lookup or creation happens.
                        With ERFID_Row
                            ' An update happens only when Compare.String reports a difference.
                            ' Setting the current value again changes nothing and leaves VALUE1
                            ' and VALUE2 intact.
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                                ' Changing VALUEDB also clears VALUE1 and VALUE2. Example: with
                                ' VALUEDB "A", VALUE "A", VALUE1 "X" and VALUE2 "Y", setting ERFID
                                ' to "B" leaves VALUEDB "B", VALUE "B", and VALUE1 and VALUE2
                                ' Nothing. VALUEFIC, VALUEQMODE and VALUEINFOCONDPARAM are never
                                ' touched by this setter.
                                .VALUE1 = Nothing
                                .VALUE2 = Nothing
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Returns the child row's VALUE, creating the row first if needed. After a change
                ''' through the ERFID setter it equals VALUEDB, but a direct write to the child
                ''' row's VALUE can make the two differ.
                ''' </summary>
                Public ReadOnly Property ERFID_DESC As String
                    <DebuggerStepThrough()>
                    Get
                        Return Me.ERFID_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create pattern as ERFID_Row, run against the ERFVIELZW1 table and
                ''' its REFPKEY index. It returns the first matching row, or adds a new row keyed by
                ''' a GUID string with REFPKEY set to this PKEY.
                ''' </summary>
                Public ReadOnly Property ERFVIELZW1_Row As ERFVIELZW1Table.ERFVIELZW1Row
                    <DebuggerStepThrough()> Get
                        Dim tERFVIELZW1 = CType(GetSafeChildTableProperties("ERFVIELZW1"), ERFVIELZW1Table)
                        Dim childRows = tERFVIELZW1.IndexContainer.GetIndex(tERFVIELZW1.REFPKEYColumn).Rows(PKEY)
                        If childRows.Count <> 0 Then
                            Return CType(childRows(0), ERFVIELZW1Table.ERFVIELZW1Row)
                        Else
                            Dim result As ERFVIELZW1Table.ERFVIELZW1Row = CType(tERFVIELZW1.NewRow, ERFVIELZW1Table.ERFVIELZW1Row)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            tERFVIELZW1.AddRow(result)

                            Return result
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Unlike the ERFID setter, this one only keeps VALUEDB and VALUE equal on a
                ''' change; ERFVIELZW1Table has no VALUE1 or VALUE2 to clear.
                ''' </summary>
                Public Property ERFVIELZW1 As String
                    <DebuggerStepThrough()> Get
                        Return ERFVIELZW1_Row.VALUEDB
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        ' One evaluation of ERFVIELZW1_Row serves both the comparison and the two
                        ' writes.
                        With ERFVIELZW1_Row
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE from the ERFVIELZW1 child row, so it too creates that row when none
                ''' exists yet.
                ''' </summary>
                Public ReadOnly Property ERFVIELZW1_DESC As String
                    <DebuggerStepThrough()>
                    Get
                        Return Me.ERFVIELZW1_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' ERFVIELZW2 counterpart of ERFVIELZW1_Row. The three ERFVIELZW blocks differ only
                ''' in the table name passed to GetSafeChildTableProperties, the table type and the
                ''' casts.
                ''' </summary>
                Public ReadOnly Property ERFVIELZW2_Row As ERFVIELZW2Table.ERFVIELZW2Row
                    <DebuggerStepThrough()> Get
                        Dim tERFVIELZW2 = CType(GetSafeChildTableProperties("ERFVIELZW2"), ERFVIELZW2Table)
                        Dim childRows = tERFVIELZW2.IndexContainer.GetIndex(tERFVIELZW2.REFPKEYColumn).Rows(PKEY)
                        If childRows.Count <> 0 Then
                            Return CType(childRows(0), ERFVIELZW2Table.ERFVIELZW2Row)
                        Else
                            Dim result As ERFVIELZW2Table.ERFVIELZW2Row = CType(tERFVIELZW2.NewRow, ERFVIELZW2Table.ERFVIELZW2Row)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            tERFVIELZW2.AddRow(result)

                            Return result
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' On a change, VALUEDB and VALUE of the ERFVIELZW2 child row both take the new
                ''' value, and other columns stay as they were.
                ''' </summary>
                Public Property ERFVIELZW2 As String
                    <DebuggerStepThrough()> Get
                        Return ERFVIELZW2_Row.VALUEDB
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        With ERFVIELZW2_Row
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                Public ReadOnly Property ERFVIELZW2_DESC As String
                    <DebuggerStepThrough()>
                    Get
                        Return Me.ERFVIELZW2_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' ERFVIELZW3 counterpart. The name given to GetSafeChildTableProperties must match
                ''' the name ERFVIELZW3Table passes to its base.
                ''' </summary>
                Public ReadOnly Property ERFVIELZW3_Row As ERFVIELZW3Table.ERFVIELZW3Row
                    <DebuggerStepThrough()> Get
                        Dim tERFVIELZW3 = CType(GetSafeChildTableProperties("ERFVIELZW3"), ERFVIELZW3Table)
                        Dim childRows = tERFVIELZW3.IndexContainer.GetIndex(tERFVIELZW3.REFPKEYColumn).Rows(PKEY)
                        If childRows.Count <> 0 Then
                            Return CType(childRows(0), ERFVIELZW3Table.ERFVIELZW3Row)
                        Else
                            Dim result As ERFVIELZW3Table.ERFVIELZW3Row = CType(tERFVIELZW3.NewRow, ERFVIELZW3Table.ERFVIELZW3Row)
                            result.PKEY = Guid.NewGuid.ToString("N")
                            result.REFPKEY = Me.PKEY
                            tERFVIELZW3.AddRow(result)

                            Return result
                        End If
                    End Get
                End Property

                ''' <summary>
                ''' Each call repeats the index lookup, because no child row is kept on this row
                ''' between calls.
                ''' </summary>
                Public Property ERFVIELZW3 As String
                    <DebuggerStepThrough()> Get
                        Return ERFVIELZW3_Row.VALUEDB
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        With ERFVIELZW3_Row
                            If Compare.String(.VALUEDB, value) = False Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property

                ''' <summary>
                ''' Reading ERFVIELZW3_DESC over many rows adds an ERFVIELZW3 child row to each row
                ''' that had none.
                ''' </summary>
                Public ReadOnly Property ERFVIELZW3_DESC As String
                    <DebuggerStepThrough()>
                    Get
                        Return Me.ERFVIELZW3_Row.VALUE
                    End Get
                End Property

                #End Region
            End Class
        End Class

        ''' <summary>
        ''' Language table holding the ERFID values for AKTEST14 rows. It has ten columns, the
        ''' ERFVIELZW column set plus VALUE1 and VALUE2, and creates no child tables or relations of
        ''' its own.
        ''' </summary>
        Public Class ERFIDTable
            Inherits ObroFen.Data.Specialized.ModelTable


            #Region "Columns"

            ''' <summary>
            ''' PKEY is the row's own key. REFPKEY holds the PKEY of the owning AKTEST14 row, and it
            ''' is the column that AKTEST14_ERFID and AKTEST14Row.ERFID_Row match on.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            ''' <summary>
            ''' AKTEST14Row.ERFID clears VALUE1 and VALUE2 whenever it changes VALUEDB.
            ''' </summary>
            Public ReadOnly VALUE1Column As ModelColumn(Of String)

            Public ReadOnly VALUE2Column As ModelColumn(Of String)

            #End Region

            #Region "Constructors"

            ''' <summary>
            ''' Parameterless constructor for Clone. It differs from the public one only in passing
            ''' no parent table to the base.
            ''' </summary>
            Protected Sub New()
                MyBase.New ("ERFID")

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)

                Call AddColumns()
                Call InitClass()
            End Sub

            ''' <summary>
            ''' Called from AKTEST14Table.CreateChildTables with the owning table. Both constructors
            ''' build the same ten columns and then call AddColumns and InitClass.
            ''' </summary>
            Public Sub New(parentTable As AKTEST14View.AKTEST14Table)
                MyBase.New ("ERFID", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                VALUE1Column = New ModelColumn(Of String)("VALUE1", Nothing)
                VALUE2Column = New ModelColumn(Of String)("VALUE2", Nothing)

                Call AddColumns()
                Call InitClass()
            End Sub
            #End Region

            ''' <summary>
            ''' create a new instance of ERFIDTable and initialize the new instance with this instance
            ''' persisting the data in the new instance in the xml file is equivalent
            ''' to persist the data in this instance in the xml file
            ''' </summary>
            ''' <returns>The cloned ModelTable</returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                ' The clone is built by the parent-less constructor.
                Return MyBase.InitClone(New ERFIDTable)
            End Function

            ''' <summary>
            ''' Registers PKEY first and VALUE2 last. The view keeps the relative order of the seven
            ''' value columns and leaves out PKEY, REFPKEY and IDX.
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
                Columns.Add(VALUE1Column)
                Columns.Add(VALUE2Column)
            End Sub

            ''' <summary>
            ''' Same key initialisation as AKTEST14Table: the RowIdentifier goes into
            ''' PrimaryKeyColumn, and AKTEST14Row.ERFID_Row then replaces it with a GUID string.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERFIDRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ERFIDRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Language
                End Get
            End Property

            ''' <summary>
            ''' Typed row for ERFIDTable. Every accessor casts _container to ERFIDTable, so the row
            ''' must belong to that table or a subclass.
            ''' </summary>
            Public Class ERFIDRow
                Inherits ObroFen.Data.ModelRow

                #Region "Constructor"

                Public Sub New(table As ERFIDTable)
                    MyBase.New(table)
                End Sub

                #End Region

                #Region "ModelColumn Properties"

                Public Property PKEY As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFIDTable).PKEYColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFIDTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFIDTable).REFPKEYColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFIDTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFIDTable).IDXColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As Integer)
                        [Set](CType(_container, ERFIDTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is what AKTEST14Row.ERFID_DESC returns, and what AKTEST14RowView shows
                ''' under the display name ERFID_DESC.
                ''' </summary>
                Public Property VALUE As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFIDTable).VALUEColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFIDTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFIDTable).VALUEFICColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFIDTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFIDTable).VALUEQMODEColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFIDTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFIDTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFIDTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is what AKTEST14Row.ERFID reads and compares before writing, and what
                ''' AKTEST14RowView shows under the display name ERFID.
                ''' </summary>
                Public Property VALUEDB As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFIDTable).VALUEDBColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFIDTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                '''   Dies bezeichnet das erfinderische Unternehmen
                ''' </summary>
                Public Property VALUE1 As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFIDTable).VALUE1Column)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFIDTable).VALUE1Column, value)
                    End Set
                End Property
                ''' <summary>
                '''   Dieser bezeichnet die Erfinder-Internationale-Nummer
                ''' </summary>
                Public Property VALUE2 As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFIDTable).VALUE2Column)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFIDTable).VALUE2Column, value)
                    End Set
                End Property
                #End Region

            End Class
        End Class

        ''' <summary>
        ''' Language table with eight columns, the ERFID set without VALUE1 and VALUE2. It is
        ''' created under AKTEST14Table and linked by AKTEST14_ERFVIELZW1. ERFVIELZW2Table and
        ''' ERFVIELZW3Table below match it except for their names and types.
        ''' </summary>
        Public Class ERFVIELZW1Table
            Inherits ObroFen.Data.Specialized.ModelTable


            #Region "Columns"

            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            #End Region

            #Region "Constructors"

            ''' <summary>
            ''' Parameterless constructor for Clone, building the same eight columns as the public
            ''' constructor but with no parent table.
            ''' </summary>
            Protected Sub New()
                MyBase.New ("ERFVIELZW1")

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                Call AddColumns()
                Call InitClass()
            End Sub

            ''' <summary>
            ''' Constructed by AKTEST14Table.CreateChildTables. It passes the name ERFVIELZW1 to the
            ''' base, the name that the relation, CreateColumns and GetSafeChildTableProperties all
            ''' look up.
            ''' </summary>
            Public Sub New(parentTable As AKTEST14View.AKTEST14Table)
                MyBase.New ("ERFVIELZW1", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                Call AddColumns()
                Call InitClass()
            End Sub
            #End Region

            ''' <summary>
            ''' create a new instance of ERFVIELZW1Table and initialize the new instance with this instance
            ''' persisting the data in the new instance in the xml file is equivalent
            ''' to persist the data in this instance in the xml file
            ''' </summary>
            ''' <returns>The cloned ModelTable</returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New ERFVIELZW1Table)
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

            ''' <summary>
            ''' Gives each new row its RowIdentifier as key, which AKTEST14Row.ERFVIELZW1_Row then
            ''' overwrites with a GUID string.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As ModelRowBase
                Return InitRow(New ERFVIELZW1Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ERFVIELZW1Row)
                End Get
            End Property

            ''' <summary>
            ''' Reports Language, like ERFIDTable, unlike the Content table AKTEST14.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Language
                End Get
            End Property

            ''' <summary>
            ''' Typed row for ERFVIELZW1Table. Its accessors cast _container to ERFVIELZW1Table.
            ''' </summary>
            Public Class ERFVIELZW1Row
                Inherits ObroFen.Data.ModelRow

                #Region "Constructor"

                Public Sub New(table As ERFVIELZW1Table)
                    MyBase.New(table)
                End Sub

                #End Region

                #Region "ModelColumn Properties"

                Public Property PKEY As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW1Table).PKEYColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFVIELZW1Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW1Table).REFPKEYColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFVIELZW1Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW1Table).IDXColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As Integer)
                        [Set](CType(_container, ERFVIELZW1Table).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' AKTEST14Row.ERFVIELZW1 keeps VALUE equal to VALUEDB whenever that property
                ''' changes VALUEDB.
                ''' </summary>
                Public Property VALUE As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW1Table).VALUEColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFVIELZW1Table).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW1Table).VALUEFICColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFVIELZW1Table).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW1Table).VALUEQMODEColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFVIELZW1Table).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW1Table).VALUEINFOCONDPARAMColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFVIELZW1Table).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is what AKTEST14Row.ERFVIELZW1 reads and compares, and AKTEST14RowView
                ''' shows it under the display name ERFVIELZW1.
                ''' </summary>
                Public Property VALUEDB As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW1Table).VALUEDBColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFVIELZW1Table).VALUEDBColumn, value)
                    End Set
                End Property
                #End Region

            End Class
        End Class

        ''' <summary>
        ''' Same layout as ERFVIELZW1Table, created under AKTEST14Table and linked through
        ''' AKTEST14_ERFVIELZW2.
        ''' </summary>
        Public Class ERFVIELZW2Table
            Inherits ObroFen.Data.Specialized.ModelTable


            #Region "Columns"

            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            #End Region

            #Region "Constructors"

            Protected Sub New()
                MyBase.New ("ERFVIELZW2")

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                Call AddColumns()
                Call InitClass()
            End Sub

            ''' <summary>
            ''' Registers under the name ERFVIELZW2, which CreateColumns, the relation and
            ''' AKTEST14Row.ERFVIELZW2_Row use for lookup.
            ''' </summary>
            Public Sub New(parentTable As AKTEST14View.AKTEST14Table)
                MyBase.New ("ERFVIELZW2", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                Call AddColumns()
                Call InitClass()
            End Sub
            #End Region

            ''' <summary>
            ''' create a new instance of ERFVIELZW2Table and initialize the new instance with this instance
            ''' persisting the data in the new instance in the xml file is equivalent
            ''' to persist the data in this instance in the xml file
            ''' </summary>
            ''' <returns>The cloned ModelTable</returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New ERFVIELZW2Table)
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
                Return InitRow(New ERFVIELZW2Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ERFVIELZW2Row)
                End Get
            End Property

            ''' <summary>
            ''' Reports Language, as the other child tables do.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Language
                End Get
            End Property

            ''' <summary>
            ''' Typed row for ERFVIELZW2Table. Its accessors cast _container to ERFVIELZW2Table.
            ''' </summary>
            Public Class ERFVIELZW2Row
                Inherits ObroFen.Data.ModelRow

                #Region "Constructor"

                Public Sub New(table As ERFVIELZW2Table)
                    MyBase.New(table)
                End Sub

                #End Region

                #Region "ModelColumn Properties"

                Public Property PKEY As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW2Table).PKEYColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFVIELZW2Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW2Table).REFPKEYColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFVIELZW2Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW2Table).IDXColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As Integer)
                        [Set](CType(_container, ERFVIELZW2Table).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW2Table).VALUEColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFVIELZW2Table).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW2Table).VALUEFICColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFVIELZW2Table).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW2Table).VALUEQMODEColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFVIELZW2Table).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW2Table).VALUEINFOCONDPARAMColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFVIELZW2Table).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW2Table).VALUEDBColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFVIELZW2Table).VALUEDBColumn, value)
                    End Set
                End Property
                #End Region

            End Class
        End Class

        ''' <summary>
        ''' Third table with the ERFVIELZW layout, linked by AKTEST14_ERFVIELZW3.
        ''' </summary>
        Public Class ERFVIELZW3Table
            Inherits ObroFen.Data.Specialized.ModelTable


            #Region "Columns"

            Public ReadOnly PKEYColumn As ModelColumn(Of String)

            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)

            Public ReadOnly IDXColumn As ModelColumn(Of Integer)

            Public ReadOnly VALUEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            #End Region

            #Region "Constructors"

            Protected Sub New()
                MyBase.New ("ERFVIELZW3")

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                Call AddColumns()
                Call InitClass()
            End Sub

            ''' <summary>
            ''' Registers under the name ERFVIELZW3, which CreateColumns, the relation and
            ''' AKTEST14Row.ERFVIELZW3_Row rely on.
            ''' </summary>
            Public Sub New(parentTable As AKTEST14View.AKTEST14Table)
                MyBase.New ("ERFVIELZW3", parentTable)

                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)

                Call AddColumns()
                Call InitClass()
            End Sub
            #End Region

            ''' <summary>
            ''' create a new instance of ERFVIELZW3Table and initialize the new instance with this instance
            ''' persisting the data in the new instance in the xml file is equivalent
            ''' to persist the data in this instance in the xml file
            ''' </summary>
            ''' <returns>The cloned ModelTable</returns>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New ERFVIELZW3Table)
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
                Return InitRow(New ERFVIELZW3Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(ERFVIELZW3Row)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Language
                End Get
            End Property

            ''' <summary>
            ''' Typed row for ERFVIELZW3Table. Its accessors cast _container to ERFVIELZW3Table.
            ''' </summary>
            Public Class ERFVIELZW3Row
                Inherits ObroFen.Data.ModelRow

                #Region "Constructor"

                Public Sub New(table As ERFVIELZW3Table)
                    MyBase.New(table)
                End Sub

                #End Region

                #Region "ModelColumn Properties"

                Public Property PKEY As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW3Table).PKEYColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFVIELZW3Table).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW3Table).REFPKEYColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFVIELZW3Table).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW3Table).IDXColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As Integer)
                        [Set](CType(_container, ERFVIELZW3Table).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW3Table).VALUEColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFVIELZW3Table).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW3Table).VALUEFICColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFVIELZW3Table).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW3Table).VALUEQMODEColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFVIELZW3Table).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW3Table).VALUEINFOCONDPARAMColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFVIELZW3Table).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is what AKTEST14Row.ERFVIELZW3 reads and compares before writing.
                ''' </summary>
                Public Property VALUEDB As String
                    <DebuggerStepThrough()> Get
                        Return [Get](CType(_container, ERFVIELZW3Table).VALUEDBColumn)
                    End Get
                    <DebuggerStepThrough()> Set(value As String)
                        [Set](CType(_container, ERFVIELZW3Table).VALUEDBColumn, value)
                    End Set
                End Property
                #End Region

            End Class
        End Class

        Partial Public Class AKTEST14RowView
            Inherits ModelRowView

            #Region "Public Property ModelColumn Properties "

            ''' <summary>
            ''' AKTEST14RowView properties read and write through the view columns built in
            ''' CreateColumns, reached by casting _container to AKTEST14View. A row view held by
            ''' another view type therefore throws InvalidCastException. For the five decimal
            ''' columns, DisplayName drops the AKTEST14_ prefix.
            ''' </summary>
            <DisplayName("ERFANTFAK1")>
            Public Property AKTEST14_ERFANTFAK1 As Decimal
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).AKTEST14_ERFANTFAK1Column)
                End Get
                <DebuggerStepThrough()> Set(value As Decimal)
                    [Set](CType(_container, AKTEST14View).AKTEST14_ERFANTFAK1Column, value)
                End Set
            End Property

            <DisplayName("ERFANTFAK2")>
            Public Property AKTEST14_ERFANTFAK2 As Decimal
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).AKTEST14_ERFANTFAK2Column)
                End Get
                <DebuggerStepThrough()> Set(value As Decimal)
                    [Set](CType(_container, AKTEST14View).AKTEST14_ERFANTFAK2Column, value)
                End Set
            End Property

            <DisplayName("ERFANTFAK3")>
            Public Property AKTEST14_ERFANTFAK3 As Decimal
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).AKTEST14_ERFANTFAK3Column)
                End Get
                <DebuggerStepThrough()> Set(value As Decimal)
                    [Set](CType(_container, AKTEST14View).AKTEST14_ERFANTFAK3Column, value)
                End Set
            End Property

            <DisplayName("ERFBETEIL")>
            Public Property AKTEST14_ERFBETEIL As Decimal
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).AKTEST14_ERFBETEILColumn)
                End Get
                <DebuggerStepThrough()> Set(value As Decimal)
                    [Set](CType(_container, AKTEST14View).AKTEST14_ERFBETEILColumn, value)
                End Set
            End Property

            <DisplayName("ERFANTEIL")>
            Public Property AKTEST14_ERFANTEIL As Decimal
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).AKTEST14_ERFANTEILColumn)
                End Get
                <DebuggerStepThrough()> Set(value As Decimal)
                    [Set](CType(_container, AKTEST14View).AKTEST14_ERFANTEILColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' For each child table, the VALUE column is displayed as the table name plus _DESC and
            ''' the VALUEDB column as the bare table name. This matches AKTEST14Row's ERFID_DESC,
            ''' which reads VALUE, and ERFID, which reads VALUEDB. The other columns keep their
            ''' property names as display names.
            ''' </summary>
            <DisplayName("ERFID_DESC")>
            Public Property ERFID_VALUE As String
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).ERFID_VALUEColumn)
                End Get
                <DebuggerStepThrough()> Set(value As String)
                    [Set](CType(_container, AKTEST14View).ERFID_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("ERFID_VALUEFIC")>
            Public Property ERFID_VALUEFIC As String
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).ERFID_VALUEFICColumn)
                End Get
                <DebuggerStepThrough()> Set(value As String)
                    [Set](CType(_container, AKTEST14View).ERFID_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("ERFID_VALUEQMODE")>
            Public Property ERFID_VALUEQMODE As String
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).ERFID_VALUEQMODEColumn)
                End Get
                <DebuggerStepThrough()> Set(value As String)
                    [Set](CType(_container, AKTEST14View).ERFID_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("ERFID_VALUEINFOCONDPARAM")>
            Public Property ERFID_VALUEINFOCONDPARAM As String
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).ERFID_VALUEINFOCONDPARAMColumn)
                End Get
                <DebuggerStepThrough()> Set(value As String)
                    [Set](CType(_container, AKTEST14View).ERFID_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This setter writes the ERFID_VALUEDB view column directly, not through
            ''' AKTEST14Row.ERFID. This code therefore does not update VALUE or clear VALUE1 and
            ''' VALUE2 as that property does.
            ''' </summary>
            <DisplayName("ERFID")>
            Public Property ERFID_VALUEDB As String
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).ERFID_VALUEDBColumn)
                End Get
                <DebuggerStepThrough()> Set(value As String)
                    [Set](CType(_container, AKTEST14View).ERFID_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            '''   Dies bezeichnet das erfinderische Unternehmen
            ''' </summary>
            <DisplayName("ERFID_VALUE1")>
            Public Property ERFID_VALUE1 As String
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).ERFID_VALUE1Column)
                End Get
                <DebuggerStepThrough()> Set(value As String)
                    [Set](CType(_container, AKTEST14View).ERFID_VALUE1Column, value)
                End Set
            End Property

            ''' <summary>
            '''   Dieser bezeichnet die Erfinder-Internationale-Nummer
            ''' </summary>
            <DisplayName("ERFID_VALUE2")>
            Public Property ERFID_VALUE2 As String
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).ERFID_VALUE2Column)
                End Get
                <DebuggerStepThrough()> Set(value As String)
                    [Set](CType(_container, AKTEST14View).ERFID_VALUE2Column, value)
                End Set
            End Property

            ''' <summary>
            ''' The ERFVIELZW1 properties follow the ERFID display pattern, without VALUE1 and
            ''' VALUE2.
            ''' </summary>
            <DisplayName("ERFVIELZW1_DESC")>
            Public Property ERFVIELZW1_VALUE As String
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).ERFVIELZW1_VALUEColumn)
                End Get
                <DebuggerStepThrough()> Set(value As String)
                    [Set](CType(_container, AKTEST14View).ERFVIELZW1_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("ERFVIELZW1_VALUEFIC")>
            Public Property ERFVIELZW1_VALUEFIC As String
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).ERFVIELZW1_VALUEFICColumn)
                End Get
                <DebuggerStepThrough()> Set(value As String)
                    [Set](CType(_container, AKTEST14View).ERFVIELZW1_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("ERFVIELZW1_VALUEQMODE")>
            Public Property ERFVIELZW1_VALUEQMODE As String
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).ERFVIELZW1_VALUEQMODEColumn)
                End Get
                <DebuggerStepThrough()> Set(value As String)
                    [Set](CType(_container, AKTEST14View).ERFVIELZW1_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("ERFVIELZW1_VALUEINFOCONDPARAM")>
            Public Property ERFVIELZW1_VALUEINFOCONDPARAM As String
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).ERFVIELZW1_VALUEINFOCONDPARAMColumn)
                End Get
                <DebuggerStepThrough()> Set(value As String)
                    [Set](CType(_container, AKTEST14View).ERFVIELZW1_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' As with ERFID_VALUEDB, this writes the view column directly, and this code does not
            ''' copy the value into VALUE.
            ''' </summary>
            <DisplayName("ERFVIELZW1")>
            Public Property ERFVIELZW1_VALUEDB As String
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).ERFVIELZW1_VALUEDBColumn)
                End Get
                <DebuggerStepThrough()> Set(value As String)
                    [Set](CType(_container, AKTEST14View).ERFVIELZW1_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The ERFVIELZW2 properties repeat the ERFVIELZW1 pattern over their own view columns.
            ''' </summary>
            <DisplayName("ERFVIELZW2_DESC")>
            Public Property ERFVIELZW2_VALUE As String
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).ERFVIELZW2_VALUEColumn)
                End Get
                <DebuggerStepThrough()> Set(value As String)
                    [Set](CType(_container, AKTEST14View).ERFVIELZW2_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("ERFVIELZW2_VALUEFIC")>
            Public Property ERFVIELZW2_VALUEFIC As String
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).ERFVIELZW2_VALUEFICColumn)
                End Get
                <DebuggerStepThrough()> Set(value As String)
                    [Set](CType(_container, AKTEST14View).ERFVIELZW2_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("ERFVIELZW2_VALUEQMODE")>
            Public Property ERFVIELZW2_VALUEQMODE As String
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).ERFVIELZW2_VALUEQMODEColumn)
                End Get
                <DebuggerStepThrough()> Set(value As String)
                    [Set](CType(_container, AKTEST14View).ERFVIELZW2_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("ERFVIELZW2_VALUEINFOCONDPARAM")>
            Public Property ERFVIELZW2_VALUEINFOCONDPARAM As String
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).ERFVIELZW2_VALUEINFOCONDPARAMColumn)
                End Get
                <DebuggerStepThrough()> Set(value As String)
                    [Set](CType(_container, AKTEST14View).ERFVIELZW2_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This setter writes only the ERFVIELZW2_VALUEDB view column; VALUE is not updated
            ''' here.
            ''' </summary>
            <DisplayName("ERFVIELZW2")>
            Public Property ERFVIELZW2_VALUEDB As String
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).ERFVIELZW2_VALUEDBColumn)
                End Get
                <DebuggerStepThrough()> Set(value As String)
                    [Set](CType(_container, AKTEST14View).ERFVIELZW2_VALUEDBColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' The ERFVIELZW3 properties are the last group and repeat the same pattern.
            ''' </summary>
            <DisplayName("ERFVIELZW3_DESC")>
            Public Property ERFVIELZW3_VALUE As String
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).ERFVIELZW3_VALUEColumn)
                End Get
                <DebuggerStepThrough()> Set(value As String)
                    [Set](CType(_container, AKTEST14View).ERFVIELZW3_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("ERFVIELZW3_VALUEFIC")>
            Public Property ERFVIELZW3_VALUEFIC As String
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).ERFVIELZW3_VALUEFICColumn)
                End Get
                <DebuggerStepThrough()> Set(value As String)
                    [Set](CType(_container, AKTEST14View).ERFVIELZW3_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("ERFVIELZW3_VALUEQMODE")>
            Public Property ERFVIELZW3_VALUEQMODE As String
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).ERFVIELZW3_VALUEQMODEColumn)
                End Get
                <DebuggerStepThrough()> Set(value As String)
                    [Set](CType(_container, AKTEST14View).ERFVIELZW3_VALUEQMODEColumn, value)
                End Set
            End Property

            <DisplayName("ERFVIELZW3_VALUEINFOCONDPARAM")>
            Public Property ERFVIELZW3_VALUEINFOCONDPARAM As String
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).ERFVIELZW3_VALUEINFOCONDPARAMColumn)
                End Get
                <DebuggerStepThrough()> Set(value As String)
                    [Set](CType(_container, AKTEST14View).ERFVIELZW3_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' This setter writes only the ERFVIELZW3_VALUEDB view column; the VALUE
            ''' synchronisation in AKTEST14Row.ERFVIELZW3 is not applied here.
            ''' </summary>
            <DisplayName("ERFVIELZW3")>
            Public Property ERFVIELZW3_VALUEDB As String
                <DebuggerStepThrough()> Get
                    Return [Get](CType(_container, AKTEST14View).ERFVIELZW3_VALUEDBColumn)
                End Get
                <DebuggerStepThrough()> Set(value As String)
                    [Set](CType(_container, AKTEST14View).ERFVIELZW3_VALUEDBColumn, value)
                End Set
            End Property

            #End Region

        End Class

    End Class
End Namespace
