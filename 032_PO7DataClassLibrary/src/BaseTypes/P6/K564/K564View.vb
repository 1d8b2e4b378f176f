' Models K564 records as a table with five child tables, and exposes them through a flat view
' whose rows combine K564 columns with columns of three of those children. A K564Table built from
' a document creates its columns, then the FSSPEZI, FSSPEZIQERY, MASKE, USERDATAENIDBER and
' USERDATZUIDBER tables, then one relation per child from PKEY to that child's REFPKEY. K564Row
' reaches each child through a get-or-create lookup on REFPKEY, so reading a child-backed property
' adds a child row keyed by a new GUID when none exists. K564View binds prefixed view columns to
' table columns, and K564RowView reads and writes through them.
Namespace BaseTypes.P6.K564
    ''' <summary>
    ''' View over K564Table that shows the K564 columns together with FSSPEZI, FSSPEZIQERY and MASKE
    ''' columns as 37 typed view columns. Construction hands a table or a parent row to the base
    ''' view. CreateColumns binds each view column to its source column, and NewRow wraps each inner
    ''' K564Row in a K564RowView. USERDATAENIDBER and USERDATZUIDBER get no view columns; their
    ''' values are reached only through K564Row's LastModifiedBy and Author properties.
    ''' </summary>
    Public Class K564View
        Inherits ObroFen.Data.Specialized.ModelView

#Region " Columns "
        ''' <summary>
        ''' View-side column handles, one per exposed source column; each stays Nothing until
        ''' CreateColumns assigns it. The K564_ prefix and the child-table prefixes keep the names
        ''' unique, because FSSPEZI, FSSPEZIQERY and MASKE each have their own VALUE, VALUEDB,
        ''' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE columns. In every field here both type
        ''' arguments equal the source column's value type.
        ''' </summary>
        Protected _K564_BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K564_BILDEBEZColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' DATUMÄN1 through DATUMÄN3 and DATUMZU are the only Date columns of the view, and
        ''' CreateColumns binds each to the K564Table column of the same name.
        ''' </summary>
        Protected _K564_DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Protected _K564_DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Protected _K564_DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Protected _K564_DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
        Protected _K564_DIALOGColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' DOKNAME2EMADESCRIPTIVEFILENAME and DOKNAME2PKEY are Integer in both the view and
        ''' K564Table, so both type arguments here are Integer even though K564's own PKEY is a
        ''' String.
        ''' </summary>
        Protected _K564_DOKNAME2EMADESCRIPTIVEFILENAMEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Protected _K564_DOKNAME2PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Protected _K564_EXTENSIONColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K564_KONTEXTZUORDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K564_MOVEFILEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        ''' <summary>
        ''' Handle for the view copy of K564's key column. It is a String here, just as PKEYColumn
        ''' is in K564Table, and all five child relations start from that table column.
        ''' </summary>
        Protected _K564_PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K564_REDOKNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
        Protected _K564_SOURCEPARTColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K564_USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K564_USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K564_USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K564_USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _K564_USRIDColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' FSSPEZI values shown in the view. FSSPEZI's PKEY, REFPKEY and IDX are left out, so only
        ''' the six value columns appear. These include VALUE1, which K564Row.FSSPEZI clears
        ''' whenever it writes a new VALUEDB.
        ''' </summary>
        Protected _FSSPEZI_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FSSPEZI_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FSSPEZI_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FSSPEZI_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FSSPEZI_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FSSPEZI_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' FSSPEZIQERY values, chosen like the FSSPEZI block: the six value columns without PKEY,
        ''' REFPKEY or IDX. K564Row.FSSPEZIQERY clears VALUE1 on every change of VALUEDB.
        ''' </summary>
        Protected _FSSPEZIQERY_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FSSPEZIQERY_VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FSSPEZIQERY_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FSSPEZIQERY_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FSSPEZIQERY_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _FSSPEZIQERY_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        ''' <summary>
        ''' MASKE values: only five, because MASKETable defines no VALUE1 column. For the same
        ''' reason K564Row.MASKE writes VALUEDB and VALUE but clears nothing.
        ''' </summary>
        Protected _MASKE_VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _MASKE_VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _MASKE_VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _MASKE_VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)
        Protected _MASKE_VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String, String)

#End Region

