' Models a record kept in a root table named KAFF together with four property tables (PRGERL,
' UIDERL, USERDATAENIDBER, USERDATZUIDBER), each tied to the root by a relation from the root's
' PKEY to the child's REFPKEY. Building a KAFFTable for a document adds its fourteen columns,
' constructs the four child tables with itself as parent, then registers the relations, in that
' order. KAFFRow reads and writes root fields, and finds or lazily creates its row in each child
' table through the REFPKEY index. KAFFView flattens KAFF, PRGERL and UIDERL into thirty prefixed
' columns, which KAFFRowView exposes as typed properties.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.ComponentModel
Imports PatConstants
Imports PO7DataClassLibrary.BaseTypes.P6.KAFF
Imports ObroFen.Common
Imports ObroFen.Data
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports ObroFen.Interfaces

Namespace BaseTypes.P6.KAFF

    Partial Public Class KAFFView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"

        ''' <summary>
        ''' View columns prefixed KAFF_ wrap the root table's columns. Each field stays Nothing
        ''' until CreateColumns assigns it, and the matching read-only property in the Constructed
        ''' Columns region returns it unchanged.
        ''' </summary>
        Protected _KAFF_BEMERLColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' The Date-typed view columns (DATUMÄN1 to DATUMÄN3, DATUMERL, DATUMZU) pair with the Date
        ''' columns of KAFFTable. KAFFRowView casts them to ModelColumn(Of Date) before every read
        ''' or write.
        ''' </summary>
        Protected _KAFF_DATUMÄN1Column As ModelColumn(Of Date, Date)
        Protected _KAFF_DATUMÄN2Column As ModelColumn(Of Date, Date)
        Protected _KAFF_DATUMÄN3Column As ModelColumn(Of Date, Date)
        Protected _KAFF_DATUMERLColumn As ModelColumn(Of Date, Date)
        Protected _KAFF_DATUMZUColumn As ModelColumn(Of Date, Date)
        Protected _KAFF_FUNKBESCHRColumn As ModelColumn(Of String, String)
        Protected _KAFF_PARAMETERColumn As ModelColumn(Of String, String)
        Protected _KAFF_PKEYColumn As ModelColumn(Of String, String)
        Protected _KAFF_STIWOColumn As ModelColumn(Of String, String)
        Protected _KAFF_USERÄN1Column As ModelColumn(Of String, String)
        Protected _KAFF_USERÄN2Column As ModelColumn(Of String, String)
        Protected _KAFF_USERÄN3Column As ModelColumn(Of String, String)
        Protected _KAFF_USERZUColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Columns prefixed PRGERL_ wrap the PRGERL child table. That table's PKEY, REFPKEY and IDX
        ''' get no view column, so the key linkage between parent and child is not visible through
        ''' this view.
        ''' </summary>
        Protected _PRGERL_VALUEColumn As ModelColumn(Of String, String)
        Protected _PRGERL_VALUE1Column As ModelColumn(Of String, String)
        Protected _PRGERL_VALUE2Column As ModelColumn(Of String, String)
        Protected _PRGERL_VALUE3Column As ModelColumn(Of String, String)
        Protected _PRGERL_VALUE4Column As ModelColumn(Of String, String)
        Protected _PRGERL_VALUE5Column As ModelColumn(Of String, String)
        ''' <summary>
        ''' PRGERL_VALUEDB is the view side of the stored value that KAFFRow.PRGERL reads and
        ''' compares, and KAFFRowView gives it the display name PRGERL.
        ''' </summary>
        Protected _PRGERL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _PRGERL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _PRGERL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _PRGERL_VALUEQMODEColumn As ModelColumn(Of String, String)
        ''' <summary>
        ''' Columns prefixed UIDERL_ wrap the UIDERL child table. That table has only VALUE1 beyond
        ''' the shared VALUE columns, so this block has six columns where the PRGERL block has ten.
        ''' </summary>
        Protected _UIDERL_VALUEColumn As ModelColumn(Of String, String)
        Protected _UIDERL_VALUE1Column As ModelColumn(Of String, String)
        Protected _UIDERL_VALUEDBColumn As ModelColumn(Of String, String)
        Protected _UIDERL_VALUEFICColumn As ModelColumn(Of String, String)
        Protected _UIDERL_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Protected _UIDERL_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Creates a new KAFFTable for the document, which also builds the four child tables and
        ''' their relations, and passes it to the table-based constructor below.
        ''' </summary>
        Sub New(ByVal document As KAFFDocument)
            Me.New(New KAFFTable(document))
        End Sub

        ''' <summary>
        ''' Binds the view to an existing root table under the name KAFF. CreateColumns later looks
        ''' the tables up in _tables by that name and by the child names PRGERL and UIDERL.
        ''' </summary>
        Sub New(ByVal mt As KAFFTable)
            MyBase.New("KAFF", mt)
        End Sub

        ''' <summary>
        ''' Builds a view scoped by a relation, starting from a parent row given as a KAFFRowView.
        ''' The cast to ModelRowBase lets this overload and the next one reach the same base
        ''' constructor.
        ''' </summary>
        Sub New(ByVal parentRow As KAFFRowView, ByVal relation As ModelRelation)
            MyBase.New("KAFF", CType(parentRow, ModelRowBase), relation)
        End Sub

        ''' <summary>
        ''' Same as the previous overload, but for a raw KAFFRow from the table instead of a row
        ''' view.
        ''' </summary>
        Sub New(ByVal parentRow As KAFFTable.KAFFRow, ByVal relation As ModelRelation)
            MyBase.New("KAFF", CType(parentRow, ModelRowBase), relation)
        End Sub

        ''' <summary>
        ''' Builds the thirty view columns by wrapping source columns from three tables fetched from
        ''' _tables. Each view column is created, stored in its field and added to Columns before
        ''' the next one. Names follow the pattern table prefix, underscore, source column name,
        ''' e.g. VALUEDB of PRGERL becomes PRGERL_VALUEDB.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The casts rely on _tables holding a KAFFTable under KAFF and the matching child
            ' classes under PRGERL and UIDERL. Any other type stored there makes CType throw
            ' InvalidCastException.
            Dim rootTable As KAFFTable = CType(_tables("KAFF"), KAFFTable)
            Dim table1 As PRGERLTable = CType(_tables("PRGERL"), PRGERLTable)
            ' Only PRGERL and UIDERL are flattened into the view. USERDATAENIDBER and
            ' USERDATZUIDBER, also children of KAFFTable, get no view columns and are reached only
            ' through KAFFRow.LastModifiedBy and KAFFRow.Author.
            Dim table2 As UIDERLTable = CType(_tables("UIDERL"), UIDERLTable)


            ' The KAFF_ columns are added in alphabetical order of their names, not in the order
            ' KAFFTable.AddColumns uses, which starts with PKEY. A column's position in this view
            ' therefore differs from its position in the root table, so index-based access must
            ' not assume they match.
            _KAFF_BEMERLColumn = New ModelColumn(Of String, String)("KAFF_BEMERL", rootTable.BEMERLColumn)
            Columns.Add(_KAFF_BEMERLColumn)
            _KAFF_DATUMÄN1Column = New ModelColumn(Of Date, Date)("KAFF_DATUMÄN1", rootTable.DATUMÄN1Column)
            Columns.Add(_KAFF_DATUMÄN1Column)
            _KAFF_DATUMÄN2Column = New ModelColumn(Of Date, Date)("KAFF_DATUMÄN2", rootTable.DATUMÄN2Column)
            Columns.Add(_KAFF_DATUMÄN2Column)
            _KAFF_DATUMÄN3Column = New ModelColumn(Of Date, Date)("KAFF_DATUMÄN3", rootTable.DATUMÄN3Column)
            Columns.Add(_KAFF_DATUMÄN3Column)
            ' DATUMERL sorts before DATUMZU here, while in the table DATUMZU comes early and
            ' DATUMERL near the end; this is one place where the two orders visibly diverge.
            _KAFF_DATUMERLColumn = New ModelColumn(Of Date, Date)("KAFF_DATUMERL", rootTable.DATUMERLColumn)
            Columns.Add(_KAFF_DATUMERLColumn)
            _KAFF_DATUMZUColumn = New ModelColumn(Of Date, Date)("KAFF_DATUMZU", rootTable.DATUMZUColumn)
            Columns.Add(_KAFF_DATUMZUColumn)
            _KAFF_FUNKBESCHRColumn = New ModelColumn(Of String, String)("KAFF_FUNKBESCHR", rootTable.FUNKBESCHRColumn)
            Columns.Add(_KAFF_FUNKBESCHRColumn)
            _KAFF_PARAMETERColumn = New ModelColumn(Of String, String)("KAFF_PARAMETER", rootTable.PARAMETERColumn)
            Columns.Add(_KAFF_PARAMETERColumn)
            ' KAFF_PKEY wraps the root primary key column, the value that each child row copies
            ' into its REFPKEY when KAFFRow creates it.
            _KAFF_PKEYColumn = New ModelColumn(Of String, String)("KAFF_PKEY", rootTable.PKEYColumn)
            Columns.Add(_KAFF_PKEYColumn)
            _KAFF_STIWOColumn = New ModelColumn(Of String, String)("KAFF_STIWO", rootTable.STIWOColumn)
            Columns.Add(_KAFF_STIWOColumn)
            _KAFF_USERÄN1Column = New ModelColumn(Of String, String)("KAFF_USERÄN1", rootTable.USERÄN1Column)
            Columns.Add(_KAFF_USERÄN1Column)
            _KAFF_USERÄN2Column = New ModelColumn(Of String, String)("KAFF_USERÄN2", rootTable.USERÄN2Column)
            Columns.Add(_KAFF_USERÄN2Column)
            _KAFF_USERÄN3Column = New ModelColumn(Of String, String)("KAFF_USERÄN3", rootTable.USERÄN3Column)
            Columns.Add(_KAFF_USERÄN3Column)
            _KAFF_USERZUColumn = New ModelColumn(Of String, String)("KAFF_USERZU", rootTable.USERZUColumn)
            Columns.Add(_KAFF_USERZUColumn)
            ' PRGERL_VALUE wraps the text that KAFFRow.PRGERL_DESC returns. When VALUEDB changes,
            ' the KAFFRow.PRGERL setter writes the same value here.
            _PRGERL_VALUEColumn = New ModelColumn(Of String, String)("PRGERL_VALUE", table1.VALUEColumn)
            Columns.Add(_PRGERL_VALUEColumn)
            ' VALUE1 to VALUE5 are the fields the KAFFRow.PRGERL setter resets to Nothing whenever
            ' the stored VALUEDB changes. VALUE1, VALUE2, VALUE3 and VALUE5 also carry a
            ' ColFunction entry set in PRGERLTable.AddColumns.
            _PRGERL_VALUE1Column = New ModelColumn(Of String, String)("PRGERL_VALUE1", table1.VALUE1Column)
            Columns.Add(_PRGERL_VALUE1Column)
            _PRGERL_VALUE2Column = New ModelColumn(Of String, String)("PRGERL_VALUE2", table1.VALUE2Column)
            Columns.Add(_PRGERL_VALUE2Column)
            _PRGERL_VALUE3Column = New ModelColumn(Of String, String)("PRGERL_VALUE3", table1.VALUE3Column)
            Columns.Add(_PRGERL_VALUE3Column)
            _PRGERL_VALUE4Column = New ModelColumn(Of String, String)("PRGERL_VALUE4", table1.VALUE4Column)
            Columns.Add(_PRGERL_VALUE4Column)
            _PRGERL_VALUE5Column = New ModelColumn(Of String, String)("PRGERL_VALUE5", table1.VALUE5Column)
            Columns.Add(_PRGERL_VALUE5Column)
            ' PRGERL_VALUEDB wraps the stored value behind KAFFRow.PRGERL.
            _PRGERL_VALUEDBColumn = New ModelColumn(Of String, String)("PRGERL_VALUEDB", table1.VALUEDBColumn)
            Columns.Add(_PRGERL_VALUEDBColumn)
            _PRGERL_VALUEFICColumn = New ModelColumn(Of String, String)("PRGERL_VALUEFIC", table1.VALUEFICColumn)
            Columns.Add(_PRGERL_VALUEFICColumn)
            _PRGERL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("PRGERL_VALUEINFOCONDPARAM", table1.VALUEINFOCONDPARAMColumn)
            Columns.Add(_PRGERL_VALUEINFOCONDPARAMColumn)
            _PRGERL_VALUEQMODEColumn = New ModelColumn(Of String, String)("PRGERL_VALUEQMODE", table1.VALUEQMODEColumn)
            Columns.Add(_PRGERL_VALUEQMODEColumn)
            ' The UIDERL columns follow the same shape as the PRGERL block. The only numbered
            ' value the source table defines is VALUE1.
            _UIDERL_VALUEColumn = New ModelColumn(Of String, String)("UIDERL_VALUE", table2.VALUEColumn)
            Columns.Add(_UIDERL_VALUEColumn)
            _UIDERL_VALUE1Column = New ModelColumn(Of String, String)("UIDERL_VALUE1", table2.VALUE1Column)
            Columns.Add(_UIDERL_VALUE1Column)
            ' UIDERL_VALUEDB wraps the value behind KAFFRow.UIDERL. That setter resets only VALUE1
            ' when the value changes.
            _UIDERL_VALUEDBColumn = New ModelColumn(Of String, String)("UIDERL_VALUEDB", table2.VALUEDBColumn)
            Columns.Add(_UIDERL_VALUEDBColumn)
            _UIDERL_VALUEFICColumn = New ModelColumn(Of String, String)("UIDERL_VALUEFIC", table2.VALUEFICColumn)
            Columns.Add(_UIDERL_VALUEFICColumn)
            _UIDERL_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("UIDERL_VALUEINFOCONDPARAM", table2.VALUEINFOCONDPARAMColumn)
            Columns.Add(_UIDERL_VALUEINFOCONDPARAMColumn)
            ' This is the last column added. Columns then holds thirty entries: fourteen from
            ' KAFF, ten from PRGERL and six from UIDERL.
            _UIDERL_VALUEQMODEColumn = New ModelColumn(Of String, String)("UIDERL_VALUEQMODE", table2.VALUEQMODEColumn)
            Columns.Add(_UIDERL_VALUEQMODEColumn)

        End Sub

#End Region

#Region "Constructed Columns"

        ''' <summary>
        ''' Exposes the view column built in CreateColumns. Before that method has run, this
        ''' accessor and every other one in this region returns Nothing.
        ''' </summary>
        Public ReadOnly Property KAFF_BEMERLColumn() As ModelColumn(Of String, String)
            Get
                Return _KAFF_BEMERLColumn
            End Get
        End Property
        ''' <summary>
        ''' Date-typed view column for DATUMÄN1. KAFFRowView.KAFF_DATUMÄN1 casts it to
        ''' ModelColumn(Of Date) for Get and Set.
        ''' </summary>
        Public ReadOnly Property KAFF_DATUMÄN1Column() As ModelColumn(Of Date, Date)
            Get
                Return _KAFF_DATUMÄN1Column
            End Get
        End Property
        Public ReadOnly Property KAFF_DATUMÄN2Column() As ModelColumn(Of Date, Date)
            Get
                Return _KAFF_DATUMÄN2Column
            End Get
        End Property
        Public ReadOnly Property KAFF_DATUMÄN3Column() As ModelColumn(Of Date, Date)
            Get
                Return _KAFF_DATUMÄN3Column
            End Get
        End Property
        ''' <summary>
        ''' Wraps DATUMERL, which KAFFTable adds near the end of its columns but which sits fifth
        ''' among the KAFF_ view columns.
        ''' </summary>
        Public ReadOnly Property KAFF_DATUMERLColumn() As ModelColumn(Of Date, Date)
            Get
                Return _KAFF_DATUMERLColumn
            End Get
        End Property
        Public ReadOnly Property KAFF_DATUMZUColumn() As ModelColumn(Of Date, Date)
            Get
                Return _KAFF_DATUMZUColumn
            End Get
        End Property
        Public ReadOnly Property KAFF_FUNKBESCHRColumn() As ModelColumn(Of String, String)
            Get
                Return _KAFF_FUNKBESCHRColumn
            End Get
        End Property
        Public ReadOnly Property KAFF_PARAMETERColumn() As ModelColumn(Of String, String)
            Get
                Return _KAFF_PARAMETERColumn
            End Get
        End Property
        ''' <summary>
        ''' View column over the root primary key. KAFFRowView.KAFF_PKEY reads and writes through
        ''' it.
        ''' </summary>
        Public ReadOnly Property KAFF_PKEYColumn() As ModelColumn(Of String, String)
            Get
                Return _KAFF_PKEYColumn
            End Get
        End Property
        Public ReadOnly Property KAFF_STIWOColumn() As ModelColumn(Of String, String)
            Get
                Return _KAFF_STIWOColumn
            End Get
        End Property
        Public ReadOnly Property KAFF_USERÄN1Column() As ModelColumn(Of String, String)
            Get
                Return _KAFF_USERÄN1Column
            End Get
        End Property
        Public ReadOnly Property KAFF_USERÄN2Column() As ModelColumn(Of String, String)
            Get
                Return _KAFF_USERÄN2Column
            End Get
        End Property
        Public ReadOnly Property KAFF_USERÄN3Column() As ModelColumn(Of String, String)
            Get
                Return _KAFF_USERÄN3Column
            End Get
        End Property
        Public ReadOnly Property KAFF_USERZUColumn() As ModelColumn(Of String, String)
            Get
                Return _KAFF_USERZUColumn
            End Get
        End Property
        ''' <summary>
        ''' The PRGERL accessors start here. KAFFRowView labels this column PRGERL_DESC because it
        ''' holds the same VALUE text that KAFFRow.PRGERL_DESC returns.
        ''' </summary>
        Public ReadOnly Property PRGERL_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _PRGERL_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property PRGERL_VALUE1Column() As ModelColumn(Of String, String)
            Get
                Return _PRGERL_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property PRGERL_VALUE2Column() As ModelColumn(Of String, String)
            Get
                Return _PRGERL_VALUE2Column
            End Get
        End Property
        Public ReadOnly Property PRGERL_VALUE3Column() As ModelColumn(Of String, String)
            Get
                Return _PRGERL_VALUE3Column
            End Get
        End Property
        Public ReadOnly Property PRGERL_VALUE4Column() As ModelColumn(Of String, String)
            Get
                Return _PRGERL_VALUE4Column
            End Get
        End Property
        Public ReadOnly Property PRGERL_VALUE5Column() As ModelColumn(Of String, String)
            Get
                Return _PRGERL_VALUE5Column
            End Get
        End Property
        ''' <summary>
        ''' KAFFRowView labels this column PRGERL, matching KAFFRow.PRGERL, which reads VALUEDB.
        ''' </summary>
        Public ReadOnly Property PRGERL_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _PRGERL_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property PRGERL_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _PRGERL_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property PRGERL_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _PRGERL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property PRGERL_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _PRGERL_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' The UIDERL accessors start here. The display names in KAFFRowView mirror the PRGERL
        ''' ones: UIDERL_DESC for VALUE, UIDERL for VALUEDB.
        ''' </summary>
        Public ReadOnly Property UIDERL_VALUEColumn() As ModelColumn(Of String, String)
            Get
                Return _UIDERL_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property UIDERL_VALUE1Column() As ModelColumn(Of String, String)
            Get
                Return _UIDERL_VALUE1Column
            End Get
        End Property
        Public ReadOnly Property UIDERL_VALUEDBColumn() As ModelColumn(Of String, String)
            Get
                Return _UIDERL_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property UIDERL_VALUEFICColumn() As ModelColumn(Of String, String)
            Get
                Return _UIDERL_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property UIDERL_VALUEINFOCONDPARAMColumn() As ModelColumn(Of String, String)
            Get
                Return _UIDERL_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' Last accessor. Its field is also the last one assigned in CreateColumns.
        ''' </summary>
        Public ReadOnly Property UIDERL_VALUEQMODEColumn() As ModelColumn(Of String, String)
            Get
                Return _UIDERL_VALUEQMODEColumn
            End Get
        End Property

#End Region

#Region "Type Safe Wrappers"

#End Region

#Region "Inner Child Management"

        ''' <summary>
        ''' Wraps each inner row of the root table in a KAFFRowView bound to this view, so
        ''' KAFFRowView properties can cast _container to KAFFView. innerRow must be a KAFFRow; any
        ''' other row type makes CType throw InvalidCastException.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ModelRowBase) As ModelRowBase

            Return New KAFFRowView(Me, CType(innerRow, KAFFView.KAFFTable.KAFFRow))

        End Function

        ''' <summary>
        ''' Reports KAFFRowView as the row class this view produces, matching the type NewRow
        ''' returns.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(KAFFRowView)
            End Get
        End Property

