' Models LFLD records and their child tables on the ObroFen data framework, and presents them as
' one flat, bindable view. LFLDTable owns the main rows. When it is built for a document, it
' creates seven child tables and links each one through a relation from its PKEY to the child's
' REFPKEY. Its rows reach those children through an index on REFPKEY and can create missing child
' rows on demand. LFLDView lays LFLD's own columns side by side with the value columns of three of
' those children, and LFLDRowView exposes all of them as properties. The USERDATZUIDBER and
' USERDATAENIDBER tables are declared here and read through LFLDRow as the single values Author
' and LastModifiedBy.
Option Strict Off
Option Explicit On

Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes.PS.LFLDST01
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Common

Namespace BaseTypes.PS.LFLD
    Partial Public Class LFLDView
        Inherits ObroFen.Data.Specialized.ModelView

        ''' <summary>
        ''' Each view column pairs a view-facing name with one column of an underlying table.
        ''' CreateColumns assigns all 33 of these fields, so they stay Nothing until it has run.
        ''' This first one wraps LFLDTable.BEZEICHNUNGColumn and backs LFLDRowView.LFLD_BEZEICHNUNG.
        ''' </summary>
        Protected _LFLD_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _LFLD_CAPTIONColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _LFLD_COLNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' The Integer columns of the view use ModelColumn(Of Integer, Integer). In every column of
        ''' this view, the two type arguments are the same type, the same as the source column's
        ''' type.
        ''' </summary>
        Protected _LFLD_COLWIDTHColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)

        Protected _LFLD_COPYMODEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)

        Protected _LFLD_DBCOLUMNTYPEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)

        Protected _LFLD_DESCLFLDTABLESELECTORColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _LFLD_DOMAINRESTRICTIONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)

        Protected _LFLD_GROUP_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _LFLD_INCOMBOBOXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)

        Protected _LFLD_INFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _LFLD_PARAMETERSColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Wraps the LFLD primary key. Every child table in this file is tied to its parent by
        ''' holding this value in its own REFPKEY.
        ''' </summary>
        Protected _LFLD_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _LFLD_QMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' This is the first of six columns taken from the DESCLFLDPKEY child table rather than
        ''' from LFLD. LFLDRowView labels it DESCLFLDPKEY_DESC, while its VALUEDB sibling gets the
        ''' bare label DESCLFLDPKEY.
        ''' </summary>
        Protected _DESCLFLDPKEY_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _DESCLFLDPKEY_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _DESCLFLDPKEY_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _DESCLFLDPKEY_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _DESCLFLDPKEY_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _DESCLFLDPKEY_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' FICONTEXT contributes seven columns and each of the other two child tables contributes
        ''' six. The extra one is VALUE2, declared just below.
        ''' </summary>
        Protected _FICONTEXT_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _FICONTEXT_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _FICONTEXT_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _FICONTEXT_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _FICONTEXT_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _FICONTEXT_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _FICONTEXT_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' The LFLD4VALUEDB group mirrors the DESCLFLDPKEY group column for column. LFLDRowView
        ''' gives it the same pattern of _DESC and bare-name display labels.
        ''' </summary>
        Protected _LFLD4VALUEDB_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _LFLD4VALUEDB_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _LFLD4VALUEDB_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _LFLD4VALUEDB_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _LFLD4VALUEDB_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        Protected _LFLD4VALUEDB_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

        ''' <summary>
        ''' Builds a fresh LFLDTable for the document and views it. The LFLDTable constructor that
        ''' takes a document is the only one that also creates the child tables that CreateColumns
        ''' and AddLoadedHandler fetch by name.
        ''' </summary>
        Public Sub New(document As LFLDDocument)

            Me.New(New LFLDTable(document))

        End Sub

        ''' <summary>
        ''' Views an existing table under the name LFLD. This is the same key CreateColumns uses to
        ''' fetch the main table from _tables.
        ''' </summary>
        Public Sub New(mt As LFLDTable)

            MyBase.New("LFLD", mt)

        End Sub

        ''' <summary>
        ''' Builds a view tied to parentRow through relation. Here the parent is a view row; the
        ''' next overload takes the underlying table row instead.
        ''' </summary>
        Public Sub New(parentRow As LFLDRowView, relation As ObroFen.Data.ModelRelation)

            MyBase.New("LFLD", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Same as the previous overload, but it starts from an LFLDTable.LFLDRow rather than from
        ''' an LFLDRowView.
        ''' </summary>
        Public Sub New(parentRow As LFLDTable.LFLDRow, relation As ObroFen.Data.ModelRelation)

            MyBase.New("LFLD", parentRow, relation)

        End Sub

        ''' <summary>
        ''' Fills Columns in a fixed order. The fourteen LFLD columns come first, in alphabetical
        ''' order, followed by six DESCLFLDPKEY, seven FICONTEXT and six LFLD4VALUEDB columns, 33 in
        ''' all. Each view column gets its source table's name as a prefix, so that child columns
        ''' sharing a name, such as VALUE in all three child tables, stay distinct in one column
        ''' set.
        ''' </summary>
        Protected Overrides Sub CreateColumns()

            ' Each CType here throws InvalidCastException if the entry stored under that name is
            ' not of the expected table type.
            Dim innerMt As LFLDTable = CType(_tables.Value("LFLD"), LFLDTable)

            ' The parameterless LFLDTable constructor, which Clone uses, does not create the
            ' DESCLFLDPKEY, FICONTEXT or LFLD4VALUEDB tables. Only the constructor that takes a
            ' document creates them.
            Dim DESCLFLDPKEY_Table As DESCLFLDPKEYView.DESCLFLDPKEYTable = CType(_tables.Value("DESCLFLDPKEY"), DESCLFLDPKEYView.DESCLFLDPKEYTable)

            Dim FICONTEXT_Table As FICONTEXTView.FICONTEXTTable = CType(_tables.Value("FICONTEXT"), FICONTEXTView.FICONTEXTTable)

            Dim LFLD4VALUEDB_Table As LFLD4VALUEDBView.LFLD4VALUEDBTable = CType(_tables.Value("LFLD4VALUEDB"), LFLD4VALUEDBView.LFLD4VALUEDBTable)

            ' Each pair of lines does two things: it builds a view column from a view name and a
            ' source column, and it adds that column to Columns. The order of the Add calls below
            ' is the order in which the columns sit in Columns, which differs from the order
            ' LFLDTable.AddColumns uses.
            _LFLD_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LFLD_BEZEICHNUNG", innerMt.BEZEICHNUNGColumn)

            Columns.Add(_LFLD_BEZEICHNUNGColumn)

            _LFLD_CAPTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LFLD_CAPTION", innerMt.CAPTIONColumn)

            Columns.Add(_LFLD_CAPTIONColumn)

            _LFLD_COLNAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LFLD_COLNAME", innerMt.COLNAMEColumn)

            Columns.Add(_LFLD_COLNAMEColumn)

            ' COLWIDTH is the first Integer column. The view column takes the same generic
            ' arguments as its source so that Get(Of Integer) in LFLDRowView lines up with it.
            _LFLD_COLWIDTHColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("LFLD_COLWIDTH", innerMt.COLWIDTHColumn)

            Columns.Add(_LFLD_COLWIDTHColumn)

            _LFLD_COPYMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("LFLD_COPYMODE", innerMt.COPYMODEColumn)

            Columns.Add(_LFLD_COPYMODEColumn)

            ' DBCOLUMNTYPE is the only view column built with the extra arguments Nothing and -1.
            ' Keep the -1 in step with the -1 given to LFLDTable's own DBCOLUMNTYPEColumn.
            _LFLD_DBCOLUMNTYPEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("LFLD_DBCOLUMNTYPE", innerMt.DBCOLUMNTYPEColumn, Nothing, -1)

            Columns.Add(_LFLD_DBCOLUMNTYPEColumn)

            _LFLD_DESCLFLDTABLESELECTORColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LFLD_DESCLFLDTABLESELECTOR", innerMt.DESCLFLDTABLESELECTORColumn)

            Columns.Add(_LFLD_DESCLFLDTABLESELECTORColumn)

            _LFLD_DOMAINRESTRICTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("LFLD_DOMAINRESTRICTION", innerMt.DOMAINRESTRICTIONColumn)

            Columns.Add(_LFLD_DOMAINRESTRICTIONColumn)

            _LFLD_GROUP_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LFLD_GROUP_ID", innerMt.GROUP_IDColumn)

            Columns.Add(_LFLD_GROUP_IDColumn)

            _LFLD_INCOMBOBOXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("LFLD_INCOMBOBOX", innerMt.INCOMBOBOXColumn)

            Columns.Add(_LFLD_INCOMBOBOXColumn)

            _LFLD_INFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LFLD_INFOCONDPARAM", innerMt.INFOCONDPARAMColumn)

            Columns.Add(_LFLD_INFOCONDPARAMColumn)

            _LFLD_PARAMETERSColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LFLD_PARAMETERS", innerMt.PARAMETERSColumn)

            Columns.Add(_LFLD_PARAMETERSColumn)

            ' The primary key is exposed like any other view column, so LFLDRowView.LFLD_PKEY has
            ' a setter as well as a getter.
            _LFLD_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LFLD_PKEY", innerMt.PKEYColumn)

            Columns.Add(_LFLD_PKEYColumn)

            _LFLD_QMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LFLD_QMODE", innerMt.QMODEColumn)

            Columns.Add(_LFLD_QMODEColumn)

            ' From here on, the columns come from child tables. Each view name is the child table
            ' name, an underscore and the child column name. For example, DESCLFLDPKEY with VALUE1
            ' gives DESCLFLDPKEY_VALUE1.
            _DESCLFLDPKEY_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DESCLFLDPKEY_VALUE", DESCLFLDPKEY_Table.VALUEColumn)

            Columns.Add(_DESCLFLDPKEY_VALUEColumn)

            _DESCLFLDPKEY_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DESCLFLDPKEY_VALUE1", DESCLFLDPKEY_Table.VALUE1Column)

            Columns.Add(_DESCLFLDPKEY_VALUE1Column)

            _DESCLFLDPKEY_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DESCLFLDPKEY_VALUEDB", DESCLFLDPKEY_Table.VALUEDBColumn)

            Columns.Add(_DESCLFLDPKEY_VALUEDBColumn)

            _DESCLFLDPKEY_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DESCLFLDPKEY_VALUEFIC", DESCLFLDPKEY_Table.VALUEFICColumn)

            Columns.Add(_DESCLFLDPKEY_VALUEFICColumn)

            _DESCLFLDPKEY_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DESCLFLDPKEY_VALUEINFOCONDPARAM", DESCLFLDPKEY_Table.VALUEINFOCONDPARAMColumn)

            Columns.Add(_DESCLFLDPKEY_VALUEINFOCONDPARAMColumn)

            _DESCLFLDPKEY_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("DESCLFLDPKEY_VALUEQMODE", DESCLFLDPKEY_Table.VALUEQMODEColumn)

            Columns.Add(_DESCLFLDPKEY_VALUEQMODEColumn)

            ' This group reads from the FICONTEXT child table and has the same six names as the
            ' DESCLFLDPKEY group, plus VALUE2.
            _FICONTEXT_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FICONTEXT_VALUE", FICONTEXT_Table.VALUEColumn)

            Columns.Add(_FICONTEXT_VALUEColumn)

            _FICONTEXT_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FICONTEXT_VALUE1", FICONTEXT_Table.VALUE1Column)

            Columns.Add(_FICONTEXT_VALUE1Column)

            ' VALUE2 is taken only from FICONTEXT. Neither DESCLFLDPKEY nor LFLD4VALUEDB
            ' contributes a column of that name here.
            _FICONTEXT_VALUE2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FICONTEXT_VALUE2", FICONTEXT_Table.VALUE2Column)

            Columns.Add(_FICONTEXT_VALUE2Column)

            _FICONTEXT_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FICONTEXT_VALUEDB", FICONTEXT_Table.VALUEDBColumn)

            Columns.Add(_FICONTEXT_VALUEDBColumn)

            _FICONTEXT_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FICONTEXT_VALUEFIC", FICONTEXT_Table.VALUEFICColumn)

            Columns.Add(_FICONTEXT_VALUEFICColumn)

            _FICONTEXT_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FICONTEXT_VALUEINFOCONDPARAM", FICONTEXT_Table.VALUEINFOCONDPARAMColumn)

            Columns.Add(_FICONTEXT_VALUEINFOCONDPARAMColumn)

            _FICONTEXT_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FICONTEXT_VALUEQMODE", FICONTEXT_Table.VALUEQMODEColumn)

            Columns.Add(_FICONTEXT_VALUEQMODEColumn)

            ' The last group repeats the six DESCLFLDPKEY names under the LFLD4VALUEDB prefix. All
            ' three child tables therefore offer VALUE, VALUE1, VALUEDB, VALUEFIC,
            ' VALUEINFOCONDPARAM and VALUEQMODE.
            _LFLD4VALUEDB_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LFLD4VALUEDB_VALUE", LFLD4VALUEDB_Table.VALUEColumn)

            Columns.Add(_LFLD4VALUEDB_VALUEColumn)

            _LFLD4VALUEDB_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LFLD4VALUEDB_VALUE1", LFLD4VALUEDB_Table.VALUE1Column)

            Columns.Add(_LFLD4VALUEDB_VALUE1Column)

            _LFLD4VALUEDB_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LFLD4VALUEDB_VALUEDB", LFLD4VALUEDB_Table.VALUEDBColumn)

            Columns.Add(_LFLD4VALUEDB_VALUEDBColumn)

            _LFLD4VALUEDB_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LFLD4VALUEDB_VALUEFIC", LFLD4VALUEDB_Table.VALUEFICColumn)

            Columns.Add(_LFLD4VALUEDB_VALUEFICColumn)

            _LFLD4VALUEDB_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LFLD4VALUEDB_VALUEINFOCONDPARAM", LFLD4VALUEDB_Table.VALUEINFOCONDPARAMColumn)

            Columns.Add(_LFLD4VALUEDB_VALUEINFOCONDPARAMColumn)

            _LFLD4VALUEDB_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("LFLD4VALUEDB_VALUEQMODE", LFLD4VALUEDB_Table.VALUEQMODEColumn)

            Columns.Add(_LFLD4VALUEDB_VALUEQMODEColumn)

        End Sub

        ''' <summary>
        ''' These read-only accessors return the column objects that CreateColumns stored. Before
        ''' CreateColumns has run they return Nothing, and no accessor creates a column.
        ''' </summary>
        Public ReadOnly Property LFLD_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _LFLD_BEZEICHNUNGColumn

            End Get

        End Property

        Public ReadOnly Property LFLD_CAPTIONColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _LFLD_CAPTIONColumn

            End Get

        End Property

        Public ReadOnly Property LFLD_COLNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _LFLD_COLNAMEColumn

            End Get

        End Property

        Public ReadOnly Property LFLD_COLWIDTHColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)

            Get

                Return _LFLD_COLWIDTHColumn

            End Get

        End Property

        Public ReadOnly Property LFLD_COPYMODEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)

            Get

                Return _LFLD_COPYMODEColumn

            End Get

        End Property

        ''' <summary>
        ''' Returns the DBCOLUMNTYPE view column, the only one created with the extra Nothing and -1
        ''' arguments.
        ''' </summary>
        Public ReadOnly Property LFLD_DBCOLUMNTYPEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)

            Get

                Return _LFLD_DBCOLUMNTYPEColumn

            End Get

        End Property

        Public ReadOnly Property LFLD_DESCLFLDTABLESELECTORColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _LFLD_DESCLFLDTABLESELECTORColumn

            End Get

        End Property

        Public ReadOnly Property LFLD_DOMAINRESTRICTIONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)

            Get

                Return _LFLD_DOMAINRESTRICTIONColumn

            End Get

        End Property

        Public ReadOnly Property LFLD_GROUP_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _LFLD_GROUP_IDColumn

            End Get

        End Property

        Public ReadOnly Property LFLD_INCOMBOBOXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)

            Get

                Return _LFLD_INCOMBOBOXColumn

            End Get

        End Property

        Public ReadOnly Property LFLD_INFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _LFLD_INFOCONDPARAMColumn

            End Get

        End Property

        Public ReadOnly Property LFLD_PARAMETERSColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _LFLD_PARAMETERSColumn

            End Get

        End Property

        ''' <summary>
        ''' Returns the view column over LFLD's primary key, the value every child lookup in LFLDRow
        ''' matches against REFPKEY.
        ''' </summary>
        Public ReadOnly Property LFLD_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _LFLD_PKEYColumn

            End Get

        End Property

        Public ReadOnly Property LFLD_QMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _LFLD_QMODEColumn

            End Get

        End Property

        ''' <summary>
        ''' This is the first accessor whose column is sourced from a child table, DESCLFLDPKEY,
        ''' rather than from LFLD.
        ''' </summary>
        Public ReadOnly Property DESCLFLDPKEY_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _DESCLFLDPKEY_VALUEColumn

            End Get

        End Property

        Public ReadOnly Property DESCLFLDPKEY_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _DESCLFLDPKEY_VALUE1Column

            End Get

        End Property

        Public ReadOnly Property DESCLFLDPKEY_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _DESCLFLDPKEY_VALUEDBColumn

            End Get

        End Property

        Public ReadOnly Property DESCLFLDPKEY_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _DESCLFLDPKEY_VALUEFICColumn

            End Get

        End Property

        Public ReadOnly Property DESCLFLDPKEY_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _DESCLFLDPKEY_VALUEINFOCONDPARAMColumn

            End Get

        End Property

        Public ReadOnly Property DESCLFLDPKEY_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _DESCLFLDPKEY_VALUEQMODEColumn

            End Get

        End Property

        ''' <summary>
        ''' Accessors for the FICONTEXT group start here. Their columns are sourced from
        ''' FICONTEXT_Table in CreateColumns.
        ''' </summary>
        Public ReadOnly Property FICONTEXT_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _FICONTEXT_VALUEColumn

            End Get

        End Property

        Public ReadOnly Property FICONTEXT_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _FICONTEXT_VALUE1Column

            End Get

        End Property

        ''' <summary>
        ''' The only VALUE2 column in the view comes from FICONTEXT.
        ''' </summary>
        Public ReadOnly Property FICONTEXT_VALUE2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _FICONTEXT_VALUE2Column

            End Get

        End Property

        Public ReadOnly Property FICONTEXT_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _FICONTEXT_VALUEDBColumn

            End Get

        End Property

        Public ReadOnly Property FICONTEXT_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _FICONTEXT_VALUEFICColumn

            End Get

        End Property

        Public ReadOnly Property FICONTEXT_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _FICONTEXT_VALUEINFOCONDPARAMColumn

            End Get

        End Property

        Public ReadOnly Property FICONTEXT_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _FICONTEXT_VALUEQMODEColumn

            End Get

        End Property

        ''' <summary>
        ''' Accessors for the LFLD4VALUEDB group start here. Their columns are sourced from
        ''' LFLD4VALUEDB_Table in CreateColumns.
        ''' </summary>
        Public ReadOnly Property LFLD4VALUEDB_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _LFLD4VALUEDB_VALUEColumn

            End Get

        End Property

        Public ReadOnly Property LFLD4VALUEDB_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _LFLD4VALUEDB_VALUE1Column

            End Get

        End Property

        Public ReadOnly Property LFLD4VALUEDB_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _LFLD4VALUEDB_VALUEDBColumn

            End Get

        End Property

        Public ReadOnly Property LFLD4VALUEDB_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _LFLD4VALUEDB_VALUEFICColumn

            End Get

        End Property

        Public ReadOnly Property LFLD4VALUEDB_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _LFLD4VALUEDB_VALUEINFOCONDPARAMColumn

            End Get

        End Property

        ''' <summary>
        ''' This is the last of the 33 column accessors, one for each field that CreateColumns
        ''' assigns.
        ''' </summary>
        Public ReadOnly Property LFLD4VALUEDB_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

            Get

                Return _LFLD4VALUEDB_VALUEQMODEColumn

            End Get

        End Property

        ''' <summary>
        ''' First registers the view with the loadable passed in, through the base method. It then
        ''' registers the view with each of the three child tables whose columns CreateColumns adds.
        ''' The other four child tables contribute no columns to the view and are not registered.
        ''' </summary>
        Protected Overrides Sub AddLoadedHandler(loadable As ObroFen.Interfaces.ILoadable)

            MyBase.AddLoadedHandler(loadable)

            ' Uses the shared AddLoadedHandler on ObroFen.Data.ModelView, passing this view and
            ' the table found by name. Adding another child column group in CreateColumns calls
            ' for a matching line here.
            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("DESCLFLDPKEY"))

            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("FICONTEXT"))

            ObroFen.Data.ModelView.AddLoadedHandler(Me, Tables.Value("LFLD4VALUEDB"))

        End Sub

        ''' <summary>
        ''' Wraps each underlying row in an LFLDRowView so the flattened properties can be used.
        ''' innerRow must be an LFLDTable.LFLDRow; otherwise the CType throws InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase

            Return New LFLDRowView(Me, CType(innerRow, LFLDTable.LFLDRow))

        End Function

        ''' <summary>
        ''' Must name the same class that NewRow creates.
        ''' </summary>
        Public Overrides ReadOnly Property RowType As Type
            Get
                Return GetType(LFLDRowView)
            End Get
        End Property

        ''' <summary>
        ''' Main table for LFLD rows. Each constructor creates its fourteen column fields, and
        ''' AddColumns adds them to Columns in one order. LFLDRow and LFLDView bind to these public
        ''' read-only fields. Only the constructor that takes a document also builds the child
        ''' tables and relations; Clone uses the parameterless one.
        ''' </summary>
        Public Class LFLDTable
            Inherits ObroFen.Data.Specialized.ModelTable

            ''' <summary>
            ''' The column fields are ReadOnly, so they can be assigned only in a constructor. To
            ''' add a column, assign it in both constructors before their AddColumns call, and add
            ''' it inside AddColumns.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly CAPTIONColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly COLNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly COLWIDTHColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

            Public ReadOnly GROUP_IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly COPYMODEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

            Public ReadOnly DOMAINRESTRICTIONColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

            Public ReadOnly PARAMETERSColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly DESCLFLDTABLESELECTORColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly INFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly INCOMBOBOXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

            Public ReadOnly QMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly DBCOLUMNTYPEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

            ''' <summary>
            ''' Builds a bare table named LFLD with no document. It sets up columns and calls
            ''' InitClass, but creates no child tables and no relations. Clone calls this
            ''' constructor.
            ''' </summary>
            Protected Sub New()

                MyBase.New("LFLD")

                ' PKEY is the only column flagged IsPKey. It is also the column that all seven
                ' relations in the document constructor start from.
                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }

                BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")

                CAPTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("CAPTION")

                COLNAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("COLNAME")

                COLWIDTHColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("COLWIDTH")

                GROUP_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("GROUP_ID")

                COPYMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("COPYMODE")

                DOMAINRESTRICTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DOMAINRESTRICTION")

                PARAMETERSColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PARAMETERS")

                DESCLFLDTABLESELECTORColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("DESCLFLDTABLESELECTOR")

                INFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("INFOCONDPARAM")

                INCOMBOBOXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("INCOMBOBOX")

                QMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("QMODE")

                ' DBCOLUMNTYPE is the only column given a second constructor argument, -1.
                ' LFLDView's column over it carries the same -1.
                DBCOLUMNTYPEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DBCOLUMNTYPE", -1)

                ' AddColumns must come after the assignments above, because it adds the fields,
                ' and they are Nothing until assigned.
                AddColumns()

                ' In both constructors, InitClass is the last step, after the columns are in
                ' Columns.
                InitClass()

            End Sub

            ''' <summary>
            ''' Constructor for a table bound to a document. Besides the columns, it creates the
            ''' seven child tables and one relation from PKEY to each child's REFPKEY.
            ''' </summary>
            Public Sub New(document As LFLDDocument)

                MyBase.New("LFLD", document)

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }

                BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")

                CAPTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("CAPTION")

                COLNAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("COLNAME")

                COLWIDTHColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("COLWIDTH")

                GROUP_IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("GROUP_ID")

                COPYMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("COPYMODE")

                DOMAINRESTRICTIONColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DOMAINRESTRICTION")

                PARAMETERSColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PARAMETERS")

                DESCLFLDTABLESELECTORColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("DESCLFLDTABLESELECTOR")

                INFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("INFOCONDPARAM")

                INCOMBOBOXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("INCOMBOBOX")

                QMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("QMODE")

                ' Same -1 as in the parameterless constructor; the two constructors must build
                ' identical column sets.
                DBCOLUMNTYPEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DBCOLUMNTYPE", -1)

                AddColumns()

                ' The child tables must exist before the relations below, because each
                ' CreateRelation call fetches the child's REFPKEY column by table name through
                ' Column(name, "REFPKEY").
                CreateChildTables()

                ' Each relation links PKEY here to REFPKEY in the named child, and all seven pass
                ' True as the last argument. Relation names join LFLD and the child name with an
                ' underscore. The child names must match those created in CreateChildTables and
                ' those read through GetSafeChildTableProperties in LFLDRow.
                CreateRelation("LFLD_LFLDST01", Columns.Column("PKEY"), Column("LFLDST01", "REFPKEY"), True)

                CreateRelation("LFLD_USERDATZUIDBER", Columns.Column("PKEY"), Column("USERDATZUIDBER", "REFPKEY"), True)

                CreateRelation("LFLD_USERDATAENIDBER", Columns.Column("PKEY"), Column("USERDATAENIDBER", "REFPKEY"), True)

                CreateRelation("LFLD_TABLESELECTORBER", Columns.Column("PKEY"), Column("TABLESELECTORBER", "REFPKEY"), True)

                ' The DESCLFLDPKEY, FICONTEXT and LFLD4VALUEDB relations link the three tables
                ' whose columns LFLDView flattens into its rows.
                CreateRelation("LFLD_DESCLFLDPKEY", Columns.Column("PKEY"), Column("DESCLFLDPKEY", "REFPKEY"), True)

                CreateRelation("LFLD_FICONTEXT", Columns.Column("PKEY"), Column("FICONTEXT", "REFPKEY"), True)

                CreateRelation("LFLD_LFLD4VALUEDB", Columns.Column("PKEY"), Column("LFLD4VALUEDB", "REFPKEY"), True)

                InitClass()

            End Sub

            ''' <summary>
            ''' Clones through the parameterless constructor, so the table handed to InitClone
            ''' starts without a document, child tables or relations.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New LFLDTable())

            End Function

            ''' <summary>
            ''' Both constructors share this method, so the column order in Columns is the same
            ''' either way. PKEY comes first, then the fields in their declaration order, ending
            ''' with DBCOLUMNTYPE.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)

                Columns.Add(BEZEICHNUNGColumn)

                Columns.Add(CAPTIONColumn)

                Columns.Add(COLNAMEColumn)

                Columns.Add(COLWIDTHColumn)

                Columns.Add(GROUP_IDColumn)

                Columns.Add(COPYMODEColumn)

                Columns.Add(DOMAINRESTRICTIONColumn)

                Columns.Add(PARAMETERSColumn)

                Columns.Add(DESCLFLDTABLESELECTORColumn)

                Columns.Add(INFOCONDPARAMColumn)

                Columns.Add(INCOMBOBOXColumn)

                Columns.Add(QMODEColumn)

                Columns.Add(DBCOLUMNTYPEColumn)

            End Sub

            ''' <summary>
            ''' Creates the seven child tables, each with this table passed as its parent. The
            ''' locals are not used afterwards, so the tables persist only through what their
            ''' constructors do with that parent. The method is Overridable, but the relations in
            ''' the document constructor still expect all seven names.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                Dim LFLDST01_Table As New LFLDST01View.LFLDST01Table(Me)

                ' USERDATZUIDBERTable and USERDATAENIDBERTable are nested in LFLDView itself. The
                ' other five tables come from their own view classes.
                Dim USERDATZUIDBER_Table As New LFLDView.USERDATZUIDBERTable(Me)

                Dim USERDATAENIDBER_Table As New LFLDView.USERDATAENIDBERTable(Me)

                Dim TABLESELECTORBER_Table As New TABLESELECTORBERView.TABLESELECTORBERTable(Me)

                Dim DESCLFLDPKEY_Table As New DESCLFLDPKEYView.DESCLFLDPKEYTable(Me)

                Dim FICONTEXT_Table As New FICONTEXTView.FICONTEXTTable(Me)

                Dim LFLD4VALUEDB_Table As New LFLD4VALUEDBView.LFLD4VALUEDBTable(Me)

            End Sub

            ''' <summary>
            ''' Both arguments are ignored. The result is always a new LFLDView built from this
            ''' table, not one of the LFLDView overloads that take a parent row and relation.
            ''' </summary>
            Public Overrides Function CreateView(parentRelation As ObroFen.Data.ModelRelation, parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

                Return New LFLDView(Me)

            End Function

            ''' <summary>
            ''' Main-table rows start with PrimaryKeyColumn set to initialPrimaryKeyValue. The two
            ''' child tables in this file instead seed the key from the row's RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                result.Item(PrimaryKeyColumn) = initialPrimaryKeyValue

                Return result

            End Function

            ''' <summary>
            ''' Every new row goes through InitRow before it is returned.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

                Return InitRow(New LFLDRow(Me))

            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(LFLDRow)
                End Get
            End Property

            ''' <summary>
            ''' LFLD reports MainTable. Both child tables defined in this file report DataTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.MainTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row of LFLDTable. Its scalar properties read and write through the table's
            ''' column fields via _container. The remaining members reach child rows by looking up
            ''' this row's PKEY in an index over each child's REFPKEY.
            ''' </summary>
            Public Class LFLDRow
                Inherits ObroFen.Data.ModelRow

                ''' <summary>
                ''' Binds the row to its table. Every property below later casts that container back
                ''' to LFLDTable.
                ''' </summary>
                Public Sub New(table As LFLDTable)

                    MyBase.New(table)

                End Sub

                ''' <summary>
                ''' Every accessor casts _container to LFLDTable, so a row whose container is
                ''' another table type throws InvalidCastException here.
                ''' </summary>
                Public Property PKEY As String
                    Set

                        Me.Set(CType(_container, LFLDTable).PKEYColumn, value)

                    End Set

                    Get

                        ' PKEY is also the key every child accessor below uses in its REFPKEY
                        ' index lookup.
                        Return Me.Get(CType(_container, LFLDTable).PKEYColumn)

                    End Get

                End Property

                Public Property BEZEICHNUNG As String
                    Set

                        Me.Set(CType(_container, LFLDTable).BEZEICHNUNGColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, LFLDTable).BEZEICHNUNGColumn)

                    End Get

                End Property

                Public Property CAPTION As String
                    Set

                        Me.Set(CType(_container, LFLDTable).CAPTIONColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, LFLDTable).CAPTIONColumn)

                    End Get

                End Property

                Public Property COLNAME As String
                    Set

                        Me.Set(CType(_container, LFLDTable).COLNAMEColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, LFLDTable).COLNAMEColumn)

                    End Get

                End Property

                ''' <summary>
                ''' Integer columns such as COLWIDTH go through the same Set and Get calls as the
                ''' String columns, and the typed column decides the value type.
                ''' </summary>
                Public Property COLWIDTH As Integer
                    Set

                        Me.Set(CType(_container, LFLDTable).COLWIDTHColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, LFLDTable).COLWIDTHColumn)

                    End Get

                End Property

                Public Property GROUP_ID As String
                    Set

                        Me.Set(CType(_container, LFLDTable).GROUP_IDColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, LFLDTable).GROUP_IDColumn)

                    End Get

                End Property

                Public Property COPYMODE As Integer
                    Set

                        Me.Set(CType(_container, LFLDTable).COPYMODEColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, LFLDTable).COPYMODEColumn)

                    End Get

                End Property

                Public Property DOMAINRESTRICTION As Integer
                    Set

                        Me.Set(CType(_container, LFLDTable).DOMAINRESTRICTIONColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, LFLDTable).DOMAINRESTRICTIONColumn)

                    End Get

                End Property

                Public Property PARAMETERS As String
                    Set

                        Me.Set(CType(_container, LFLDTable).PARAMETERSColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, LFLDTable).PARAMETERSColumn)

                    End Get

                End Property

                Public Property DESCLFLDTABLESELECTOR As String
                    Set

                        Me.Set(CType(_container, LFLDTable).DESCLFLDTABLESELECTORColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, LFLDTable).DESCLFLDTABLESELECTORColumn)

                    End Get

                End Property

                Public Property INFOCONDPARAM As String
                    Set

                        Me.Set(CType(_container, LFLDTable).INFOCONDPARAMColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, LFLDTable).INFOCONDPARAMColumn)

                    End Get

                End Property

                Public Property INCOMBOBOX As Integer
                    Set

                        Me.Set(CType(_container, LFLDTable).INCOMBOBOXColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, LFLDTable).INCOMBOBOXColumn)

                    End Get

                End Property

                Public Property QMODE As String
                    Set

                        Me.Set(CType(_container, LFLDTable).QMODEColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, LFLDTable).QMODEColumn)

                    End Get

                End Property

                ''' <summary>
                ''' DBCOLUMNTYPE's column was created with -1 as an extra argument. None of the
                ''' other Integer columns (COLWIDTH, COPYMODE, DOMAINRESTRICTION, INCOMBOBOX) got
                ''' one.
                ''' </summary>
                Public Property DBCOLUMNTYPE As Integer
                    Set

                        Me.Set(CType(_container, LFLDTable).DBCOLUMNTYPEColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, LFLDTable).DBCOLUMNTYPEColumn)

                    End Get

                End Property

                ''' <summary>
                ''' Default property, so row(i) reaches an LFLDST01 child. It returns the child at
                ''' rowIndex among those whose REFPKEY equals PKEY. If there are too few and
                ''' ensureRow is True, it appends rows until that index exists and returns the last
                ''' one added; otherwise it returns Nothing.
                ''' </summary>
                Default Public ReadOnly Property LFLDST01_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As LFLDST01View.LFLDST01Table.LFLDST01Row
                    Get

                        Dim result As LFLDST01View.LFLDST01Table.LFLDST01Row

                        ' GetSafeChildTableProperties resolves the child table by the same name
                        ' used in CreateChildTables and in the relation LFLD_LFLDST01.
                        Dim childTable As LFLDST01View.LFLDST01Table = CType(GetSafeChildTableProperties("LFLDST01"), LFLDST01View.LFLDST01Table)

                        ' The lookup uses an index on the child's REFPKEY column, keyed by this
                        ' row's PKEY. The resulting collection is read again after each AddRow in
                        ' the loop below.
                        Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})

                        ' rowIndex is zero-based. With three children, indexes 0 to 2 return
                        ' existing rows and 3 falls through to the other branches.
                        If childRows.Count > rowIndex Then

                            result = CType(childRows(rowIndex), LFLDST01View.LFLDST01Table.LFLDST01Row)

                        ElseIf ensureRow Then

                            ' Each pass adds one child, so the loop ends only if rows added
                            ' through AddRow show up in childRows.Count. For example, with two
                            ' children and rowIndex 4, rows with IDX 2, 3 and 4 are added, and the
                            ' one with IDX 4 is returned.
                            Do

                                result = CType(childTable.NewRow(), LFLDST01View.LFLDST01Table.LFLDST01Row)

                                ' New children get a GUID in format N as PKEY: 32 hexadecimal
                                ' digits without hyphens. It replaces any key the child table's
                                ' NewRow set.
                                result.PKEY = Guid.NewGuid().ToString("N")

                                result.REFPKEY = PKEY

                                ' IDX is the count before the add. New children therefore continue
                                ' a zero-based sequence only if the existing children already hold
                                ' IDX 0 to Count-1.
                                result.IDX = childRows.Count

                                childTable.AddRow(result)

                            Loop While childRows.Count <= rowIndex

                        Else

                            ' Without ensureRow, a missing position yields Nothing, so callers
                            ' must check the result.
                            result = Nothing

                        End If

                        Return result

                    End Get
                End Property

                ''' <summary>
                ''' Returns every LFLDST01 child of this row, typed as LFLDST01Row. Unlike
                ''' LFLDST01_Row, it never creates rows, and an empty sequence means there are none.
                ''' </summary>
                Public ReadOnly Property LFLDST01_Rows As IEnumerable(Of LFLDST01View.LFLDST01Table.LFLDST01Row)
                    Get

                        Dim childTable As LFLDST01View.LFLDST01Table = CType(GetSafeChildTableProperties("LFLDST01"), LFLDST01View.LFLDST01Table)

                        Return childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of LFLDST01View.LFLDST01Table.LFLDST01Row)()

                    End Get
                End Property

                ''' <summary>
                ''' Single-row accessor. It returns the first USERDATZUIDBER child of this row, and
                ''' when there is none it creates and adds one. A plain read can therefore leave a
                ''' new child row behind.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get

                        Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow

                        Dim childTable As USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)

                        Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})

                        ' Only childRows(0) is returned; any further children with the same
                        ' REFPKEY are ignored.
                        If childRows.Count <> 0 Then

                            result = CType(childRows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)

                        Else

                            ' Unlike the indexed accessors, this path sets no IDX, so the new row
                            ' keeps whatever IDX it starts with.
                            result = CType(childTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)

                            result.PKEY = Guid.NewGuid().ToString("N")

                            result.REFPKEY = PKEY

                            childTable.AddRow(result)

                        End If

                        Return result

                    End Get
                End Property

                ''' <summary>
                ''' Author is stored in the USERDATZUIDBER child. The getter returns VALUEDB, and
                ''' reading it creates the child if it is missing.
                ''' </summary>
                Public Property Author As String
                    Get

                        Return USERDATZUIDBER_Row.VALUEDB

                    End Get

                    Set(value As String)

                        ' With evaluates USERDATZUIDBER_Row once, so the comparison and both
                        ' writes act on the same child row.
                        With USERDATZUIDBER_Row

                            ' The writes happen only when CommonFunctions.Compare.String reports
                            ' the stored VALUEDB and the new value as different. Assigning the
                            ' current value changes nothing.
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then

                                .VALUEDB = value

                                ' VALUE receives the same string as VALUEDB, so right after a
                                ' change through this setter, Author_DESC equals Author.
                                .VALUE = value

                            End If

                        End With

                    End Set
                End Property

                ''' <summary>
                ''' Reads VALUE, which the Author setter fills alongside VALUEDB. It can differ from
                ''' Author if VALUE was written by other means.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get

                        Return USERDATZUIDBER_Row.VALUE

                    End Get
                End Property

                ''' <summary>
                ''' Same find-or-create scheme as USERDATZUIDBER_Row, applied to the USERDATAENIDBER
                ''' child that backs LastModifiedBy.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get

                        Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow

                        Dim childTable As USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)

                        Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})

                        ' A nonzero count takes the first child; a count of zero creates one, as
                        ' in USERDATZUIDBER_Row.
                        If childRows.Count <> 0 Then

                            result = CType(childRows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)

                        Else

                            result = CType(childTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)

                            result.PKEY = Guid.NewGuid().ToString("N")

                            result.REFPKEY = PKEY

                            childTable.AddRow(result)

                        End If

                        Return result

                    End Get
                End Property

                ''' <summary>
                ''' Mirrors Author but is stored in USERDATAENIDBER. The getter reads VALUEDB, and
                ''' the setter writes VALUEDB and VALUE together, only when the value differs.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get

                        Return USERDATAENIDBER_Row.VALUEDB

                    End Get

                    Set(value As String)

                        With USERDATAENIDBER_Row

                            ' Same change check as in Author: an equal value leaves both VALUEDB
                            ' and VALUE untouched.
                            If Not CommonFunctions.Compare.String.Invoke(.VALUEDB, value) Then

                                .VALUEDB = value

                                .VALUE = value

                            End If

                        End With

                    End Set
                End Property

                ''' <summary>
                ''' Returns VALUE of the USERDATAENIDBER child, which the LastModifiedBy setter
                ''' keeps equal to VALUEDB.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get

                        Return USERDATAENIDBER_Row.VALUE

                    End Get
                End Property

                'LFLD 1:n TableSelectorBer

                Public ReadOnly Property TABLESELECTORBER_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As TABLESELECTORBERView.TABLESELECTORBERTable.TABLESELECTORBERRow
                    Get

                        ' Same lookup-or-grow logic as LFLDST01_Row, here for TABLESELECTORBER
                        ' children. This one is not the default property, so callers must use its
                        ' name.
                        Dim result As TABLESELECTORBERView.TABLESELECTORBERTable.TABLESELECTORBERRow

                        Dim childTable As TABLESELECTORBERView.TABLESELECTORBERTable = CType(GetSafeChildTableProperties("TABLESELECTORBER"), TABLESELECTORBERView.TABLESELECTORBERTable)

                        Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})

                        If childRows.Count > rowIndex Then

                            result = CType(childRows(rowIndex), TABLESELECTORBERView.TABLESELECTORBERTable.TABLESELECTORBERRow)

                        ElseIf ensureRow Then

                            Do

                                result = CType(childTable.NewRow(), TABLESELECTORBERView.TABLESELECTORBERTable.TABLESELECTORBERRow)

                                result.PKEY = Guid.NewGuid().ToString("N")

                                result.REFPKEY = PKEY

                                ' IDX again takes the child count before the add. For example,
                                ' with no children and rowIndex 1, the new rows get IDX 0 and 1.
                                result.IDX = childRows.Count

                                childTable.AddRow(result)

                            Loop While childRows.Count <= rowIndex

                        Else

                            result = Nothing

                        End If

                        Return result

                    End Get
                End Property

                ''' <summary>
                ''' Enumerates all TABLESELECTORBER children of this row without creating any.
                ''' </summary>
                Public ReadOnly Property TABLESELECTORBER_Rows As IEnumerable(Of TABLESELECTORBERView.TABLESELECTORBERTable.TABLESELECTORBERRow)
                    Get

                        Dim childTable As TABLESELECTORBERView.TABLESELECTORBERTable = CType(GetSafeChildTableProperties("TABLESELECTORBER"), TABLESELECTORBERView.TABLESELECTORBERTable)

                        Return childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of TABLESELECTORBERView.TABLESELECTORBERTable.TABLESELECTORBERRow)()

                    End Get
                End Property

                ''' <summary>
                ''' Gives indexed string access to TABLESELECTORBER children by position. The getter
                ''' returns the child's VALUEDB, or Nothing when no child exists at that index.
                ''' </summary>
                Public Property TABLESELECTOREl(index As Integer) As String
                    Get

                        ' ensureRow is False here, so reading never adds rows.
                        Dim aRow As TABLESELECTORBERView.TABLESELECTORBERTable.TABLESELECTORBERRow = TABLESELECTORBER_Row(index, False)

                        If (aRow IsNot Nothing) Then

                            Return aRow.VALUEDB

                        End If

                        Return Nothing

                    End Get

                    Set(value As String)

                        ' Setting uses ensureRow True. Writing index 3 on a row with one child
                        ' first creates children at 1, 2 and 3. Only VALUEDB is written; VALUE
                        ' keeps its previous content.
                        Dim aRow As TABLESELECTORBERView.TABLESELECTORBERTable.TABLESELECTORBERRow = TABLESELECTORBER_Row(index, True)

                        aRow.VALUEDB = value

                    End Set
                End Property

                ''' <summary>
                ''' Returns DESCLFLDPKEY children by position and grows them on request, as
                ''' LFLDST01_Row does. LFLDView shows this table's value columns beside the LFLD
                ''' columns.
                ''' </summary>
                Public ReadOnly Property DESCLFLDPKEY_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As DESCLFLDPKEYView.DESCLFLDPKEYTable.DESCLFLDPKEYRow
                    Get

                        Dim result As DESCLFLDPKEYView.DESCLFLDPKEYTable.DESCLFLDPKEYRow

                        Dim childTable As DESCLFLDPKEYView.DESCLFLDPKEYTable = CType(GetSafeChildTableProperties("DESCLFLDPKEY"), DESCLFLDPKEYView.DESCLFLDPKEYTable)

                        Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})

                        If childRows.Count > rowIndex Then

                            result = CType(childRows(rowIndex), DESCLFLDPKEYView.DESCLFLDPKEYTable.DESCLFLDPKEYRow)

                        ElseIf ensureRow Then

                            Do

                                result = CType(childTable.NewRow(), DESCLFLDPKEYView.DESCLFLDPKEYTable.DESCLFLDPKEYRow)

                                result.PKEY = Guid.NewGuid().ToString("N")

                                result.REFPKEY = PKEY

                                ' The new child's IDX equals the number of children before it was
                                ' added.
                                result.IDX = childRows.Count

                                childTable.AddRow(result)

                            Loop While childRows.Count <= rowIndex

                        Else

                            result = Nothing

                        End If

                        Return result

                    End Get
                End Property

                ''' <summary>
                ''' Enumerates all DESCLFLDPKEY children for this PKEY without creating any.
                ''' </summary>
                Public ReadOnly Property DESCLFLDPKEY_Rows As IEnumerable(Of DESCLFLDPKEYView.DESCLFLDPKEYTable.DESCLFLDPKEYRow)
                    Get

                        Dim childTable As DESCLFLDPKEYView.DESCLFLDPKEYTable = CType(GetSafeChildTableProperties("DESCLFLDPKEY"), DESCLFLDPKEYView.DESCLFLDPKEYTable)

                        Return childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of DESCLFLDPKEYView.DESCLFLDPKEYTable.DESCLFLDPKEYRow)()

                    End Get
                End Property

                ''' <summary>
                ''' Returns FICONTEXT children by position with the same scheme. FICONTEXT also
                ''' feeds seven columns into LFLDView.
                ''' </summary>
                Public ReadOnly Property FICONTEXT_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As FICONTEXTView.FICONTEXTTable.FICONTEXTRow
                    Get

                        Dim result As FICONTEXTView.FICONTEXTTable.FICONTEXTRow

                        Dim childTable As FICONTEXTView.FICONTEXTTable = CType(GetSafeChildTableProperties("FICONTEXT"), FICONTEXTView.FICONTEXTTable)

                        Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})

                        If childRows.Count > rowIndex Then

                            result = CType(childRows(rowIndex), FICONTEXTView.FICONTEXTTable.FICONTEXTRow)

                        ElseIf ensureRow Then

                            Do

                                result = CType(childTable.NewRow(), FICONTEXTView.FICONTEXTTable.FICONTEXTRow)

                                result.PKEY = Guid.NewGuid().ToString("N")

                                result.REFPKEY = PKEY

                                ' IDX follows the pre-add count, the same rule as in the other
                                ' indexed accessors.
                                result.IDX = childRows.Count

                                childTable.AddRow(result)

                            Loop While childRows.Count <= rowIndex

                        Else

                            result = Nothing

                        End If

                        Return result

                    End Get
                End Property

                ''' <summary>
                ''' Enumerates all FICONTEXT children for this PKEY without creating any.
                ''' </summary>
                Public ReadOnly Property FICONTEXT_Rows As IEnumerable(Of FICONTEXTView.FICONTEXTTable.FICONTEXTRow)
                    Get

                        Dim childTable As FICONTEXTView.FICONTEXTTable = CType(GetSafeChildTableProperties("FICONTEXT"), FICONTEXTView.FICONTEXTTable)

                        Return childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of FICONTEXTView.FICONTEXTTable.FICONTEXTRow)()

                    End Get
                End Property

                ''' <summary>
                ''' Returns LFLD4VALUEDB children by position with the same scheme. It is the third
                ''' child table whose value columns LFLDView flattens.
                ''' </summary>
                Public ReadOnly Property LFLD4VALUEDB_Row(rowIndex As Integer, Optional ensureRow As Boolean = False) As LFLD4VALUEDBView.LFLD4VALUEDBTable.LFLD4VALUEDBRow
                    Get

                        Dim result As LFLD4VALUEDBView.LFLD4VALUEDBTable.LFLD4VALUEDBRow

                        Dim childTable As LFLD4VALUEDBView.LFLD4VALUEDBTable = CType(GetSafeChildTableProperties("LFLD4VALUEDB"), LFLD4VALUEDBView.LFLD4VALUEDBTable)

                        Dim childRows As ObroFen.Data.Collections.ModelRowCollection = childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY})

                        If childRows.Count > rowIndex Then

                            result = CType(childRows(rowIndex), LFLD4VALUEDBView.LFLD4VALUEDBTable.LFLD4VALUEDBRow)

                        ElseIf ensureRow Then

                            Do

                                result = CType(childTable.NewRow(), LFLD4VALUEDBView.LFLD4VALUEDBTable.LFLD4VALUEDBRow)

                                result.PKEY = Guid.NewGuid().ToString("N")

                                result.REFPKEY = PKEY

                                result.IDX = childRows.Count

                                childTable.AddRow(result)

                            Loop While childRows.Count <= rowIndex

                        Else

                            result = Nothing

                        End If

                        Return result

                    End Get
                End Property

                ''' <summary>
                ''' Enumerates the LFLD4VALUEDB children for this PKEY, typed by AsEnumerable. It
                ''' never creates rows.
                ''' </summary>
                Public ReadOnly Property LFLD4VALUEDB_Rows As IEnumerable(Of LFLD4VALUEDBView.LFLD4VALUEDBTable.LFLD4VALUEDBRow)
                    Get

                        Dim childTable As LFLD4VALUEDBView.LFLD4VALUEDBTable = CType(GetSafeChildTableProperties("LFLD4VALUEDB"), LFLD4VALUEDBView.LFLD4VALUEDBTable)

                        Return childTable.IndexContainer.GetIndex(New ObroFen.Data.ModelColumn() {childTable.REFPKEYColumn}).Rows(New Object() {PKEY}).AsEnumerable(Of LFLD4VALUEDBView.LFLD4VALUEDBTable.LFLD4VALUEDBRow)()

                    End Get
                End Property

            End Class
        End Class

        ''' <summary>
        ''' Child table of LFLD, read through LFLDRow.USERDATZUIDBER_Row, Author and Author_DESC. It
        ''' has thirteen columns: PKEY, the REFPKEY that points to the parent LFLD row, IDX, five ID
        ''' columns and five VALUE columns.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' REFPKEY holds the parent LFLD PKEY. Both the relation LFLD_USERDATZUIDBER and the
            ''' index lookup in LFLDRow key on it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' USERDATZUIDBER_Row leaves IDX unset when it creates a row.
            ''' </summary>
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

            Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor used by Clone. It builds the columns only, with no parent
            ''' table.
            ''' </summary>
            Protected Sub New()

                MyBase.New("USERDATZUIDBER")

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }

                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")

                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")

                IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")

                IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")

                IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")

                IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")

                IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")

                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")

                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")

                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")

                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")

                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

                AddColumns()

                InitClass()

            End Sub

            ''' <summary>
            ''' Constructor used by LFLDTable.CreateChildTables, which passes the LFLD table as the
            ''' parent.
            ''' </summary>
            Public Sub New(parentTable As LFLDTable)

                MyBase.New("USERDATZUIDBER", parentTable)

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }

                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")

                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")

                IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")

                IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")

                IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")

                IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")

                IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")

                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")

                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")

                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")

                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")

                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

                AddColumns()

                InitClass()

            End Sub

            ''' <summary>
            ''' Clones through the parentless constructor.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New USERDATZUIDBERTable())

            End Function

            ''' <summary>
            ''' Column order in Columns: PKEY, REFPKEY, IDX, the five ID columns, then the five
            ''' VALUE columns.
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

            'USERDATZUIDBER -> n:1 LFLD

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' Child rows take their primary key from RowIdentifier. For rows it creates,
                ' LFLDRow.USERDATZUIDBER_Row then overwrites PKEY with a GUID.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

                Return InitRow(New USERDATZUIDBERRow(Me))

            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Reported as DataTable, in contrast to LFLD's MainTable.
                    Return PatConstants.enumTableKind.DataTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row. Each property casts _container to USERDATZUIDBERTable and reads or writes
            ''' the matching column.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As USERDATZUIDBERTable)

                    MyBase.New(table)

                End Sub

                Public Property PKEY As String
                    Set

                        Me.Set(CType(_container, USERDATZUIDBERTable).PKEYColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATZUIDBERTable).PKEYColumn)

                    End Get

                End Property

                ''' <summary>
                ''' LFLDRow sets REFPKEY to its own PKEY when it creates this row, and finds the row
                ''' by that value.
                ''' </summary>
                Public Property REFPKEY As String
                    Set

                        Me.Set(CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATZUIDBERTable).REFPKEYColumn)

                    End Get

                End Property

                Public Property IDX As Integer
                    Set

                        Me.Set(CType(_container, USERDATZUIDBERTable).IDXColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDXColumn)

                    End Get

                End Property

                Public Property ID As String
                    Set

                        Me.Set(CType(_container, USERDATZUIDBERTable).IDColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDColumn)

                    End Get

                End Property

                Public Property IDFIC As String
                    Set

                        Me.Set(CType(_container, USERDATZUIDBERTable).IDFICColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDFICColumn)

                    End Get

                End Property

                Public Property IDQMODE As String
                    Set

                        Me.Set(CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDQMODEColumn)

                    End Get

                End Property

                Public Property IDINFOCONDPARAM As String
                    Set

                        Me.Set(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)

                    End Get

                End Property

                Public Property IDDB As String
                    Set

                        Me.Set(CType(_container, USERDATZUIDBERTable).IDDBColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATZUIDBERTable).IDDBColumn)

                    End Get

                End Property

                ''' <summary>
                ''' VALUE is the column Author_DESC returns and the Author setter writes second.
                ''' </summary>
                Public Property VALUE As String
                    Set

                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEColumn)

                    End Get

                End Property

                Public Property VALUEFIC As String
                    Set

                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEFICColumn)

                    End Get

                End Property

                Public Property VALUEQMODE As String
                    Set

                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)

                    End Get

                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Set

                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)

                    End Get

                End Property

                ''' <summary>
                ''' VALUEDB is the column Author returns and compares against in its setter.
                ''' </summary>
                Public Property VALUEDB As String
                    Set

                        Me.Set(CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATZUIDBERTable).VALUEDBColumn)

                    End Get

                End Property

            End Class

        End Class

        ''' <summary>
        ''' Same layout as USERDATZUIDBERTable, column for column, under the name USERDATAENIDBER.
        ''' LFLDRow reaches it through USERDATAENIDBER_Row, LastModifiedBy and LastModifiedBy_DESC.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' REFPKEY is matched to the parent PKEY, both by the relation LFLD_USERDATAENIDBER and
            ''' by LFLDRow's index lookup.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

            Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Parameterless constructor used by Clone. It builds the columns but takes no parent
            ''' table.
            ''' </summary>
            Protected Sub New()

                MyBase.New("USERDATAENIDBER")

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }

                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")

                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")

                IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")

                IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")

                IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")

                IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")

                IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")

                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")

                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")

                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")

                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")

                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

                AddColumns()

                InitClass()

            End Sub

            ''' <summary>
            ''' Called from LFLDTable.CreateChildTables with the LFLD table as parent.
            ''' </summary>
            Public Sub New(parentTable As LFLDTable)

                MyBase.New("USERDATAENIDBER", parentTable)

                PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {
                    .IsPKey = True
                }

                REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")

                IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")

                IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")

                IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")

                IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")

                IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")

                IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")

                VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")

                VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")

                VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")

                VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")

                VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

                AddColumns()

                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New USERDATAENIDBERTable())

            End Function

            ''' <summary>
            ''' Same column order as in USERDATZUIDBERTable.AddColumns.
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

            'USERDATAENIDBER -> n:1 LFLD

            Protected Overrides Function InitRow(result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow

                ' Seeds the key from RowIdentifier. USERDATAENIDBER_Row replaces it with a GUID
                ' for rows it adds.
                result.Item(PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase

                Return InitRow(New USERDATAENIDBERRow(Me))

            End Function

            Public Overrides ReadOnly Property RowType As Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As PatConstants.enumTableKind
                Get
                    ' Reported as DataTable, like USERDATZUIDBERTable.
                    Return PatConstants.enumTableKind.DataTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row whose properties cast _container to USERDATAENIDBERTable before each read
            ''' or write.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

                Public Sub New(table As USERDATAENIDBERTable)

                    MyBase.New(table)

                End Sub

                Public Property PKEY As String
                    Set

                        Me.Set(CType(_container, USERDATAENIDBERTable).PKEYColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATAENIDBERTable).PKEYColumn)

                    End Get

                End Property

                ''' <summary>
                ''' Set by LFLDRow.USERDATAENIDBER_Row to the parent PKEY when it creates this row.
                ''' </summary>
                Public Property REFPKEY As String
                    Set

                        Me.Set(CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATAENIDBERTable).REFPKEYColumn)

                    End Get

                End Property

                Public Property IDX As Integer
                    Set

                        Me.Set(CType(_container, USERDATAENIDBERTable).IDXColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDXColumn)

                    End Get

                End Property

                Public Property ID As String
                    Set

                        Me.Set(CType(_container, USERDATAENIDBERTable).IDColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDColumn)

                    End Get

                End Property

                Public Property IDFIC As String
                    Set

                        Me.Set(CType(_container, USERDATAENIDBERTable).IDFICColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDFICColumn)

                    End Get

                End Property

                Public Property IDQMODE As String
                    Set

                        Me.Set(CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDQMODEColumn)

                    End Get

                End Property

                Public Property IDINFOCONDPARAM As String
                    Set

                        Me.Set(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)

                    End Get

                End Property

                Public Property IDDB As String
                    Set

                        Me.Set(CType(_container, USERDATAENIDBERTable).IDDBColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATAENIDBERTable).IDDBColumn)

                    End Get

                End Property

                ''' <summary>
                ''' VALUE is the column LastModifiedBy_DESC returns.
                ''' </summary>
                Public Property VALUE As String
                    Set

                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEColumn)

                    End Get

                End Property

                Public Property VALUEFIC As String
                    Set

                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEFICColumn)

                    End Get

                End Property

                Public Property VALUEQMODE As String
                    Set

                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)

                    End Get

                End Property

                Public Property VALUEINFOCONDPARAM As String
                    Set

                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)

                    End Get

                End Property

                ''' <summary>
                ''' VALUEDB is the column LastModifiedBy returns and compares in its setter.
                ''' </summary>
                Public Property VALUEDB As String
                    Set

                        Me.Set(CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)

                    End Set

                    Get

                        Return Me.Get(CType(_container, USERDATAENIDBERTable).VALUEDBColumn)

                    End Get

                End Property

            End Class

        End Class

        Partial Public Class LFLDRowView
            Inherits ObroFen.Data.ModelRowView

            ''' <summary>
            ''' Each property reads or writes through a view column field of the owning LFLDView. As
            ''' a nested type, LFLDRowView can use those Protected fields directly. For the LFLD
            ''' columns, DisplayName gives the bare column name without the LFLD_ prefix.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property LFLD_BEZEICHNUNG As String
                Get

                    ' _container must be an LFLDView; otherwise the cast throws
                    ' InvalidCastException.
                    Return Me.Get(Of String)(CType(_container, LFLDView)._LFLD_BEZEICHNUNGColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._LFLD_BEZEICHNUNGColumn, value)

                End Set

            End Property

            <Global.System.ComponentModel.DisplayName("CAPTION")>
            Public Property LFLD_CAPTION As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._LFLD_CAPTIONColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._LFLD_CAPTIONColumn, value)

                End Set

            End Property

            <Global.System.ComponentModel.DisplayName("COLNAME")>
            Public Property LFLD_COLNAME As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._LFLD_COLNAMEColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._LFLD_COLNAMEColumn, value)

                End Set

            End Property

            <Global.System.ComponentModel.DisplayName("COLWIDTH")>
            Public Property LFLD_COLWIDTH As Integer
                Get

                    ' Integer properties use Get(Of Integer) and Set(Of Integer), matching their
                    ' ModelColumn(Of Integer, Integer) fields.
                    Return Me.Get(Of Integer)(CType(_container, LFLDView)._LFLD_COLWIDTHColumn)

                End Get

                Set(value As Integer)

                    Me.Set(Of Integer)(CType(_container, LFLDView)._LFLD_COLWIDTHColumn, value)

                End Set

            End Property

            <Global.System.ComponentModel.DisplayName("COPYMODE")>
            Public Property LFLD_COPYMODE As Integer
                Get

                    Return Me.Get(Of Integer)(CType(_container, LFLDView)._LFLD_COPYMODEColumn)

                End Get

                Set(value As Integer)

                    Me.Set(Of Integer)(CType(_container, LFLDView)._LFLD_COPYMODEColumn, value)

                End Set

            End Property

            <Global.System.ComponentModel.DisplayName("DBCOLUMNTYPE")>
            Public Property LFLD_DBCOLUMNTYPE As Integer
                Get

                    ' Reads through the DBCOLUMNTYPE view column, the one created with the extra
                    ' -1 argument.
                    Return Me.Get(Of Integer)(CType(_container, LFLDView)._LFLD_DBCOLUMNTYPEColumn)

                End Get

                Set(value As Integer)

                    Me.Set(Of Integer)(CType(_container, LFLDView)._LFLD_DBCOLUMNTYPEColumn, value)

                End Set

            End Property

            <Global.System.ComponentModel.DisplayName("DESCLFLDTABLESELECTOR")>
            Public Property LFLD_DESCLFLDTABLESELECTOR As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._LFLD_DESCLFLDTABLESELECTORColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._LFLD_DESCLFLDTABLESELECTORColumn, value)

                End Set

            End Property

            <Global.System.ComponentModel.DisplayName("DOMAINRESTRICTION")>
            Public Property LFLD_DOMAINRESTRICTION As Integer
                Get

                    Return Me.Get(Of Integer)(CType(_container, LFLDView)._LFLD_DOMAINRESTRICTIONColumn)

                End Get

                Set(value As Integer)

                    Me.Set(Of Integer)(CType(_container, LFLDView)._LFLD_DOMAINRESTRICTIONColumn, value)

                End Set

            End Property

            <Global.System.ComponentModel.DisplayName("GROUP_ID")>
            Public Property LFLD_GROUP_ID As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._LFLD_GROUP_IDColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._LFLD_GROUP_IDColumn, value)

                End Set

            End Property

            <Global.System.ComponentModel.DisplayName("INCOMBOBOX")>
            Public Property LFLD_INCOMBOBOX As Integer
                Get

                    Return Me.Get(Of Integer)(CType(_container, LFLDView)._LFLD_INCOMBOBOXColumn)

                End Get

                Set(value As Integer)

                    Me.Set(Of Integer)(CType(_container, LFLDView)._LFLD_INCOMBOBOXColumn, value)

                End Set

            End Property

            <Global.System.ComponentModel.DisplayName("INFOCONDPARAM")>
            Public Property LFLD_INFOCONDPARAM As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._LFLD_INFOCONDPARAMColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._LFLD_INFOCONDPARAMColumn, value)

                End Set

            End Property

            <Global.System.ComponentModel.DisplayName("PARAMETERS")>
            Public Property LFLD_PARAMETERS As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._LFLD_PARAMETERSColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._LFLD_PARAMETERSColumn, value)

                End Set

            End Property

            ''' <summary>
            ''' The primary key is writable through the view like any other column.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("PKEY")>
            Public Property LFLD_PKEY As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._LFLD_PKEYColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._LFLD_PKEYColumn, value)

                End Set

            End Property

            <Global.System.ComponentModel.DisplayName("QMODE")>
            Public Property LFLD_QMODE As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._LFLD_QMODEColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._LFLD_QMODEColumn, value)

                End Set

            End Property

            ''' <summary>
            ''' The child value columns carry display names that differ from their property names.
            ''' VALUE shows as DESCLFLDPKEY_DESC and VALUEDB as the bare table name DESCLFLDPKEY;
            ''' the other four keep their property names.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("DESCLFLDPKEY_DESC")>
            Public Property DESCLFLDPKEY_VALUE As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._DESCLFLDPKEY_VALUEColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._DESCLFLDPKEY_VALUEColumn, value)

                End Set

            End Property

            <Global.System.ComponentModel.DisplayName("DESCLFLDPKEY_VALUE1")>
            Public Property DESCLFLDPKEY_VALUE1 As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._DESCLFLDPKEY_VALUE1Column)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._DESCLFLDPKEY_VALUE1Column, value)

                End Set

            End Property

            ''' <summary>
            ''' Labelled with the bare table name DESCLFLDPKEY, although this property is the
            ''' child's VALUEDB column.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("DESCLFLDPKEY")>
            Public Property DESCLFLDPKEY_VALUEDB As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._DESCLFLDPKEY_VALUEDBColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._DESCLFLDPKEY_VALUEDBColumn, value)

                End Set

            End Property

            <Global.System.ComponentModel.DisplayName("DESCLFLDPKEY_VALUEFIC")>
            Public Property DESCLFLDPKEY_VALUEFIC As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._DESCLFLDPKEY_VALUEFICColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._DESCLFLDPKEY_VALUEFICColumn, value)

                End Set

            End Property

            <Global.System.ComponentModel.DisplayName("DESCLFLDPKEY_VALUEINFOCONDPARAM")>
            Public Property DESCLFLDPKEY_VALUEINFOCONDPARAM As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._DESCLFLDPKEY_VALUEINFOCONDPARAMColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._DESCLFLDPKEY_VALUEINFOCONDPARAMColumn, value)

                End Set

            End Property

            <Global.System.ComponentModel.DisplayName("DESCLFLDPKEY_VALUEQMODE")>
            Public Property DESCLFLDPKEY_VALUEQMODE As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._DESCLFLDPKEY_VALUEQMODEColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._DESCLFLDPKEY_VALUEQMODEColumn, value)

                End Set

            End Property

            ''' <summary>
            ''' FICONTEXT follows the same pattern: its VALUE is labelled FICONTEXT_DESC.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("FICONTEXT_DESC")>
            Public Property FICONTEXT_VALUE As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._FICONTEXT_VALUEColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._FICONTEXT_VALUEColumn, value)

                End Set

            End Property

            <Global.System.ComponentModel.DisplayName("FICONTEXT_VALUE1")>
            Public Property FICONTEXT_VALUE1 As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._FICONTEXT_VALUE1Column)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._FICONTEXT_VALUE1Column, value)

                End Set

            End Property

            ''' <summary>
            ''' VALUE2 exists only in the FICONTEXT group.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("FICONTEXT_VALUE2")>
            Public Property FICONTEXT_VALUE2 As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._FICONTEXT_VALUE2Column)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._FICONTEXT_VALUE2Column, value)

                End Set

            End Property

            ''' <summary>
            ''' FICONTEXT's VALUEDB is labelled with the bare table name FICONTEXT.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("FICONTEXT")>
            Public Property FICONTEXT_VALUEDB As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._FICONTEXT_VALUEDBColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._FICONTEXT_VALUEDBColumn, value)

                End Set

            End Property

            <Global.System.ComponentModel.DisplayName("FICONTEXT_VALUEFIC")>
            Public Property FICONTEXT_VALUEFIC As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._FICONTEXT_VALUEFICColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._FICONTEXT_VALUEFICColumn, value)

                End Set

            End Property

            <Global.System.ComponentModel.DisplayName("FICONTEXT_VALUEINFOCONDPARAM")>
            Public Property FICONTEXT_VALUEINFOCONDPARAM As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._FICONTEXT_VALUEINFOCONDPARAMColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._FICONTEXT_VALUEINFOCONDPARAMColumn, value)

                End Set

            End Property

            <Global.System.ComponentModel.DisplayName("FICONTEXT_VALUEQMODE")>
            Public Property FICONTEXT_VALUEQMODE As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._FICONTEXT_VALUEQMODEColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._FICONTEXT_VALUEQMODEColumn, value)

                End Set

            End Property

            ''' <summary>
            ''' LFLD4VALUEDB's VALUE is labelled LFLD4VALUEDB_DESC, as in the other two groups.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("LFLD4VALUEDB_DESC")>
            Public Property LFLD4VALUEDB_VALUE As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._LFLD4VALUEDB_VALUEColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._LFLD4VALUEDB_VALUEColumn, value)

                End Set

            End Property

            <Global.System.ComponentModel.DisplayName("LFLD4VALUEDB_VALUE1")>
            Public Property LFLD4VALUEDB_VALUE1 As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._LFLD4VALUEDB_VALUE1Column)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._LFLD4VALUEDB_VALUE1Column, value)

                End Set

            End Property

            ''' <summary>
            ''' LFLD4VALUEDB's VALUEDB is labelled with the bare table name.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("LFLD4VALUEDB")>
            Public Property LFLD4VALUEDB_VALUEDB As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._LFLD4VALUEDB_VALUEDBColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._LFLD4VALUEDB_VALUEDBColumn, value)

                End Set

            End Property

            <Global.System.ComponentModel.DisplayName("LFLD4VALUEDB_VALUEFIC")>
            Public Property LFLD4VALUEDB_VALUEFIC As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._LFLD4VALUEDB_VALUEFICColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._LFLD4VALUEDB_VALUEFICColumn, value)

                End Set

            End Property

            <Global.System.ComponentModel.DisplayName("LFLD4VALUEDB_VALUEINFOCONDPARAM")>
            Public Property LFLD4VALUEDB_VALUEINFOCONDPARAM As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._LFLD4VALUEDB_VALUEINFOCONDPARAMColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._LFLD4VALUEDB_VALUEINFOCONDPARAMColumn, value)

                End Set

            End Property

            ''' <summary>
            ''' Last of the 33 properties, one for each view column created in CreateColumns.
            ''' </summary>
            <Global.System.ComponentModel.DisplayName("LFLD4VALUEDB_VALUEQMODE")>
            Public Property LFLD4VALUEDB_VALUEQMODE As String
                Get

                    Return Me.Get(Of String)(CType(_container, LFLDView)._LFLD4VALUEDB_VALUEQMODEColumn)

                End Get

                Set(value As String)

                    Me.Set(Of String)(CType(_container, LFLDView)._LFLD4VALUEDB_VALUEQMODEColumn, value)

                End Set

            End Property

        End Class
    End Class
End Namespace