#Region " Construction "
        ''' <summary>
        ''' Builds a new K564Table from the document and passes it to the table constructor. Each
        ''' call therefore creates its own table with its own five child tables and relations, so
        ''' two views made this way from one document do not share a table instance.
        ''' </summary>
        Public Sub New(ByVal document As K564Document)
            Me.New(New K564Table(document))
        End Sub
        ''' <summary>
        ''' Main entry for a ready table: passes the fixed view name K564 and the table to the base
        ''' view. K564Table.CreateView also lands here, with the table itself as argument.
        ''' </summary>
        Public Sub New(ByVal mt As K564Table)
            MyBase.New("K564", mt)
        End Sub
        ''' <summary>
        ''' Constructor for a view that starts from a parent row view and a relation. The name K564
        ''' is fixed here as in the other constructors, and the parent row and relation go to the
        ''' base unchanged.
        ''' </summary>
        Public Sub New(ByVal parentRow As K564RowView, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("K564", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Same as the previous constructor, but it starts from a K564Row of the table instead of
        ''' its view wrapper, so callers can pass either type.
        ''' </summary>
        Public Sub New(ByVal parentRow As K564Table.K564Row, ByVal relation As ObroFen.Data.ModelRelation)
            MyBase.New("K564", parentRow, relation)
        End Sub
        ''' <summary>
        ''' Binds every view column to its source table column and registers it with the view. It
        ''' expects the base view's _tables lookup to hold tables under the names K564, FSSPEZI,
        ''' FSSPEZIQERY and MASKE. Each DirectCast raises an InvalidCastException if the object
        ''' stored under a name is not of the expected table type. The fields and the accessor
        ''' properties below are usable only after this method has run.
        ''' </summary>
        Protected Overrides Sub CreateColumns()
            ' The keys are the same literals that the table classes pass to their base
            ' constructors, for example FSSPEZI in FSSPEZITable, so renaming a table has to change
            ' both places.
            Dim tblMain As K564Table = DirectCast(Me._tables.Value("K564"), K564Table)
            Dim tblFsspezi As FSSPEZITable = DirectCast(Me._tables.Value("FSSPEZI"), FSSPEZITable)
            Dim tblFsspeziQery As FSSPEZIQERYTable = DirectCast(Me._tables.Value("FSSPEZIQERY"), FSSPEZIQERYTable)
            Dim tblMaske As MASKETable = DirectCast(Me._tables.Value("MASKE"), MASKETable)

            ' Each view column gets a prefixed name plus the table column it mirrors, and is added
            ' right after it is created. The Add order here is alphabetical within K564 and
            ' differs from K564Table.AddColumns: PKEY is the first column added to the table, but
            ' K564_PKEY is the thirteenth added here.
            Me._K564_BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K564_BEZEICHNUNG", tblMain.BEZEICHNUNGColumn)
            Me.Columns.Add(Me._K564_BEZEICHNUNGColumn)
            Me._K564_BILDEBEZColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K564_BILDEBEZ", tblMain.BILDEBEZColumn)
            Me.Columns.Add(Me._K564_BILDEBEZColumn)
            Me._K564_DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K564_DATUMÄN1", tblMain.DATUMÄN1Column)
            Me.Columns.Add(Me._K564_DATUMÄN1Column)
            Me._K564_DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K564_DATUMÄN2", tblMain.DATUMÄN2Column)
            Me.Columns.Add(Me._K564_DATUMÄN2Column)
            Me._K564_DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K564_DATUMÄN3", tblMain.DATUMÄN3Column)
            Me.Columns.Add(Me._K564_DATUMÄN3Column)
            Me._K564_DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date, Date)("K564_DATUMZU", tblMain.DATUMZUColumn)
            Me.Columns.Add(Me._K564_DATUMZUColumn)
            Me._K564_DIALOGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K564_DIALOG", tblMain.DIALOGColumn)
            Me.Columns.Add(Me._K564_DIALOGColumn)
            Me._K564_DOKNAME2EMADESCRIPTIVEFILENAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K564_DOKNAME2EMADESCRIPTIVEFILENAME", tblMain.DOKNAME2EMADESCRIPTIVEFILENAMEColumn)
            Me.Columns.Add(Me._K564_DOKNAME2EMADESCRIPTIVEFILENAMEColumn)
            Me._K564_DOKNAME2PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K564_DOKNAME2PKEY", tblMain.DOKNAME2PKEYColumn)
            Me.Columns.Add(Me._K564_DOKNAME2PKEYColumn)
            Me._K564_EXTENSIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K564_EXTENSION", tblMain.EXTENSIONColumn)
            Me.Columns.Add(Me._K564_EXTENSIONColumn)
            Me._K564_KONTEXTZUORDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K564_KONTEXTZUORD", tblMain.KONTEXTZUORDColumn)
            Me.Columns.Add(Me._K564_KONTEXTZUORDColumn)
            Me._K564_MOVEFILEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K564_MOVEFILE", tblMain.MOVEFILEColumn)
            Me.Columns.Add(Me._K564_MOVEFILEColumn)
            ' Bound to the column that K564Table flags with IsPKey. Its value is the key that
            ' K564Row's child accessors use when they search the REFPKEY indexes of the child
            ' tables.
            Me._K564_PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K564_PKEY", tblMain.PKEYColumn)
            Me.Columns.Add(Me._K564_PKEYColumn)
            Me._K564_REDOKNAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)("K564_REDOKNAME", tblMain.REDOKNAMEColumn)
            Me.Columns.Add(Me._K564_REDOKNAMEColumn)
            Me._K564_SOURCEPARTColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K564_SOURCEPART", tblMain.SOURCEPARTColumn)
            Me.Columns.Add(Me._K564_SOURCEPARTColumn)
            Me._K564_USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K564_USERÄN1", tblMain.USERÄN1Column)
            Me.Columns.Add(Me._K564_USERÄN1Column)
            Me._K564_USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K564_USERÄN2", tblMain.USERÄN2Column)
            Me.Columns.Add(Me._K564_USERÄN2Column)
            Me._K564_USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K564_USERÄN3", tblMain.USERÄN3Column)
            Me.Columns.Add(Me._K564_USERÄN3Column)
            Me._K564_USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K564_USERZU", tblMain.USERZUColumn)
            Me.Columns.Add(Me._K564_USERZUColumn)
            Me._K564_USRIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("K564_USRID", tblMain.USRIDColumn)
            Me.Columns.Add(Me._K564_USRIDColumn)
            ' From here the source is the FSSPEZI table rather than K564. The FSSPEZI_ prefix
            ' keeps FSSPEZI_VALUE apart from FSSPEZIQERY_VALUE and MASKE_VALUE, which map to
            ' columns also named VALUE in other tables.
            Me._FSSPEZI_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FSSPEZI_VALUE", tblFsspezi.VALUEColumn)
            Me.Columns.Add(Me._FSSPEZI_VALUEColumn)
            Me._FSSPEZI_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FSSPEZI_VALUE1", tblFsspezi.VALUE1Column)
            Me.Columns.Add(Me._FSSPEZI_VALUE1Column)
            Me._FSSPEZI_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FSSPEZI_VALUEDB", tblFsspezi.VALUEDBColumn)
            Me.Columns.Add(Me._FSSPEZI_VALUEDBColumn)
            Me._FSSPEZI_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FSSPEZI_VALUEFIC", tblFsspezi.VALUEFICColumn)
            Me.Columns.Add(Me._FSSPEZI_VALUEFICColumn)
            Me._FSSPEZI_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FSSPEZI_VALUEINFOCONDPARAM", tblFsspezi.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._FSSPEZI_VALUEINFOCONDPARAMColumn)
            Me._FSSPEZI_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FSSPEZI_VALUEQMODE", tblFsspezi.VALUEQMODEColumn)
            Me.Columns.Add(Me._FSSPEZI_VALUEQMODEColumn)
            ' FSSPEZIQERY block, bound to tblFsspeziQery and mirroring the FSSPEZI block column
            ' for column. A column added to a child table does not reach the view until a pair of
            ' lines like these is added here, along with a field and an accessor.
            Me._FSSPEZIQERY_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FSSPEZIQERY_VALUE", tblFsspeziQery.VALUEColumn)
            Me.Columns.Add(Me._FSSPEZIQERY_VALUEColumn)
            Me._FSSPEZIQERY_VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FSSPEZIQERY_VALUE1", tblFsspeziQery.VALUE1Column)
            Me.Columns.Add(Me._FSSPEZIQERY_VALUE1Column)
            Me._FSSPEZIQERY_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FSSPEZIQERY_VALUEDB", tblFsspeziQery.VALUEDBColumn)
            Me.Columns.Add(Me._FSSPEZIQERY_VALUEDBColumn)
            Me._FSSPEZIQERY_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FSSPEZIQERY_VALUEFIC", tblFsspeziQery.VALUEFICColumn)
            Me.Columns.Add(Me._FSSPEZIQERY_VALUEFICColumn)
            Me._FSSPEZIQERY_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FSSPEZIQERY_VALUEINFOCONDPARAM", tblFsspeziQery.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._FSSPEZIQERY_VALUEINFOCONDPARAMColumn)
            Me._FSSPEZIQERY_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("FSSPEZIQERY_VALUEQMODE", tblFsspeziQery.VALUEQMODEColumn)
            Me.Columns.Add(Me._FSSPEZIQERY_VALUEQMODEColumn)
            ' MASKE block: five columns, ending with VALUEQMODE, because there is no VALUE1 to
            ' bind.
            Me._MASKE_VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MASKE_VALUE", tblMaske.VALUEColumn)
            Me.Columns.Add(Me._MASKE_VALUEColumn)
            Me._MASKE_VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MASKE_VALUEDB", tblMaske.VALUEDBColumn)
            Me.Columns.Add(Me._MASKE_VALUEDBColumn)
            Me._MASKE_VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MASKE_VALUEFIC", tblMaske.VALUEFICColumn)
            Me.Columns.Add(Me._MASKE_VALUEFICColumn)
            Me._MASKE_VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MASKE_VALUEINFOCONDPARAM", tblMaske.VALUEINFOCONDPARAMColumn)
            Me.Columns.Add(Me._MASKE_VALUEINFOCONDPARAMColumn)
            Me._MASKE_VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String, String)("MASKE_VALUEQMODE", tblMaske.VALUEQMODEColumn)
            Me.Columns.Add(Me._MASKE_VALUEQMODEColumn)

        End Sub
#End Region

#Region " Properties "
        ''' <summary>
        ''' Read-only accessors that hand out the handles created in CreateColumns. K564RowView
        ''' resolves every one of its properties through these, so each accessor returns Nothing if
        ''' read before CreateColumns has run.
        ''' </summary>
        Public ReadOnly Property K564_BEZEICHNUNGColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K564_BEZEICHNUNGColumn
            End Get
        End Property
        Public ReadOnly Property K564_BILDEBEZColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return Me._K564_BILDEBEZColumn
            End Get
        End Property
        ''' <summary>
        ''' The three DATUMÄN accessors and DATUMZU carry Date-typed columns, so the matching
        ''' K564RowView properties read and write Date values.
        ''' </summary>
        Public ReadOnly Property K564_DATUMÄN1Column() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return Me._K564_DATUMÄN1Column
            End Get
        End Property
        Public ReadOnly Property K564_DATUMÄN2Column() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return Me._K564_DATUMÄN2Column
            End Get
        End Property
        Public ReadOnly Property K564_DATUMÄN3Column() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return Me._K564_DATUMÄN3Column
            End Get
        End Property
        Public ReadOnly Property K564_DATUMZUColumn() As ObroFen.Data.Generic.ModelColumn(Of Date, Date)
            Get
                Return Me._K564_DATUMZUColumn
            End Get
        End Property
        Public ReadOnly Property K564_DIALOGColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return Me._K564_DIALOGColumn
            End Get
        End Property
        Public ReadOnly Property K564_DOKNAME2EMADESCRIPTIVEFILENAMEColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return Me._K564_DOKNAME2EMADESCRIPTIVEFILENAMEColumn
            End Get
        End Property
        Public ReadOnly Property K564_DOKNAME2PKEYColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return Me._K564_DOKNAME2PKEYColumn
            End Get
        End Property
        Public ReadOnly Property K564_EXTENSIONColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K564_EXTENSIONColumn
            End Get
        End Property
        Public ReadOnly Property K564_KONTEXTZUORDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K564_KONTEXTZUORDColumn
            End Get
        End Property
        Public ReadOnly Property K564_MOVEFILEColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return Me._K564_MOVEFILEColumn
            End Get
        End Property
        ''' <summary>
        ''' Accessor for the key column; K564RowView.K564_PKEY reads and writes through it.
        ''' </summary>
        Public ReadOnly Property K564_PKEYColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K564_PKEYColumn
            End Get
        End Property
        Public ReadOnly Property K564_REDOKNAMEColumn() As ObroFen.Data.Generic.ModelColumn(Of Integer, Integer)
            Get
                Return Me._K564_REDOKNAMEColumn
            End Get
        End Property
        Public ReadOnly Property K564_SOURCEPARTColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K564_SOURCEPARTColumn
            End Get
        End Property
        Public ReadOnly Property K564_USERÄN1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K564_USERÄN1Column
            End Get
        End Property
        Public ReadOnly Property K564_USERÄN2Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K564_USERÄN2Column
            End Get
        End Property
        Public ReadOnly Property K564_USERÄN3Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K564_USERÄN3Column
            End Get
        End Property
        Public ReadOnly Property K564_USERZUColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K564_USERZUColumn
            End Get
        End Property
        Public ReadOnly Property K564_USRIDColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._K564_USRIDColumn
            End Get
        End Property
        ''' <summary>
        ''' Accessor for FSSPEZI's VALUE column. K564RowView labels the property that uses it
        ''' FSSPEZI_DESC, in line with K564Row.FSSPEZI_DESC, which also returns VALUE.
        ''' </summary>
        Public ReadOnly Property FSSPEZI_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FSSPEZI_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property FSSPEZI_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FSSPEZI_VALUE1Column
            End Get
        End Property
        ''' <summary>
        ''' FSSPEZI's VALUEDB column. K564RowView labels its property FSSPEZI, the same name as
        ''' K564Row.FSSPEZI, whose getter returns VALUEDB.
        ''' </summary>
        Public ReadOnly Property FSSPEZI_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FSSPEZI_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property FSSPEZI_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FSSPEZI_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property FSSPEZI_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FSSPEZI_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property FSSPEZI_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FSSPEZI_VALUEQMODEColumn
            End Get
        End Property
        Public ReadOnly Property FSSPEZIQERY_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FSSPEZIQERY_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property FSSPEZIQERY_VALUE1Column() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FSSPEZIQERY_VALUE1Column
            End Get
        End Property
        ''' <summary>
        ''' FSSPEZIQERY's VALUEDB column, which K564Row.FSSPEZIQERY reads and writes. K564RowView
        ''' shows it under the display name FSSPEZIQERY.
        ''' </summary>
        Public ReadOnly Property FSSPEZIQERY_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FSSPEZIQERY_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property FSSPEZIQERY_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FSSPEZIQERY_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property FSSPEZIQERY_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FSSPEZIQERY_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        Public ReadOnly Property FSSPEZIQERY_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._FSSPEZIQERY_VALUEQMODEColumn
            End Get
        End Property
        ''' <summary>
        ''' MASKE's VALUE column, shown as MASKE_DESC by K564RowView, in line with
        ''' K564Row.MASKE_DESC.
        ''' </summary>
        Public ReadOnly Property MASKE_VALUEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._MASKE_VALUEColumn
            End Get
        End Property
        Public ReadOnly Property MASKE_VALUEDBColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._MASKE_VALUEDBColumn
            End Get
        End Property
        Public ReadOnly Property MASKE_VALUEFICColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._MASKE_VALUEFICColumn
            End Get
        End Property
        Public ReadOnly Property MASKE_VALUEINFOCONDPARAMColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._MASKE_VALUEINFOCONDPARAMColumn
            End Get
        End Property
        ''' <summary>
        ''' Last accessor. There is none for any USERDATAENIDBER or USERDATZUIDBER column because
        ''' CreateColumns binds none.
        ''' </summary>
        Public ReadOnly Property MASKE_VALUEQMODEColumn() As ObroFen.Data.Generic.ModelColumn(Of String, String)
            Get
                Return Me._MASKE_VALUEQMODEColumn
            End Get
        End Property

#End Region

#Region " Row Factory "
        ''' <summary>
        ''' Row factory for the view: wraps the table's inner row in a K564RowView bound to this
        ''' view. DirectCast raises an InvalidCastException when the inner row is not a K564Row, so
        ''' the view accepts only rows of that class or its subclasses.
        ''' </summary>
        Protected Overrides Function NewRow(ByVal innerRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelRowBase
            Return New K564RowView(Me, DirectCast(innerRow, K564Table.K564Row))
        End Function
        ''' <summary>
        ''' Reports K564RowView as the row type, matching what NewRow returns; the two have to
        ''' change together.
        ''' </summary>
        Public Overrides ReadOnly Property RowType() As System.Type
            Get
                Return GetType(K564RowView)
            End Get
        End Property
#End Region

#Region "K564Table"
        ''' <summary>
        ''' Main K564 table with 20 columns and PKEY as its key. When built from a document it owns
        ''' five child tables and a relation from PKEY to each child's REFPKEY; when built through
        ''' the protected constructor, as Clone does, its constructor creates neither. New rows are
        ''' K564Row objects whose first key value comes from initialPrimaryKeyValue.
        ''' </summary>
        Public Class K564Table
            Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "
            ''' <summary>
            ''' Typed handles to the table's columns. Because the fields are ReadOnly they can be
            ''' assigned only in a constructor, which is why both constructors repeat the same
            ''' twenty assignments before AddColumns registers them.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly DATUMÄN1Column As ObroFen.Data.Generic.ModelColumn(Of Date)
            Public ReadOnly USERÄN1Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly DATUMÄN2Column As ObroFen.Data.Generic.ModelColumn(Of Date)
            Public ReadOnly USERÄN2Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly DATUMÄN3Column As ObroFen.Data.Generic.ModelColumn(Of Date)
            Public ReadOnly USERÄN3Column As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly DATUMZUColumn As ObroFen.Data.Generic.ModelColumn(Of Date)
            Public ReadOnly USERZUColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly EXTENSIONColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly KONTEXTZUORDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly USRIDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' MOVEFILE, REDOKNAME, DOKNAME2PKEY, BILDEBEZ, DIALOG and
            ''' DOKNAME2EMADESCRIPTIVEFILENAME are Integer columns, the four DATUM columns are Date,
            ''' and the rest are String. The row and view properties use the same types.
            ''' </summary>
            Public ReadOnly MOVEFILEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly REDOKNAMEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly DOKNAME2PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly SOURCEPARTColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly BEZEICHNUNGColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly BILDEBEZColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly DIALOGColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly DOKNAME2EMADESCRIPTIVEFILENAMEColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)

            ''' <summary>
            ''' Constructor without a document: it creates and registers the columns and runs
            ''' InitClass, but creates no child tables and no relations. Clone uses it, so a clone
            ''' gets none of the public constructor's child-table setup from its own constructor.
            ''' </summary>
            Protected Sub New()
                MyBase.New("K564")
                ' IsPKey marks PKEY as this table's key column. The relations in the document
                ' constructor start from this column, which they find by its name PKEY.
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                ' Apart from PKEY, every column is created with only its name and no further
                ' settings.
                Me.DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN1")
                Me.USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1")
                Me.DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN2")
                Me.USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2")
                Me.DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN3")
                Me.USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3")
                Me.DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMZU")
                Me.USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU")
                Me.EXTENSIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("EXTENSION")
                Me.KONTEXTZUORDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("KONTEXTZUORD")
                Me.USRIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USRID")
                Me.MOVEFILEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("MOVEFILE")
                Me.REDOKNAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("REDOKNAME")
                Me.DOKNAME2PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DOKNAME2PKEY")
                Me.SOURCEPARTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("SOURCEPART")
                Me.BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
                Me.BILDEBEZColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("BILDEBEZ")
                Me.DIALOGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DIALOG")
                Me.DOKNAME2EMADESCRIPTIVEFILENAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DOKNAME2EMADESCRIPTIVEFILENAME")

                ' Adding Columns here ...
                Me.AddColumns()

                ' set initialized constraints for data mapping ...
                Me.InitClass()

            End Sub
            ''' <summary>
            ''' Full constructor for document-backed tables, with steps in a fixed order. First the
            ''' columns are created and registered so that Columns.Column("PKEY") can find PKEY.
            ''' Next the child tables are created so that Column("FSSPEZI", "REFPKEY") and its
            ''' siblings can find them. Then the five relations are wired, and InitClass runs last.
            ''' </summary>
            Public Sub New(ByVal document As K564Document)
                MyBase.New("K564", document)
                ' The names given here are the ones looked up by name later; PKEY in particular is
                ' the column the five relation calls below fetch through Columns.Column.
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.DATUMÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN1")
                Me.USERÄN1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN1")
                Me.DATUMÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN2")
                Me.USERÄN2Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN2")
                Me.DATUMÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMÄN3")
                Me.USERÄN3Column = New ObroFen.Data.Generic.ModelColumn(Of String)("USERÄN3")
                Me.DATUMZUColumn = New ObroFen.Data.Generic.ModelColumn(Of Date)("DATUMZU")
                Me.USERZUColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USERZU")
                Me.EXTENSIONColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("EXTENSION")
                Me.KONTEXTZUORDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("KONTEXTZUORD")
                Me.USRIDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("USRID")
                Me.MOVEFILEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("MOVEFILE")
                Me.REDOKNAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("REDOKNAME")
                Me.DOKNAME2PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DOKNAME2PKEY")
                Me.SOURCEPARTColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("SOURCEPART")
                Me.BEZEICHNUNGColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("BEZEICHNUNG")
                Me.BILDEBEZColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("BILDEBEZ")
                Me.DIALOGColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DIALOG")
                Me.DOKNAME2EMADESCRIPTIVEFILENAMEColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("DOKNAME2EMADESCRIPTIVEFILENAME")

                ' Adding Columns here ...
                Me.AddColumns()

                ' Creating child-tables like ChildListTables()...
                Me.CreateChildTables()

                ' Configure child-relations ...
                Me.CreateRelation("K564_FSSPEZI", Me.Columns.Column("PKEY"), Me.Column("FSSPEZI", "REFPKEY"), True)
                ' Each relation links this table's PKEY to the REFPKEY of one child and is named
                ' K564_ plus the child's table name. K564Row finds child rows by matching its PKEY
                ' against the REFPKEY index, so these relations and those accessors use the same
                ' key pair.
                Me.CreateRelation("K564_FSSPEZIQERY", Me.Columns.Column("PKEY"), Me.Column("FSSPEZIQERY", "REFPKEY"), True)
                Me.CreateRelation("K564_MASKE", Me.Columns.Column("PKEY"), Me.Column("MASKE", "REFPKEY"), True)
                ' The two remaining relations cover the child tables that K564Row exposes as
                ' LastModifiedBy and Author; those tables have no columns in K564View.
                Me.CreateRelation("K564_USERDATAENIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATAENIDBER", "REFPKEY"), True)
                Me.CreateRelation("K564_USERDATZUIDBER", Me.Columns.Column("PKEY"), Me.Column("USERDATZUIDBER", "REFPKEY"), True)

                ' set initialized constraints for data mapping ...
                Me.InitClass()

            End Sub

            ''' <summary>
            ''' Copies this table into a new instance made with the protected constructor. That
            ''' instance therefore has columns but no document, child tables or relations from its
            ''' own constructor; any further state comes from InitClone in the base class.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New K564Table)
            End Function

            ''' <summary>
            ''' Registers the column handles with the table, PKEY first. Both constructors call it
            ''' right after creating the handles and before anything looks a column up by name,
            ''' which is why it must stay ahead of CreateChildTables and the relation calls.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.DATUMÄN1Column)
                Me.Columns.Add(Me.USERÄN1Column)
                Me.Columns.Add(Me.DATUMÄN2Column)
                Me.Columns.Add(Me.USERÄN2Column)
                Me.Columns.Add(Me.DATUMÄN3Column)
                Me.Columns.Add(Me.USERÄN3Column)
                Me.Columns.Add(Me.DATUMZUColumn)
                Me.Columns.Add(Me.USERZUColumn)
                Me.Columns.Add(Me.EXTENSIONColumn)
                Me.Columns.Add(Me.KONTEXTZUORDColumn)
                Me.Columns.Add(Me.USRIDColumn)
                Me.Columns.Add(Me.MOVEFILEColumn)
                Me.Columns.Add(Me.REDOKNAMEColumn)
                Me.Columns.Add(Me.DOKNAME2PKEYColumn)
                Me.Columns.Add(Me.SOURCEPARTColumn)
                Me.Columns.Add(Me.BEZEICHNUNGColumn)
                Me.Columns.Add(Me.BILDEBEZColumn)
                Me.Columns.Add(Me.DIALOGColumn)
                ' DOKNAME2EMADESCRIPTIVEFILENAME is registered last, so the table holds twenty
                ' columns once AddColumns returns, the same twenty that K564View binds with the
                ' K564_ prefix.
                Me.Columns.Add(Me.DOKNAME2EMADESCRIPTIVEFILENAMEColumn)
            End Sub
            ''' <summary>
            ''' Creates the five child tables, each given this table as parent. It is Overridable,
            ''' but the document constructor wires relations to FSSPEZI, FSSPEZIQERY, MASKE,
            ''' USERDATAENIDBER and USERDATZUIDBER right after calling it, so an override must still
            ''' create tables under all five names. Because it is called from a constructor, an
            ''' override runs before the derived class's own constructor body.
            ''' </summary>
            Protected Overridable Sub CreateChildTables()
                Dim child As ObroFen.Data.Specialized.ModelTable
                ' Each child receives this table through the parentTable argument, which its
                ' constructor passes to the base ModelTable constructor along with the child's own
                ' table name.
                child = New FSSPEZITable(Me)
                child = New FSSPEZIQERYTable(Me)
                child = New MASKETable(Me)
                child = New USERDATAENIDBERTable(Me)
                child = New USERDATZUIDBERTable(Me)
            End Sub
#End Region

#Region " Overrides "
            ''' <summary>
            ''' Returns a K564View built over this table through the view's table constructor on
            ''' every call. parentRelation and parentRow are not passed on, so a view made here
            ''' starts from the table rather than from a parent row.
            ''' </summary>
            Public Overrides Function CreateView(ByVal parentRelation As ObroFen.Data.ModelRelation, ByVal parentRow As ObroFen.Data.ModelRowBase) As ObroFen.Data.ModelView
                Return New K564View(Me)
            End Function
            ''' <summary>
            ''' Gives every new K564Row the inherited initialPrimaryKeyValue as its key before the
            ''' row is handed out. The child tables differ: they key a new row by its own
            ''' RowIdentifier.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                result.Item(Me.PrimaryKeyColumn) = initialPrimaryKeyValue
                Return result
            End Function