#End Region

#Region "Inner Child Property Management"


        ''' <summary>
        ''' Root table. It holds the fourteen KAFF columns, owns the four property tables and
        ''' creates typed KAFFRow instances. The column objects are field initializers, so in Visual
        ''' Basic they already exist when either constructor body calls AddColumns.
        ''' </summary>
        Public Class KAFFTable
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' PKEY is the only root column flagged as primary key. All four relations in the
            ''' document constructor use it as their parent side.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            ''' <summary>
            ''' The change stamps come in pairs of a Date column and a String column (ÄN1, ÄN2, ÄN3
            ''' and ZU). AddColumns adds each Date column directly before its String partner.
            ''' </summary>
            Public ReadOnly DATUMÄN1Column As ModelColumn(Of Date) = _
                        New ModelColumn(Of Date)("DATUMÄN1", Nothing)

            Public ReadOnly USERÄN1Column As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("USERÄN1", Nothing)

            Public ReadOnly DATUMÄN2Column As ModelColumn(Of Date) = _
                        New ModelColumn(Of Date)("DATUMÄN2", Nothing)

            Public ReadOnly USERÄN2Column As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("USERÄN2", Nothing)

            Public ReadOnly DATUMÄN3Column As ModelColumn(Of Date) = _
                        New ModelColumn(Of Date)("DATUMÄN3", Nothing)

            Public ReadOnly USERÄN3Column As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("USERÄN3", Nothing)

            Public ReadOnly DATUMZUColumn As ModelColumn(Of Date) = _
                        New ModelColumn(Of Date)("DATUMZU", Nothing)

            Public ReadOnly USERZUColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("USERZU", Nothing)

            ''' <summary>
            ''' STIWO, FUNKBESCHR and PARAMETER are plain String columns. KAFFRow reads and writes
            ''' them with no effect on any child table.
            ''' </summary>
            Public ReadOnly STIWOColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("STIWO", Nothing)

            Public ReadOnly FUNKBESCHRColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("FUNKBESCHR", Nothing)

            Public ReadOnly PARAMETERColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("PARAMETER", Nothing)

            ''' <summary>
            ''' DATUMERL and BEMERL are added last in AddColumns, after PARAMETER.
            ''' </summary>
            Public ReadOnly DATUMERLColumn As ModelColumn(Of Date) = _
                        New ModelColumn(Of Date)("DATUMERL", Nothing)

            Public ReadOnly BEMERLColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("BEMERL", Nothing)

            ''' <summary>
            ''' Parameterless constructor, used in this class only by Clone. It adds the columns and
            ''' runs InitClass, but unlike the document constructor it creates no child tables and
            ''' no relations.
            ''' </summary>
            Protected Sub New()

                MyBase.New("KAFF")

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Builds a root table attached to a document, and the order of steps matters. Columns
            ''' come first, so PKEYColumn is in Columns when the relations use it. The child tables
            ''' come next, because each relation fetches a child's REFPKEY column by table and
            ''' column name. InitClass runs last, after the whole structure exists.
            ''' </summary>
            Public Sub New(ByVal document As KAFFDocument)

                MyBase.New("KAFF", document)

                AddColumns()

                CreateChildTables()

                ' Each relation pairs this table's PKEY with one child's REFPKEY, under a name
                ' made of KAFF_ and the child table name. The final True is the same for all four.
                ' KAFFRow's child accessors depend on REFPKEY holding the parent PKEY.
                CreateRelation("KAFF_PRGERL", PKEYColumn, Me("PRGERL", "REFPKEY"), True)

                CreateRelation("KAFF_UIDERL", PKEYColumn, Me("UIDERL", "REFPKEY"), True)

                ' USERDATAENIDBER backs KAFFRow.LastModifiedBy, and USERDATZUIDBER, related on the
                ' next call, backs KAFFRow.Author.
                CreateRelation("KAFF_USERDATAENIDBER", PKEYColumn, Me("USERDATAENIDBER", "REFPKEY"), True)

                CreateRelation("KAFF_USERDATZUIDBER", PKEYColumn, Me("USERDATZUIDBER", "REFPKEY"), True)

                InitClass()

            End Sub

            ''' <summary>
            ''' Returns a copy whose starting instance comes from the parameterless constructor, so
            ''' the instance handed to InitClone begins with columns but without child tables or
            ''' relations.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New KAFFTable)

            End Function

            ''' <summary>
            ''' Fixes the root column order: PKEY first, then the four change pairs, then STIWO,
            ''' FUNKBESCHR, PARAMETER, DATUMERL and BEMERL. Each constructor calls it once, so each
            ''' column object is added to this table a single time.
            ''' </summary>
            Protected Sub AddColumns()

                Columns.Add(PKEYColumn)
                Columns.Add(DATUMÄN1Column)
                Columns.Add(USERÄN1Column)
                Columns.Add(DATUMÄN2Column)
                Columns.Add(USERÄN2Column)
                Columns.Add(DATUMÄN3Column)
                Columns.Add(USERÄN3Column)
                Columns.Add(DATUMZUColumn)
                Columns.Add(USERZUColumn)
                Columns.Add(STIWOColumn)
                Columns.Add(FUNKBESCHRColumn)
                Columns.Add(PARAMETERColumn)
                Columns.Add(DATUMERLColumn)
                Columns.Add(BEMERLColumn)

            End Sub

            ''' <summary>
            ''' Creates the four property tables, each with this table as its parent. The locals are
            ''' not kept; the rest of this file reaches the children only by name. Because this is
            ''' Overridable, a derived table can change the set, but the relation calls after it
            ''' still expect all four names to resolve.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()

                Dim childTable1 As PRGERLTable = New PRGERLTable(Me)
                Dim childTable2 As UIDERLTable = New UIDERLTable(Me)
                Dim childTable3 As USERDATAENIDBERTable = New USERDATAENIDBERTable(Me)
                Dim childTable4 As USERDATZUIDBERTable = New USERDATZUIDBERTable(Me)

            End Sub

            ''' <summary>
            ''' Returns a new KAFFView over this table. Through the table-based KAFFView
            ''' constructor, that view builds its thirty columns in CreateColumns.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView

                Return New KAFFView(Me)

            End Function

            ''' <summary>
            ''' Seeds the primary key of every new root row with initialPrimaryKeyValue from the
            ''' base class. The child tables seed theirs from the row identifier instead.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow

                result(PrimaryKeyColumn) = initialPrimaryKeyValue

                Return result

            End Function

            ''' <summary>
            ''' Creates a typed KAFFRow and passes it through InitRow, so every row made here
            ''' already carries the initial key value when the caller receives it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New KAFFRow(Me))

            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(KAFFRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this as the main table. The four child tables report the PropertyTable kind
            ''' instead.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.Main
                End Get
            End Property


            ''' <summary>
            ''' Typed root row. The simple properties each read and write one KAFFTable column. The
            ''' child-backed properties (PRGERL, UIDERL, LastModifiedBy, Author and their _DESC
            ''' forms) go through a _Row accessor, which may add a row to a child table.
            ''' </summary>
            Public Class KAFFRow
                Inherits ModelRow

                Public Sub New(ByVal table As KAFFTable)

                    MyBase.New(table)

                End Sub

                ''' <summary>
                ''' Every accessor casts _container to KAFFTable to reach the shared column object.
                ''' That cast throws InvalidCastException if the row's container is some other table
                ''' type.
                ''' </summary>
                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, KAFFTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, KAFFTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' The Date properties pass the value as Date on both read and write; only the USER
                ''' properties next to them are String.
                ''' </summary>
                Public Property DATUMÄN1 As Date
                    Get
                        Return [Get](CType(_container, KAFFTable).DATUMÄN1Column)
                    End Get
                    Set(value As Date)
                        [Set](CType(_container, KAFFTable).DATUMÄN1Column, value)
                    End Set
                End Property
                Public Property USERÄN1 As String
                    Get
                        Return [Get](CType(_container, KAFFTable).USERÄN1Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, KAFFTable).USERÄN1Column, value)
                    End Set
                End Property
                Public Property DATUMÄN2 As Date
                    Get
                        Return [Get](CType(_container, KAFFTable).DATUMÄN2Column)
                    End Get
                    Set(value As Date)
                        [Set](CType(_container, KAFFTable).DATUMÄN2Column, value)
                    End Set
                End Property
                Public Property USERÄN2 As String
                    Get
                        Return [Get](CType(_container, KAFFTable).USERÄN2Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, KAFFTable).USERÄN2Column, value)
                    End Set
                End Property
                Public Property DATUMÄN3 As Date
                    Get
                        Return [Get](CType(_container, KAFFTable).DATUMÄN3Column)
                    End Get
                    Set(value As Date)
                        [Set](CType(_container, KAFFTable).DATUMÄN3Column, value)
                    End Set
                End Property
                Public Property USERÄN3 As String
                    Get
                        Return [Get](CType(_container, KAFFTable).USERÄN3Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, KAFFTable).USERÄN3Column, value)
                    End Set
                End Property
                Public Property DATUMZU As Date
                    Get
                        Return [Get](CType(_container, KAFFTable).DATUMZUColumn)
                    End Get
                    Set(value As Date)
                        [Set](CType(_container, KAFFTable).DATUMZUColumn, value)
                    End Set
                End Property
                Public Property USERZU As String
                    Get
                        Return [Get](CType(_container, KAFFTable).USERZUColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, KAFFTable).USERZUColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' No other row or table is changed by this setter; it writes only the STIWO column
                ''' of this row.
                ''' </summary>
                Public Property STIWO As String
                    Get
                        Return [Get](CType(_container, KAFFTable).STIWOColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, KAFFTable).STIWOColumn, value)
                    End Set
                End Property
                Public Property FUNKBESCHR As String
                    Get
                        Return [Get](CType(_container, KAFFTable).FUNKBESCHRColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, KAFFTable).FUNKBESCHRColumn, value)
                    End Set
                End Property
                Public Property PARAMETER As String
                    Get
                        Return [Get](CType(_container, KAFFTable).PARAMETERColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, KAFFTable).PARAMETERColumn, value)
                    End Set
                End Property
                Public Property DATUMERL As Date
                    Get
                        Return [Get](CType(_container, KAFFTable).DATUMERLColumn)
                    End Get
                    Set(value As Date)
                        [Set](CType(_container, KAFFTable).DATUMERLColumn, value)
                    End Set
                End Property
                Public Property BEMERL As String
                    Get
                        Return [Get](CType(_container, KAFFTable).BEMERLColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, KAFFTable).BEMERLColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Finds this row's PRGERL child through the index on REFPKEYColumn, keyed by this
                ''' row's PKEY, and returns the first match; any further matches are ignored. With
                ''' no match it creates and adds a child row, so even a plain read can grow the
                ''' child table. Example: a root row with PKEY K and no child yields a new PRGERL
                ''' row with REFPKEY K and a fresh GUID key. Later calls look it up again through
                ''' the same index.
                ''' </summary>
                Public ReadOnly Property PRGERL_Row As PRGERLTable.PRGERLRow
                    Get
                        ' GetSafeChildTableProperties supplies the child table by name. The cast
                        ' requires the table it returns to be a PRGERLTable.
                        Dim myTable As PRGERLTable = CType(GetSafeChildTableProperties("PRGERL"), PRGERLTable)
                        Dim rows As ModelRowCollection = myTable.IndexContainer.GetIndex(myTable.REFPKEYColumn).Rows(PKEY)
                        If rows.Count <> 0 Then
                            Return CType(rows(0), PRGERLTable.PRGERLRow)
                        End If

                        ' NewRow has already set PKEY to the row identifier through
                        ' PRGERLTable.InitRow; the next line replaces that value.
                        Dim result As PRGERLTable.PRGERLRow = CType(myTable.NewRow(), PRGERLTable.PRGERLRow)
                        ' Format N gives 32 hexadecimal digits without hyphens, so rows created
                        ' here carry a GUID key rather than the row identifier that InitRow set.
                        result.PKEY = Guid.NewGuid().ToString("N")
                        ' REFPKEY must equal the parent PKEY before AddRow, because that is the
                        ' value the index lookup above matches on.
                        result.REFPKEY = PKEY

                        myTable.AddRow(result)
                        Return result

                    End Get
                End Property

                ''' <summary>
                ''' The getter reads VALUEDB through PRGERL_Row, so reading it can create the child
                ''' row. The setter acts only when Compare.String reports the stored VALUEDB and the
                ''' new value as different. In that case it writes the value to VALUEDB and VALUE
                ''' and resets VALUE1 to VALUE5. Example: VALUEDB A with VALUE1 X, set to B, gives
                ''' VALUEDB B, VALUE B and VALUE1 Nothing.
                ''' </summary>
                Public Property PRGERL As String
                    Get
                        Return PRGERL_Row.VALUEDB
                    End Get
                    Set(value As String)
                        ' Fetches the child row once, so every assignment below lands on the same
                        ' row and the lookup runs a single time.
                        Dim childRow As PRGERLTable.PRGERLRow = PRGERL_Row
                        If Not CommonFunctions.Compare.[String](childRow.VALUEDB, value) Then
                            childRow.VALUEDB = value
                            childRow.VALUE = value
                            ' The reset happens only inside the changed branch. Setting the same
                            ' value again leaves VALUE1 to VALUE5 as they are, including anything
                            ' written there after the last change.
                            childRow.VALUE1 = Nothing
                            childRow.VALUE2 = Nothing
                            childRow.VALUE3 = Nothing
                            childRow.VALUE4 = Nothing
                            childRow.VALUE5 = Nothing
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the child row. The PRGERL setter makes VALUE equal to VALUEDB
                ''' at each change, but VALUE can also be set on its own through the child row or
                ''' the view.
                ''' </summary>
                Public ReadOnly Property PRGERL_DESC As String
                    Get
                        Return PRGERL_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Uses the same find-or-create pattern as PRGERL_Row, against the UIDERL table and
                ''' its REFPKEY index: first match wins, and a missing child is created and added on
                ''' read.
                ''' </summary>
                Public ReadOnly Property UIDERL_Row As UIDERLTable.UIDERLRow
                    Get
                        Dim myTable As UIDERLTable = CType(GetSafeChildTableProperties("UIDERL"), UIDERLTable)
                        Dim rows As ModelRowCollection = myTable.IndexContainer.GetIndex(myTable.REFPKEYColumn).Rows(PKEY)
                        If rows.Count <> 0 Then
                            Return CType(rows(0), UIDERLTable.UIDERLRow)
                        End If

                        Dim result As UIDERLTable.UIDERLRow = CType(myTable.NewRow(), UIDERLTable.UIDERLRow)
                        ' A fresh GUID key replaces the row identifier seeded by
                        ' UIDERLTable.InitRow.
                        result.PKEY = Guid.NewGuid().ToString("N")
                        result.REFPKEY = PKEY

                        myTable.AddRow(result)
                        Return result

                    End Get
                End Property

                ''' <summary>
                ''' Works like PRGERL, but UIDERL has a single extra field, so a change resets only
                ''' VALUE1. Example: VALUEDB A with VALUE1 X, set to B, gives VALUEDB B, VALUE B and
                ''' VALUE1 Nothing; setting B again changes nothing.
                ''' </summary>
                Public Property UIDERL As String
                    Get
                        Return UIDERL_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim childRow As UIDERLTable.UIDERLRow = UIDERL_Row
                        If Not CommonFunctions.Compare.[String](childRow.VALUEDB, value) Then
                            childRow.VALUEDB = value
                            childRow.VALUE = value
                            childRow.VALUE1 = Nothing
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Reading this may create the UIDERL child row, as with every property that goes
                ''' through UIDERL_Row.
                ''' </summary>
                Public ReadOnly Property UIDERL_DESC As String
                    Get
                        Return UIDERL_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Find-or-create accessor for the USERDATAENIDBER child. The row it returns backs
                ''' LastModifiedBy and LastModifiedBy_DESC.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim myTable As USERDATAENIDBERTable = CType(GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim rows As ModelRowCollection = myTable.IndexContainer.GetIndex(myTable.REFPKEYColumn).Rows(PKEY)
                        If rows.Count <> 0 Then
                            Return CType(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        End If

                        Dim result As USERDATAENIDBERTable.USERDATAENIDBERRow = CType(myTable.NewRow(), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        ' A fresh GUID key replaces the row identifier seeded by
                        ' USERDATAENIDBERTable.InitRow.
                        result.PKEY = Guid.NewGuid().ToString("N")
                        result.REFPKEY = PKEY

                        myTable.AddRow(result)
                        Return result

                    End Get
                End Property

                ''' <summary>
                ''' Stores the value in the USERDATAENIDBER child. On a change it writes VALUEDB and
                ''' VALUE only; that table's ID columns are not touched here, and nothing is reset.
                ''' </summary>
                Public Property LastModifiedBy As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim childRow As USERDATAENIDBERTable.USERDATAENIDBERRow = USERDATAENIDBER_Row
                        If Not CommonFunctions.Compare.[String](childRow.VALUEDB, value) Then
                            childRow.VALUEDB = value
                            childRow.VALUE = value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the USERDATAENIDBER child. Reading it may add that child row.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Find-or-create accessor for the USERDATZUIDBER child, which backs Author and
                ''' Author_DESC.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim myTable As USERDATZUIDBERTable = CType(GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim rows As ModelRowCollection = myTable.IndexContainer.GetIndex(myTable.REFPKEYColumn).Rows(PKEY)
                        If rows.Count <> 0 Then
                            Return CType(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        End If

                        Dim result As USERDATZUIDBERTable.USERDATZUIDBERRow = CType(myTable.NewRow(), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        ' A fresh GUID key replaces the row identifier seeded by
                        ' USERDATZUIDBERTable.InitRow.
                        result.PKEY = Guid.NewGuid().ToString("N")
                        result.REFPKEY = PKEY

                        myTable.AddRow(result)
                        Return result

                    End Get
                End Property

                ''' <summary>
                ''' Follows the same rule as LastModifiedBy, applied to the USERDATZUIDBER child: on
                ''' a change, VALUEDB and VALUE both take the new value and the ID columns stay as
                ''' they are.
                ''' </summary>
                Public Property Author As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(value As String)
                        Dim childRow As USERDATZUIDBERTable.USERDATZUIDBERRow = USERDATZUIDBER_Row
                        If Not CommonFunctions.Compare.[String](childRow.VALUEDB, value) Then
                            childRow.VALUEDB = value
                            childRow.VALUE = value
                        End If
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the USERDATZUIDBER child. Reading it may add that child row.
                ''' </summary>
                Public ReadOnly Property Author_DESC As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property
            End Class

        End Class

        ''' <summary>
        ''' Property table holding the PRGERL values of root rows, linked to KAFF by REFPKEY.
        ''' KAFFRow.PRGERL_Row reads, and when missing creates, one row per parent.
        ''' </summary>
        Public Class PRGERLTable
            Inherits ObroFen.Data.Specialized.ModelTable


            ''' <summary>
            ''' Primary key of the child row. InitRow seeds it from the row identifier, and
            ''' KAFFRow.PRGERL_Row overwrites it with a GUID for the rows it creates.
            ''' </summary>
            Public ReadOnly PKEYColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            ''' <summary>
            ''' Holds the parent's PKEY. KAFFRow looks child rows up through an index on this
            ''' column, so a row with a wrong or empty REFPKEY is never found from its parent.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("REFPKEY", Nothing)

            ''' <summary>
            ''' IDX is the only Integer column of the table, with default 0.
            ''' </summary>
            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = _
                        New ModelColumn(Of Integer)("IDX", 0)

            Public ReadOnly VALUEColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUE", Nothing)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUEFIC", Nothing)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUEQMODE", Nothing)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUEDB", Nothing)

            Public ReadOnly VALUE1Column As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUE1", Nothing)

            Public ReadOnly VALUE2Column As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUE2", Nothing)

            Public ReadOnly VALUE3Column As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUE3", Nothing)

            Public ReadOnly VALUE4Column As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUE4", Nothing)

            Public ReadOnly VALUE5Column As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUE5", Nothing)

            ''' <summary>
            ''' Parameterless constructor, used by Clone. It adds the columns but gives the table no
            ''' parent.
            ''' </summary>
            Protected Sub New()

                MyBase.New("PRGERL")

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Child constructor called from KAFFTable.CreateChildTables, which passes the root
            ''' table as parent. The columns are added before InitClass runs, as in the root table.
            ''' </summary>
            Public Sub New(ByVal parentTable As KAFFTable)

                MyBase.New("PRGERL", parentTable)

                AddColumns()

                InitClass()

            End Sub

            ''' <summary>
            ''' Returns a copy started from the parameterless constructor, so the instance handed to
            ''' InitClone has no parent table of its own.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New PRGERLTable)

            End Function

            ''' <summary>
            ''' Fixes the column order: the two keys, IDX, the VALUE group, then VALUE1 to VALUE5.
            ''' Only VALUE1, VALUE2, VALUE3 and VALUE5 get a ColFunction entry, each written right
            ''' after its column is added; VALUE4 gets none.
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
                ' The ColFunction strings are stored exactly as given, and nothing in this file
                ' reads them back.
                VALUE1Column.ExtendedProperties("ColFunction") = "GALBETO"
                Columns.Add(VALUE2Column)
                VALUE2Column.ExtendedProperties("ColFunction") = "QMODE"
                Columns.Add(VALUE3Column)
                VALUE3Column.ExtendedProperties("ColFunction") = "INFOCONDPARAM"
                Columns.Add(VALUE4Column)
                Columns.Add(VALUE5Column)
                VALUE5Column.ExtendedProperties("ColFunction") = "TOOLTIP"

            End Sub


            ''' <summary>
            ''' Seeds each new row's primary key with its RowIdentifier, so a row has a key before
            ''' it is added even when the caller sets none.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow

                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            ''' <summary>
            ''' Row creation goes through InitRow, so every row from here has a primary key before
            ''' AddRow is called on it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New PRGERLRow(Me))

            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(PRGERLRow)
                End Get
            End Property

            ''' <summary>
            ''' Marks this as a property table, in contrast to KAFFTable's Main kind.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.PropertyTable
                End Get
            End Property

            ''' <summary>
            ''' Typed PRGERL row. Each accessor casts _container to PRGERLTable to reach the shared
            ''' column object.
            ''' </summary>
            Public Class PRGERLRow
                Inherits ModelRow

                Public Sub New(ByVal table As PRGERLTable)

                    MyBase.New(table)

                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, PRGERLTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PRGERLTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' REFPKEY must match the parent's PKEY for KAFFRow.PRGERL_Row to find this row.
                ''' </summary>
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, PRGERLTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PRGERLTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, PRGERLTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, PRGERLTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, PRGERLTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PRGERLTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, PRGERLTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PRGERLTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, PRGERLTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PRGERLTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, PRGERLTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PRGERLTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is the stored value that KAFFRow.PRGERL reads and compares against.
                ''' Writing it here directly skips the VALUE copy and the VALUE1 to VALUE5 reset
                ''' done by that setter.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, PRGERLTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PRGERLTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE1 carries the ColFunction entry set in AddColumns, and the KAFFRow.PRGERL
                ''' setter resets it when VALUEDB changes.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](CType(_container, PRGERLTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PRGERLTable).VALUE1Column, value)
                    End Set
                End Property
                Public Property VALUE2 As String
                    Get
                        Return [Get](CType(_container, PRGERLTable).VALUE2Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PRGERLTable).VALUE2Column, value)
                    End Set
                End Property
                Public Property VALUE3 As String
                    Get
                        Return [Get](CType(_container, PRGERLTable).VALUE3Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PRGERLTable).VALUE3Column, value)
                    End Set
                End Property
                Public Property VALUE4 As String
                    Get
                        Return [Get](CType(_container, PRGERLTable).VALUE4Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PRGERLTable).VALUE4Column, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE5 is the last column of the table; the KAFFRow.PRGERL setter also resets it
                ''' on a change.
                ''' </summary>
                Public Property VALUE5 As String
                    Get
                        Return [Get](CType(_container, PRGERLTable).VALUE5Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, PRGERLTable).VALUE5Column, value)
                    End Set
                End Property
            End Class

        End Class

        ''' <summary>
        ''' Property table for UIDERL. It has the same layout as PRGERLTable up to VALUE1, but no
        ''' VALUE2 to VALUE5 and no ColFunction entries.
        ''' </summary>
        Public Class UIDERLTable
            Inherits ObroFen.Data.Specialized.ModelTable


            Public ReadOnly PKEYColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            ''' <summary>
            ''' Holds the parent's PKEY; KAFFRow.UIDERL_Row looks this table up by it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("REFPKEY", Nothing)

            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = _
                        New ModelColumn(Of Integer)("IDX", 0)

            Public ReadOnly VALUEColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUE", Nothing)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUEFIC", Nothing)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUEQMODE", Nothing)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUEDB", Nothing)

            Public ReadOnly VALUE1Column As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUE1", Nothing)

            ''' <summary>
            ''' Parameterless constructor, used by Clone. It adds the columns but gives the table no
            ''' parent.
            ''' </summary>
            Protected Sub New()

                MyBase.New("UIDERL")

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Child constructor called from KAFFTable.CreateChildTables with the root table as
            ''' parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As KAFFTable)

                MyBase.New("UIDERL", parentTable)

                AddColumns()

                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New UIDERLTable)

            End Function

            ''' <summary>
            ''' The column order matches the first nine columns of PRGERLTable, so code that walks
            ''' both tables by position sees the same layout up to VALUE1.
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

            End Sub


            ''' <summary>
            ''' Seeds the primary key from RowIdentifier. KAFFRow.UIDERL_Row then replaces it with a
            ''' GUID for the rows it creates.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow

                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            ''' <summary>
            ''' Creates a typed UIDERLRow and passes it through InitRow before returning it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New UIDERLRow(Me))

            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(UIDERLRow)
                End Get
            End Property

            ''' <summary>
            ''' Property table kind, like the other three children.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.PropertyTable
                End Get
            End Property

            ''' <summary>
            ''' Typed UIDERL row. Each accessor casts _container to UIDERLTable to reach the column
            ''' object.
            ''' </summary>
            Public Class UIDERLRow
                Inherits ModelRow

                Public Sub New(ByVal table As UIDERLTable)

                    MyBase.New(table)

                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, UIDERLTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, UIDERLTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, UIDERLTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, UIDERLTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, UIDERLTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, UIDERLTable).IDXColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, UIDERLTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, UIDERLTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, UIDERLTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, UIDERLTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, UIDERLTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, UIDERLTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, UIDERLTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, UIDERLTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is what KAFFRow.UIDERL reads and compares. Writing it here skips the
                ''' VALUE copy and the VALUE1 reset done by that setter.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, UIDERLTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, UIDERLTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE1 is the only numbered value of this table, and the KAFFRow.UIDERL setter
                ''' resets it on a change.
                ''' </summary>
                Public Property VALUE1 As String
                    Get
                        Return [Get](CType(_container, UIDERLTable).VALUE1Column)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, UIDERLTable).VALUE1Column, value)
                    End Set
                End Property
            End Class

        End Class

        ''' <summary>
        ''' Property table behind KAFFRow.LastModifiedBy. Besides the VALUE group it has a parallel
        ''' ID group (ID, IDFIC, IDQMODE, IDINFOCONDPARAM, IDDB), which KAFFRow neither reads nor
        ''' writes.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable


            Public ReadOnly PKEYColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            ''' <summary>
            ''' Holds the parent's PKEY; KAFFRow.USERDATAENIDBER_Row finds the child by it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("REFPKEY", Nothing)

            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = _
                        New ModelColumn(Of Integer)("IDX", 0)

            ''' <summary>
            ''' The ID group starts here. Its five columns mirror the suffixes of the VALUE group.
            ''' </summary>
            Public ReadOnly IDColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("ID", Nothing)

            Public ReadOnly IDFICColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("IDFIC", Nothing)

            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("IDQMODE", Nothing)

            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

            Public ReadOnly IDDBColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("IDDB", Nothing)

            Public ReadOnly VALUEColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUE", Nothing)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUEFIC", Nothing)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUEQMODE", Nothing)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parameterless constructor, used by Clone. It adds the columns but gives the table no
            ''' parent.
            ''' </summary>
            Protected Sub New()

                MyBase.New("USERDATAENIDBER")

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Child constructor called from KAFFTable.CreateChildTables with the root table as
            ''' parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As KAFFTable)

                MyBase.New("USERDATAENIDBER", parentTable)

                AddColumns()

                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New USERDATAENIDBERTable)

            End Function

            ''' <summary>
            ''' Thirteen columns: keys and IDX, the ID group, then the VALUE group, in the same
            ''' suffix order for both groups.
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
            ''' Seeds the primary key from RowIdentifier; KAFFRow replaces it with a GUID for rows
            ''' it creates lazily.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow

                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            ''' <summary>
            ''' Creates a typed USERDATAENIDBERRow and passes it through InitRow before returning
            ''' it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New USERDATAENIDBERRow(Me))

            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.PropertyTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row. Each accessor casts _container to USERDATAENIDBERTable.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ModelRow

                Public Sub New(ByVal table As USERDATAENIDBERTable)

                    MyBase.New(table)

                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' ID and its variants are stored here only; the KAFFRow properties that use this
                ''' table touch VALUEDB and VALUE.
                ''' </summary>
                Public Property ID As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is what KAFFRow.LastModifiedBy reads and compares against.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class

        ''' <summary>
        ''' Property table behind KAFFRow.Author, with a column layout identical to
        ''' USERDATAENIDBERTable.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable


            Public ReadOnly PKEYColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("PKEY", Nothing) With {.IsPKey = True}

            ''' <summary>
            ''' Holds the parent's PKEY; KAFFRow.USERDATZUIDBER_Row finds the child by it.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("REFPKEY", Nothing)

            Public ReadOnly IDXColumn As ModelColumn(Of Integer) = _
                        New ModelColumn(Of Integer)("IDX", 0)

            ''' <summary>
            ''' The ID group starts here and, as in USERDATAENIDBERTable, is not written by KAFFRow.
            ''' </summary>
            Public ReadOnly IDColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("ID", Nothing)

            Public ReadOnly IDFICColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("IDFIC", Nothing)

            Public ReadOnly IDQMODEColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("IDQMODE", Nothing)

            Public ReadOnly IDINFOCONDPARAMColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("IDINFOCONDPARAM", Nothing)

            Public ReadOnly IDDBColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("IDDB", Nothing)

            Public ReadOnly VALUEColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUE", Nothing)

            Public ReadOnly VALUEFICColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUEFIC", Nothing)

            Public ReadOnly VALUEQMODEColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUEQMODE", Nothing)

            Public ReadOnly VALUEINFOCONDPARAMColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUEINFOCONDPARAM", Nothing)

            Public ReadOnly VALUEDBColumn As ModelColumn(Of String) = _
                        New ModelColumn(Of String)("VALUEDB", Nothing)

            ''' <summary>
            ''' Parameterless constructor, used by Clone. It adds the columns but gives the table no
            ''' parent.
            ''' </summary>
            Protected Sub New()

                MyBase.New("USERDATZUIDBER")

                AddColumns()
                InitClass()

            End Sub

            ''' <summary>
            ''' Child constructor called from KAFFTable.CreateChildTables with the root table as
            ''' parent.
            ''' </summary>
            Public Sub New(ByVal parentTable As KAFFTable)

                MyBase.New("USERDATZUIDBER", parentTable)

                AddColumns()

                InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable

                Return InitClone(New USERDATZUIDBERTable)

            End Function

            ''' <summary>
            ''' Uses the same thirteen-column order as USERDATAENIDBERTable.AddColumns.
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
            ''' Seeds the primary key from RowIdentifier; KAFFRow.USERDATZUIDBER_Row overwrites it
            ''' with a GUID for the rows it adds.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ModelRow) As ModelRow

                result(PrimaryKeyColumn) = result.RowIdentifier

                Return result

            End Function

            ''' <summary>
            ''' Creates a typed USERDATZUIDBERRow and passes it through InitRow before returning it.
            ''' </summary>
            Public Overrides Function NewRow() As ModelRowBase

                Return InitRow(New USERDATZUIDBERRow(Me))

            End Function

            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property

            Public Overrides ReadOnly Property TableKind As enumTableKind
                Get
                    Return enumTableKind.PropertyTable
                End Get
            End Property

            ''' <summary>
            ''' Typed row. Each accessor casts _container to USERDATZUIDBERTable.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ModelRow

                Public Sub New(ByVal table As USERDATZUIDBERTable)

                    MyBase.New(table)

                End Sub

                Public Property PKEY As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX As Integer
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(value As Integer)
                        [Set](CType(_container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is what KAFFRow.Author_DESC returns, and the Author setter keeps it equal
                ''' to VALUEDB at each change.
                ''' </summary>
                Public Property VALUE As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is what KAFFRow.Author reads and compares against.
                ''' </summary>
                Public Property VALUEDB As String
                    Get
                        Return [Get](CType(_container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(value As String)
                        [Set](CType(_container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property
            End Class

        End Class


#End Region

    End Class

#Region "type safe row accessors"

    Partial Public Class KAFFView
        Inherits ObroFen.Data.Specialized.ModelView
        Partial Public Class KAFFRowView
            Inherits ModelRowView

            ''' <summary>
            ''' Each property here goes through the KAFFView column of the same name. It casts
            ''' _container to KAFFView, takes that column, and narrows it from ModelColumn(Of
            ''' String, String) to ModelColumn(Of String) for Get and Set. DisplayName drops the
            ''' KAFF_ prefix for root columns.
            ''' </summary>
            <DisplayName("BEMERL")>
            Public Property KAFF_BEMERL() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).KAFF_BEMERLColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).KAFF_BEMERLColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The Date properties use the same double cast, narrowing to ModelColumn(Of Date)
            ''' instead.
            ''' </summary>
            <DisplayName("DATUMÄN1")>
            Public Property KAFF_DATUMÄN1() As Date
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).KAFF_DATUMÄN1Column, ModelColumn(Of Date)))
                End Get
                Set(ByVal value As Date)
                    Me.Set(CType(CType(_container, KAFFView).KAFF_DATUMÄN1Column, ModelColumn(Of Date)), value)
                End Set
            End Property

            <DisplayName("DATUMÄN2")>
            Public Property KAFF_DATUMÄN2() As Date
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).KAFF_DATUMÄN2Column, ModelColumn(Of Date)))
                End Get
                Set(ByVal value As Date)
                    Me.Set(CType(CType(_container, KAFFView).KAFF_DATUMÄN2Column, ModelColumn(Of Date)), value)
                End Set
            End Property

            <DisplayName("DATUMÄN3")>
            Public Property KAFF_DATUMÄN3() As Date
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).KAFF_DATUMÄN3Column, ModelColumn(Of Date)))
                End Get
                Set(ByVal value As Date)
                    Me.Set(CType(CType(_container, KAFFView).KAFF_DATUMÄN3Column, ModelColumn(Of Date)), value)
                End Set
            End Property

            <DisplayName("DATUMERL")>
            Public Property KAFF_DATUMERL() As Date
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).KAFF_DATUMERLColumn, ModelColumn(Of Date)))
                End Get
                Set(ByVal value As Date)
                    Me.Set(CType(CType(_container, KAFFView).KAFF_DATUMERLColumn, ModelColumn(Of Date)), value)
                End Set
            End Property

            <DisplayName("DATUMZU")>
            Public Property KAFF_DATUMZU() As Date
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).KAFF_DATUMZUColumn, ModelColumn(Of Date)))
                End Get
                Set(ByVal value As Date)
                    Me.Set(CType(CType(_container, KAFFView).KAFF_DATUMZUColumn, ModelColumn(Of Date)), value)
                End Set
            End Property

            <DisplayName("FUNKBESCHR")>
            Public Property KAFF_FUNKBESCHR() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).KAFF_FUNKBESCHRColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).KAFF_FUNKBESCHRColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("PARAMETER")>
            Public Property KAFF_PARAMETER() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).KAFF_PARAMETERColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).KAFF_PARAMETERColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Display name PKEY. This is the column the KAFF relations use as their parent side
            ''' and the value child rows copy into REFPKEY.
            ''' </summary>
            <DisplayName("PKEY")>
            Public Property KAFF_PKEY() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).KAFF_PKEYColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).KAFF_PKEYColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("STIWO")>
            Public Property KAFF_STIWO() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).KAFF_STIWOColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).KAFF_STIWOColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERÄN1")>
            Public Property KAFF_USERÄN1() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).KAFF_USERÄN1Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).KAFF_USERÄN1Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERÄN2")>
            Public Property KAFF_USERÄN2() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).KAFF_USERÄN2Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).KAFF_USERÄN2Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERÄN3")>
            Public Property KAFF_USERÄN3() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).KAFF_USERÄN3Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).KAFF_USERÄN3Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("USERZU")>
            Public Property KAFF_USERZU() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).KAFF_USERZUColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).KAFF_USERZUColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Display name PRGERL_DESC matches KAFFRow.PRGERL_DESC, which returns the same child
            ''' VALUE.
            ''' </summary>
            <DisplayName("PRGERL_DESC")>
            Public Property PRGERL_VALUE() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).PRGERL_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).PRGERL_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' The numbered PRGERL values keep their prefixed names as display names, unlike the
            ''' KAFF_ columns.
            ''' </summary>
            <DisplayName("PRGERL_VALUE1")>
            Public Property PRGERL_VALUE1() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).PRGERL_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).PRGERL_VALUE1Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("PRGERL_VALUE2")>
            Public Property PRGERL_VALUE2() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).PRGERL_VALUE2Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).PRGERL_VALUE2Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("PRGERL_VALUE3")>
            Public Property PRGERL_VALUE3() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).PRGERL_VALUE3Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).PRGERL_VALUE3Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("PRGERL_VALUE4")>
            Public Property PRGERL_VALUE4() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).PRGERL_VALUE4Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).PRGERL_VALUE4Column, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("PRGERL_VALUE5")>
            Public Property PRGERL_VALUE5() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).PRGERL_VALUE5Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).PRGERL_VALUE5Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Display name PRGERL matches KAFFRow.PRGERL. This setter hands the value straight to
            ''' Me.Set for the VALUEDB column; it does not run the VALUE copy and VALUE1 to VALUE5
            ''' reset written in KAFFRow.PRGERL.
            ''' </summary>
            <DisplayName("PRGERL")>
            Public Property PRGERL_VALUEDB() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).PRGERL_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).PRGERL_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("PRGERL_VALUEFIC")>
            Public Property PRGERL_VALUEFIC() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).PRGERL_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).PRGERL_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("PRGERL_VALUEINFOCONDPARAM")>
            Public Property PRGERL_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).PRGERL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).PRGERL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("PRGERL_VALUEQMODE")>
            Public Property PRGERL_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).PRGERL_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).PRGERL_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Display name UIDERL_DESC matches KAFFRow.UIDERL_DESC, which returns the same child
            ''' VALUE.
            ''' </summary>
            <DisplayName("UIDERL_DESC")>
            Public Property UIDERL_VALUE() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).UIDERL_VALUEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).UIDERL_VALUEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("UIDERL_VALUE1")>
            Public Property UIDERL_VALUE1() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).UIDERL_VALUE1Column, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).UIDERL_VALUE1Column, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Display name UIDERL matches KAFFRow.UIDERL. Writing here goes straight to Me.Set for
            ''' VALUEDB, without the VALUE copy and VALUE1 reset of that setter.
            ''' </summary>
            <DisplayName("UIDERL")>
            Public Property UIDERL_VALUEDB() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).UIDERL_VALUEDBColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).UIDERL_VALUEDBColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("UIDERL_VALUEFIC")>
            Public Property UIDERL_VALUEFIC() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).UIDERL_VALUEFICColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).UIDERL_VALUEFICColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            <DisplayName("UIDERL_VALUEINFOCONDPARAM")>
            Public Property UIDERL_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).UIDERL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).UIDERL_VALUEINFOCONDPARAMColumn, ModelColumn(Of String)), value)
                End Set
            End Property

            ''' <summary>
            ''' Last accessor. Each of the thirty view columns created in CreateColumns has exactly
            ''' one property in this class.
            ''' </summary>
            <DisplayName("UIDERL_VALUEQMODE")>
            Public Property UIDERL_VALUEQMODE() As String
                Get
                    Return Me.Get(CType(CType(_container, KAFFView).UIDERL_VALUEQMODEColumn, ModelColumn(Of String)))
                End Get
                Set(ByVal value As String)
                    Me.Set(CType(CType(_container, KAFFView).UIDERL_VALUEQMODEColumn, ModelColumn(Of String)), value)
                End Set
            End Property

        End Class
    End Class

#End Region

End Namespace
