' Defines the USERAPDX view, a flat column set that joins the main USERAPDX table's own columns
' with value columns of its DASB child table, so one view row carries both. The constructors
' either build a fresh table for a document, wrap an existing table, or open the view under a
' parent row through a relation. CreateColumns builds each view column over a table column looked
' up by table name, stores it in a protected field and registers it. The read-only properties hand
' those fields to USERAPDXRowView, and NewRow wraps each inner table row in that row view.
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized

Namespace BaseTypes.PS.USERAPDX
Partial Public Class USERAPDXView
    Inherits Data.Specialized.ModelView

#Region "Columns"
    Protected _USERAPDX_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _USERAPDX_CONTEXTColumn As ModelColumn(Of String, String)
    Protected _USERAPDX_COPYMODEColumn As ModelColumn(Of Integer, Integer)
    Protected _USERAPDX_DOMAINRESTRICTIONColumn As ModelColumn(Of Integer, Integer)
    Protected _USERAPDX_PKEYColumn As ModelColumn(Of String, String)
    Protected _USERAPDX_USERIDColumn As ModelColumn(Of String, String)
    Protected _DASB_VALUEColumn As ModelColumn(Of String, String)
    Protected _DASB_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _DASB_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _DASB_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _DASB_VALUEQMODEColumn As ModelColumn(Of String, String)
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Creating the table with the document also creates its child tables, DASB among them, which
    ''' CreateColumns later needs.
    ''' </summary>
    Public Sub New(ByVal document As USERAPDXDocument)
        Me.New(New USERAPDXTable(document))
    End Sub
    Public Sub New(ByVal mt As USERAPDXTable)
        MyBase.New("USERAPDX", CType(mt, Data.Specialized.ModelTable))
    End Sub
    ''' <summary>
    ''' The two parent-row forms differ only in taking a row view or a plain table row; both pass it
    ''' on as ModelRowBase.
    ''' </summary>
    Public Sub New(ByVal parentRow As USERAPDXRowView, ByVal relation As ModelRelation)
        MyBase.New("USERAPDX", CType(parentRow, ModelRowBase), relation)
    End Sub
    Public Sub New(ByVal parentRow As USERAPDXTable.USERAPDXRow, ByVal relation As ModelRelation)
        MyBase.New("USERAPDX", CType(parentRow, ModelRowBase), relation)
    End Sub

    ''' <summary>
    ''' Looks up the tables named "USERAPDX" and "DASB" in _tables. Every column below wraps a
    ''' column of one of these two, so both must be reachable under these names.
    ''' </summary>
    Protected Overrides Sub CreateColumns()
        Dim fMT As USERAPDXTable = CType(_tables.Value("USERAPDX"), USERAPDXTable)
        Dim fDASBTable As DASBTable = CType(_tables.Value("DASB"), DASBTable)
        ' Each view column is named TABLE_COLUMN and wraps the table column whose values it
        ' presents. Registering it in Columns makes it part of the view, while the field keeps a
        ' typed handle for the row view.
        _USERAPDX_BEZEICHNUNGColumn = New ModelColumn(Of String, String)("USERAPDX_BEZEICHNUNG", fMT.BEZEICHNUNGColumn)
        Columns.Add(CType(_USERAPDX_BEZEICHNUNGColumn, ModelColumn))

        _USERAPDX_CONTEXTColumn = New ModelColumn(Of String, String)("USERAPDX_CONTEXT", fMT.CONTEXTColumn)
        Columns.Add(CType(_USERAPDX_CONTEXTColumn, ModelColumn))

        ' Integer columns pass 0 as the fourth constructor argument, leaving the third at its
        ' default, in line with the 0 default the table gives COPYMODE and DOMAINRESTRICTION.
        _USERAPDX_COPYMODEColumn = New ModelColumn(Of Integer, Integer)("USERAPDX_COPYMODE", fMT.COPYMODEColumn, , 0)
        Columns.Add(CType(_USERAPDX_COPYMODEColumn, ModelColumn))

        _USERAPDX_DOMAINRESTRICTIONColumn = New ModelColumn(Of Integer, Integer)("USERAPDX_DOMAINRESTRICTION", fMT.DOMAINRESTRICTIONColumn, , 0)
        Columns.Add(CType(_USERAPDX_DOMAINRESTRICTIONColumn, ModelColumn))

        _USERAPDX_PKEYColumn = New ModelColumn(Of String, String)("USERAPDX_PKEY", fMT.PKEYColumn)
        Columns.Add(CType(_USERAPDX_PKEYColumn, ModelColumn))

        _USERAPDX_USERIDColumn = New ModelColumn(Of String, String)("USERAPDX_USERID", fMT.USERIDColumn)
        Columns.Add(CType(_USERAPDX_USERIDColumn, ModelColumn))

        ' From here on, the columns come from the DASB child table rather than the main table.
        ' VALUE, VALUEDB, VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE are mapped, while DASB's
        ' PKEY, REFPKEY and IDX are not.
        _DASB_VALUEColumn = New ModelColumn(Of String, String)("DASB_VALUE", fDASBTable.VALUEColumn)
        Columns.Add(CType(_DASB_VALUEColumn, ModelColumn))

        _DASB_VALUEDBColumn = New ModelColumn(Of String, String)("DASB_VALUEDB", fDASBTable.VALUEDBColumn)
        Columns.Add(CType(_DASB_VALUEDBColumn, ModelColumn))

        _DASB_VALUEFICColumn = New ModelColumn(Of String, String)("DASB_VALUEFIC", fDASBTable.VALUEFICColumn)
        Columns.Add(CType(_DASB_VALUEFICColumn, ModelColumn))

        _DASB_VALUEINFOCONDPARAMColumn = New ModelColumn(Of String, String)("DASB_VALUEINFOCONDPARAM", fDASBTable.VALUEINFOCONDPARAMColumn)
        Columns.Add(CType(_DASB_VALUEINFOCONDPARAMColumn, ModelColumn))

        _DASB_VALUEQMODEColumn = New ModelColumn(Of String, String)("DASB_VALUEQMODE", fDASBTable.VALUEQMODEColumn)
        Columns.Add(CType(_DASB_VALUEQMODEColumn, ModelColumn))

    End Sub

    ''' <summary>
    ''' These properties return Nothing until CreateColumns has run, and USERAPDXRowView reaches its
    ''' columns only through them.
    ''' </summary>
    Public ReadOnly Property USERAPDX_BEZEICHNUNGColumn As ModelColumn(Of String, String)
        Get
            Return _USERAPDX_BEZEICHNUNGColumn
        End Get
    End Property

    Public ReadOnly Property USERAPDX_CONTEXTColumn As ModelColumn(Of String, String)
        Get
            Return _USERAPDX_CONTEXTColumn
        End Get
    End Property

    Public ReadOnly Property USERAPDX_COPYMODEColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _USERAPDX_COPYMODEColumn
        End Get
    End Property

    Public ReadOnly Property USERAPDX_DOMAINRESTRICTIONColumn As ModelColumn(Of Integer, Integer)
        Get
            Return _USERAPDX_DOMAINRESTRICTIONColumn
        End Get
    End Property

    Public ReadOnly Property USERAPDX_PKEYColumn As ModelColumn(Of String, String)
        Get
            Return _USERAPDX_PKEYColumn
        End Get
    End Property

    Public ReadOnly Property USERAPDX_USERIDColumn As ModelColumn(Of String, String)
        Get
            Return _USERAPDX_USERIDColumn
        End Get
    End Property

    Public ReadOnly Property DASB_VALUEColumn As ModelColumn(Of String, String)
        Get
            Return _DASB_VALUEColumn
        End Get
    End Property

    Public ReadOnly Property DASB_VALUEDBColumn As ModelColumn(Of String, String)
        Get
            Return _DASB_VALUEDBColumn
        End Get
    End Property

    Public ReadOnly Property DASB_VALUEFICColumn As ModelColumn(Of String, String)
        Get
            Return _DASB_VALUEFICColumn
        End Get
    End Property

    Public ReadOnly Property DASB_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
        Get
            Return _DASB_VALUEINFOCONDPARAMColumn
        End Get
    End Property

    Public ReadOnly Property DASB_VALUEQMODEColumn As ModelColumn(Of String, String)
        Get
            Return _DASB_VALUEQMODEColumn
        End Get
    End Property
#End Region
    ''' <summary>
    ''' Wraps each inner row in a USERAPDXRowView bound to this view. The cast requires the inner
    ''' row to be a USERAPDXRow, the type that USERAPDXTable.NewRow creates.
    ''' </summary>
    Protected Overrides Function NewRow(innerRow As ModelRowBase) As ModelRowBase
        Return New USERAPDXRowView(Me, CType(innerRow, USERAPDXView.USERAPDXTable.USERAPDXRow))
    End Function


    ''' <summary>
    ''' Reports the row view type rather than the table's USERAPDXRow, because the rows this view
    ''' hands out are the wrappers built in NewRow.
    ''' </summary>
    Public Overrides ReadOnly Property RowType As System.Type
        Get
            Return GetType(USERAPDXView.USERAPDXRowView)
        End Get
    End Property
End Class
End Namespace