#End Region

#Region " Row Factory "
            ''' <summary>
            ''' Creates a K564Row for this table and passes it through InitRow, so the returned row
            ''' already carries the initial key. No AddRow call is made here; K564Row's child
            ''' accessors show the pattern of calling AddRow themselves after NewRow.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New K564Row(Me))
            End Function
            ''' <summary>
            ''' Must name the same class that NewRow creates; K564View.NewRow casts inner rows to
            ''' K564Row.
            ''' </summary>
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(K564Row)
                End Get
            End Property
#End Region

#Region " TableKind "
            ''' <summary>
            ''' Marks K564 as a table of kind None, in contrast to the five child tables, which
            ''' report SubTable.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.None
                End Get
            End Property
#End Region

#Region " Rows "
            ''' <summary>
            ''' Typed row of K564Table. Plain properties read and write the table's columns, while
            ''' the child-backed properties go through the _Row accessors. Each accessor finds or
            ''' creates the first child row whose REFPKEY equals this row's PKEY.
            ''' </summary>
            Public Class K564Row
                Inherits ObroFen.Data.ModelRow

#Region " Constructors "
                ''' <summary>
                ''' The constructor accepts only a K564Table, and every property below casts
                ''' _container to K564Table to reach its column handle.
                ''' </summary>
                Public Sub New(ByVal table As K564Table)
                    MyBase.New(table)
                End Sub
