' Declares the DOCL model view as a partial class deriving from ModelView, with protected typed
' column handles and four constructors. The handles cover the DOCL_ fields and the CASCPKEY_,
' REFCONTEXT_, REFTRAIT_ and USERDATZUIDBER_ value groups. Every constructor passes the fixed name
' "DOCL" to ModelView. Two of them bind the view to a DOCLTable, either given directly or built
' from a DOCLDocument. The other two bind it beneath a parent row through a ModelRelation.
#Region "view specific using directives"
Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Generic.Constraints
Imports ObroFen.Data.Contracts
Imports ObroFen.Data.Specialized
Imports ObroFen.Commands
Imports PatConstants
#End Region
Namespace BaseTypes.P6.DOCL
Partial Public Class DOCLView
    Inherits ObroFen.Data.Specialized.ModelView

#Region "column fields"
    ''' <summary>
    ''' Each handle is a ModelColumn(Of T, T) whose two type arguments are always the same type:
    ''' Integer, String, DateTime or Decimal. Because the handles are Protected, other parts of this
    ''' partial class and any subclass can reach them directly.
    ''' </summary>
    Protected _DOCL_ABSBOTTOMColumn As ModelColumn(Of Integer, Integer)
    Protected _DOCL_ABSTOPColumn As ModelColumn(Of Integer, Integer)
    Protected _DOCL_CLASSColumn As ModelColumn(Of String, String)
    Protected _DOCL_CNTXORFREEColumn As ModelColumn(Of Integer, Integer)
    Protected _DOCL_CUTMETHODColumn As ModelColumn(Of String, String)
    Protected _DOCL_CUTNGRAMLENGTHColumn As ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' These three DATUMÄN columns and DATUMZU are the only DateTime columns. The USERÄN1 to
    ''' USERÄN3 and USERZU string columns follow the same numbering.
    ''' </summary>
    Protected _DOCL_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)
    Protected _DOCL_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)
    Protected _DOCL_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)
    Protected _DOCL_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)
    Protected _DOCL_DESCRIPTIONColumn As ModelColumn(Of String, String)
    Protected _DOCL_FREEDESCColumn As ModelColumn(Of String, String)
    Protected _DOCL_ISTRAINEDColumn As ModelColumn(Of Integer, Integer)
    Protected _DOCL_MODELColumn As ModelColumn(Of String, String)
    Protected _DOCL_NAMEColumn As ModelColumn(Of String, String)
    Protected _DOCL_PAGESColumn As ModelColumn(Of String, String)
    Protected _DOCL_PKEYColumn As ModelColumn(Of String, String)
    Protected _DOCL_REFTRAITVZDFIDColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' RELBOTTOM and RELTOP are the only Decimal columns, while the matching ABSBOTTOM and ABSTOP
    ''' columns are Integer. Changing a column's type means changing both type arguments together.
    ''' </summary>
    Protected _DOCL_RELBOTTOMColumn As ModelColumn(Of Decimal, Decimal)
    Protected _DOCL_RELTOPColumn As ModelColumn(Of Decimal, Decimal)
    Protected _DOCL_SCHEMAColumn As ModelColumn(Of String, String)
    Protected _DOCL_STATUSColumn As ModelColumn(Of String, String)
    Protected _DOCL_USBABSCUTColumn As ModelColumn(Of Integer, Integer)
    Protected _DOCL_USBRELCUTColumn As ModelColumn(Of Integer, Integer)
    Protected _DOCL_USERÄN1Column As ModelColumn(Of String, String)
    Protected _DOCL_USERÄN2Column As ModelColumn(Of String, String)
    Protected _DOCL_USERÄN3Column As ModelColumn(Of String, String)
    Protected _DOCL_USERZUColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The CASCPKEY, REFCONTEXT and REFTRAIT groups share the suffixes VALUE, VALUEDB, VALUEFIC,
    ''' VALUEINFOCONDPARAM and VALUEQMODE. On top of these, REFCONTEXT adds VALUE1 and VALUE2, and
    ''' REFTRAIT adds VALUE1 through VALUE23.
    ''' </summary>
    Protected _CASCPKEY_VALUEColumn As ModelColumn(Of String, String)
    Protected _CASCPKEY_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _CASCPKEY_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _CASCPKEY_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _CASCPKEY_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _REFCONTEXT_VALUEColumn As ModelColumn(Of String, String)
    Protected _REFCONTEXT_VALUE1Column As ModelColumn(Of String, String)
    Protected _REFCONTEXT_VALUE2Column As ModelColumn(Of String, String)
    Protected _REFCONTEXT_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _REFCONTEXT_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _REFCONTEXT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _REFCONTEXT_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' The numbered fields are ordered as text, not as numbers, so VALUE10 through VALUE19 come
    ''' before VALUE2. All 23 numbers are present, so check this whole run when adding or removing
    ''' one.
    ''' </summary>
    Protected _REFTRAIT_VALUEColumn As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUE1Column As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUE10Column As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUE11Column As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUE12Column As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUE13Column As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUE14Column As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUE15Column As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUE16Column As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUE17Column As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUE18Column As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUE19Column As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUE2Column As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUE20Column As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUE21Column As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUE22Column As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUE23Column As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUE3Column As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUE4Column As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUE5Column As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUE6Column As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUE7Column As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUE8Column As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUE9Column As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _REFTRAIT_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' USERDATZUIDBER has only a plain VALUE column, without the DB, FIC, INFOCONDPARAM or QMODE
    ''' companions the other groups carry.
    ''' </summary>
    Protected _USERDATZUIDBER_VALUEColumn As ModelColumn(Of String, String)
#End Region

#Region "constructors"
    ''' <summary>
    ''' Wraps the document in a new DOCLTable and chains to the table overload, so both paths reach
    ''' ModelView with the same "DOCL" name. Each call creates its own table, so two views built
    ''' from one document never share a table instance.
    ''' </summary>
    Public Sub New(ByVal document As DOCLDocument)
        MyClass.New(New DOCLTable(document))
    End Sub
    ''' <summary>
    ''' Every table-based construction ends here, passing the name "DOCL" and the table to the base
    ''' constructor.
    ''' </summary>
    Public Sub New(ByVal mt As DOCLTable)
        MyBase.New("DOCL", mt)
    End Sub
    ''' <summary>
    ''' Builds a view beneath a parent row view by handing the parent row and the relation unchanged
    ''' to ModelView together with the name "DOCL".
    ''' </summary>
    Public Sub New(ByVal parentRow As DOCLRowView, ByVal relation As ModelRelation)
        MyBase.New("DOCL", parentRow, relation)
    End Sub
    ''' <summary>
    ''' Same as the overload above, except that the parent is a raw DOCLTable.DOCLRow instead of a
    ''' DOCLRowView.
    ''' </summary>
    Public Sub New(ByVal parentRow As DOCLTable.DOCLRow, ByVal relation As ModelRelation)
        MyBase.New("DOCL", parentRow, relation)
    End Sub
#End Region


End Class
End Namespace
