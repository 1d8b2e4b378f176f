Imports ObroFen.Data
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Specialized
Imports PO7DataClassLibrary.BaseTypes.P6

Namespace BaseTypes.P6.LKOS

    ''' <summary>
    ''' Represents a view on basetype LKOS.
    ''' </summary>
    Partial Public Class LKOSView
        Inherits ObroFen.Data.Specialized.ModelView

#Region "Columns"

        ''' <summary>
        ''' Abgerechnete Position
        ''' </summary>
        ''' <remarks>EN: Charged Position</remarks>
        Protected _LKOS_ABGERPOSKYColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Lieferant
        ''' </summary>
        ''' <remarks>EN: Supplier</remarks>
        Protected _LKOS_ANSICHTV20LANGColumn As ModelColumn(Of Integer, Integer)

        ''' <summary>
        ''' Subunternehmer
        ''' </summary>
        ''' <remarks>EN: Subcontractor</remarks>
        Protected _LKOS_ANSICHTV23LANGColumn As ModelColumn(Of Integer, Integer)

        ''' <summary>
        ''' Anteil in %
        ''' </summary>
        ''' <remarks>EN: Share in %</remarks>
        Protected _LKOS_ANTEILColumn As ModelColumn(Of Decimal, Decimal)

        ''' <summary>
        ''' Ausgabedatum
        ''' </summary>
        ''' <remarks>EN: Release Date</remarks>
        Protected _LKOS_AUSGDATUMColumn As ModelColumn(Of DateTime, DateTime)

        ''' <summary>
        ''' Bezug zu
        ''' </summary>
        ''' <remarks>EN: Date relates to</remarks>
        Protected _LKOS_BEZDATSEGColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Kostenindex
        ''' </summary>
        ''' <remarks>EN: Cost Index</remarks>
        Protected _LKOS_COSTINDEXColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Datum 1
        ''' </summary>
        ''' <remarks>EN: Date 1</remarks>
        Protected _LKOS_DATUMÄN1Column As ModelColumn(Of DateTime, DateTime)

        ''' <summary>
        ''' Datum 2
        ''' </summary>
        ''' <remarks>EN: Date 2</remarks>
        Protected _LKOS_DATUMÄN2Column As ModelColumn(Of DateTime, DateTime)

        ''' <summary>
        ''' Datum3
        ''' </summary>
        ''' <remarks>EN: Date 3</remarks>
        Protected _LKOS_DATUMÄN3Column As ModelColumn(Of DateTime, DateTime)

        ''' <summary>
        ''' Datum
        ''' </summary>
        ''' <remarks>EN: Date</remarks>
        Protected _LKOS_DATUMZUColumn As ModelColumn(Of DateTime, DateTime)

        ''' <summary>
        ''' Nachtragsnummer Text
        ''' </summary>
        ''' <remarks>EN: Change Order Number Text</remarks>
        Protected _LKOS_GEBOBEZColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Kurztext, Sparte
        ''' </summary>
        ''' <remarks>EN: Short Text, Group</remarks>
        Protected _LKOS_HINTXTColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' IsFromTermMaske
        ''' </summary>
        ''' <remarks>EN: IsFromTermMaske</remarks>
        Protected _LKOS_ISMUSTERMASKEColumn As ModelColumn(Of Integer, Integer)

        ''' <summary>
        ''' Leistungs/Lohnart
        ''' </summary>
        ''' <remarks>EN: Performance/Type of Earnings</remarks>
        Protected _LKOS_ISTLEISTUNGColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Ist-Zeit
        ''' </summary>
        ''' <remarks>EN: Actual Time</remarks>
        Protected _LKOS_ISTZEITColumn As ModelColumn(Of Decimal, Decimal)

        ''' <summary>
        ''' Entfällt
        ''' </summary>
        ''' <remarks>EN: Obsolete</remarks>
        Protected _LKOS_ISTZEITBEZOGENColumn As ModelColumn(Of Integer, Integer)

        ''' <summary>
        ''' Null berechnen
        ''' </summary>
        ''' <remarks>EN: Calculate Zero</remarks>
        Protected _LKOS_NULLABRColumn As ModelColumn(Of Integer, Integer)

        ''' <summary>
        ''' Weist den Text der Referenz (BNRegLieferanten,BNRegSubunternnehmer,BNRegNachtragsgeber) zu.
        ''' </summary>
        ''' <remarks>EN: Assigns the text of the references (BNRegLieferanten,BNRegSubunternnehmer,BNRegNachtragsgeber)</remarks>
        Protected _LKOS_OPKOKYColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Ordnungszahl (Positionsnummer)
        ''' </summary>
        ''' <remarks>EN: Order Number (Position Number)</remarks>
        Protected _LKOS_OPPOSBETRAGColumn As ModelColumn(Of Decimal, Decimal)

        ''' <summary>
        ''' Positions-Währung
        ''' </summary>
        ''' <remarks>EN: Line Item Currency</remarks>
        Protected _LKOS_OPWÄHRSLColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Primärschlüssel
        ''' </summary>
        ''' <remarks>EN: Primary Key</remarks>
        Protected _LKOS_PKEYColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Langtext 1.Zeile
        ''' </summary>
        ''' <remarks>EN: Long Text 1. Line</remarks>
        Protected _LKOS_POSTXTColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Redaktionsdatum
        ''' </summary>
        ''' <remarks>EN: Collection Date</remarks>
        Protected _LKOS_REDATUMColumn As ModelColumn(Of DateTime, DateTime)

        ''' <summary>
        ''' LV-Nummer
        ''' </summary>
        ''' <remarks>EN: Bill of Quantity Number</remarks>
        Protected _LKOS_RENRColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Kurztext, Sprache
        ''' </summary>
        ''' <remarks>EN: Short Text, Language</remarks>
        Protected _LKOS_SPRSLColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Position Status
        ''' </summary>
        ''' <remarks>EN: Position/Item Status</remarks>
        Protected _LKOS_STATUSColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Statusdatum
        ''' </summary>
        ''' <remarks>EN: Status Date</remarks>
        Protected _LKOS_STATUSDATUMColumn As ModelColumn(Of DateTime, DateTime)

        ''' <summary>
        ''' Position freigegeben von
        ''' </summary>
        ''' <remarks>EN: Position Approved by</remarks>
        Protected _LKOS_STATUSUIDColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Benutzerfeld 1
        ''' </summary>
        ''' <remarks>EN: User-defined field 1</remarks>
        Protected _LKOS_USERÄN1Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Benutzerfeld 2
        ''' </summary>
        ''' <remarks>EN: User-defined field 2</remarks>
        Protected _LKOS_USERÄN2Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Benutzerfeld 3
        ''' </summary>
        ''' <remarks>EN: User-defined field 3</remarks>
        Protected _LKOS_USERÄN3Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' Benutzerfeld
        ''' </summary>
        ''' <remarks>EN: User-defined field</remarks>
        Protected _LKOS_USERZUColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' Selektion nach week
        ''' </summary>
        ''' <remarks>EN: Selection by week</remarks>
        Protected _LKOS_ZEITMESSUNGPKEYColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' ADRSNR_VALUE column in LKOS table
        ''' </summary>
        Protected _ADRSNR_VALUEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' ADRSNR_VALUE1 column in LKOS table
        ''' </summary>
        Protected _ADRSNR_VALUE1Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' ADRSNR_VALUE2 column in LKOS table
        ''' </summary>
        Protected _ADRSNR_VALUE2Column As ModelColumn(Of String, String)

        ''' <summary>
        ''' ADRSNR_VALUEDB column in LKOS table
        ''' </summary>
        Protected _ADRSNR_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' ADRSNR_VALUEFIC column in LKOS table
        ''' </summary>
        Protected _ADRSNR_VALUEFICColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' ADRSNR_VALUEINFOCONDPARAM column in LKOS table
        ''' </summary>
        Protected _ADRSNR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' ADRSNR_VALUEQMODE column in LKOS table
        ''' </summary>
        Protected _ADRSNR_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' GEBONR_VALUE column in LKOS table
        ''' </summary>
        Protected _GEBONR_VALUEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' GEBONR_VALUEDB column in LKOS table
        ''' </summary>
        Protected _GEBONR_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' GEBONR_VALUEFIC column in LKOS table
        ''' </summary>
        Protected _GEBONR_VALUEFICColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' GEBONR_VALUEINFOCONDPARAM column in LKOS table
        ''' </summary>
        Protected _GEBONR_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' GEBONR_VALUEQMODE column in LKOS table
        ''' </summary>
        Protected _GEBONR_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' GRUID_VALUE column in LKOS table
        ''' </summary>
        Protected _GRUID_VALUEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' GRUID_VALUEDB column in LKOS table
        ''' </summary>
        Protected _GRUID_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' GRUID_VALUEFIC column in LKOS table
        ''' </summary>
        Protected _GRUID_VALUEFICColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' GRUID_VALUEINFOCONDPARAM column in LKOS table
        ''' </summary>
        Protected _GRUID_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' GRUID_VALUEQMODE column in LKOS table
        ''' </summary>
        Protected _GRUID_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' PROJECT_VALUE column in LKOS table
        ''' </summary>
        Protected _PROJECT_VALUEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' PROJECT_VALUEDB column in LKOS table
        ''' </summary>
        Protected _PROJECT_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' PROJECT_VALUEFIC column in LKOS table
        ''' </summary>
        Protected _PROJECT_VALUEFICColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' PROJECT_VALUEINFOCONDPARAM column in LKOS table
        ''' </summary>
        Protected _PROJECT_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' PROJECT_VALUEQMODE column in LKOS table
        ''' </summary>
        Protected _PROJECT_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' UZ_VALUE column in LKOS table
        ''' </summary>
        Protected _UZ_VALUEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' UZ_VALUEDB column in LKOS table
        ''' </summary>
        Protected _UZ_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' UZ_VALUEFIC column in LKOS table
        ''' </summary>
        Protected _UZ_VALUEFICColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' UZ_VALUEINFOCONDPARAM column in LKOS table
        ''' </summary>
        Protected _UZ_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' UZ_VALUEQMODE column in LKOS table
        ''' </summary>
        Protected _UZ_VALUEQMODEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' ZTRGICD_VALUE column in LKOS table
        ''' </summary>
        Protected _ZTRGICD_VALUEColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' ZTRGICD_VALUEDB column in LKOS table
        ''' </summary>
        Protected _ZTRGICD_VALUEDBColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' ZTRGICD_VALUEFIC column in LKOS table
        ''' </summary>
        Protected _ZTRGICD_VALUEFICColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' ZTRGICD_VALUEINFOCONDPARAM column in LKOS table
        ''' </summary>
        Protected _ZTRGICD_VALUEINFOCONDPARAMColumn As ModelColumn(Of String, String)

        ''' <summary>
        ''' ZTRGICD_VALUEQMODE column in LKOS table
        ''' </summary>
        Protected _ZTRGICD_VALUEQMODEColumn As ModelColumn(Of String, String)

#End Region ' Columns

#Region "Constructors"

        ''' <summary>
        ''' Opens a view
        ''' </summary>
        Public Sub New(ByVal document As LKOSDocument)
            ' Each call builds a fresh LKOSTable around the document, so two views opened from the
            ' same document this way never hold the same table object. A caller that needs several
            ' views over one table instance should create the table once and use the table
            ' constructor instead. The table is built inline as the argument because Visual Basic
            ' only allows the chained Me.New call as the first statement of a constructor.
            Me.New(New LKOSTable(document))
        End Sub ' New

        ''' <summary>
        ''' Opens a view on the given table.
        ''' </summary>
        Public Sub New(ByVal mt As LKOSTable)
            ' The name "LKOS" is passed to the base view here and again in both relation
            ' constructors. If it changes, all three must change together, or views of the same
            ' basetype will be opened under different names depending on which constructor was
            ' used.
            MyBase.New("LKOS", mt)
        End Sub ' New

        ''' <summary>
        ''' Gets the rows in this view that are related to parentRow through the relation
        ''' </summary>
        Public Sub New(ByVal parentRow As LKOSRowView, ByVal relation As ModelRelation)
            ' The parent is typed as an LKOS row view, so this constructor only covers relations
            ' whose parent side is itself an LKOS row. A parent of any other basetype has to be
            ' opened through its own view type.
            MyBase.New("LKOS", parentRow, relation)
        End Sub ' New

        ''' <summary>
        ''' Gets the rows in this view that are related to parentRow through the relation
        ''' </summary>
        Public Sub New(ByVal parentRow As LKOSTable.LKOSRow, ByVal relation As ModelRelation)
            ' This overload takes the raw table row instead of a row view, so a caller holding
            ' either form can open the related rows without converting first. The base overload is
            ' chosen by the static type of parentRow, and both overloads must keep passing the
            ' same view name as the table constructor.
            MyBase.New("LKOS", parentRow, relation)
        End Sub ' New

#End Region ' Constructors

    End Class 'LKOSView
End Namespace