#End Region

#Region " Properties "
                ''' <summary>
                ''' Key of the row. Each child accessor below searches the REFPKEY index with the
                ''' current value of this property, and copies that value into REFPKEY of any child
                ''' it creates.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        ' The cast is repeated on every read and write; the row keeps no column
                        ' handle of its own.
                        Return Me.Get(Of String)(DirectCast(Me._container, K564Table).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, K564Table).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Date property. Like the other plain properties, it is a typed Get and Set on one
                ''' column handle of K564Table and does not touch any child table.
                ''' </summary>
                Public Property DATUMÄN1() As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(Me._container, K564Table).DATUMÄN1Column)
                    End Get
                    Set(ByVal value As Date)
                        Me.Set(DirectCast(Me._container, K564Table).DATUMÄN1Column, value)
                    End Set
                End Property
                Public Property USERÄN1() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, K564Table).USERÄN1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, K564Table).USERÄN1Column, value)
                    End Set
                End Property
                Public Property DATUMÄN2() As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(Me._container, K564Table).DATUMÄN2Column)
                    End Get
                    Set(ByVal value As Date)
                        Me.Set(DirectCast(Me._container, K564Table).DATUMÄN2Column, value)
                    End Set
                End Property
                Public Property USERÄN2() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, K564Table).USERÄN2Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, K564Table).USERÄN2Column, value)
                    End Set
                End Property
                Public Property DATUMÄN3() As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(Me._container, K564Table).DATUMÄN3Column)
                    End Get
                    Set(ByVal value As Date)
                        Me.Set(DirectCast(Me._container, K564Table).DATUMÄN3Column, value)
                    End Set
                End Property
                Public Property USERÄN3() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, K564Table).USERÄN3Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, K564Table).USERÄN3Column, value)
                    End Set
                End Property
                Public Property DATUMZU() As Date
                    Get
                        Return Me.Get(Of Date)(DirectCast(Me._container, K564Table).DATUMZUColumn)
                    End Get
                    Set(ByVal value As Date)
                        Me.Set(DirectCast(Me._container, K564Table).DATUMZUColumn, value)
                    End Set
                End Property
                Public Property USERZU() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, K564Table).USERZUColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, K564Table).USERZUColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' String column. Reading or writing it involves only this row, unlike the
                ''' child-backed properties further down, which can add rows to child tables.
                ''' </summary>
                Public Property EXTENSION() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, K564Table).EXTENSIONColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, K564Table).EXTENSIONColumn, value)
                    End Set
                End Property
                Public Property KONTEXTZUORD() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, K564Table).KONTEXTZUORDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, K564Table).KONTEXTZUORDColumn, value)
                    End Set
                End Property
                Public Property USRID() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, K564Table).USRIDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, K564Table).USRIDColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Integer column. The Get(Of Integer) call and the Set value must keep the same
                ''' type as MOVEFILEColumn, which is declared as ModelColumn(Of Integer).
                ''' </summary>
                Public Property MOVEFILE() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K564Table).MOVEFILEColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(Me._container, K564Table).MOVEFILEColumn, value)
                    End Set
                End Property
                Public Property REDOKNAME() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K564Table).REDOKNAMEColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(Me._container, K564Table).REDOKNAMEColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Integer column. None of the relations created by K564Table uses it; they all
                ''' start from the String PKEY column.
                ''' </summary>
                Public Property DOKNAME2PKEY() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K564Table).DOKNAME2PKEYColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(Me._container, K564Table).DOKNAME2PKEYColumn, value)
                    End Set
                End Property
                Public Property SOURCEPART() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, K564Table).SOURCEPARTColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, K564Table).SOURCEPARTColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' BEZEICHNUNG is a plain String column of K564Table; K564RowView exposes the same
                ''' column as K564_BEZEICHNUNG.
                ''' </summary>
                Public Property BEZEICHNUNG() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, K564Table).BEZEICHNUNGColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, K564Table).BEZEICHNUNGColumn, value)
                    End Set
                End Property
                Public Property BILDEBEZ() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K564Table).BILDEBEZColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(Me._container, K564Table).BILDEBEZColumn, value)
                    End Set
                End Property
                Public Property DIALOG() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K564Table).DIALOGColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(Me._container, K564Table).DIALOGColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Last plain column property. The properties after it reach into child tables and
                ''' may add rows there.
                ''' </summary>
                Public Property DOKNAME2EMADESCRIPTIVEFILENAME() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, K564Table).DOKNAME2EMADESCRIPTIVEFILENAMEColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(Me._container, K564Table).DOKNAME2EMADESCRIPTIVEFILENAMEColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' Returns the FSSPEZI child row for this row, creating one on first access. It
                ''' asks the child table's REFPKEY index for rows whose REFPKEY equals this PKEY.
                ''' With none, it builds a row through NewRow, gives it a fresh GUID key and this
                ''' PKEY as REFPKEY, and adds it; otherwise it returns the first match. Example: for
                ''' PKEY A1 with no child, the first read adds a child with REFPKEY A1, and the
                ''' second read finds and returns that same child.
                ''' </summary>
                Public ReadOnly Property FSSPEZI_Row() As FSSPEZITable.FSSPEZIRow
                    Get
                        ' GetSafeChildTableProperties resolves the child table by its name
                        ' FSSPEZI. The DirectCast raises an InvalidCastException if the object it
                        ' returns is not an FSSPEZITable.
                        Dim child As FSSPEZITable = DirectCast(Me.GetSafeChildTableProperties("FSSPEZI"), FSSPEZITable)
                        ' The lookup goes through the index kept on REFPKEYColumn and uses the
                        ' value of Me.PKEY at the moment of the call.
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(child.REFPKEYColumn).Rows(Me.PKEY)
                        Dim frow As FSSPEZITable.FSSPEZIRow
                        ' Only the empty case creates a row, so merely reading FSSPEZI or
                        ' FSSPEZI_DESC, or using the setter, can still change the child table.
                        If rows.Count = 0 Then
                            'If no child row exists, create relation and return the child row
                            frow = DirectCast(child.NewRow, FSSPEZITable.FSSPEZIRow)
                            ' NewRow already gave the row an initial key from its RowIdentifier
                            ' through FSSPEZITable.InitRow. This line replaces it with a new GUID
                            ' in the N format: 32 hexadecimal digits with no hyphens or braces.
                            frow.PKEY = Guid.NewGuid.ToString("N")
                            ' Links the new child to this row, so the next index lookup with the
                            ' same PKEY finds it instead of creating another one.
                            frow.REFPKEY = Me.PKEY
                            ' The row is added only after both keys are set, so its key values are
                            ' already in place when it joins the table.
                            child.AddRow(frow)
                        Else
                            ' With several matches only rows(0) is used; this accessor never
                            ' returns any of the others.
                            Return DirectCast(rows(0), FSSPEZITable.FSSPEZIRow)
                        End If
                        Return frow
                    End Get
                End Property
                ''' <summary>
                ''' Value pair on the FSSPEZI child: the getter returns VALUEDB, while FSSPEZI_DESC
                ''' returns VALUE. Both go through FSSPEZI_Row, so either one creates the child row
                ''' if it is missing.
                ''' </summary>
                Public Property FSSPEZI() As String
                    Get
                        Return FSSPEZI_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The With block evaluates FSSPEZI_Row once, so the comparison and the
                        ' three writes all act on the same child row.
                        With FSSPEZI_Row
                            ' Writes only when Compare.String reports VALUEDB and the new value as
                            ' different, so assigning the value already stored leaves VALUE and
                            ' VALUE1 as they are.
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                ' VALUE receives the raw value too, so right after a change
                                ' FSSPEZI_DESC returns the same string as FSSPEZI until something
                                ' else writes VALUE.
                                .VALUE = value
                                ' VALUE1 is cleared on every change. Example: with VALUEDB X,
                                ' VALUE X and VALUE1 Y, assigning Z leaves VALUEDB Z, VALUE Z and
                                ' VALUE1 Nothing.
                                .VALUE1 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Read-only, but like the getter of FSSPEZI it can create the child row on first
                ''' access.
                ''' </summary>
                Public ReadOnly Property FSSPEZI_DESC() As String
                    Get
                        Return FSSPEZI_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Same get-or-create lookup as FSSPEZI_Row, against FSSPEZIQERY's REFPKEY index. A
                ''' new child gets a GUID PKEY in N format and this row's PKEY as REFPKEY; with
                ''' several matches, the first is returned.
                ''' </summary>
                Public ReadOnly Property FSSPEZIQERY_Row() As FSSPEZIQERYTable.FSSPEZIQERYRow
                    Get
                        Dim child As FSSPEZIQERYTable = DirectCast(Me.GetSafeChildTableProperties("FSSPEZIQERY"), FSSPEZIQERYTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(child.REFPKEYColumn).Rows(Me.PKEY)
                        Dim frow As FSSPEZIQERYTable.FSSPEZIQERYRow
                        If rows.Count = 0 Then
                            'If no child row exists, create relation and return the child row
                            frow = DirectCast(child.NewRow, FSSPEZIQERYTable.FSSPEZIQERYRow)
                            frow.PKEY = Guid.NewGuid.ToString("N")
                            frow.REFPKEY = Me.PKEY
                            child.AddRow(frow)
                        Else
                            ' Returns right away, so the shared Return frow below is reached only
                            ' on the create path.
                            Return DirectCast(rows(0), FSSPEZIQERYTable.FSSPEZIQERYRow)
                        End If
                        Return frow
                    End Get
                End Property
                ''' <summary>
                ''' Reads and writes VALUEDB of the FSSPEZIQERY child with the same change rule as
                ''' FSSPEZI: only a value that Compare.String sees as different rewrites VALUEDB and
                ''' VALUE and clears VALUE1.
                ''' </summary>
                Public Property FSSPEZIQERY() As String
                    Get
                        Return FSSPEZIQERY_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With FSSPEZIQERY_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                                ' Same three writes as in FSSPEZI, in the same order: VALUEDB,
                                ' then VALUE, then VALUE1 set to Nothing.
                                .VALUE1 = Nothing
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the FSSPEZIQERY child, which equals FSSPEZIQERY right after any
                ''' change made through that setter.
                ''' </summary>
                Public ReadOnly Property FSSPEZIQERY_DESC() As String
                    Get
                        Return FSSPEZIQERY_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Get-or-create lookup for the MASKE child, with the same steps as FSSPEZI_Row,
                ''' including the child row added on the first read.
                ''' </summary>
                Public ReadOnly Property MASKE_Row() As MASKETable.MASKERow
                    Get
                        Dim child As MASKETable = DirectCast(Me.GetSafeChildTableProperties("MASKE"), MASKETable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(child.REFPKEYColumn).Rows(Me.PKEY)
                        Dim frow As MASKETable.MASKERow
                        If rows.Count = 0 Then
                            'If no child row exists, create relation and return the child row
                            frow = DirectCast(child.NewRow, MASKETable.MASKERow)
                            frow.PKEY = Guid.NewGuid.ToString("N")
                            frow.REFPKEY = Me.PKEY
                            child.AddRow(frow)
                        Else
                            Return DirectCast(rows(0), MASKETable.MASKERow)
                        End If
                        Return frow
                    End Get
                End Property
                ''' <summary>
                ''' The MASKE setter writes VALUEDB and VALUE but has no VALUE1 to clear, because
                ''' MASKETable has no such column.
                ''' </summary>
                Public Property MASKE() As String
                    Get
                        Return MASKE_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With MASKE_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the MASKE child, creating that child when it does not exist
                ''' yet.
                ''' </summary>
                Public ReadOnly Property MASKE_DESC() As String
                    Get
                        Return MASKE_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Get-or-create lookup for the USERDATAENIDBER child, with the same steps as the
                ''' other _Row accessors.
                ''' </summary>
                Public ReadOnly Property USERDATAENIDBER_Row() As USERDATAENIDBERTable.USERDATAENIDBERRow
                    Get
                        Dim child As USERDATAENIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATAENIDBER"), USERDATAENIDBERTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(child.REFPKEYColumn).Rows(Me.PKEY)
                        Dim frow As USERDATAENIDBERTable.USERDATAENIDBERRow
                        If rows.Count = 0 Then
                            'If no child row exists, create relation and return the child row
                            frow = DirectCast(child.NewRow, USERDATAENIDBERTable.USERDATAENIDBERRow)
                            frow.PKEY = Guid.NewGuid.ToString("N")
                            frow.REFPKEY = Me.PKEY
                            child.AddRow(frow)
                        Else
                            Return DirectCast(rows(0), USERDATAENIDBERTable.USERDATAENIDBERRow)
                        End If
                        Return frow
                    End Get
                End Property
                ''' <summary>
                ''' Stores its value in VALUEDB and VALUE of the USERDATAENIDBER child; this
                ''' property does not touch the child's ID columns.
                ''' </summary>
                Public Property LastModifiedBy() As String
                    Get
                        Return USERDATAENIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        ' The With block reads USERDATAENIDBER_Row once, so when no child exists,
                        ' the row created by that read is the one that receives the new value.
                        With USERDATAENIDBER_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the USERDATAENIDBER child, which is the string LastModifiedBy
                ''' set last unless VALUE was written elsewhere.
                ''' </summary>
                Public ReadOnly Property LastModifiedBy_DESC() As String
                    Get
                        Return USERDATAENIDBER_Row.VALUE
                    End Get
                End Property
                ''' <summary>
                ''' Get-or-create lookup for the USERDATZUIDBER child, with the same key rules as
                ''' the other _Row accessors.
                ''' </summary>
                Public ReadOnly Property USERDATZUIDBER_Row() As USERDATZUIDBERTable.USERDATZUIDBERRow
                    Get
                        Dim child As USERDATZUIDBERTable = DirectCast(Me.GetSafeChildTableProperties("USERDATZUIDBER"), USERDATZUIDBERTable)
                        Dim rows As ObroFen.Data.Collections.ModelRowCollection = child.IndexContainer.GetIndex(child.REFPKEYColumn).Rows(Me.PKEY)
                        Dim frow As USERDATZUIDBERTable.USERDATZUIDBERRow
                        If rows.Count = 0 Then
                            'If no child row exists, create relation and return the child row
                            frow = DirectCast(child.NewRow, USERDATZUIDBERTable.USERDATZUIDBERRow)
                            frow.PKEY = Guid.NewGuid.ToString("N")
                            frow.REFPKEY = Me.PKEY
                            child.AddRow(frow)
                        Else
                            Return DirectCast(rows(0), USERDATZUIDBERTable.USERDATZUIDBERRow)
                        End If
                        Return frow
                    End Get
                End Property
                ''' <summary>
                ''' Backed by VALUEDB of the USERDATZUIDBER child. A change rewrites VALUEDB and
                ''' VALUE and leaves ID, IDDB and the child's other columns unchanged.
                ''' </summary>
                Public Property Author() As String
                    Get
                        Return USERDATZUIDBER_Row.VALUEDB
                    End Get
                    Set(ByVal value As String)
                        With USERDATZUIDBER_Row
                            If Not ObroFen.Common.CommonFunctions.Compare.String(.VALUEDB, value) Then
                                .VALUEDB = value
                                .VALUE = value
                            End If
                        End With
                    End Set
                End Property
                ''' <summary>
                ''' Returns VALUE of the USERDATZUIDBER child, creating the child on first read as
                ''' the other _DESC properties do.
                ''' </summary>
                Public ReadOnly Property Author_DESC() As String
                    Get
                        Return USERDATZUIDBER_Row.VALUE
                    End Get
                End Property


#End Region

            End Class

#End Region

        End Class
#End Region

#Region " Child Tables "
#Region "FSSPEZITable"
        ''' <summary>
        ''' Child table FSSPEZI, linked through REFPKEY to K564's PKEY by the relation K564_FSSPEZI.
        ''' It differs from FSSPEZIQERYTable only in marking VALUE1 with a ColFunction extended
        ''' property.
        ''' </summary>
        Public Class FSSPEZITable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "
            ''' <summary>
            ''' Column handles: the PKEY key, the REFPKEY link to the parent, IDX, then the value
            ''' columns. K564View mirrors the six value columns but not PKEY, REFPKEY or IDX.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' REFPKEY holds the parent's PKEY. K564Row searches the index on this column, and the
            ''' parent's relation K564_FSSPEZI targets it by name.
            ''' </summary>
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)

            ''' <summary>
            ''' Constructor without a parent table; Clone uses it, and it makes no parent link.
            ''' </summary>
            Protected Sub New()
                MyBase.New("FSSPEZI")
                ' Only PKEY is flagged with IsPKey. REFPKEY is created as a plain String column
                ' and gets its role only through the parent's relation and the index lookups in
                ' K564Row.
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                Me.VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1")

                ' Adding Columns here ...
                Me.AddColumns()

                ' set initialized constraints for data mapping ...
                Me.InitClass()

            End Sub
            ''' <summary>
            ''' Constructor used by K564Table.CreateChildTables: passes the name FSSPEZI and the
            ''' parent table to the base, then creates and registers the columns and runs InitClass.
            ''' </summary>
            Public Sub New(ByVal parentTable As K564Table)
                MyBase.New("FSSPEZI", parentTable)
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                Me.VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1")

                ' Adding Columns here ...
                Me.AddColumns()


                ' set initialized constraints for data mapping ...
                Me.InitClass()

            End Sub

            ''' <summary>
            ''' Clones into an instance built by the parameterless constructor, so that instance has
            ''' no parent table from its own constructor; InitClone in the base class fills in the
            ''' rest.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New FSSPEZITable)
            End Function

            ''' <summary>
            ''' Registers the nine columns, PKEY first, and then tags VALUE1 with the ColFunction
            ''' extended property.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
                Me.Columns.Add(Me.VALUE1Column)
                ' Only FSSPEZITable sets this entry. FSSPEZIQERYTable also has a VALUE1 column,
                ' but its AddColumns leaves ColFunction unset, so code that reads this property
                ' finds it on this table only.
                Me.VALUE1Column.ExtendedProperties("ColFunction") = "VALUE1"
            End Sub
#End Region

#Region " Overrides "

            ''' <summary>
            ''' Uses the row's RowIdentifier as its first key. K564Row's child accessors set PKEY to
            ''' a GUID string right after NewRow, so only rows created by other callers keep this
            ''' value.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Identification by column
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
#End Region

#Region " Row Factory "
            ''' <summary>
            ''' Builds an FSSPEZIRow and sets its key through InitRow. There is no AddRow call here,
            ''' which is why K564Row.FSSPEZI_Row adds the row itself.
            ''' </summary>
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New FSSPEZIRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FSSPEZIRow)
                End Get
            End Property
#End Region

#Region " TableKind "
            ''' <summary>
            ''' SubTable marks FSSPEZI as a child table, as opposed to K564Table's None.
            ''' </summary>
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SubTable
                End Get
            End Property
