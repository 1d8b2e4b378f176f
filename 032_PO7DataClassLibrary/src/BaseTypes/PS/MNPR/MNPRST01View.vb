Imports System.ComponentModel
Imports ObroFen
Imports ObroFen.Common.CommonFunctions.Labels
Imports ObroFen.Data.Generic
Imports PatConstants
Imports ObroFen.Common
Imports ObroFen.Typesystem

Namespace BaseTypes.PS.MNPR
    ''' <summary>
    ''' Flat view over menu entries, with one view row per MNPRST01 row. Each row holds the entry's
    ''' own columns next to the value columns of its CONTEXT, DASBPKEY, LISTPKEY and QERYPKEY child
    ''' rows. Column names carry the source table as a prefix, because the child tables share names
    ''' such as VALUE and VALUEDB.
    ''' </summary>
    Public Class MNPRST01View
        Inherits Data.Specialized.ModelView

#Region "Private variables"

        ''' <summary>
        ''' The eleven fields from here down to ROWCOUNT map columns of the entry table itself. Each
        ''' is assigned once, in CreateColumns, and is then read by the matching public property
        ''' and, through those, by every MNPRST01RowView accessor. They are Protected, so a derived
        ''' view can reach the column objects directly.
        ''' </summary>
        Protected _MNPRST01_CAPTIONColumn As ModelColumn(Of String, String)
        Protected _MNPRST01_FILTERFILTERColumn As ModelColumn(Of String, String)
        Protected _MNPRST01_GUIDColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' IDX is the only Integer column in the view. Its source, MNPRST01Table.IDXColumn, is
        ''' declared with default 0, and CreateColumns gives the view column the same 0.
        ''' </summary>
        Protected _MNPRST01_IDXColumn As ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' This and the _XDOC field below are the only Boolean columns. Both sources default to
        ''' False, and the view repeats False as the default.
        ''' </summary>
        Protected _MNPRST01_INCLUDEFULLTEXTSEARCHColumn As ModelColumn(Of Boolean, Boolean)
        Protected _MNPRST01_INCLUDEFULLTEXTSEARCH_XDOCColumn As ModelColumn(Of Boolean, Boolean)
        ''' <summary>
        ''' Held as Short to match MNPRST01Table.ISBARITEMColumn. MNPRST01RowView.MNPRST01_ISBARITEM
        ''' is Short as well, so callers assign Short values through the whole chain.
        ''' </summary>
        Protected _MNPRST01_ISBARITEMColumn As ModelColumn(Of Short, Short)
        Protected _MNPRST01_LISTFILTERColumn As ModelColumn(Of String, String)
        Protected _MNPRST01_PARENTGUIDColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' This is the entry key. Each child table stores it in REFPKEY, and that shared value is
        ''' what links a view row to its CONTEXT, DASBPKEY, LISTPKEY and QERYPKEY values.
        ''' </summary>
        Protected _MNPRST01_PKEYColumn As ModelColumn(Of String, String)
        Protected _MNPRST01_ROWCOUNTColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Counting the fields gives 11 entry columns plus 7 + 5 + 5 + 5 child columns, 33 in all.
        ''' That is also the number of Columns.Add calls in CreateColumns, so a column added here
        ''' needs both a field and an Add there.
        ''' </summary>
        Protected _CONTEXT_VALUEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' VALUE1 and VALUE2 exist only on CONTEXT. MNPRST01Row.CONTEXT clears them when the main
        ''' value changes, but nothing here writes them on its own.
        ''' </summary>
        Protected _CONTEXT_VALUE1Column As ModelColumn(Of String, String)
        Protected _CONTEXT_VALUE2Column As ModelColumn(Of String, String)
        Protected _CONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _CONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _CONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _CONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' DASBPKEY contributes five fields, VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and
        ''' VALUEQMODE, with no VALUE1 or VALUE2 pair.
        ''' </summary>
        Protected _DASBPKEY_VALUEColumn As ModelColumn(Of String, String)
        Protected _DASBPKEY_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _DASBPKEY_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _DASBPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _DASBPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' LISTPKEY follows the same five-field pattern as DASBPKEY.
        ''' </summary>
        Protected _LISTPKEY_VALUEColumn As ModelColumn(Of String, String)
        Protected _LISTPKEY_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _LISTPKEY_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _LISTPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _LISTPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' QERYPKEY is the last child block, with the same five fields as DASBPKEY and LISTPKEY.
        ''' </summary>
        Protected _QERYPKEY_VALUEColumn As ModelColumn(Of String, String)
        Protected _QERYPKEY_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _QERYPKEY_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _QERYPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _QERYPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
#End Region

#Region "Constructors"
        ''' <summary>
        ''' Unparented view over the whole table. All constructors pass the same view name,
        ''' "MNPR_MNPRST01".
        ''' </summary>
        Public Sub New(mt As MNPRST01Table)
            ' The five constructors differ only in the second and third arguments they hand to
            ' ModelView. Here only the table is passed, with no parent row and no relation.
            MyBase.New("MNPR_MNPRST01", mt)
        End Sub

        ''' <summary>
        ''' Views bound to a parent row through relation. The parent may be an MNPR row or another
        ''' MNPRST01 row, in row or row-view form. MNPRST01Table.CreateView chooses among these
        ''' overloads.
        ''' </summary>
        Public Sub New(parentRow As MNPRView.MNPRRowView, relation As Data.ModelRelation)
            ' The parent row view and the relation go to ModelView unchanged, and this class does
            ' nothing else with them.
            MyBase.New("MNPR_MNPRST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Same as the overload above, but takes the MNPR table row directly instead of its row
        ''' view.
        ''' </summary>
        Public Sub New(parentRow As MNPRView.MNPRTable.MNPRRow, relation As Data.ModelRelation)
            MyBase.New("MNPR_MNPRST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' An entry can be the parent of further entries. MNPRST01Table.CreateView picks this
        ''' overload when parentRow is an MNPRST01RowView.
        ''' </summary>
        Public Sub New(parentRow As MNPRST01RowView, relation As Data.ModelRelation)
            MyBase.New("MNPR_MNPRST01", parentRow, relation)
        End Sub

        ''' <summary>
        ''' Raw-row form of the MNPRST01 parent. CreateView uses it when parentRow is an MNPRST01Row
        ''' rather than a row view.
        ''' </summary>
        Public Sub New(parentRow As MNPRST01Table.MNPRST01Row, relation As Data.ModelRelation)
            MyBase.New("MNPR_MNPRST01", parentRow, relation)
        End Sub

#End Region

#Region "Initialization"
        ''' <summary>
        ''' Each source table is taken from _tables by name and must be of the expected table type,
        ''' otherwise the DirectCast throws InvalidCastException before any column is created.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The keys looked up in _tables are the names each table hands its base constructor,
            ' for example MyBase.New("MNPRST01") and MyBase.New("CONTEXT", parentTable). Renaming
            ' a table therefore means changing the lookup here too.
            Dim inner1 As MNPRST01Table = DirectCast(_tables("MNPRST01"), MNPRST01Table)
            ' The four child lookups only need the names CONTEXT, DASBPKEY, LISTPKEY and QERYPKEY
            ' to be present. The order of these reads has no effect on column order, which follows
            ' the Add calls below.
            Dim inner2 As CONTEXTTable = DirectCast(_tables("CONTEXT"), CONTEXTTable)
            Dim inner3 As DASBPKEYTable = DirectCast(_tables("DASBPKEY"), DASBPKEYTable)
            Dim inner4 As LISTPKEYTable = DirectCast(_tables("LISTPKEY"), LISTPKEYTable)
            Dim inner5 As QERYPKEYTable = DirectCast(_tables("QERYPKEY"), QERYPKEYTable)

            ' Only part of MNPRST01Table is exposed. USERDATZUIDBER, USERDATAENIDBER, REFPKEY and
            ' REFPKEYMAIN get no view column, and neither do the child tables' PKEY, REFPKEY and
            ' IDX.
            _MNPRST01_CAPTIONColumn = New ModelColumn(Of String, String)("MNPRST01_CAPTION", inner1.CAPTIONColumn, Nothing, Nothing)
            ' The Add order fixes the view's column order. Entry columns come first, sorted by
            ' name (CAPTION, FILTERFILTER, GUID, IDX ... ROWCOUNT), rather than in
            ' MNPRST01Table.AddColumns order, where PKEY is first.
            Columns.Add(_MNPRST01_CAPTIONColumn)

            ' Every ModelColumn here pairs a prefixed view name with its source column. The third
            ' argument is Nothing throughout, and the fourth is the default value: Nothing for
            ' strings.
            _MNPRST01_FILTERFILTERColumn = New ModelColumn(Of String, String)("MNPRST01_FILTERFILTER", inner1.FILTERFILTERColumn, Nothing, Nothing)
            Columns.Add(_MNPRST01_FILTERFILTERColumn)

            ' The source is a Data.GuidColumn, but the view column is typed (Of String, String).
            ' This matches MNPRST01Row.GUID, which also reads it as String.
            _MNPRST01_GUIDColumn = New ModelColumn(Of String, String)("MNPRST01_GUID", inner1.GUIDColumn, Nothing, Nothing)
            Columns.Add(_MNPRST01_GUIDColumn)

            ' Value-type columns get explicit defaults here: 0 for IDX and ISBARITEM, and False
            ' for the two search flags. These match the defaults declared in MNPRST01Table, while
            ' string columns default to Nothing.
            _MNPRST01_IDXColumn = New ModelColumn(Of Integer, Integer)("MNPRST01_IDX", inner1.IDXColumn, Nothing, 0)
            ' IDX uses the four-argument overload. The next three columns pass an extra fifth
            ' argument.
            Columns.Add(_MNPRST01_IDXColumn)

            ' The fifth argument is an empty ModelColumnFilter array. Only INCLUDEFULLTEXTSEARCH,
            ' INCLUDEFULLTEXTSEARCH_XDOC and ISBARITEM receive one; every string column and IDX
            ' use the four-argument form.
            _MNPRST01_INCLUDEFULLTEXTSEARCHColumn = New ModelColumn(Of Boolean, Boolean)("MNPRST01_INCLUDEFULLTEXTSEARCH", inner1.INCLUDEFULLTEXTSEARCHColumn, Nothing, False, New Data.ModelColumnFilter() {})
            Columns.Add(_MNPRST01_INCLUDEFULLTEXTSEARCHColumn)

            _MNPRST01_INCLUDEFULLTEXTSEARCH_XDOCColumn = New ModelColumn(Of Boolean, Boolean)("MNPRST01_INCLUDEFULLTEXTSEARCH_XDOC", inner1.INCLUDEFULLTEXTSEARCH_XDOCColumn, Nothing, False, New Data.ModelColumnFilter() {})
            Columns.Add(_MNPRST01_INCLUDEFULLTEXTSEARCH_XDOCColumn)

            ' The literal 0 passed as default is converted to Short here, to match the column's
            ' Short type.
            _MNPRST01_ISBARITEMColumn = New ModelColumn(Of Short, Short)("MNPRST01_ISBARITEM", inner1.ISBARITEMColumn, Nothing, 0, New Data.ModelColumnFilter() {})
            Columns.Add(_MNPRST01_ISBARITEMColumn)

            _MNPRST01_LISTFILTERColumn = New ModelColumn(Of String, String)("MNPRST01_LISTFILTER", inner1.LISTFILTERColumn, Nothing, Nothing)
            Columns.Add(_MNPRST01_LISTFILTERColumn)

            ' PARENTGUID is a plain string column, unlike GUID, whose source is a GuidColumn.
            _MNPRST01_PARENTGUIDColumn = New ModelColumn(Of String, String)("MNPRST01_PARENTGUID", inner1.PARENTGUIDColumn, Nothing, Nothing)
            Columns.Add(_MNPRST01_PARENTGUIDColumn)

            ' Exposes the entry key that the child rows match through REFPKEY.
            _MNPRST01_PKEYColumn = New ModelColumn(Of String, String)("MNPRST01_PKEY", inner1.PKEYColumn, Nothing, Nothing)
            Columns.Add(_MNPRST01_PKEYColumn)

            ' ROWCOUNT is a String in both the source and the view, not a number.
            _MNPRST01_ROWCOUNTColumn = New ModelColumn(Of String, String)("MNPRST01_ROWCOUNT", inner1.ROWCOUNTColumn, Nothing, Nothing)
            Columns.Add(_MNPRST01_ROWCOUNTColumn)

            ' From here on the columns map to the child tables. CONTEXT contributes seven columns,
            ' including VALUE1 and VALUE2, and each of the other three contributes five.
            _CONTEXT_VALUEColumn = New ModelColumn(Of String, String)("CONTEXT_VALUE", inner2.VALUEColumn, Nothing, Nothing)
            ' Child columns take their source from inner2 to inner5, which are the typed child
            ' tables cast at the top of this method.
            Columns.Add(_CONTEXT_VALUEColumn)

            ' VALUE1's source column is tagged through ExtendedProperties in
            ' CONTEXTTable.AddColumns. The view column is built the same way as the untagged ones.
            _CONTEXT_VALUE1Column = New ModelColumn(Of String, String)("CONTEXT_VALUE1", inner2.VALUE1Column, Nothing, Nothing)
            Columns.Add(_CONTEXT_VALUE1Column)

            ' VALUE2 also carries a tag in CONTEXTTable.AddColumns, with a different text from
            ' VALUE1.
            _CONTEXT_VALUE2Column = New ModelColumn(Of String, String)("CONTEXT_VALUE2", inner2.VALUE2Column, Nothing, Nothing)
            Columns.Add(_CONTEXT_VALUE2Column)

            ' VALUEDB is the value MNPRST01Row.CONTEXT reads and writes, while CONTEXT_VALUE above
            ' holds what CONTEXT_DESC returns.
            _CONTEXT_VALUEDBColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEDB", inner2.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_CONTEXT_VALUEDBColumn)

            _CONTEXT_VALUEFICColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEFIC", inner2.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_CONTEXT_VALUEFICColumn)

            _CONTEXT_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEINFOCONDPARAM", inner2.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_CONTEXT_VALUEINFOCONDPARAMColumn)

            _CONTEXT_VALUEQMODEColumn = New ModelColumn(Of String, String)("CONTEXT_VALUEQMODE", inner2.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_CONTEXT_VALUEQMODEColumn)

            ' DASBPKEY comes next because the child blocks are added sorted by table name:
            ' CONTEXT, DASBPKEY, LISTPKEY, QERYPKEY. CreateChildTables builds them in a different
            ' order.
            _DASBPKEY_VALUEColumn = New ModelColumn(Of String, String)("DASBPKEY_VALUE", inner3.VALUEColumn, Nothing, Nothing)
            Columns.Add(_DASBPKEY_VALUEColumn)

            _DASBPKEY_VALUEDBColumn = New ModelColumn(Of String, String)("DASBPKEY_VALUEDB", inner3.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_DASBPKEY_VALUEDBColumn)

            _DASBPKEY_VALUEFICColumn = New ModelColumn(Of String, String)("DASBPKEY_VALUEFIC", inner3.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_DASBPKEY_VALUEFICColumn)

            _DASBPKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DASBPKEY_VALUEINFOCONDPARAM", inner3.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_DASBPKEY_VALUEINFOCONDPARAMColumn)

            _DASBPKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("DASBPKEY_VALUEQMODE", inner3.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_DASBPKEY_VALUEQMODEColumn)

            ' The LISTPKEY block reads from inner4.
            _LISTPKEY_VALUEColumn = New ModelColumn(Of String, String)("LISTPKEY_VALUE", inner4.VALUEColumn, Nothing, Nothing)
            Columns.Add(_LISTPKEY_VALUEColumn)

            _LISTPKEY_VALUEDBColumn = New ModelColumn(Of String, String)("LISTPKEY_VALUEDB", inner4.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_LISTPKEY_VALUEDBColumn)

            _LISTPKEY_VALUEFICColumn = New ModelColumn(Of String, String)("LISTPKEY_VALUEFIC", inner4.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_LISTPKEY_VALUEFICColumn)

            _LISTPKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("LISTPKEY_VALUEINFOCONDPARAM", inner4.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_LISTPKEY_VALUEINFOCONDPARAMColumn)

            _LISTPKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("LISTPKEY_VALUEQMODE", inner4.VALUEQMODEColumn, Nothing, Nothing)
            Columns.Add(_LISTPKEY_VALUEQMODEColumn)

            ' QERYPKEY is added last, although CreateChildTables creates it second and the
            ' constructor relates it second.
            _QERYPKEY_VALUEColumn = New ModelColumn(Of String, String)("QERYPKEY_VALUE", inner5.VALUEColumn, Nothing, Nothing)
            Columns.Add(_QERYPKEY_VALUEColumn)

            _QERYPKEY_VALUEDBColumn = New ModelColumn(Of String, String)("QERYPKEY_VALUEDB", inner5.VALUEDBColumn, Nothing, Nothing)
            Columns.Add(_QERYPKEY_VALUEDBColumn)

            _QERYPKEY_VALUEFICColumn = New ModelColumn(Of String, String)("QERYPKEY_VALUEFIC", inner5.VALUEFICColumn, Nothing, Nothing)
            Columns.Add(_QERYPKEY_VALUEFICColumn)

            _QERYPKEY_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("QERYPKEY_VALUEINFOCONDPARAM", inner5.VALUEINFOCONDPARAMColumn, Nothing, Nothing)
            Columns.Add(_QERYPKEY_VALUEINFOCONDPARAMColumn)

            _QERYPKEY_VALUEQMODEColumn = New ModelColumn(Of String, String)("QERYPKEY_VALUEQMODE", inner5.VALUEQMODEColumn, Nothing, Nothing)
            ' This is the 33rd and final Add. The view has no columns for any child table's PKEY,
            ' REFPKEY or IDX.
            Columns.Add(_QERYPKEY_VALUEQMODEColumn)

        End Sub

#End Region

#Region "Properties"
        ''' <summary>
        ''' Each column property returns the field assigned in CreateColumns. Before that method has
        ''' run, the field still holds Nothing, and so does the property.
        ''' </summary>
        Public ReadOnly Property MNPRST01_CAPTIONColumn() As ModelColumn(Of String, String)
            Get
                Return _MNPRST01_CAPTIONColumn
            End Get
        End Property

        Public ReadOnly Property MNPRST01_FILTERFILTERColumn() As ModelColumn(Of String, String)
            Get
                Return _MNPRST01_FILTERFILTERColumn
            End Get
        End Property

        Public ReadOnly Property MNPRST01_GUIDColumn() As ModelColumn(Of String, String)
            Get
                Return _MNPRST01_GUIDColumn
            End Get
        End Property

        ''' <summary>
        ''' Typed (Of Integer, Integer), so MNPRST01RowView.MNPRST01_IDX can read and write it with
        ''' Get(Of Integer) and Set(Of Integer).
        ''' </summary>
        Public ReadOnly Property MNPRST01_IDXColumn() As ModelColumn(Of Integer, Integer)
            Get
                Return _MNPRST01_IDXColumn
            End Get
        End Property

        Public ReadOnly Property MNPRST01_INCLUDEFULLTEXTSEARCHColumn() As ModelColumn(Of Boolean, Boolean)
            Get
                Return _MNPRST01_INCLUDEFULLTEXTSEARCHColumn
            End Get
        End Property

        Public ReadOnly Property MNPRST01_INCLUDEFULLTEXTSEARCH_XDOCColumn() As ModelColumn(Of Boolean, Boolean)
            Get
                Return _MNPRST01_INCLUDEFULLTEXTSEARCH_XDOCColumn
            End Get
        End Property

        ''' <summary>
        ''' Typed (Of Short, Short), matching MNPRST01RowView.MNPRST01_ISBARITEM.
        ''' </summary>
        Public ReadOnly Property MNPRST01_ISBARITEMColumn() As ModelColumn(Of Short, Short)
            Get
                Return _MNPRST01_ISBARITEMColumn
            End Get
        End Property

        Public ReadOnly Property MNPRST01_LISTFILTERColumn() As ModelColumn(Of String, String)
            Get
                Return _MNPRST01_LISTFILTERColumn
            End Get
        End Property

        Public ReadOnly Property MNPRST01_PARENTGUIDColumn() As ModelColumn(Of String, String)
            Get
                Return _MNPRST01_PARENTGUIDColumn
            End Get
        End Property

        ''' <summary>
        ''' Returns the view column for the entry key. MNPRST01RowView.MNPRST01_PKEY reads through
        ''' it.
        ''' </summary>
        Public ReadOnly Property MNPRST01_PKEYColumn() As ModelColumn(Of String, String)
            Get
                Return _MNPRST01_PKEYColumn
            End Get
        End Property

        Public ReadOnly Property MNPRST01_ROWCOUNTColumn() As ModelColumn(Of String, String)
            Get
                Return _MNPRST01_ROWCOUNTColumn
            End Get
        End Property

        ''' <summary>
        ''' Backs MNPRST01RowView.CONTEXT_VALUE, which is shown under the display name CONTEXT_DESC.
        ''' </summary>
        Public ReadOnly Property CONTEXT_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _CONTEXT_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property CONTEXT_VALUE1Column() As ModelColumn(Of String, String)
            Get
                Return _CONTEXT_VALUE1Column
            End Get
        End Property

        Public ReadOnly Property CONTEXT_VALUE2Column() As ModelColumn(Of String, String)
            Get
                Return _CONTEXT_VALUE2Column
            End Get
        End Property

        ''' <summary>
        ''' Backs MNPRST01RowView.CONTEXT_VALUEDB, which is shown under the display name CONTEXT.
        ''' </summary>
        Public ReadOnly Property CONTEXT_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _CONTEXT_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property CONTEXT_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _CONTEXT_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property CONTEXT_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _CONTEXT_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property CONTEXT_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _CONTEXT_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' DASBPKEY's VALUE column. Its row-view property is shown as DASBPKEY_DESC.
        ''' </summary>
        Public ReadOnly Property DASBPKEY_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _DASBPKEY_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property DASBPKEY_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _DASBPKEY_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property DASBPKEY_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _DASBPKEY_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property DASBPKEY_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _DASBPKEY_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property DASBPKEY_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _DASBPKEY_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' LISTPKEY's VALUE column. Its row-view property is shown as LISTPKEY_DESC.
        ''' </summary>
        Public ReadOnly Property LISTPKEY_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _LISTPKEY_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property LISTPKEY_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _LISTPKEY_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property LISTPKEY_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _LISTPKEY_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property LISTPKEY_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _LISTPKEY_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        Public ReadOnly Property LISTPKEY_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _LISTPKEY_VALUEQMODEColumn
            End Get
        End Property

        ''' <summary>
        ''' QERYPKEY's VALUE column. Its row-view property is shown as QERYPKEY_DESC.
        ''' </summary>
        Public ReadOnly Property QERYPKEY_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _QERYPKEY_VALUEColumn
            End Get
        End Property

        Public ReadOnly Property QERYPKEY_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _QERYPKEY_VALUEDBColumn
            End Get
        End Property

        Public ReadOnly Property QERYPKEY_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _QERYPKEY_VALUEFICColumn
            End Get
        End Property

        Public ReadOnly Property QERYPKEY_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _QERYPKEY_VALUEINFOCONDPARAMColumn
            End Get
        End Property

        ''' <summary>
        ''' Last of the 33 column properties, returning the final column that CreateColumns adds.
        ''' </summary>
        Public ReadOnly Property QERYPKEY_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _QERYPKEY_VALUEQMODEColumn
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Wraps the inner table row in a row view. The inner row must be an MNPRST01Row, or the
        ''' DirectCast throws.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As Data.ModelRowBase) As Data.ModelRowBase
            ' The view never builds entry rows itself. It wraps a row that already exists in the
            ' entry table, so every view row is backed by one MNPRST01Row.
            Return New MNPRST01RowView(Me, DirectCast(innerRow, MNPRST01Table.MNPRST01Row))
        End Function

        ''' <summary>
        ''' Reports the same type that NewRow above creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(MNPRST01RowView)
            End Get
        End Property

#Region "Tables"

        ''' <summary>
        ''' Entry table, named MNPRST01, with 15 columns. Built under an MNPR table, it also owns
        ''' the four child tables and the relations that link their REFPKEY to its PKEY. Built
        ''' through Clone, it has the columns only.
        ''' </summary>
        Public Class MNPRST01Table
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' Only PKEY is created with IsPKey = True, in both constructors.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' USERDATZUIDBER, USERDATAENIDBER, REFPKEY and REFPKEYMAIN are reachable only through
            ''' MNPRST01Row. MNPRST01View maps none of them.
            ''' </summary>
            Public ReadOnly USERDATZUIDBERColumn As ModelColumn(Of String)
            Public ReadOnly USERDATAENIDBERColumn As ModelColumn(Of String)
            ''' <summary>
            ''' This REFPKEY belongs to the entry row itself. It is not the REFPKEY column that the
            ''' child tables use to point at an entry.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYMAINColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly CAPTIONColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Declared as Data.GuidColumn and constructed with a name only, with no default
            ''' argument, unlike every other column here.
            ''' </summary>
            Public ReadOnly GUIDColumn As Data.GuidColumn
            Public ReadOnly PARENTGUIDColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Short with default 0, the same type that the view and row accessors use.
            ''' </summary>
            Public ReadOnly ISBARITEMColumn As ModelColumn(Of Short)
            Public ReadOnly FILTERFILTERColumn As ModelColumn(Of String)
            Public ReadOnly LISTFILTERColumn As ModelColumn(Of String)
            Public ReadOnly INCLUDEFULLTEXTSEARCHColumn As ModelColumn(Of Boolean)
            Public ReadOnly INCLUDEFULLTEXTSEARCH_XDOCColumn As ModelColumn(Of Boolean)
            ''' <summary>
            ''' The last column created, and the last one added in AddColumns.
            ''' </summary>
            Public ReadOnly ROWCOUNTColumn As ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor used by Clone. It builds only the columns, with no child
            ''' tables and no relations.
            ''' </summary>
            Protected Sub New()
                ' Passes the name only, with no parent table. The columns below must all be
                ' assigned before AddColumns adds them.
                MyBase.New("MNPRST01")
                ' The With block sets IsPKey while the column is being created, so the flag is in
                ' place before AddColumns adds it.
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                CAPTIONColumn = New ModelColumn(Of String)("CAPTION", Nothing)
                ' Same Data.GuidColumn construction as in the other constructor.
                GUIDColumn = New Data.GuidColumn("GUID")
                PARENTGUIDColumn = New ModelColumn(Of String)("PARENTGUID", Nothing)
                ISBARITEMColumn = New ModelColumn(Of Short)("ISBARITEM", 0)
                FILTERFILTERColumn = New ModelColumn(Of String)("FILTERFILTER", Nothing)
                LISTFILTERColumn = New ModelColumn(Of String)("LISTFILTER", Nothing)
                INCLUDEFULLTEXTSEARCHColumn = New ModelColumn(Of Boolean)("INCLUDEFULLTEXTSEARCH", False)
                INCLUDEFULLTEXTSEARCH_XDOCColumn = New ModelColumn(Of Boolean)("INCLUDEFULLTEXTSEARCH_XDOC", False)
                ROWCOUNTColumn = New ModelColumn(Of String)("ROWCOUNT", Nothing)
                ' AddColumns reads the fields assigned above, so it must stay after them.
                AddColumns()
                ' Here InitClass comes right after AddColumns, because this constructor has no
                ' child tables or relations to set up first.
                InitClass()
            End Sub

            ''' <summary>
            ''' Constructor for a table placed under an MNPR table. Unlike the parameterless
            ''' constructor, it also builds the four child tables and their relations.
            ''' </summary>
            Public Sub New(parentTable As MNPRView.MNPRTable)
                ' Passes the MNPR parent table to ModelTable. The column assignments that follow
                ' are identical to those of the parameterless constructor.
                MyBase.New("MNPRST01", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                USERDATZUIDBERColumn = New ModelColumn(Of String)("USERDATZUIDBER", Nothing)
                USERDATAENIDBERColumn = New ModelColumn(Of String)("USERDATAENIDBER", Nothing)
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                REFPKEYMAINColumn = New ModelColumn(Of String)("REFPKEYMAIN", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                CAPTIONColumn = New ModelColumn(Of String)("CAPTION", Nothing)
                GUIDColumn = New Data.GuidColumn("GUID")
                PARENTGUIDColumn = New ModelColumn(Of String)("PARENTGUID", Nothing)
                ISBARITEMColumn = New ModelColumn(Of Short)("ISBARITEM", 0)
                FILTERFILTERColumn = New ModelColumn(Of String)("FILTERFILTER", Nothing)
                LISTFILTERColumn = New ModelColumn(Of String)("LISTFILTER", Nothing)
                INCLUDEFULLTEXTSEARCHColumn = New ModelColumn(Of Boolean)("INCLUDEFULLTEXTSEARCH", False)
                INCLUDEFULLTEXTSEARCH_XDOCColumn = New ModelColumn(Of Boolean)("INCLUDEFULLTEXTSEARCH_XDOC", False)
                ROWCOUNTColumn = New ModelColumn(Of String)("ROWCOUNT", Nothing)
                ' CreateRelation below reads Columns.Column("PKEY"), so the columns must already
                ' be added when it runs.
                AddColumns()
                ' The child tables must exist before the relations below are created.
                ' Column("CONTEXT", "REFPKEY") and the others look up the child columns by table
                ' name.
                CreateChildTables()
                ' Each relation links this table's PKEY to the child's REFPKEY. This is the same
                ' pair of columns the *_Row properties use for their index lookup.
                CreateRelation("MNPRST01_CONTEXT", Columns.Column("PKEY"), Column("CONTEXT", "REFPKEY"), True)
                ' All four relations pass True as the fourth argument. They are created in the
                ' order CONTEXT, QERYPKEY, DASBPKEY, LISTPKEY, the same order as
                ' CreateChildTables.
                CreateRelation("MNPRST01_QERYPKEY", Columns.Column("PKEY"), Column("QERYPKEY", "REFPKEY"), True)
                CreateRelation("MNPRST01_DASBPKEY", Columns.Column("PKEY"), Column("DASBPKEY", "REFPKEY"), True)
                CreateRelation("MNPRST01_LISTPKEY", Columns.Column("PKEY"), Column("LISTPKEY", "REFPKEY"), True)
                ' Called last, after the columns, the child tables and the relations are all in
                ' place.
                InitClass()
            End Sub

            ''' <summary>
            ''' Starts from the parameterless constructor, so the new instance has columns only.
            ''' Anything further that is carried over comes from InitClone.
            ''' </summary>
            Public Overrides Function Clone() As Data.ModelTable
                ' The parameterless constructor is Protected, so only code inside this class, such
                ' as Clone, can create a table without a parent.
                Return InitClone(New MNPRST01Table())
            End Function

            ''' <summary>
            ''' Both constructors share this method, so the column set and order are identical for
            ''' clones and for tables placed under MNPR.
            ''' </summary>
            Protected Sub AddColumns()
                ' PKEY goes first, so the table's column order starts with the key and then the
                ' four columns the view leaves out.
                Columns.Add(PKEYColumn)
                Columns.Add(USERDATZUIDBERColumn)
                Columns.Add(USERDATAENIDBERColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(REFPKEYMAINColumn)
                Columns.Add(IDXColumn)
                Columns.Add(CAPTIONColumn)
                ' The IsGuidColumn flag is set right after GUID is added, through the column's own
                ' ExtendedProperties.
                Columns.Add(GUIDColumn)
                ' Only GUID carries the IsGuidColumn flag. PARENTGUID is a plain ModelColumn(Of
                ' String) without it.
                GUIDColumn.ExtendedProperties("IsGuidColumn") = True
                ' PARENTGUID follows GUID in column order but carries no flag.
                Columns.Add(PARENTGUIDColumn)
                Columns.Add(ISBARITEMColumn)
                Columns.Add(FILTERFILTERColumn)
                Columns.Add(LISTFILTERColumn)
                Columns.Add(INCLUDEFULLTEXTSEARCHColumn)
                Columns.Add(INCLUDEFULLTEXTSEARCH_XDOCColumn)
                Columns.Add(ROWCOUNTColumn)
            End Sub

            ''' <summary>
            ''' Overridable, so a derived table can build its own set of child tables. The
            ''' constructor's relations and the *_Row properties still expect tables named CONTEXT,
            ''' QERYPKEY, DASBPKEY and LISTPKEY.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                ' Each child table receives Me as its parent. After this method, the constructor
                ' reaches them only by name, through Column("CONTEXT", "REFPKEY") and the other
                ' lookups, not through these locals.
                Dim childContext As New CONTEXTTable(Me)
                Dim childQuery As New QERYPKEYTable(Me)
                Dim childDashboard As New DASBPKEYTable(Me)
                Dim childList As New LISTPKEYTable(Me)
            End Sub

            ''' <summary>
            ''' Chooses the view constructor by the runtime type of parentRow. Nothing gives an
            ''' unparented view over this table. MNPR and MNPRST01 parents, in either row or
            ''' row-view form, give a view bound to that parent through parentRelation. Any other
            ''' type falls back to the base implementation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As Data.ModelRelation, parentRow As Data.ModelRowBase) As Data.ModelView
                ' Set by exactly one branch below, so it is always assigned before the Return.
                Dim View As Data.ModelView

                ' In this branch parentRelation is not used at all: the view covers the whole
                ' table.
                If parentRow Is Nothing Then
                    View = New MNPRST01View(Me)
                ElseIf TypeOf parentRow Is MNPRView.MNPRRowView Then
                    ' The MNPR row-view check comes before the raw MNPR row check. Each branch
                    ' casts parentRow to the type it has just tested, so the cast cannot fail.
                    View = New MNPRST01View(DirectCast(parentRow, MNPRView.MNPRRowView), parentRelation)
                ElseIf TypeOf parentRow Is MNPRView.MNPRTable.MNPRRow Then
                    ' A raw MNPR row takes the constructor overload that accepts
                    ' MNPRView.MNPRTable.MNPRRow.
                    View = New MNPRST01View(DirectCast(parentRow, MNPRView.MNPRTable.MNPRRow), parentRelation)
                ElseIf TypeOf parentRow Is MNPRST01RowView Then
                    ' An entry row view as parent makes a view of sub-entries under that entry.
                    View = New MNPRST01View(DirectCast(parentRow, MNPRST01RowView), parentRelation)
                ElseIf TypeOf parentRow Is MNPRST01Row Then
                    ' MNPRST01Row is written unqualified because this code is nested inside
                    ' MNPRST01Table.
                    View = New MNPRST01View(DirectCast(parentRow, MNPRST01Row), parentRelation)
                Else
                    ' Any other parent type is handed to ModelTable.CreateView, and whatever it
                    ' returns is passed through unchanged.
                    View = MyBase.CreateView(parentRelation, parentRow)
                End If
                Return View
            End Function

            ''' <summary>
            ''' Every new row gets its RowIdentifier as primary key at creation, so it has a key
            ''' before any other column is set.
            ''' </summary>
            Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
                ' The key is set in InitRow, so NewRow never returns a row with an empty key.
                ' Callers that want a different key, such as the child *_Row properties, overwrite
                ' it afterwards.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase
                ' Creates a typed row and passes it straight to InitRow, which gives it its key.
                Return InitRow(New MNPRST01Row(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    ' Reports the same row type that NewRow creates.
                    Return GetType(MNPRST01Row)
                End Get
            End Property

            ''' <summary>
            ''' This is the entry table; the four child tables report SubTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' MainTable marks the entry table. The four child tables below return SubTable
                    ' instead.
                    Return enumTableKind.MainTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for one menu entry. Every accessor casts _container to MNPRST01Table, so a
            ''' row only works while it belongs to a table of that type.
            ''' </summary>
            Public Class MNPRST01Row
                Inherits Data.ModelRow

                ''' <summary>
                ''' The table passed here becomes _container, which every property below casts back
                ''' to MNPRST01Table.
                ''' </summary>
                Public Sub New(table As MNPRST01Table)
                    MyBase.New(table)
                End Sub

                ''' <summary>
                ''' PKEY is also the value that the child rows carry in REFPKEY. If it changes after
                ''' child rows exist, the *_Row properties no longer find those children and create
                ''' new ones under the new key.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        ' The value read here is the key that CONTEXT_Row and the other *_Row
                        ' lookups search for in each child's REFPKEY index.
                        Return Me.[Get](Of String)(DirectCast(_container, MNPRST01Table).PKEYColumn)
                    End Get
                    Set(value As String)
                        ' Setting PKEY does not touch any child row's REFPKEY.
                        Me.[Set](Of String)(DirectCast(_container, MNPRST01Table).PKEYColumn, value)
                    End Set
                End Property

                Public Property USERDATZUIDBER As String
                    Get
                        ' This column is not in MNPRST01View, so this row is the only place where
                        ' it can be read or written.
                        Return Me.[Get](Of String)(DirectCast(_container, MNPRST01Table).USERDATZUIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, MNPRST01Table).USERDATZUIDBERColumn, value)
                    End Set
                End Property

                Public Property USERDATAENIDBER As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, MNPRST01Table).USERDATAENIDBERColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, MNPRST01Table).USERDATAENIDBERColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        ' The entry's own REFPKEY, separate from the child tables' REFPKEY, which
                        ' points at this row's PKEY.
                        Return Me.[Get](Of String)(DirectCast(_container, MNPRST01Table).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, MNPRST01Table).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEYMAIN As String
                    Get
                        ' REFPKEYMAIN is also absent from the view, and nothing in this class
                        ' reads it.
                        Return Me.[Get](Of String)(DirectCast(_container, MNPRST01Table).REFPKEYMAINColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, MNPRST01Table).REFPKEYMAINColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        ' Reads IDX as Integer. A row that never had IDX set returns the column
                        ' default, 0.
                        Return Me.[Get](Of Integer)(DirectCast(_container, MNPRST01Table).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, MNPRST01Table).IDXColumn, value)
                    End Set
                End Property

                Public Property CAPTION As String
                    Get
                        ' CAPTION has no default, so a new row returns Nothing until a caption is
                        ' assigned.
                        Return Me.[Get](Of String)(DirectCast(_container, MNPRST01Table).CAPTIONColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, MNPRST01Table).CAPTIONColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Typed as String, although the table declares GUIDColumn as Data.GuidColumn.
                ''' </summary>
                Public Property GUID As String
                    Get
                        ' Reads the Data.GuidColumn through Get(Of String), so the GUID comes back
                        ' as text.
                        Return Me.[Get](Of String)(DirectCast(_container, MNPRST01Table).GUIDColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, MNPRST01Table).GUIDColumn, value)
                    End Set
                End Property

                Public Property PARENTGUID As String
                    Get
                        ' PARENTGUID is read as plain text, like the view column that maps it.
                        Return Me.[Get](Of String)(DirectCast(_container, MNPRST01Table).PARENTGUIDColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, MNPRST01Table).PARENTGUIDColumn, value)
                    End Set
                End Property

                Public Property ISBARITEM As Short
                    Get
                        ' Returns Short, with column default 0.
                        Return Me.[Get](Of Short)(DirectCast(_container, MNPRST01Table).ISBARITEMColumn)
                    End Get
                    Set(value As Short)
                        Me.[Set](Of Short)(DirectCast(_container, MNPRST01Table).ISBARITEMColumn, value)
                    End Set
                End Property

                Public Property FILTERFILTER As String
                    Get
                        ' FILTERFILTER and LISTFILTER are both plain string columns with default
                        ' Nothing.
                        Return Me.[Get](Of String)(DirectCast(_container, MNPRST01Table).FILTERFILTERColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, MNPRST01Table).FILTERFILTERColumn, value)
                    End Set
                End Property

                Public Property LISTFILTER As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, MNPRST01Table).LISTFILTERColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, MNPRST01Table).LISTFILTERColumn, value)
                    End Set
                End Property

                Public Property INCLUDEFULLTEXTSEARCH As Boolean
                    Get
                        ' Boolean with default False, so an unset row reads False here.
                        Return Me.[Get](Of Boolean)(DirectCast(_container, MNPRST01Table).INCLUDEFULLTEXTSEARCHColumn)
                    End Get
                    Set(value As Boolean)
                        Me.[Set](Of Boolean)(DirectCast(_container, MNPRST01Table).INCLUDEFULLTEXTSEARCHColumn, value)
                    End Set
                End Property

                Public Property INCLUDEFULLTEXTSEARCH_XDOC As Boolean
                    Get
                        ' The _XDOC flag is a separate column with its own default of False.
                        Return Me.[Get](Of Boolean)(DirectCast(_container, MNPRST01Table).INCLUDEFULLTEXTSEARCH_XDOCColumn)
                    End Get
                    Set(value As Boolean)
                        Me.[Set](Of Boolean)(DirectCast(_container, MNPRST01Table).INCLUDEFULLTEXTSEARCH_XDOCColumn, value)
                    End Set
                End Property

                Public Property ROWCOUNT As String
                    Get
                        ' ROWCOUNT comes back as String. Callers that want a number must convert
                        ' it themselves.
                        Return Me.[Get](Of String)(DirectCast(_container, MNPRST01Table).ROWCOUNTColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, MNPRST01Table).ROWCOUNTColumn, value)
                    End Set
                End Property

                ''' <summary>
                ''' Returns the one CONTEXT row that belongs to this entry. It is found through the
                ''' index on REFPKEY, using this row's PKEY as the key. Reading it can change data:
                ''' when no row matches, a new child row is created, keyed and added to the child
                ''' table. So even a plain read of CONTEXT or CONTEXT_DESC can leave a new row
                ''' behind. When several rows share the same REFPKEY, only the first one the index
                ''' returns is used.
                ''' </summary>
                Public ReadOnly Property CONTEXT_Row As CONTEXTTable.CONTEXTRow
                    Get
                        Dim row As CONTEXTTable.CONTEXTRow
                        ' The child table is fetched by the name "CONTEXT". If that name gives a
                        ' table of another type, the DirectCast throws InvalidCastException before
                        ' any lookup happens.
                        Dim childTable As CONTEXTTable = DirectCast(GetSafeChildTableProperties("CONTEXT"), CONTEXTTable)
                        ' The index is queried on every access and nothing is cached, so a child
                        ' row added or removed elsewhere is seen on the next read.
                        Dim rows As Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        ' Example: for an entry with PKEY k1, the index returns the CONTEXT rows
                        ' whose REFPKEY is k1. With one match, that row is returned; with none,
                        ' the Else branch builds a row with REFPKEY k1.
                        If rows.Count <> 0 Then
                            ' With several matches, only rows(0) is returned. The other matching
                            ' rows stay in the table and are never reached through this property.
                            row = DirectCast(rows(0), CONTEXTTable.CONTEXTRow)
                        Else
                            ' childTable.NewRow runs CONTEXTTable.InitRow, so the row briefly
                            ' holds its RowIdentifier as PKEY.
                            row = DirectCast(childTable.NewRow(), CONTEXTTable.CONTEXTRow)
                            ' Replaces the key that InitRow assigned from RowIdentifier with a
                            ' fresh GUID in "N" format. That format is 32 hexadecimal digits with
                            ' no hyphens, against 36 characters for the hyphenated form.
                            row.PKEY = System.Guid.NewGuid().ToString("N")
                            ' REFPKEY is set before the row is added, so the row enters the table
                            ' already linked to this entry. The next lookup by PKEY then finds it,
                            ' and no second row is created.
                            row.REFPKEY = PKEY
                            ' AddRow comes after both keys are set, so the row is in the table
                            ' with its final PKEY and REFPKEY from the start.
                            childTable.AddRow(row)
                        End If
                        ' Both paths return a row that is already in the child table, never a row
                        ' outside it.
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' CONTEXT exposes the stored value, VALUEDB, and CONTEXT_DESC exposes VALUE. Both
                ''' go through CONTEXT_Row and may therefore create the child row.
                ''' </summary>
                Public Property CONTEXT As String
                    Get
                        ' The read goes through CONTEXT_Row, so a first read for an entry with no
                        ' CONTEXT row adds one, and returns its VALUEDB, which is still Nothing at
                        ' that point.
                        Return CONTEXT_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' Fetching the row first may itself create it. So setting CONTEXT always
                        ' leaves a CONTEXT row behind, even when the value given is the one
                        ' already stored.
                        Dim row As CONTEXTTable.CONTEXTRow = CONTEXT_Row
                        ' Nothing is written unless the new value differs from the stored VALUEDB
                        ' by CommonFunctions.Compare.String. Assigning the current value again
                        ' leaves VALUE, VALUE1 and VALUE2 as they are.
                        If Not CommonFunctions.Compare.[String].Invoke(row.VALUEDB, value) Then
                            ' Example: with VALUEDB "A", setting "B" leaves VALUEDB "B", VALUE
                            ' "B", VALUE1 Nothing and VALUE2 Nothing. Setting "B" once more writes
                            ' nothing.
                            row.VALUEDB = value
                            ' VALUE gets the same text as VALUEDB, so CONTEXT_DESC reads back the
                            ' new value right after a change.
                            row.VALUE = value
                            ' VALUE1 and VALUE2 belong to the previous value and are cleared
                            ' together with it. Only CONTEXT does this, because the other three
                            ' child tables have no VALUE1 or VALUE2 columns.
                            row.VALUE1 = Nothing
                            row.VALUE2 = Nothing
                        End If
                        row = Nothing
                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE rather than VALUEDB. It is ReadOnly, so VALUE changes through this
                ''' row only as a side effect of the CONTEXT setter.
                ''' </summary>
                Public ReadOnly Property CONTEXT_DESC As String
                    Get
                        Return CONTEXT_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same lookup-or-create pattern as CONTEXT_Row, against the QERYPKEY child table.
                ''' A read creates the child row when none exists for this PKEY.
                ''' </summary>
                Public ReadOnly Property QERYPKEY_Row As QERYPKEYTable.QERYPKEYRow
                    Get
                        Dim row As QERYPKEYTable.QERYPKEYRow
                        ' Fetches the QERYPKEY table by name and casts it, the same way
                        ' CONTEXT_Row fetches CONTEXT.
                        Dim childTable As QERYPKEYTable = DirectCast(GetSafeChildTableProperties("QERYPKEY"), QERYPKEYTable)
                        ' Looks up rows in the REFPKEY index of QERYPKEYTable, with this row's
                        ' PKEY as the key.
                        Dim rows As Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            ' With several matches, only the first returned row is used.
                            row = DirectCast(rows(0), QERYPKEYTable.QERYPKEYRow)
                        Else
                            row = DirectCast(childTable.NewRow(), QERYPKEYTable.QERYPKEYRow)
                            ' The new child gets a fresh GUID in "N" format as PKEY, replacing the
                            ' RowIdentifier that InitRow put there.
                            row.PKEY = System.Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            ' Added only after PKEY and REFPKEY are set.
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' QERYPKEY returns VALUEDB and QERYPKEY_DESC returns VALUE, both through
                ''' QERYPKEY_Row.
                ''' </summary>
                Public Property QERYPKEY As String
                    Get
                        ' Returns VALUEDB, and creates the QERYPKEY row on first access if there
                        ' is none.
                        Return QERYPKEY_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' QERYPKEY_Row may create the row, so the setter leaves a child row behind
                        ' even when the value is unchanged.
                        Dim row As QERYPKEYTable.QERYPKEYRow = QERYPKEY_Row
                        ' Same change check and VALUEDB/VALUE pairing as CONTEXT. This table has
                        ' no VALUE1 or VALUE2 to clear.
                        If Not CommonFunctions.Compare.[String].Invoke(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                        row = Nothing
                    End Set
                End Property

                Public ReadOnly Property QERYPKEY_DESC As String
                    Get
                        ' Read-only text from VALUE. It follows VALUEDB only when the change goes
                        ' through the QERYPKEY setter.
                        Return QERYPKEY_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same lookup-or-create pattern as CONTEXT_Row, against the DASBPKEY child table.
                ''' </summary>
                Public ReadOnly Property DASBPKEY_Row As DASBPKEYTable.DASBPKEYRow
                    Get
                        Dim row As DASBPKEYTable.DASBPKEYRow
                        ' Fetches the DASBPKEY table by name. The cast throws if that name gives a
                        ' table of another type.
                        Dim childTable As DASBPKEYTable = DirectCast(GetSafeChildTableProperties("DASBPKEY"), DASBPKEYTable)
                        ' Looks up rows in the REFPKEY index of DASBPKEYTable, with this row's
                        ' PKEY as the key.
                        Dim rows As Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            row = DirectCast(rows(0), DASBPKEYTable.DASBPKEYRow)
                        Else
                            ' NewRow applies DASBPKEYTable.InitRow before the lines below replace
                            ' PKEY and set REFPKEY.
                            row = DirectCast(childTable.NewRow(), DASBPKEYTable.DASBPKEYRow)
                            row.PKEY = System.Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            ' The new row is added only after its keys are set, so the next read
                            ' finds it.
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' DASBPKEY returns VALUEDB and DASBPKEY_DESC returns VALUE, both through
                ''' DASBPKEY_Row.
                ''' </summary>
                Public Property DASBPKEY As String
                    Get
                        ' Returns VALUEDB, and can add a DASBPKEY row on first access.
                        Return DASBPKEY_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' Fetching the row can create it, so even an unchanged value leaves a
                        ' DASBPKEY row in the table.
                        Dim row As DASBPKEYTable.DASBPKEYRow = DASBPKEY_Row
                        ' Writes only on a change, and then sets VALUEDB and VALUE to the same
                        ' text.
                        If Not CommonFunctions.Compare.[String].Invoke(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                        row = Nothing
                    End Set
                End Property

                Public ReadOnly Property DASBPKEY_DESC As String
                    Get
                        ' Read-only VALUE of the DASBPKEY row.
                        Return DASBPKEY_Row.VALUE
                    End Get
                End Property

                ''' <summary>
                ''' Same lookup-or-create pattern as CONTEXT_Row, against the LISTPKEY child table.
                ''' </summary>
                Public ReadOnly Property LISTPKEY_Row As LISTPKEYTable.LISTPKEYRow
                    Get
                        Dim row As LISTPKEYTable.LISTPKEYRow
                        ' Fetches the LISTPKEY table by name, in the same way as the other three
                        ' lookups.
                        Dim childTable As LISTPKEYTable = DirectCast(GetSafeChildTableProperties("LISTPKEY"), LISTPKEYTable)
                        ' Looks up rows in the REFPKEY index of LISTPKEYTable, keyed by this row's
                        ' PKEY.
                        Dim rows As Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})
                        If rows.Count <> 0 Then
                            row = DirectCast(rows(0), LISTPKEYTable.LISTPKEYRow)
                        Else
                            ' NewRow gives a LISTPKEYRow that already holds a RowIdentifier key,
                            ' which the next line replaces.
                            row = DirectCast(childTable.NewRow(), LISTPKEYTable.LISTPKEYRow)
                            row.PKEY = System.Guid.NewGuid().ToString("N")
                            row.REFPKEY = PKEY
                            ' The new row is added only after both keys are set.
                            childTable.AddRow(row)
                        End If
                        Return row
                    End Get
                End Property

                ''' <summary>
                ''' LISTPKEY returns VALUEDB and LISTPKEY_DESC returns VALUE, both through
                ''' LISTPKEY_Row.
                ''' </summary>
                Public Property LISTPKEY As String
                    Get
                        ' Returns VALUEDB, and adds a LISTPKEY row if none exists for this PKEY.
                        Return LISTPKEY_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' Getting the row may create it, so the setter always leaves a LISTPKEY
                        ' row in place.
                        Dim row As LISTPKEYTable.LISTPKEYRow = LISTPKEY_Row
                        ' Writes only on a change, and then sets VALUEDB and VALUE to the same
                        ' text.
                        If Not CommonFunctions.Compare.[String].Invoke(row.VALUEDB, value) Then
                            row.VALUEDB = value
                            row.VALUE = value
                        End If
                        row = Nothing
                    End Set
                End Property

                Public ReadOnly Property LISTPKEY_DESC As String
                    Get
                        ' Read-only VALUE of the LISTPKEY row.
                        Return LISTPKEY_Row.VALUE
                    End Get
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child table read by MNPRST01Row as one value record per entry, linked by REFPKEY to the
        ''' entry's PKEY. Besides the columns it shares with QERYPKEY, DASBPKEY and LISTPKEY, it has
        ''' VALUE1 and VALUE2, which MNPRST01Row.CONTEXT clears whenever the main value changes.
        ''' </summary>
        Public Class CONTEXTTable
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' Ten columns: the eight this table shares with the other three child tables, plus
            ''' VALUE1 and VALUE2.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' Holds the owning entry's PKEY. The entry rows look up this table through the index
            ''' on this column.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            ''' <summary>
            ''' IDX defaults to 0. The on-demand creation in MNPRST01Row.CONTEXT_Row never sets it,
            ''' so rows made there keep 0.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            ''' <summary>
            ''' VALUEDB is the value MNPRST01Row.CONTEXT returns, and VALUE is the one CONTEXT_DESC
            ''' returns.
            ''' </summary>
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ModelColumn(Of String)
            Public ReadOnly VALUE2Column As ModelColumn(Of String)

            Protected Sub New()
                ' Parameterless form, used only by Clone. It has no parent table.
                MyBase.New("CONTEXT")
                ' PKEY is the only column flagged IsPKey, as in the entry table.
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
                ' AddColumns must follow the assignments above, since it adds the fields those
                ' lines fill.
                AddColumns()
                InitClass()
            End Sub

            ''' <summary>
            ''' Called from MNPRST01Table.CreateChildTables with the entry table as parent. The
            ''' parameterless constructor serves Clone.
            ''' </summary>
            Public Sub New(parentTable As MNPRST01Table)
                ' The MNPRST01Table passed in is handed to the base constructor as parent.
                MyBase.New("CONTEXT", parentTable)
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
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As Data.ModelTable
                ' The parameterless constructor builds a copy with the same ten columns and the
                ' same ExtendedProperties tags.
                Return InitClone(New CONTEXTTable())
            End Function

            Protected Sub AddColumns()
                ' Column order is PKEY, REFPKEY, IDX, then the value columns, ending with VALUE1
                ' and VALUE2.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
                Columns.Add(VALUE1Column)
                ' VALUE1 and VALUE2 are tagged through ExtendedProperties("ColFunction") after
                ' they are added. Only this table sets these tags.
                VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE2Column)
                ' The tags are set right after each column is added. VALUE2's tag text differs
                ' from VALUE1's.
                VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
            End Sub

            ''' <summary>
            ''' A new row gets its RowIdentifier as PKEY. MNPRST01Row.CONTEXT_Row then overwrites it
            ''' with a GUID when it creates the row on demand.
            ''' </summary>
            Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
                ' Every new CONTEXT row starts with RowIdentifier as its key, whether or not it is
                ' later re-keyed.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase
                ' Creates a CONTEXTRow bound to this table and runs InitRow on it.
                Return InitRow(New CONTEXTRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(CONTEXTRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' SubTable, whereas MNPRST01Table returns MainTable.
                    Return enumTableKind.SubTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row for CONTEXT. Each accessor casts _container to CONTEXTTable, so the row
            ''' only works inside a table of that type.
            ''' </summary>
            Public Class CONTEXTRow
                Inherits Data.ModelRow

                Public Sub New(table As CONTEXTTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' The row's own key. MNPRST01Row.CONTEXT_Row sets it to a GUID for rows it
                        ' creates.
                        Return Me.[Get](Of String)(DirectCast(_container, CONTEXTTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, CONTEXTTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        ' Points at the owning entry's PKEY. Changing it moves the row to another
                        ' entry's index lookup.
                        Return Me.[Get](Of String)(DirectCast(_container, CONTEXTTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, CONTEXTTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, CONTEXTTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, CONTEXTTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        ' VALUE is what MNPRST01Row.CONTEXT_DESC returns.
                        Return Me.[Get](Of String)(DirectCast(_container, CONTEXTTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, CONTEXTTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        ' VALUEFIC is only read and written here and through the view column. The
                        ' entry's CONTEXT setter never touches it.
                        Return Me.[Get](Of String)(DirectCast(_container, CONTEXTTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, CONTEXTTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        ' Not cleared when the main value changes, unlike VALUE1 and VALUE2.
                        Return Me.[Get](Of String)(DirectCast(_container, CONTEXTTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, CONTEXTTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        ' Left as it is by MNPRST01Row.CONTEXT, which writes only VALUEDB, VALUE,
                        ' VALUE1 and VALUE2.
                        Return Me.[Get](Of String)(DirectCast(_container, CONTEXTTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, CONTEXTTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' The stored value that MNPRST01Row.CONTEXT compares against before it
                        ' writes.
                        Return Me.[Get](Of String)(DirectCast(_container, CONTEXTTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, CONTEXTTable).VALUEDBColumn, value)
                    End Set
                End Property

                Public Property VALUE1 As String
                    Get
                        ' Set to Nothing by MNPRST01Row.CONTEXT whenever VALUEDB changes through
                        ' that setter.
                        Return Me.[Get](Of String)(DirectCast(_container, CONTEXTTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, CONTEXTTable).VALUE1Column, value)
                    End Set
                End Property

                Public Property VALUE2 As String
                    Get
                        ' Cleared together with VALUE1.
                        Return Me.[Get](Of String)(DirectCast(_container, CONTEXTTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, CONTEXTTable).VALUE2Column, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child table for the QERYPKEY value of an entry. It has the same shape as CONTEXTTable,
        ''' without VALUE1 and VALUE2, and is linked and keyed the same way.
        ''' </summary>
        Public Class QERYPKEYTable
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' Eight columns, matching CONTEXTTable without VALUE1 and VALUE2.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            Protected Sub New()
                ' Parameterless form for Clone, with the name QERYPKEY and no parent.
                MyBase.New("QERYPKEY")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                ' Adds the eight columns, which must already be assigned above.
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As MNPRST01Table)
                ' Passes the entry table as parent. CreateChildTables creates this table second.
                MyBase.New("QERYPKEY", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As Data.ModelTable
                ' Clones through the Protected constructor, so the copy has the same eight
                ' columns.
                Return InitClone(New QERYPKEYTable())
            End Function

            Protected Sub AddColumns()
                ' Same column order as CONTEXTTable, up to VALUEDB. No ExtendedProperties tags are
                ' set.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
                ' New rows take RowIdentifier as key, and MNPRST01Row.QERYPKEY_Row replaces it
                ' with a GUID.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase
                ' Creates a QERYPKEYRow and runs InitRow on it.
                Return InitRow(New QERYPKEYRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(QERYPKEYRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' SubTable, the same kind as the other child tables.
                    Return enumTableKind.SubTable
                End Get
            End Property

            ''' <summary>
            ''' Typed QERYPKEY row. Its accessors cast _container to QERYPKEYTable.
            ''' </summary>
            Public Class QERYPKEYRow
                Inherits Data.ModelRow

                Public Sub New(table As QERYPKEYTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        ' Set to a GUID when MNPRST01Row.QERYPKEY_Row creates the row.
                        Return Me.[Get](Of String)(DirectCast(_container, QERYPKEYTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, QERYPKEYTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        ' Must equal the owning entry's PKEY for that entry's QERYPKEY_Row to find
                        ' this row.
                        Return Me.[Get](Of String)(DirectCast(_container, QERYPKEYTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, QERYPKEYTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        ' Stays at its default of 0 for rows created on demand.
                        Return Me.[Get](Of Integer)(DirectCast(_container, QERYPKEYTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, QERYPKEYTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        ' Returned by MNPRST01Row.QERYPKEY_DESC.
                        Return Me.[Get](Of String)(DirectCast(_container, QERYPKEYTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, QERYPKEYTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, QERYPKEYTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, QERYPKEYTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, QERYPKEYTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, QERYPKEYTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, QERYPKEYTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, QERYPKEYTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' Returned by MNPRST01Row.QERYPKEY, and written together with VALUE by its
                        ' setter.
                        Return Me.[Get](Of String)(DirectCast(_container, QERYPKEYTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, QERYPKEYTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child table for the DASBPKEY value of an entry. It has the same shape as QERYPKEYTable
        ''' and is linked and keyed the same way.
        ''' </summary>
        Public Class DASBPKEYTable
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' Same eight columns as QERYPKEYTable.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            Protected Sub New()
                ' Parameterless form for Clone, with the name DASBPKEY.
                MyBase.New("DASBPKEY")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As MNPRST01Table)
                ' Created third by CreateChildTables, with the entry table as parent.
                MyBase.New("DASBPKEY", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As Data.ModelTable
                ' The copy has the same eight columns.
                Return InitClone(New DASBPKEYTable())
            End Function

            Protected Sub AddColumns()
                ' Same column order as QERYPKEYTable, with no tags.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
                ' RowIdentifier becomes the initial key, and DASBPKEY_Row replaces it with a GUID.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase
                ' Creates a DASBPKEYRow and runs InitRow on it.
                Return InitRow(New DASBPKEYRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(DASBPKEYRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' SubTable.
                    Return enumTableKind.SubTable
                End Get
            End Property

            ''' <summary>
            ''' Typed DASBPKEY row. Its accessors cast _container to DASBPKEYTable.
            ''' </summary>
            Public Class DASBPKEYRow
                Inherits Data.ModelRow

                Public Sub New(table As DASBPKEYTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, DASBPKEYTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, DASBPKEYTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        ' Holds the entry's PKEY, the value that MNPRST01Row.DASBPKEY_Row searches
                        ' for.
                        Return Me.[Get](Of String)(DirectCast(_container, DASBPKEYTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, DASBPKEYTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, DASBPKEYTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, DASBPKEYTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        ' Returned by MNPRST01Row.DASBPKEY_DESC.
                        Return Me.[Get](Of String)(DirectCast(_container, DASBPKEYTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, DASBPKEYTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, DASBPKEYTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, DASBPKEYTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, DASBPKEYTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, DASBPKEYTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, DASBPKEYTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, DASBPKEYTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' Returned by MNPRST01Row.DASBPKEY, and set together with VALUE when that
                        ' setter sees a change.
                        Return Me.[Get](Of String)(DirectCast(_container, DASBPKEYTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, DASBPKEYTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

        ''' <summary>
        ''' Child table for the LISTPKEY value of an entry. It has the same shape as QERYPKEYTable
        ''' and is linked and keyed the same way.
        ''' </summary>
        Public Class LISTPKEYTable
            Inherits Data.Specialized.ModelTable

            ''' <summary>
            ''' Same eight columns as the other two single-value child tables.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String)
            Public ReadOnly IDXColumn As ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ModelColumn(Of String)

            Protected Sub New()
                ' Parameterless form for Clone, with the name LISTPKEY.
                MyBase.New("LISTPKEY")
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            Public Sub New(parentTable As MNPRST01Table)
                ' Created last by CreateChildTables.
                MyBase.New("LISTPKEY", parentTable)
                PKEYColumn = New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}
                REFPKEYColumn = New ModelColumn(Of String)("REFPKEY", Nothing)
                IDXColumn = New ModelColumn(Of Integer)("IDX", 0)
                VALUEColumn = New ModelColumn(Of String)("VALUE", Nothing)
                VALUEFICColumn = New ModelColumn(Of String)("VALUEFIC", Nothing)
                VALUEQMODEColumn = New ModelColumn(Of String)("VALUEQMODE", Nothing)
                VALUEINFOCONDPARAMColumn = New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)
                VALUEDBColumn = New ModelColumn(Of String)("VALUEDB", Nothing)
                AddColumns()
                InitClass()
            End Sub

            Public Overrides Function Clone() As Data.ModelTable
                ' The copy has the same eight columns.
                Return InitClone(New LISTPKEYTable())
            End Function

            Protected Sub AddColumns()
                ' Same column order as QERYPKEYTable and DASBPKEYTable.
                Columns.Add(PKEYColumn)
                Columns.Add(REFPKEYColumn)
                Columns.Add(IDXColumn)
                Columns.Add(VALUEColumn)
                Columns.Add(VALUEFICColumn)
                Columns.Add(VALUEQMODEColumn)
                Columns.Add(VALUEINFOCONDPARAMColumn)
                Columns.Add(VALUEDBColumn)
            End Sub

            Protected Overrides Function InitRow(result As Data.ModelRow) As Data.ModelRow
                ' RowIdentifier becomes the initial key, and LISTPKEY_Row replaces it with a GUID.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function

            Public Overrides Function NewRow() As Data.ModelRowBase
                ' Creates a LISTPKEYRow and runs InitRow on it.
                Return InitRow(New LISTPKEYRow(Me))
            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(LISTPKEYRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    ' SubTable.
                    Return enumTableKind.SubTable
                End Get
            End Property

            ''' <summary>
            ''' Typed LISTPKEY row. Its accessors cast _container to LISTPKEYTable.
            ''' </summary>
            Public Class LISTPKEYRow
                Inherits Data.ModelRow

                Public Sub New(table As LISTPKEYTable)
                    MyBase.New(table)
                End Sub

                Public Property PKEY As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, LISTPKEYTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, LISTPKEYTable).PKEYColumn, value)
                    End Set
                End Property

                Public Property REFPKEY As String
                    Get
                        ' Holds the entry's PKEY, which MNPRST01Row.LISTPKEY_Row searches for.
                        Return Me.[Get](Of String)(DirectCast(_container, LISTPKEYTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, LISTPKEYTable).REFPKEYColumn, value)
                    End Set
                End Property

                Public Property IDX As Integer
                    Get
                        Return Me.[Get](Of Integer)(DirectCast(_container, LISTPKEYTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        Me.[Set](Of Integer)(DirectCast(_container, LISTPKEYTable).IDXColumn, value)
                    End Set
                End Property

                Public Property VALUE As String
                    Get
                        ' Returned by MNPRST01Row.LISTPKEY_DESC.
                        Return Me.[Get](Of String)(DirectCast(_container, LISTPKEYTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, LISTPKEYTable).VALUEColumn, value)
                    End Set
                End Property

                Public Property VALUEFIC As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, LISTPKEYTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, LISTPKEYTable).VALUEFICColumn, value)
                    End Set
                End Property

                Public Property VALUEQMODE As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, LISTPKEYTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, LISTPKEYTable).VALUEQMODEColumn, value)
                    End Set
                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return Me.[Get](Of String)(DirectCast(_container, LISTPKEYTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, LISTPKEYTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property

                Public Property VALUEDB As String
                    Get
                        ' Returned by MNPRST01Row.LISTPKEY, and set together with VALUE when that
                        ' setter sees a change.
                        Return Me.[Get](Of String)(DirectCast(_container, LISTPKEYTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        Me.[Set](Of String)(DirectCast(_container, LISTPKEYTable).VALUEDBColumn, value)
                    End Set
                End Property

            End Class

        End Class

#End Region

#Region "Row view"

        ''' <summary>
        ''' Row of the flat view. Each property reads and writes through the view column built in
        ''' CreateColumns, which names its source column in the entry or child table.
        ''' </summary>
        Public Class MNPRST01RowView
            Inherits Data.ModelRowView

            ''' <summary>
            ''' DisplayName drops the MNPRST01_ prefix, so controls that read the attribute show the
            ''' bare column name.
            ''' </summary>
            <DisplayName("CAPTION")>
            Public Property MNPRST01_CAPTION As String
                Get
                    ' Casts _container to MNPRST01View and reads through its column property, so
                    ' the row works only inside that view type.
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).MNPRST01_CAPTIONColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).MNPRST01_CAPTIONColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Like every entry property here, the display name is the column name without the
            ''' MNPRST01_ prefix.
            ''' </summary>
            <DisplayName("FILTERFILTER")>
            Public Property MNPRST01_FILTERFILTER As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).MNPRST01_FILTERFILTERColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).MNPRST01_FILTERFILTERColumn, value)
                End Set
            End Property

            <DisplayName("GUID")>
            Public Property MNPRST01_GUID As String
                Get
                    ' Read as String through the view column, although its source is the table's
                    ' GuidColumn.
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).MNPRST01_GUIDColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).MNPRST01_GUIDColumn, value)
                End Set
            End Property

            <DisplayName("IDX")>
            Public Property MNPRST01_IDX As Integer
                Get
                    ' Integer access through the view's IDX column, which defaults to 0.
                    Return Me.[Get](Of Integer)(DirectCast(_container, MNPRST01View).MNPRST01_IDXColumn)
                End Get
                Set(value As Integer)
                    Me.[Set](Of Integer)(DirectCast(_container, MNPRST01View).MNPRST01_IDXColumn, value)
                End Set
            End Property

            <DisplayName("INCLUDEFULLTEXTSEARCH")>
            Public Property MNPRST01_INCLUDEFULLTEXTSEARCH As Boolean
                Get
                    ' Boolean access, default False.
                    Return Me.[Get](Of Boolean)(DirectCast(_container, MNPRST01View).MNPRST01_INCLUDEFULLTEXTSEARCHColumn)
                End Get
                Set(value As Boolean)
                    Me.[Set](Of Boolean)(DirectCast(_container, MNPRST01View).MNPRST01_INCLUDEFULLTEXTSEARCHColumn, value)
                End Set
            End Property

            <DisplayName("INCLUDEFULLTEXTSEARCH_XDOC")>
            Public Property MNPRST01_INCLUDEFULLTEXTSEARCH_XDOC As Boolean
                Get
                    Return Me.[Get](Of Boolean)(DirectCast(_container, MNPRST01View).MNPRST01_INCLUDEFULLTEXTSEARCH_XDOCColumn)
                End Get
                Set(value As Boolean)
                    Me.[Set](Of Boolean)(DirectCast(_container, MNPRST01View).MNPRST01_INCLUDEFULLTEXTSEARCH_XDOCColumn, value)
                End Set
            End Property

            <DisplayName("ISBARITEM")>
            Public Property MNPRST01_ISBARITEM As Short
                Get
                    ' Short access. The view column's default is 0.
                    Return Me.[Get](Of Short)(DirectCast(_container, MNPRST01View).MNPRST01_ISBARITEMColumn)
                End Get
                Set(value As Short)
                    Me.[Set](Of Short)(DirectCast(_container, MNPRST01View).MNPRST01_ISBARITEMColumn, value)
                End Set
            End Property

            <DisplayName("LISTFILTER")>
            Public Property MNPRST01_LISTFILTER As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).MNPRST01_LISTFILTERColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).MNPRST01_LISTFILTERColumn, value)
                End Set
            End Property

            <DisplayName("PARENTGUID")>
            Public Property MNPRST01_PARENTGUID As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).MNPRST01_PARENTGUIDColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).MNPRST01_PARENTGUIDColumn, value)
                End Set
            End Property

            <DisplayName("PKEY")>
            Public Property MNPRST01_PKEY As String
                Get
                    ' The entry key as the view exposes it, shown under the display name PKEY.
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).MNPRST01_PKEYColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).MNPRST01_PKEYColumn, value)
                End Set
            End Property

            <DisplayName("ROWCOUNT")>
            Public Property MNPRST01_ROWCOUNT As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).MNPRST01_ROWCOUNTColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).MNPRST01_ROWCOUNTColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Display names follow MNPRST01Row. VALUE is shown as CONTEXT_DESC and VALUEDB as
            ''' CONTEXT, the same pairing as the CONTEXT_DESC and CONTEXT properties there.
            ''' </summary>
            <DisplayName("CONTEXT_DESC")>
            Public Property CONTEXT_VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).CONTEXT_VALUEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).CONTEXT_VALUEColumn, value)
                End Set
            End Property

            <DisplayName("CONTEXT_VALUE1")>
            Public Property CONTEXT_VALUE1 As String
                Get
                    ' VALUE1 keeps its own name as display name, prefixed by CONTEXT.
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).CONTEXT_VALUE1Column)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).CONTEXT_VALUE1Column, value)
                End Set
            End Property

            <DisplayName("CONTEXT_VALUE2")>
            Public Property CONTEXT_VALUE2 As String
                Get
                    ' VALUE2's display name keeps the CONTEXT_ prefix as well.
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).CONTEXT_VALUE2Column)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).CONTEXT_VALUE2Column, value)
                End Set
            End Property

            ''' <summary>
            ''' Setting this goes through the view column, not through MNPRST01Row.CONTEXT. That
            ''' setter is the one that also copies the value into VALUE and clears VALUE1 and
            ''' VALUE2.
            ''' </summary>
            <DisplayName("CONTEXT")>
            Public Property CONTEXT_VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).CONTEXT_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).CONTEXT_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("CONTEXT_VALUEFIC")>
            Public Property CONTEXT_VALUEFIC As String
                Get
                    ' Child columns other than VALUE and VALUEDB keep their prefixed names as
                    ' display names.
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).CONTEXT_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).CONTEXT_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("CONTEXT_VALUEINFOCONDPARAM")>
            Public Property CONTEXT_VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).CONTEXT_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).CONTEXT_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("CONTEXT_VALUEQMODE")>
            Public Property CONTEXT_VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).CONTEXT_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).CONTEXT_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE is shown as DASBPKEY_DESC, the same pairing as MNPRST01Row.DASBPKEY_DESC.
            ''' </summary>
            <DisplayName("DASBPKEY_DESC")>
            Public Property DASBPKEY_VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).DASBPKEY_VALUEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).DASBPKEY_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Goes through the view column, not through MNPRST01Row.DASBPKEY, which is the setter
            ''' that also copies the value into VALUE.
            ''' </summary>
            <DisplayName("DASBPKEY")>
            Public Property DASBPKEY_VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).DASBPKEY_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).DASBPKEY_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("DASBPKEY_VALUEFIC")>
            Public Property DASBPKEY_VALUEFIC As String
                Get
                    ' Shown with the prefixed name, like the other non-paired child columns.
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).DASBPKEY_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).DASBPKEY_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("DASBPKEY_VALUEINFOCONDPARAM")>
            Public Property DASBPKEY_VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).DASBPKEY_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).DASBPKEY_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("DASBPKEY_VALUEQMODE")>
            Public Property DASBPKEY_VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).DASBPKEY_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).DASBPKEY_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE is shown as LISTPKEY_DESC, matching MNPRST01Row.LISTPKEY_DESC.
            ''' </summary>
            <DisplayName("LISTPKEY_DESC")>
            Public Property LISTPKEY_VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).LISTPKEY_VALUEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).LISTPKEY_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Goes through the view column, not through MNPRST01Row.LISTPKEY, which is the setter
            ''' that also copies the value into VALUE.
            ''' </summary>
            <DisplayName("LISTPKEY")>
            Public Property LISTPKEY_VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).LISTPKEY_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).LISTPKEY_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("LISTPKEY_VALUEFIC")>
            Public Property LISTPKEY_VALUEFIC As String
                Get
                    ' Shown with the prefixed name.
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).LISTPKEY_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).LISTPKEY_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("LISTPKEY_VALUEINFOCONDPARAM")>
            Public Property LISTPKEY_VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).LISTPKEY_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).LISTPKEY_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("LISTPKEY_VALUEQMODE")>
            Public Property LISTPKEY_VALUEQMODE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).LISTPKEY_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).LISTPKEY_VALUEQMODEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' VALUE is shown as QERYPKEY_DESC, matching MNPRST01Row.QERYPKEY_DESC.
            ''' </summary>
            <DisplayName("QERYPKEY_DESC")>
            Public Property QERYPKEY_VALUE As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).QERYPKEY_VALUEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).QERYPKEY_VALUEColumn, value)
                End Set
            End Property

            ''' <summary>
            ''' Goes through the view column, not through MNPRST01Row.QERYPKEY, which is the setter
            ''' that also copies the value into VALUE.
            ''' </summary>
            <DisplayName("QERYPKEY")>
            Public Property QERYPKEY_VALUEDB As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).QERYPKEY_VALUEDBColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).QERYPKEY_VALUEDBColumn, value)
                End Set
            End Property

            <DisplayName("QERYPKEY_VALUEFIC")>
            Public Property QERYPKEY_VALUEFIC As String
                Get
                    ' Shown with the prefixed name.
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).QERYPKEY_VALUEFICColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).QERYPKEY_VALUEFICColumn, value)
                End Set
            End Property

            <DisplayName("QERYPKEY_VALUEINFOCONDPARAM")>
            Public Property QERYPKEY_VALUEINFOCONDPARAM As String
                Get
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).QERYPKEY_VALUEINFOCONDPARAMColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).QERYPKEY_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property

            <DisplayName("QERYPKEY_VALUEQMODE")>
            Public Property QERYPKEY_VALUEQMODE As String
                Get
                    ' Last accessor of the row view. Like the others, it goes through the view
                    ' column, not through MNPRST01Row.
                    Return Me.[Get](Of String)(DirectCast(_container, MNPRST01View).QERYPKEY_VALUEQMODEColumn)
                End Get
                Set(value As String)
                    Me.[Set](Of String)(DirectCast(_container, MNPRST01View).QERYPKEY_VALUEQMODEColumn, value)
                End Set
            End Property

        End Class

#End Region

    End Class

End Namespace
