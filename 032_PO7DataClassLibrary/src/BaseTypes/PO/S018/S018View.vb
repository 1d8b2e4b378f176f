' Defines a typed model view over the S018 table, built on the library's Specialized.ModelView. A
' view can be opened over a whole table, either created from an S018Document or supplied
' ready-made. It can also be opened as a child view reached from one parent row through a
' ModelRelation. Every constructor passes the same "S018" name to the base class along with its
' source, so all views of this kind identify the table alike. The protected column fields give
' typed handles to the table's columns, each declared with two type arguments.
Imports ObroFen.Data


Namespace BaseTypes.PO.S018

Partial Public Class S018View
    Inherits Specialized.ModelView

    ''' <summary>
    ''' Typed column handles follow. Flag-like columns such as this one pair Boolean with Integer,
    ''' while text columns use String for both. They are protected so derived views can reach them.
    ''' </summary>
    Protected _S018_ISATTRIBUTEColumn As Generic.ModelColumn(Of Boolean, Integer)
    Protected _S018_MUSTSETDATEColumn As Generic.ModelColumn(Of Integer, Integer)
    Protected _S018_NULLVALUEALLOWEDColumn As Generic.ModelColumn(Of Integer, Integer)
    Protected _S018_ONLYONCEColumn As Generic.ModelColumn(Of Boolean, Integer)
    Protected _S018_PATTERNColumn As Generic.ModelColumn(Of Integer, Integer)
    Protected _S018_PKEYColumn As Generic.ModelColumn(Of String, String)
    Protected _S018_PROTECTColumn As Generic.ModelColumn(Of Boolean, Integer)
    Protected _S018_TOOLTIPTEXTColumn As Generic.ModelColumn(Of String, String)
    Protected _S018_UNITDECIMALColumn As Generic.ModelColumn(Of Integer, Integer)
    ''' <summary>
    ''' UNITMAX and UNITMIN are the only Decimal columns, pairing Decimal with Decimal.
    ''' </summary>
    Protected _S018_UNITMAXColumn As Generic.ModelColumn(Of Decimal, Decimal)
    Protected _S018_UNITMINColumn As Generic.ModelColumn(Of Decimal, Decimal)
    Protected _S018_USEUNITMAXColumn As Generic.ModelColumn(Of Boolean, Integer)
    Protected _S018_USEUNITMINColumn As Generic.ModelColumn(Of Boolean, Integer)
    Protected _S018_VARFIELDQMODEColumn As Generic.ModelColumn(Of String, String)
    Protected _S018_WITHCOLORSCALEColumn As Generic.ModelColumn(Of Integer, Integer)
    Protected _S018_WITHDATEColumn As Generic.ModelColumn(Of Integer, Integer)
    Protected _S018_WITHREFERENCEColumn As Generic.ModelColumn(Of Boolean, Integer)
    ''' <summary>
    ''' Columns from here on come in families sharing a stem, such as CURRENCYID_VALUE with its DB,
    ''' FIC, INFOCONDPARAM and QMODE variants, and all of them are typed String, String.
    ''' </summary>
    Protected _CURRENCYID_VALUEColumn As Generic.ModelColumn(Of String, String)
    Protected _CURRENCYID_VALUEDBColumn As Generic.ModelColumn(Of String, String)
    Protected _CURRENCYID_VALUEFICColumn As Generic.ModelColumn(Of String, String)
    Protected _CURRENCYID_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
    Protected _CURRENCYID_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
    Protected _INSTEADOFNULL_VALUEColumn As Generic.ModelColumn(Of String, String)
    Protected _INSTEADOFNULL_VALUEDBColumn As Generic.ModelColumn(Of String, String)
    Protected _INSTEADOFNULL_VALUEFICColumn As Generic.ModelColumn(Of String, String)
    Protected _INSTEADOFNULL_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
    Protected _INSTEADOFNULL_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
    Protected _UNITID_VALUEColumn As Generic.ModelColumn(Of String, String)
    Protected _UNITID_VALUEDBColumn As Generic.ModelColumn(Of String, String)
    Protected _UNITID_VALUEFICColumn As Generic.ModelColumn(Of String, String)
    Protected _UNITID_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
    Protected _UNITID_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
    Protected _VARFIELDCONTEXT_VALUEColumn As Generic.ModelColumn(Of String, String)
    Protected _VARFIELDCONTEXT_VALUE1Column As Generic.ModelColumn(Of String, String)
    Protected _VARFIELDCONTEXT_VALUE2Column As Generic.ModelColumn(Of String, String)
    Protected _VARFIELDCONTEXT_VALUEDBColumn As Generic.ModelColumn(Of String, String)
    Protected _VARFIELDCONTEXT_VALUEFICColumn As Generic.ModelColumn(Of String, String)
    Protected _VARFIELDCONTEXT_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
    Protected _VARFIELDCONTEXT_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)
    Protected _VZDFID_VALUEColumn As Generic.ModelColumn(Of String, String)
    Protected _VZDFID_VALUE1Column As Generic.ModelColumn(Of String, String)
    Protected _VZDFID_VALUE2Column As Generic.ModelColumn(Of String, String)
    Protected _VZDFID_VALUE3Column As Generic.ModelColumn(Of String, String)
    Protected _VZDFID_VALUEDBColumn As Generic.ModelColumn(Of String, String)
    Protected _VZDFID_VALUEFICColumn As Generic.ModelColumn(Of String, String)
    Protected _VZDFID_VALUEINFOCONDPARAMColumn As Generic.ModelColumn(Of String, String)
    Protected _VZDFID_VALUEQMODEColumn As Generic.ModelColumn(Of String, String)

    ''' <summary>
    ''' Wraps the document in a fresh S018Table and delegates to the table constructor, so each call
    ''' creates its own table object rather than sharing one.
    ''' </summary>
    Public Sub New(ByVal document As S018Document)
        MyClass.New(New S018View.S018Table(document))
    End Sub

    ''' <summary>
    ''' Passes the fixed name "S018" and the table, cast up to ModelTable, to the base view; the
    ''' other constructors use the same name.
    ''' </summary>
    Public Sub New(ByVal mt As S018View.S018Table)
        MyBase.New("S018", CType(mt, ObroFen.Data.Specialized.ModelTable))
    End Sub

    ''' <summary>
    ''' Builds a child view for rows related to a parent row view through the given relation; the
    ''' parent is cast to ModelRowBase for the base constructor.
    ''' </summary>
    Public Sub New(ByVal parentRow As S018View.S018RowView, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("S018", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
    End Sub

    ''' <summary>
    ''' Works like the row-view overload but takes the table's own row type, so callers holding
    ''' either form can open the related view.
    ''' </summary>
    Public Sub New(ByVal parentRow As S018View.S018Table.S018Row, ByVal relation As ObroFen.Data.ModelRelation)
        MyBase.New("S018", CType(parentRow, ObroFen.Data.ModelRowBase), relation)
    End Sub

End Class

End Namespace