#End Region

#Region " Rows "
            ''' <summary>
            ''' Typed row of FSSPEZITable. Every property casts _container to FSSPEZITable, the only
            ''' table type the constructor accepts.
            ''' </summary>
            Public Class FSSPEZIRow
                Inherits ObroFen.Data.ModelRow

#Region " Constructors "
                Public Sub New(ByVal table As FSSPEZITable)
                    MyBase.New(table)
                End Sub
#End Region

#Region " Properties "
                ''' <summary>
                ''' Key of the child row: its RowIdentifier after NewRow, then a 32-digit GUID
                ''' string when K564Row created the row.
                ''' </summary>
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FSSPEZITable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, FSSPEZITable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' K564Row.FSSPEZI_Row sets REFPKEY to the parent's PKEY; that value ties this row
                ''' to its K564 row in the index lookup.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FSSPEZITable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, FSSPEZITable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, FSSPEZITable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(Me._container, FSSPEZITable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is what K564Row.FSSPEZI_DESC returns; K564Row.FSSPEZI copies each new
                ''' VALUEDB into it.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FSSPEZITable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, FSSPEZITable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FSSPEZITable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, FSSPEZITable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FSSPEZITable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, FSSPEZITable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FSSPEZITable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, FSSPEZITable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is the value K564Row.FSSPEZI returns, and the value it compares against
                ''' before a write.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FSSPEZITable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, FSSPEZITable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' K564Row.FSSPEZI sets VALUE1 to Nothing on every change of VALUEDB.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FSSPEZITable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, FSSPEZITable).VALUE1Column, value)
                    End Set
                End Property



#End Region

            End Class

#End Region

        End Class
#End Region
#Region "FSSPEZIQERYTable"
        ''' <summary>
        ''' Child table FSSPEZIQERY with the same nine columns as FSSPEZI, linked through REFPKEY to
        ''' K564's PKEY by the relation K564_FSSPEZIQERY.
        ''' </summary>
        Public Class FSSPEZIQERYTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "
            ''' <summary>
            ''' Same column handles as FSSPEZITable, in the same order.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUE1Column As ObroFen.Data.Generic.ModelColumn(Of String)

            Protected Sub New()
                MyBase.New("FSSPEZIQERY")
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                Me.VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1")

                ' Adding Columns here ...
                Me.AddColumns()

                ' set initialized constraints for data mapping ...
                Me.InitClass()

            End Sub
            ''' <summary>
            ''' Parent constructor called by K564Table.CreateChildTables; it takes the same steps as
            ''' FSSPEZITable's, under the name FSSPEZIQERY.
            ''' </summary>
            Public Sub New(ByVal parentTable As K564Table)
                MyBase.New("FSSPEZIQERY", parentTable)
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")
                Me.VALUE1Column = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE1")

                ' Adding Columns here ...
                Me.AddColumns()


                ' set initialized constraints for data mapping ...
                Me.InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New FSSPEZIQERYTable)
            End Function

            ''' <summary>
            ''' Registers the nine columns in the same order as FSSPEZITable, but sets no
            ''' ColFunction entry on VALUE1.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
                Me.Columns.Add(Me.VALUE1Column)
            End Sub
