' Defines a typed view named "SEND" over a SENDTable, built on the ModelView base class. It holds
' one protected ModelColumn slot for each exposed column. The SEND_ columns carry text or DateTime
' values, while the ADRS, LEADINGDOC, PARENT, RICHTUNG, STATUS and VIA groups each carry a family
' of string variants. A view is built either at top level, from a SENDDocument or an existing
' SENDTable, or as a child view beneath a parent row through a ModelRelation. Every constructor
' gives the base class the same view name.
Imports Microsoft.VisualBasic

Imports ObroFen.Data
Imports ObroFen.Data.Generic

Namespace BaseTypes.P6.SEND
Partial Public Class SENDView
    Inherits Global.ObroFen.Data.Specialized.ModelView

    ''' <summary>
    ''' Each column field uses the same type for both ModelColumn type arguments. The SEND_ fields
    ''' are strings, except the DATUM fields, which are DateTime.
    ''' </summary>
    Protected _SEND_BEZEICHNUNGColumn As ModelColumn(Of String, String)
    Protected _SEND_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)
    Protected _SEND_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)
    Protected _SEND_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)
    Protected _SEND_DATUMSENDColumn As ModelColumn(Of DateTime, DateTime)
    Protected _SEND_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)
    Protected _SEND_PKEYColumn As ModelColumn(Of String, String)
    Protected _SEND_SENDNRColumn As ModelColumn(Of String, String)
    Protected _SEND_STATUSDATUMColumn As ModelColumn(Of DateTime, DateTime)
    Protected _SEND_USERÄN1Column As ModelColumn(Of String, String)
    Protected _SEND_USERÄN2Column As ModelColumn(Of String, String)
    Protected _SEND_USERÄN3Column As ModelColumn(Of String, String)
    Protected _SEND_USERZUColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' From here on every field is a string column, and each of the six groups has VALUE, VALUEDB,
    ''' VALUEFIC, VALUEINFOCONDPARAM and VALUEQMODE variants.
    ''' </summary>
    Protected _ADRS_VALUEColumn As ModelColumn(Of String, String)
    Protected _ADRS_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _ADRS_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _ADRS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _ADRS_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _LEADINGDOC_VALUEColumn As ModelColumn(Of String, String)
    Protected _LEADINGDOC_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _LEADINGDOC_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _LEADINGDOC_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _LEADINGDOC_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _PARENT_VALUEColumn As ModelColumn(Of String, String)
    Protected _PARENT_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _PARENT_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _PARENT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _PARENT_VALUEQMODEColumn As ModelColumn(Of String, String)
    ''' <summary>
    ''' RICHTUNG, STATUS and VIA also carry numbered VALUE1 to VALUE5 variants, which gives them ten
    ''' columns each, against five each for ADRS, LEADINGDOC and PARENT.
    ''' </summary>
    Protected _RICHTUNG_VALUEColumn As ModelColumn(Of String, String)
    Protected _RICHTUNG_VALUE1Column As ModelColumn(Of String, String)
    Protected _RICHTUNG_VALUE2Column As ModelColumn(Of String, String)
    Protected _RICHTUNG_VALUE3Column As ModelColumn(Of String, String)
    Protected _RICHTUNG_VALUE4Column As ModelColumn(Of String, String)
    Protected _RICHTUNG_VALUE5Column As ModelColumn(Of String, String)
    Protected _RICHTUNG_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _RICHTUNG_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _RICHTUNG_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _RICHTUNG_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _STATUS_VALUEColumn As ModelColumn(Of String, String)
    Protected _STATUS_VALUE1Column As ModelColumn(Of String, String)
    Protected _STATUS_VALUE2Column As ModelColumn(Of String, String)
    Protected _STATUS_VALUE3Column As ModelColumn(Of String, String)
    Protected _STATUS_VALUE4Column As ModelColumn(Of String, String)
    Protected _STATUS_VALUE5Column As ModelColumn(Of String, String)
    Protected _STATUS_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _STATUS_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _STATUS_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _STATUS_VALUEQMODEColumn As ModelColumn(Of String, String)
    Protected _VIA_VALUEColumn As ModelColumn(Of String, String)
    Protected _VIA_VALUE1Column As ModelColumn(Of String, String)
    Protected _VIA_VALUE2Column As ModelColumn(Of String, String)
    Protected _VIA_VALUE3Column As ModelColumn(Of String, String)
    Protected _VIA_VALUE4Column As ModelColumn(Of String, String)
    Protected _VIA_VALUE5Column As ModelColumn(Of String, String)
    Protected _VIA_VALUEDBColumn As ModelColumn(Of String, String)
    Protected _VIA_VALUEFICColumn As ModelColumn(Of String, String)
    Protected _VIA_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)
    Protected _VIA_VALUEQMODEColumn As ModelColumn(Of String, String)

    ''' Constructor
    Public Sub New(ByVal document As SENDDocument)
        ' Wraps the document in a new SENDTable and chains to the table constructor, so each call
        ' builds its own table instance and the view name is set in only one place.
        Me.New(New SENDTable(document))
    End Sub

    ''' Constructor
    Public Sub New(ByVal mt As SENDTable)
        ' Top-level view: the base receives the fixed name "SEND" together with the table whose
        ' rows it presents.
        MyBase.New("SEND", mt)
    End Sub

    ''' Constructor for parent-child relationships
    Public Sub New(ByVal parentRow As SENDRowView, ByVal relation As ModelRelation)
        ' Child view whose rows relate to parentRow through relation. The view name stays "SEND",
        ' as in the top-level constructors.
        MyBase.New("SEND", parentRow, relation)
    End Sub

    ''' Constructor for parent-child relationships
    Public Sub New(ByVal parentRow As SENDTable.SENDRow, ByVal relation As ModelRelation)
        ' Same as the row-view overload, but it takes the underlying SENDRow, so callers holding
        ' only a table row need not wrap it in a SENDRowView first.
        MyBase.New("SEND", parentRow, relation)
    End Sub

End Class
End Namespace