#End Region

#Region " Overrides "

            ''' <summary>
            ''' Keys a new row by its RowIdentifier; FSSPEZIQERY_Row then replaces that key with a
            ''' GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Identification by column
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
#End Region

#Region " Row Factory "
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New FSSPEZIQERYRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(FSSPEZIQERYRow)
                End Get
            End Property
#End Region

#Region " TableKind "
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SubTable
                End Get
            End Property
#End Region

#Region " Rows "
            ''' <summary>
            ''' Typed row of FSSPEZIQERYTable; its VALUEDB and VALUE back K564Row.FSSPEZIQERY and
            ''' FSSPEZIQERY_DESC.
            ''' </summary>
            Public Class FSSPEZIQERYRow
                Inherits ObroFen.Data.ModelRow

#Region " Constructors "
                Public Sub New(ByVal table As FSSPEZIQERYTable)
                    MyBase.New(table)
                End Sub
#End Region

#Region " Properties "
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FSSPEZIQERYTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, FSSPEZIQERYTable).PKEYColumn, value)
                    End Set
                End Property
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FSSPEZIQERYTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, FSSPEZIQERYTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, FSSPEZIQERYTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(Me._container, FSSPEZIQERYTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is returned by K564Row.FSSPEZIQERY_DESC and overwritten by each change
                ''' made through K564Row.FSSPEZIQERY.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FSSPEZIQERYTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, FSSPEZIQERYTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FSSPEZIQERYTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, FSSPEZIQERYTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FSSPEZIQERYTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, FSSPEZIQERYTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FSSPEZIQERYTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, FSSPEZIQERYTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB backs K564Row.FSSPEZIQERY, whose setter compares against it before
                ''' writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FSSPEZIQERYTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, FSSPEZIQERYTable).VALUEDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' K564Row.FSSPEZIQERY clears VALUE1 whenever VALUEDB changes.
                ''' </summary>
                Public Property VALUE1() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, FSSPEZIQERYTable).VALUE1Column)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, FSSPEZIQERYTable).VALUE1Column, value)
                    End Set
                End Property



#End Region

            End Class

#End Region

        End Class
#End Region
#Region "MASKETable"
        ''' <summary>
        ''' Child table MASKE: eight columns, the FSSPEZI layout without VALUE1, linked through
        ''' REFPKEY by the relation K564_MASKE.
        ''' </summary>
        Public Class MASKETable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "
            ''' <summary>
            ''' Column handles as in FSSPEZITable, minus VALUE1.
            ''' </summary>
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Protected Sub New()
                MyBase.New("MASKE")
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

                ' Adding Columns here ...
                Me.AddColumns()

                ' set initialized constraints for data mapping ...
                Me.InitClass()

            End Sub
            ''' <summary>
            ''' Parent constructor used by CreateChildTables; it registers the eight columns under
            ''' the name MASKE.
            ''' </summary>
            Public Sub New(ByVal parentTable As K564Table)
                MyBase.New("MASKE", parentTable)
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

                ' Adding Columns here ...
                Me.AddColumns()


                ' set initialized constraints for data mapping ...
                Me.InitClass()

            End Sub

            ''' <summary>
            ''' Clone goes through the parameterless constructor, as in the other child tables.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New MASKETable)
            End Function

            ''' <summary>
            ''' Eight columns, PKEY first and VALUEDB last; K564View.CreateColumns binds five of
            ''' them.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub
#End Region

#Region " Overrides "

            ''' <summary>
            ''' Keys a new MASKE row by its RowIdentifier, which MASKE_Row then replaces with a
            ''' GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Identification by column
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
#End Region

#Region " Row Factory "
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New MASKERow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(MASKERow)
                End Get
            End Property
#End Region

#Region " TableKind "
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SubTable
                End Get
            End Property
#End Region

#Region " Rows "
            ''' <summary>
            ''' Typed row of MASKETable; VALUEDB backs K564Row.MASKE, and VALUE backs MASKE_DESC.
            ''' </summary>
            Public Class MASKERow
                Inherits ObroFen.Data.ModelRow

#Region " Constructors "
                Public Sub New(ByVal table As MASKETable)
                    MyBase.New(table)
                End Sub
#End Region

#Region " Properties "
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, MASKETable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, MASKETable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' REFPKEY holds the PKEY of the K564 row; MASKE_Row searches the index on this
                ''' column.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, MASKETable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, MASKETable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, MASKETable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(Me._container, MASKETable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE is what K564Row.MASKE_DESC returns, and K564Row.MASKE overwrites it with
                ''' each new value.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, MASKETable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, MASKETable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, MASKETable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, MASKETable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, MASKETable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, MASKETable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, MASKETable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, MASKETable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, MASKETable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, MASKETable).VALUEDBColumn, value)
                    End Set
                End Property


#End Region

            End Class

#End Region

        End Class
#End Region
#Region "USERDATAENIDBERTable"
        ''' <summary>
        ''' Child table USERDATAENIDBER with thirteen columns: the key pair and IDX, five ID columns
        ''' and five VALUE columns. K564Row uses only VALUEDB and VALUE, for LastModifiedBy and
        ''' LastModifiedBy_DESC, and K564View binds none of them.
        ''' </summary>
        Public Class USERDATAENIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            ''' <summary>
            ''' The ID columns follow the same suffix pattern as the VALUE columns below (FIC,
            ''' QMODE, INFOCONDPARAM, DB). In this file, only this table's own row properties reach
            ''' them.
            ''' </summary>
            Public ReadOnly IDColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            ''' <summary>
            ''' VALUE, VALUEFIC, VALUEQMODE, VALUEINFOCONDPARAM and VALUEDB; K564Row writes only
            ''' VALUE and VALUEDB.
            ''' </summary>
            Public ReadOnly VALUEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEFICColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEQMODEColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEINFOCONDPARAMColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly VALUEDBColumn As ObroFen.Data.Generic.ModelColumn(Of String)

            Protected Sub New()
                MyBase.New("USERDATAENIDBER")
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                Me.IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
                Me.IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
                Me.IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
                Me.IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                Me.IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

                ' Adding Columns here ...
                Me.AddColumns()

                ' set initialized constraints for data mapping ...
                Me.InitClass()

            End Sub
            ''' <summary>
            ''' Parent constructor used by CreateChildTables; it registers thirteen columns under
            ''' the name USERDATAENIDBER.
            ''' </summary>
            Public Sub New(ByVal parentTable As K564Table)
                MyBase.New("USERDATAENIDBER", parentTable)
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                Me.IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
                Me.IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
                Me.IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
                Me.IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                Me.IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

                ' Adding Columns here ...
                Me.AddColumns()


                ' set initialized constraints for data mapping ...
                Me.InitClass()

            End Sub

            ''' <summary>
            ''' Clone uses the parameterless constructor, so the clone's own constructor sets up no
            ''' parent.
            ''' </summary>
            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New USERDATAENIDBERTable)
            End Function

            ''' <summary>
            ''' PKEY, REFPKEY and IDX come first, then the five ID columns, then the five VALUE
            ''' columns.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub
#End Region

#Region " Overrides "

            ''' <summary>
            ''' New rows start keyed by RowIdentifier; USERDATAENIDBER_Row overwrites that key with
            ''' a GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Identification by column
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
#End Region

#Region " Row Factory "
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New USERDATAENIDBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATAENIDBERRow)
                End Get
            End Property
#End Region

#Region " TableKind "
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SubTable
                End Get
            End Property
#End Region

#Region " Rows "
            ''' <summary>
            ''' Typed row of USERDATAENIDBERTable; LastModifiedBy writes its VALUEDB and VALUE.
            ''' </summary>
            Public Class USERDATAENIDBERRow
                Inherits ObroFen.Data.ModelRow

#Region " Constructors "
                Public Sub New(ByVal table As USERDATAENIDBERTable)
                    MyBase.New(table)
                End Sub
#End Region

#Region " Properties "
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' K564Row.USERDATAENIDBER_Row sets REFPKEY to the parent's PKEY when it creates
                ''' the row.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDXColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' K564Row.LastModifiedBy does not set ID; its value comes only from callers that
                ''' write this property directly.
                ''' </summary>
                Public Property ID() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE receives the same string as VALUEDB on each change through LastModifiedBy,
                ''' and LastModifiedBy_DESC returns it.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is what K564Row.LastModifiedBy returns and compares against before
                ''' writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATAENIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property


#End Region

            End Class

#End Region

        End Class
#End Region
#Region "USERDATZUIDBERTable"
        ''' <summary>
        ''' Child table USERDATZUIDBER with the same thirteen-column layout as USERDATAENIDBER;
        ''' K564Row uses its VALUEDB and VALUE for Author and Author_DESC.
        ''' </summary>
        Public Class USERDATZUIDBERTable
            Inherits ObroFen.Data.Specialized.ModelTable

#Region " Columns "
            Public ReadOnly PKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly REFPKEYColumn As ObroFen.Data.Generic.ModelColumn(Of String)
            Public ReadOnly IDXColumn As ObroFen.Data.Generic.ModelColumn(Of Integer)
            ''' <summary>
            ''' ID columns, with suffixes matching those of the VALUE columns; nothing in K564Row
            ''' sets them.
            ''' </summary>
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

            Protected Sub New()
                MyBase.New("USERDATZUIDBER")
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                Me.IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
                Me.IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
                Me.IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
                Me.IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                Me.IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

                ' Adding Columns here ...
                Me.AddColumns()

                ' set initialized constraints for data mapping ...
                Me.InitClass()

            End Sub
            ''' <summary>
            ''' Parent constructor used by CreateChildTables, under the name USERDATZUIDBER.
            ''' </summary>
            Public Sub New(ByVal parentTable As K564Table)
                MyBase.New("USERDATZUIDBER", parentTable)
                Me.PKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("PKEY") With {.IsPKey = True}
                Me.REFPKEYColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("REFPKEY")
                Me.IDXColumn = New ObroFen.Data.Generic.ModelColumn(Of Integer)("IDX")
                Me.IDColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("ID")
                Me.IDFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDFIC")
                Me.IDQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDQMODE")
                Me.IDINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDINFOCONDPARAM")
                Me.IDDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("IDDB")
                Me.VALUEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUE")
                Me.VALUEFICColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEFIC")
                Me.VALUEQMODEColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEQMODE")
                Me.VALUEINFOCONDPARAMColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEINFOCONDPARAM")
                Me.VALUEDBColumn = New ObroFen.Data.Generic.ModelColumn(Of String)("VALUEDB")

                ' Adding Columns here ...
                Me.AddColumns()


                ' set initialized constraints for data mapping ...
                Me.InitClass()

            End Sub

            Public Overrides Function Clone() As ObroFen.Data.ModelTable
                Return MyBase.InitClone(New USERDATZUIDBERTable)
            End Function

            ''' <summary>
            ''' Same column order as USERDATAENIDBERTable: the key pair and IDX, then the ID group,
            ''' then the VALUE group.
            ''' </summary>
            Protected Sub AddColumns()
                Me.Columns.Add(Me.PKEYColumn)
                Me.Columns.Add(Me.REFPKEYColumn)
                Me.Columns.Add(Me.IDXColumn)
                Me.Columns.Add(Me.IDColumn)
                Me.Columns.Add(Me.IDFICColumn)
                Me.Columns.Add(Me.IDQMODEColumn)
                Me.Columns.Add(Me.IDINFOCONDPARAMColumn)
                Me.Columns.Add(Me.IDDBColumn)
                Me.Columns.Add(Me.VALUEColumn)
                Me.Columns.Add(Me.VALUEFICColumn)
                Me.Columns.Add(Me.VALUEQMODEColumn)
                Me.Columns.Add(Me.VALUEINFOCONDPARAMColumn)
                Me.Columns.Add(Me.VALUEDBColumn)
            End Sub
#End Region

#Region " Overrides "

            ''' <summary>
            ''' Keys new rows by RowIdentifier until USERDATZUIDBER_Row replaces the key with a
            ''' GUID.
            ''' </summary>
            Protected Overrides Function InitRow(ByVal result As ObroFen.Data.ModelRow) As ObroFen.Data.ModelRow
                ' Identification by column
                result.Item(Me.PrimaryKeyColumn) = result.RowIdentifier
                Return result
            End Function
#End Region

#Region " Row Factory "
            Public Overrides Function NewRow() As ObroFen.Data.ModelRowBase
                Return Me.InitRow(New USERDATZUIDBERRow(Me))
            End Function
            Public Overrides ReadOnly Property RowType() As System.Type
                Get
                    Return GetType(USERDATZUIDBERRow)
                End Get
            End Property
#End Region

#Region " TableKind "
            Public Overrides ReadOnly Property TableKind() As PatConstants.enumTableKind
                Get
                    Return PatConstants.enumTableKind.SubTable
                End Get
            End Property
#End Region

#Region " Rows "
            ''' <summary>
            ''' Typed row of USERDATZUIDBERTable; Author reads and writes its VALUEDB and VALUE.
            ''' </summary>
            Public Class USERDATZUIDBERRow
                Inherits ObroFen.Data.ModelRow

#Region " Constructors "
                Public Sub New(ByVal table As USERDATZUIDBERTable)
                    MyBase.New(table)
                End Sub
#End Region

#Region " Properties "
                Public Property PKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).PKEYColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' REFPKEY links the row to its K564 row; USERDATZUIDBER_Row fills it with the
                ''' parent's PKEY.
                ''' </summary>
                Public Property REFPKEY() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).REFPKEYColumn, value)
                    End Set
                End Property
                Public Property IDX() As Integer
                    Get
                        Return Me.Get(Of Integer)(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn)
                    End Get
                    Set(ByVal value As Integer)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDXColumn, value)
                    End Set
                End Property
                Public Property ID() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDColumn, value)
                    End Set
                End Property
                Public Property IDFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDFICColumn, value)
                    End Set
                End Property
                Public Property IDQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDQMODEColumn, value)
                    End Set
                End Property
                Public Property IDINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDINFOCONDPARAMColumn, value)
                    End Set
                End Property
                Public Property IDDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).IDDBColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUE gets each new Author value along with VALUEDB, and Author_DESC returns it.
                ''' </summary>
                Public Property VALUE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEColumn, value)
                    End Set
                End Property
                Public Property VALUEFIC() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEFICColumn, value)
                    End Set
                End Property
                Public Property VALUEQMODE() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEQMODEColumn, value)
                    End Set
                End Property
                Public Property VALUEINFOCONDPARAM() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEINFOCONDPARAMColumn, value)
                    End Set
                End Property
                ''' <summary>
                ''' VALUEDB is what K564Row.Author returns and compares against before writing.
                ''' </summary>
                Public Property VALUEDB() As String
                    Get
                        Return Me.Get(Of String)(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn)
                    End Get
                    Set(ByVal value As String)
                        Me.Set(DirectCast(Me._container, USERDATZUIDBERTable).VALUEDBColumn, value)
                    End Set
                End Property


#End Region

            End Class

#End Region

        End Class
#End Region

#End Region

#Region " View's RowType "
        Partial Public Class K564RowView
            Inherits ObroFen.Data.ModelRowView

#Region " Properties "
            ''' <summary>
            ''' K564RowView wraps one K564Row for K564View. Each property reads or writes through a
            ''' view column handle after casting _container to K564View. The DisplayName drops the
            ''' K564_ prefix, so this property is shown as BEZEICHNUNG.
            ''' </summary>
            <ComponentModel.DisplayName("BEZEICHNUNG")>
            Public Property K564_BEZEICHNUNG() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).K564_BEZEICHNUNGColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).K564_BEZEICHNUNGColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Integer property over K564_BILDEBEZColumn; Get(Of Integer) and Set(Of Integer) must
            ''' keep the column's type.
            ''' </summary>
            <ComponentModel.DisplayName("BILDEBEZ")>
            Public Property K564_BILDEBEZ() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, K564View).K564_BILDEBEZColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, K564View).K564_BILDEBEZColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Date property; its DisplayName keeps the source column name DATUMÄN1 without the
            ''' prefix.
            ''' </summary>
            <ComponentModel.DisplayName("DATUMÄN1")>
            Public Property K564_DATUMÄN1() As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(Me._container, K564View).K564_DATUMÄN1Column)
                End Get
                Set(ByVal value As Date)
                    Me.Set(Of Date)(DirectCast(Me._container, K564View).K564_DATUMÄN1Column, value)
                End Set
            End Property
            <ComponentModel.DisplayName("DATUMÄN2")>
            Public Property K564_DATUMÄN2() As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(Me._container, K564View).K564_DATUMÄN2Column)
                End Get
                Set(ByVal value As Date)
                    Me.Set(Of Date)(DirectCast(Me._container, K564View).K564_DATUMÄN2Column, value)
                End Set
            End Property
            <ComponentModel.DisplayName("DATUMÄN3")>
            Public Property K564_DATUMÄN3() As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(Me._container, K564View).K564_DATUMÄN3Column)
                End Get
                Set(ByVal value As Date)
                    Me.Set(Of Date)(DirectCast(Me._container, K564View).K564_DATUMÄN3Column, value)
                End Set
            End Property
            ''' <summary>
            ''' DATUMZU is the fourth Date property and, like the DATUMÄN ones, uses its table
            ''' column name as display name.
            ''' </summary>
            <ComponentModel.DisplayName("DATUMZU")>
            Public Property K564_DATUMZU() As Date
                Get
                    Return Me.Get(Of Date)(DirectCast(Me._container, K564View).K564_DATUMZUColumn)
                End Get
                Set(ByVal value As Date)
                    Me.Set(Of Date)(DirectCast(Me._container, K564View).K564_DATUMZUColumn, value)
                End Set
            End Property
            <ComponentModel.DisplayName("DIALOG")>
            Public Property K564_DIALOG() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, K564View).K564_DIALOGColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, K564View).K564_DIALOGColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Integer property; its display name is the table column name without the K564_
            ''' prefix.
            ''' </summary>
            <ComponentModel.DisplayName("DOKNAME2EMADESCRIPTIVEFILENAME")>
            Public Property K564_DOKNAME2EMADESCRIPTIVEFILENAME() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, K564View).K564_DOKNAME2EMADESCRIPTIVEFILENAMEColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, K564View).K564_DOKNAME2EMADESCRIPTIVEFILENAMEColumn, value)
                End Set
            End Property
            <ComponentModel.DisplayName("DOKNAME2PKEY")>
            Public Property K564_DOKNAME2PKEY() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, K564View).K564_DOKNAME2PKEYColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, K564View).K564_DOKNAME2PKEYColumn, value)
                End Set
            End Property
            <ComponentModel.DisplayName("EXTENSION")>
            Public Property K564_EXTENSION() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).K564_EXTENSIONColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).K564_EXTENSIONColumn, value)
                End Set
            End Property
            <ComponentModel.DisplayName("KONTEXTZUORD")>
            Public Property K564_KONTEXTZUORD() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).K564_KONTEXTZUORDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).K564_KONTEXTZUORDColumn, value)
                End Set
            End Property
            <ComponentModel.DisplayName("MOVEFILE")>
            Public Property K564_MOVEFILE() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, K564View).K564_MOVEFILEColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, K564View).K564_MOVEFILEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Bound to K564Table's PKEYColumn, the column whose value K564Row's child accessors
            ''' use to search the REFPKEY indexes.
            ''' </summary>
            <ComponentModel.DisplayName("PKEY")>
            Public Property K564_PKEY() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).K564_PKEYColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).K564_PKEYColumn, value)
                End Set
            End Property
            <ComponentModel.DisplayName("REDOKNAME")>
            Public Property K564_REDOKNAME() As Integer
                Get
                    Return Me.Get(Of Integer)(DirectCast(Me._container, K564View).K564_REDOKNAMEColumn)
                End Get
                Set(ByVal value As Integer)
                    Me.Set(Of Integer)(DirectCast(Me._container, K564View).K564_REDOKNAMEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' String property over K564_SOURCEPARTColumn, shown as SOURCEPART.
            ''' </summary>
            <ComponentModel.DisplayName("SOURCEPART")>
            Public Property K564_SOURCEPART() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).K564_SOURCEPARTColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).K564_SOURCEPARTColumn, value)
                End Set
            End Property
            <ComponentModel.DisplayName("USERÄN1")>
            Public Property K564_USERÄN1() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).K564_USERÄN1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).K564_USERÄN1Column, value)
                End Set
            End Property
            <ComponentModel.DisplayName("USERÄN2")>
            Public Property K564_USERÄN2() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).K564_USERÄN2Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).K564_USERÄN2Column, value)
                End Set
            End Property
            <ComponentModel.DisplayName("USERÄN3")>
            Public Property K564_USERÄN3() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).K564_USERÄN3Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).K564_USERÄN3Column, value)
                End Set
            End Property
            <ComponentModel.DisplayName("USERZU")>
            Public Property K564_USERZU() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).K564_USERZUColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).K564_USERZUColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Last K564 property. All twenty K564 columns appear in this class, while the
            ''' child-table blocks below show only value columns.
            ''' </summary>
            <ComponentModel.DisplayName("USRID")>
            Public Property K564_USRID() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).K564_USRIDColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).K564_USRIDColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Display name FSSPEZI_DESC rather than FSSPEZI_VALUE, matching K564Row.FSSPEZI_DESC,
            ''' which also returns the VALUE column of the FSSPEZI child.
            ''' </summary>
            <ComponentModel.DisplayName("FSSPEZI_DESC")>
            Public Property FSSPEZI_VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).FSSPEZI_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).FSSPEZI_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUE1 keeps its own name as display name; K564Row.FSSPEZI sets this column to
            ''' Nothing whenever it changes VALUEDB.
            ''' </summary>
            <ComponentModel.DisplayName("FSSPEZI_VALUE1")>
            Public Property FSSPEZI_VALUE1() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).FSSPEZI_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).FSSPEZI_VALUE1Column, value)
                End Set
            End Property
            ''' <summary>
            ''' Display name FSSPEZI for the VALUEDB column, matching K564Row.FSSPEZI, whose getter
            ''' returns VALUEDB. The plain and DESC names therefore point to VALUEDB and VALUE the
            ''' same way in both classes.
            ''' </summary>
            <ComponentModel.DisplayName("FSSPEZI")>
            Public Property FSSPEZI_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).FSSPEZI_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).FSSPEZI_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The remaining FSSPEZI properties use their prefixed property names as display names.
            ''' </summary>
            <ComponentModel.DisplayName("FSSPEZI_VALUEFIC")>
            Public Property FSSPEZI_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).FSSPEZI_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).FSSPEZI_VALUEFICColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The INFOCONDPARAM and QMODE properties keep their prefixed names as display names,
            ''' like VALUEFIC.
            ''' </summary>
            <ComponentModel.DisplayName("FSSPEZI_VALUEINFOCONDPARAM")>
            Public Property FSSPEZI_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).FSSPEZI_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).FSSPEZI_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <ComponentModel.DisplayName("FSSPEZI_VALUEQMODE")>
            Public Property FSSPEZI_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).FSSPEZI_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).FSSPEZI_VALUEQMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' FSSPEZIQERY's VALUE column, shown as FSSPEZIQERY_DESC, following the pattern of the
            ''' FSSPEZI block.
            ''' </summary>
            <ComponentModel.DisplayName("FSSPEZIQERY_DESC")>
            Public Property FSSPEZIQERY_VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).FSSPEZIQERY_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).FSSPEZIQERY_VALUEColumn, value)
                End Set
            End Property
            <ComponentModel.DisplayName("FSSPEZIQERY_VALUE1")>
            Public Property FSSPEZIQERY_VALUE1() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).FSSPEZIQERY_VALUE1Column)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).FSSPEZIQERY_VALUE1Column, value)
                End Set
            End Property
            ''' <summary>
            ''' FSSPEZIQERY's VALUEDB column, shown as FSSPEZIQERY, the same name as the K564Row
            ''' property that returns VALUEDB.
            ''' </summary>
            <ComponentModel.DisplayName("FSSPEZIQERY")>
            Public Property FSSPEZIQERY_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).FSSPEZIQERY_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).FSSPEZIQERY_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE of FSSPEZIQERY follow, with display
            ''' names equal to their property names.
            ''' </summary>
            <ComponentModel.DisplayName("FSSPEZIQERY_VALUEFIC")>
            Public Property FSSPEZIQERY_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).FSSPEZIQERY_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).FSSPEZIQERY_VALUEFICColumn, value)
                End Set
            End Property
            <ComponentModel.DisplayName("FSSPEZIQERY_VALUEINFOCONDPARAM")>
            Public Property FSSPEZIQERY_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).FSSPEZIQERY_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).FSSPEZIQERY_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            <ComponentModel.DisplayName("FSSPEZIQERY_VALUEQMODE")>
            Public Property FSSPEZIQERY_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).FSSPEZIQERY_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).FSSPEZIQERY_VALUEQMODEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' MASKE's VALUE column, shown as MASKE_DESC.
            ''' </summary>
            <ComponentModel.DisplayName("MASKE_DESC")>
            Public Property MASKE_VALUE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).MASKE_VALUEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).MASKE_VALUEColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' MASKE's VALUEDB column, shown as MASKE. Unlike the two FSSPEZI blocks, the MASKE
            ''' block has no VALUE1 property.
            ''' </summary>
            <ComponentModel.DisplayName("MASKE")>
            Public Property MASKE_VALUEDB() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).MASKE_VALUEDBColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).MASKE_VALUEDBColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' The three remaining MASKE properties use their own names as display names.
            ''' </summary>
            <ComponentModel.DisplayName("MASKE_VALUEFIC")>
            Public Property MASKE_VALUEFIC() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).MASKE_VALUEFICColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).MASKE_VALUEFICColumn, value)
                End Set
            End Property
            <ComponentModel.DisplayName("MASKE_VALUEINFOCONDPARAM")>
            Public Property MASKE_VALUEINFOCONDPARAM() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).MASKE_VALUEINFOCONDPARAMColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).MASKE_VALUEINFOCONDPARAMColumn, value)
                End Set
            End Property
            ''' <summary>
            ''' Last property. There are none for USERDATAENIDBER or USERDATZUIDBER because K564View
            ''' defines no columns for those tables.
            ''' </summary>
            <ComponentModel.DisplayName("MASKE_VALUEQMODE")>
            Public Property MASKE_VALUEQMODE() As String
                Get
                    Return Me.Get(Of String)(DirectCast(Me._container, K564View).MASKE_VALUEQMODEColumn)
                End Get
                Set(ByVal value As String)
                    Me.Set(Of String)(DirectCast(Me._container, K564View).MASKE_VALUEQMODEColumn, value)
                End Set
            End Property

#End Region

        End Class
#End Region

    End Class

End Namespace
